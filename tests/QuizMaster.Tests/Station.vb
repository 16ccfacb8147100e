Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's main window as its start does, each test on a quiz.mdb of its own, and
''' answers the dialogs and message boxes that the forms open.
''' </summary>
Public MustInherit Class Station
    Implements IDisposable

    Private Started As Form1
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
        connectdb()
    End Sub

    ''' <summary>Form1, started at the first use, once the test has put in its rows.</summary>
    Friend ReadOnly Property Main As Form1
        Get
            If Started Is Nothing Then
                acsconn.Close()
                Started = Forms.Form1
                Started.Show()
                Pump()
            End If
            Return Started
        End Get
    End Property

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

    ''' <summary>Opens Student_Registration from Form1, chooses the district and submits the ID.</summary>
    Friend Function Register(ByVal district As String, ByVal id As String) As Student_Registration
        Assert.True(WaitFor(Function() Main.btn_next.Enabled))
        Main.btn_next.PerformClick()
        Dim registration As Student_Registration = Forms.Student_Registration
        registration.cbdistt.SelectedIndex = registration.cbdistt.Items.IndexOf(district)
        registration.txt_studentid.Text = id
        registration.btn_submit.PerformClick()
        Return registration
    End Function

    ''' <summary>Registers the student and starts the quiz.</summary>
    Friend Function StartQuiz(ByVal id As String) As Quiz_Master
        Register("Ludhiana", id).btn_startquiz.PerformClick()
        Pump(100)
        Return Forms.Quiz_Master
    End Function

    ''' <summary>Chooses the right option (the one Quiz_Master keeps in TextBox1) or a wrong one, and submits.</summary>
    Friend Shared Sub Answer(ByVal quiz As Quiz_Master, ByVal right As Boolean)
        Dim options As RadioButton() = {quiz.q1, quiz.q2, quiz.q3, quiz.q4}
        Dim chosen As Integer = If(right, CInt(quiz.TextBox1.Text), CInt(quiz.TextBox1.Text) Mod 4 + 1)
        options(chosen - 1).Checked = True
        quiz.btn_next.PerformClick()
    End Sub

    ''' <summary>Answers alert_TT when the quiz ends.</summary>
    Friend Shared Function TypingAlert(ByVal dialog As Form) As Boolean
        Return TypeOf dialog Is alert_TT AndAlso Click(DirectCast(dialog, alert_TT).btn_ok)
    End Function

    Friend Shared Function Click(ByVal button As Button) As Boolean
        button.PerformClick()
        Return True
    End Function

    ''' <summary>Calls a form's own event handler, as its timer or mouse would.</summary>
    Friend Shared Sub Raise(ByVal target As Object, ByVal handler As String, ByVal e As EventArgs)
        target.GetType.GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    Private Sub Watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watcher.Tick
        ' A dialog shown again (ShowDialog keeps the form) is answered again.
        Answered.RemoveWhere(Function(f) Not f.Visible)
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
        Dim choice As Button = buttons.FirstOrDefault(Function(b) b IsNot Nothing AndAlso b.Text.Replace("&", "") = MessageAnswer.ToString)
        If choice IsNot Nothing Then choice.PerformClick() Else dialog.Close()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Watcher.Stop()
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList
            open.Close()
        Next
        If Started IsNot Nothing Then Started.Dispose()
        acsconn.Close()
        Try
            Directory.Delete(DataFolder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
