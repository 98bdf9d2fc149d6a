' Stand-in for Infragistics.Win.UltraWinEditors (stubs/Infragistics): UltraCheckEditor on CheckBox, UltraOptionSet
' (a radio button per item, Value = the checked item's DataValue), UltraComboEditor on ComboBox (Items and Value),
' UltraTrackBar on TrackBar and UltraPictureBox on PictureBox.
Namespace Infragistics.Win.UltraWinEditors

    Public Enum TrackBarViewStyle
        [Default] = 0
        Standard = 1
        Office2007 = 2
        Theme = 3
    End Enum

    ''' <summary>A check box that shows its Appearance.</summary>
    Public Class UltraCheckEditor
        Inherits CheckBox
        Implements ISupportInitialize

        Private ReadOnly _appearance As New AppearanceSlot(AddressOf UpdateLook)

        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(value As Appearance)
                _appearance.Value = value
            End Set
        End Property
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                SafeBackColor(Me, value)
            End Set
        End Property
        ''' <summary>
        ''' GlyphInfo is only stored in this stub: the box keeps the standard Windows Forms check
        ''' glyph, while Infragistics draws the check from the glyphs it names.
        ''' </summary>
        Public Property GlyphInfo As GlyphInfoBase
        ''' <summary>
        ''' UseAppStyling and UseOsThemes are only stored in this stub and never change how the
        ''' control is drawn; in Infragistics they choose between application styling and the
        ''' operating-system theme.
        ''' </summary>
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean

        Private Sub UpdateLook()
            Dim app As Appearance = _appearance.Peek
            ApplyColors(Me, app)
            If app IsNot Nothing AndAlso app.TextHAlign <> HAlign.Default Then TextAlign = ControlLook.TextAlign(app, HAlign.Left, VAlign.Middle)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A set of radio buttons, one per item of Items, one below the other; Value is the DataValue of the
    ''' checked item (Nothing when none), CheckedIndex its index; ValueChanged tells of a change.</summary>
    Public Class UltraOptionSet
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _appearance As New AppearanceSlot(AddressOf UpdateLook)
        Private WithEvents _items As New ValueListItemsCollection
        Private _checked As ValueListItem
        Private _spacing As Integer
        Private _borderStyle As UIElementBorderStyle
        Private _initializing As Boolean
        Private _building As Boolean

        Public Event ValueChanged As EventHandler

        Public ReadOnly Property Items As ValueListItemsCollection
            Get
                Return _items
            End Get
        End Property
        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(value As Appearance)
                _appearance.Value = value
            End Set
        End Property
        Public Property ItemSpacingVertical As Integer
            Get
                Return _spacing
            End Get
            Set(value As Integer)
                _spacing = value
                PerformLayout()
            End Set
        End Property
        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return _borderStyle
            End Get
            Set(value As UIElementBorderStyle)
                _borderStyle = value
                MyBase.BorderStyle = If(value = UIElementBorderStyle.None OrElse value = UIElementBorderStyle.Default, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                SafeBackColor(Me, value)
            End Set
        End Property
        ''' <summary>
        ''' GlyphInfo is only stored here as well: the radio buttons keep their standard glyphs,
        ''' unlike Infragistics, which draws the option glyphs from it.
        ''' </summary>
        Public Property GlyphInfo As GlyphInfoBase
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean

        ''' <summary>Index of the checked item, -1 when none.</summary>
        Public Property CheckedIndex As Integer
            Get
                Return If(_checked Is Nothing, -1, _items.IndexOf(_checked))
            End Get
            Set(value As Integer)
                SetChecked(If(value >= 0 AndAlso value < _items.Count, _items(value), Nothing))
            End Set
        End Property
        Public Property CheckedItem As ValueListItem
            Get
                Return _checked
            End Get
            Set(value As ValueListItem)
                SetChecked(value)
            End Set
        End Property
        ''' <summary>DataValue of the checked item; setting it checks the first item with that value (none if no item has it).</summary>
        Public Property Value As Object
            Get
                Return If(_checked Is Nothing, Nothing, _checked.DataValue)
            End Get
            Set(v As Object)
                Dim i As Integer = _items.IndexOfValue(v)
                SetChecked(If(i >= 0, _items(i), Nothing))
            End Set
        End Property
        ''' <summary>Display text of the checked item; setting it checks the item with that text.</summary>
        Public Overrides Property Text As String
            Get
                Return If(_checked Is Nothing, "", _checked.ToString())
            End Get
            Set(value As String)
                For Each item As ValueListItem In _items
                    If item.ToString() = value Then SetChecked(item) : Return
                Next
            End Set
        End Property

        Private Sub SetChecked(item As ValueListItem)
            If item Is _checked Then Return
            _checked = item
            For Each rb As RadioButton In Controls.OfType(Of RadioButton)()
                rb.Checked = rb.Tag Is item
            Next
            If Not _initializing Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Items_Changed(sender As Object, e As EventArgs) Handles _items.Changed
            If Not _items.Contains(_checked) Then _checked = Nothing
            If Not _initializing Then BuildButtons()
        End Sub

        ''' <summary>
        ''' This stub shows the items as child RadioButton controls. Infragistics draws the items of
        ''' its option set itself, so code that looks for them among Controls finds them only here.
        ''' </summary>
        Private Sub BuildButtons()
            _building = True
            SuspendLayout()
            Try
                For Each c As Control In Controls.OfType(Of RadioButton)().ToList()
                    Controls.Remove(c)
                    c.Dispose()
                Next
                For Each item As ValueListItem In _items
                    Dim rb As New RadioButton With {.Text = item.ToString(), .Tag = item, .Checked = item Is _checked,
                        .TabStop = TabStop, .BackColor = Color.Transparent}
                    AddHandler rb.CheckedChanged, AddressOf Radio_CheckedChanged
                    Controls.Add(rb)
                Next
            Finally
                _building = False
                ResumeLayout(True)
            End Try
            UpdateLook()
        End Sub

        Private Sub Radio_CheckedChanged(sender As Object, e As EventArgs)
            Dim rb As RadioButton = DirectCast(sender, RadioButton)
            If _building OrElse Not rb.Checked Then Return
            SetChecked(DirectCast(rb.Tag, ValueListItem))
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim y As Integer = 2
            For Each rb As RadioButton In Controls.OfType(Of RadioButton)()
                ' A line of text high (Mono's own size for a radio button is twice that).
                rb.Bounds = New Rectangle(2, y, rb.GetPreferredSize(Size.Empty).Width, rb.Font.Height + 4)
                y += rb.Height + _spacing
            Next
        End Sub

        Private Sub UpdateLook()
            Dim app As Appearance = _appearance.Peek
            ApplyColors(Me, app)
            For Each rb As RadioButton In Controls.OfType(Of RadioButton)()
                rb.ForeColor = ForeColor
                rb.Font = Font
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            BuildButtons()
        End Sub
    End Class

    ''' <summary>A combo box over a ValueListItemsCollection: it lists the items' display texts; Value is the DataValue
    ''' of the selected item, or the typed text when no item is selected (Nothing when empty).</summary>
    Public Class UltraComboEditor
        Inherits ComboBox
        Implements ISupportInitialize

        Private _transparentBack As Boolean

        ''' <summary>A transparent back colour shows the colour of the parent (Windows Forms cannot show this control transparent).</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                _transparentBack = Not value.IsEmpty AndAlso value.A < 255
                MyBase.BackColor = If(_transparentBack, OpaqueParentColor(Me), value)
            End Set
        End Property

        Protected Overrides Sub OnParentBackColorChanged(e As EventArgs)
            MyBase.OnParentBackColorChanged(e)
            If _transparentBack Then MyBase.BackColor = OpaqueParentColor(Me)
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If _transparentBack Then MyBase.BackColor = OpaqueParentColor(Me)
        End Sub

        Private ReadOnly _appearance As New AppearanceSlot(AddressOf UpdateLook)
        Private WithEvents _items As New ValueListItemsCollection
        Private _dropDownStyle As DropDownStyle
        Private _lastValue As Object
        Private _initializing As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            MyBase.DropDownStyle = ComboBoxStyle.DropDown
        End Sub

        Public Shadows ReadOnly Property Items As ValueListItemsCollection
            Get
                Return _items
            End Get
        End Property
        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(value As Appearance)
                _appearance.Value = value
            End Set
        End Property
        Public Shadows Property DropDownStyle As DropDownStyle
            Get
                Return _dropDownStyle
            End Get
            Set(value As DropDownStyle)
                _dropDownStyle = value
                MyBase.DropDownStyle = If(value = DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property
        ''' <summary>
        ''' BorderStyle is only stored in this stub and the combo box keeps its own border, whereas
        ''' Infragistics draws the editor's border in this style.
        ''' </summary>
        Public Property BorderStyle As UIElementBorderStyle
        ''' <summary>
        ''' Nullable is only stored and never checked here, so an empty text still gives a Nothing
        ''' Value. In Infragistics it decides whether the editor may hold a null value.
        ''' </summary>
        Public Property Nullable As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True

        Public Property Value As Object
            Get
                If SelectedIndex >= 0 AndAlso SelectedIndex < _items.Count Then Return _items(SelectedIndex).DataValue
                For Each item As ValueListItem In _items
                    If item.ToString() = Text Then Return item.DataValue
                Next
                Return If(String.IsNullOrEmpty(Text), Nothing, Text)
            End Get
            Set(v As Object)
                Dim i As Integer = _items.IndexOfValue(v)
                If i >= 0 Then
                    SelectedIndex = i
                Else
                    SelectedIndex = -1
                    If MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then Text = If(v Is Nothing OrElse TypeOf v Is DBNull, "", v.ToString())
                End If
                CheckValueChanged()
            End Set
        End Property

        Private Sub CheckValueChanged()
            If _initializing Then Return
            Dim v As Object = Value
            If ValueListItemsCollection.ValuesEqual(v, _lastValue) AndAlso (v Is Nothing) = (_lastValue Is Nothing) Then Return
            _lastValue = v
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            CheckValueChanged()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            CheckValueChanged()
        End Sub

        Private Sub Items_Changed(sender As Object, e As EventArgs) Handles _items.Changed
            Dim text As String = Me.Text
            MyBase.Items.Clear()
            MyBase.Items.AddRange(_items.ToArray())
            If text <> "" Then Me.Text = text
        End Sub

        Private Sub UpdateLook()
            ApplyColors(Me, _appearance.Peek)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            _lastValue = Value
        End Sub
    End Class

    ''' <summary>A track bar: MinValue/MaxValue are its range, Value (also ValueObject) its position, kept within the
    ''' range; ValueChanged tells of a change.</summary>
    Public Class UltraTrackBar
        Inherits TrackBar
        Implements ISupportInitialize

        Private _transparentBack As Boolean

        ''' <summary>A transparent back colour shows the colour of the parent (Windows Forms cannot show this control transparent).</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                _transparentBack = Not value.IsEmpty AndAlso value.A < 255
                MyBase.BackColor = If(_transparentBack, OpaqueParentColor(Me), value)
            End Set
        End Property

        Protected Overrides Sub OnParentBackColorChanged(e As EventArgs)
            MyBase.OnParentBackColorChanged(e)
            If _transparentBack Then MyBase.BackColor = OpaqueParentColor(Me)
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If _transparentBack Then MyBase.BackColor = OpaqueParentColor(Me)
        End Sub

        Private ReadOnly _appearance As New AppearanceSlot(AddressOf UpdateLook)
        Private _initializing As Boolean
        Private _pending As Integer?

        Public Sub New()
            TickStyle = TickStyle.None
            AutoSize = False
        End Sub

        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(value As Appearance)
                _appearance.Value = value
            End Set
        End Property
        Public Property MinValue As Integer
            Get
                Return Minimum
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property
        Public Property MaxValue As Integer
            Get
                Return Maximum
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property
        Public Shadows Property Value As Integer
            Get
                Return If(_pending, MyBase.Value)
            End Get
            Set(v As Integer)
                If _initializing Then _pending = v : Return
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, v))
            End Set
        End Property
        Public Property ValueObject As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Value = CInt(v)
            End Set
        End Property
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                SafeBackColor(Me, value)
            End Set
        End Property
        ''' <summary>
        ''' ViewStyle is only stored in this stub: the track bar keeps the standard Windows Forms
        ''' look whatever style is set, while Infragistics draws it in the chosen style.
        ''' </summary>
        Public Property ViewStyle As TrackBarViewStyle
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean

        Private Sub UpdateLook()
            Dim app As Appearance = _appearance.Peek
            If app IsNot Nothing AndAlso Not app.BackColor.IsEmpty Then SafeBackColor(Me, app.BackColor)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            If _pending.HasValue Then
                Dim v As Integer = _pending.Value
                _pending = Nothing
                Value = v
            End If
        End Sub
    End Class

    ''' <summary>A picture box that shows its Image centred, scaled down when larger than the box, over its
    ''' Appearance's back colour.</summary>
    Public Class UltraPictureBox
        Inherits PictureBox

        Private ReadOnly _appearance As New AppearanceSlot(AddressOf UpdateLook)
        Private _borderStyle As UIElementBorderStyle
        Private _padding As Size

        Public Sub New()
            SizeMode = PictureBoxSizeMode.CenterImage
        End Sub

        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(value As Appearance)
                _appearance.Value = value
            End Set
        End Property
        ''' <summary>The picture (an Image; other values show none).</summary>
        Public Shadows Property Image As Object
            Get
                Return MyBase.Image
            End Get
            Set(value As Object)
                MyBase.Image = TryCast(value, Image)
                FitImage()
            End Set
        End Property
        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return _borderStyle
            End Get
            Set(value As UIElementBorderStyle)
                _borderStyle = value
                Invalidate()
            End Set
        End Property
        Public Shadows Property Padding As Size
            Get
                Return _padding
            End Get
            Set(value As Size)
                _padding = value
                MyBase.Padding = New Padding(value.Width, value.Height, value.Width, value.Height)
                FitImage()
            End Set
        End Property
        ''' <summary>
        ''' BorderShadowColor is only stored here; OnPaint draws the border from the Appearance's
        ''' BorderColor alone and never uses this colour.
        ''' </summary>
        Public Property BorderShadowColor As Color
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean

        Private Sub FitImage()
            Dim img As Image = MyBase.Image
            Dim room As Size = Size.Subtract(ClientSize, MyBase.Padding.Size)
            SizeMode = If(img IsNot Nothing AndAlso (img.Width > room.Width OrElse img.Height > room.Height), PictureBoxSizeMode.Zoom, PictureBoxSizeMode.CenterImage)
        End Sub

        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Dim img As Image = MyBase.Image
            If img Is Nothing Then Return MyBase.GetPreferredSize(proposedSize)
            Return Size.Add(img.Size, MyBase.Padding.Size)
        End Function

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            FitImage()
        End Sub

        Protected Overrides Sub OnPaint(pe As PaintEventArgs)
            MyBase.OnPaint(pe)
            Dim app As Appearance = _appearance.Peek
            DrawBorder(pe.Graphics, ClientRectangle, _borderStyle, If(app Is Nothing, Color.Empty, app.BorderColor))
        End Sub

        Private Sub UpdateLook()
            Dim app As Appearance = _appearance.Peek
            ApplyColors(Me, app)
            If app IsNot Nothing AndAlso MyBase.Image Is Nothing AndAlso TypeOf app.Image Is Image Then Image = app.Image
            Invalidate()
        End Sub
    End Class

End Namespace
