''' <summary>
''' Holds state shared by every form: student details, quiz counters, default limits, and one OleDb
''' connection, command and reader that all database routines reuse. connectdb must run first so
''' that acsconn is open before any query. resetdatabase and cleandb both empty result_d, and only
''' resetdatabase then restarts the application. totalstd counts the rows of result_d into
''' totalstudents, and delfiles removes the files from two fixed result-sheet folders.
''' </summary>
Module Module1
    Public stdname, sid, cls As String
    Public ans As Integer
    Public chkrdo As Integer
    Public marks As Integer = 0
    Public typemarksper As Integer = 0
    Public q As Integer = 1
    Public quiztime As Integer = 0
    Public typetime As Integer = 0
    Public districtquiz_q As Integer = 30
    Public districtquiz_qt As Integer = 900
    Public districttype_char As Integer = 800
    Public districttype_t As Integer = 600
    Public districttype_m As Integer = 10
    Public acsdr As OleDb.OleDbDataReader
    Public acsconn As New OleDb.OleDbConnection
    Public acsds As DataSet
    Public strsql As String
    Public acsda As New OleDb.OleDbDataAdapter
    Public acscmd As New OleDb.OleDbCommand

    Public msguploadpass As String = ""
    Public msggetquestionpass As String = ""
    Public aboutus As String = ""
    Public msgup As String = ""

    'db connection
    Public Sub connectdb()
        Try
            ' |datadirectory| is resolved from the application domain's DataDirectory setting. If
            ' this fails, a message is shown and acsconn stays closed, so later commands will
            ' fail.
            acsconn.ConnectionString = "provider=microsoft.jet.oledb.4.0; data source=|datadirectory|\quiz.mdb;Jet OLEDB:Database Password=<db-password>"
            ' Open throws if the connection is already open, so a second call to connectdb shows
            ' an error box.
            acsconn.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ' database reset program 
    Public Sub resetdatabase()

        ' Removes every row of result_d. A failed delete is only shown, and the message and
        ' restart below do not run.
        strsql = "delete * from result_d"
        acscmd.CommandText = strsql
        acscmd.Connection = acsconn
        Try
            acscmd.ExecuteNonQuery()
            acscmd.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        MsgBox("Your Database Has Been Cleaned & Quiz Master will Restart!")
        Try
            ' Restart closes all forms and starts a new instance. Any exception from it is
            ' silently ignored.
            Application.Restart()
        Catch ex As Exception

        End Try

    End Sub
    ' database clean program 
    Public Sub cleandb()

        ' This runs the same delete as resetdatabase but without a restart. The message claims
        ' zero students without recounting, and totalstudents keeps its old value until totalstd
        ' runs again.
        strsql = "delete * from result_d"
        acscmd.CommandText = strsql
        acscmd.Connection = acsconn
        Try
            acscmd.ExecuteNonQuery()
            acscmd.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        MsgBox("Your Database Has Been Cleaned." & vbCrLf & "No. of Students Registered is 0")



    End Sub
    ' result sheet files deleting 
    Public Sub delfiles()
        ' If the _10 folder is missing, the empty Then branch simply moves on to the _11 folder.
        If System.IO.Directory.Exists("D:\QUIZ_MASTER_RESULT_SHEETS_10\") = False Then
        Else
            Dim folder As String
            ' GetFileSystemEntries returns both files and subdirectories, each as a full path.
            Dim folders As String() = System.IO.Directory.GetFileSystemEntries("D:\QUIZ_MASTER_RESULT_SHEETS_10\")
            For Each folder In folders

                ' Only entries that are not directories are deleted, so subfolders and their
                ' contents remain.
                If System.IO.Directory.Exists(folder) = False Then
                    ' Combining the folder with the entry's file name rebuilds the same full path
                    ' as the entry itself.
                    System.IO.File.Delete(System.IO.Path.Combine("D:\QUIZ_MASTER_RESULT_SHEETS_10\", System.IO.Path.GetFileName(folder)))
                End If

            Next
        End If

        If System.IO.Directory.Exists("D:\QUIZ_MASTER_RESULT_SHEETS_11\") = False Then
            Exit Sub
        End If


        Dim folder11 As String
        Dim folders11 As String() = System.IO.Directory.GetFileSystemEntries("D:\QUIZ_MASTER_RESULT_SHEETS_11\")
        For Each folder11 In folders11

            If System.IO.Directory.Exists(folder11) = False Then
                System.IO.File.Delete(System.IO.Path.Combine("D:\QUIZ_MASTER_RESULT_SHEETS_11\", System.IO.Path.GetFileName(folder11)))
            End If

        Next
    End Sub
    ''' <summary>
    ''' This holds the count from the last totalstd call. It keeps its previous value if
    ''' ExecuteReader throws.
    ''' </summary>
    Public totalstudents As Integer = 0
    ' total student counter
    Public Sub totalstd()
        Try
            strsql = "select * from result_d"
            acscmd.CommandText = strsql
            acscmd.Connection = acsconn
            acsdr = acscmd.ExecuteReader
            totalstudents = 0
            ' Rows are counted one at a time, so a table with 3 rows yields 3.
            While acsdr.Read = True
                totalstudents = totalstudents + 1
            End While
            ' Closing the reader frees the shared connection for the next command. An exception
            ' during Read skips this close.
            acsdr.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Module
