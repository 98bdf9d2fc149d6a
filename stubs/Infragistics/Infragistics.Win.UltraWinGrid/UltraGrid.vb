' Stand-in for Infragistics.Win.UltraWinGrid.UltraGrid (stubs/Infragistics): a grid built on a DataGridView. It binds
' its DataSource (DataView, DataTable, list), raises InitializeLayout so the program sets up the columns, shows the
' rows with the columns' captions, widths, formats, alignments and looked-up texts, lets the user sort, filter
' (filter row), group (OutlookGroupBy view), edit and delete where allowed, shows summaries in a footer and raises the grid events.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    <DefaultEvent("InitializeLayout")>
    Public Class UltraGrid
        Inherits Control
        Implements ISupportInitialize, IGridOwner

        Friend WithEvents View As New DataGridView
        Private WithEvents _filterView As New DataGridView
        Private WithEvents _footer As New Panel
        Private ReadOnly _layout As UltraGridLayout
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private WithEvents _bindingList As IBindingList
        Private _list As IList = New ArrayList
        Private WithEvents _table As DataTable
        Private ReadOnly _rowCache As New Dictionary(Of Object, UltraGridRow)
        Private ReadOnly _pending As New HashSet(Of Object)
        Private ReadOnly _selOrder As New List(Of UltraGridRow)
        Private _active As UltraGridRow
        Private _baseFilter As String
        Private _building, _inRowUpdate, _inInitRow, _moving, _initializing As Boolean

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)
        Public Event InitializeRow As EventHandler(Of InitializeRowEventArgs)
        Public Event AfterRowActivate As EventHandler
        Public Event AfterRowUpdate As EventHandler(Of RowEventArgs)
        Public Event AfterCellUpdate As EventHandler(Of CellEventArgs)
        Public Event BeforeRowsDeleted As EventHandler(Of BeforeRowsDeletedEventArgs)
        Public Event AfterRowsDeleted As EventHandler
        Public Event AfterRowFilterChanged As EventHandler(Of AfterRowFilterChangedEventArgs)
        Public Event AfterSortChange As EventHandler(Of BandEventArgs)
        Public Event AfterSelectChange As EventHandler(Of AfterSelectChangeEventArgs)
        Public Event ClickCell As EventHandler(Of CellEventArgs)
        Public Event DoubleClickRow As EventHandler(Of DoubleClickRowEventArgs)

        Public Sub New()
            _layout = New UltraGridLayout(Me)
            Rows = New RowsCollection(Me)
            For Each g As DataGridView In {View, _filterView}
                g.AutoGenerateColumns = False
                g.AllowUserToAddRows = False
                g.AllowUserToDeleteRows = False
                g.BackgroundColor = SystemColors.Window
                g.BorderStyle = BorderStyle.None
                g.RowHeadersWidth = 24
                g.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            Next
            View.Dock = DockStyle.Fill
            View.ShowCellToolTips = True
            _filterView.Dock = DockStyle.Top
            _filterView.ColumnHeadersVisible = False
            _filterView.ScrollBars = ScrollBars.None
            _filterView.Visible = False
            _filterView.DefaultCellStyle.BackColor = Color.FromArgb(255, 255, 230)
            _filterView.DefaultCellStyle.SelectionBackColor = _filterView.DefaultCellStyle.BackColor
            _filterView.DefaultCellStyle.SelectionForeColor = SystemColors.ControlText
            _footer.Dock = DockStyle.Bottom
            _footer.Height = 22
            _footer.Visible = False
            _footer.BackColor = SystemColors.Control
            _hScroll = View.Controls.OfType(Of HScrollBar)().FirstOrDefault()
            Controls.Add(View)
            Controls.Add(_filterView)
            Controls.Add(_footer)
            Size = New Size(300, 200)
        End Sub

#Region "Properties"

        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return _layout
            End Get
        End Property
        Public ReadOnly Property Rows As RowsCollection
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean

        ''' <summary>The bound data (DataView, DataTable, DataSet with DataMember, list); setting it binds and raises InitializeLayout.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                Bind()
            End Set
        End Property
        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            _dataSource = dataSource
            _dataMember = If(dataMember, "")
            Bind()
        End Sub

        ''' <summary>The active row, or Nothing.</summary>
        Public Property ActiveRow As UltraGridRow
            Get
                If _active IsNot Nothing AndAlso IndexOfRow(_active) < 0 Then _active = Nothing
                Return _active
            End Get
            Set(value As UltraGridRow)
                SetActive(value)
            End Set
        End Property
        ''' <summary>The active cell, or Nothing.</summary>
        Public ReadOnly Property ActiveCell As UltraGridCell
            Get
                Dim c As DataGridViewCell = View.CurrentCell
                If c Is Nothing OrElse ActiveRow Is Nothing Then Return Nothing
                Dim col As UltraGridColumn = TryCast(View.Columns(c.ColumnIndex).Tag, UltraGridColumn)
                Return If(col Is Nothing, Nothing, _active.Cells(col))
            End Get
        End Property
        ''' <summary>The selected rows (a snapshot, in the order they were selected).</summary>
        Public ReadOnly Property Selected As Selected
            Get
                SyncSelection()
                Return New Selected(_selOrder)
            End Get
        End Property
        Public Overrides Property ContextMenuStrip As ContextMenuStrip
            Get
                Return MyBase.ContextMenuStrip
            End Get
            Set(value As ContextMenuStrip)
                MyBase.ContextMenuStrip = value
                View.ContextMenuStrip = value
            End Set
        End Property

#End Region

