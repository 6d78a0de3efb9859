' Stand-in for the Jet and ACE OLE DB providers behind System.Data.OleDb, which cannot be had here.
' It compiles into CyteVik, so the program's OleDb names bind to these classes. A Jet data source
' (an .mdb path) is an SQLite database file at that path, reached through Mono.Data.Sqlite; the Jet
' SQL that SQLite does not take as it is gets translated. An ACE Excel data source is a workbook
' whose sheets are read-only tables ([Name$]), read with ExcelDataReader. The password in a
' connection string is accepted and not used. Only the members that the program calls are here.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public ConnectionString As String
        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Private Function Setting(ByVal key As String) As String
            Dim b As New DbConnectionStringBuilder()
            b.ConnectionString = ConnectionString
            If b.ContainsKey(key) Then Return CStr(b(key))
            Return ""
        End Function

        ' The file that "Data Source" names, with the path written for this platform.
        Friend ReadOnly Property DataSource() As String
            Get
                Return Setting("Data Source").Replace("\"c, IO.Path.DirectorySeparatorChar)
            End Get
        End Property

        Friend ReadOnly Property IsWorkbook() As Boolean
            Get
                Return Setting("Provider").StartsWith("Microsoft.ACE", StringComparison.OrdinalIgnoreCase) AndAlso
                    Setting("Extended Properties").StartsWith("Excel", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        Public Sub Open()
            If IsWorkbook Then
                If Not IO.File.Exists(DataSource) Then Throw New IO.FileNotFoundException("The workbook was not found.", DataSource)
                Exit Sub
            End If
            If Sqlite Is Nothing Then
                Sqlite = New SqliteConnection("Data Source=" & DataSource & ";FailIfMissing=True")
            End If
            If Sqlite.State <> ConnectionState.Open Then Sqlite.Open()
        End Sub

        ' Runs the work on the open database, opening it for the work where it was closed and
        ' closing it again after.
        Friend Function WhileOpen(Of T)(ByVal work As Func(Of T)) As T
            Dim wasOpen As Boolean = Sqlite IsNot Nothing AndAlso Sqlite.State = ConnectionState.Open
            Open()
            Try
                Return work()
            Finally
                If Not wasOpen Then Close()
            End Try
        End Function

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        ' The sheet named in "SELECT * FROM [Name$]" as a table of text: the first row names the columns.
        Friend Function ReadSheet(ByVal sql As String) As DataTable
            Dim m As Match = Regex.Match(sql, "\[([^\]]+)\$\]")
            If Not m.Success Then Throw New InvalidOperationException("Only SELECT * FROM [Sheet$] is read from a workbook: " & sql)
            Using stream As IO.Stream = IO.File.OpenRead(DataSource)
                Using reader As ExcelDataReader.IExcelDataReader = ExcelDataReader.ExcelReaderFactory.CreateReader(stream)
                    Do
                        If String.Equals(reader.Name, m.Groups(1).Value, StringComparison.OrdinalIgnoreCase) Then
                            Dim table As New DataTable(reader.Name)
                            Do While reader.Read()
                                Dim cells(reader.FieldCount - 1) As Object
                                For i As Integer = 0 To reader.FieldCount - 1
                                    cells(i) = If(reader.GetValue(i) Is Nothing, "", reader.GetValue(i).ToString())
                                Next
                                If table.Columns.Count = 0 Then
                                    For Each name As Object In cells
                                        table.Columns.Add(CStr(name), GetType(String))
                                    Next
                                Else
                                    table.Rows.Add(cells)
                                End If
                            Loop
                            Return table
                        End If
                    Loop While reader.NextResult()
                End Using
            End Using
            Throw New InvalidOperationException("The workbook has no sheet named " & m.Groups(1).Value)
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ' Jet parameters are taken by position: the name is not used.
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As Object
            Values.Add(If(value, DBNull.Value))
            Return value
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public CommandText As String
        Public Connection As OleDbConnection
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        ' Jet SQL written as SQLite takes it.
        Friend Shared Function Translate(ByVal sql As String) As String
            sql = Regex.Replace(sql, "\bdelete\s+\*\s+from\b", "DELETE FROM", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bclng\s*\(([^()]*)\)", "CAST($1 AS INTEGER)", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "(\w+)\s+AUTOINCREMENT\b", "$1 INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
            Dim alter As Match = Regex.Match(sql, "^\s*ALTER\s+TABLE\s+(\w+)\s+ADD\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If alter.Success Then
                Dim columns As String() = Regex.Split(alter.Groups(2).Value, ",(?![^()]*\))")
                For i As Integer = 0 To columns.Length - 1
                    columns(i) = "ALTER TABLE " & alter.Groups(1).Value & " ADD " & columns(i).Trim()
                Next
                sql = String.Join(";", columns)
            End If
            Return sql
        End Function

        Friend Function ToSqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(Translate(CommandText), Connection.Sqlite)
            For Each value As Object In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter() With {.Value = value})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public SelectCommand As OleDbCommand
        Friend Inner As SqliteDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Me.New(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim cn As OleDbConnection = SelectCommand.Connection
            If cn.IsWorkbook Then
                Dim table As DataTable = cn.ReadSheet(SelectCommand.CommandText)
                table.TableName = srcTable
                dataSet.Tables.Add(table)
                Return table.Rows.Count
            End If
            Return cn.WhileOpen(Function()
                                    Inner = New SqliteDataAdapter(SelectCommand.ToSqlite())
                                    Return Inner.Fill(dataSet, srcTable)
                                End Function)
        End Function

        ' Writes the rows added to the table through the INSERT of the command builder.
        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return SelectCommand.Connection.WhileOpen(Function() Inner.Update(dataSet, srcTable))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If Inner IsNot Nothing Then Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly builder As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            builder = New SqliteCommandBuilder(adapter.Inner)
        End Sub
    End Class

End Namespace
