' Stand-in for Infragistics.Win.Misc (stubs/Infragistics): UltraLabel on Label, UltraPanel on Panel with a
' ClientArea panel that holds its controls, UltraGroupBox on GroupBox; each shows its Appearance.
Imports Infragistics.Win
Imports Infragistics.Win.Layout

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxBorderStyle
        [Default] = 0
        None = 1
        Rectangle3D = 2
        RectangularSolid = 3
        Rounded = 4
        Office2007 = 5
    End Enum

    Public Enum GroupBoxHeaderPosition
        [Default] = 0
        TopInsideBorder = 1
        TopOnBorder = 2
        TopOutsideBorder = 3
    End Enum

    ''' <summary>A label that shows its Appearance (colours, font, image, alignment) and, with UseHotTracking,
    ''' its HotTrackAppearance under the mouse.</summary>
    Public Class UltraLabel
        Inherits Label

        Private ReadOnly _appearance As New AppearanceSlot(AddressOf UpdateLook)
        Private ReadOnly _hotTrack As New AppearanceSlot(AddressOf UpdateLook)
        Private _borderStyleOuter As UIElementBorderStyle
        Private _imageList As ImageList
        Private _imageSize As Size
        Private _padding As Size
        Private _savedFore As Color = Color.Empty
        Private _hot As Boolean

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
        Public Property BorderStyleOuter As UIElementBorderStyle
            Get
                Return _borderStyleOuter
            End Get
            Set(value As UIElementBorderStyle)
                _borderStyleOuter = value
                ' WinForms Label has only three borders, so this stub folds every Infragistics
                ' border style into none, 3D or a single line. The library draws each style in its
                ' own way.
                MyBase.BorderStyle = If(value = UIElementBorderStyle.None OrElse value = UIElementBorderStyle.Default, BorderStyle.None,
                    If(value = UIElementBorderStyle.Inset OrElse value = UIElementBorderStyle.InsetSoft, BorderStyle.Fixed3D, BorderStyle.FixedSingle))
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
                UpdateLook()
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
        Public Property UseHotTracking As DefaultableBoolean
        ''' <summary>
        ''' UseAppStyling, UseOsThemes and WrapText are only stored in this stub, and nothing here
        ''' reads them. In the Infragistics label, WrapText set to False keeps the text on one line,
        ''' but this Label still wraps as WinForms does.
        ''' </summary>
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property WrapText As Boolean = True

        Private Sub UpdateLook()
            Dim app As Appearance = _appearance.Peek
            ApplyColors(Me, app)
            Dim img As Image = GetImage(app, _imageList, _imageSize)
            Dim hasText As Boolean = Not String.IsNullOrEmpty(Text)
            MyBase.Image = img
            TextAlign = ControlLook.TextAlign(app, HAlign.Left, VAlign.Top)
            ImageAlign = ControlLook.ImageAlign(app, If(hasText, HAlign.Left, HAlign.Center), VAlign.Middle)
            Dim pad As New Padding(_padding.Width, _padding.Height, _padding.Width, _padding.Height)
            ' Text beside a left image starts after it.
            If img IsNot Nothing AndAlso hasText AndAlso (ImageAlign And (ContentAlignment.TopLeft Or ContentAlignment.MiddleLeft Or ContentAlignment.BottomLeft)) <> 0 Then
                pad.Left += img.Width + 3
            End If
            MyBase.Padding = pad
            If img IsNot Nothing AndAlso AutoSize Then MinimumSize = New Size(0, img.Height + pad.Vertical)
        End Sub

        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Dim s As Size = MyBase.GetPreferredSize(proposedSize)
            If Image IsNot Nothing AndAlso String.IsNullOrEmpty(Text) Then s = Size.Add(Image.Size, MyBase.Padding.Size)
            Return s
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _appearance.Peek IsNot Nothing Then UpdateLook()
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            MyBase.OnMouseEnter(e)
            If UseHotTracking = DefaultableBoolean.True Then ButtonLook.HotEnter(Me, _hotTrack.Peek, _hot, _savedFore)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            ButtonLook.HotLeave(Me, _hot, _savedFore)
        End Sub
    End Class

    ''' <summary>The inner panel of an UltraPanel that holds its controls; its clicks are the panel's ClickClient.</summary>
    Public Class UltraPanelClientArea
        Inherits Panel

        Private ReadOnly _owner As UltraPanel

        Friend Sub New(owner As UltraPanel)
            _owner = owner
            Dock = DockStyle.Fill
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            _owner.RaiseClickClient(e)
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            _owner.RaiseDoubleClickClient(e)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            _owner.FitToContent()
        End Sub
    End Class

    ''' <summary>A panel with a border of its own style and a ClientArea that holds its controls.</summary>
    Public Class UltraPanel
        Inherits Panel

        Private ReadOnly _appearance As New AppearanceSlot(AddressOf UpdateLook)
        Private _borderStyle As UIElementBorderStyle
        Private ReadOnly _clientArea As UltraPanelClientArea

        ''' <summary>A click on the client area (not on a control in it).</summary>
        Public Event ClickClient As EventHandler
        ''' <summary>A double click on the client area.</summary>
        Public Event DoubleClickClient As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
            _clientArea = New UltraPanelClientArea(Me)
            Controls.Add(_clientArea)
        End Sub

        Public ReadOnly Property ClientArea As UltraPanelClientArea
            Get
                Return _clientArea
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
        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return _borderStyle
            End Get
            Set(value As UIElementBorderStyle)
                _borderStyle = value
                Dim w As Integer = 0
                Select Case value
                    Case UIElementBorderStyle.None, UIElementBorderStyle.Default : w = 0
                    Case UIElementBorderStyle.Raised, UIElementBorderStyle.Inset, UIElementBorderStyle.Etched : w = 2
                    Case Else : w = 1
                End Select
                MyBase.Padding = New Padding(w)
                Invalidate()
            End Set
        End Property
        ''' <summary>Scrolling applies to the client area.</summary>
        Public Overrides Property AutoScroll As Boolean
            Get
                Return _clientArea.AutoScroll
            End Get
            Set(value As Boolean)
                _clientArea.AutoScroll = value
            End Set
        End Property
        ''' <summary>
        ''' ScrollBarLook, UseAppStyling and UseOsThemes are kept but never applied in this stub.
        ''' Scroll bars and styling stay the plain WinForms ones, unlike the Infragistics panel,
        ''' which applies them.
        ''' </summary>
        Public Property ScrollBarLook As Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean

        Friend Sub RaiseClickClient(e As EventArgs)
            RaiseEvent ClickClient(Me, e)
        End Sub

        Friend Sub RaiseDoubleClickClient(e As EventArgs)
            RaiseEvent DoubleClickClient(Me, e)
        End Sub

        Private Sub UpdateLook()
            Dim app As Appearance = _appearance.Peek
            ApplyColors(Me, app)
            ' A gradient or picture painted by the panel shows through its client area.
            Dim see As Boolean = app IsNot Nothing AndAlso (app.ImageBackground IsNot Nothing OrElse
                (Not app.BackColor2.IsEmpty AndAlso app.BackGradientStyle <> GradientStyle.None AndAlso app.BackGradientStyle <> GradientStyle.Default))
            If see Then _clientArea.BackColor = Color.Transparent Else _clientArea.ResetBackColor()
            Invalidate(True)
        End Sub

        ''' <summary>The size that shows all controls of the client area, as its layout measures it: that counts the
        ''' controls set visible also while a hidden parent (a closed popup) hides them.</summary>
        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Return Size.Add(_clientArea.GetPreferredSize(Size.Empty), MyBase.Padding.Size)
        End Function

        ''' <summary>With AutoSize, takes the size that shows all controls of the client area.</summary>
        Friend Sub FitToContent()
            If Not AutoSize OrElse _fitting Then Return
            _fitting = True
            Try
                Dim s As Size = GetPreferredSize(Size.Empty)
                If AutoSizeMode = AutoSizeMode.GrowOnly Then s = New Size(Math.Max(s.Width, Width), Math.Max(s.Height, Height))
                ' A docked panel keeps the length its dock gives it.
                If Dock = DockStyle.Top OrElse Dock = DockStyle.Bottom Then s.Width = Width
                If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then s.Height = Height
                If s.Width > 0 AndAlso s.Height > 0 Then Size = s
            Finally
                _fitting = False
            End Try
        End Sub
        Private _fitting As Boolean

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            If BackgroundImage Is Nothing Then PaintGradient(e.Graphics, ClientRectangle, _appearance.Peek)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim app As Appearance = _appearance.Peek
            DrawBorder(e.Graphics, ClientRectangle, _borderStyle, If(app Is Nothing, Color.Empty, app.BorderColor))
        End Sub
    End Class

    ''' <summary>A group box whose header is its Text; its content padding and appearances are shown.</summary>
    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Private ReadOnly _appearance As New AppearanceSlot(AddressOf UpdateLook)
        Private ReadOnly _contentAppearance As New AppearanceSlot(AddressOf UpdateLook)
        Private WithEvents _contentPadding As New Insets

        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(value As Appearance)
                _appearance.Value = value
            End Set
        End Property
        Public Property ContentAreaAppearance As Appearance
            Get
                Return _contentAppearance.Value
            End Get
            Set(value As Appearance)
                _contentAppearance.Value = value
            End Set
        End Property
        Public ReadOnly Property ContentPadding As Insets
            Get
                Return _contentPadding
            End Get
        End Property
        ''' <summary>
        ''' BorderStyle, HeaderPosition and UseAppStyling are only stored in this stub. It always
        ''' draws the standard WinForms GroupBox frame with the header on its top line, whereas the
        ''' Infragistics group box draws the chosen border style and places the header where
        ''' HeaderPosition says.
        ''' </summary>
        Public Property BorderStyle As GroupBoxBorderStyle
        Public Property HeaderPosition As GroupBoxHeaderPosition
        Public Property UseAppStyling As Boolean = True

        ''' <summary>Without a Text there is no header: the content starts at the padding, not below a line of text.</summary>
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = MyBase.DisplayRectangle
                If String.IsNullOrEmpty(Text) Then r = New Rectangle(r.X, Padding.Top, r.Width, Math.Max(0, ClientSize.Height - Padding.Vertical))
                Return r
            End Get
        End Property

        Private Sub ContentPadding_Changed(sender As Object, e As EventArgs) Handles _contentPadding.Changed
            MyBase.Padding = Padding.Add(New Padding(3), _contentPadding.ToPadding())
        End Sub

        Private Sub UpdateLook()
            ApplyColors(Me, _appearance.Peek)
            Dim content As Appearance = _contentAppearance.Peek
            If content IsNot Nothing AndAlso Not content.BackColor.IsEmpty Then SafeBackColor(Me, content.BackColor)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
