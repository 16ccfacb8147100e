''' <summary>
''' Main MDI window: on load it connects, shows the registered-student count and opens fetchQues as
''' a child, and its menu and button lead to registration, question import, result upload and reset.
''' The label is rebuilt by chkresults from totalstudents right after totalstd runs. It is refreshed
''' again once an upload has cleared the local results. An upload reads all of result_d through the
''' shared acscmd, acsda and acsconn objects and hands that table to the service's send_result_d.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        connectdb()
        chkresults()
        fetchQues.MdiParent = Me
        fetchQues.Show()
    End Sub

    'results count
    Public Sub chkresults()
        totalstd()
        lbl_total.Text = "No. of Students Registered : " & totalstudents
    End Sub

    ''' <summary>
    ''' Every open screen is closed first, so each student gets a fresh Student_Registration whose
    ''' Load resets the shared quiz values.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click, StudentRegistrationToolStripMenuItem.Click
        ' Counts down because each Close removes a child from MdiChildren, which is read afresh on
        ' every pass; counting up would skip children.
        For x As Integer = Me.MdiChildren.Length - 1 To 0 Step -1
            Me.MdiChildren(x).Close()
        Next
        Student_Registration.MdiParent = Me
        Student_Registration.Show()
    End Sub

    Private Sub ImportQuestionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportQuestionsToolStripMenuItem.Click
        importQs.MdiParent = Me
        importQs.Show()
    End Sub

    ''' <summary>
    ''' The local results are cleared only after the service has answered the upload.
    ''' </summary>
    Private Sub UploadResultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadResultToolStripMenuItem.Click
        uploadpass.ShowDialog()
        If msguploadpass = "" Then
            Exit Sub
        End If
        Try
            strsql = "select * from result_d"
            acscmd.CommandText = strsql
            acscmd.Connection = acsconn
            acsda.SelectCommand = acscmd
            ' A new DataSet each time, so Fill never adds to rows left from an earlier upload.
            acsds = New DataSet
            acsda.Fill(acsds, "result_d")
            Dim res As New ServiceReference2.student_quize_pro_2019_20SoapClient()
            msgup = res.send_result_d(acsds.Tables("result_d"))
            MsgBox(msgup)
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Leaving here skips cleandb and delfiles, so the local results survive a failed read
            ' or send.
            Exit Sub
        End Try
        cleandb()
        delfiles()
        chkresults()
    End Sub

    Private Sub ResetDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetDatabaseToolStripMenuItem.Click
        Msg.ShowDialog()
    End Sub
End Class
