' Stand-in for Infragistics.Win.UltraWinMaskedEdit (stubs/Infragistics): UltraMaskedEdit on MaskedTextBox (the
' InputMask turned into a MaskedTextBox mask) and the mask enums the editors and the grid take.
Namespace Infragistics.Win.UltraWinMaskedEdit

    Public Enum EditAsType
        UseSpecifiedMask = 0
        [String] = 1
        [Integer] = 2
        [Double] = 3
        [Date] = 4
        Time = 5
        DateTime = 6
        Currency = 7
    End Enum

    ''' <summary>What the text of a masked value includes.</summary>
    Public Enum MaskMode
        Raw = 0
        IncludeLiterals = 1
        IncludePromptChars = 2
        IncludeBoth = 3
    End Enum

    Public Enum MaskedEditTabNavigation
        NextSection = 0
        NextControl = 1
    End Enum

    ''' <summary>A masked text box: InputMask such as "{LOC}hh:mm" becomes the mask "00:00"; ValueChanged follows the text.</summary>
    Public Class UltraMaskedEdit
        Inherits MaskedTextBox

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

        Private _inputMask As String

        Public Event ValueChanged As EventHandler

        Public Property InputMask As String
            Get
                Return _inputMask
            End Get
            Set(value As String)
                _inputMask = value
                Dim text As String = Me.Text
                Mask = ToMask(value)
                If text <> "" Then Me.Text = text
            End Set
        End Property
        Public Property EditAs As EditAsType
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property Nullable As Boolean = True
        Public Property SpinButtonDisplayStyle As SpinButtonDisplayStyle
        Public Property UseOsThemes As DefaultableBoolean

        ''' <summary>Digit placeholders (h, m, s, d, y, n, #) become "0"; the rest stays a literal.</summary>
        Private Shared Function ToMask(inputMask As String) As String
            If inputMask Is Nothing Then Return ""
            Dim sb As New System.Text.StringBuilder
            For Each c As Char In inputMask.Replace("{LOC}", "")
                Select Case c
                    Case "h"c, "m"c, "s"c, "d"c, "y"c, "n"c, "#"c, "H"c, "M"c, "D"c, "Y"c : sb.Append("0"c)
                    Case "0"c To "9"c, "\"c, "&"c, "C"c, "A"c, "a"c, "L"c, "?"c : sb.Append("\"c).Append(c)
                    Case Else : sb.Append(c)
                End Select
            Next
            Return sb.ToString()
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>A click gives the editor the focus also where no container control selects it, as in a popup's
        ''' drop-down (Mono's MaskedTextBox, unlike its TextBox, leaves that to the container).</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If Not Focused Then Focus()
            MyBase.OnMouseDown(e)
        End Sub
    End Class

End Namespace
