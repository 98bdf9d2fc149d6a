' Stand-in for Infragistics.Win.UltraWinGrid (stubs/Infragistics): the layout of a grid, combo or drop-down - bands,
' columns, headers, override settings, summaries, value lists. It keeps the settings and tells the owning control,
' which shows them on its DataGridView; Save/Load write the column settings to a stream and read them back.
Imports System.IO
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>The part of a layout that holds the value lists (the program also names the layout so).</summary>
    Public Class UltraGridDisplayLayout
        Public ReadOnly Property ValueLists As New ValueListsCollection
    End Class

    ''' <summary>Bands, columns and settings of a grid, combo or drop-down.</summary>
    Public Class UltraGridLayout
        Inherits UltraGridDisplayLayout

        Friend ReadOnly Owner As IGridOwner
        Private _autoFit As AutoFitStyle
        Private _pending As Dictionary(Of String, String())

        Friend Sub New(owner As IGridOwner)
            Me.Owner = owner
            Bands = New BandsCollection(Me)
            Override = New UltraGridOverride(Me)
            RowScrollRegions = New RowScrollRegionsCollection(Me)
        End Sub

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.OnLayoutChanged()
        End Sub

        ''' <summary>The grid showing this layout, or Nothing for a combo or drop-down.</summary>
        Friend ReadOnly Property Grid As UltraGrid
            Get
                Return TryCast(Owner, UltraGrid)
            End Get
        End Property

        Public ReadOnly Property AddNewBox As New AddNewBoxSettings
        Public Property Appearance As Appearance
        Public Property AutoFitStyle As AutoFitStyle
            Get
                Return _autoFit
            End Get
            Set(value As AutoFitStyle)
                _autoFit = value : Changed()
            End Set
        End Property
        Public ReadOnly Property Bands As BandsCollection
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionAppearance As Appearance
        Public Property CaptionVisible As DefaultableBoolean
        Public Property FixedHeaderOffImage As Image
        Public Property FixedHeaderOnImage As Image
        Public Property FixedRowOffImage As Image
        Public Property FixedRowOnImage As Image
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public ReadOnly Property Override As UltraGridOverride
        Public ReadOnly Property RowScrollRegions As RowScrollRegionsCollection
        Public Property ScrollBarLook As Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand

        ''' <summary>Writes the column settings (hidden, width, position, caption, format) of band 0 to the stream.</summary>
        Public Sub Save(stream As Stream)
            ' Writes only a marker, AutoFitStyle and six text fields for each band-0 column; the
            ' real Save stores the whole layout, including appearances, overrides, sorting and
            ' summaries, in its own format, so a stream written by one cannot be read by the
            ' other.
            Using w As New BinaryWriter(stream, System.Text.Encoding.UTF8, True)
                w.Write("IGGridLayout1")
                w.Write(CInt(AutoFitStyle))
                Dim cols As ColumnsCollection = Bands(0).Columns
                w.Write(cols.Count)
                For Each c As UltraGridColumn In cols
                    w.Write(c.Key) : w.Write(c.Hidden.ToString()) : w.Write(c.Width.ToString())
                    w.Write(c.Header.VisiblePosition.ToString()) : w.Write(If(c.Header.Caption, "")) : w.Write(If(c.Format, ""))
                Next
            End Using
        End Sub

        ''' <summary>Reads settings written by Save and puts them on the columns (columns bound later get theirs then).</summary>
        Public Sub Load(stream As Stream)
            Using r As New BinaryReader(stream, System.Text.Encoding.UTF8, True)
                If r.ReadString() <> "IGGridLayout1" Then Throw New InvalidDataException("Kein gespeichertes Tabellenlayout.")
                Dim fit As AutoFitStyle = CType(r.ReadInt32(), AutoFitStyle)
                Dim n As Integer = r.ReadInt32()
                _pending = New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase)
                For i As Integer = 1 To n
                    Dim key As String = r.ReadString()
                    _pending(key) = {r.ReadString(), r.ReadString(), r.ReadString(), r.ReadString(), r.ReadString()}
                Next
                For Each c As UltraGridColumn In Bands(0).Columns
                    ApplyLoaded(c)
                Next
                AutoFitStyle = fit
            End Using
        End Sub

        Friend Sub ApplyLoaded(c As UltraGridColumn)
            Dim s As String() = Nothing
            If _pending Is Nothing OrElse Not _pending.TryGetValue(c.Key, s) Then Return
            c.Hidden = CBool(s(0))
            If CInt(s(1)) > 0 Then c.Width = CInt(s(1))
            c.Header.VisiblePosition = CInt(s(2))
            c.Header.Caption = s(3)
            c.Format = If(s(4) = "", Nothing, s(4))
        End Sub
    End Class

    ''' <summary>Look of the add-new box (kept only).</summary>
    Public Class AddNewBoxSettings
        Public Property Appearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property ButtonAppearance As Appearance
        Public Property ButtonConnectorColor As Color
        Public Property ButtonStyle As UIElementButtonStyle
    End Class

    ''' <summary>Look of the group-by box (kept only).</summary>
    Public Class GroupByBox
        Public Property Appearance As Appearance
        Public Property BandLabelAppearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property ButtonBorderStyle As UIElementBorderStyle
        Public Property PromptAppearance As Appearance
        Public Property Hidden As Boolean = True
    End Class

    ''' <summary>The scrolled area of the grid; FirstRow scrolls a row to the top.</summary>
    Public Class RowScrollRegion
        Private ReadOnly _layout As UltraGridLayout
        Friend Sub New(layout As UltraGridLayout)
            _layout = layout
        End Sub
        Public Property FirstRow As UltraGridRow
            Get
                If _layout.Grid Is Nothing Then Return Nothing
                Return _layout.Grid.FirstDisplayedRow
            End Get
            Set(value As UltraGridRow)
                If _layout.Grid IsNot Nothing Then _layout.Grid.FirstDisplayedRow = value
            End Set
        End Property
    End Class

    ''' <summary>The grid has one scroll region; every index gives it.</summary>
    Public Class RowScrollRegionsCollection
        ''' <summary>
        ''' Every index, in range or not, gives the one region, and Count is always 1; the real grid
        ''' can be split into several row scroll regions, up to MaxRowScrollRegions.
        ''' </summary>
        Private ReadOnly _region As RowScrollRegion
        Friend Sub New(layout As UltraGridLayout)
            _region = New RowScrollRegion(layout)
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As RowScrollRegion
            Get
                Return _region
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return 1
            End Get
        End Property
    End Class

    ''' <summary>Settings that apply to all bands of a layout or to one band (band settings win where given).</summary>
    Public Class UltraGridOverride
        Private ReadOnly _layout As UltraGridLayout
        Private _allowDelete, _allowUpdate, _allowRowFiltering, _rowSelectors As DefaultableBoolean
        Private _cellClick As CellClickAction
        Private _filterUI As FilterUIType
        Private _headerClick As HeaderClickAction
        Private _selectTypeRow As SelectType
        Private _rowAppearance, _filterClearButtonAppearance As Appearance

        Friend Sub New(layout As UltraGridLayout)
            _layout = layout
        End Sub

        Private Sub Changed()
            _layout.Changed()
        End Sub

        Public Property ActiveCellAppearance As Appearance
        Public Property ActiveRowAppearance As Appearance
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowColSizing As AllowColSizing
        Public Property AllowDelete As DefaultableBoolean
            Get
                Return _allowDelete
            End Get
            Set(value As DefaultableBoolean)
                _allowDelete = value : Changed()
            End Set
        End Property
        Public Property AllowUpdate As DefaultableBoolean
            Get
                Return _allowUpdate
            End Get
            Set(value As DefaultableBoolean)
                _allowUpdate = value : Changed()
            End Set
        End Property
        Public Property AllowRowFiltering As DefaultableBoolean
            Get
                Return _allowRowFiltering
            End Get
            Set(value As DefaultableBoolean)
                _allowRowFiltering = value : Changed()
            End Set
        End Property
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleHeader As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property CardAreaAppearance As Appearance
        Public Property CellAppearance As Appearance
        Public Property CellButtonAppearance As Appearance
        Public Property CellClickAction As CellClickAction
            Get
                Return _cellClick
            End Get
            Set(value As CellClickAction)
                _cellClick = value : Changed()
            End Set
        End Property
        Public Property CellPadding As Integer
        Public Property ColumnSizingArea As ColumnSizingArea
        Public Property FilterCellAppearance As Appearance
        Public Property FilterClearButtonAppearance As Appearance
            Get
                If _filterClearButtonAppearance Is Nothing Then _filterClearButtonAppearance = New Appearance
                Return _filterClearButtonAppearance
            End Get
            Set(value As Appearance)
                _filterClearButtonAppearance = value
            End Set
        End Property
        Public Property FilterOperandStyle As FilterOperandStyle
        Public Property FilterRowPromptAppearance As Appearance
        Public Property FilterUIType As FilterUIType
            Get
                Return _filterUI
            End Get
            Set(value As FilterUIType)
                _filterUI = value : Changed()
            End Set
        End Property
        Public Property GroupByRowAppearance As Appearance
        Public Property HeaderAppearance As Appearance
        Public Property HeaderClickAction As HeaderClickAction
            Get
                Return _headerClick
            End Get
            Set(value As HeaderClickAction)
                _headerClick = value : Changed()
            End Set
        End Property
        Public Property HeaderStyle As HeaderStyle
        Public Property HotTrackRowAppearance As Appearance
        Public Property RowAppearance As Appearance
            Get
                If _rowAppearance Is Nothing Then
                    _rowAppearance = New Appearance
                    AddHandler _rowAppearance.Changed, Sub(s, e) Changed()
                End If
                Return _rowAppearance
            End Get
            Set(value As Appearance)
                _rowAppearance = value
                If value IsNot Nothing Then AddHandler value.Changed, Sub(s, e) Changed()
                Changed()
            End Set
        End Property
        Public Property RowSelectorAppearance As Appearance
        Public Property RowSelectors As DefaultableBoolean
            Get
                Return _rowSelectors
            End Get
            Set(value As DefaultableBoolean)
                _rowSelectors = value : Changed()
            End Set
        End Property
        Public Property SelectedCellAppearance As Appearance
        Public Property SelectedRowAppearance As Appearance
        Public Property SelectTypeRow As SelectType
            Get
                Return _selectTypeRow
            End Get
            Set(value As SelectType)
                _selectTypeRow = value : Changed()
            End Set
        End Property
        Private _summaryArea As SummaryDisplayAreas
        Public Property SummaryDisplayArea As SummaryDisplayAreas
            Get
                Return _summaryArea
            End Get
            Set(value As SummaryDisplayAreas)
                _summaryArea = value : Changed()
            End Set
        End Property
        Public Property SummaryFooterCaptionVisible As DefaultableBoolean
        Public Property SummaryFooterSpacingAfter As Integer
        Public Property SummaryFooterSpacingBefore As Integer
        Public Property TemplateAddRowAppearance As Appearance

        Friend ReadOnly Property RowAppearanceIfSet As Appearance
            Get
                Return _rowAppearance
            End Get
        End Property
    End Class

    ''' <summary>The bands of a layout; the stand-in binds flat lists, so there is band 0.</summary>
    Public Class BandsCollection
        Implements IEnumerable
        Private ReadOnly _bands As New List(Of UltraGridBand)
        Friend Sub New(layout As UltraGridLayout)
            ' Only band 0 is ever made, so child lists of hierarchical data get no band, unlike
            ' the real grid, which adds a band for each child relation.
            _bands.Add(New UltraGridBand(layout, 0))
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                Return _bands(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraGridBand
            Get
                Return _bands.First(Function(b) String.Equals(b.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _bands.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _bands.GetEnumerator()
        End Function
    End Class

    ''' <summary>A band: the columns of one list and their settings.</summary>
    Public Class UltraGridBand
        Private _colHeadersVisible As Boolean = True

        Friend Sub New(layout As UltraGridLayout, index As Integer)
            Me.Layout = layout
            Me.Index = index
            Columns = New ColumnsCollection(Me)
            Override = New UltraGridOverride(layout)
            Summaries = New SummarySettingsCollection(Me)
            SortedColumns = New SortedColumnsCollection(Me)
        End Sub

        Public ReadOnly Property Layout As UltraGridLayout
        Public ReadOnly Property Index As Integer
        ''' <summary>The name of the bound list (the table name of a DataView or DataTable).</summary>
        Public Property Key As String = ""
        Public ReadOnly Property Columns As ColumnsCollection
        Public ReadOnly Property Override As UltraGridOverride
        Public ReadOnly Property SortedColumns As SortedColumnsCollection
        Public ReadOnly Property Summaries As SummarySettingsCollection
        Public Property ScrollTipField As String
        ''' <summary>The template UltraGridRow.ShowEditTemplate shows.</summary>
        Public Property RowEditTemplate As UltraGridRowEditTemplate
        Public Property ColHeadersVisible As Boolean
            Get
                Return _colHeadersVisible
            End Get
            Set(value As Boolean)
                _colHeadersVisible = value : Layout.Changed()
            End Set
        End Property

        ''' <summary>Adds a new row to the bound list, makes it the active row and returns it.</summary>
        Public Function AddNew() As UltraGridRow
            If Layout.Grid Is Nothing Then Throw New InvalidOperationException("AddNew needs a grid.")
            Return Layout.Grid.AddNewRow()
        End Function

        ''' <summary>Makes the columns match the properties of the bound list; columns that stay keep their settings.</summary>
        Friend Sub SyncColumns(props As PropertyDescriptorCollection)
            Dim old As New Dictionary(Of String, UltraGridColumn)(StringComparer.OrdinalIgnoreCase)
            For Each c As UltraGridColumn In Columns
                old(c.Key) = c
            Next
            Columns.Clear()
            For Each pd As PropertyDescriptor In props
                Dim c As UltraGridColumn = Nothing
                If old.TryGetValue(pd.Name, c) AndAlso c.DataType Is pd.PropertyType Then
                    c.Bind(pd, Columns.Count)
                Else
                    c = New UltraGridColumn(Me, pd, Columns.Count)
                    Layout.ApplyLoaded(c)
                End If
                Columns.Add(c)
            Next
        End Sub

        ''' <summary>The row-level setting of the band, else of the layout.</summary>
        Friend Function Resolve(Of T)(getter As Func(Of UltraGridOverride, T), isDefault As Func(Of T, Boolean)) As T
            Dim v As T = getter(Override)
            If Not isDefault(v) Then Return v
            Return getter(Layout.Override)
        End Function
    End Class

    ''' <summary>The columns of a band, found by key (case-insensitive) and by index.</summary>
    Public Class ColumnsCollection
        Implements IEnumerable(Of UltraGridColumn)
        Private ReadOnly _band As UltraGridBand
        Private ReadOnly _list As New List(Of UltraGridColumn)
        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub
        Friend Sub Clear()
            _list.Clear()
        End Sub
        Friend Sub Add(c As UltraGridColumn)
            _list.Add(c)
        End Sub
        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim c As UltraGridColumn = Find(key)
                If c Is Nothing Then Throw New ArgumentException("Spalte '" & key & "' ist nicht vorhanden.", NameOf(key))
                Return c
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As UltraGridColumn
            Get
                Return _list(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function
        Friend Function Find(key As String) As UltraGridColumn
            Return _list.FirstOrDefault(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Function IndexOf(column As UltraGridColumn) As Integer
            Return _list.IndexOf(column)
        End Function
        Public Function GetEnumerator() As ColumnEnumerator
            Return New ColumnEnumerator(_list)
        End Function
        Private Function GetEnumeratorT() As IEnumerator(Of UltraGridColumn) Implements IEnumerable(Of UltraGridColumn).GetEnumerator
            Return New ColumnEnumerator(_list)
        End Function
        Private Function GetEnumeratorO() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New ColumnEnumerator(_list)
        End Function
    End Class

    ''' <summary>Walks the columns of a band.</summary>
    Public Class ColumnEnumerator
        Implements IEnumerator(Of UltraGridColumn)
        Private ReadOnly _items As UltraGridColumn()
        Private _pos As Integer = -1
        Friend Sub New(items As IEnumerable(Of UltraGridColumn))
            _items = items.ToArray()
        End Sub
        Public ReadOnly Property Current As UltraGridColumn Implements IEnumerator(Of UltraGridColumn).Current
            Get
                Return _items(_pos)
            End Get
        End Property
        Private ReadOnly Property CurrentO As Object Implements IEnumerator.Current
            Get
                Return _items(_pos)
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            _pos += 1
            Return _pos < _items.Length
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            _pos = -1
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>The header of a column: caption, tooltip and the position among the shown columns.</summary>
    Public Class ColumnHeader
        Private ReadOnly _column As UltraGridColumn
        Private _caption, _toolTip As String
        Private _pos As Integer
        Friend Sub New(column As UltraGridColumn, pos As Integer)
            _column = column
            _pos = pos
        End Sub
        Public ReadOnly Property Column As UltraGridColumn
            Get
                Return _column
            End Get
        End Property
        Public Property Caption As String
            Get
                Return If(_caption, _column.Key)
            End Get
            Set(value As String)
                _caption = value : _column.Changed()
            End Set
        End Property
        Public Property ToolTipText As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value : _column.Changed()
            End Set
        End Property
        Public Property VisiblePosition As Integer
            Get
                Return _pos
            End Get
            Set(value As Integer)
                _pos = value
                _column.PositionStamp = ColumnHeader.NextStamp()
                _column.Changed()
            End Set
        End Property
        Private Shared _stamp As Integer
        Friend Shared Function NextStamp() As Integer
            _stamp += 1
            Return _stamp
        End Function
    End Class

    ''' <summary>A column of a band: what it shows, how it formats and whether it can be edited.</summary>
    Public Class UltraGridColumn
        Private _pd As PropertyDescriptor
        Private _hidden As Boolean
        Private _width, _minWidth, _maxWidth As Integer
        Private _format, _nullText As String
        Private _cellAppearance As Appearance
        Private _cellClick As CellClickAction
        Private _activation As Activation
        Private _editor, _valueList As Object
        Private _autoSize As ColumnAutoSizeMode

        Friend Sub New(band As UltraGridBand, pd As PropertyDescriptor, index As Integer)
            Me.Band = band
            Key = pd.Name
            DataType = pd.PropertyType
            Header = New ColumnHeader(Me, index)
            Bind(pd, index)
        End Sub

        Friend Sub Bind(pd As PropertyDescriptor, index As Integer)
            _pd = pd
            _index = index
            ViewColumn = Nothing
        End Sub

        Friend Sub Changed()
            Dim o As IGridOwner = Band.Layout.Owner
            If o IsNot Nothing Then o.OnColumnChanged(Me)
        End Sub

        Friend ReadOnly Property Descriptor As PropertyDescriptor
            Get
                Return _pd
            End Get
        End Property
        ''' <summary>The DataGridView column showing this column, while bound.</summary>
        Friend Property ViewColumn As DataGridViewColumn
        Friend Property PositionStamp As Integer

        Public ReadOnly Property Band As UltraGridBand
        Public ReadOnly Property Key As String
        Private _index As Integer
        Public ReadOnly Property Index As Integer
            Get
                Return _index
            End Get
        End Property
        Public ReadOnly Property DataType As Type
        Public ReadOnly Property Header As ColumnHeader

        Public Property AutoSizeMode As ColumnAutoSizeMode
            Get
                Return _autoSize
            End Get
            Set(value As ColumnAutoSizeMode)
                _autoSize = value : Changed()
            End Set
        End Property
        Public ReadOnly Property CellAppearance As Appearance
            Get
                If _cellAppearance Is Nothing Then
                    _cellAppearance = New Appearance
                    AddHandler _cellAppearance.Changed, Sub(s, e) Changed()
                End If
                Return _cellAppearance
            End Get
        End Property
        Public Property CellActivation As Activation
            Get
                Return _activation
            End Get
            Set(value As Activation)
                _activation = value : Changed()
            End Set
        End Property
        Public Property CellClickAction As CellClickAction
            Get
                Return _cellClick
            End Get
            Set(value As CellClickAction)
                _cellClick = value : Changed()
            End Set
        End Property
        ''' <summary>An UltraDropDown or UltraCombo whose display text is shown for the value and whose texts the cell drops down; other editors are kept only.</summary>
        Public Property EditorComponent As Object
            Get
                Return _editor
            End Get
            Set(value As Object)
                _editor = value : Changed()
            End Set
        End Property
        ''' <summary>A value list whose text is shown for the value and whose texts the cell drops down.</summary>
        Public Property ValueList As Object
            Get
                Return _valueList
            End Get
            Set(value As Object)
                _valueList = value : Changed()
            End Set
        End Property
        Public Property FilterOperandStyle As FilterOperandStyle
        Public Property FilterOperatorDefaultValue As FilterOperatorDefaultValue
        Public Property FilterOperatorDropDownItems As FilterOperatorDropDownItems
        Public Property FilterOperatorLocation As FilterOperatorLocation
        Public Property Format As String
            Get
                Return _format
            End Get
            Set(value As String)
                _format = value : Changed()
            End Set
        End Property
        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                _hidden = value : Changed()
            End Set
        End Property
        Public Property MaskInput As String
        Public Property MaxWidth As Integer
            Get
                Return _maxWidth
            End Get
            Set(value As Integer)
                _maxWidth = value : Changed()
            End Set
        End Property
        Public Property MinValue As Object
        Public Property MaxValue As Object
        Public Property MinWidth As Integer
            Get
                Return _minWidth
            End Get
            Set(value As Integer)
                _minWidth = value : Changed()
            End Set
        End Property
        Public Property Nullable As Nullable
        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(value As String)
                _nullText = value : Changed()
            End Set
        End Property
        Public Property PromptChar As Char
        Public Property Style As ColumnStyle
        ''' <summary>The width in pixels; 0 until set or shown.</summary>
        Public Property Width As Integer
            Get
                If _width = 0 AndAlso ViewColumn IsNot Nothing Then Return ViewColumn.Width
                Return _width
            End Get
            Set(value As Integer)
                _width = value : Changed()
            End Set
        End Property
        Friend ReadOnly Property WidthSet As Boolean
            Get
                Return _width > 0
            End Get
        End Property
        Friend ReadOnly Property CellAppearanceIfSet As Appearance
            Get
                Return _cellAppearance
            End Get
        End Property

        ''' <summary>The value list or drop-down editor that gives the text for a value, if any.</summary>
        Friend ReadOnly Property Lookup As Object
            Get
                If TypeOf _valueList Is ValueList Then Return _valueList
                If TypeOf _editor Is UltraDropDown OrElse TypeOf _editor Is UltraCombo Then Return _editor
                Return Nothing
            End Get
        End Property

        ''' <summary>Sizes the column to its widest text (kept between MinWidth and MaxWidth).</summary>
        Public Sub PerformAutoResize(Optional type As Object = Nothing)
            ' The argument is ignored, whereas the real method's PerformAutoSizeType chooses
            ' whether the visible rows or all rows of the band are measured; on a combo or
            ' drop-down nothing is resized, since only a grid does the sizing here.
            Dim g As UltraGrid = Band.Layout.Grid
            If g IsNot Nothing Then g.AutoResizeColumn(Me)
        End Sub

        ''' <summary>The text the column shows for a value: null text, looked-up text, formatted value or plain text.</summary>
        Public Function FormatValue(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return If(_nullText, "")
            Dim lk As Object = Lookup
            If lk IsNot Nothing Then
                Dim t As String = GridData.LookupText(lk, value)
                If t IsNot Nothing Then Return t
            End If
            If TypeOf value Is Byte() Then Return ""
            If Not String.IsNullOrEmpty(_format) AndAlso TypeOf value Is IFormattable Then
                Try
                    Return DirectCast(value, IFormattable).ToString(_format, Globalization.CultureInfo.CurrentCulture)
                Catch ex As FormatException
                End Try
            End If
            If TypeOf value Is Date Then
                Dim d As Date = CDate(value)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString("g"))
            End If
            Return value.ToString()
        End Function

        ''' <summary>The value for a typed text (looked up where the column shows texts of a list).</summary>
        Friend Function ParseValue(text As String) As Object
            Dim lk As Object = Lookup
            Dim v As Object = Nothing
            If lk IsNot Nothing AndAlso Not String.IsNullOrEmpty(text) AndAlso GridData.LookupValue(lk, text, v) Then Return v
            Return GridData.ParseText(text, DataType)
        End Function
    End Class

    ''' <summary>The columns the grid is sorted by (the last one the user sorted by), and the column that groups its rows.</summary>
    Public Class SortedColumnsCollection
        Implements IEnumerable
        Private ReadOnly _band As UltraGridBand
        Private ReadOnly _list As New List(Of UltraGridColumn)
        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub
        ''' <summary>Key of the column whose equal values form the groups of rows (OutlookGroupBy view), or Nothing.</summary>
        Friend Property GroupByKey As String
        ''' <summary>The band's column of GroupByKey, or Nothing (no grouping, or a data source without it).</summary>
        Friend ReadOnly Property GroupByColumn As UltraGridColumn
            Get
                Return If(GroupByKey Is Nothing, Nothing, _band.Columns.Find(GroupByKey))
            End Get
        End Property
        ''' <summary>Sorts by the column; with groupBy the grid shows its rows in groups of the column's values.</summary>
        Public Function Add(column As UltraGridColumn, descending As Boolean, groupBy As Boolean) As Integer
            ' Each Add replaces the previous sort, so the collection holds at most one column and
            ' Add always returns 0; the real collection keeps several sorted and group-by columns
            ' at once.
            SetSorted(column)
            GroupByKey = If(groupBy, column.Key, Nothing)
            _band.Layout.Grid?.SortRows(column, descending)
            Return 0
        End Function
        ''' <summary>Ends sorting and grouping.</summary>
        Public Sub Clear()
            SetSorted(Nothing)
            GroupByKey = Nothing
            _band.Layout.Grid?.SortRows(Nothing, False)
        End Sub
        Friend Sub SetSorted(c As UltraGridColumn)
            _list.Clear()
            If c IsNot Nothing Then _list.Add(c)
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridColumn
            Get
                Return _list(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>A summary of a column shown in the footer of the grid.</summary>
    Public Class SummarySettings
        Friend Sub New(band As UltraGridBand, key As String, type As SummaryType, column As UltraGridColumn, pos As SummaryPosition)
            Me.Band = band : Me.Key = key : SummaryType = type : SourceColumnKey = column.Key : SummaryPosition = pos
        End Sub
        Public ReadOnly Property Band As UltraGridBand
        Public ReadOnly Property Key As String
        Public Property SummaryType As SummaryType
        Friend Property SourceColumnKey As String
        Public ReadOnly Property SourceColumn As UltraGridColumn
            Get
                Return Band.Columns.Find(SourceColumnKey)
            End Get
        End Property
        Public Property SummaryPosition As SummaryPosition
        Public Property DisplayFormat As String
        Public ReadOnly Property Appearance As New Appearance

        ''' <summary>The summary over the rows the grid shows now.</summary>
        Public ReadOnly Property Value As Object
            Get
                Dim g As UltraGrid = Band.Layout.Grid
                Dim c As UltraGridColumn = SourceColumn
                If g Is Nothing OrElse c Is Nothing Then Return Nothing
                Dim vals As New List(Of Double)
                Dim n As Integer = 0
                For Each r As UltraGridRow In g.Rows
                    n += 1
                    Dim v As Object = r.Cells(c).Value
                    If v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso IsNumeric(v) Then vals.Add(CDbl(v))
                Next
                Select Case SummaryType
                    Case SummaryType.Count : Return n
                    Case SummaryType.Average : Return If(vals.Count = 0, 0.0, vals.Average())
                    Case SummaryType.Minimum : Return If(vals.Count = 0, 0.0, vals.Min())
                    Case SummaryType.Maximum : Return If(vals.Count = 0, 0.0, vals.Max())
                    Case Else : Return vals.Sum()
                End Select
            End Get
        End Property

        ''' <summary>The summary as the footer shows it.</summary>
        Public ReadOnly Property SummaryText As String
            Get
                Return String.Format(If(String.IsNullOrEmpty(DisplayFormat), "{0}", DisplayFormat), Value)
            End Get
        End Property
    End Class

    ''' <summary>The summaries of a band.</summary>
    Public Class SummarySettingsCollection
        Implements IEnumerable
        Private ReadOnly _band As UltraGridBand
        Private ReadOnly _list As New List(Of SummarySettings)
        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub
        Public Function Add(key As String, summaryType As SummaryType, sourceColumn As UltraGridColumn, Optional summaryPosition As SummaryPosition = SummaryPosition.UseSummaryPositionColumn) As SummarySettings
            Dim s As New SummarySettings(_band, key, summaryType, sourceColumn, summaryPosition)
            _list.Add(s)
            _band.Layout.Changed()
            Return s
        End Function
        Public Sub Clear()
            _list.Clear()
            _band.Layout.Changed()
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As SummarySettings
            Get
                Return _list(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

End Namespace
