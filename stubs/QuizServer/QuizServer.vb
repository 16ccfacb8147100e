' Stand-in for the district question service, which cannot be reached from these machines: a
' small WCF host of the same contract (ServiceReference2.student_quize_pro_2019_20Soap) on
' localhost. The banks are tab-separated files in its data folder, read at every call, whose
' first line names the columns: questions.txt (q_Id, question, a1, a2, a3, a4, ans, class) and
' paragraphs.txt (paraid, para, paralevel). Uploaded results are appended to results.txt.
' Usage: mono QuizServer.exe [address] [data folder]
Imports System.ServiceModel

Public Class QuestionService
    Implements ServiceReference2.student_quize_pro_2019_20Soap

    Public Shared DataFolder As String

    ''' <summary>
    ''' A missing bank file gives an empty table.
    ''' </summary>
    Private Shared Function ReadBank(ByVal name As String) As DataTable
        Dim table As New DataTable(name)
        Dim bank As String = Path.Combine(DataFolder, name & ".txt")
        If Not File.Exists(bank) Then Return table
        Dim lines As String() = File.ReadAllLines(bank)
        For Each column As String In lines(0).Split(vbTab)
            table.Columns.Add(column)
        Next
        For Each line As String In lines.Skip(1).Where(Function(l) l <> "")
            table.Rows.Add(line.Split(vbTab))
        Next
        Return table
    End Function

    ''' <summary>
    ''' Appends the rows to results.txt, writing the column names first when the file is new.
    ''' </summary>
    Private Shared Function StoreResults(ByVal dt As DataTable) As String
        Dim results As String = Path.Combine(DataFolder, "results.txt")
        Dim lines As New List(Of String)
        If Not File.Exists(results) Then
            lines.Add(String.Join(vbTab, dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        End If
        For Each row As DataRow In dt.Rows
            lines.Add(String.Join(vbTab, row.ItemArray))
        Next
        SyncLock GetType(QuestionService)
            File.AppendAllLines(results, lines)
        End SyncLock
        Return dt.Rows.Count & " Results Stored"
    End Function

    Public Function get_ques(ByVal Parameter As String) As DataTable Implements ServiceReference2.student_quize_pro_2019_20Soap.get_ques
        Return ReadBank("questions")
    End Function

    Public Function dtypetest(ByVal Parameter As String) As DataTable Implements ServiceReference2.student_quize_pro_2019_20Soap.dtypetest
        Return ReadBank("paragraphs")
    End Function

    Public Function send_result(ByVal dt As DataTable) As String Implements ServiceReference2.student_quize_pro_2019_20Soap.send_result
        Return StoreResults(dt)
    End Function

    Public Function send_result_d(ByVal dt As DataTable) As String Implements ServiceReference2.student_quize_pro_2019_20Soap.send_result_d
        Return StoreResults(dt)
    End Function

    Public Function send_result_dd(ByVal dt As DataTable) As String Implements ServiceReference2.student_quize_pro_2019_20Soap.send_result_dd
        Return StoreResults(dt)
    End Function
End Class

Public Module Program

    Public Function Start(ByVal address As String, ByVal folder As String) As ServiceHost
        QuestionService.DataFolder = Path.GetFullPath(folder)
        Dim host As New ServiceHost(GetType(QuestionService))
        ' Exact keeps the listener on the address's own host (localhost), not on every interface.
        Dim binding As New BasicHttpBinding With {.HostNameComparisonMode = HostNameComparisonMode.Exact}
        host.AddServiceEndpoint(GetType(ServiceReference2.student_quize_pro_2019_20Soap), binding, address)
        host.Open()
        Return host
    End Function

    Sub Main(ByVal args As String())
        Dim address As String = If(args.Length > 0, args(0), "http://localhost:8733/QuizService")
        Dim folder As String = If(args.Length > 1, args(1), "data")
        Start(address, folder)
        Console.WriteLine("Question service on " & address & ", data in " & Path.GetFullPath(folder) & "; Ctrl+C stops it.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
