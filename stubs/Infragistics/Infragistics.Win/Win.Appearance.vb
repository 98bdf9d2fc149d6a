' Stand-in for Infragistics.Win (stubs/Infragistics): Appearance, FontData and the small value types that the
' controls of the suite share. Appearance only keeps its settings and tells its owners when one changes.
Namespace Infragistics.Win

    ''' <summary>Look of an element: colours, alignment, font and images; owners apply what they can show.</summary>
    Public Class Appearance
        ''' <summary>
        ''' Settings live in one dictionary under their property names, so HasValue can tell a
        ''' setting never given from one given a default value. For example, BackColor set to
        ''' Color.Empty still counts as given, but ApplyTo then leaves the control's colour as it
        ''' is.
        ''' </summary>
        Private ReadOnly _values As New Dictionary(Of String, Object)
        Private WithEvents _fontData As New FontData

        ''' <summary>Raised when a setting (or the font data) changes, so that the owning control can show it.</summary>
        Public Event Changed As EventHandler

        Public Sub New()
        End Sub

        Private Function GetValue(Of T)(name As String, Optional defaultValue As T = Nothing) As T
            Dim v As Object = Nothing
            If _values.TryGetValue(name, v) Then Return CType(v, T)
            Return defaultValue
        End Function

        Private Sub SetValue(name As String, value As Object)
            _values(name) = value
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>True when the setting was given.</summary>
        Friend Function HasValue(name As String) As Boolean
            Return _values.ContainsKey(name)
        End Function

        Private Sub FontData_Changed(sender As Object, e As EventArgs) Handles _fontData.Changed
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property AlphaLevel As Short
            Get
                Return GetValue(Of Short)("AlphaLevel")
            End Get
            Set(value As Short)
                SetValue("AlphaLevel", value)
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return GetValue(Of Color)("BackColor", Color.Empty)
            End Get
            Set(value As Color)
                SetValue("BackColor", value)
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return GetValue(Of Color)("BackColor2", Color.Empty)
            End Get
            Set(value As Color)
                SetValue("BackColor2", value)
            End Set
        End Property
        Public Property BackColorDisabled As Color
            Get
                Return GetValue(Of Color)("BackColorDisabled", Color.Empty)
            End Get
            Set(value As Color)
                SetValue("BackColorDisabled", value)
            End Set
        End Property
        Public Property BackColorDisabled2 As Color
            Get
                Return GetValue(Of Color)("BackColorDisabled2", Color.Empty)
            End Get
            Set(value As Color)
                SetValue("BackColorDisabled2", value)
            End Set
        End Property
        Public Property BackColorAlpha As Alpha
            Get
                Return GetValue(Of Alpha)("BackColorAlpha")
            End Get
            Set(value As Alpha)
                SetValue("BackColorAlpha", value)
            End Set
        End Property
        Public Property BackGradientAlignment As GradientAlignment
            Get
                Return GetValue(Of GradientAlignment)("BackGradientAlignment")
            End Get
            Set(value As GradientAlignment)
                SetValue("BackGradientAlignment", value)
            End Set
        End Property
        Public Property BackGradientStyle As GradientStyle
            Get
                Return GetValue(Of GradientStyle)("BackGradientStyle")
            End Get
            Set(value As GradientStyle)
                SetValue("BackGradientStyle", value)
            End Set
        End Property
        Public Property BorderAlpha As Alpha
            Get
                Return GetValue(Of Alpha)("BorderAlpha")
            End Get
            Set(value As Alpha)
                SetValue("BorderAlpha", value)
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return GetValue(Of Color)("BorderColor", Color.Empty)
            End Get
            Set(value As Color)
                SetValue("BorderColor", value)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return GetValue(Of Color)("ForeColor", Color.Empty)
            End Get
            Set(value As Color)
                SetValue("ForeColor", value)
            End Set
        End Property
        Public ReadOnly Property FontData As FontData
            Get
                Return _fontData
            End Get
        End Property
        ''' <summary>An Image, or the key/index of an image in the owner's image list.</summary>
        Public Property Image As Object
            Get
                Return GetValue(Of Object)("Image")
            End Get
            Set(value As Object)
                SetValue("Image", value)
            End Set
        End Property
        Public Property ImageAlpha As Alpha
            Get
                Return GetValue(Of Alpha)("ImageAlpha")
            End Get
            Set(value As Alpha)
                SetValue("ImageAlpha", value)
            End Set
        End Property
        Public Property ImageBackground As System.Drawing.Image
            Get
                Return GetValue(Of System.Drawing.Image)("ImageBackground")
            End Get
            Set(value As System.Drawing.Image)
                SetValue("ImageBackground", value)
            End Set
        End Property
        Public Property ImageBackgroundAlpha As Alpha
            Get
                Return GetValue(Of Alpha)("ImageBackgroundAlpha")
            End Get
            Set(value As Alpha)
                SetValue("ImageBackgroundAlpha", value)
            End Set
        End Property
        Public Property ImageBackgroundStretchMargins As ImageBackgroundStretchMargins
            Get
                Return GetValue(Of ImageBackgroundStretchMargins)("ImageBackgroundStretchMargins")
            End Get
            Set(value As ImageBackgroundStretchMargins)
                SetValue("ImageBackgroundStretchMargins", value)
            End Set
        End Property
        Public Property ImageBackgroundStyle As ImageBackgroundStyle
            Get
                Return GetValue(Of ImageBackgroundStyle)("ImageBackgroundStyle")
            End Get
            Set(value As ImageBackgroundStyle)
                SetValue("ImageBackgroundStyle", value)
            End Set
        End Property
        Public Property ImageHAlign As HAlign
            Get
                Return GetValue(Of HAlign)("ImageHAlign")
            End Get
            Set(value As HAlign)
                SetValue("ImageHAlign", value)
            End Set
        End Property
        Public Property ImageVAlign As VAlign
            Get
                Return GetValue(Of VAlign)("ImageVAlign")
            End Get
            Set(value As VAlign)
                SetValue("ImageVAlign", value)
            End Set
        End Property
        Public Property TextHAlign As HAlign
            Get
                Return GetValue(Of HAlign)("TextHAlign")
            End Get
            Set(value As HAlign)
                SetValue("TextHAlign", value)
            End Set
        End Property
        Public Property TextVAlign As VAlign
            Get
                Return GetValue(Of VAlign)("TextVAlign")
            End Get
            Set(value As VAlign)
                SetValue("TextVAlign", value)
            End Set
        End Property
        Public Property TextHAlignAsString As String
            Get
                Return TextHAlign.ToString()
            End Get
            Set(value As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), value, True), HAlign)
            End Set
        End Property
        Public Property TextVAlignAsString As String
            Get
                Return TextVAlign.ToString()
            End Get
            Set(value As String)
                TextVAlign = CType([Enum].Parse(GetType(VAlign), value, True), VAlign)
            End Set
        End Property
        Public Property TextTrimming As TextTrimming
            Get
                Return GetValue(Of TextTrimming)("TextTrimming")
            End Get
            Set(value As TextTrimming)
                SetValue("TextTrimming", value)
            End Set
        End Property
        Public Property ThemedElementAlpha As Alpha
            Get
                Return GetValue(Of Alpha)("ThemedElementAlpha")
            End Get
            Set(value As Alpha)
                SetValue("ThemedElementAlpha", value)
            End Set
        End Property

        ''' <summary>The image to show: an Image as it is, a key or index looked up in the given image list.</summary>
        Friend Function ResolveImage(Optional list As ImageList = Nothing) As System.Drawing.Image
            Dim img As Object = Image
            If TypeOf img Is System.Drawing.Image Then Return DirectCast(img, System.Drawing.Image)
            If img Is Nothing OrElse list Is Nothing Then Return Nothing
            If TypeOf img Is String AndAlso list.Images.ContainsKey(CStr(img)) Then Return list.Images(CStr(img))
            If IsNumeric(img) AndAlso CInt(img) >= 0 AndAlso CInt(img) < list.Images.Count Then Return list.Images(CInt(img))
            Return Nothing
        End Function

        ''' <summary>The ContentAlignment for the given horizontal and vertical alignment.</summary>
        Friend Shared Function ToContentAlignment(h As HAlign, v As VAlign) As ContentAlignment
            Dim col As Integer = If(h = HAlign.Center, 1, If(h = HAlign.Right, 2, 0))
            Dim row As Integer = If(v = VAlign.Middle, 1, If(v = VAlign.Bottom, 2, 0))
            ' ContentAlignment values are single bits in rows of four: TopLeft is 1, MiddleLeft is
            ' 16 and BottomLeft is 256. The shift therefore picks exactly one of them. Bottom with
            ' Right gives 1 << (2*4+2) = 1024, which is BottomRight. Default counts like Left or
            ' Top.
            Return CType(1 << (row * 4 + col), ContentAlignment)
        End Function

        ''' <summary>Shows the colours and font of this appearance on a control (what Windows Forms can show).</summary>
        Friend Sub ApplyTo(ctl As Control, Optional applyBackColor As Boolean = True)
            If ctl Is Nothing Then Return
            ' ApplyTo sets only the back colour, fore colour and font of a Windows Forms control;
            ' the other settings it leaves alone. With UseAlphaLevel, AlphaLevel is clamped to
            ' 0–255 and becomes the alpha of BackColor, so 128 gives a half-transparent colour.
            ' Text boxes are kept out of the alpha and Transparent branches because Windows Forms
            ' text boxes throw ArgumentException on a transparent back colour.
            If applyBackColor AndAlso HasValue("BackColor") AndAlso BackColorAlpha = Alpha.UseAlphaLevel AndAlso TypeOf ctl IsNot TextBoxBase Then
                Try
                    ctl.BackColor = Color.FromArgb(Math.Max(0, Math.Min(255, CInt(AlphaLevel))), BackColor)
                Catch ex As ArgumentException
                End Try
            ElseIf applyBackColor AndAlso HasValue("BackColor") Then
                If BackColorAlpha = Alpha.Transparent AndAlso TypeOf ctl IsNot TextBoxBase Then
                    Try
                        ctl.BackColor = Color.Transparent
                    Catch ex As ArgumentException
                    End Try
                ElseIf Not BackColor.IsEmpty Then
                    Try
                        ' A control that refuses a colour that is not fully opaque gets the same
                        ' colour with alpha 255 in the catch below. Text boxes get that opaque
                        ' colour at once.
                        ctl.BackColor = If(BackColor.A < 255 AndAlso TypeOf ctl Is TextBoxBase, Color.FromArgb(255, BackColor), BackColor)
                    Catch ex As ArgumentException
                        ctl.BackColor = Color.FromArgb(255, BackColor)
                    End Try
                End If
            ElseIf applyBackColor AndAlso BackColorAlpha = Alpha.Transparent AndAlso TypeOf ctl IsNot TextBoxBase Then
                Try
                    ctl.BackColor = Color.Transparent
                Catch ex As ArgumentException
                End Try
            End If
            If HasValue("ForeColor") AndAlso Not ForeColor.IsEmpty Then ctl.ForeColor = ForeColor
            ' Each font setting left unset is taken from the control's current font, including its
            ' other style flags.
            If _fontData.IsSet Then ctl.Font = _fontData.ToFont(ctl.Font)
        End Sub
    End Class

    ''' <summary>Font settings of an Appearance; each setting may stay unset (then the control's font counts).</summary>
    Public Class FontData
        Private _name As String
        Private _size As Single
        Private _bold, _italic, _strikeout, _underline As DefaultableBoolean

        Public Event Changed As EventHandler

        Private Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Private Shared Function ParseBool(value As String) As DefaultableBoolean
            If String.IsNullOrEmpty(value) OrElse String.Equals(value, "Default", StringComparison.OrdinalIgnoreCase) Then Return DefaultableBoolean.Default
            Return If(CBool(value), DefaultableBoolean.True, DefaultableBoolean.False)
        End Function

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = value : OnChanged()
            End Set
        End Property
        Public Property SizeInPoints As Single
            Get
                Return _size
            End Get
            Set(value As Single)
                _size = value : OnChanged()
            End Set
        End Property
        Public Property Bold As DefaultableBoolean
            Get
                Return _bold
            End Get
            Set(value As DefaultableBoolean)
                _bold = value : OnChanged()
            End Set
        End Property
        Public Property Italic As DefaultableBoolean
            Get
                Return _italic
            End Get
            Set(value As DefaultableBoolean)
                _italic = value : OnChanged()
            End Set
        End Property
        Public Property Strikeout As DefaultableBoolean
            Get
                Return _strikeout
            End Get
            Set(value As DefaultableBoolean)
                _strikeout = value : OnChanged()
            End Set
        End Property
        Public Property Underline As DefaultableBoolean
            Get
                Return _underline
            End Get
            Set(value As DefaultableBoolean)
                _underline = value : OnChanged()
            End Set
        End Property
        Public Property BoldAsString As String
            Get
                Return _bold.ToString()
            End Get
            Set(value As String)
                Bold = ParseBool(value)
            End Set
        End Property
        Public Property ItalicAsString As String
            Get
                Return _italic.ToString()
            End Get
            Set(value As String)
                Italic = ParseBool(value)
            End Set
        End Property
        Public Property StrikeoutAsString As String
            Get
                Return _strikeout.ToString()
            End Get
            Set(value As String)
                Strikeout = ParseBool(value)
            End Set
        End Property
        Public Property UnderlineAsString As String
            Get
                Return _underline.ToString()
            End Get
            Set(value As String)
                Underline = ParseBool(value)
            End Set
        End Property

        Friend ReadOnly Property IsSet As Boolean
            Get
                Return Not String.IsNullOrEmpty(_name) OrElse _size > 0 OrElse _bold <> DefaultableBoolean.Default OrElse
                    _italic <> DefaultableBoolean.Default OrElse _strikeout <> DefaultableBoolean.Default OrElse _underline <> DefaultableBoolean.Default
            End Get
        End Property

        ''' <summary>The given font with these settings laid over it.</summary>
        Friend Function ToFont(baseFont As Font) As Font
            If baseFont Is Nothing Then baseFont = Control.DefaultFont
            Dim style As FontStyle = baseFont.Style
            style = Apply(style, FontStyle.Bold, _bold)
            style = Apply(style, FontStyle.Italic, _italic)
            style = Apply(style, FontStyle.Strikeout, _strikeout)
            style = Apply(style, FontStyle.Underline, _underline)
            Dim family As String = If(String.IsNullOrEmpty(_name), baseFont.FontFamily.Name, _name)
            Dim size As Single = If(_size > 0, _size, baseFont.SizeInPoints)
            Try
                Return New Font(family, size, style, GraphicsUnit.Point)
            Catch ex As ArgumentException
                Return New Font(baseFont.FontFamily, size, style, GraphicsUnit.Point)
            End Try
        End Function

        Private Shared Function Apply(style As FontStyle, flag As FontStyle, value As DefaultableBoolean) As FontStyle
            If value = DefaultableBoolean.True Then Return style Or flag
            If value = DefaultableBoolean.False Then Return style And Not flag
            Return style
        End Function
    End Class

    ''' <summary>An integer setting that may stay at its default.</summary>
    Public Class DefaultableInteger
        Public Sub New(value As Integer)
            Me.Value = value
            IsDefault = False
        End Sub
        Public Property Value As Integer
        Public Property IsDefault As Boolean = True
    End Class

    ''' <summary>Margins of a stretched background image that stay unstretched.</summary>
    Public Class ImageBackgroundStretchMargins
        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class

    ''' <summary>How a check box or radio button glyph is drawn (kept only).</summary>
    Public Class GlyphInfoBase
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public ReadOnly Property Name As String
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    ''' <summary>The glyph looks that controls take as GlyphInfo.</summary>
    Public NotInheritable Class UIElementDrawParams
        Private Sub New()
        End Sub
        Public Shared ReadOnly Property Office2007RadioButtonGlyphInfo As New GlyphInfoBase("Office2007RadioButton")
        Public Shared ReadOnly Property Office2010CheckBoxGlyphInfo As New GlyphInfoBase("Office2010CheckBox")
        Public Shared ReadOnly Property Office2010RadioButtonGlyphInfo As New GlyphInfoBase("Office2010RadioButton")
    End Class

    ''' <summary>Resource strings of Infragistics.Win that the program customises.</summary>
    Public NotInheritable Class Resources
        Private Sub New()
        End Sub
        Public Shared ReadOnly Property Customizer As New Infragistics.Shared.ResourceCustomizer
    End Class

End Namespace

Namespace Infragistics.Shared

    ''' <summary>Keeps the program's own texts for the suite's resource strings, by resource name.</summary>
    Public Class ResourceCustomizer
        Private ReadOnly _strings As New Dictionary(Of String, String)(StringComparer.Ordinal)

        Public Sub SetCustomizedString(resourceName As String, customizedText As String)
            If resourceName Is Nothing Then Return
            If customizedText Is Nothing Then _strings.Remove(resourceName) Else _strings(resourceName) = customizedText
        End Sub

        ''' <summary>The customised text, or Nothing when none was set.</summary>
        Public Function GetCustomizedString(resourceName As String) As String
            Dim s As String = Nothing
            If resourceName IsNot Nothing Then _strings.TryGetValue(resourceName, s)
            Return s
        End Function
    End Class

End Namespace
