' Stand-in for Infragistics.Win.UltraWinEditors (stubs/Infragistics): UltraTextEditor on TextBox and
' UltraNumericEditor on TextBox keeping a numeric Value (Integer, Double or Decimal by NumericType, Nothing when
' empty), shown as MaskInput says, with ValueChanged and ValidationError.
Imports System.Globalization
Imports Infragistics.Win.UltraWinMaskedEdit

Namespace Infragistics.Win.UltraWinEditors

    Public Enum NumericType
        [Integer] = 0
        [Double] = 1
        [Decimal] = 2
    End Enum

    ''' <summary>Arguments of ValidationError: RetainFocus keeps the focus in the editor.</summary>
    Public Class ValidationErrorEventArgs
        Inherits EventArgs
        Public Sub New(invalidText As String)
            Me.InvalidText = invalidText
        End Sub
        Public ReadOnly Property InvalidText As String
        Public Property RetainFocus As Boolean = True
    End Class

    ''' <summary>A text box that shows its Appearance.</summary>
    Public Class UltraTextEditor
        Inherits TextBox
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

        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(value As Appearance)
                _appearance.Value = value
            End Set
        End Property
        Public Property Nullable As Boolean = True
        ''' <summary>
        ''' UseOsThemes and UseAppStyling are only stored in this stub. In Infragistics they change
        ''' how the editor is drawn.
        ''' </summary>
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True

        Private Sub UpdateLook()
            Dim app As Appearance = _appearance.Peek
            ApplyColors(Me, app)
            If app IsNot Nothing Then TextAlign = EditorLook.HorizontalAlign(app.TextHAlign, HorizontalAlignment.Left)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A number editor: Value is Nothing when empty, else a number of NumericType; what the user types
    ''' becomes Value as soon as it is a number within MinValue..MaxValue; leaving with anything else raises
    ''' ValidationError.</summary>
    Public Class UltraNumericEditor
        Inherits TextBox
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
        Private _value As Object
        Private _numericType As NumericType
        Private _maskInput As String
        Private _settingText As Boolean

        Public Event ValueChanged As EventHandler
        Public Event ValidationError As EventHandler(Of ValidationErrorEventArgs)

        Public Sub New()
            TextAlign = HorizontalAlignment.Right
            _value = 0
            ShowValue()
        End Sub

        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(value As Appearance)
                _appearance.Value = value
            End Set
        End Property
        Public Property MinValue As Object = Integer.MinValue
        Public Property MaxValue As Object = Integer.MaxValue
        Public Property Nullable As Boolean
        ''' <summary>
        ''' PromptChar, SpinButtonDisplayStyle, TabNavigation, UseOsThemes and UseAppStyling are
        ''' only stored here. This editor shows no prompt characters and no spin buttons, unlike
        ''' Infragistics, where PromptChar fills the unfilled places of the mask and
        ''' SpinButtonDisplayStyle adds spin buttons.
        ''' </summary>
        Public Property PromptChar As Char = "_"c
        Public Property SpinButtonDisplayStyle As ButtonDisplayStyle
        Public Property TabNavigation As MaskedEditTabNavigation
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True

        Public Property NumericType As NumericType
            Get
                Return _numericType
            End Get
            Set(value As NumericType)
                _numericType = value
                If _value IsNot Nothing Then _value = ToNumber(_value)
                ShowValue()
            End Set
        End Property
        ''' <summary>Input mask such as "n,nnn,nnn.nn": the digits after the point give the decimals shown, a comma
        ''' asks for group separators.</summary>
        Public Property MaskInput As String
            Get
                Return _maskInput
            End Get
            Set(value As String)
                _maskInput = value
                ShowValue()
            End Set
        End Property
        ''' <summary>True while the editor has the focus (the user edits it).</summary>
        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Return Focused
            End Get
        End Property

        ''' <summary>The number (Nothing when empty).</summary>
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                Dim n As Object = If(v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso CStr(v).Trim() = ""), Nothing, ToNumber(v))
                Dim changed As Boolean = Not Object.Equals(n, _value)
                _value = n
                ShowValue()
                If changed Then OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        Protected Overridable Sub OnValueChanged(e As EventArgs)
            If Not _initializing Then RaiseEvent ValueChanged(Me, e)
        End Sub

        Private Function ToNumber(v As Object) As Object
            Dim d As Decimal
            If TypeOf v Is String Then
                If Not TryParse(CStr(v), d) Then Return Nothing
            Else
                d = Convert.ToDecimal(v, CultureInfo.CurrentCulture)
            End If
            Select Case _numericType
                Case NumericType.Double : Return CDbl(d)
                Case NumericType.Decimal : Return d
                Case Else : Return CInt(d)
            End Select
        End Function

        Private Shared Function TryParse(s As String, ByRef d As Decimal) As Boolean
            Return Decimal.TryParse(s.Trim(), NumberStyles.Number, CultureInfo.CurrentCulture, d)
        End Function

        Private Function Decimals() As Integer
            If _maskInput IsNot Nothing AndAlso _maskInput.Contains(".") Then
                Return _maskInput.Length - _maskInput.LastIndexOf("."c) - 1
            End If
            Return If(_numericType = NumericType.Integer, 0, 2)
        End Function

        Private Function FormatNumber(v As Object) As String
            If v Is Nothing Then Return ""
            Dim grouping As Boolean = _maskInput IsNot Nothing AndAlso _maskInput.Contains(",")
            Dim fmt As String = If(grouping, "#,##0", "0")
            Dim dec As Integer = Decimals()
            If dec > 0 Then fmt &= "." & New String("0"c, dec)
            Return Convert.ToDecimal(v).ToString(fmt, CultureInfo.CurrentCulture)
        End Function

        Private Sub ShowValue()
            _settingText = True
            Try
                MyBase.Text = FormatNumber(_value)
            Finally
                _settingText = False
            End Try
        End Sub

        Private Function InRange(d As Decimal) As Boolean
            Try
                If MinValue IsNot Nothing AndAlso d < Convert.ToDecimal(MinValue) Then Return False
                If MaxValue IsNot Nothing AndAlso d > Convert.ToDecimal(MaxValue) Then Return False
            Catch ex As OverflowException
            End Try
            Return True
        End Function

        ''' <summary>What the user types becomes Value while it is a valid number (or empty when Nullable).</summary>
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _settingText Then Return
            Dim d As Decimal
            Dim n As Object = Nothing
            If Text.Trim() = "" Then
                If Not Nullable Then Return
            ElseIf TryParse(Text, d) AndAlso InRange(d) Then
                n = ToNumber(d)
            Else
                Return
            End If
            If Object.Equals(n, _value) Then Return
            _value = n
            OnValueChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c Then Return
            Dim nf As NumberFormatInfo = CultureInfo.CurrentCulture.NumberFormat
            If _numericType <> NumericType.Integer AndAlso (e.KeyChar = nf.NumberDecimalSeparator(0) OrElse e.KeyChar = "."c OrElse e.KeyChar = ","c) Then
                If e.KeyChar <> nf.NumberDecimalSeparator(0) AndAlso e.KeyChar <> nf.NumberGroupSeparator(0) Then
                    ' The numeric key pad's point gives the decimal separator of the culture.
                    e.Handled = True
                    SelectedText = nf.NumberDecimalSeparator
                End If
                Return
            End If
            If e.KeyChar = nf.NumberGroupSeparator(0) Then Return
            e.Handled = True
        End Sub

        ''' <summary>Leaving with text that is no number in range (or empty when not Nullable) raises ValidationError;
        ''' unless the handler lets the focus go, it stays; otherwise the last Value is shown again.</summary>
        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            MyBase.OnValidating(e)
            Dim d As Decimal
            Dim text As String = MyBase.Text.Trim()
            Dim ok As Boolean = If(text = "", Nullable, TryParse(text, d) AndAlso InRange(d))
            If Not ok Then
                Dim args As New ValidationErrorEventArgs(text)
                RaiseEvent ValidationError(Me, args)
                If args.RetainFocus Then e.Cancel = True : Return
            End If
            ShowValue()
        End Sub

        Private Sub UpdateLook()
            Dim app As Appearance = _appearance.Peek
            ApplyColors(Me, app)
            If app IsNot Nothing Then TextAlign = EditorLook.HorizontalAlign(app.TextHAlign, HorizontalAlignment.Right)
        End Sub

        Private _initializing As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            ShowValue()
        End Sub
    End Class

    Friend Module EditorLook
        Public Function HorizontalAlign(h As HAlign, def As HorizontalAlignment) As HorizontalAlignment
            Select Case h
                Case HAlign.Left : Return HorizontalAlignment.Left
                Case HAlign.Center : Return HorizontalAlignment.Center
                Case HAlign.Right : Return HorizontalAlignment.Right
                Case Else : Return def
            End Select
        End Function
    End Module

End Namespace
