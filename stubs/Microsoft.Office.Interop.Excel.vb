' Stand-in for Microsoft.Office.Interop.Excel: Excel is a host program that can't be had here, and
' there is no COM. Workbooks (.xls and .xlsx) are read for real through NPOI, 1-based as in Excel:
' a cell's Value is a number, a date (for a date-formatted number), text, or Nothing when empty.
Imports System.IO
Imports NPOI.SS.UserModel

Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean
        Public Property ShowWindowsInTaskbar As Boolean

        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Public Function Open(ByVal Filename As String) As Workbook
            Return New Workbook(Filename)
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly book As IWorkbook

        Friend Sub New(ByVal fileName As String)
            Using stream As FileStream = File.OpenRead(fileName)
                book = WorkbookFactory.Create(stream)
            End Using
            Sheets = New Sheets(book)
        End Sub

        Public ReadOnly Property Sheets As Sheets

        Public Sub Close()
            book.Close()
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly book As IWorkbook

        Friend Sub New(ByVal book As IWorkbook)
            Me.book = book
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return book.NumberOfSheets
            End Get
        End Property

        ' A sheet by its number, from 1, or by its name.
        Default Public ReadOnly Property Item(ByVal index As Object) As Worksheet
            Get
                If TypeOf index Is String Then Return New Worksheet(book.GetSheet(index))
                Return New Worksheet(book.GetSheetAt(index - 1))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly sheet As ISheet

        Friend Sub New(ByVal sheet As ISheet)
            Me.sheet = sheet
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return sheet.SheetName
            End Get
        End Property

        ' From A1 to the last row and the last column that hold a cell.
        Public ReadOnly Property UsedRange As Range
            Get
                Dim columns As Integer = 1
                For r As Integer = 0 To sheet.LastRowNum
                    Dim row As IRow = sheet.GetRow(r)
                    If row IsNot Nothing Then columns = Math.Max(columns, row.LastCellNum)
                Next
                Return New Range(sheet, 1, 1, sheet.LastRowNum + 1, columns)
            End Get
        End Property

        Public ReadOnly Property Cells(ByVal row As Integer, ByVal column As Integer) As Range
            Get
                Return New Range(sheet, row, column, 1, 1)
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly sheet As ISheet
        Private ReadOnly row, column, rowCount, columnCount As Integer

        Friend Sub New(ByVal sheet As ISheet, ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer)
            Me.sheet = sheet
            Me.row = row
            Me.column = column
            Me.rowCount = rowCount
            Me.columnCount = columnCount
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return rowCount * columnCount
            End Get
        End Property

        ' The range's first column, one cell a row, so that Rows.Count counts its rows.
        Public ReadOnly Property Rows As Range
            Get
                Return New Range(sheet, row, column, rowCount, 1)
            End Get
        End Property

        ' The range's first row, one cell a column, so that Columns.Count counts its columns.
        Public ReadOnly Property Columns As Range
            Get
                Return New Range(sheet, row, column, 1, columnCount)
            End Get
        End Property

        ' The value of the range's first cell.
        Public ReadOnly Property Value As Object
            Get
                Dim cell As ICell = sheet.GetRow(row - 1)?.GetCell(column - 1)
                If cell Is Nothing Then Return Nothing
                Dim type As CellType = If(cell.CellType = CellType.Formula, cell.CachedFormulaResultType, cell.CellType)
                Select Case type
                    Case CellType.Numeric
                        If DateUtil.IsCellDateFormatted(cell) Then Return cell.DateCellValue
                        Return cell.NumericCellValue
                    Case CellType.String
                        Return cell.StringCellValue
                    Case CellType.Boolean
                        Return cell.BooleanCellValue
                End Select
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
