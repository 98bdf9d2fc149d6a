' Stand-in for TX Text Control (stubs/TXTextControl): tables. A table is a span of the main text holding one
' line per row, cells separated by TAB; rows and cells are read from that text, so the user's typing in a
' cell is part of the table. The table keeps its ID, column widths (twips), row formats and grid setting.
' Cell and row numbers are 1-based as in TX; TableCell.Start is the 1-based position of the cell's text.
Namespace TXTextControl

    ''' <summary>
    ''' Models each table as a span in a DocPart's text and re-reads its layout on demand instead of
    ''' storing cells. Grid splits the span at TAB and LF into rows of 0-based CellPos values, so
    ''' every query sees the current text, including the user's edits. TableRow, TableColumn and
    ''' TableCell hold only their table and a 1-based index, and they look their positions up again
    ''' on each access. Row and column edits go through DocPart.Replace with the table's span.
    ''' Widths must keep one entry per column. RowFormats grows on demand and is shifted when rows
    ''' are inserted or removed.
    ''' </summary>
    Friend Structure CellPos
        Friend Start As Integer
        Friend Length As Integer
        Friend ReadOnly Property [End] As Integer
            Get
                Return Start + Length
            End Get
        End Property
    End Structure

    Public Class Table
        Friend ReadOnly Part As DocPart
        Friend ReadOnly Span As Span
        Friend ReadOnly Widths As New List(Of Integer)
        Private ReadOnly RowFormats As New List(Of TableCellFormat)

        Friend Sub New(part As DocPart, pos As Integer, id As Integer)
            Me.Part = part
            Me.ID = id
            Span = New Span(pos, 0, Me)
            Rows = New TableRowCollection(Me)
            Columns = New TableColumnCollection(Me)
            Cells = New TableCellCollection(Me)
        End Sub

        Public ReadOnly Property ID As Integer
        Public ReadOnly Property Rows As TableRowCollection
        Public ReadOnly Property Columns As TableColumnCollection
        Public ReadOnly Property Cells As TableCellCollection

        ''' <summary>Selects the whole table.</summary>
        Public Sub [Select]()
            Part.Select(Span.Start, Math.Max(0, Span.Length - 1))
        End Sub

        ''' <summary>Rows and cells as they stand in the text.</summary>
        Friend Function Grid() As List(Of List(Of CellPos))
            Dim t As String = Part.Text
            Dim res As New List(Of List(Of CellPos))
            Dim row As New List(Of CellPos)
            Dim cs As Integer = Span.Start
            Dim e As Integer = Math.Min(Span.End, t.Length)
            For k As Integer = Span.Start To e - 1
                Dim ch As Char = t(k)
                If ch = vbTab OrElse ch = vbLf Then
                    row.Add(New CellPos With {.Start = cs, .Length = k - cs})
                    cs = k + 1
                    If ch = vbLf Then
                        res.Add(row)
                        row = New List(Of CellPos)
                    End If
                End If
            Next
            If cs < e OrElse row.Count > 0 Then
                row.Add(New CellPos With {.Start = cs, .Length = e - cs})
                res.Add(row)
            End If
            Return res
        End Function

        ''' <summary>The row (0-based) holding the position, or -1.</summary>
        Friend Function RowAt(pos As Integer) As Integer
            Dim g As List(Of List(Of CellPos)) = Grid()
            For r As Integer = 0 To g.Count - 1
                If pos >= g(r)(0).Start AndAlso pos <= g(r)(g(r).Count - 1).End Then Return r
            Next
            Return -1
        End Function

        ''' <summary>The column (0-based) holding the position, or -1.</summary>
        Friend Function ColumnAt(pos As Integer) As Integer
            Dim g As List(Of List(Of CellPos)) = Grid()
            Dim r As Integer = RowAt(pos)
            If r < 0 Then Return -1
            For c As Integer = 0 To g(r).Count - 1
                If pos >= g(r)(c).Start AndAlso pos <= g(r)(c).End Then Return c
            Next
            Return -1
        End Function

        ''' <summary>The cell (1-based row and column); a row with too few cells gets empty ones.</summary>
        Friend Function Cell(row As Integer, col As Integer) As CellPos
            Dim g As List(Of List(Of CellPos)) = Grid()
            If row < 1 OrElse row > g.Count OrElse col < 1 Then Throw New ArgumentOutOfRangeException("row", "Die Tabellenzelle (" & row & ", " & col & ") gibt es nicht.")
            Dim cells As List(Of CellPos) = g(row - 1)
            If col > cells.Count Then
                ' Reading or writing a cell past the end of its row pads that row with TABs in the
                ' document text, so even the Text getter can change the document. In TX Text
                ' Control, reading a cell's text leaves the document unchanged.
                Part.Replace(cells(cells.Count - 1).End, 0, New String(CChar(vbTab), col - cells.Count), Span, Nothing, True)
                cells = Grid()(row - 1)
            End If
            Return cells(col - 1)
        End Function

        Friend Function RowFormat(index As Integer) As TableCellFormat
            Do While RowFormats.Count <= index
                RowFormats.Add(New TableCellFormat)
            Loop
            Return RowFormats(index)
        End Function

        Friend Sub InsertRowFormats(index As Integer, count As Integer)
            RowFormat(index)
            For i As Integer = 1 To count
                RowFormats.Insert(index, New TableCellFormat)
            Next
        End Sub

        Friend Sub RemoveRowFormat(index As Integer)
            If index < RowFormats.Count Then RowFormats.RemoveAt(index)
        End Sub

        Friend Shared Function CellText(value As String) As String
            ' Tabs and line breaks in new cell text become spaces, because here they would split
            ' cells or rows. A TX Text Control table cell can hold several paragraphs.
            Return DocPart.Norm(value).Replace(vbLf, " ").Replace(vbTab, " ")
        End Function

        Friend Function EmptyRow() As String
            Return New String(CChar(vbTab), Math.Max(0, Widths.Count - 1)) & vbLf
        End Function
    End Class

    Public Class TableCollection
        Implements IEnumerable(Of Table)
        Private ReadOnly Owner As TextControl

        Friend Sub New(owner As TextControl)
            Me.Owner = owner
        End Sub

        ''' <summary>Screen grid lines (kept; printing draws the cell borders).</summary>
        Public Property GridLines As Boolean = True

        Public ReadOnly Property Count As Integer
            Get
                Return Owner.Body.Items(Of Table)().Count
            End Get
        End Property

        ''' <summary>Inserts a table with ID 0 at the input position.</summary>
        Public Function Add(rows As Integer, columns As Integer) As Boolean
            Return Add(rows, columns, 0)
        End Function

        ''' <summary>
        ''' Inserts an empty table on its own lines at the input position; the columns share the text width
        ''' of the page. The input position ends behind the table.
        ''' </summary>
        Public Function Add(rows As Integer, columns As Integer, id As Integer) As Boolean
            If rows < 1 OrElse columns < 1 Then Return False
            Dim part As DocPart = Owner.Body
            Dim pos As Integer = part.Caret
            If pos > 0 AndAlso part.Text(pos - 1) <> vbLf Then pos += part.Replace(pos, 0, vbLf, Nothing)
            Dim tbl As New Table(part, pos, id)
            Dim f As SectionFormat = Owner.MainSection.Format
            Dim w As Integer = CInt((f.PageSize.Width - f.PageMargins.Left - f.PageMargins.Right) * 14.4 / columns)
            For c As Integer = 1 To columns
                tbl.Widths.Add(w)
            Next
            part.Spans.Add(tbl.Span)
            Dim sb As New Text.StringBuilder
            For r As Integer = 1 To rows
                sb.Append(tbl.EmptyRow())
            Next
            part.Replace(pos, 0, sb.ToString(), tbl.Span, Owner.Selection.InsertFont())
            Return True
        End Function

        ''' <summary>The first table with this ID, or Nothing.</summary>
        Public Function GetItem(id As Integer) As Table
            Return Owner.Body.Items(Of Table)().FirstOrDefault(Function(t) t.ID = id)
        End Function

        ''' <summary>The table at the input position, or Nothing.</summary>
        Public Function GetItem() As Table
            Dim b As DocPart = Owner.Body
            Dim pos As Integer = b.Caret
            Return b.Items(Of Table)().FirstOrDefault(Function(t) pos >= t.Span.Start AndAlso pos < t.Span.End)
        End Function

        Public Function Remove(id As Integer) As Boolean
            Return RemoveTable(GetItem(id))
        End Function

        ''' <summary>Removes the table at the input position.</summary>
        Public Function Remove() As Boolean
            Return RemoveTable(GetItem())
        End Function

        Friend Shared Function RemoveTable(tbl As Table) As Boolean
            If tbl Is Nothing Then Return False
            tbl.Part.Spans.Remove(tbl.Span)
            tbl.Part.Replace(tbl.Span.Start, tbl.Span.Length, "", Nothing)
            Return True
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Table) Implements IEnumerable(Of Table).GetEnumerator
            Return Owner.Body.Items(Of Table)().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class TableRow
        Private ReadOnly Table As Table
        Private ReadOnly Index As Integer

        Friend Sub New(table As Table, row As Integer)
            Me.Table = table : Index = row
        End Sub

        Public ReadOnly Property Row As Integer
            Get
                Return Index
            End Get
        End Property

        Public ReadOnly Property CellFormat As TableCellFormat
            Get
                Return Table.RowFormat(Index - 1)
            End Get
        End Property

        ''' <summary>Selects the text of the row.</summary>
        Public Sub [Select]()
            Dim cells As List(Of CellPos) = Table.Grid()(Index - 1)
            Table.Part.Select(cells(0).Start, cells(cells.Count - 1).End - cells(0).Start)
        End Sub
    End Class

    Public Class TableRowCollection
        Private ReadOnly Table As Table

        Friend Sub New(table As Table)
            Me.Table = table
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Table.Grid().Count
            End Get
        End Property

        Public Function GetItem(row As Integer) As TableRow
            If row < 1 OrElse row > Count Then Return Nothing
            Return New TableRow(Table, row)
        End Function

        ''' <summary>Inserts count empty rows before or after the row at the input position (outside the table: the first or last row).</summary>
        Public Function Add(position As TableAddPosition, count As Integer) As Boolean
            If count <= 0 Then Return False
            Dim part As DocPart = Table.Part
            Dim caret As Integer = part.Caret
            Dim g As List(Of List(Of CellPos)) = Table.Grid()
            Dim r As Integer = Table.RowAt(caret)
            If r < 0 Then r = If(position = TableAddPosition.After, g.Count - 1, 0)
            Dim at As Integer = If(position = TableAddPosition.After, g(r)(g(r).Count - 1).End + 1, g(r)(0).Start)
            at = Math.Min(at, Table.Span.End)
            Dim sb As New Text.StringBuilder
            For i As Integer = 1 To count
                sb.Append(Table.EmptyRow())
            Next
            Dim n As Integer = part.Replace(at, 0, sb.ToString(), Table.Span)
            Table.InsertRowFormats(If(position = TableAddPosition.After, r + 1, r), count)
            part.Select(If(caret >= at, caret + n, caret), 0)
            Return True
        End Function

        ''' <summary>Removes the row at the input position; removing the last row removes the table.</summary>
        Public Function Remove() As Boolean
            Dim r As Integer = Table.RowAt(Table.Part.Caret)
            If r < 0 Then Return False
            Dim g As List(Of List(Of CellPos)) = Table.Grid()
            If g.Count <= 1 Then Return TableCollection.RemoveTable(Table)
            Dim s As Integer = g(r)(0).Start
            Dim e As Integer = Math.Min(g(r)(g(r).Count - 1).End + 1, Table.Span.End)
            Table.Part.Replace(s, e - s, "", Table.Span)
            Table.RemoveRowFormat(r)
            Return True
        End Function
    End Class

    Public Class TableColumn
        Private ReadOnly Table As Table
        Private ReadOnly Index As Integer

        Friend Sub New(table As Table, col As Integer)
            Me.Table = table : Index = col
        End Sub

        Public ReadOnly Property Column As Integer
            Get
                Return Index
            End Get
        End Property

        ''' <summary>Width in twips.</summary>
        Public Property Width As Integer
            Get
                Return Table.Widths(Index - 1)
            End Get
            Set(value As Integer)
                Table.Widths(Index - 1) = Math.Max(1, value)
                Table.Part.Control.ContentChanged(False)
            End Set
        End Property
    End Class

    Public Class TableColumnCollection
        Private ReadOnly Table As Table

        Friend Sub New(table As Table)
            Me.Table = table
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Table.Widths.Count
            End Get
        End Property

        Public Function GetItem(col As Integer) As TableColumn
            If col < 1 OrElse col > Count Then Return Nothing
            Return New TableColumn(Table, col)
        End Function

        ''' <summary>Inserts an empty column before or after the column at the input position, as wide as that one.</summary>
        Public Function Add(position As TableAddPosition) As Boolean
            Dim part As DocPart = Table.Part
            Dim caret As Integer = part.Caret
            Dim c As Integer = Table.ColumnAt(caret)
            If c < 0 Then c = If(position = TableAddPosition.After, Count - 1, 0)
            Dim g As List(Of List(Of CellPos)) = Table.Grid()
            For r As Integer = g.Count - 1 To 0 Step -1
                Dim cells As List(Of CellPos) = g(r)
                Dim k As Integer = Math.Min(c, cells.Count - 1)
                part.Replace(If(position = TableAddPosition.After, cells(k).End, cells(k).Start), 0, vbTab, Table.Span)
            Next
            Table.Widths.Insert(If(position = TableAddPosition.After, c + 1, c), Table.Widths(Math.Min(c, Count - 1)))
            part.Select(caret, 0)
            Return True
        End Function

        ''' <summary>Removes the column at the input position; removing the last column removes the table.</summary>
        Public Function Remove() As Boolean
            Dim part As DocPart = Table.Part
            Dim c As Integer = Table.ColumnAt(part.Caret)
            If c < 0 Then Return False
            If Count <= 1 Then Return TableCollection.RemoveTable(Table)
            Dim g As List(Of List(Of CellPos)) = Table.Grid()
            For r As Integer = g.Count - 1 To 0 Step -1
                Dim cells As List(Of CellPos) = g(r)
                If c < cells.Count AndAlso cells.Count > 1 Then
                    If c < cells.Count - 1 Then
                        part.Replace(cells(c).Start, cells(c + 1).Start - cells(c).Start, "", Table.Span)
                    Else
                        part.Replace(cells(c - 1).End, cells(c).End - cells(c - 1).End, "", Table.Span)
                    End If
                End If
            Next
            If c < Table.Widths.Count Then Table.Widths.RemoveAt(c)
            Return True
        End Function
    End Class

    Public Class TableCell
        Private ReadOnly Table As Table
        Private ReadOnly R As Integer, C As Integer

        Friend Sub New(table As Table, row As Integer, col As Integer)
            Me.Table = table : R = row : C = col
        End Sub

        Public ReadOnly Property Row As Integer
            Get
                Return R
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return C
            End Get
        End Property

        Public Property Text As String
            Get
                Dim p As CellPos = Table.Cell(R, C)
                Return Table.Part.Text.Substring(p.Start, p.Length)
            End Get
            Set(value As String)
                Dim p As CellPos = Table.Cell(R, C)
                Dim s As String = Table.CellText(value)
                If Table.Part.Text.Substring(p.Start, p.Length) <> s Then Table.Part.Replace(p.Start, p.Length, s, Table.Span, Nothing, True)
            End Set
        End Property

        ''' <summary>1-based text position of the cell's first character.</summary>
        Public ReadOnly Property Start As Integer
            Get
                Return Table.Cell(R, C).Start + 1
            End Get
        End Property

        Public ReadOnly Property CellFormat As TableCellFormat
            Get
                Return Table.RowFormat(R - 1)
            End Get
        End Property
    End Class

    Public Class TableCellCollection
        Private ReadOnly Table As Table

        Friend Sub New(table As Table)
            Me.Table = table
        End Sub

        Public Function GetItem(row As Integer, column As Integer) As TableCell
            Return New TableCell(Table, row, column)
        End Function
    End Class

End Namespace
