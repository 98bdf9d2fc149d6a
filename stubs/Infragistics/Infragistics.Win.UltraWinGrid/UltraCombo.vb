' Stand-in for Infragistics.Win.UltraWinGrid UltraCombo, UltraDropDown and UltraGridRowEditTemplate (stubs/Infragistics):
' UltraCombo is a ComboBox that binds DataSource/ValueMember/DisplayMember, raises InitializeLayout, keeps Value (no row
' chosen until the user or the code chooses one) and shows the visible columns of its layout in the drop-down list;
' UltraDropDown is the invisible list a grid column uses to show texts for values; the row edit template is a panel.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    <DefaultEvent("ValueChanged")>
    Public Class UltraCombo
        Inherits ComboBox
        Implements ISupportInitialize, IGridOwner

        Private ReadOnly _layout As UltraGridLayout
        Private ReadOnly _rowCache As New Dictionary(Of Object, UltraGridRow)
        Private _value As Object = DBNull.Value
        Private _style As UltraComboStyle
        Private _setting As Boolean
        Private _dataSource As Object

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)
        Public Event ValueChanged As EventHandler

        Public Sub New()
            _layout = New UltraGridLayout(Me)
            DrawMode = DrawMode.OwnerDrawFixed
            MyBase.DropDownStyle = ComboBoxStyle.DropDown
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return _layout
            End Get
        End Property
        Public Property AllowNull As DefaultableBoolean
        Public Property DropDownResizeHandleStyle As DropDownResizeHandleStyle
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean

        ''' <summary>Width of the drop-down list; 0 or less means as wide as the combo.</summary>
        Public Shadows Property DropDownWidth As Integer
            Get
                Return _dropDownWidth
            End Get
            Set(value As Integer)
                _dropDownWidth = value
                If value > 0 Then MyBase.DropDownWidth = value
            End Set
        End Property
        Private _dropDownWidth As Integer

        Public Shadows Property DropDownStyle As UltraComboStyle
            Get
                Return _style
            End Get
            Set(value As UltraComboStyle)
                _style = value
                MyBase.DropDownStyle = If(value = UltraComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        ''' <summary>The list to choose from; setting it binds and raises InitializeLayout.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _setting = True
                Try
                    _dataSource = value
                    MyBase.DataSource = If(value Is Nothing, Nothing, New ComboList(Me, value, TryCast(value, IBindingListView)?.Filter))
                Finally
                    _setting = False
                End Try
                _rowCache.Clear()
                Dim list As IList = GridData.ResolveList(value, "")
                _layout.Bands(0).Key = GridData.ListName(list)
                _layout.Bands(0).SyncColumns(GridData.GetProperties(list))
                RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(_layout))
                ShowValue()
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return MyBase.ValueMember
            End Get
            Set(value As String)
                _setting = True
                Try
                    MyBase.ValueMember = value
                Finally
                    _setting = False
                End Try
                ShowValue()
            End Set
        End Property
        Public Shadows Property DisplayMember As String
            Get
                Return MyBase.DisplayMember
            End Get
            Set(value As String)
                _setting = True
                Try
                    MyBase.DisplayMember = value
                Finally
                    _setting = False
                End Try
                ShowValue()
            End Set
        End Property

        ''' <summary>The ValueMember value of the chosen row (the item itself without ValueMember); DBNull when none.</summary>
        Public Property Value As Object
            Get
                If SelectedIndex >= 0 Then Return ItemValue(SelectedItem)
                Return _value
            End Get
            Set(value As Object)
                Dim old As Object = Me.Value
                _value = If(value, DBNull.Value)
                ShowValue()
                If Not GridData.ValuesEqual(old, Me.Value) Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The chosen row, or Nothing.</summary>
        Public ReadOnly Property SelectedRow As UltraGridRow
            Get
                If SelectedIndex < 0 OrElse SelectedItem Is Nothing Then Return Nothing
                Dim key As Object = GridData.ItemKey(SelectedItem)
                Dim r As UltraGridRow = Nothing
                If Not _rowCache.TryGetValue(key, r) Then
                    r = New UltraGridRow(_layout, SelectedItem)
                    _rowCache(key) = r
                End If
                Return r
            End Get
        End Property
        Public ReadOnly Property ActiveRow As UltraGridRow
            Get
                Return SelectedRow
            End Get
        End Property

        Private Function ItemValue(item As Object) As Object
            If String.IsNullOrEmpty(ValueMember) Then Return item
            Return FilterItemOnProperty(item, ValueMember)
        End Function

        ''' <summary>Selects the item that holds the kept value (none when there is none).</summary>
        Private Sub ShowValue()
            _setting = True
            Try
                Dim idx As Integer = -1
                If Not (_value Is Nothing OrElse TypeOf _value Is DBNull) Then
                    For i As Integer = 0 To Items.Count - 1
                        If GridData.ValuesEqual(ItemValue(Items(i)), _value) Then idx = i : Exit For
                    Next
                End If
                SelectedIndex = idx
                If SelectedIndex <> idx Then SelectedIndex = idx ' Mono moves -1 on to the list's position (clamped to the first row)
                If idx < 0 AndAlso MyBase.DropDownStyle = ComboBoxStyle.DropDown Then
                    Text = If(_value Is Nothing OrElse TypeOf _value Is DBNull OrElse DataSource IsNot Nothing, "", _value.ToString())
                End If
            Finally
                _setting = False
            End Try
        End Sub

        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
            _setting = True
            Try
                MyBase.OnBindingContextChanged(e)
            Finally
                _setting = False
            End Try
            ShowValue()
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _setting Then Return
            Dim v As Object = If(SelectedIndex >= 0, ItemValue(SelectedItem), DBNull.Value)
            If GridData.ValuesEqual(v, _value) Then Return
            _value = v
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Typed text that names no item is the value until an item is chosen.</summary>
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _setting OrElse SelectedIndex >= 0 OrElse MyBase.DropDownStyle <> ComboBoxStyle.DropDown Then Return
            Dim v As Object = If(Text = "", DBNull.Value, CObj(Text))
            If GridData.ValuesEqual(v, _value) Then Return
            _value = v
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>A typed text that names an item chooses that item before the Leave event.</summary>
        Protected Overrides Sub OnLeave(e As EventArgs)
            If SelectedIndex < 0 AndAlso Text <> "" Then
                Dim i As Integer = FindStringExact(Text)
                If i >= 0 Then SelectedIndex = i
            End If
            MyBase.OnLeave(e)
        End Sub

        ''' <summary>Draws the visible columns of the layout side by side (the display text in the edit part).</summary>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index < 0 OrElse e.Index >= Items.Count Then Return
            Dim item As Object = Items(e.Index)
            Dim fore As Color = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, ForeColor)
            Dim cols = _layout.Bands(0).Columns.Where(Function(c) Not c.Hidden).ToList()
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            If cols.Count < 2 OrElse (e.State And DrawItemState.ComboBoxEdit) <> 0 Then
                TextRenderer.DrawText(e.Graphics, GetItemText(item), e.Font, e.Bounds, fore, flags)
                Return
            End If
            Dim x As Integer = e.Bounds.X
            For i As Integer = 0 To cols.Count - 1
                Dim c As UltraGridColumn = cols(i)
                Dim w As Integer = If(i = cols.Count - 1, e.Bounds.Right - x, If(c.WidthSet, c.Width, 100))
                Dim f As TextFormatFlags = flags
                If c.CellAppearanceIfSet IsNot Nothing AndAlso c.CellAppearanceIfSet.TextHAlign = HAlign.Right Then f = f Or TextFormatFlags.Right
                Dim text As String = c.FormatValue(GridData.GetValue(item, c.Key, c.Descriptor))
                TextRenderer.DrawText(e.Graphics, text, e.Font, New Rectangle(x + 2, e.Bounds.Y, Math.Max(0, w - 6), e.Bounds.Height), fore, f)
                x += w
            Next
        End Sub

        Private Sub OnLayoutChanged() Implements IGridOwner.OnLayoutChanged
            Invalidate()
        End Sub
        Private Sub OnColumnChanged(col As UltraGridColumn) Implements IGridOwner.OnColumnChanged
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>The combo's own view of its list: a change of the list (and the position it brings, the first row)
        ''' chooses nothing; the combo shows its kept value again. The list keeps its filter (Mono's BindingSource clears it).</summary>
        Private Class ComboList
            Inherits BindingSource
            Private ReadOnly _owner As UltraCombo
            Public Sub New(owner As UltraCombo, list As Object, filter As String)
                MyBase.New(list, "")
                Me.Filter = filter
                _owner = owner
            End Sub
            Protected Overrides Sub OnListChanged(e As ListChangedEventArgs)
                If _owner Is Nothing Then MyBase.OnListChanged(e) : Return ' raised by the base constructor already
                _owner._setting = True
                Try
                    MyBase.OnListChanged(e)
                Finally
                    _owner._setting = False
                End Try
                _owner.ShowValue()
            End Sub
        End Class
    End Class

    ''' <summary>A list of values with texts that a grid column shows for its values (EditorComponent).</summary>
    Public Class UltraDropDown
        Inherits Control
        Implements ISupportInitialize, IGridOwner

        Private ReadOnly _layout As UltraGridLayout
        Private _dataSource As Object

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)

        Public Sub New()
            _layout = New UltraGridLayout(Me)
            Visible = False
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return _layout
            End Get
        End Property
        Public Property DataMember As String = ""
        Public Property ValueMember As String = ""
        Public Property DisplayMember As String = ""
        Public Property DropDownWidth As Integer

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Dim list As IList = GridData.ResolveList(value, DataMember)
                _layout.Bands(0).Key = GridData.ListName(list)
                _layout.Bands(0).SyncColumns(GridData.GetProperties(list))
                RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(_layout))
            End Set
        End Property
        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            Me.DataMember = If(dataMember, "")
            Me.DataSource = dataSource
        End Sub

        ''' <summary>The text shown for a value (Nothing when the list has no such value).</summary>
        Public Function GetDisplayText(value As Object) As String
            Return GridData.LookupText(Me, value)
        End Function

        Private Sub OnLayoutChanged() Implements IGridOwner.OnLayoutChanged
        End Sub
        Private Sub OnColumnChanged(col As UltraGridColumn) Implements IGridOwner.OnColumnChanged
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel holding the editors of a row edit dialog: ShowEditTemplate shows it in a modal dialog, Close ends that.</summary>
    Public Class UltraGridRowEditTemplate
        Inherits Panel
        Implements ISupportInitialize

        Private _dialog As Form
        Private _row As UltraGridRow

        Public Property Appearance As Appearance
        Public ReadOnly Property DialogSettings As New RowEditTemplateDialogSettings
        ''' <summary>The row being edited while the dialog is open.</summary>
        Public ReadOnly Property Row As UltraGridRow
            Get
                Return _row
            End Get
        End Property
        Public ReadOnly Property IsShown As Boolean
            Get
                Return _dialog IsNot Nothing
            End Get
        End Property

        ''' <summary>Shows the template in a modal dialog over the owner's form until Close is called or the dialog is closed.</summary>
        Friend Sub ShowFor(row As UltraGridRow, owner As Control)
            If _dialog IsNot Nothing Then Return
            Dim oldParent As Control = Parent, oldDock As DockStyle = Dock, oldLoc As Point = Location, oldVisible As Boolean = Visible
            Dim sz As Size = Size
            _row = row
            _dialog = New Form With {.Text = If(DialogSettings.Caption, ""), .FormBorderStyle = DialogSettings.FormBorderStyle,
                .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False, .MinimizeBox = False, .MaximizeBox = False,
                .KeyPreview = True}
            _dialog.ClientSize = sz
            AddHandler _dialog.KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then Close()
            Try
                _dialog.Controls.Add(Me)
                Dock = DockStyle.Fill
                Visible = True
                _dialog.ShowDialog(If(owner Is Nothing, Nothing, owner.FindForm()))
            Finally
                If _dialog IsNot Nothing Then _dialog.Controls.Remove(Me)
                Dock = oldDock : Location = oldLoc : Size = sz : Visible = oldVisible
                If oldParent IsNot Nothing Then oldParent.Controls.Add(Me)
                If _dialog IsNot Nothing Then _dialog.Dispose()
                _dialog = Nothing
                _row = Nothing
            End Try
        End Sub

        ''' <summary>Closes the dialog showing the template.</summary>
        Public Sub Close()
            If _dialog IsNot Nothing Then _dialog.Close()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Caption and border of the row edit dialog (kept only).</summary>
    Public Class RowEditTemplateDialogSettings
        Public Property Caption As String
        Public Property FormBorderStyle As FormBorderStyle = FormBorderStyle.FixedDialog
    End Class

    ''' <summary>Resource strings of the grid that the program customises.</summary>
    Public NotInheritable Class Resources
        Private Sub New()
        End Sub
        Public Shared ReadOnly Property Customizer As New Infragistics.Shared.ResourceCustomizer
    End Class

End Namespace
