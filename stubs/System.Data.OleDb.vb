' Stand-in for System.Data.OleDb and the Jet engine behind it (Microsoft.Jet.OLEDB.4.0): Mono's own
' OleDb throws NotImplementedException, so these types are compiled into the program and take the
' place of System.Data's. Connection strings are read as OleDb reads them. A Data Source that is a
' workbook (.xls, .xlsx) is read through the Excel stand-in, each sheet being a table "name$"; any
' other Data Source, such as the Jet .mdb, is an SQLite database handed to Mono.Data.Sqlite, where the
' given SQL runs as it is, with Jet's "delete * from" read as "delete from".
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite
Imports Microsoft.Office.Interop

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits System.ComponentModel.Component

        Private Shared ReadOnly Pair As New Regex("\G\s*([^=;]+?)\s*=\s*(""[^""]*""|'[^']*'|[^;]*?)\s*(;|$)")
        Private connectionText As String
        Private source As String
        Private database As SqliteConnection
        Private book As Excel.Workbook

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ' Parts are key=value, a value may be quoted; a part without "=" is refused, as OleDb refuses it.
        Public Property ConnectionString As String
            Get
                Return connectionText
            End Get
            Set(ByVal value As String)
                Dim index As Integer = 0
                source = Nothing
                Do While value.Substring(index).Trim() <> ""
                    Dim part As Match = Pair.Match(value, index)
                    If Not part.Success Then
                        Throw New ArgumentException("Format of the initialization string does not conform to specification starting at index " & index & ".")
                    End If
                    If String.Equals(part.Groups(1).Value, "Data Source", StringComparison.OrdinalIgnoreCase) Then
                        source = part.Groups(2).Value.Trim(""""c, "'"c)
                    End If
                    index += part.Length
                Loop
                connectionText = value
            End Set
        End Property

        Friend ReadOnly Property IsOpen As Boolean
            Get
                Return database IsNot Nothing OrElse book IsNot Nothing
            End Get
        End Property

        Public Sub Open()
            Dim extension As String = Path.GetExtension(source).ToLowerInvariant()
            If extension = ".xls" OrElse extension = ".xlsx" Then
                book = New Excel.Application().Workbooks.Open(source)
            Else
                database = New SqliteConnection("Data Source=" & source)
                database.Open()
            End If
        End Sub

        Public Sub Close()
            If database IsNot Nothing Then database.Close()
            If book IsNot Nothing Then book.Close()
            database = Nothing
            book = Nothing
        End Sub

        ' The workbook's sheets as tables: TABLE_NAME, the third column, is the sheet's name and "$".
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            Dim tables As New DataTable("Tables")
            For Each column As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                tables.Columns.Add(column)
            Next
            For i As Integer = 1 To book.Sheets.Count
                tables.Rows.Add(Nothing, Nothing, book.Sheets(i).Name & "$", "TABLE")
            Next
            Return tables
        End Function

        Friend Function Fill(ByVal command As OleDbCommand, ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            If book IsNot Nothing Then Return FillFromSheet(command.CommandText, dataSet, srcTable)
            Dim sql As String = Regex.Replace(command.CommandText, "^\s*delete\s+\*\s+from\b", "delete from", RegexOptions.IgnoreCase)
            Using query As New SqliteCommand(sql, database)
                For Each value As Object In command.Parameters
                    query.Parameters.Add(New SqliteParameter() With {.Value = value})
                Next
                Return New SqliteDataAdapter(query).Fill(dataSet, srcTable)
            End Using
        End Function

        ' SELECT * FROM [name$]: the sheet, its first row giving the column names (HDR=yes).
        Private Function FillFromSheet(ByVal sql As String, ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim sheet As Excel.Worksheet = book.Sheets(Regex.Match(sql, "from\s+\[(.+)\$\]", RegexOptions.IgnoreCase).Groups(1).Value)
            Dim rows As Integer = sheet.UsedRange.Rows.Count
            Dim columns As Integer = sheet.UsedRange.Columns.Count
            Dim table As DataTable = dataSet.Tables.Add(srcTable)
            For c As Integer = 1 To columns
                table.Columns.Add(Convert.ToString(sheet.Cells(1, c).Value), GetType(Object))
            Next
            For r As Integer = 2 To rows
                Dim values(columns - 1) As Object
                For c As Integer = 1 To columns
                    values(c - 1) = If(sheet.Cells(r, c).Value, DBNull.Value)
                Next
                table.Rows.Add(values)
            Next
            Return table.Rows.Count
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection
    End Class

    ' OleDb binds its parameters by position, so only their values are kept.
    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As New OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand.CommandText = selectCommandText
            SelectCommand.Connection = selectConnection
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        ' A closed connection is opened for the fill and closed after it; a statement that gives no
        ' row set adds no table, and one that fails throws.
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim connection As OleDbConnection = SelectCommand.Connection
            Dim wasOpen As Boolean = connection.IsOpen
            If Not wasOpen Then connection.Open()
            Try
                Return connection.Fill(SelectCommand, dataSet, srcTable)
            Finally
                If Not wasOpen Then connection.Close()
            End Try
        End Function
    End Class

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As Guid = Guid.NewGuid()
    End Class
End Namespace
