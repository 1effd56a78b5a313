' Stand-in for Excel (a host program) and its automation types, Microsoft.Office.Interop.Excel, with
' the members that the certificate screen calls. Excel itself is not rebuilt: a workbook is opened and
' saved as a real .xls file through NPOI, and nothing is shown.
Imports System.IO
Imports System.Runtime.InteropServices
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace Global.Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        ''' <summary>
        ''' Visible is only stored in this stub, so setting it shows nothing, whereas Excel's
        ''' Application.Visible shows Excel's window.
        ''' </summary>
        Public Property Visible As Boolean
    End Class

    Public Class Workbooks
        Public Function Open(Filename As String) As Workbook
            Return New Workbook(Filename)
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly _path As String
        Private ReadOnly _book As HSSFWorkbook

        Friend Sub New(path As String)
            _path = path
            Using stream As New FileStream(path, FileMode.Open, FileAccess.Read)
                _book = New HSSFWorkbook(stream)
            End Using
        End Sub

        ''' <summary>A sheet by its number from 1 or by its name.</summary>
        Public ReadOnly Property Worksheets(index As Object) As Worksheet
            Get
                Dim sheet As ISheet = If(TypeOf index Is String, _book.GetSheet(CStr(index)), _book.GetSheetAt(CInt(index) - 1))
                If sheet Is Nothing Then Throw New COMException("インデックスが有効範囲にありません。")
                Return New Worksheet(sheet)
            End Get
        End Property

        Public Sub Save()
            Using stream As New FileStream(_path, FileMode.Create, FileAccess.Write)
                _book.Write(stream)
            End Using
        End Sub
    End Class

    Public Class Worksheet
        Public ReadOnly Property Cells As Range

        Friend Sub New(sheet As ISheet)
            Cells = New Range(sheet, 0, 0)
        End Sub
    End Class

    Public Class Range
        Private ReadOnly _sheet As ISheet
        Private ReadOnly _row, _column As Integer

        Friend Sub New(sheet As ISheet, row As Integer, column As Integer)
            _sheet = sheet
            _row = row
            _column = column
        End Sub

        ''' <summary>The cell at a row and column counted from 1.</summary>
        Default Public ReadOnly Property Item(RowIndex As Integer, ColumnIndex As Integer) As Range
            Get
                ' The cell is counted from the sheet's first cell, not from this range as in
                ' Excel; for Cells, which starts at the first cell, the two agree.
                Return New Range(_sheet, RowIndex - 1, ColumnIndex - 1)
            End Get
        End Property

        Public Property Value As Object
            Get
                Dim cell As ICell = _sheet.GetRow(_row)?.GetCell(_column)
                If cell Is Nothing OrElse cell.CellType = CellType.Blank Then Return Nothing
                If cell.CellType = CellType.Numeric Then Return cell.NumericCellValue
                Return cell.StringCellValue
            End Get
            Set(value As Object)
                Dim line As IRow = If(_sheet.GetRow(_row), _sheet.CreateRow(_row))
                Dim cell As ICell = If(line.GetCell(_column), line.CreateCell(_column))
                If value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                    cell.SetBlank()
                ElseIf TypeOf value Is String Then
                    ' A string is kept as text even when it reads as a number, whereas Excel turns
                    ' a numeric string given to Value into a number.
                    cell.SetCellValue(CStr(value))
                Else
                    cell.SetCellValue(Convert.ToDouble(value))
                End If
            End Set
        End Property
    End Class
End Namespace