#Region "Binding"

        Private Sub Bind()
            If _initializing Then Return
            Unbind()
            _list = GridData.ResolveList(_dataSource, _dataMember)
            _bindingList = TryCast(_list, IBindingList)
            Dim dv As DataView = TryCast(_list, DataView)
            _table = If(dv Is Nothing, Nothing, dv.Table)
            _baseFilter = If(dv Is Nothing, Nothing, dv.RowFilter)
            ' Only the first band is read and shown in this stub, so child lists of a relation get
            ' no rows under their parent rows, unlike the real UltraGrid, which shows such lists
            ' as child bands.
            Dim band As UltraGridBand = _layout.Bands(0)
            band.Key = GridData.ListName(_list)
            band.SortedColumns.SetSorted(Nothing)
            band.SyncColumns(GridData.GetProperties(_list))
            _building = True
            Try
                RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(_layout))
            Finally
                _building = False
            End Try
            BuildColumns()
            View.DataSource = _list
            ' A grouping stays over a new data source that has the column.
            Dim groupBy As UltraGridColumn = band.SortedColumns.GroupByColumn
            If groupBy IsNot Nothing Then band.SortedColumns.Add(groupBy, False, True)
            ApplyLayout()
            AutoSizeColumns()
            If InitializeRowEvent IsNot Nothing Then
                For i As Integer = 0 To ListCount - 1
                    RaiseInitializeRow(RowAt(i), False)
                Next
            End If
            _footer.Invalidate()
        End Sub

        Private Sub Unbind()
            Dim dv As DataView = TryCast(_list, DataView)
            If dv IsNot Nothing AndAlso _baseFilter IsNot Nothing AndAlso dv.RowFilter <> _baseFilter Then dv.RowFilter = _baseFilter
            _bindingList = Nothing
            _table = Nothing
            View.DataSource = Nothing
            View.Columns.Clear()
            _filterView.Columns.Clear()
            _rowCache.Clear() : _pending.Clear() : _selOrder.Clear()
            _active = Nothing
            _blockAuto = False
        End Sub

        Private Sub BuildColumns()
            View.Columns.Clear()
            _filterView.Columns.Clear()
            For Each col As UltraGridColumn In _layout.Bands(0).Columns
                Dim dc As DataGridViewColumn
                If col.DataType Is GetType(Boolean) AndAlso col.Lookup Is Nothing Then
                    dc = New DataGridViewCheckBoxColumn()
                Else
                    dc = New DataGridViewColumn(If(col.Lookup Is Nothing, New GridTextCell(), DirectCast(New GridLookupCell(), DataGridViewCell)))
                End If
                dc.DataPropertyName = col.Key
                dc.Name = col.Key
                dc.Tag = col
                View.Columns.Add(dc)
                col.ViewColumn = dc
                Dim fc As New DataGridViewTextBoxColumn With {.Name = col.Key, .Tag = col, .SortMode = DataGridViewColumnSortMode.NotSortable}
                _filterView.Columns.Add(fc)
            Next
            For Each col As UltraGridColumn In _layout.Bands(0).Columns
                ApplyColumn(col)
            Next
            ApplyPositions()
            If _filterView.Columns.Count > 0 Then _filterView.Rows.Add()
        End Sub

        ''' <summary>Rows the bound list holds now (after filtering).</summary>
        Friend ReadOnly Property ListCount As Integer
            Get
                Return _list.Count
            End Get
        End Property

        ''' <summary>Rows before the filter row's filter.</summary>
        Friend ReadOnly Property UnfilteredCount As Integer
            Get
                Dim dv As DataView = TryCast(_list, DataView)
                If dv Is Nothing OrElse dv.Table Is Nothing OrElse dv.RowFilter = _baseFilter Then Return _list.Count
                Return New DataView(dv.Table, _baseFilter, "", dv.RowStateFilter).Count
            End Get
        End Property

        ''' <summary>The row for the item at the position in the list (the grid shows the list in its order).</summary>
        Friend Function RowAt(index As Integer) As UltraGridRow
            If index < 0 OrElse index >= _list.Count Then Return Nothing
            Return RowFor(_list(index))
        End Function

        Friend Function RowFor(item As Object) As UltraGridRow
            If item Is Nothing Then Return Nothing
            Dim key As Object = GridData.ItemKey(item)
            Dim r As UltraGridRow = Nothing
            If Not _rowCache.TryGetValue(key, r) Then
                r = New UltraGridRow(_layout, item)
                _rowCache(key) = r
            End If
            Return r
        End Function

        Friend Function IndexOfRow(row As UltraGridRow) As Integer
            If row Is Nothing Then Return -1
            Dim key As Object = GridData.ItemKey(row.ListObject)
            For i As Integer = 0 To _list.Count - 1
                Dim it As Object = _list(i)
                If it Is row.ListObject OrElse GridData.ItemKey(it) Is key Then Return i
            Next
            Return -1
        End Function

        Public Function GetRow(childRow As Integer) As UltraGridRow
            Return RowAt(If(childRow = 1, _list.Count - 1, 0))
        End Function

        Private Sub RaiseInitializeRow(row As UltraGridRow, reInit As Boolean)
            If row Is Nothing OrElse _inInitRow Then Return
            _inInitRow = True
            Try
                RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(row, reInit))
            Finally
                _inInitRow = False
            End Try
        End Sub

        Private Sub List_ListChanged(sender As Object, e As ListChangedEventArgs) Handles _bindingList.ListChanged
            If e.ListChangedType = ListChangedType.ItemAdded OrElse e.ListChangedType = ListChangedType.ItemChanged Then
                RaiseInitializeRow(RowAt(e.NewIndex), e.ListChangedType = ListChangedType.ItemChanged)
            End If
            _footer.Invalidate()
        End Sub

        ''' <summary>A row the user leaves by a click or a key is committed while the DataGridView still moves on: AfterRowUpdate
        ''' then follows, as its handler may bind the grid anew (CommitRow raises it at once). A cell written while it is
        ''' edited does not commit its row (LeaveRow).</summary>
        Private Sub Table_RowChanged(sender As Object, e As DataRowChangeEventArgs) Handles _table.RowChanged
            If e.Action <> DataRowAction.Add AndAlso e.Action <> DataRowAction.Change OrElse Not _pending.Contains(e.Row) OrElse View.IsCurrentCellInEditMode Then Return
            If IsHandleCreated Then
                BeginInvoke(New Action(Of Object)(AddressOf RaiseRowUpdate), e.Row)
            Else
                RaiseRowUpdate(e.Row)
            End If
        End Sub

        Private Sub RaiseRowUpdate(key As Object)
            If _inRowUpdate OrElse Not _pending.Remove(key) Then Return
            Dim r As UltraGridRow = Nothing
            If Not _rowCache.TryGetValue(key, r) Then Return
            _inRowUpdate = True
            Try
                RaiseEvent AfterRowUpdate(Me, New RowEventArgs(r))
            Finally
                _inRowUpdate = False
            End Try
            _footer.Invalidate()
        End Sub

#End Region

