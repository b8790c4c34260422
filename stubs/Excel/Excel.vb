' Stand-in for Microsoft.Office.Interop.Excel (the Excel program driven through COM): the part
' TeldaRel's outbox import uses (Application, Workbooks.Open, Workbook.Worksheets(n), Worksheet.
' UsedRange, Range.Rows/Columns/Cells/Count/Value, Workbook.Close, Application.Quit). Workbooks are
' read, never written, through the ExcelDataReader package (.xls and .xlsx).

Imports System.IO
Imports ExcelDataReader

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>The Excel program: holds the open workbooks.</summary>
    Public Class Application

        Private ReadOnly _workbooks As New Workbooks()

        Public ReadOnly Property Workbooks() As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        ''' <summary>Ends the program: closes what is still open.</summary>
        Public Sub Quit()
            _workbooks.CloseAll()
        End Sub

    End Class

    Public Class Workbooks

        Private ReadOnly _open As New List(Of Workbook)

        Friend Sub New()
        End Sub

        ''' <summary>Reads the workbook file (every worksheet, values only).</summary>
        Public Function Open(ByVal Filename As String) As Workbook
            Dim sheets As New List(Of Worksheet)
            Using stream As FileStream = File.Open(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Using reader As IExcelDataReader = ExcelReaderFactory.CreateReader(stream)
                    Do
                        Dim rows As New List(Of Object())
                        While reader.Read()
                            Dim cells(reader.FieldCount - 1) As Object
                            For c As Integer = 0 To reader.FieldCount - 1
                                Dim v As Object = reader.GetValue(c)
                                cells(c) = If(TypeOf v Is DBNull, Nothing, v)
                            Next
                            rows.Add(cells)
                        End While
                        sheets.Add(New Worksheet(reader.Name, rows))
                    Loop While reader.NextResult()
                End Using
            End Using
            Dim book As New Workbook(Filename, sheets, Me)
            _open.Add(book)
            Return book
        End Function

        Friend Sub Remove(ByVal book As Workbook)
            _open.Remove(book)
        End Sub

        Friend Sub CloseAll()
            _open.Clear()
        End Sub

    End Class

    Public Class Workbook

        Private ReadOnly _owner As Workbooks
        Private ReadOnly _sheets As Sheets

        Friend Sub New(ByVal fullName As String, ByVal sheets As List(Of Worksheet), ByVal owner As Workbooks)
            Me.FullName = fullName
            _sheets = New Sheets(sheets)
            _owner = owner
        End Sub

        Public ReadOnly Property FullName As String

        ''' <summary>The worksheets; Worksheets(1) is the first.</summary>
        Public ReadOnly Property Worksheets() As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public Sub Close()
            _owner.Remove(Me)
        End Sub

    End Class

    Public Class Sheets

        Private ReadOnly _sheets As List(Of Worksheet)

        Friend Sub New(ByVal sheets As List(Of Worksheet))
            _sheets = sheets
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return _sheets.Count
            End Get
        End Property

        ''' <summary>The worksheet at Index, counted from 1.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As Worksheet
            Get
                Return _sheets(Index - 1)
            End Get
        End Property

    End Class

    Public Class Worksheet

        Private ReadOnly _rows As List(Of Object())

        Friend Sub New(ByVal name As String, ByVal rows As List(Of Object()))
            Me.Name = name
            _rows = rows
        End Sub

        Public ReadOnly Property Name As String

        ''' <summary>
        ''' The smallest block that holds every non-empty cell (A1 alone on an empty sheet). Row and
        ''' column numbers in it count from its top-left cell.
        ''' </summary>
        Public ReadOnly Property UsedRange() As Range
            Get
                Dim top As Integer = -1, bottom As Integer = -1, left As Integer = Integer.MaxValue, right As Integer = -1
                For r As Integer = 0 To _rows.Count - 1
                    Dim cells As Object() = _rows(r)
                    For c As Integer = 0 To cells.Length - 1
                        If Not IsEmptyCell(cells(c)) Then
                            If top < 0 Then top = r
                            bottom = r
                            left = Math.Min(left, c)
                            right = Math.Max(right, c)
                        End If
                    Next
                Next
                If top < 0 Then Return New Range(Me, 0, 0, 1, 1, RangeKind.Cells)
                Return New Range(Me, top, left, bottom - top + 1, right - left + 1, RangeKind.Cells)
            End Get
        End Property

        Private Shared Function IsEmptyCell(ByVal value As Object) As Boolean
            Return value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = "")
        End Function

        ''' <summary>The value at 0-based row r and column c of the sheet (Nothing when empty).</summary>
        Friend Function CellValue(ByVal r As Integer, ByVal c As Integer) As Object
            If r < 0 OrElse r >= _rows.Count Then Return Nothing
            Dim cells As Object() = _rows(r)
            If c < 0 OrElse c >= cells.Length Then Return Nothing
            Return cells(c)
        End Function

    End Class

    Friend Enum RangeKind
        Cells
        Rows
        Columns
    End Enum

    ''' <summary>A rectangular block of cells of one worksheet.</summary>
    Public Class Range

        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _top As Integer
        Private ReadOnly _left As Integer
        Private ReadOnly _rowCount As Integer
        Private ReadOnly _columnCount As Integer
        Private ReadOnly _kind As RangeKind

        Friend Sub New(ByVal sheet As Worksheet, ByVal top As Integer, ByVal left As Integer,
                       ByVal rowCount As Integer, ByVal columnCount As Integer, ByVal kind As RangeKind)
            _sheet = sheet
            _top = top
            _left = left
            _rowCount = rowCount
            _columnCount = columnCount
            _kind = kind
        End Sub

        ''' <summary>The same block seen as rows: its Count is the number of rows.</summary>
        Public ReadOnly Property Rows() As Range
            Get
                Return New Range(_sheet, _top, _left, _rowCount, _columnCount, RangeKind.Rows)
            End Get
        End Property

        ''' <summary>The same block seen as columns: its Count is the number of columns.</summary>
        Public ReadOnly Property Columns() As Range
            Get
                Return New Range(_sheet, _top, _left, _rowCount, _columnCount, RangeKind.Columns)
            End Get
        End Property

        ''' <summary>The same block seen as cells: Cells(row, column) counts from its top-left cell.</summary>
        Public ReadOnly Property Cells() As Range
            Get
                Return New Range(_sheet, _top, _left, _rowCount, _columnCount, RangeKind.Cells)
            End Get
        End Property

        ''' <summary>Rows, columns or cells in the block, as the block is seen.</summary>
        Public ReadOnly Property Count() As Integer
            Get
                Select Case _kind
                    Case RangeKind.Rows
                        Return _rowCount
                    Case RangeKind.Columns
                        Return _columnCount
                    Case Else
                        Return _rowCount * _columnCount
                End Select
            End Get
        End Property

        ''' <summary>The single cell at RowIndex, ColumnIndex (from 1, relative to the top-left cell).</summary>
        Default Public ReadOnly Property Item(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
            Get
                Return New Range(_sheet, _top + RowIndex - 1, _left + ColumnIndex - 1, 1, 1, RangeKind.Cells)
            End Get
        End Property

        ''' <summary>
        ''' The value of the block's top-left cell: String, Double, Boolean or Date as stored, Nothing
        ''' when empty.
        ''' </summary>
        Public ReadOnly Property Value() As Object
            Get
                Return _sheet.CellValue(_top, _left)
            End Get
        End Property

    End Class

End Namespace
