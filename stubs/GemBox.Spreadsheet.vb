' Stand-in for GemBox.Spreadsheet, which NuGet does not serve here: an ExcelFile whose worksheets
' take a DataTable and which is saved as an .xls workbook, written for real through NPOI.
Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Namespace Global.GemBox.Spreadsheet

    Public Class ExcelFile
        Private ReadOnly book As New HSSFWorkbook

        Public Sub New()
            Worksheets = New ExcelWorksheetCollection(book)
        End Sub

        Public ReadOnly Property Worksheets As ExcelWorksheetCollection

        Public Sub SaveXls(ByVal fileName As String)
            Using stream As New FileStream(fileName, FileMode.Create)
                book.Write(stream)
            End Using
        End Sub
    End Class

    Public Class ExcelWorksheetCollection
        Private ReadOnly book As IWorkbook

        Friend Sub New(ByVal book As IWorkbook)
            Me.book = book
        End Sub

        Public Function Add(ByVal name As String) As ExcelWorksheet
            Return New ExcelWorksheet(book.CreateSheet(name))
        End Function
    End Class

    Public Class ExcelWorksheet
        Private ReadOnly sheet As ISheet

        Friend Sub New(ByVal sheet As ISheet)
            Me.sheet = sheet
        End Sub

        ' Writes the table from startCell (such as "A1") on, under a row of its column names when
        ' columnHeaders is set. Numbers are written as numbers, other values as text, and DBNull not.
        Public Sub InsertDataTable(ByVal table As DataTable, ByVal startCell As String, ByVal columnHeaders As Boolean)
            Dim start As New CellReference(startCell)
            Dim r As Integer = start.Row
            If columnHeaders Then
                Dim header As IRow = sheet.CreateRow(r)
                For c As Integer = 0 To table.Columns.Count - 1
                    header.CreateCell(start.Col + c).SetCellValue(table.Columns(c).ColumnName)
                Next
                r += 1
            End If
            For Each data As DataRow In table.Rows
                Dim row As IRow = sheet.CreateRow(r)
                For c As Integer = 0 To table.Columns.Count - 1
                    Dim value As Object = data(c)
                    If IsDBNull(value) Then Continue For
                    If Not TypeOf value Is String AndAlso IsNumeric(value) Then
                        row.CreateCell(start.Col + c).SetCellValue(CDbl(value))
                    Else
                        row.CreateCell(start.Col + c).SetCellValue(Convert.ToString(value))
                    End If
                Next
                r += 1
            Next
        End Sub
    End Class
End Namespace
