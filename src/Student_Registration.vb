''' <summary>
''' Looks up a registered student and hands them on to the quiz form. On load, the district combo is
''' filled with the distinct districts in the student table. Choosing a district loads that
''' district's student IDs into the ID box's autocomplete list. The submit button switches between
''' Submit and Reset: Submit fetches the student's details into Panel1 and shows the start button,
''' and Reset takes the form back. Starting the quiz first checks result_d for a row with this ID,
''' then copies name, class and ID into shared fields and shows Quiz_Master inside Form1. Every
''' query goes through the same shared command and reader, so each reader is closed before the next
''' query runs.
''' </summary>
Public Class Student_Registration

    Private Sub Student_Registration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        districtList()
        Panel1.Visible = False
        btn_startquiz.Visible = False
        lbl_msg.Text = ""

        ' The shared quiz counters are reset on every load, so marks and times from an earlier
        ' quiz do not carry over, and q restarts at 1.
        marks = 0
        typemarksper = 0
        quiztime = 0
        typetime = 0
        q = 1


    End Sub


    Sub districtList()
        Try
            strsql = "select distinct (distt) from student"
            acscmd.CommandText = strsql
            acscmd.Connection = acsconn
            acsdr = acscmd.ExecuteReader
            cbdistt.Items.Clear()
            ' Index 0 is the placeholder that btn_submit_Click compares against to tell that no
            ' district was picked.
            cbdistt.Items.Add("-Select-")
            While acsdr.Read
                cbdistt.Items.Add(acsdr.Item(0))
            End While
            acsdr.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This runs after the Try block, so the placeholder is selected even when the query raised
        ' an error.
        cbdistt.Text = cbdistt.Items(0)
    End Sub

    Private Sub btn_startquiz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_startquiz.Click
        strsql = "select * from result_d  where sid=@sid"
        acscmd.CommandText = strsql
        acscmd.Connection = acsconn
        acscmd.Parameters.Clear()
        ' Parameters are cleared before and after the query, so the shared command carries no
        ' stale parameter into the next query.
        acscmd.Parameters.AddWithValue("@sid", txt_studentid.Text)
        acsdr = acscmd.ExecuteReader
        acscmd.Parameters.Clear()
        While acsdr.Read()
            ' The loop body runs only when a row was read, so any existing result row for this ID
            ' stops the quiz from starting.
            If acsdr.HasRows Then
                MsgBox("Student With This ID Have Already Attempted This Quiz")
                txt_studentid.Focus()
                acsdr.Close()
                Exit Sub
            End If
        End While

        acsdr.Close()
        ' These values come from the labels that a successful Submit filled, and they are stored
        ' in shared fields before the quiz form opens.
        stdname = lbl_stdname.Text
        cls = lbl_cls.Text
        sid = txt_studentid.Text

        Quiz_Master.MdiParent = Form1
        Quiz_Master.Show()
        Me.Visible = False


    End Sub

    ''' <summary>
    ''' Allows backspace (8), a-z (97-122), A-Z (65-90), space (32) and dot (46), and swallows every
    ''' other key. For example, '5' is 53, which is outside both letter ranges and is neither 32 nor
    ''' 46, so it is blocked.
    ''' </summary>
    Private Sub txt_student_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 97 Or Asc(e.KeyChar) > 122 Then
                If Asc(e.KeyChar) < 65 Or Asc(e.KeyChar) > 90 Then
                    If Asc(e.KeyChar) <> 32 Then 'SPACE
                        If Asc(e.KeyChar) <> 46 Then 'DOT
                            e.KeyChar = ChrW(0)
                            e.Handled = True
                        End If

                    End If
                End If

            End If


        End If
    End Sub

    Private Sub txt_studentid_retype_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) <> 8 Then
            ' And binds tighter than Or, so this condition blocks letters and space only, and lets
            ' digits, symbols and backspace through. For example, 'A' (65) is blocked and '7' (55)
            ' passes.
            If Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122 Or Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90 Or Asc(e.KeyChar) = 32 Then
                e.KeyChar = ChrW(0)
                e.Handled = True

            End If


        End If
    End Sub

    Private Sub txt_studentid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_studentid.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            ' Same filter as the retype handler: 'b' (98) is dropped, while '3' (51) and '-' (45)
            ' are kept.
            If Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122 Or Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90 Or Asc(e.KeyChar) = 32 Then
                e.KeyChar = ChrW(0)
                e.Handled = True

            End If

        End If
    End Sub

    Private Sub cbdistt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbdistt.SelectedIndexChanged
        Try
            strsql = "select * from student where distt like @distt"
            acscmd.CommandText = strsql
            acscmd.Connection = acsconn
            acscmd.Parameters.Clear()
            ' The value has no wildcard, so like compares against the chosen district as a whole.
            acscmd.Parameters.AddWithValue("@distt", cbdistt.Text)
            acsdr = acscmd.ExecuteReader
            acscmd.Parameters.Clear()
            ' The list is rebuilt on every district change, so it suggests only IDs from the
            ' current district.
            txt_studentid.AutoCompleteCustomSource.Clear()
            While acsdr.Read

                txt_studentid.AutoCompleteCustomSource.Add(acsdr("studentid"))


            End While
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        acsdr.Close()
    End Sub

    Private Sub btn_submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_submit.Click
        If cbdistt.Text = cbdistt.Items(0) Then
            lbl_msg.Text = "Please Select District Name"
        ElseIf txt_studentid.Text = "" Then
            lbl_msg.Text = "Please Write Student E-Punjab ID"

        Else
            lbl_msg.Text = ""


            ' The button's text serves as the form's state: Submit looks the student up, Reset
            ' clears the form.
            If btn_submit.Text = "Submit" Then
                Try
                    strsql = "select * from student where studentid=@studentid"
                    acscmd.CommandText = strsql
                    acscmd.Connection = acsconn
                    acscmd.Parameters.Clear()
                    acscmd.Parameters.AddWithValue("@studentid", txt_studentid.Text)
                    acsdr = acscmd.ExecuteReader
                    acscmd.Parameters.Clear()
                    ' Only the first matching row is shown. When no row matches, the ID box stays
                    ' editable and the method exits.
                    If acsdr.Read Then

                        lbl_stdname.Text = acsdr.Item("sname")
                        lbl_fname.Text = acsdr.Item("fname")

                        lbl_cls.Text = acsdr.Item("class")
                        lbl_sclname.Text = acsdr.Item("sclname")
                        lbl_blkname.Text = acsdr.Item("blk")
                        lbl_marks.Text = acsdr.Item("om")
                        ' Locking the ID keeps the displayed details matched to the ID that
                        ' btn_startquiz_Click will check.
                        txt_studentid.Enabled = False


                    Else
                        lbl_msg.Text = "Please Write Correct Student E-Punjab ID"
                        txt_studentid.Enabled = True

                        acsdr.Close()
                        Exit Sub

                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                    acsdr.Close()
                    Exit Sub
                End Try
                acsdr.Close()
                ' This is reached only after a successful look-up, because both failure paths exit
                ' earlier.
                btn_submit.Text = "Reset"
                Panel1.Visible = True
                btn_startquiz.Visible = True
            ElseIf btn_submit.Text = "Reset" Then
                ' Reset clears and unlocks the ID but leaves the detail labels filled; they are
                ' only hidden along with Panel1.
                txt_studentid.Enabled = True
                txt_studentid.Text = ""
                btn_submit.Text = "Submit"
                Panel1.Visible = False
                btn_startquiz.Visible = False
            End If
        End If


    End Sub

    Private Sub txt_studentid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_studentid.TextChanged

    End Sub

    Private Sub Label21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label21.Click

    End Sub
End Class
