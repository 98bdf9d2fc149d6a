' Stand-in for Infragistics.Documents.Excel (stubs/Infragistics): workbooks, worksheets, rows and cells over the NPOI
' package, which reads and writes the .xls files (HSSF; Load also reads .xlsx).
Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace Infragistics.Documents.Excel

    ''' <summary>An Excel workbook; New makes an empty .xls workbook.</summary>
    Public Class Workbook
        Friend ReadOnly Book As IWorkbook
        Private _dateStyle As ICellStyle

        Public Sub New()
            Me.New(New HSSFWorkbook())
        End Sub

        Private Sub New(book As IWorkbook)
            Me.Book = book
            Worksheets = New WorksheetCollection(Me)
        End Sub

        Public ReadOnly Property Worksheets As WorksheetCollection

        Public Shared Function Load(fileName As String, Optional loadOptions As Object = Nothing) As Workbook
            Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Return Load(fs, loadOptions)
            End Using
        End Function

        ''' <summary>
        ''' loadOptions is ignored in this stub, unlike Infragistics, which applies the load options
        ''' it is given; NPOI alone decides how the stream is read.
        ''' </summary>
        Public Shared Function Load(stream As Stream, Optional loadOptions As Object = Nothing) As Workbook
            Return New Workbook(WorkbookFactory.Create(stream))
        End Function

        Public Sub Save(fileName As String)
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                Save(fs)
            End Using
        End Sub

        Public Sub Save(stream As Stream)
            If Book.NumberOfSheets = 0 Then Worksheets.Add("Sheet1")
            Book.Write(stream)
        End Sub

        ''' <summary>The cell style for dates (day.month.year).</summary>
        Friend Function DateStyle() As ICellStyle
            If _dateStyle Is Nothing Then
                _dateStyle = Book.CreateCellStyle()
                _dateStyle.DataFormat = Book.CreateDataFormat().GetFormat("dd.mm.yyyy")
            End If
            Return _dateStyle
        End Function
    End Class

    ''' <summary>The worksheets of a workbook, by index and by name.</summary>
    Public Class WorksheetCollection
        Implements IEnumerable(Of Worksheet)
        Private ReadOnly _wb As Workbook
        Friend Sub New(wb As Workbook)
            _wb = wb
        End Sub
        Public Function Add(name As String) As Worksheet
            Return New Worksheet(_wb, _wb.Book.CreateSheet(name))
        End Function
        Default Public ReadOnly Property Item(index As Integer) As Worksheet
            Get
                ' Each read wraps the sheet in a new Worksheet, so two reads of the same sheet
                ' give two different objects in this stub. Infragistics instead returns the same
                ' Worksheet instance each time, so compare sheets by Name, not with Is.
                Return New Worksheet(_wb, _wb.Book.GetSheetAt(index))
            End Get
        End Property
        Default Public ReadOnly Property Item(name As String) As Worksheet
            Get
                Dim s As ISheet = _wb.Book.GetSheet(name)
                If s Is Nothing Then Throw New ArgumentException("Arbeitsblatt '" & name & "' ist nicht vorhanden.")
                Return New Worksheet(_wb, s)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _wb.Book.NumberOfSheets
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of Worksheet) Implements IEnumerable(Of Worksheet).GetEnumerator
            Return Enumerable.Range(0, Count).Select(Function(i) Item(i)).GetEnumerator()
        End Function
        Private Function GetEnumeratorO() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly Sheet As ISheet
        Friend Sub New(wb As Workbook, sheet As ISheet)
            Workbook = wb
            Me.Sheet = sheet
        End Sub
        Public ReadOnly Property Workbook As Workbook
        Public ReadOnly Property Name As String
            Get
                Return Sheet.SheetName
            End Get
        End Property
        Public ReadOnly Property Rows As New WorksheetRowCollection(Me)
        ''' <summary>Sets the width of a column in pixels.</summary>
        Friend Sub SetColumnWidthPixels(index As Integer, pixels As Integer)
            Sheet.SetColumnWidth(index, Math.Min(255 * 256, Math.Max(1, pixels) * 256 \ 7))
        End Sub
    End Class

    ''' <summary>The rows of a worksheet by index; a row that holds nothing yet reads as empty.</summary>
    Public Class WorksheetRowCollection
        Private ReadOnly _ws As Worksheet
        Friend Sub New(ws As Worksheet)
            _ws = ws
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As WorksheetRow
            Get
                Return New WorksheetRow(_ws, index)
            End Get
        End Property
    End Class

    Public Class WorksheetRow
        Private ReadOnly _ws As Worksheet
        Friend Sub New(ws As Worksheet, index As Integer)
            _ws = ws
            Me.Index = index
        End Sub
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Worksheet As Worksheet
            Get
                Return _ws
            End Get
        End Property
        Public ReadOnly Property Cells As WorksheetCellCollection
            Get
                Return New WorksheetCellCollection(_ws, Index)
            End Get
        End Property
    End Class

    Public Class WorksheetCellCollection
        Private ReadOnly _ws As Worksheet
        Private ReadOnly _row As Integer
        Friend Sub New(ws As Worksheet, row As Integer)
            _ws = ws
            _row = row
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As WorksheetCell
            Get
                Return New WorksheetCell(_ws, _row, index)
            End Get
        End Property
    End Class

    ''' <summary>A cell: its value is Nothing when empty, a Double for numbers, a Date for date-formatted numbers, else text or Boolean.</summary>
    Public Class WorksheetCell
        Private ReadOnly _ws As Worksheet
        Friend Sub New(ws As Worksheet, row As Integer, column As Integer)
            _ws = ws
            RowIndex = row
            ColumnIndex = column
        End Sub
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer
        Public ReadOnly Property Worksheet As Worksheet
            Get
                Return _ws
            End Get
        End Property

        Private Function GetCell(create As Boolean) As ICell
            Dim r As IRow = _ws.Sheet.GetRow(RowIndex)
            If r Is Nothing Then
                If Not create Then Return Nothing
                r = _ws.Sheet.CreateRow(RowIndex)
            End If
            Dim c As ICell = r.GetCell(ColumnIndex)
            If c Is Nothing AndAlso create Then c = r.CreateCell(ColumnIndex)
            Return c
        End Function

        Public Property Value As Object
            Get
                Dim c As ICell = GetCell(False)
                If c Is Nothing Then Return Nothing
                Dim t As CellType = c.CellType
                If t = CellType.Formula Then t = c.CachedFormulaResultType
                Select Case t
                    Case CellType.Numeric
                        If DateUtil.IsCellDateFormatted(c) Then Return c.DateCellValue
                        Return c.NumericCellValue
                    Case CellType.String
                        Return c.StringCellValue
                    Case CellType.Boolean
                        Return c.BooleanCellValue
                    Case Else
                        Return Nothing
                End Select
            End Get
            Set(value As Object)
                Dim c As ICell = GetCell(True)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    c.SetCellType(CellType.Blank)
                ElseIf TypeOf value Is Boolean Then
                    c.SetCellValue(CBool(value))
                ElseIf TypeOf value Is Date Then
                    c.SetCellValue(CDate(value))
                    c.CellStyle = _ws.Workbook.DateStyle()
                ElseIf TypeOf value Is Byte OrElse TypeOf value Is Short OrElse TypeOf value Is Integer OrElse TypeOf value Is Long OrElse
                       TypeOf value Is Single OrElse TypeOf value Is Double OrElse TypeOf value Is Decimal Then
                    c.SetCellValue(Convert.ToDouble(value))
                Else
                    c.SetCellValue(value.ToString())
                End If
            End Set
        End Property
    End Class

End Namespace