#Region "Showing the layout"

        Private Sub OnLayoutChanged() Implements IGridOwner.OnLayoutChanged
            If Not _building Then ApplyLayout()
        End Sub

        Private Sub OnColumnChanged(col As UltraGridColumn) Implements IGridOwner.OnColumnChanged
            If _building OrElse col.ViewColumn Is Nothing Then Return
            ApplyColumn(col)
            ApplyPositions()
            ApplyAutoFit()
            View.InvalidateColumn(col.ViewColumn.Index)
        End Sub

        Private Function EffectiveClick(col As UltraGridColumn) As CellClickAction
            If col IsNot Nothing AndAlso col.CellClickAction <> CellClickAction.Default Then Return col.CellClickAction
            Return _layout.Bands(0).Resolve(Function(o) o.CellClickAction, Function(v) v = CellClickAction.Default)
        End Function

        Private Function Allowed(getter As Func(Of UltraGridOverride, DefaultableBoolean)) As Boolean
            Return _layout.Bands(0).Resolve(getter, Function(v) v = DefaultableBoolean.Default) <> DefaultableBoolean.False
        End Function

        Private Function ListAllowsEdit() As Boolean
            Dim dv As DataView = TryCast(_list, DataView)
            If dv IsNot Nothing Then Return dv.AllowEdit
            Return _bindingList Is Nothing OrElse _bindingList.AllowEdit
        End Function

        Private Sub ApplyColumn(col As UltraGridColumn)
            Dim dc As DataGridViewColumn = col.ViewColumn
            If dc Is Nothing Then Return
            dc.HeaderText = col.Header.Caption
            dc.ToolTipText = If(col.Header.ToolTipText, "")
            dc.Visible = Not col.Hidden
            dc.MinimumWidth = Math.Max(2, col.MinWidth)
            If col.WidthSet Then dc.Width = Clamp(col, col.Width) : dc.FillWeight = Math.Max(1, col.Width)
            dc.ReadOnly = EffectiveClick(col) = CellClickAction.RowSelect OrElse col.CellActivation <> Activation.AllowEdit
            Dim hc As HeaderClickAction = _layout.Bands(0).Resolve(Function(o) o.HeaderClickAction, Function(v) v = HeaderClickAction.Default)
            dc.SortMode = If(hc = HeaderClickAction.Select OrElse _bindingList Is Nothing OrElse Not _bindingList.SupportsSorting,
                             DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            Dim st As New DataGridViewCellStyle()
            GridData.ApplyAppearance(col.CellAppearanceIfSet, st, Font)
            dc.DefaultCellStyle = st
            If _filterView.Columns.Contains(col.Key) Then
                Dim fc As DataGridViewColumn = _filterView.Columns(col.Key)
                fc.Visible = dc.Visible : fc.MinimumWidth = dc.MinimumWidth
            End If
        End Sub

        Private Shared Function Clamp(col As UltraGridColumn, w As Integer) As Integer
            If col.MaxWidth > 0 AndAlso w > col.MaxWidth Then w = col.MaxWidth
            Return Math.Max(Math.Max(2, col.MinWidth), w)
        End Function

        ''' <summary>Orders the shown columns by their VisiblePosition (the later setting wins a tie).</summary>
        Private Sub ApplyPositions()
            Dim cols = _layout.Bands(0).Columns.Where(Function(c) c.ViewColumn IsNot Nothing).
                OrderBy(Function(c) c.Header.VisiblePosition).ThenByDescending(Function(c) c.PositionStamp).ThenBy(Function(c) c.Index).ToList()
            For i As Integer = 0 To cols.Count - 1
                cols(i).ViewColumn.DisplayIndex = i
                If _filterView.Columns.Contains(cols(i).Key) Then _filterView.Columns(cols(i).Key).DisplayIndex = i
            Next
        End Sub

        Private _fitting As Boolean

        ''' <summary>The shown columns in their order (Mono's GetFirstColumn finds none of them).</summary>
        Private Function ShownColumns() As List(Of DataGridViewColumn)
            Return View.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        End Function

        ''' <summary>Fits the shown columns into the width: all of them by their widths (ResizeAllColumns) or the last one (ExtendLastColumn).</summary>
        Private Sub ApplyAutoFit()
            If View.Columns.Count = 0 OrElse _fitting Then Return
            Dim fit As AutoFitStyle = _layout.AutoFitStyle
            Dim vis As List(Of DataGridViewColumn) = ShownColumns()
            Dim avail As Integer = View.ClientSize.Width - If(View.RowHeadersVisible, View.RowHeadersWidth, 0) - 2
            Dim vs As VScrollBar = View.Controls.OfType(Of VScrollBar)().FirstOrDefault()
            If vs IsNot Nothing AndAlso vs.Visible Then avail -= vs.Width
            If vis.Count > 0 AndAlso fit <> AutoFitStyle.None AndAlso avail > 0 Then
                _fitting = True
                Try
                    If fit = AutoFitStyle.ResizeAllColumns Then
                        Dim weights As List(Of Double) = vis.Select(Function(c) CDbl(If(TryCast(c.Tag, UltraGridColumn) IsNot Nothing AndAlso DirectCast(c.Tag, UltraGridColumn).WidthSet, DirectCast(c.Tag, UltraGridColumn).Width, 100))).ToList()
                        Dim total As Double = weights.Sum()
                        For i As Integer = 0 To vis.Count - 1
                            vis(i).Width = Math.Max(vis(i).MinimumWidth, CInt(avail * weights(i) / total))
                        Next
                    Else
                        ' The last column grows into free room but keeps its own width (set, else 100) where there is none.
                        Dim others As Integer = vis.Take(vis.Count - 1).Sum(Function(c) c.Width)
                        Dim lastCol As UltraGridColumn = TryCast(vis(vis.Count - 1).Tag, UltraGridColumn)
                        Dim own As Integer = If(lastCol IsNot Nothing AndAlso lastCol.WidthSet, Clamp(lastCol, lastCol.Width), 100)
                        vis(vis.Count - 1).Width = Math.Max(Math.Max(vis(vis.Count - 1).MinimumWidth, own), avail - others)
                    End If
                Finally
                    _fitting = False
                End Try
            End If
            SyncFilterWidths()
        End Sub

        Private Sub AutoSizeColumns()
            For Each col As UltraGridColumn In _layout.Bands(0).Columns
                If col.AutoSizeMode = ColumnAutoSizeMode.AllRowsInBand Then AutoResizeColumn(col)
            Next
        End Sub

        Friend Sub AutoResizeColumn(col As UltraGridColumn)
            If col.ViewColumn Is Nothing OrElse Not col.ViewColumn.Visible OrElse col.ViewColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill Then Return
            Try
                View.AutoResizeColumn(col.ViewColumn.Index, DataGridViewAutoSizeColumnMode.AllCells)
                col.ViewColumn.Width = Clamp(col, col.ViewColumn.Width)
            Catch ex As Exception
            End Try
        End Sub

        Private Sub ApplyLayout()
            Dim band As UltraGridBand = _layout.Bands(0)
            View.RowHeadersVisible = Allowed(Function(o) o.RowSelectors)
            _filterView.RowHeadersVisible = View.RowHeadersVisible
            View.ColumnHeadersVisible = band.ColHeadersVisible
            Dim sel As SelectType = band.Resolve(Function(o) o.SelectTypeRow, Function(v) v = SelectType.Default)
            View.MultiSelect = sel <> SelectType.Single AndAlso sel <> SelectType.None
            View.SelectionMode = If(EffectiveClick(Nothing) = CellClickAction.RowSelect, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.RowHeaderSelect)
            View.ReadOnly = Not Allowed(Function(o) o.AllowUpdate) OrElse Not ListAllowsEdit()
            Dim ra As Appearance = If(band.Override.RowAppearanceIfSet, _layout.Override.RowAppearanceIfSet)
            Dim rs As New DataGridViewCellStyle()
            GridData.ApplyAppearance(ra, rs, Font)
            View.RowsDefaultCellStyle = rs
            If rs.Font IsNot Nothing Then View.RowTemplate.Height = rs.Font.Height + 8
            Dim filtering As Boolean = Allowed(Function(o) o.AllowRowFiltering) AndAlso
                band.Resolve(Function(o) o.AllowRowFiltering, Function(v) v = DefaultableBoolean.Default) = DefaultableBoolean.True AndAlso
                band.Resolve(Function(o) o.FilterUIType, Function(v) v = FilterUIType.Default) = FilterUIType.FilterRow AndAlso TypeOf _list Is DataView
            _filterView.Visible = filtering
            _filterView.Height = View.RowTemplate.Height + 2
            _footer.Visible = band.Summaries.Count > 0 AndAlso
                band.Resolve(Function(o) o.SummaryDisplayArea, Function(v) v = SummaryDisplayAreas.Default) <> SummaryDisplayAreas.None
            For Each col As UltraGridColumn In band.Columns
                ApplyColumn(col)
            Next
            ApplyAutoFit()
            _footer.Invalidate()
        End Sub

#End Region

#Region "Cells: formatting, parsing, editing"

        Private Function ColumnOf(view As DataGridView, index As Integer) As UltraGridColumn
            If index < 0 OrElse index >= view.Columns.Count Then Return Nothing
            Return TryCast(view.Columns(index).Tag, UltraGridColumn)
        End Function

        Private Sub View_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles View.CellFormatting
            Dim col As UltraGridColumn = ColumnOf(View, e.ColumnIndex)
            If col Is Nothing OrElse e.RowIndex < 0 Then Return
            If Not TypeOf View.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                e.Value = col.FormatValue(e.Value)
                e.FormattingApplied = True
            End If
            Dim row As UltraGridRow = RowAt(e.RowIndex)
            If row Is Nothing Then Return
            GridData.ApplyAppearance(row.AppearanceIfSet, e.CellStyle, Font)
            Dim cell As UltraGridCell = row.Cells(col)
            GridData.ApplyAppearance(cell.AppearanceIfSet, e.CellStyle, Font)
            If cell.ActivationIfSet = Activation.Disabled Then e.CellStyle.ForeColor = SystemColors.GrayText
        End Sub

        Private Sub View_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles View.CellBeginEdit
            Dim row As UltraGridRow = RowAt(e.RowIndex)
            Dim col As UltraGridColumn = ColumnOf(View, e.ColumnIndex)
            If row IsNot Nothing AndAlso col IsNot Nothing AndAlso row.Cells(col).ActivationIfSet <> Activation.AllowEdit Then e.Cancel = True
        End Sub

        Private Sub View_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles View.DataError
            e.ThrowException = False
            If (e.Context And DataGridViewDataErrorContexts.Display) = 0 AndAlso e.Exception IsNot Nothing Then
                MessageBox.Show(Me, "Ungültiger Wert: " & e.Exception.Message, "Eingabe", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Sub

        Private Sub View_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles View.CellValueChanged
            Dim row As UltraGridRow = RowAt(e.RowIndex)
            Dim col As UltraGridColumn = ColumnOf(View, e.ColumnIndex)
            If row Is Nothing OrElse col Is Nothing Then Return
            _pending.Add(GridData.ItemKey(row.ListObject))
            RaiseEvent AfterCellUpdate(Me, New CellEventArgs(row.Cells(col)))
        End Sub

        Private Sub View_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles View.CurrentCellDirtyStateChanged
            If View.IsCurrentCellDirty AndAlso TypeOf View.CurrentCell Is DataGridViewCheckBoxCell Then View.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Friend Sub CellValueSet(cell As UltraGridCell)
            _pending.Add(GridData.ItemKey(cell.Row.ListObject))
            RepaintRow(cell.Row)
            RaiseEvent AfterCellUpdate(Me, New CellEventArgs(cell))
        End Sub

        Friend Sub RepaintRow(row As UltraGridRow)
            Dim i As Integer = IndexOfRow(row)
            If i >= 0 AndAlso i < View.Rows.Count Then View.InvalidateRow(i)
        End Sub

        Friend Function ActivateCell(cell As UltraGridCell) As Boolean
            Dim i As Integer = IndexOfRow(cell.Row)
            Dim dc As DataGridViewColumn = cell.Column.ViewColumn
            If i < 0 OrElse i >= View.Rows.Count OrElse dc Is Nothing OrElse Not dc.Visible Then Return False
            View.CurrentCell = View.Rows(i).Cells(dc.Index)
            Return True
        End Function

        Friend Sub SelectEditText()
            Dim tb As TextBoxBase = TryCast(View.EditingControl, TextBoxBase)
            If tb IsNot Nothing Then tb.SelectAll()
        End Sub

        ''' <summary>Commits the edits of a row to the bound list and raises AfterRowUpdate once.</summary>
        Friend Function CommitRow(row As UltraGridRow) As Boolean
            Dim i As Integer = IndexOfRow(row)
            If View.CurrentCell IsNot Nothing AndAlso View.CurrentCell.RowIndex = i Then View.EndEdit()
            Dim key As Object = GridData.ItemKey(row.ListObject)
            Dim drv As DataRowView = TryCast(row.ListObject, DataRowView)
            Try
                If drv IsNot Nothing Then drv.EndEdit()
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, "Zeile speichern", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End Try
            RaiseRowUpdate(key)
            SyncViewRows()
            Return True
        End Function

        ''' <summary>Rebuilds the shown rows when the DataGridView's rows no longer match the list (Mono adds a committed new row twice).</summary>
        Private Sub SyncViewRows()
            If View.DataSource Is Nothing OrElse View.Rows.Count = _list.Count Then Return
            Dim a As UltraGridRow = _active
            _moving = True
            Try
                Dim cm As CurrencyManager = TryCast(If(View.BindingContext Is Nothing, Nothing, View.BindingContext(_list)), CurrencyManager)
                If cm IsNot Nothing Then cm.Refresh()
                If View.Rows.Count <> _list.Count Then
                    View.DataSource = Nothing
                    View.DataSource = _list
                End If
            Finally
                _moving = False
            End Try
            _active = Nothing
            If a IsNot Nothing AndAlso IndexOfRow(a) >= 0 Then
                _active = a
                Dim i As Integer = IndexOfRow(a)
                Dim dc As DataGridViewColumn = ShownColumns().FirstOrDefault()
                If dc IsNot Nothing AndAlso i < View.Rows.Count Then
                    _moving = True
                    Try
                        View.CurrentCell = View.Rows(i).Cells(dc.Index)
                    Catch ex As InvalidOperationException
                    Finally
                        _moving = False
                    End Try
                End If
            End If
        End Sub

        ''' <summary>Ends editing and commits every changed row (raises AfterRowUpdate for each).</summary>
        Public Sub UpdateData()
            View.EndEdit()
            For Each key As Object In _pending.ToList()
                Dim r As UltraGridRow = Nothing
                If _rowCache.TryGetValue(key, r) Then CommitRow(r) Else _pending.Remove(key)
            Next
        End Sub

        ''' <summary>Commits the rows edited so far (AfterRowUpdate may bind the grid anew), then adds a row to the bound list.</summary>
        Friend Function AddNewRow() As UltraGridRow
            UpdateData()
            If _bindingList Is Nothing OrElse Not _bindingList.AllowNew Then Throw New InvalidOperationException("Die Tabelle erlaubt keine neuen Zeilen.")
            Dim item As Object = _bindingList.AddNew()
            Dim r As UltraGridRow = RowFor(item)
            _pending.Add(GridData.ItemKey(item))
            SetActive(r)
            Return r
        End Function

#End Region

#Region "Active row, selection, scrolling"

        Private _inCellChanged, _blockAuto, _keyMove As Boolean

        Private Sub SetActive(row As UltraGridRow)
            If row IsNot Nothing AndAlso IndexOfRow(row) < 0 Then Return
            Dim changed As Boolean = row IsNot _active
            _active = row
            _blockAuto = row Is Nothing
            _moving = True
            Try
                If row Is Nothing Then
                    ClearViewCurrent()
                Else
                    Dim i As Integer = IndexOfRow(row)
                    Dim dc As DataGridViewColumn = ShownColumns().FirstOrDefault()
                    If i < View.Rows.Count AndAlso dc IsNot Nothing AndAlso (View.CurrentCell Is Nothing OrElse View.CurrentCell.RowIndex <> i) Then
                        Try
                            View.CurrentCell = View.Rows(i).Cells(dc.Index)
                        Catch ex As Exception When TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is ArgumentException
                        End Try
                    End If
                End If
            Finally
                _moving = False
            End Try
            If changed AndAlso row IsNot Nothing Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Leaves the DataGridView without a current cell (later, when it is changing its current cell right now).</summary>
        Private Sub ClearViewCurrent()
            _selOrder.Clear()
            If _inCellChanged Then
                If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf ClearViewCurrentNow))
            Else
                ClearViewCurrentNow()
            End If
        End Sub

        Private Sub ClearViewCurrentNow()
            If _active IsNot Nothing Then Return
            _moving = True
            Try
                View.CurrentCell = Nothing
                View.ClearSelection()
            Catch ex As Exception When TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is NullReferenceException
            Finally
                _moving = False
            End Try
        End Sub

        ''' <summary>A current cell the DataGridView sets by itself (on binding or showing) activates a row, unless the
        ''' program deactivated the row and the user has not clicked or typed in the grid since.</summary>
        Private Sub View_CurrentCellChanged(sender As Object, e As EventArgs) Handles View.CurrentCellChanged
            If _moving Then Return
            Dim r As UltraGridRow = If(View.CurrentCell Is Nothing, Nothing, RowAt(View.CurrentCell.RowIndex))
            If r Is Nothing OrElse r Is _active Then Return
            If _blockAuto AndAlso Control.MouseButtons = MouseButtons.None Then
                If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf ClearViewCurrentNow))
                Return
            End If
            If Control.MouseButtons <> MouseButtons.None OrElse _keyMove Then LeaveRow(_active)
            _active = r
            _inCellChanged = True
            Try
                RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            Finally
                _inCellChanged = False
            End Try
        End Sub

        ''' <summary>Mono writes an edited cell of a row that is not in edit straight into its DataRow, before CellValueChanged:
        ''' the AfterRowUpdate of such a row follows when the user leaves it by mouse or key.</summary>
        Private Sub LeaveRow(row As UltraGridRow)
            Dim drv As DataRowView = If(row Is Nothing, Nothing, TryCast(row.ListObject, DataRowView))
            If drv Is Nothing OrElse drv.IsEdit OrElse drv.IsNew OrElse Not IsHandleCreated OrElse Not _pending.Contains(drv.Row) Then Return
            BeginInvoke(New Action(Of Object)(AddressOf RaiseRowUpdate), drv.Row)
        End Sub

        Private Sub View_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles View.PreviewKeyDown
            _blockAuto = False
            ' Set while the DataGridView handles the key (it moves the current cell on it).
            _keyMove = True
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() _keyMove = False))
        End Sub

        ''' <summary>A grid that loses the focus leaves its row, as the real grid's UpdateMode OnRowChangeOrLostFocus does:
        ''' once the focus has gone on, as AfterRowUpdate may bind the grid anew. A cell still in edit stays so (Mono keeps
        ''' its editor open).</summary>
        Private Sub View_LostFocus(sender As Object, e As EventArgs) Handles View.LostFocus
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() If Not ContainsFocus AndAlso Not IsDisposed AndAlso Not View.IsCurrentCellInEditMode Then UpdateData()))
        End Sub

        Private Sub View_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles View.EditingControlShowing
            RemoveHandler e.Control.PreviewKeyDown, AddressOf View_PreviewKeyDown
            AddHandler e.Control.PreviewKeyDown, AddressOf View_PreviewKeyDown
        End Sub

        Private Sub SyncSelection()
            Dim now As New List(Of UltraGridRow)
            For Each vr As DataGridViewRow In View.SelectedRows
                Dim r As UltraGridRow = RowAt(vr.Index)
                If r IsNot Nothing Then now.Add(r)
            Next
            _selOrder.RemoveAll(Function(r) Not now.Contains(r))
            For Each r As UltraGridRow In now.OrderBy(Function(x) IndexOfRow(x))
                If Not _selOrder.Contains(r) Then _selOrder.Add(r)
            Next
        End Sub

        Private Sub View_SelectionChanged(sender As Object, e As EventArgs) Handles View.SelectionChanged
            SyncSelection()
            RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs(GetType(UltraGridRow)))
        End Sub

        Friend Function IsRowSelected(row As UltraGridRow) As Boolean
            Dim i As Integer = IndexOfRow(row)
            Return i >= 0 AndAlso i < View.Rows.Count AndAlso View.Rows(i).Selected
        End Function

        Friend Sub SelectRow(row As UltraGridRow, value As Boolean)
            Dim i As Integer = IndexOfRow(row)
            If i < 0 OrElse i >= View.Rows.Count Then Return
            If value AndAlso Not View.MultiSelect Then View.ClearSelection()
            View.Rows(i).Selected = value
        End Sub

        Friend Property FirstDisplayedRow As UltraGridRow
            Get
                Return RowAt(View.FirstDisplayedScrollingRowIndex)
            End Get
            Set(value As UltraGridRow)
                Dim i As Integer = IndexOfRow(value)
                If i >= 0 AndAlso i < View.Rows.Count AndAlso View.Rows(i).Visible Then
                    Try
                        View.FirstDisplayedScrollingRowIndex = i
                    Catch ex As InvalidOperationException
                    End Try
                End If
            End Set
        End Property

