' Stand-in for Infragistics.Win (stubs/Infragistics): shared plumbing of the stand-in controls (not in the real
' library): keeping an Appearance and showing it on a Windows Forms control.
Namespace Infragistics.Win

    ''' <summary>Holds an Appearance for a control and calls back when it is replaced or one of its settings changes.</summary>
    Friend NotInheritable Class AppearanceSlot
        Private WithEvents _app As Appearance
        Private ReadOnly _onChange As Action

        Public Sub New(onChange As Action)
            _onChange = onChange
        End Sub

        Public Property Value As Appearance
            Get
                If _app Is Nothing Then _app = New Appearance
                Return _app
            End Get
            Set(v As Appearance)
                _app = v
                _onChange?.Invoke()
            End Set
        End Property

        ''' <summary>The appearance if one was given or asked for, else Nothing.</summary>
        Public ReadOnly Property Peek As Appearance
            Get
                Return _app
            End Get
        End Property

        Private Sub App_Changed(sender As Object, e As EventArgs) Handles _app.Changed
            _onChange?.Invoke()
        End Sub
    End Class

    ''' <summary>Shows appearance settings on Windows Forms controls.</summary>
    Friend Module ControlLook

        ''' <summary>Colours, font and background image of the appearance on the control.</summary>
        Public Sub ApplyColors(ctl As Control, app As Appearance)
            If app Is Nothing Then Return
            app.ApplyTo(ctl)
            Dim bg As Image = app.ImageBackground
            If bg IsNot Nothing AndAlso TypeOf ctl IsNot TextBoxBase Then
                ctl.BackgroundImage = bg
                ctl.BackgroundImageLayout = If(app.ImageBackgroundStyle = ImageBackgroundStyle.Tiled, ImageLayout.Tile, ImageLayout.Stretch)
            End If
        End Sub

        ''' <summary>The image of the appearance (looked up in the image list), scaled to imageSize when one is given.</summary>
        Public Function GetImage(app As Appearance, list As ImageList, imageSize As Size) As Image
            If app Is Nothing Then Return Nothing
            Dim img As Image = app.ResolveImage(list)
            If img Is Nothing OrElse imageSize.IsEmpty OrElse imageSize = img.Size Then Return img
            If imageSize.Width <= 0 OrElse imageSize.Height <= 0 Then Return img
            Return New Bitmap(img, imageSize)
        End Function

        ''' <summary>Text alignment of the appearance, with the defaults given for unset parts.</summary>
        Public Function TextAlign(app As Appearance, defH As HAlign, defV As VAlign) As ContentAlignment
            Dim h As HAlign = If(app Is Nothing OrElse app.TextHAlign = HAlign.Default, defH, app.TextHAlign)
            Dim v As VAlign = If(app Is Nothing OrElse app.TextVAlign = VAlign.Default, defV, app.TextVAlign)
            Return Appearance.ToContentAlignment(h, v)
        End Function

        ''' <summary>Image alignment of the appearance, with the defaults given for unset parts.</summary>
        Public Function ImageAlign(app As Appearance, defH As HAlign, defV As VAlign) As ContentAlignment
            Dim h As HAlign = If(app Is Nothing OrElse app.ImageHAlign = HAlign.Default, defH, app.ImageHAlign)
            Dim v As VAlign = If(app Is Nothing OrElse app.ImageVAlign = VAlign.Default, defV, app.ImageVAlign)
            Return Appearance.ToContentAlignment(h, v)
        End Function

        ''' <summary>Sets a back colour where the control may refuse it (transparent on controls that do not support it).</summary>
        Public Sub SafeBackColor(ctl As Control, c As Color)
            Try
                ctl.BackColor = c
            Catch ex As ArgumentException
                If c.A < 255 AndAlso ctl.Parent IsNot Nothing Then ctl.BackColor = ctl.Parent.BackColor
            End Try
        End Sub

        ''' <summary>The first opaque back colour among the control's parents (for controls that cannot be transparent).</summary>
        Public Function OpaqueParentColor(ctl As Control) As Color
            Dim p As Control = ctl.Parent
            While p IsNot Nothing
                If p.BackColor.A = 255 Then Return p.BackColor
                p = p.Parent
            End While
            Return SystemColors.Control
        End Function

        ''' <summary>Draws a border of the given style inside the rectangle.</summary>
        Public Sub DrawBorder(g As Graphics, r As Rectangle, style As UIElementBorderStyle, color As Color)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            If color.IsEmpty Then color = SystemColors.ControlDark
            Select Case style
                Case UIElementBorderStyle.None, UIElementBorderStyle.Default
                Case UIElementBorderStyle.Raised
                    ControlPaint.DrawBorder3D(g, r, Border3DStyle.Raised)
                Case UIElementBorderStyle.Inset, UIElementBorderStyle.InsetSoft
                    ControlPaint.DrawBorder3D(g, r, If(style = UIElementBorderStyle.Inset, Border3DStyle.Sunken, Border3DStyle.SunkenOuter))
                Case UIElementBorderStyle.Etched
                    ControlPaint.DrawBorder3D(g, r, Border3DStyle.Etched)
                Case UIElementBorderStyle.Dotted
                    ControlPaint.DrawBorder(g, r, color, ButtonBorderStyle.Dotted)
                Case UIElementBorderStyle.Dashed
                    ControlPaint.DrawBorder(g, r, color, ButtonBorderStyle.Dashed)
                Case Else
                    ControlPaint.DrawBorder(g, r, color, ButtonBorderStyle.Solid)
            End Select
        End Sub

        ''' <summary>Fills the rectangle with the gradient of the appearance; False when it has none.</summary>
        Public Function PaintGradient(g As Graphics, r As Rectangle, app As Appearance) As Boolean
            If app Is Nothing OrElse r.Width <= 0 OrElse r.Height <= 0 Then Return False
            If app.BackColor2.IsEmpty OrElse app.BackColor.IsEmpty Then Return False
            Dim mode As Drawing2D.LinearGradientMode
            Select Case app.BackGradientStyle
                Case GradientStyle.Default, GradientStyle.None : Return False
                Case GradientStyle.Horizontal : mode = Drawing2D.LinearGradientMode.Horizontal
                Case GradientStyle.BackwardDiagonal : mode = Drawing2D.LinearGradientMode.BackwardDiagonal
                Case GradientStyle.ForwardDiagonal : mode = Drawing2D.LinearGradientMode.ForwardDiagonal
                Case Else : mode = Drawing2D.LinearGradientMode.Vertical
            End Select
            Using b As New Drawing2D.LinearGradientBrush(r, app.BackColor, app.BackColor2, mode)
                g.FillRectangle(b, r)
            End Using
            Return True
        End Function
    End Module

End Namespace
