' Stand-in for Infragistics.Win.Misc (stubs/Infragistics): UltraButton and UltraDropDownButton on Button, showing
' their Appearance (colours, font, image, alignment) and opening the popup of their PopupItemProvider;
' UltraDesktopAlert (kept only) and Misc.Resources.Customizer.
Imports Infragistics.Win

Namespace Infragistics.Win

    ''' <summary>Stand-in plumbing: a component that shows the popup a drop-down button names by PopupItemKey
    ''' (UltraPopupControlContainer: its PopupControl, key ignored; UltraToolbarsManager: the popup menu tool of that key).</summary>
    Public Interface IPopupItemProvider
        Sub ShowPopupItem(key As String, owner As Control, screenLocation As Point)
        Sub ClosePopupItem(key As String)
    End Interface

End Namespace

Namespace Infragistics.Win.Misc

    Public Enum SplitButtonDisplayStyle
        DropDownButtonOnRight = 0
        DropDownButtonOnly = 1
    End Enum

    ''' <summary>Resource strings of Infragistics.Win.Misc that the program customises.</summary>
    Public NotInheritable Class Resources
        Private Sub New()
        End Sub
        Public Shared ReadOnly Property Customizer As New Infragistics.Shared.ResourceCustomizer
    End Class

    ''' <summary>Desktop alert window; the program only creates it.</summary>
    Public Class UltraDesktopAlert
        Inherits Component
        ''' <summary>
        ''' This alert only joins its container and never shows anything. The Infragistics
        ''' UltraDesktopAlert displays alert windows when it is shown.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

    ''' <summary>A push button that shows its Appearance, HotTrackAppearance and PressedAppearance.</summary>
    Public Class UltraButton
        Inherits Button

        Private ReadOnly _appearance As New AppearanceSlot(AddressOf UpdateLook)
        Private ReadOnly _hotTrack As New AppearanceSlot(AddressOf UpdateLook)
        Private ReadOnly _pressed As New AppearanceSlot(AddressOf UpdateLook)
        Private _buttonStyle As UIElementButtonStyle
        Private _imageList As ImageList
        Private _imageSize As Size
        Private _padding As Size
        Private _acceptsFocus As Boolean = True
        Private _savedFore As Color = Color.Empty
        Private _hot As Boolean

        Public Sub New()
            AutoSizeMode = AutoSizeMode.GrowAndShrink
        End Sub

        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(value As Appearance)
                _appearance.Value = value
            End Set
        End Property
        Public Property HotTrackAppearance As Appearance
            Get
                Return _hotTrack.Value
            End Get
            Set(value As Appearance)
                _hotTrack.Value = value
            End Set
        End Property
        Public Property PressedAppearance As Appearance
            Get
                Return _pressed.Value
            End Get
            Set(value As Appearance)
                _pressed.Value = value
            End Set
        End Property
        Public Property ButtonStyle As UIElementButtonStyle
            Get
                Return _buttonStyle
            End Get
            Set(value As UIElementButtonStyle)
                _buttonStyle = value
                UpdateLook()
            End Set
        End Property
        Public Shadows Property ImageList As ImageList
            Get
                Return _imageList
            End Get
            Set(value As ImageList)
                _imageList = value
                UpdateLook()
            End Set
        End Property
        Public Property ImageSize As Size
            Get
                Return _imageSize
            End Get
            Set(value As Size)
                _imageSize = value
                UpdateLook()
            End Set
        End Property
        ''' <summary>Space around the content, the same on left/right (Width) and top/bottom (Height).</summary>
        Public Shadows Property Padding As Size
            Get
                Return _padding
            End Get
            Set(value As Size)
                _padding = value
                MyBase.Padding = New Padding(value.Width, value.Height, value.Width, value.Height)
            End Set
        End Property
        Public Property AcceptsFocus As Boolean
            Get
                Return _acceptsFocus
            End Get
            Set(value As Boolean)
                _acceptsFocus = value
                SetStyle(ControlStyles.Selectable, value)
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
        ''' ShowOutline, StyleSetName, UseAppStyling, UseHotTracking, UseOsThemes and WrapText are
        ''' only stored in this stub. In Infragistics they change how the button is drawn. Here the
        ''' hot-track colours apply whatever UseHotTracking says.
        ''' </summary>
        Public Property ShowFocusRect As Boolean = True
        Public Property ShowOutline As Boolean = True
        Public Property StyleSetName As String
        Public Property UseAppStyling As Boolean = True
        Public Property UseHotTracking As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property WrapText As Boolean = True

        Protected Overrides ReadOnly Property ShowFocusCues As Boolean
            Get
                Return ShowFocusRect AndAlso MyBase.ShowFocusCues
            End Get
        End Property

        Private Sub UpdateLook()
            ButtonLook.Apply(Me, _appearance.Peek, _hotTrack.Peek, _pressed.Peek, _buttonStyle, _imageList, _imageSize)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            UpdateLook()
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            MyBase.OnMouseEnter(e)
            ButtonLook.HotEnter(Me, _hotTrack.Peek, _hot, _savedFore)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            ButtonLook.HotLeave(Me, _hot, _savedFore)
        End Sub
    End Class

    ''' <summary>A button that opens the popup of its PopupItemProvider (a popup container, or a toolbars manager's
    ''' popup tool) under itself; with DropDownButtonOnRight only its arrow part opens it, the rest clicks.</summary>
    Public Class UltraDropDownButton
        Inherits Button

        Private Const ArrowWidth As Integer = 16
        Private ReadOnly _appearance As New AppearanceSlot(AddressOf UpdateLook)
        Private ReadOnly _hotTrack As New AppearanceSlot(AddressOf UpdateLook)
        Private ReadOnly _pressed As New AppearanceSlot(AddressOf UpdateLook)
        Private _buttonStyle As UIElementButtonStyle
        Private _imageSize As Size
        Private _padding As Size
        Private _acceptsFocus As Boolean = True
        Private _style As SplitButtonDisplayStyle
        Private _savedFore As Color = Color.Empty
        Private _hot As Boolean
        Private _arrowClicked As Boolean

        ''' <summary>Raised before the popup opens; Cancel keeps it closed.</summary>
        Public Event DroppingDown As CancelEventHandler

        Public Sub New()
            AutoSizeMode = AutoSizeMode.GrowAndShrink
            UpdatePadding()
        End Sub

        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(value As Appearance)
                _appearance.Value = value
            End Set
        End Property
        Public Property HotTrackAppearance As Appearance
            Get
                Return _hotTrack.Value
            End Get
            Set(value As Appearance)
                _hotTrack.Value = value
            End Set
        End Property
        Public Property PressedAppearance As Appearance
            Get
                Return _pressed.Value
            End Get
            Set(value As Appearance)
                _pressed.Value = value
            End Set
        End Property
        Public Property ButtonStyle As UIElementButtonStyle
            Get
                Return _buttonStyle
            End Get
            Set(value As UIElementButtonStyle)
                _buttonStyle = value
                UpdateLook()
            End Set
        End Property
        Public Property ImageSize As Size
            Get
                Return _imageSize
            End Get
            Set(value As Size)
                _imageSize = value
                UpdateLook()
            End Set
        End Property
        Public Shadows Property Padding As Size
            Get
                Return _padding
            End Get
            Set(value As Size)
                _padding = value
                UpdatePadding()
            End Set
        End Property
        Public Property AcceptsFocus As Boolean
            Get
                Return _acceptsFocus
            End Get
            Set(value As Boolean)
                _acceptsFocus = value
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property
        Public Property Style As SplitButtonDisplayStyle
            Get
                Return _style
            End Get
            Set(value As SplitButtonDisplayStyle)
                _style = value
                Invalidate()
            End Set
        End Property
        ''' <summary>What shows the popup: an UltraPopupControlContainer or an UltraToolbarsManager.</summary>
        Public Property PopupItemProvider As IPopupItemProvider
        ''' <summary>The key of the popup item at the provider.</summary>
        Public Property PopupItemKey As String
        ''' <summary>
        ''' UseAppStyling and UseOsThemes are only stored here. In Infragistics they change how the
        ''' button is drawn.
        ''' </summary>
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean

        ''' <summary>True while the popup is open.</summary>
        Friend Property IsDroppedDown As Boolean

        Private Sub UpdatePadding()
            MyBase.Padding = New Padding(_padding.Width, _padding.Height, _padding.Width + ArrowWidth, _padding.Height)
        End Sub

        Private Sub UpdateLook()
            ButtonLook.Apply(Me, _appearance.Peek, _hotTrack.Peek, _pressed.Peek, _buttonStyle, Nothing, _imageSize)
        End Sub

        ''' <summary>Opens the popup under the button (after DroppingDown).</summary>
        Public Sub DropDown()
            Dim e As New CancelEventArgs
            RaiseEvent DroppingDown(Me, e)
            If e.Cancel Then Return
            If PopupItemProvider Is Nothing Then Return
            PopupItemProvider.ShowPopupItem(PopupItemKey, Me, PointToScreen(New Point(0, Height)))
            IsDroppedDown = True
        End Sub

        ''' <summary>Closes the popup.</summary>
        Public Sub CloseUp()
            If PopupItemProvider IsNot Nothing Then PopupItemProvider.ClosePopupItem(PopupItemKey)
            IsDroppedDown = False
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _arrowClicked = e.X >= Width - ArrowWidth
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If _style = SplitButtonDisplayStyle.DropDownButtonOnly OrElse _arrowClicked Then
                _arrowClicked = False
                DropDown()
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Down AndAlso e.Alt OrElse e.KeyCode = Keys.F4 Then DropDown() : e.Handled = True
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim cx As Integer = Width - ArrowWidth \ 2 - 2
            Dim cy As Integer = Height \ 2
            Dim pts As Point() = {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)}
            Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                e.Graphics.FillPolygon(b, pts)
            End Using
            If _style = SplitButtonDisplayStyle.DropDownButtonOnRight Then
                Using p As New Pen(SystemColors.ControlDark)
                    e.Graphics.DrawLine(p, Width - ArrowWidth - 2, 4, Width - ArrowWidth - 2, Height - 5)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            UpdateLook()
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            MyBase.OnMouseEnter(e)
            ButtonLook.HotEnter(Me, _hotTrack.Peek, _hot, _savedFore)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            ButtonLook.HotLeave(Me, _hot, _savedFore)
        End Sub
    End Class

    ''' <summary>What UltraButton and UltraDropDownButton share: showing the appearances on a Button.</summary>
    Friend Module ButtonLook

        Public Sub Apply(b As Button, app As Appearance, hot As Appearance, pressed As Appearance, style As UIElementButtonStyle, list As ImageList, imageSize As Size)
            ApplyColors(b, app)
            Select Case style
                Case UIElementButtonStyle.Borderless, UIElementButtonStyle.FlatBorderless
                    b.FlatStyle = FlatStyle.Flat
                    ' A button shown by its picture alone keeps an outline, as its picture may be a blank placeholder.
                    b.FlatAppearance.BorderSize = If(String.IsNullOrEmpty(b.Text), 1, 0)
                    b.FlatAppearance.BorderColor = SystemColors.ControlDark
                Case Else
                    If app IsNot Nothing AndAlso Not app.BorderColor.IsEmpty Then
                        b.FlatStyle = FlatStyle.Flat
                        b.FlatAppearance.BorderSize = 1
                    Else
                        b.FlatStyle = FlatStyle.Standard
                    End If
            End Select
            If b.FlatStyle = FlatStyle.Flat Then
                If app IsNot Nothing AndAlso Not app.BorderColor.IsEmpty AndAlso app.BorderColor.A = 255 Then b.FlatAppearance.BorderColor = app.BorderColor
                If hot IsNot Nothing AndAlso Not hot.BackColor.IsEmpty AndAlso hot.BackColor.A = 255 Then b.FlatAppearance.MouseOverBackColor = hot.BackColor
                If pressed IsNot Nothing AndAlso Not pressed.BackColor.IsEmpty AndAlso pressed.BackColor.A = 255 Then b.FlatAppearance.MouseDownBackColor = pressed.BackColor
            End If
            b.Image = GetImage(app, list, imageSize)
            Dim hasText As Boolean = Not String.IsNullOrEmpty(b.Text)
            b.TextAlign = TextAlign(app, HAlign.Center, VAlign.Middle)
            b.ImageAlign = ImageAlign(app, If(hasText, HAlign.Left, HAlign.Center), VAlign.Middle)
            b.TextImageRelation = If(b.Image IsNot Nothing AndAlso hasText, TextImageRelation.ImageBeforeText, TextImageRelation.Overlay)
        End Sub

        ''' <summary>
        ''' Of a hot-track appearance, only ForeColor is applied on mouse enter. Its BackColor
        ''' reaches the button only through FlatAppearance.MouseOverBackColor in Apply, and only for
        ''' a flat button. Infragistics applies the whole hot-track appearance while the mouse is
        ''' over the button.
        ''' </summary>
        Public Sub HotEnter(ctl As Control, hot As Appearance, ByRef isHot As Boolean, ByRef savedFore As Color)
            If hot Is Nothing OrElse hot.ForeColor.IsEmpty OrElse isHot Then Return
            savedFore = ctl.ForeColor
            ctl.ForeColor = hot.ForeColor
            isHot = True
        End Sub

        Public Sub HotLeave(ctl As Control, ByRef isHot As Boolean, savedFore As Color)
            If Not isHot Then Return
            ctl.ForeColor = savedFore
            isHot = False
        End Sub
    End Module

End Namespace
