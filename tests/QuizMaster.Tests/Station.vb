Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's main window as its start does, each test on a quiz.mdb of its own, and
''' answers the dialogs and message boxes that the forms open.
''' </summary>
Public MustInherit Class Station
    Implements IDisposable

    Friend ReadOnly Main As Form1
    Friend ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "quiz-" & Guid.NewGuid.ToString("N"))
    ''' <summary>The text of every message box answered, in order.</summary>
    Friend ReadOnly Messages As New List(Of String)
    ''' <summary>Answers a dialog other than a message box; returns False to leave it to the default.</summary>
    Friend Respond As Func(Of Form, Boolean) = Function(f) False
    Friend MessageAnswer As DialogResult = DialogResult.OK
    Private ReadOnly Answered As New HashSet(Of Form)
    Private WithEvents Watcher As New Timer With {.Interval = 50}

    Protected Sub New()
        acsconn.Close()
        Directory.CreateDirectory(DataFolder)
        AppDomain.CurrentDomain.SetData("DataDirectory", DataFolder)
        Watcher.Start()
        Main = Global.QuizMaster.My.MyProject.Forms.Form1
        Main.Show()
        Pump()
    End Sub

    Friend Shared ReadOnly Property Forms As Global.QuizMaster.My.MyProject.MyForms
        Get
            Return Global.QuizMaster.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs the message loop for a while, so timers tick and dialogs are answered.</summary>
    Friend Shared Sub Pump(Optional ByVal milliseconds As Integer = 300)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>Pumps until the condition holds, for at most the given time.</summary>
    Friend Shared Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > until Then Return False
            Pump(50)
        Loop
        Return True
    End Function

    ''' <summary>Runs SQL on the program's own command and connection, through the OleDb stand-in.</summary>
    Friend Shared Function Sql(ByVal text As String, ByVal ParamArray values As Object()) As Integer
        acscmd.CommandText = text
        acscmd.Connection = acsconn
        acscmd.Parameters.Clear()
        For Each value As Object In values
            acscmd.Parameters.AddWithValue("?", value)
        Next
        Sql = acscmd.ExecuteNonQuery()
        acscmd.Parameters.Clear()
    End Function

    Friend Shared Function Rows(ByVal text As String) As List(Of Object())
        acscmd.CommandText = text
        acscmd.Connection = acsconn
        Dim reader = acscmd.ExecuteReader()
        Dim found As New List(Of Object())
        While reader.Read()
            Dim values(reader.Inner.FieldCount - 1) As Object
            reader.Inner.GetValues(values)
            found.Add(values)
        End While
        reader.Close()
        Return found
    End Function

    Friend Shared Sub AddQuestions(ByVal table As String, ByVal count As Integer)
        For i As Integer = 1 To count
            Sql("insert into " & table & " (q_id,question,a1,a2,a3,a4,ans,class) values(?,?,?,?,?,?,?,?)", i, "Question " & i, "a", "b", "c", "d", 1 + i Mod 4, "10th")
        Next
    End Sub

    Friend Shared Sub AddStudent(ByVal id As String, ByVal name As String, ByVal cls As String, ByVal district As String)
        Sql("insert into student values (?,?,?,?,?,?,?,?)", id, name, "Father of " & name, cls, "GHS Village", "Block A", "400", district)
    End Sub

    Private Sub Watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watcher.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList
            If dialog.Modal AndAlso dialog.Visible AndAlso Answered.Add(dialog) Then
                dialog.BeginInvoke(New Action(Sub() Answer(dialog)))
            End If
        Next
    End Sub

    Private Sub Answer(ByVal dialog As Form)
        Dim text As FieldInfo = dialog.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If text Is Nothing Then
            If Not Respond(dialog) Then dialog.Close()
            Return
        End If
        SyncLock Messages
            Messages.Add(text.GetValue(dialog))
        End SyncLock
        Dim buttons As Button() = dialog.GetType.GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
        Dim choice As Button = buttons.FirstOrDefault(Function(b) b IsNot Nothing AndAlso b.DialogResult = MessageAnswer)
        If choice IsNot Nothing Then choice.PerformClick() Else dialog.Close()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Watcher.Stop()
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList
            open.Close()
        Next
        Main.Dispose()
        acsconn.Close()
        Try
            Directory.Delete(DataFolder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