#End Region

#Region "Actions and deleting"

        ''' <summary>Does what the user could do with keys or buttons: move to rows, edit, commit, delete.</summary>
        Public Function PerformAction(action As UltraGridAction, Optional shiftKeyDown As Boolean = False, Optional ctlKeyDown As Boolean = False) As Boolean
            ' Actions not handled in this Select Case fall through with no target and return
            ' False, so they do nothing in this stub; the real grid carries out many more
            ' UltraGridAction values, such as moving between cells or pages.
            Dim target As UltraGridRow = Nothing
            Dim i As Integer = IndexOfRow(ActiveRow)
            Select Case action
                Case UltraGridAction.FirstRowInBand, UltraGridAction.FirstRowInGrid : target = RowAt(0)
                Case UltraGridAction.LastRowInBand, UltraGridAction.LastRowInGrid : target = RowAt(ListCount - 1)
                Case UltraGridAction.PrevRow : target = If(i > 0, RowAt(i - 1), Nothing)
                Case UltraGridAction.NextRow : target = If(i >= 0, RowAt(i + 1), RowAt(0))
                Case UltraGridAction.EnterEditMode : Return View.BeginEdit(True)
                Case UltraGridAction.ExitEditMode : Return View.EndEdit()
                Case UltraGridAction.CommitRow : Return ActiveRow Is Nothing OrElse CommitRow(ActiveRow)
                Case UltraGridAction.DeleteRows
                    Dim sel As List(Of UltraGridRow) = Selected.Rows.ToList()
                    If sel.Count = 0 AndAlso ActiveRow IsNot Nothing Then sel.Add(ActiveRow)
                    Return DeleteRows(sel, True)
            End Select
            If target Is Nothing Then Return False
            ActiveRow = target
            If shiftKeyDown OrElse ctlKeyDown Then SelectRow(target, True)
            FirstDisplayedRowIfHidden(target)
            Return True
        End Function

        Private Sub FirstDisplayedRowIfHidden(row As UltraGridRow)
            Dim i As Integer = IndexOfRow(row)
            If i >= 0 AndAlso i < View.Rows.Count AndAlso Not View.Rows(i).Displayed Then FirstDisplayedRow = row
        End Sub

        ''' <summary>Deletes rows where the layout and list allow it: BeforeRowsDeleted (cancellable, may ask), delete, AfterRowsDeleted.</summary>
        Friend Function DeleteRows(rows As List(Of UltraGridRow), displayPrompt As Boolean) As Boolean
            If rows.Count = 0 OrElse Not Allowed(Function(o) o.AllowDelete) Then Return False
            Dim dv As DataView = TryCast(_list, DataView)
            If (dv IsNot Nothing AndAlso Not dv.AllowDelete) OrElse (dv Is Nothing AndAlso (_bindingList Is Nothing OrElse Not _bindingList.AllowRemove)) Then Return False
            Dim e As New BeforeRowsDeletedEventArgs(rows.ToArray(), displayPrompt)
            RaiseEvent BeforeRowsDeleted(Me, e)
            If e.Cancel Then Return False
            If e.DisplayPromptMsg AndAlso MessageBox.Show(Me, "Möchten Sie " & rows.Count & " Zeile(n) löschen?", "Löschen",
                                                        MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return False
            View.CancelEdit()
            For Each r As UltraGridRow In rows
                Try
                    Dim drv As DataRowView = TryCast(r.ListObject, DataRowView)
                    If drv IsNot Nothing Then
                        If drv.Row.RowState <> DataRowState.Deleted AndAlso drv.Row.RowState <> DataRowState.Detached Then drv.Delete()
                        If drv.IsNew Then drv.CancelEdit()
                    ElseIf _bindingList IsNot Nothing Then
                        _bindingList.Remove(r.ListObject)
                    End If
                Catch ex As Exception When TypeOf ex Is DataException OrElse TypeOf ex Is IndexOutOfRangeException
                End Try
                Dim key As Object = GridData.ItemKey(r.ListObject)
                _pending.Remove(key)
                _rowCache.Remove(key)
                _selOrder.Remove(r)
                If r Is _active Then _active = Nothing
            Next
            SyncViewRows()
            RaiseEvent AfterRowsDeleted(Me, EventArgs.Empty)
            _footer.Invalidate()
            Return True
        End Function

        Private Sub View_KeyDown(sender As Object, e As KeyEventArgs) Handles View.KeyDown
            OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.Delete AndAlso Not View.IsCurrentCellInEditMode Then
                e.Handled = True
                PerformAction(UltraGridAction.DeleteRows)
            End If
        End Sub

#End Region

#Region "Mouse, sorting"

        Private Sub View_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles View.CellDoubleClick
            Dim r As UltraGridRow = RowAt(e.RowIndex)
            If r IsNot Nothing Then RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(r))
        End Sub

        Private Sub View_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles View.CellClick
            Dim r As UltraGridRow = RowAt(e.RowIndex)
            Dim c As UltraGridColumn = ColumnOf(View, e.ColumnIndex)
            If r IsNot Nothing AndAlso c IsNot Nothing Then RaiseEvent ClickCell(Me, New CellEventArgs(r.Cells(c)))
        End Sub

        Private Function ToGrid(e As MouseEventArgs) As MouseEventArgs
            Dim p As Point = PointToClient(View.PointToScreen(e.Location))
            Return New MouseEventArgs(e.Button, e.Clicks, p.X, p.Y, e.Delta)
        End Function

        Private Sub View_MouseDown(sender As Object, e As MouseEventArgs) Handles View.MouseDown
            OnMouseDown(ToGrid(e))
        End Sub

        Private Sub View_MouseUp(sender As Object, e As MouseEventArgs) Handles View.MouseUp
            OnMouseUp(ToGrid(e))
        End Sub

        Private Sub View_Click(sender As Object, e As EventArgs) Handles View.Click
            OnClick(e)
        End Sub

        Private Sub View_DoubleClick(sender As Object, e As EventArgs) Handles View.DoubleClick
            OnDoubleClick(e)
        End Sub

        Private Sub View_KeyPress(sender As Object, e As KeyPressEventArgs) Handles View.KeyPress
            OnKeyPress(e)
        End Sub

        Private Sub View_KeyUp(sender As Object, e As KeyEventArgs) Handles View.KeyUp
            OnKeyUp(e)
        End Sub

        Private Sub View_Sorted(sender As Object, e As EventArgs) Handles View.Sorted
            Dim band As UltraGridBand = _layout.Bands(0)
            band.SortedColumns.SetSorted(If(View.SortedColumn Is Nothing, Nothing, TryCast(View.SortedColumn.Tag, UltraGridColumn)))
            ' In a grouped grid the rows are sorted within their groups.
            Dim dv As DataView = TryCast(_list, DataView)
            If band.SortedColumns.GroupByKey IsNot Nothing AndAlso dv IsNot Nothing AndAlso Not dv.Sort.StartsWith("[" & band.SortedColumns.GroupByKey & "]") Then dv.Sort = "[" & band.SortedColumns.GroupByKey & "], " & dv.Sort
            MarkGroups()
            RaiseEvent AfterSortChange(Me, New BandEventArgs(band))
            _footer.Invalidate()
        End Sub

        Public Shadows Function Focus() As Boolean
            Return View.Focus()
        End Function

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            View.Focus()
        End Sub

