''' <summary>
''' Student registration, the quiz and the typing test, run from Form1 as the program joins them.
''' </summary>
Public Class ExamTests
    Inherits Station

    ''' <summary>
    ''' Each test starts from 31 questions in test, nine paragraphs in typetest and three students,
    ''' two of them in Ludhiana; the district list and ID suggestions checked below come from these
    ''' rows.
    ''' </summary>
    Public Sub New()
        AddQuestions("test", 31)
        For i As Integer = 1 To 9
            ' Every paragraph is 41 characters, the 12 of "Paragraph n " plus 29 x's, which the
            ' typing counts below depend on.
            Sql("insert into typetest (paraid,para,paralevel) values(?,?,?)", i, "Paragraph " & i & " " & New String("x"c, 29), "1")
        Next
        AddStudent("1001", "Aman", "10th", "Ludhiana")
        AddStudent("1002", "Simran", "10th", "Ludhiana")
        AddStudent("2001", "Ravi", "10th", "Amritsar")
    End Sub

    <Fact>
    Public Sub RegistrationShowsTheStudentAndResetClearsIt()
        Dim registration As Student_Registration = Register("Ludhiana", "1001")
        ' Sorted ordinally before comparing, since the combo's own order is not what is checked;
        ' "-Select-" comes first because '-' sorts before letters.
        Assert.Equal({"-Select-", "Amritsar", "Ludhiana"}, registration.cbdistt.Items.Cast(Of Object).Select(Function(i) i.ToString).OrderBy(Function(s) s, StringComparer.Ordinal))
        ' Only the chosen district's IDs are suggested, so Amritsar's 2001 is absent.
        Assert.Equal({"1001", "1002"}, registration.txt_studentid.AutoCompleteCustomSource.Cast(Of String).ToArray)
        Assert.Equal("Aman", registration.lbl_stdname.Text)
        Assert.Equal("10th", registration.lbl_cls.Text)
        Assert.True(registration.btn_startquiz.Visible)
        ' A second click on a found student resets the form instead of searching again.
        registration.btn_submit.PerformClick()
        Assert.Equal("", registration.txt_studentid.Text)
        Assert.Equal("Submit", registration.btn_submit.Text)
        Assert.False(registration.btn_startquiz.Visible)
    End Sub

    <Fact>
    Public Sub RegistrationMessages()
        Dim registration As Student_Registration = Register("-Select-", "1001")
        Assert.Equal("Please Select District Name", registration.lbl_msg.Text)
        registration.cbdistt.SelectedIndex = registration.cbdistt.Items.IndexOf("Ludhiana")
        registration.txt_studentid.Text = ""
        registration.btn_submit.PerformClick()
        Assert.Equal("Please Write Student E-Punjab ID", registration.lbl_msg.Text)
        registration.txt_studentid.Text = "9999"
        registration.btn_submit.PerformClick()
        Assert.Equal("Please Write Correct Student E-Punjab ID", registration.lbl_msg.Text)
        Assert.False(registration.btn_startquiz.Visible)
        ' A record that cannot be shown (no father's name) is not offered for the quiz.
        Sql("insert into student (studentid,sname,class,sclname,blk,om,distt) values(?,?,?,?,?,?,?)", "1003", "Jot", "10th", "GHS Village", "Block A", "400", "Ludhiana")
        registration.txt_studentid.Text = "1003"
        registration.btn_submit.PerformClick()
        ' That record raises exactly one message box and leaves nothing to start.
        Assert.Single(Messages)
        Assert.Equal("Submit", registration.btn_submit.Text)
        Assert.False(registration.btn_startquiz.Visible Or registration.Panel1.Visible)
    End Sub

    <Fact>
    Public Sub StartQuizIsRefusedForAnIdAlreadyInResults()
        ' A result_d row with this ID is what marks it as attempted.
        Sql("insert into result_d (sid,stdname) values(?,?)", "1001", "Aman")
        Dim registration As Student_Registration = Register("Ludhiana", "1001")
        registration.btn_startquiz.PerformClick()
        Pump()
        Assert.Equal({"Student With This ID Have Already Attempted This Quiz"}, Messages)
        ' The refusal also means no Quiz_Master child was opened.
        Assert.False(Main.MdiChildren.OfType(Of Quiz_Master).Any)
    End Sub

    <Fact>
    Public Sub QuizCountsMarksWithoutRepeatsThenOpensTheTypingTest()
        Respond = AddressOf TypingAlert
        Dim quiz As Quiz_Master = StartQuiz("1001")
        Assert.Equal("Aman ", Main.lbl_name.Text)
        Assert.False(Main.MenuStrip1.Enabled)
        ' The quiz clock starts at 15 minutes.
        Assert.Equal("15", quiz.mint.Text)
        ' Thirty questions, answered right on even numbers only, give 15 right, so marks is 15.
        ' ListBox1's 30 distinct items show that no question was drawn twice from the 31.
        For i As Integer = 1 To 30
            Assert.Equal(CStr(i), quiz.lbl_qno.Text)
            Answer(quiz, i Mod 2 = 0)
        Next
        Pump()
        Assert.Equal(15, marks)
        Assert.Equal(30, quiz.ListBox1.Items.Cast(Of Object).Distinct.Count)
        Assert.Equal({"Quiz Test is Over"}, Messages)
        Assert.True(WaitFor(Function() Main.MdiChildren.OfType(Of Typing_Tutor).Any))
        Assert.True(quiz.IsDisposed)
    End Sub

    <Fact>
    Public Sub QuizAsksForAnAnswerAndScoresRightAndWrong()
        Dim quiz As Quiz_Master = StartQuiz("1001")
        quiz.btn_next.PerformClick()
        Pump()
        ' Next with no option checked is refused and stays on question 1.
        Assert.Equal({"Please First Click on Right Answer"}, Messages)
        Assert.Equal("1", quiz.lbl_qno.Text)
        Answer(quiz, True)
        Assert.Equal(1, marks)
        Answer(quiz, False)
        Assert.Equal(1, marks)
        Assert.Equal("3", quiz.lbl_qno.Text)
        ' Moving on clears all four options; the wrong answer added nothing, so marks stayed 1 on
        ' reaching question 3.
        Assert.False(quiz.q1.Checked Or quiz.q2.Checked Or quiz.q3.Checked Or quiz.q4.Checked)
    End Sub

    <Fact>
    Public Sub NinthClassDrawsFromTestn()
        AddStudent("9001", "Guri", "9th", "Ludhiana")
        For i As Integer = 1 To 35
            Sql("insert into testn (q_id,question,a1,a2,a3,a4,ans,class) values(?,?,?,?,?,?,?,?)", i, "Ninth " & i, "a", "b", "c", "d", 1, "9th")
        Next
        Dim quiz As Quiz_Master = StartQuiz("9001")
        ' A 9th class student counts and draws from testn's 35 rows, not test's 31.
        Assert.Equal("35", quiz.lbl_count.Text)
        Assert.StartsWith("Ninth ", quiz.txt_question.Text)
    End Sub

    <Fact>
    Public Sub QuizClockBorrowsAMinuteAndEndsTheQuizAtZero()
        Respond = AddressOf TypingAlert
        Dim quiz As Quiz_Master = StartQuiz("1001")
        ' The timer is stopped so only the raised ticks move the clock.
        quiz.Timer1.Enabled = False
        quiz.mint.Text = "3"
        quiz.second.Text = "0"
        ' At 3:00 one tick borrows a minute, giving 2:59.
        Raise(quiz, "Timer1_Tick", EventArgs.Empty)
        Assert.Equal({"2", "59"}, {quiz.mint.Text, quiz.second.Text})
        quiz.mint.Text = "0"
        quiz.second.Text = "0"
        Raise(quiz, "Timer1_Tick", EventArgs.Empty)
        Pump()
        Assert.Equal({"Time For Your Quiz is Over"}, Messages)
        ' Running out of time records the whole allowance districtquiz_qt as quiztime.
        Assert.Equal(districtquiz_qt, quiztime)
        Assert.True(WaitFor(Function() Main.MdiChildren.OfType(Of Typing_Tutor).Any))
    End Sub

    ''' <summary>Runs a one-question quiz, so that the typing test opens.</summary>
    Private Function StartTypingTest(ByVal id As String) As Typing_Tutor
        Respond = AddressOf TypingAlert
        ' districtquiz_q and the other district values are shared, so each change is put back in
        ' Finally for the tests that follow.
        districtquiz_q = 1
        Try
            Answer(StartQuiz(id), True)
            Assert.True(WaitFor(Function() Main.MdiChildren.OfType(Of Typing_Tutor).Any))
        Finally
            districtquiz_q = 30
        End Try
        Messages.Clear()
        Return Forms.Typing_Tutor
    End Function

    <Fact>
    Public Sub TypingTestStoresTheResultAndFormOneCountsIt()
        Dim typing As Typing_Tutor = StartTypingTest("1001")
        typing.Timer1.Enabled = False
        quiztime = 100
        typing.mint.Text = "7"
        typing.second.Text = "30"
        districttype_char = 80
        Try
            ' Forty of the 41 characters store nothing; only the whole paragraph ends the test.
            typing.txt_input.Text = typing.txt_para.Text.Substring(0, 40)
            Assert.Empty(Rows("select * from result_d"))
            typing.txt_input.Text = typing.txt_para.Text
        Finally
            districttype_char = 800
        End Try
        Pump()
        Assert.Equal({"Typing Test is Over"}, Messages)
        ' 41 correct of districttype_char 80 is 51%, 5 of districttype_m 10; 600 - 450 seconds typed.
        Assert.Equal({"1001", "Aman", "1", "100", "5", "150", "6", "250", "10th"}, Assert.Single(Rows("select * from result_d")).Select(Function(v) v.ToString))
        Assert.True(Main.MdiChildren.OfType(Of last).Any)
        Assert.True(Main.MenuStrip1.Enabled And Main.Panel1.Enabled)
        ' With that one result row stored, Form1's count shows 1.
        Assert.Equal("No. of Students Registered : 1", Main.lbl_total.Text)
    End Sub

    <Fact>
    Public Sub TypingClockStartsFromTheAllowance()
        ' An allowance of 90 seconds shows as 1 in the minutes box, its whole minutes.
        districttype_t = 90
        Try
            Dim typing As Typing_Tutor = StartTypingTest("1001")
            Assert.Equal("1", typing.mint.Text)
        Finally
            districttype_t = 600
        End Try
    End Sub

    <Fact>
    Public Sub TypingCountsCorrectAndMistakes()
        Dim typing As Typing_Tutor = StartTypingTest("1001")
        Dim para As String = typing.txt_para.Text
        ' Ten characters are typed with the one at index 3 replaced: 9 correct and 1 mistake. The
        ' paragraph colours that character red and the next one green.
        typing.txt_input.Text = para.Substring(0, 3) & "#" & para.Substring(4, 6)
        Assert.Equal("CORRECT : 9", typing.lbl_input.Text)
        Assert.Equal("MISTAKES : 1", typing.Label2.Text)
        typing.txt_para.Select(3, 1)
        Assert.Equal(Color.Red, typing.txt_para.SelectionColor)
        typing.txt_para.Select(4, 1)
        Assert.Equal(Color.Green, typing.txt_para.SelectionColor)
        ' Partial typing stores no result.
        Assert.Empty(Rows("select * from result_d"))
    End Sub

    <Fact>
    Public Sub DoneAsksBeforeClosingTheTypingTest()
        Dim typing As Typing_Tutor = StartTypingTest("1001")
        ' The designer keeps Done hidden, so its handler is called as its click would.
        MessageAnswer = DialogResult.No
        Raise(typing, "Button1_Click", EventArgs.Empty)
        Pump()
        Assert.False(typing.IsDisposed)
        MessageAnswer = DialogResult.Yes
        Raise(typing, "Button1_Click", EventArgs.Empty)
        Pump()
        Assert.Equal(2, Messages.Count)
        Assert.True(typing.IsDisposed)
        Assert.True(Main.MenuStrip1.Enabled)
        Assert.Empty(Rows("select * from result_d"))
    End Sub

    <Fact>
    Public Sub TheNextStudentGetsAFreshRegistration()
        Dim typing As Typing_Tutor = StartTypingTest("1001")
        typing.txt_input.Text = typing.txt_para.Text
        Pump()
        Dim registration As Student_Registration = Register("Ludhiana", "1002")
        ' Opening a new registration resets marks from the previous student's 1 to 0, while the
        ' stored result keeps the count at 1.
        Assert.Equal(0, marks)
        Assert.Equal("Simran", registration.lbl_stdname.Text)
        Assert.Equal("No. of Students Registered : 1", Main.lbl_total.Text)
    End Sub
End Class
