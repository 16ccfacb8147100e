Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.xml
Imports System.IO
Imports System.Text
Imports System.Data.OleDb
Imports System.Security.Cryptography

''' <summary>
''' Lets the user pick a question file, opens it through the Excel OLE DB provider, and replaces the
''' contents of the test and typetest tables with decrypted rows from its first two sheets. The
''' FileOk handler builds the connection string and stores the first two sheet names in form fields.
''' The upload handler later reads those fields, so a file must be picked successfully before
''' uploading. The upload deletes the old rows and inserts the new ones inside one transaction on
''' acsconn, committing only if no step failed. Every cell passes through Decrypt, which turns
''' Base64 text back into a UTF-8 string.
''' </summary>
Public Class importQs

    ''' <summary>
    ''' Connection string template: {0} receives the file path and {1} receives YES or NO for the
    ''' header flag, both filled in by the FileOk handler.
    ''' </summary>
    Dim Excel03ConString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Extended Properties='Excel 8.0;HDR={1}'"
    Dim Excel07ConString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source={0};Extended Properties='Excel 8.0;HDR={1}'"

    ''' <summary>
    ''' Opens the form maximized.
    ''' </summary>
    Private Sub importQs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Shared state: FileOk sets conStr and the first two sheet names, and lbl_upload_Click reads
    ''' them.
    ''' </summary>
    Dim conStr As String, sheetName As String, sheetName2 As String, sheetName3 As String

    ''' <summary>
    ''' Only sets up and shows the dialog; the file itself is handled in FileOk, which runs only
    ''' when the user confirms a choice.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        OpenFileDialog1.Title = "Please Select Question File"
        OpenFileDialog1.InitialDirectory = "D:\"
        OpenFileDialog1.Filter = "(*.pdf)|*.pdf"
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            Dim filePath As String = OpenFileDialog1.FileName
            Dim extension As String = Path.GetExtension(filePath)
            ' With YES the provider treats the first row as column names and does not return it as
            ' data, so the readers below start at the second row.
            Dim HDR As String = If(rbHeaderYes.Checked, "YES", "NO")
            ' Reset so a string from an earlier pick is not reused; for any other extension it
            ' stays empty, Open throws, and the Catch clears the label.
            conStr = String.Empty
            Select Case extension
                Case ".xlsx"
                    conStr = String.Format(Excel07ConString, filePath, HDR)
                Case ".pdf"
                    conStr = String.Format(Excel07ConString, filePath, HDR)
            End Select
            Using connExcel As New OleDbConnection(conStr)
                Using cmdExcel As New OleDbCommand()
                    cmdExcel.Connection = connExcel
                    connExcel.Open()
                    ' The schema rows list the workbook's sheets. Rows 0 and 1 are taken as the
                    ' question and paragraph sheets, so a file with fewer than two sheets throws
                    ' and lands in the Catch.
                    Dim dt As DataTable = connExcel.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, Nothing)
                    sheetName = dt.Rows(0)("TABLE_NAME").ToString()
                    sheetName2 = dt.Rows(1)("TABLE_NAME").ToString()
                    connExcel.Close()
                End Using
            End Using

            ' The label text doubles as the flag that lbl_upload_Click checks before importing.
            lbl_filename.Text = Path.GetFileName(OpenFileDialog1.FileName)
        Catch ex As Exception
            ' Clearing the label blocks uploading until a readable file is picked.
            lbl_filename.Text = ""
            MsgBox("Please Get Question File From DEO Office")
        End Try
    End Sub

    Private Sub lbl_upload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_upload.Click
        If lbl_filename.Text = "" Then
            MsgBox("First Import File by Click Upload Folder")
        Else
            ' The old questions are replaced only when the whole file has been read and stored.
            Dim imported As OleDbTransaction = acsconn.BeginTransaction()
            ' The command must carry the pending transaction, or OleDb refuses to run it on this
            ' connection.
            acscmd.Transaction = imported
            ' Collects failures from every step; errors only show a message and work continues,
            ' but any failure rolls back the whole import at the end.
            Dim failed As Boolean = False
            ' The deletes run inside the transaction, so a rollback restores the old rows.
            strsql = "delete * from test"
            acscmd.CommandText = strsql
            acscmd.Connection = acsconn
            Try
                acscmd.ExecuteNonQuery()
                acscmd.Dispose()
            Catch ex As Exception
                MsgBox(ex.Message)
                failed = True
            End Try
            strsql = "delete * from typetest"
            acscmd.CommandText = strsql
            acscmd.Connection = acsconn
            Try
                acscmd.ExecuteNonQuery()
                acscmd.Dispose()
            Catch ex As Exception
                MsgBox(ex.Message)
                failed = True
            End Try

            Using connExcel As New OleDbConnection(conStr)
                Using cmdExcel As New OleDbCommand()
                    Using odaExcel As New OleDbDataAdapter()


                        'Questions Good
                        Try
                            ' The sheet name is bracketed because schema names may contain
                            ' characters that are not valid in a plain identifier.
                            cmdExcel.CommandText = Convert.ToString("SELECT * From [") & sheetName & "]"
                            cmdExcel.Connection = connExcel
                            connExcel.Open()
                            Dim reader As OleDbDataReader = cmdExcel.ExecuteReader()
                            While reader.Read
                                Try
                                    ' OleDb binds the ? placeholders by position, not by name, so
                                    ' the order of the AddWithValue calls must match the column
                                    ' list.
                                    Dim insertquestions As String = "insert into test (q_id,question,a1,a2,a3,a4,ans,class) values(?,?,?,?,?,?,?,?)"
                                    acscmd.Parameters.Clear()
                                    ' Columns 0 to 7 are read by position. Each cell is converted
                                    ' to String and decrypted, and a cell that cannot convert or
                                    ' decode throws into the outer per-row Catch.
                                    acscmd.Parameters.AddWithValue("@q_id", Decrypt(reader(0)))
                                    acscmd.Parameters.AddWithValue("@question", Decrypt(reader(1)))
                                    acscmd.Parameters.AddWithValue("@a1", Decrypt(reader(2)))
                                    acscmd.Parameters.AddWithValue("@a2", Decrypt(reader(3)))
                                    acscmd.Parameters.AddWithValue("@a3", Decrypt(reader(4)))
                                    acscmd.Parameters.AddWithValue("@a4", Decrypt(reader(5)))
                                    acscmd.Parameters.AddWithValue("@ans", Decrypt(reader(6)))
                                    acscmd.Parameters.AddWithValue("@class", Decrypt(reader(7)))
                                    acscmd.CommandText = insertquestions
                                    acscmd.Connection = acsconn
                                    Try
                                        ' This inner Try tags insert failures with ErrorQuestion,
                                        ' separating them from conversion or decryption failures
                                        ' caught by the per-row handler.
                                        acscmd.ExecuteNonQuery()
                                    Catch ex As Exception
                                        MsgBox(ex.Message + "ErrorQuestion")
                                        failed = True
                                    End Try
                                    acscmd.Parameters.Clear()
                                    acscmd.Dispose()
                                Catch ex As Exception
                                    MsgBox(ex.Message)
                                    failed = True
                                End Try
                            End While
                        Catch ex As Exception
                            MsgBox(ex.Message)
                            failed = True
                        End Try
                        connExcel.Close()
                    End Using
                End Using
            End Using

            Using connExcel2 As New OleDbConnection(conStr)
                Using cmdExcel2 As New OleDbCommand()
                    Using odaExcel2 As New OleDbDataAdapter()


                        'Paragraphs Good
                        Try
                            ' The second sheet supplies three columns, read by position into
                            ' paraid, para and paralevel.
                            cmdExcel2.CommandText = Convert.ToString("SELECT * From [") & sheetName2 & "]"
                            cmdExcel2.Connection = connExcel2
                            connExcel2.Open()
                            Dim reader As OleDbDataReader = cmdExcel2.ExecuteReader()

                            While reader.Read
                                Try
                                    Dim insertpara As String = "insert into typetest (paraid,para,paralevel) values(?,?,?)"
                                    acscmd.Parameters.Clear()
                                    acscmd.Parameters.AddWithValue("@paraid", Decrypt(reader(0)))
                                    acscmd.Parameters.AddWithValue("@para", Decrypt(reader(1)))
                                    acscmd.Parameters.AddWithValue("@paralevel", Decrypt(reader(2)))
                                    acscmd.CommandText = insertpara
                                    acscmd.Connection = acsconn
                                    Try
                                        acscmd.ExecuteNonQuery()
                                    Catch ex As Exception
                                        ' Insert failures for paragraphs carry the ErrorPara tag.
                                        MsgBox(ex.Message + " ErrorPara")
                                        failed = True
                                    End Try
                                    acscmd.Parameters.Clear()
                                    acscmd.Dispose()
                                Catch ex As Exception
                                    MsgBox(ex.Message)
                                    failed = True
                                End Try

                            End While

                        Catch ex As Exception
                            MsgBox(ex.Message)
                            failed = True
                        End Try
                        connExcel2.Close()
                    End Using
                End Using
            End Using
            ' Rolling back undoes both the deletes and any inserts, so the previous questions and
            ' paragraphs remain.
            If failed Then
                imported.Rollback()
                Exit Sub
            End If
            imported.Commit()
            MsgBox("Questions Has Been Updated Successfully")
            ' After committing, every open MDI child of Form1 is closed, and then fetchQues is
            ' shown as a new child.
            For x As Integer = Form1.MdiChildren.Length - 1 To 0 Step -1
                Form1.MdiChildren(x).Close()
            Next
            fetchQues.MdiParent = Form1
            fetchQues.Show()
        End If
    End Sub

    'Decryption Algorithm
    Public Function Decrypt(ByVal cipherText As String) As String
        ' Reverses the encryption: decodes Base64, derives the key, runs CBC decryption through a
        ' CryptoStream, and decodes the resulting bytes as UTF-8.
        Dim initVectorBytes As Byte()
        Dim cryptoStream As CryptoStream
        Dim decryptedByteCount As Integer
        Dim decryptor As ICryptoTransform
        Dim hashAlgorithm As String
        Dim initVector As String
        Dim keyBytes As Byte()
        Dim keySize As Integer
        Dim memoryStream As MemoryStream
        ' The passphrase, salt, hash name, iteration count, IV and key size must match the values
        ' used when the cells were encrypted, or decryption fails or yields garbage.
        Dim passPhrase As String = "yourPassPhrase"
        Dim derivedPassword As PasswordDeriveBytes
        Dim passwordIterations As Integer
        Dim plainText As String
        Dim plainTextBytes As Byte()
        Dim saltValue As String = "mySaltValue"
        hashAlgorithm = "SHA1"
        passwordIterations = 2
        initVector = "@1B2c3D4e5F6g7H8"
        keySize = 256

        ' The 16-character ASCII string gives 16 bytes, matching Rijndael's default 128-bit block
        ' that CBC needs for its IV.
        initVectorBytes = Encoding.ASCII.GetBytes(initVector)

        Dim saltValueBytes As Byte() = Encoding.ASCII.GetBytes(saltValue)

        Dim cipherTextBytes As Byte() = Convert.FromBase64String(cipherText)

        derivedPassword = New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)
        ' keySize \ 8 is integer division: 256 \ 8 = 32 key bytes.
        keyBytes = derivedPassword.GetBytes(keySize \ 8)
        Dim symmetricKey As New RijndaelManaged()
        ' Padding stays at the default PKCS7, so the padding bytes are stripped during the read.
        symmetricKey.Mode = System.Security.Cryptography.CipherMode.CBC

        decryptor = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)

        memoryStream = New MemoryStream(cipherTextBytes)

        cryptoStream = New CryptoStream(memoryStream, decryptor, _
                        CryptoStreamMode.Read)

        ' The buffer is sized to the ciphertext length because plaintext with padding removed is
        ' always shorter; for example, 32 ciphertext bytes yield at most 31 plaintext bytes.
        plainTextBytes = New Byte(cipherTextBytes.Length - 1) {}

        ' The count of bytes actually produced is kept so that only those bytes are decoded below.
        decryptedByteCount = cryptoStream.Read(plainTextBytes, 0, plainTextBytes.Length)

        memoryStream.Close()
        cryptoStream.Close()

        ' Only the first decryptedByteCount bytes are decoded, so the unused zero tail of the
        ' buffer does not enter the string.
        plainText = Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)
        Return plainText
    End Function
End Class