#End Region

#Region "Group-by rows (OutlookGroupBy view)"

        Private _groups As New Dictionary(Of Integer, String)

        ''' <summary>Sorts the bound DataView by the column (Nothing: unsorted) and shows the groups anew.</summary>
        Friend Sub SortRows(col As UltraGridColumn, descending As Boolean)
            Dim dv As DataView = TryCast(_list, DataView)
            ' Sorting here sets the Sort of the bound DataView itself, so every other control
            ' bound to that view sees the new order. The real UltraGrid sorts its own rows and
            ' leaves the order of the data source as it is.
            If dv IsNot Nothing Then dv.Sort = If(col Is Nothing, "", "[" & col.Key & "]" & If(descending, " DESC", ""))
            MarkGroups()
            RaiseEvent AfterSortChange(Me, New BandEventArgs(_layout.Bands(0)))
        End Sub

        ''' <summary>The caption of each group by the index of its first row, such as "Konto: 8400 Erlöse (2 Elemente)".</summary>
        Friend Function GroupCaptions() As Dictionary(Of Integer, String)
            Dim result As New Dictionary(Of Integer, String)
            Dim col As UltraGridColumn = _layout.Bands(0).SortedColumns.GroupByColumn
            If col Is Nothing OrElse ListCount = 0 Then Return result
            Dim first As Integer = 0
            Dim firstText As String = col.FormatValue(RowAt(0).Cells(col).Value)
            For i As Integer = 1 To ListCount
                Dim text As String = If(i < ListCount, col.FormatValue(RowAt(i).Cells(col).Value), Nothing)
                If text <> firstText OrElse i = ListCount Then
                    result(first) = String.Format("{0}: {1} ({2} {3})", col.Header.Caption, firstText, i - first, If(i - first = 1, "Element", "Elemente"))
                    first = i : firstText = text
                End If
            Next
            Return result
        End Function

        ''' <summary>Gives the first row of each group room above its cells for the group caption.</summary>
        Private Sub MarkGroups()
            Dim had As Boolean = _groups.Count > 0
            _groups = GroupCaptions()
            If Not had AndAlso _groups.Count = 0 Then Return
            For Each r As DataGridViewRow In View.Rows
                Dim top As Integer = If(_groups.ContainsKey(r.Index), View.RowTemplate.Height, 0)
                r.DefaultCellStyle.Padding = New Padding(0, top, 0, 0)
                r.Height = View.RowTemplate.Height + top
            Next
        End Sub

        Private Sub View_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles View.DataBindingComplete
            MarkGroups()
        End Sub

        ''' <summary>Mono draws a cell's text in the middle of the row, padding or not: the first row of a group draws its
        ''' texts below the room of the caption itself.</summary>
        Private Sub View_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles View.CellPainting
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Not _groups.ContainsKey(e.RowIndex) Then Return
            e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.ContentForeground)
            Dim top As Integer = View.RowTemplate.Height
            Dim area As New Rectangle(e.CellBounds.X + 2, e.CellBounds.Y + top, e.CellBounds.Width - 4, e.CellBounds.Height - top)
            Dim selected As Boolean = (e.State And DataGridViewElementStates.Selected) <> 0
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                If(e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight, TextFormatFlags.Right, If(e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left))
            TextRenderer.DrawText(e.Graphics, Convert.ToString(e.FormattedValue), e.CellStyle.Font, area, If(selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor), flags)
            e.Handled = True
        End Sub

        Private Sub View_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles View.RowPostPaint
            Dim caption As String = Nothing
            If Not _groups.TryGetValue(e.RowIndex, caption) Then Return
            Dim area As New Rectangle(e.RowBounds.X, e.RowBounds.Y, e.RowBounds.Width, View.RowTemplate.Height)
            e.Graphics.FillRectangle(SystemBrushes.Control, area)
            TextRenderer.DrawText(e.Graphics, caption, View.Font, area, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub

        ''' <summary>In the OutlookGroupBy view the header's context menu groups the rows by the column or ends the grouping.</summary>
        Private Sub View_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles View.ColumnHeaderMouseClick
            Dim col As UltraGridColumn = ColumnOf(View, e.ColumnIndex)
            ' In this stub, grouping works only through this right-click menu and only by one
            ' column, and it shows as a caption strip drawn above the first row of each run of
            ' equal values. The real OutlookGroupBy view has a group-by box that headers are
            ' dragged into, nests groups for several columns and lets groups collapse.
            If e.Button <> MouseButtons.Right OrElse col Is Nothing OrElse _layout.ViewStyleBand <> ViewStyleBand.OutlookGroupBy Then Return
            Dim sorted As SortedColumnsCollection = _layout.Bands(0).SortedColumns
            Dim menu As New ContextMenuStrip
            menu.Items.Add("Nach '" & col.Header.Caption & "' gruppieren", Nothing, Sub() sorted.Add(col, False, True))
            menu.Items.Add("Gruppierung aufheben", Nothing, Sub() sorted.Clear()).Enabled = sorted.GroupByKey IsNot Nothing
            menu.Show(View, View.PointToClient(Cursor.Position))
        End Sub

