' Runs a timed typing test: on load it picks a random passage from the typetest table, splits it
' into characters and starts a countdown from districttype_t seconds. Each edit of txt_input
' rebuilds the input's character list and compares it with the passage position by position,
' colouring matches green and mismatches red and logging mistakes into lbl_x. The test ends when
' the input reaches the passage length, when charcount exceeds districttype_char, or when the
' clock reaches zero. Each of these paths calls insert to save the scores into result_d and then
' typetestdone to close the form and show last.
Imports System.Math

Public Class Typing_Tutor

    ''' <summary>
    ''' Typed character count plus one, set by type and checked against districttype_char on each
    ''' timer tick.
    ''' </summary>
    Dim charcount As Integer
    Dim x As Integer = 0
    ''' <summary>
    ''' Correct-character count, written by type and read by insert to compute the percentage.
    ''' </summary>
    Dim mtype As Integer = 0
    ''' <summary>
    ''' Counts ticks in the final minutes so that its parity can alternate the clock colours.
    ''' </summary>
    Dim tcount As Integer = 0
    Private Sub Typing_Tutor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        loadpara()
        listpara()
        ' ListBox1 must already hold the passage characters from listpara, or index 0 does not
        ' exist.
        Label1.Text = ListBox1.Items(0)

        ' Splits the total seconds into the two clock labels, e.g. 150 gives 2 and 30.
        mint.Text = districttype_t \ 60
        second.Text = districttype_t Mod 60
        Timer1.Enabled = True

    End Sub

    Sub loadpara()
        Dim a As Integer
        Dim rand As New Random
        ' The upper bound of Random.Next is exclusive, so a is between 1 and 9.
        a = rand.Next(1, 10)

        Try
            strsql = "select * from typetest where paraid=" & a & ""
            acscmd.CommandText = strsql
            acscmd.Connection = acsconn
            acsdr = acscmd.ExecuteReader

            ' If more than one row matches, the last row's third column wins; if none matches,
            ' txt_para keeps its previous text.
            While acsdr.Read

                txt_para.Text = acsdr.Item(2)

            End While
            acsdr.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Dim str1 As String
        Dim strcount As Integer
        str1 = txt_para.Text
        strcount = 0
        For Each str As Char In str1

            ' Null characters are not counted, and MaxLength then stops the input from growing
            ' longer than the passage.
            If str = Chr(0) Then
            Else
                strcount = strcount + 1
            End If
        Next str


        lbl_pchar.Text = "(" + CType(strcount, String) + ")"
        txt_input.MaxLength = strcount

    End Sub

    Private Sub txt_input_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_input.TextChanged
        [type]()

    End Sub
    Sub [type]()
        lbl_x.Text = x
        Dim str2 As String
        Dim strcount2 As Integer
        str2 = txt_input.Text
        ' The count starts at 1, so it is one more than the typed length; the end-of-test check
        ' below depends on this offset.
        strcount2 = 1
        For Each str As Char In str2

            If str = Chr(0) Then
            Else
                strcount2 = strcount2 + 1
            End If
        Next str

        listinput()

        Dim f As Integer = 0
        Dim d As Integer = 0
        Dim g As Integer
        ' f and d advance together, so input character i is compared with passage character i, for
        ' as many characters as have been typed.
        For g = 0 To ListBox2.Items.Count - 1
            If ListBox1.Items(f).ToString = ListBox2.Items(d).ToString Then

                Label1.Text = "" & f & "=" & d & ""
                txt_input.Text.Substring(d)

                txt_para.SelectionStart = d
                txt_para.SelectionLength = 1
                txt_para.SelectionColor = Color.Green

            Else

                txt_para.SelectionStart = d
                txt_para.SelectionLength = 1
                txt_para.SelectionColor = Color.Red

                ' Each mismatch adds one line to lbl_x, so Lines.Length - 1 is the mistake count.
                ' For example, 5 typed characters with 2 mismatches give 3 lines, mtype = 6 - 3 =
                ' 3 and 2 mistakes.
                lbl_x.Text = lbl_x.Text & Environment.NewLine & "Not Matched " & ListBox1.Items(f).ToString & ListBox2.Items(d).ToString & ""
            End If
            f = f + 1
            d = d + 1
        Next g

        mtype = strcount2 - lbl_x.Lines.Length
        lbl_input.Text = "CORRECT : " & mtype & ""
        Label2.Text = "MISTAKES : " & lbl_x.Lines.Length - 1 & ""

        charcount = strcount2

        ' True once the typed count reaches the passage length.
        If strcount2 > txt_para.TextLength Then
            Timer1.Enabled = False
            insert()
            MsgBox("Typing Test is Over")
            typetestdone()
        End If

    End Sub

    Sub typedone()
        Me.Close()
        Form1.MenuStrip1.Enabled = True
        Form1.Panel1.Enabled = True

    End Sub

    Sub listpara()


        Dim str1 As String
        str1 = txt_para.Text

        For Each ch As Char In str1


            ListBox1.Items.Add(ch)


        Next ch

    End Sub

    Sub listinput()

        ListBox2.Items.Clear()
        Dim str1 As String
        str1 = txt_input.Text
        For Each ch As Char In str1


            ListBox2.Items.Add(ch)

        Next ch

    End Sub

    Sub listred()

        ListBox2.Items.Clear()
        Dim str1 As String
        str1 = txt_input.Text
        For Each ch As Char In str1


            ListBox2.Items.Add(ch)

        Next ch

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MsgBox("Are you sure want to Close Typing Tutor?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then

            Me.Close()
            Form1.MenuStrip1.Enabled = True
            Form1.Panel1.Enabled = True
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The character limit is checked before the clock advances, so it can end the test at any
        ' time.
        If charcount > districttype_char Then
            Timer1.Enabled = False
            insert()
            MsgBox("Typing Test is Over")
            typetestdone()
        Else
            ' The label text is compared as numbers through implicit conversion; for example 1:00
            ' becomes 0:59, and 0:00 ends the test.
            If mint.Text = 0 Then
                If second.Text = 0 Then

                    Timer1.Enabled = False
                    insert()
                    MsgBox("Time For Typing Test is Over")
                    typetestdone()
                    Exit Sub
                Else
                    second.Text = second.Text - 1
                End If

            ElseIf second.Text = 0 Then
                second.Text = 59
                mint.Text = mint.Text - 1

            ElseIf second.Text > 0 Then

                second.Text = second.Text - 1

            End If

            ' At two minutes or less the colours flip on every tick, which makes the clock blink.
            If mint.Text <= 2 Then

                tcount = tcount + 1
                If (tcount Mod 2 = 0) Then
                    second.ForeColor = Color.Red
                    mint.ForeColor = Color.Red
                    Label4.ForeColor = Color.Red

                Else

                    second.ForeColor = Color.Blue
                    mint.ForeColor = Color.Blue
                    Label4.ForeColor = Color.Blue

                End If
            End If
        End If

    End Sub
    Sub insert()
        Dim totresult As Integer

        ' Adds the elapsed typing seconds to quiztime, e.g. 300 at the start with 1:40 left and
        ' quiztime 60 gives 300 - 100 + 60 = 260.
        typetime = districttype_t - (CDbl(mint.Text) * 60 + CDbl(second.Text)) + quiztime

        ' Percentage of districttype_char typed correctly, e.g. 45 of 60 gives 75; totresult then
        ' scales districttype_m by this percentage and adds the quiz marks.
        typemarksper = CInt(Math.Round(mtype / districttype_char * 100, 2))
        totresult = CInt(Math.Round(districttype_m * (typemarksper / 100), 2) + marks)

        strsql = "insert into result_d (sid,stdname,quizmarks,quiztime,typemarks,typetime,totalmarks,totalttaken,class) values (@a1, @a2, @a3, @a4, @a5, @a6, @a7, @a8, @a9)"
        acscmd.CommandText = strsql
        acscmd.Connection = acsconn
        acscmd.Parameters.AddWithValue("@a1", sid)
        acscmd.Parameters.AddWithValue("@a2", stdname)
        acscmd.Parameters.AddWithValue("@a3", marks)
        acscmd.Parameters.AddWithValue("@a4", quiztime)
        ' The typing-only values are recovered by taking the quiz parts back out of the totals.
        acscmd.Parameters.AddWithValue("@a5", totresult - marks)
        acscmd.Parameters.AddWithValue("@a6", typetime - quiztime)
        acscmd.Parameters.AddWithValue("@a7", totresult)
        acscmd.Parameters.AddWithValue("@a8", typetime)
        acscmd.Parameters.AddWithValue("@a9", cls)
        acscmd.ExecuteNonQuery()
        acscmd.Dispose()

        Form1.lbl_name.Text = ""
    End Sub
    Sub typetestdone()
        Me.Close()
        ' Shows last as a child window of Form1 and re-enables Form1's menu and panel.
        last.MdiParent = Form1
        last.Show()
        Form1.MenuStrip1.Enabled = True
        Form1.Panel1.Enabled = True
        Form1.chkresults()


    End Sub
End Class
