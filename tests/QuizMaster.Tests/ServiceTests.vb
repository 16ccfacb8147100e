Imports System.Reflection
Imports System.ServiceModel

''' <summary>
''' Download of the question banks and upload of the results, with the question service stand-in
''' running on the address of App.config and bank files that the test writes.
''' </summary>
Public Class ServiceTests
    Inherits Station

    ''' <summary>
    ''' The bank folder sits under the test's own DataFolder, so each test has a separate bank.
    ''' </summary>
    Private ReadOnly Bank As String = Path.Combine(DataFolder, "bank")
    Private Service As ServiceHost

    Private Sub StartService()
        Directory.CreateDirectory(Bank)
        ' The host is kept in a field so that Dispose can close it, because every test uses this
        ' same address.
        Service = Global.QuizServer.Program.Start("http://localhost:8733/QuizService", Bank)
    End Sub

    Private Sub WriteBanks()
        StartService()
        ' The file holds a header line plus 31 tab-separated questions, each with answer 2 and
        ' class 10th. The download test expects 31 rows in test, so the header line is not stored.
        File.WriteAllLines(Path.Combine(Bank, "questions.txt"), {"q_Id" & vbTab & "question" & vbTab & "a1" & vbTab & "a2" & vbTab & "a3" & vbTab & "a4" & vbTab & "ans" & vbTab & "class"}.Concat(
            Enumerable.Range(1, 31).Select(Function(i) String.Join(vbTab, {i, "Question " & i, "a", "b", "c", "d", 2, "10th"}))))
        ' This file holds a header plus 9 paragraphs at level 1, which matches the 9 rows expected
        ' in typetest.
        File.WriteAllLines(Path.Combine(Bank, "paragraphs.txt"), {"paraid" & vbTab & "para" & vbTab & "paralevel"}.Concat(
            Enumerable.Range(1, 9).Select(Function(i) String.Join(vbTab, {i, "Paragraph " & i, 1}))))
    End Sub

    ''' <summary>Answers the password dialog with each text in turn, then cancels it.</summary>
    Private Sub Passwords(ByVal ParamArray texts As String())
        ' Respond is called for every modal form that is not a message box. Single throws unless
        ' that form has exactly one TextBox and one btn_submit.
        Respond = Function(f)
                      Dim box As TextBox = f.Controls.OfType(Of TextBox).Single
                      Dim ok As Button = f.Controls.OfType(Of Button).Single(Function(b) b.Name = "btn_submit")
                      For Each text As String In texts
                          box.Text = text
                          ok.PerformClick()
                          ' A disposed form means a submit accepted the password. Returning True
                          ' keeps the watcher from closing it.
                          If f.IsDisposed Then Return True
                      Next
                      ' When there are no texts, or none is accepted, Button1 cancels the dialog.
                      ' Passwords() with no arguments therefore only cancels.
                      Return Click(f.Controls.OfType(Of Button).Single(Function(b) b.Name = "Button1"))
                  End Function
    End Sub

    ''' <summary>Clicks Check Questions And Download and waits for the download thread to end.</summary>
    Private Function Download() As fetchQues
        Dim fetch As fetchQues = Main.MdiChildren.OfType(Of fetchQues).Single
        fetch.btn_chkques.PerformClick()
        ' trace_thread is private, so it is read by reflection, and the wait allows up to 60
        ' seconds for it to reach 1.
        Dim traceThread As FieldInfo = GetType(fetchQues).GetField("trace_thread", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.True(WaitFor(Function() CInt(traceThread.GetValue(fetch)) = 1, 60))
        ' One more pump lets the message boxes shown as the download ends be answered and
        ' recorded.
        Pump()
        Return fetch
    End Function

    <Fact>
    Public Sub DownloadStoresTheBanksAndEnablesRegistration()
        WriteBanks()
        Passwords("get@district")
        ' A second click while the download runs starts no second download.
        Main.MdiChildren.OfType(Of fetchQues).Single.btn_chkques.PerformClick()
        Dim fetch As fetchQues = Download()
        Pump(1000)
        Assert.Equal(31, Rows("select * from test").Count)
        ' Rows returns each column as an object of its own type, so every value is turned into a
        ' string before the comparison.
        Assert.Equal({"1", "Question 1", "a", "b", "c", "d", "2", "10th"}, Rows("select q_id,question,a1,a2,a3,a4,ans,class from test where q_id=1").Single.Select(Function(v) v.ToString))
        Assert.Equal(9, Rows("select * from typetest").Count)
        Assert.Equal("Questions Are Updated, Now Click on Student Registration", fetch.lbl_chkques.Text)
        Assert.True(Main.btn_next.Enabled And Main.StudentRegistrationToolStripMenuItem.Enabled)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub WrongOrCancelledPasswordStoresNothing()
        WriteBanks()
        ' One wrong password is submitted, then Button1 cancels, so one rejection is recorded and
        ' nothing is stored.
        Passwords("district")
        Download()
        Assert.Equal({"Not Valid Password! Please Contact Your District ICT Coordinator"}, Messages)
        Assert.Empty(Rows("select * from test"))
        Assert.Empty(Rows("select * from typetest"))
        Assert.False(Main.btn_next.Enabled)
    End Sub

    <Fact>
    Public Sub EmptyBankLeavesRegistrationDisabled()
        ' The service runs on a bank folder that holds no question or paragraph files.
        StartService()
        Download()
        Assert.Equal({"Questions Are Not Available Yet, Please Check Lator", "Questions Are Not Available Yet, Please Check Lator"}, Messages)
        Assert.Empty(Rows("select * from test"))
        Assert.False(Main.btn_next.Enabled)
    End Sub

    <Fact>
    Public Sub UploadSendsResultsAndEmptiesThem()
        Sql("insert into result_d values (?,?,?,?,?,?,?,?,?)", "1001", "Aman", 20, 300, 5, 150, 25, 450, "10th")
        Sql("insert into result_d values (?,?,?,?,?,?,?,?,?)", "1002", "Simran", 18, 320, 4, 160, 22, 480, "10th")
        ' Main is first read here, after the inserts, so Form1 counts 2 students.
        Assert.Equal("No. of Students Registered : 2", Main.lbl_total.Text)
        StartService()
        ' Respond is set before the click, because the watcher answers the password dialog while
        ' the upload runs.
        Passwords("up@district")
        Main.UploadResultToolStripMenuItem.PerformClick()
        Pump()
        ' The service writes a header, then one tab-separated line per row, with every value as
        ' text.
        Assert.Equal({"sid" & vbTab & "stdname" & vbTab & "quizmarks" & vbTab & "quiztime" & vbTab & "typemarks" & vbTab & "typetime" & vbTab & "totalmarks" & vbTab & "totalttaken" & vbTab & "class",
                      "1001" & vbTab & "Aman" & vbTab & "20" & vbTab & "300" & vbTab & "5" & vbTab & "150" & vbTab & "25" & vbTab & "450" & vbTab & "10th",
                      "1002" & vbTab & "Simran" & vbTab & "18" & vbTab & "320" & vbTab & "4" & vbTab & "160" & vbTab & "22" & vbTab & "480" & vbTab & "10th"},
                     File.ReadAllLines(Path.Combine(Bank, "results.txt")))
        ' A successful upload shows two message boxes: the stored count, then the cleaned notice.
        Assert.Equal({"2 Results Stored", "Your Database Has Been Cleaned." & vbCrLf & "No. of Students Registered is 0"}, Messages)
        Assert.Empty(Rows("select * from result_d"))
        Assert.Equal("No. of Students Registered : 0", Main.lbl_total.Text)
    End Sub

    <Fact>
    Public Sub UploadKeepsResultsWithoutThePasswordOrTheService()
        Sql("insert into result_d (sid,stdname) values (?,?)", "1001", "Aman")
        ' On the first upload the password dialog is cancelled. The second upload gets the right
        ' password, but no service is running.
        Passwords()
        Main.UploadResultToolStripMenuItem.PerformClick()
        Pump()
        Passwords("up@district")
        Main.UploadResultToolStripMenuItem.PerformClick()
        Pump()
        Assert.Single(Messages)
        Assert.Single(Rows("select * from result_d"))
        Assert.Equal("No. of Students Registered : 1", Main.lbl_total.Text)
    End Sub

    Public Overrides Sub Dispose()
        ' The base Dispose runs first and closes the forms and the connection before the host is
        ' closed.
        MyBase.Dispose()
        If Service IsNot Nothing Then Service.Close()
    End Sub
End Class
