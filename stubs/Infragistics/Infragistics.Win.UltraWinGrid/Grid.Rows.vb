' Stand-in for Infragistics.Win.UltraWinGrid (stubs/Infragistics): rows and cells of a grid or combo (each row wraps
' one item of the bound list and reads and writes its values there), the row collections, the selection and the
' event args that the grid raises.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>A row: one item of the bound list (a DataRowView for a DataView or DataTable).</summary>
    Public Class UltraGridRow
        Private ReadOnly _layout As UltraGridLayout
        Private _cells As CellsCollection
        Private _appearance As Appearance

        Friend Sub New(layout As UltraGridLayout, item As Object)
            _layout = layout
            ListObject = item
        End Sub

        Friend ReadOnly Property Layout As UltraGridLayout
            Get
                Return _layout
            End Get
        End Property
        Private ReadOnly Property Grid As UltraGrid
            Get
                Return _layout.Grid
            End Get
        End Property

        ''' <summary>The item of the bound list (e.g. the DataRowView).</summary>
        Public ReadOnly Property ListObject As Object
        ''' <summary>
        ''' Always the first band of the layout, whatever item the row wraps; in Infragistics a row
        ''' reports the band it belongs to, so a child row gives its own band rather than Bands(0).
        ''' </summary>
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return _layout.Bands(0)
            End Get
        End Property
        Public ReadOnly Property Cells As CellsCollection
            Get
                If _cells Is Nothing Then _cells = New CellsCollection(Me)
                Return _cells
            End Get
        End Property
        ''' <summary>
        ''' Always True in this stub, so no row ever reports itself as a non-data row; in
        ''' Infragistics IsDataRow is False for special rows such as group-by rows.
        ''' </summary>
        Public ReadOnly Property IsDataRow As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' Always False in this stub, which never builds a filter row object; in Infragistics the
        ''' filter row of a band reports True here.
        ''' </summary>
        Public ReadOnly Property IsFilterRow As Boolean
            Get
                Return False
            End Get
        End Property
        Public ReadOnly Property IsAddRow As Boolean
            Get
                Dim drv As DataRowView = TryCast(ListObject, DataRowView)
                Return drv IsNot Nothing AndAlso drv.IsNew
            End Get
        End Property
        ''' <summary>The position among the rows the grid shows now, or -1.</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return If(Grid Is Nothing, -1, Grid.IndexOfRow(Me))
            End Get
        End Property
        ''' <summary>
        ''' Gives the same number as Index, the position among the rows the grid shows now; in
        ''' Infragistics ListIndex is the position of the bound object in the underlying list, which
        ''' can differ from Index.
        ''' </summary>
        Public ReadOnly Property ListIndex As Integer
            Get
                Return Index
            End Get
        End Property
        ''' <summary>Colours and font of this row's cells.</summary>
        Public Property Appearance As Appearance
            Get
                If _appearance Is Nothing Then
                    _appearance = New Appearance
                    AddHandler _appearance.Changed, Sub(s, e) Repaint()
                End If
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                Repaint()
            End Set
        End Property
        Friend ReadOnly Property AppearanceIfSet As Appearance
            Get
                Return _appearance
            End Get
        End Property
        Friend Sub Repaint()
            If Grid IsNot Nothing Then Grid.RepaintRow(Me)
        End Sub

        Public Property Activated As Boolean
            Get
                Return Grid IsNot Nothing AndAlso Grid.ActiveRow Is Me
            End Get
            Set(value As Boolean)
                If Grid Is Nothing Then Return
                If value Then
                    Grid.ActiveRow = Me
                ElseIf Grid.ActiveRow Is Me Then
                    Grid.ActiveRow = Nothing
                End If
            End Set
        End Property
        Public Property Selected As Boolean
            Get
                Return Grid IsNot Nothing AndAlso Grid.IsRowSelected(Me)
            End Get
            Set(value As Boolean)
                If Grid IsNot Nothing Then Grid.SelectRow(Me, value)
            End Set
        End Property
        Public ReadOnly Property HasNextSibling As Boolean
            Get
                Dim i As Integer = Index
                Return i >= 0 AndAlso i < Grid.Rows.VisibleCount - 1
            End Get
        End Property
        Public ReadOnly Property HasPrevSibling As Boolean
            Get
                Return Index > 0
            End Get
        End Property
        Public Function GetSibling(sibling As SiblingRow) As UltraGridRow
            If Grid Is Nothing Then Return Nothing
            Dim rows As RowsCollection = Grid.Rows
            If rows.VisibleCount = 0 Then Return Nothing
            Dim i As Integer = Index
            Select Case sibling
                Case SiblingRow.First : Return rows(0)
                Case SiblingRow.Last : Return rows(rows.VisibleCount - 1)
                Case SiblingRow.Next : Return If(i >= 0 AndAlso i + 1 < rows.VisibleCount, rows(i + 1), Nothing)
                Case Else : Return If(i > 0, rows(i - 1), Nothing)
            End Select
        End Function
        ''' <summary>Flat lists have no child rows: nothing to expand.</summary>
        Public Sub ExpandAll()
        End Sub
        ''' <summary>Commits the changes of the row to the bound list (raises AfterRowUpdate).</summary>
        Public Function Update() As Boolean
            If Grid IsNot Nothing Then Return Grid.CommitRow(Me)
            Dim drv As DataRowView = TryCast(ListObject, DataRowView)
            If drv IsNot Nothing Then drv.EndEdit()
            Return True
        End Function
        ''' <summary>Deletes the row (with BeforeRowsDeleted/AfterRowsDeleted).</summary>
        Public Function Delete(Optional displayPrompt As Boolean = True) As Boolean
            If Grid Is Nothing Then Return False
            Return Grid.DeleteRows(New List(Of UltraGridRow) From {Me}, displayPrompt)
        End Function
        Public Sub Refresh()
            Repaint()
        End Sub
        ''' <summary>Shows the band's row edit template (else the only one on the grid's form) for this row.</summary>
        Public Sub ShowEditTemplate()
            Dim t As UltraGridRowEditTemplate = Band.RowEditTemplate
            If t Is Nothing AndAlso Grid IsNot Nothing AndAlso Grid.FindForm() IsNot Nothing Then
                Dim found As New List(Of UltraGridRowEditTemplate)
                FindTemplates(Grid.FindForm(), found)
                If found.Count = 1 Then t = found(0)
            End If
            If t Is Nothing Then Throw New InvalidOperationException("Für die Tabelle ist keine Zeilenvorlage festgelegt.")
            If Grid IsNot Nothing Then Grid.ActiveRow = Me
            t.ShowFor(Me, Grid)
        End Sub
        Private Shared Sub FindTemplates(c As Control, found As List(Of UltraGridRowEditTemplate))
            For Each child As Control In c.Controls
                If TypeOf child Is UltraGridRowEditTemplate Then found.Add(DirectCast(child, UltraGridRowEditTemplate))
                FindTemplates(child, found)
            Next
        End Sub
    End Class

    ''' <summary>The cells of a row, found by column key, column or index.</summary>
    Public Class CellsCollection
        Implements IEnumerable
        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _cells As New Dictionary(Of UltraGridColumn, UltraGridCell)
        Friend Sub New(row As UltraGridRow)
            _row = row
        End Sub
        Default Public ReadOnly Property Item(column As UltraGridColumn) As UltraGridCell
            Get
                Dim c As UltraGridCell = Nothing
                If Not _cells.TryGetValue(column, c) Then
                    c = New UltraGridCell(_row, column)
                    _cells(column) = c
                End If
                Return c
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Return Item(_row.Band.Columns(key))
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return Item(_row.Band.Columns(index))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _row.Band.Columns.Count
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return _row.Band.Columns.Exists(key)
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _row.Band.Columns.Select(Function(c) Item(c)).GetEnumerator()
        End Function
    End Class

    ''' <summary>A cell: the value of one column in one row.</summary>
    Public Class UltraGridCell
        Private _activation As Activation
        Private _appearance As Appearance

        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            Me.Row = row
            Me.Column = column
        End Sub
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return Column.Band
            End Get
        End Property

        ''' <summary>The value in the bound list; setting it writes there (the row is committed by Update/UpdateData).</summary>
        Public Property Value As Object
            Get
                Return GridData.GetValue(Row.ListObject, Column.Key, Column.Descriptor)
            End Get
            Set(value As Object)
                GridData.SetValue(Row.ListObject, Column.Key, Column.Descriptor, value)
                Dim g As UltraGrid = Row.Layout.Grid
                If g IsNot Nothing Then g.CellValueSet(Me)
            End Set
        End Property
        ''' <summary>The text the cell shows.</summary>
        Public ReadOnly Property Text As String
            Get
                Return Column.FormatValue(Value)
            End Get
        End Property
        ''' <summary>The text the cell shows (the stand-in has no input masks, so every mask mode gives the same text).</summary>
        Public Function GetText(Optional mask As Infragistics.Win.UltraWinMaskedEdit.MaskMode = Nothing) As String
            Return Text
        End Function
        Public Property Activation As Activation
            Get
                Return _activation
            End Get
            Set(value As Activation)
                _activation = value
                Row.Repaint()
            End Set
        End Property
        Public Property Appearance As Appearance
            Get
                If _appearance Is Nothing Then
                    _appearance = New Appearance
                    AddHandler _appearance.Changed, Sub(s, e) Row.Repaint()
                End If
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                Row.Repaint()
            End Set
        End Property
        Friend ReadOnly Property AppearanceIfSet As Appearance
            Get
                Return _appearance
            End Get
        End Property
        Friend ReadOnly Property ActivationIfSet As Activation
            Get
                Return _activation
            End Get
        End Property
        ''' <summary>Makes the cell the active cell of the grid.</summary>
        Public Function Activate() As Boolean
            Dim g As UltraGrid = Row.Layout.Grid
            Return g IsNot Nothing AndAlso g.ActivateCell(Me)
        End Function
        ''' <summary>Selects the text of the cell while it is edited.</summary>
        Public Sub SelectAll()
            Dim g As UltraGrid = Row.Layout.Grid
            If g IsNot Nothing Then g.SelectEditText()
        End Sub
    End Class

    ''' <summary>The rows a grid shows now (after filtering), in their order; Count counts the rows before filtering.</summary>
    Public Class RowsCollection
        Implements IEnumerable(Of UltraGridRow)
        Private ReadOnly _grid As UltraGrid
        Friend Sub New(grid As UltraGrid)
            _grid = grid
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return _grid.RowAt(index)
            End Get
        End Property
        ''' <summary>All rows of the band, whether the filter row lets them through or not.</summary>
        Public ReadOnly Property Count As Integer
            Get
                Return _grid.UnfilteredCount
            End Get
        End Property
        ''' <summary>The rows that pass the filter.</summary>
        Public ReadOnly Property FilteredInRowCount As Integer
            Get
                Return VisibleCount
            End Get
        End Property
        Public ReadOnly Property VisibleRowCount As Integer
            Get
                Return VisibleCount
            End Get
        End Property
        Friend ReadOnly Property VisibleCount As Integer
            Get
                Return _grid.ListCount
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Return Enumerable.Range(0, VisibleCount).Select(Function(i) _grid.RowAt(i)).ToList().GetEnumerator()
        End Function
        Private Function GetEnumeratorO() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>What is selected in a grid.</summary>
    Public Class Selected
        Friend Sub New(rows As IEnumerable(Of UltraGridRow))
            Me.Rows = New SelectedRowsCollection(rows)
        End Sub
        Public ReadOnly Property Rows As SelectedRowsCollection
    End Class

    ''' <summary>The selected rows, in the order they were selected.</summary>
    Public Class SelectedRowsCollection
        Implements IEnumerable(Of UltraGridRow)
        Private ReadOnly _list As List(Of UltraGridRow)
        Friend Sub New(rows As IEnumerable(Of UltraGridRow))
            _list = rows.ToList()
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return _list(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Return _list.GetEnumerator()
        End Function
        Private Function GetEnumeratorO() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
        Public Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
        Public ReadOnly Property Layout As UltraGridLayout
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow, reInitialize As Boolean)
            Me.Row = row : Me.ReInitialize = reInitialize
        End Sub
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property ReInitialize As Boolean
    End Class

    Public Class RowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Class DoubleClickRowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Class CellEventArgs
        Inherits EventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class

    Public Class BandEventArgs
        Inherits EventArgs
        Public Sub New(band As UltraGridBand)
            Me.Band = band
        End Sub
        Public ReadOnly Property Band As UltraGridBand
    End Class

    Public Class AfterRowFilterChangedEventArgs
        Inherits EventArgs
        Public Sub New(column As UltraGridColumn, rows As RowsCollection)
            Me.Column = column : Me.Rows = rows
        End Sub
        Public ReadOnly Property Column As UltraGridColumn
        Public ReadOnly Property Rows As RowsCollection
    End Class

    Public Class AfterSelectChangeEventArgs
        Inherits EventArgs
        Public Sub New(type As Type)
            Me.Type = type
        End Sub
        ''' <summary>The kind of object whose selection changed (GetType(UltraGridRow)).</summary>
        Public ReadOnly Property Type As Type
    End Class

    ''' <summary>Args of BeforeRowsDeleted: the rows, whether the grid asks the user, and Cancel.</summary>
    Public Class BeforeRowsDeletedEventArgs
        Inherits CancelEventArgs
        Public Sub New(rows As UltraGridRow(), displayPromptMsg As Boolean)
            Me.Rows = rows : Me.DisplayPromptMsg = displayPromptMsg
        End Sub
        Public ReadOnly Property Rows As UltraGridRow()
        Public Property DisplayPromptMsg As Boolean
    End Class

End Namespace
