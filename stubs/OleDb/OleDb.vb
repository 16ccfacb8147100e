' Stand-in for System.Data.OleDb with the Jet/ACE providers, which Mono does not have (its
' OleDb classes throw NotImplementedException). Only the members the program calls are here,
' compiled into the program in place of System.Data's. The Access database quiz.mdb is a SQLite
' file opened through Mono.Data.Sqlite; an Excel connection string reads the workbook through
' ExcelDataReader.
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports ExcelDataReader
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection
        Friend Workbook As DataSet

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' An Excel connection loads every sheet as a table named as the provider names it
        ''' ("Sheet1$"); any other opens the SQLite file, made from quiz.sql when it is missing.
        ''' </summary>
        Public Sub Open()
            Dim parts As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Dim source As String = parts("data source")
            If parts.ContainsKey("extended properties") AndAlso parts("extended properties").ToString.StartsWith("Excel", StringComparison.OrdinalIgnoreCase) Then
                Dim header As Boolean = parts("extended properties").ToString.ToUpper.Contains("HDR=YES")
                Workbook = New DataSet
                Using stream As FileStream = File.OpenRead(source), reader As IExcelDataReader = ExcelReaderFactory.CreateReader(stream)
                    Do
                        Dim sheet As DataTable = Workbook.Tables.Add(reader.Name & "$")
                        For i As Integer = 1 To reader.FieldCount
                            sheet.Columns.Add("F" & i)
                        Next
                        Dim skip As Boolean = header
                        While reader.Read()
                            Dim values(reader.FieldCount - 1) As Object
                            reader.GetValues(values)
                            If Not skip Then sheet.Rows.Add(values)
                            skip = False
                        End While
                    Loop While reader.NextResult()
                End Using
            Else
                Dim folder As String = If(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), AppDomain.CurrentDomain.BaseDirectory)
                Dim dbFile As String = Regex.Replace(source, "^\|datadirectory\|\\?", folder & Path.DirectorySeparatorChar, RegexOptions.IgnoreCase)
                Dim isNew As Boolean = Not File.Exists(dbFile)
                Sqlite = New SqliteConnection("Data Source=" & dbFile & ";Default Timeout=30")
                Sqlite.Open()
                If isNew Then
                    Using schema As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "quiz.sql")), Sqlite)
                        schema.ExecuteNonQuery()
                    End Using
                End If
            End If
        End Sub

        ''' <summary>SQLite runs every command of the connection inside its transaction.</summary>
        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Sqlite.BeginTransaction())
        End Function

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
            Sqlite = Nothing
            Workbook = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ''' <summary>
        ''' The workbook's sheets, one row each, ordered by name as the Excel provider lists them.
        ''' </summary>
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            Dim tables As New DataTable
            tables.Columns.Add("TABLE_NAME")
            Dim names As List(Of String) = Workbook.Tables.Cast(Of DataTable).Select(Function(t) t.TableName).ToList
            names.Sort(StringComparer.OrdinalIgnoreCase)
            For Each name As String In names
                tables.Rows.Add(name)
            Next
            Return tables
        End Function
    End Class

    Public Class OleDbTransaction
        Private ReadOnly Inner As DbTransaction

        Friend Sub New(ByVal inner As DbTransaction)
            Me.Inner = inner
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' Jet SQL to SQLite: "delete * from" loses its star, and as in OLE DB each placeholder,
        ''' "?" or "@name", takes the next value added whatever its name; extra values are unused.
        ''' </summary>
        Private Function ToSqlite() As SqliteCommand
            Dim sql As String = Regex.Replace(CommandText, "^\s*delete\s+\*\s+from", "delete from", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "@\w+", "?")
            Dim cmd As New SqliteCommand(sql, Connection.Sqlite)
            For i As Integer = 0 To Math.Min(sql.Count(Function(c) c = "?"c), Parameters.Count) - 1
                cmd.Parameters.Add(New SqliteParameter With {.Value = Parameters(i)})
            Next
            Return cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            If Connection.Workbook IsNot Nothing Then
                Dim sheet As String = Regex.Match(CommandText, "\[(.*)\]").Groups(1).Value
                Return New OleDbDataReader(Connection.Workbook.Tables(sheet).CreateDataReader())
            End If
            Return New OleDbDataReader(ToSqlite().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' Nothing is held between calls, so the program goes on using a disposed command.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataReader
        Friend ReadOnly Inner As DbDataReader

        Friend Sub New(ByVal inner As DbDataReader)
            Me.Inner = inner
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Inner(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim table As DataTable = If(dataSet.Tables(srcTable), dataSet.Tables.Add(srcTable))
            Dim reader As OleDbDataReader = SelectCommand.ExecuteReader()
            table.Load(reader.Inner)
            reader.Close()
            Return table.Rows.Count
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
