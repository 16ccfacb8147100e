' Fills the local quiz database's question tables from a web service and unlocks student
' registration once questions exist. A button click empties the test and typetest tables, then
' runs getques on a worker thread. getques downloads both tables only when test is empty and
' copies them row by row into the Access file through CopyToAccess and CopyToAccess2. Threads and
' timers share state through three flags: pic_chk drives a busy picture via Timer1, trace_thread
' marks a finished download, and chkpage tells Timer2 whether to enable the next step on Form1.
Imports System.Data.OleDb
Public Class fetchQues
    ''' <summary>
    ''' pic_chk is 1 while a download runs; the click handler and Timer1 both read it. trace_thread
    ''' is written by the worker thread and read on the UI thread.
    ''' </summary>
    Dim pic_chk As Int16 = 0, trace_thread As Int16 = 0
    ''' <summary>
    ''' 1 means the test table holds questions. checkquestion and both copy methods write it, and
    ''' Timer2 reads it.
    ''' </summary>
    Dim chkpage As Integer = 0
    Private Sub btn_chkques_Click(sender As Object, e As EventArgs) Handles btn_chkques.Click
        ' A second click during a running download is ignored.
        If pic_chk = 1 Then Exit Sub
        ' Both tables are emptied first because getques downloads only when test has no rows. A
        ' failed delete is shown and the handler carries on.
        strsql = "delete * from test"
        acscmd.CommandText = strsql
        acscmd.Connection = acsconn
        Try
            acscmd.ExecuteNonQuery()
            acscmd.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        strsql = "delete * from typetest"
        acscmd.CommandText = strsql
        acscmd.Connection = acsconn
        Try
            acscmd.ExecuteNonQuery()
            acscmd.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Dim t1 As Threading.Thread
        ' If an earlier download has finished (trace_thread = 1), the flag is cleared and the loop
        ' builds a fresh thread object on its next pass. The loop ends once trace_thread is 0.
        Do
            t1 = New Threading.Thread(AddressOf MyBackgroundThread)
            If trace_thread = 1 Then
                t1.Abort()
                trace_thread = 0
            Else
                Exit Do
            End If
        Loop
        Timer1.Start()
        If t1.IsAlive = False And trace_thread = 0 Then
            ' pic_chk is set before the thread starts, so Timer1 shows the busy picture at once
            ' and further clicks return early.
            pic_chk = 1
            t1.Start()
        End If
        ' This runs on the UI thread while the download may still be going, so it reports the
        ' table as it is now. The copy methods set chkpage again when they finish.
        checkquestion()
    End Sub
    Private Sub fetchQues_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        lbl_chkques.Text = ""
        PictureBox3.Visible = False
        pb_arrow.Visible = False
        ' If questions are already stored from an earlier run, Timer2 enables registration on its
        ' first tick without any download.
        checkquestion()
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Sets chkpage to 1 if test has at least one row, else 0, using the shared command, connection
    ''' and reader.
    ''' </summary>
    Sub checkquestion()
        strsql = "select * from test"
        acscmd.CommandText = strsql
        acscmd.Connection = acsconn
        acsdr = acscmd.ExecuteReader()
        If acsdr.HasRows Then
            chkpage = 1
        Else
            chkpage = 0
        End If
        acsdr.Close()
    End Sub
    ''' <summary>
    ''' pic_chk is 1 from the click that starts the download until getques ends, and trace_thread
    ''' becomes 1 when it ends.
    ''' </summary>
    Sub MyBackgroundThread()
        trace_thread = 0
        pic_chk = 1
        getques()
        pic_chk = 0
        trace_thread = 1

    End Sub

    ''' <summary>
    ''' Uses its own connection. If test already has rows, nothing is fetched.
    ''' </summary>
    Private Sub getques()
        Try
            Dim ques_sql As String = "select * from test"
            Dim test_cnt As String = "provider=microsoft.jet.oledb.4.0; data source=|datadirectory|\quiz.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
            Dim acsconn As New OleDbConnection(test_cnt)
            acsconn.Open()
            Dim acscmd As New OleDbCommand(ques_sql, acsconn)
            Dim acsdr As OleDbDataReader
            acsdr = acscmd.ExecuteReader()
            If acsdr.HasRows = False Then
                If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable() Then
                Else
                    MsgBox("Please Check Internet Connectivity First")
                    acsconn.Close()
                    Exit Sub
                End If
                ' The value is cleared here so that only the alert dialog shown in CopyToAccess
                ' can set it. CopyToAccess2 checks the same value, so the question copy must run
                ' first.
                msggetquestionpass = ""
                Dim qus As New ServiceReference2.student_quize_pro_2019_20SoapClient()
                Dim set_value As New DataTable
                Try
                    set_value = qus.get_ques("ZGlzdHJpY3R+MQ==")
                    CopyToAccess(set_value)

                Catch ex As Exception
                    MsgBox(ex.Message)
                    MsgBox("Please Check Internet Connectivity First")
                End Try


                Dim qus2 As New ServiceReference2.student_quize_pro_2019_20SoapClient()
                Dim set_value2 As New DataTable
                Try
                    set_value2 = qus2.dtypetest("ZGlzdHJpY3R+MQ==")
                    CopyToAccess2(set_value2)

                Catch ex As Exception

                    MsgBox("May Be Your Internet is Slow Down")
                End Try
            End If
            acsconn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' If the source is empty, it shows a message and sets chkpage to 0. Otherwise it asks through
    ''' the alert dialog and stops if msggetquestionpass is still empty afterwards.
    ''' </summary>
    Private Sub CopyToAccess(ByVal source As DataTable)
        Try

            If source.Rows.Count > 0 Then
                alert.ShowDialog()
                If msggetquestionpass = "" Then
                    Exit Sub
                End If
                Dim sqlstring As String = ""
                Dim myConnectionString As String = "provider=microsoft.jet.oledb.4.0; data source=|datadirectory|\quiz.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
                Dim myConnection As New OleDbConnection(myConnectionString)
                myConnection.Open()
                For Each r As DataRow In source.Rows
                    sqlstring = "insert into test" _
                        & "(q_Id,question,a1,a2,a3,a4,ans,class)" _
                        & "values(?,?,?,?,?,?,?,?)"

                    Dim myCommand As New OleDbCommand(sqlstring, myConnection)
                    ' OleDb binds "?" parameters by position, so these calls must stay in the
                    ' order of the column list above.
                    myCommand.Parameters.AddWithValue("?", r("q_Id"))
                    myCommand.Parameters.AddWithValue("?", r("question"))
                    myCommand.Parameters.AddWithValue("?", r("a1"))
                    myCommand.Parameters.AddWithValue("?", r("a2"))
                    myCommand.Parameters.AddWithValue("?", r("a3"))
                    myCommand.Parameters.AddWithValue("?", r("a4"))
                    myCommand.Parameters.AddWithValue("?", r("ans"))
                    myCommand.Parameters.AddWithValue("?", r("class"))
                    Try
                        ' A failed row is reported and the loop moves on to the next row. chkpage
                        ' still becomes 1 after the loop.
                        myCommand.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

                Next
                myConnection.Close()
                chkpage = 1
            Else
                MsgBox("Questions Are Not Available Yet, Please Check Lator")
                chkpage = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' This shows no dialog of its own and relies on the answer already given to the one in
    ''' CopyToAccess. Because it runs after CopyToAccess, its chkpage value is final. For example,
    ''' if questions were copied (chkpage 1) but no typetest rows came back, chkpage ends at 0.
    ''' </summary>
    Private Sub CopyToAccess2(ByVal source As DataTable)
        Try

            If source.Rows.Count > 0 Then
                If msggetquestionpass = "" Then
                    Exit Sub
                End If
                Dim sqlstring As String = ""
                Dim myConnectionString As String = "provider=microsoft.jet.oledb.4.0; data source=|datadirectory|\quiz.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
                Dim myConnection As New OleDbConnection(myConnectionString)
                myConnection.Open()
                For Each r As DataRow In source.Rows
                    sqlstring = "insert into typetest" _
                        & "(paraid,para,paralevel)" _
                        & "values(?,?,?)"

                    Dim myCommand As New OleDbCommand(sqlstring, myConnection)
                    ' The values are bound by position to paraid, para and paralevel.
                    myCommand.Parameters.AddWithValue("?", r("paraid"))
                    myCommand.Parameters.AddWithValue("?", r("para"))
                    myCommand.Parameters.AddWithValue("?", r("paralevel"))
                    Try
                        myCommand.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

                Next
                myConnection.Close()
                chkpage = 1
            Else
                MsgBox("Questions Are Not Available Yet, Please Check Lator")
                chkpage = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' This polls pic_chk because the worker thread only changes the flag and never touches the
        ' picture.
        If pic_chk = 1 Then
            PictureBox3.Visible = True
        Else
            PictureBox3.Visible = False
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Timer2 keeps polling from load onwards. When chkpage is 1 it enables Form1's next button
        ' and menu item, hides the check button and shows the arrow. When chkpage is 0 it does the
        ' reverse.
        If chkpage = 1 Then
            lbl_chkques.Visible = True
            lbl_chkques.Text = "Questions Are Updated, Now Click on Student Registration"
            lbl_chkques.TextAlign = ContentAlignment.MiddleCenter
            Form1.btn_next.Enabled = True
            Form1.StudentRegistrationToolStripMenuItem.Enabled = True
            btn_chkques.Visible = False
            pb_arrow.Visible = True
        Else
            lbl_chkques.Visible = False
            Form1.btn_next.Enabled = False
            Form1.StudentRegistrationToolStripMenuItem.Enabled = False
            btn_chkques.Visible = True
            pb_arrow.Visible = False
        End If
    End Sub
End Class
