''' <summary>
''' Runs a timed multiple-choice quiz. On load it counts the rows of the question table picked by
''' cls, then draws random unused ids and reads each question, its four options and its right-answer
''' number. The Next button scores the chosen option into marks and the right and wrong id trails,
''' then loads another question. The quiz ends when lbl_qno reaches districtquiz_q or the countdown
''' hits 0:00. Both endings set quiztime through insert, close the form and open Typing_Tutor inside
''' Form1.
''' </summary>
Public Class Quiz_Master
    
    

    'quiz load method
    Private Sub Quiz_Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.lbl_name.Text = "" + stdname + " "
        lbl_qno.Text = "1"
        'quiz method call and question count
        questioncount()
        quiz()
        ' districtquiz_qt is in seconds, so 600 shows 10 in the minutes label.
        mint.Text = districtquiz_qt / 60

        second.Text = "00"

        Timer1.Enabled = True
        TextBox1.Visible = False
        Me.WindowState = FormWindowState.Maximized
        Form1.MenuStrip1.Enabled = False
        Form1.Panel1.Enabled = False
    End Sub
    Dim qc As Integer = 0

   

    'quiz method already defined
    Sub quiz()

lp:


        Dim rdoqn As Integer
        Dim quesrdm As New Random

        ' Random.Next excludes its upper bound, so ids run from 1 to qc. An empty table leaves
        ' qc at 0, so only id 1 can be drawn, and the second draw finds no id left.
        rdoqn = quesrdm.Next(1, qc + 1)


        ' ListBox1 remembers each id already asked, so a repeat is thrown away and a new id is
        ' drawn.
        If (ListBox1.Items.Contains(rdoqn)) Then
            GoTo lp
        End If

        ListBox1.Items.Add(rdoqn)



        ' "9th" reads testn and anything else reads test, matching the table questioncount
        ' counted.
        If cls = "9th" Then

            strsql = "select * from testn where q_id=" & rdoqn & ""

        Else
            strsql = "select * from test where q_id=" & rdoqn & ""
        End If


         ' TextBox2 keeps the current id so correctans can log it as right or wrong.
         TextBox2.Text = rdoqn

        acscmd.CommandText = strsql
        acscmd.Connection = acsconn
        acsdr = acscmd.ExecuteReader

        ' Column 2 is the question, 3 to 6 are the options and 7 is the right option number. If no
        ' row has this id, the labels and ans keep the previous question's values.
        While acsdr.Read
            Me.txt_question.Text = acsdr(2)
            q1.Text = acsdr(3)
            q2.Text = acsdr(4)
            q3.Text = acsdr(5)
            q4.Text = acsdr(6)
            ans = acsdr(7)

        End While
        acsdr.Close()

        TextBox1.Text = ans
        increment()
    End Sub

    'question number count
    Dim count As Integer = 0
    Sub questioncount()

        If cls = "9th" Then

            strsql = "select * from testn"
        Else
            strsql = "select * from test"
        End If
        acscmd.CommandText = strsql
        acscmd.Connection = acsconn
        acsdr = acscmd.ExecuteReader

        While acsdr.Read
            ' qc is the number of rows, not the highest q_id, so ids above qc are never drawn.
            qc = qc + 1
        End While

        Me.lbl_count.Text = qc
        acsdr.Close()
    End Sub


    'increment method
    Sub increment()
        Dim inc As New Random

        ' Next(1, 3) returns 1 or 2. Once q comes within 5 of qc it falls back to 2; with qc 20, a
        ' q of 15 resets.
        If q >= (qc - 5) Then
            q = 2
        Else
            q = q + inc.Next(1, 3)
        End If
    End Sub

    'next button click event
    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        If q1.Checked = False And q2.Checked = False And q3.Checked = False And q4.Checked = False Then
            MsgBox("Please First Click on Right Answer")
        Else
            correctans()
            condition()
        End If
    End Sub

    'chechked answer
    Sub correctans()


        If q1.Checked = True Then
            chkrdo = 1

        ElseIf q2.Checked = True Then
            chkrdo = 2

        ElseIf q3.Checked = True Then
            chkrdo = 3


        ElseIf q4.Checked = True Then

            chkrdo = 4
        End If

        ' Column 7 holds the number of the right option, compared with the chosen option 1 to 4.
        If chkrdo = ans Then
            marks = marks + 1
            ' Ids pile up as a dash-joined trail, so right answers to 4 then 12 give "-4-12".
            TextBox3.Text = TextBox3.Text & "-" & TextBox2.Text
        Else
            TextBox4.Text = TextBox4.Text & "-" & TextBox2.Text

        End If
       
    End Sub
    Sub condition()
        ' lbl_qno holds the number of the question just answered, so with districtquiz_q 10,
        ' answering the tenth question ends the quiz.
        If lbl_qno.Text = districtquiz_q Then
            Timer1.Enabled = False
            insert()
            MsgBox("Quiz Test is Over")
            quizdone()
        Else
            lbl_qno.Text = lbl_qno.Text + 1
            quiz()
            q1.Checked = False
            q2.Checked = False
            q3.Checked = False
            q4.Checked = False
            q1.BackColor = Color.Transparent
            q2.BackColor = Color.Transparent
            q3.BackColor = Color.Transparent
            q4.BackColor = Color.Transparent
        End If
    End Sub

    'timer on show the quiz time
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If mint.Text = 0 Then
            If second.Text = 0 Then
                Timer1.Enabled = False
                insert()
                MsgBox("Time For Your Quiz is Over")
                quizdone()
                Exit Sub

            Else
                ' The labels are read as numbers. A tick at 3:00 borrows a minute and shows 2:59.
                second.Text = second.Text - 1
            End If
        Else
            If second.Text = 0 Then
                second.Text = 59
                mint.Text = mint.Text - 1
            ElseIf second.Text > 0 Then
                second.Text = second.Text - 1
            End If
        End If
        ' From 4 minutes left, count grows each tick, and the clock alternates red on even counts
        ' and blue on odd ones.
        If mint.Text <= 4 Then
            count = count + 1

            If count Mod 2 = 0 Then
                second.ForeColor = Color.Red
                mint.ForeColor = Color.Red
                Label4.ForeColor = Color.Red

            Else
                second.ForeColor = Color.Blue
                mint.ForeColor = Color.Blue
                Label4.ForeColor = Color.Blue
            End If
        End If
    End Sub

    'store the quiz time taken
    Sub insert()
        ' Elapsed seconds are the full time minus what the labels show, so 600 with 3:20 left
        ' gives 400.
        quiztime = districtquiz_qt - (((mint.Text) * 60) + (second.Text))
        Form1.lbl_name.Text = ""

    End Sub

    'quiz done
    Sub quizdone()

        Me.Close()
        ' ShowDialog waits for alert_TT to close before Typing_Tutor opens as a child of Form1.
        alert_TT.ShowDialog()

        Typing_Tutor.MdiParent = Form1
        Typing_Tutor.Show()

    End Sub
   
End Class
