''' <summary>
''' Form1's Reset Database: Msg asks, Yes empties result_d and restarts the program.
''' </summary>
Public Class ResetTests
    Inherits Station

    Public Sub New()
        ' This row is inserted before anything reads Main, so Form1 starts with it already stored
        ' and shows a count of 1.
        Sql("insert into result_d (sid,stdname,quizmarks) values(?,?,?)", "1001", "Aman", 20)
    End Sub

    ''' <summary>Other processes running this same program, as Application.Restart starts them.</summary>
    Private Shared Function Copies() As List(Of Integer)
        ' Processes are matched when the path in argument zero appears in /proc/<pid>/cmdline, so
        ' this search depends on a Linux /proc file system.
        Dim program As String = Environment.GetCommandLineArgs()(0)
        Dim found As New List(Of Integer)
        For Each folder As String In Directory.GetDirectories("/proc")
            Dim pid As Integer
            ' Entries of /proc that are not numbers are skipped, and so is this test process.
            If Integer.TryParse(Path.GetFileName(folder), pid) AndAlso pid <> Process.GetCurrentProcess.Id Then
                Try
                    ' A process that ends between listing and reading raises an IOException and is
                    ' left out.
                    If File.ReadAllText(Path.Combine(folder, "cmdline")).Contains(program) Then found.Add(pid)
                Catch ex As IOException
                End Try
            End If
        Next
        Return found
    End Function

    <Fact>
    Public Sub YesEmptiesResultsAndRestarts()
        Assert.Equal("No. of Students Registered : 1", Main.lbl_total.Text)
        Respond = Function(f) TypeOf f Is Msg AndAlso Click(DirectCast(f, Msg).btn_Yes)
        ' This list is taken before the click, so only the copies that the reset starts are killed
        ' afterwards.
        Dim before As List(Of Integer) = Copies()
        Try
            Main.ResetDatabaseToolStripMenuItem.PerformClick()
            Pump()
        Finally
            ' The longer pump runs in Finally, so a restarted copy has time to appear and is
            ' killed even if the click throws.
            Pump(1000)
            For Each pid As Integer In Copies().Except(before)
                Process.GetProcessById(pid).Kill()
            Next
        End Try
        Assert.Equal({"Your Database Has Been Cleaned & Quiz Master will Restart!"}, Messages)
        Assert.Empty(Rows("select * from result_d"))
    End Sub

    <Fact>
    Public Sub NoKeepsResultsAndHelpShowsEnglish()
        Dim held As String = "", released As String = ""
        Respond = Function(f)
                      If TypeOf f IsNot Msg Then Return False
                      Dim ask As Msg = f
                      ' Raise calls the private mouse handlers directly. While the mouse is held
                      ' down, the label and the Yes button show English, and after release Yes
                      ' goes back to its Gurmukhi text.
                      Raise(ask, "LinkLabel1_MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                      held = ask.Label1.Text & " " & ask.btn_Yes.Text
                      Raise(ask, "LinkLabel1_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                      released = ask.btn_Yes.Text
                      Return Click(ask.btn_No)
                  End Function
        Main.ResetDatabaseToolStripMenuItem.PerformClick()
        Pump()
        Assert.Equal("Are You Sure to Delete All Student's Results? YES", held)
        Assert.Equal("ਹਾਂ", released)
        Assert.Single(Rows("select * from result_d"))
        ' Msg is not a message box, and answering No shows none, so nothing is recorded.
        Assert.Empty(Messages)
    End Sub
End Class