#End Region

#Region "Horizontal scrolling"

        ' Mono's DataGridView counts hidden columns when it scrolls sideways and stops short of the last columns. After it
        ' has scrolled or moved, the grid shows the columns from the one at the scroll bar's position, as far as the last
        ' column, and the column of a current cell the user moved to by key.
        Private Shared ReadOnly FirstColumnField As Reflection.FieldInfo = GetType(DataGridView).GetField("first_col_index", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Private WithEvents _hScroll As HScrollBar
        Private _showQueued, _showCurrent As Boolean

        Private Sub View_CurrentCellShown(sender As Object, e As EventArgs) Handles View.CurrentCellChanged
            _showCurrent = _showCurrent OrElse _keyMove
            QueueShowColumns(sender, e)
        End Sub

        Private Sub QueueShowColumns(sender As Object, e As EventArgs) Handles _hScroll.ValueChanged, View.SizeChanged, View.DataBindingComplete, View.ColumnWidthChanged
            If FirstColumnField Is Nothing OrElse _showQueued OrElse Not IsHandleCreated Then Return
            _showQueued = True
            BeginInvoke(New MethodInvoker(AddressOf ShowColumns))
        End Sub

        Private Sub ShowColumns()
            _showQueued = False
            Dim cols As List(Of DataGridViewColumn) = ShownColumns()
            If cols.Count = 0 Then Return
            Dim room As Integer = View.ClientSize.Width - If(View.RowHeadersVisible, View.RowHeadersWidth, 0)
            Dim vs As VScrollBar = View.Controls.OfType(Of VScrollBar)().FirstOrDefault()
            If vs IsNot Nothing AndAlso vs.Visible Then room -= vs.Width
            ' The first column from which on the rest fits, the column at the scroll position, then the current cell's.
            Dim last As Integer = cols.Count - 1, width As Integer = cols(last).Width
            While last > 0 AndAlso width + cols(last - 1).Width <= room
                last -= 1 : width += cols(last).Width
            End While
            Dim first As Integer = 0, x As Integer = 0
            While first < last AndAlso _hScroll.Visible AndAlso _hScroll.Value >= x + cols(first).Width
                x += cols(first).Width : first += 1
            End While
            Dim cur As Integer = If(View.CurrentCell Is Nothing OrElse Not _showCurrent, -1, cols.IndexOf(View.Columns(View.CurrentCell.ColumnIndex)))
            _showCurrent = False
            If cur >= 0 AndAlso cur < first Then first = cur
            While cur > first AndAlso cols.Skip(first).Take(cur - first + 1).Sum(Function(c) c.Width) > room
                first += 1
            End While
            Dim index As Integer = If(first = 0, 0, cols(first).DisplayIndex)
            For Each g As DataGridView In {View, _filterView}
                If CInt(FirstColumnField.GetValue(g)) <> index Then FirstColumnField.SetValue(g, index) : g.Invalidate()
            Next
            _footer.Invalidate()
            Dim start As Integer = cols.Take(first).Sum(Function(c) c.Width)
            If _hScroll.Visible AndAlso _hScroll.Value <> start AndAlso start <= _hScroll.Maximum Then _hScroll.Value = start
        End Sub

#End Region

#Region "Filter row"

        Private Sub FilterView_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles _filterView.CellEndEdit
            ApplyFilter(ColumnOf(_filterView, e.ColumnIndex))
        End Sub

        Private Sub FilterView_KeyDown(sender As Object, e As KeyEventArgs) Handles _filterView.KeyDown
            If e.KeyCode = Keys.Delete AndAlso _filterView.CurrentCell IsNot Nothing Then
                _filterView.CurrentCell.Value = Nothing
                ApplyFilter(ColumnOf(_filterView, _filterView.CurrentCell.ColumnIndex))
            End If
        End Sub

        ''' <summary>Filters the rows by what the filter row holds (text: contains/starts with/equals, numbers and dates: equals).</summary>
        Private Sub ApplyFilter(changed As UltraGridColumn)
            Dim dv As DataView = TryCast(_list, DataView)
            If dv Is Nothing OrElse _filterView.Rows.Count = 0 Then Return
            Dim parts As New List(Of String)
            If Not String.IsNullOrEmpty(_baseFilter) Then parts.Add("(" & _baseFilter & ")")
            For Each fc As DataGridViewColumn In _filterView.Columns
                Dim col As UltraGridColumn = TryCast(fc.Tag, UltraGridColumn)
                Dim text As String = Convert.ToString(_filterView.Rows(0).Cells(fc.Index).Value).Trim()
                If col Is Nothing OrElse text = "" Then Continue For
                Dim cond As String = FilterCondition(col, text)
                If cond IsNot Nothing Then parts.Add(cond)
            Next
            Dim f As String = String.Join(" AND ", parts)
            If f = If(dv.RowFilter, "") Then Return
            Try
                ' The filter row's conditions go into the bound DataView's RowFilter, so
                ' filtered-out rows leave the list for anything else bound to that view (Unbind
                ' puts the base filter back). The real grid keeps such rows in its own rows and
                ' only hides them.
                dv.RowFilter = f
            Catch ex As Exception When TypeOf ex Is EvaluateException OrElse TypeOf ex Is SyntaxErrorException
                Return
            End Try
            RaiseEvent AfterRowFilterChanged(Me, New AfterRowFilterChangedEventArgs(changed, Rows))
            _footer.Invalidate()
        End Sub

        Private Shared Function FilterCondition(col As UltraGridColumn, text As String) As String
            Dim name As String = "[" & col.Key.Replace("]", "\]") & "]"
            Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            If col.Lookup IsNot Nothing Then
                Dim vals As List(Of Object) = GridData.LookupValuesContaining(col.Lookup, text)
                If vals.Count = 0 Then Return "1=0"
                Return name & " IN (" & String.Join(",", vals.Select(Function(v) Literal(v))) & ")"
            End If
            If col.DataType Is GetType(String) Then
                Dim esc As String = text.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]")
                ' Only string columns get a choice of operator, and that choice comes from the
                ' column's default setting, not from the user: equals, starts with, or contains
                ' for anything else. Other types are compared for equality only, and a date
                ' matches its whole day. The real filter row lets the user pick the operator in
                ' each filter cell.
                Select Case col.FilterOperatorDefaultValue
                    Case FilterOperatorDefaultValue.Equals : Return name & " = '" & text.Replace("'", "''") & "'"
                    Case FilterOperatorDefaultValue.StartsWith : Return name & " LIKE '" & esc & "*'"
                    Case Else : Return name & " LIKE '*" & esc & "*'"
                End Select
            End If
            Try
                Dim v As Object = GridData.ParseText(text, col.DataType)
                If TypeOf v Is Date Then
                    Dim d As Date = CDate(v).Date
                    Return "(" & name & " >= #" & d.ToString("MM/dd/yyyy", inv) & "# AND " & name & " < #" & d.AddDays(1).ToString("MM/dd/yyyy", inv) & "#)"
                End If
                Return name & " = " & Literal(v)
            Catch ex As Exception
                Return "1=0"
            End Try
        End Function

        Private Shared Function Literal(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return "NULL"
            If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
            If TypeOf v Is Boolean Then Return If(CBool(v), "true", "false")
            If TypeOf v Is Date Then Return "#" & CDate(v).ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#"
            Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Sub SyncFilterWidths()
            If Not _filterView.Visible Then Return
            For Each dc As DataGridViewColumn In View.Columns
                If _filterView.Columns.Contains(dc.Name) Then
                    Dim fc As DataGridViewColumn = _filterView.Columns(dc.Name)
                    If fc.Width <> dc.Width Then fc.Width = dc.Width
                End If
            Next
            _filterView.RowHeadersWidth = View.RowHeadersWidth
            Try
                _filterView.HorizontalScrollingOffset = View.HorizontalScrollingOffset
            Catch ex As Exception
            End Try
        End Sub

        Private Sub View_LayoutChanges(sender As Object, e As EventArgs) Handles View.Scroll, View.ColumnWidthChanged, View.ColumnDisplayIndexChanged, View.SizeChanged
            If Not _fitting AndAlso TypeOf e IsNot ScrollEventArgs Then ApplyAutoFit()
            If _filterView.Visible Then SyncFilterWidths()
            _footer.Invalidate()
        End Sub

#End Region

#Region "Summary footer"

        Private Sub Footer_Paint(sender As Object, e As PaintEventArgs) Handles _footer.Paint
            Dim band As UltraGridBand = _layout.Bands(0)
            For Each s As SummarySettings In band.Summaries
                Dim col As UltraGridColumn = s.SourceColumn
                If col Is Nothing OrElse col.ViewColumn Is Nothing OrElse Not col.ViewColumn.Visible Then Continue For
                Dim rc As Rectangle = View.GetColumnDisplayRectangle(col.ViewColumn.Index, False)
                If rc.Width <= 0 Then Continue For
                Dim st As New DataGridViewCellStyle()
                GridData.ApplyAppearance(s.Appearance, st, Font)
                Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
                If st.Alignment = DataGridViewContentAlignment.MiddleRight OrElse s.SummaryPosition = SummaryPosition.Right Then flags = flags Or TextFormatFlags.Right
                If st.Alignment = DataGridViewContentAlignment.MiddleCenter OrElse s.SummaryPosition = SummaryPosition.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
                Dim f As Font = If(st.Font, New Font(Font, FontStyle.Bold))
                TextRenderer.DrawText(e.Graphics, s.SummaryText, f, New Rectangle(rc.X + 2, 0, rc.Width - 4, _footer.Height), If(st.ForeColor.IsEmpty, ForeColor, st.ForeColor), flags)
            Next
        End Sub

#End Region

#Region "ISupportInitialize"

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            If _dataSource IsNot Nothing Then Bind()
        End Sub

#End Region

    End Class

End Namespace
