' Stand-in for the Jet/ACE OLE DB provider, which Mono lacks (its System.Data.OleDb throws
' NotImplementedException). Compiled into the program off Windows, these types take the place of
' System.Data's and hold only the members the program calls. A database file is an SQLite file
' (Mono.Data.Sqlite); a workbook (Extended Properties naming Excel) is read with ClosedXML (an .xls
' one through the Excel stand-in's BiffWorkbooks) into memory, each sheet a table named after it
' with its first row as the column names, and written back after every statement that changes it.
' The SQL and its positional ? parameters run as given.
Imports System.Data.Common
Imports System.IO
Imports ClosedXML.Excel
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Database As SqliteConnection
        Friend Workbook As String

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Database Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Sub Open()
            Dim settings As New DbConnectionStringBuilder() With {.ConnectionString = ConnectionString}
            Dim source As String = CStr(settings("Data Source"))
            If Not File.Exists(source) Then Throw New InvalidOperationException("Could not find file '" & source & "'.")
            If settings.ContainsKey("Extended Properties") AndAlso CStr(settings("Extended Properties")).IndexOf("Excel", StringComparison.OrdinalIgnoreCase) >= 0 Then
                Workbook = source
                Database = New SqliteConnection("Data Source=:memory:")
                Database.Open()
                LoadWorkbook()
            Else
                Database = New SqliteConnection("Data Source=" & source)
                Database.Open()
            End If
        End Sub

        Public Sub Close()
            If Database IsNot Nothing Then Database.Close()
            Database = Nothing
        End Sub

        ' The tables (sheets of a workbook) in TABLE_NAME, as the provider's schema rowset gives them.
        Public Function GetOleDbSchemaTable(schema As Guid, restrictions As Object()) As DataTable
            Dim tables As New DataTable()
            Using reader As New SqliteDataAdapter("select name as TABLE_NAME from sqlite_master where type='table' order by rowid", Database)
                reader.Fill(tables)
            End Using
            Return tables
        End Function

        ' The workbook as it is on disk, in the .xls format or the .xlsx.
        Private Function ReadWorkbook() As XLWorkbook
            If BiffWorkbooks.IsBiff(Workbook) Then Return BiffWorkbooks.Read(Workbook)
            Return New XLWorkbook(New MemoryStream(File.ReadAllBytes(Workbook)))
        End Function

        Private Sub LoadWorkbook()
            Using book As XLWorkbook = ReadWorkbook()
                For Each sheet As IXLWorksheet In book.Worksheets
                    Dim lastColumn As Integer = If(sheet.LastColumnUsed()?.ColumnNumber(), 0)
                    Dim lastRow As Integer = If(sheet.LastRowUsed()?.RowNumber(), 0)
                    Dim names As New List(Of String)
                    For column As Integer = 1 To lastColumn
                        Dim name As String = sheet.Cell(1, column).GetString()
                        names.Add("""" & If(name = "", "F" & column, name).Replace("""", """""") & """ collate nocase")
                    Next
                    If names.Count = 0 Then names.Add("F1 collate nocase")
                    Run("create table [" & sheet.Name & "] (" & String.Join(",", names) & ")")
                    For row As Integer = 2 To lastRow
                        Dim values As New List(Of Object)
                        For column As Integer = 1 To names.Count
                            Dim cell As IXLCell = sheet.Cell(row, column)
                            values.Add(If(cell.IsEmpty(), DBNull.Value, cell.Value))
                        Next
                        Run("insert into [" & sheet.Name & "] values (" & String.Join(",", Enumerable.Repeat("?", names.Count)) & ")", values)
                    Next
                Next
            End Using
        End Sub

        Friend Sub SaveWorkbook()
            Using book As XLWorkbook = ReadWorkbook()
                For Each table As DataRow In GetOleDbSchemaTable(Guid.Empty, Nothing).Rows
                    Dim name As String = CStr(table("TABLE_NAME"))
                    Dim sheet As IXLWorksheet = Nothing
                    If Not book.TryGetWorksheet(name, sheet) Then sheet = book.AddWorksheet(name)
                    sheet.Clear(XLClearOptions.Contents)
                    Dim rows As New DataTable()
                    Using reader As New SqliteDataAdapter("select * from [" & name & "]", Database)
                        reader.Fill(rows)
                    End Using
                    For column As Integer = 0 To rows.Columns.Count - 1
                        sheet.Cell(1, column + 1).Value = rows.Columns(column).ColumnName
                        For row As Integer = 0 To rows.Rows.Count - 1
                            Dim value As Object = rows.Rows(row)(column)
                            sheet.Cell(row + 2, column + 1).Value = If(value Is DBNull.Value, Nothing, value)
                        Next
                    Next
                Next
                If BiffWorkbooks.IsBiff(Workbook) Then
                    BiffWorkbooks.Write(book, Workbook)
                Else
                    Using file As New FileStream(Workbook, FileMode.Create)
                        book.SaveAs(file)
                    End Using
                End If
            End Using
        End Sub

        Private Sub Run(sql As String, Optional values As List(Of Object) = Nothing)
            Using statement As SqliteCommand = Command(sql, If(values, New List(Of Object)))
                statement.ExecuteNonQuery()
            End Using
        End Sub

        ' The SQL with its positional ? parameters bound in order.
        Friend Function Command(sql As String, values As List(Of Object)) As SqliteCommand
            Command = New SqliteCommand(sql, Database)
            For Each value As Object In values
                Command.Parameters.Add(New SqliteParameter() With {.Value = value})
            Next
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ' OLE DB binds by position: the name is not used.
        Public Sub AddWithValue(parameterName As String, value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        ' Runs the command; rows it returns go into srcTable, made from the result's columns if new.
        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Dim connection As OleDbConnection = SelectCommand.Connection
            Dim opened As Boolean = connection.State = ConnectionState.Closed
            If opened Then connection.Open()
            Try
                Using command As SqliteCommand = connection.Command(SelectCommand.CommandText, SelectCommand.Parameters.Values)
                    Fill = New SqliteDataAdapter(command).Fill(dataSet, srcTable)
                End Using
                If connection.Workbook IsNot Nothing AndAlso Not SelectCommand.CommandText.TrimStart().StartsWith("select", StringComparison.OrdinalIgnoreCase) Then connection.SaveWorkbook()
            Finally
                If opened Then connection.Close()
            End Try
        End Function
    End Class

End Namespace
