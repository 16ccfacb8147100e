Imports System.IO.Compression
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Import Questions: the DEO office's question file, an Excel workbook named *.pdf whose cells are
''' encrypted, read through importQs's own handlers.
''' </summary>
Public Class ImportTests
    Inherits Station

    ''' <summary>Encrypts a value so that importQs.Decrypt reads it back.</summary>
    Private Shared Function Encrypt(ByVal plain As String) As String
        ' The key is 32 bytes from PasswordDeriveBytes with SHA1 and 2 iterations over the
        ' passphrase and salt. It is used in CBC mode with a fixed 16-byte IV and the default
        ' PKCS7 padding. Changing any of these breaks the round trip with importQs.Decrypt.
        Dim key As Byte() = New PasswordDeriveBytes("yourPassPhrase", Encoding.ASCII.GetBytes("mySaltValue"), "SHA1", 2).GetBytes(32)
        Dim aes As New RijndaelManaged With {.Mode = CipherMode.CBC}
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(plain)
        ' Base64 keeps the cipher bytes valid as cell text.
        Return Convert.ToBase64String(aes.CreateEncryptor(key, Encoding.ASCII.GetBytes("@1B2c3D4e5F6g7H8")).TransformFinalBlock(bytes, 0, bytes.Length))
    End Function

    ''' <summary>Writes a workbook whose sheets hold the given rows, every cell encrypted.</summary>
    Private Shared Sub WriteWorkbook(ByVal file As String, ByVal ParamArray sheets As IEnumerable(Of String())())
        ' Builds the smallest xlsx package by hand: content types, root relationships, the
        ' workbook, its relationships and one worksheet per argument.
        Using zip As New ZipArchive(New FileStream(file, FileMode.Create), ZipArchiveMode.Create)
            Dim part = Sub(name As String, xml As String)
                           Using writer As New StreamWriter(zip.CreateEntry(name).Open())
                               writer.Write("<?xml version=""1.0"" encoding=""UTF-8""?>" & xml)
                           End Using
                       End Sub
            ' Sheet numbers start at 1 and are shared by every part, so sheet i's name, rId and
            ' target line up, and its rows are sheets(i - 1).
            Dim ids As IEnumerable(Of Integer) = Enumerable.Range(1, sheets.Length)
            part("[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/>" &
                 String.Concat(ids.Select(Function(i) "<Override PartName=""/xl/worksheets/sheet" & i & ".xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/>")) & "</Types>")
            part("_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
            ' Sheets are named Sheet1, Sheet2 and so on, which the Excel connection loads as
            ' tables "Sheet1$" and "Sheet2$".
            part("xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets>" &
                 String.Concat(ids.Select(Function(i) "<sheet name=""Sheet" & i & """ sheetId=""" & i & """ r:id=""rId" & i & """/>")) & "</sheets></workbook>")
            part("xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" &
                 String.Concat(ids.Select(Function(i) "<Relationship Id=""rId" & i & """ Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet" & i & ".xml""/>")) & "</Relationships>")
            For Each i As Integer In ids
                ' Cells are inline strings, so no shared-strings part is needed.
                part("xl/worksheets/sheet" & i & ".xml", "<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>" &
                     String.Concat(sheets(i - 1).Select(Function(row) "<row>" & String.Concat(row.Select(Function(cell) "<c t=""inlineStr""><is><t>" & Encrypt(cell) & "</t></is></c>")) & "</row>")) & "</sheetData></worksheet>")
            Next
        End Using
    End Sub

    ''' <summary>Opens importQs from Form1's menu and chooses the file, as its file dialog would.</summary>
    Private Function Choose(ByVal file As String) As importQs
        ' The menu click runs Form1's handler, which shows the importQs default instance, the same
        ' form Forms.importQs returns.
        Main.ImportQuestionsToolStripMenuItem.PerformClick()
        Dim import As importQs = Forms.importQs
        import.OpenFileDialog1.FileName = file
        ' The FileOk handler is raised directly with a fresh CancelEventArgs, so no dialog
        ' appears.
        Raise(import, "OpenFileDialog1_FileOk", New ComponentModel.CancelEventArgs)
        Return import
    End Function

    <Fact>
    Public Sub ImportStoresTheDecryptedBanksAndShowsFetchQues()
        Dim file As String = Path.Combine(DataFolder, "questions.pdf")
        ' The first sheet holds 31 questions with answer 3 and class 10th; the second holds nine
        ' paragraphs at level 1.
        WriteWorkbook(file,
                      Enumerable.Range(1, 31).Select(Function(i) New String() {i, "Question " & i, "a", "b", "c", "d", "3", "10th"}),
                      Enumerable.Range(1, 9).Select(Function(i) New String() {i, "Paragraph " & i, "1"}))
        Dim import As importQs = Choose(file)
        Assert.Equal("questions.pdf", import.lbl_filename.Text)
        Raise(import, "lbl_upload_Click", EventArgs.Empty)
        Pump()
        Assert.Equal({"Questions Has Been Updated Successfully"}, Messages)
        Assert.Equal(31, Rows("select * from test").Count)
        ' Question 31 comes back decrypted in every column.
        Assert.Equal({"31", "Question 31", "a", "b", "c", "d", "3", "10th"}, Rows("select q_id,question,a1,a2,a3,a4,ans,class from test where q_id=31").Single.Select(Function(v) v.ToString))
        Assert.Equal({"9", "Paragraph 9", "1"}, Rows("select paraid,para,paralevel from typetest where paraid=9").Single.Select(Function(v) v.ToString))
        Assert.True(import.IsDisposed)
        ' After a successful upload importQs has closed and fetchQues is the only child.
        Assert.IsType(Of fetchQues)(Assert.Single(Main.MdiChildren))
        Assert.True(WaitFor(Function() Main.btn_next.Enabled))
    End Sub

    <Fact>
    Public Sub UploadWithoutAFileOrWithAnotherFileKeepsTheQuestions()
        AddQuestions("test", 31)
        ' A .pdf that is not a zip package at all.
        File.WriteAllText(Path.Combine(DataFolder, "notes.pdf"), "%PDF-1.4 not a workbook")
        Dim import As importQs = Choose(Path.Combine(DataFolder, "notes.pdf"))
        Raise(import, "lbl_upload_Click", EventArgs.Empty)
        Pump()
        ' The rejected file leaves Upload with nothing to import, and the earlier 31 questions
        ' stay.
        Assert.Equal({"Please Get Question File From DEO Office", "First Import File by Click Upload Folder"}, Messages)
        Assert.Equal(31, Rows("select * from test").Count)
        ' A file that is gone by the time of Upload replaces nothing.
        Dim workbook As String = Path.Combine(DataFolder, "questions.pdf")
        WriteWorkbook(workbook, {New String() {"1", "Question 1", "a", "b", "c", "d", "3", "10th"}}, {New String() {"1", "Paragraph 1", "1"}})
        import = Choose(workbook)
        ' Deleted after it was chosen but before Upload is clicked.
        File.Delete(workbook)
        Raise(import, "lbl_upload_Click", EventArgs.Empty)
        Pump()
        Assert.DoesNotContain("Questions Has Been Updated Successfully", Messages)
        Assert.Equal(31, Rows("select * from test").Count)
    End Sub
End Class
