' Stand-in for TX Text Control (stubs/TXTextControl): the enums, small value classes, bars and event
' arguments that the program names. Units as in TX: page size and margins in 1/100 inch, widths, image
' sizes and font sizes in twips (1/1440 inch), zoom in percent.
Namespace TXTextControl

    Public Enum BinaryStreamType
        InternalFormat = 0
        InternalUnicodeFormat = 1
    End Enum

    Public Enum StreamType
        MSWord = 0
        WordprocessingML = 1
        RichTextFormat = 2
        HTMLFormat = 3
        AdobePDF = 4
    End Enum

    Public Enum ViewMode
        Normal = 0
        PageView = 1
        FloatingText = 2
    End Enum

    <Flags()>
    Public Enum EditMode
        Edit = 0
        [ReadOnly] = 1
        Selectable = 2
    End Enum

    Public Enum BorderStyle
        None = 0
        FixedSingle = 1
    End Enum

    Public Enum TableAddPosition
        Before = 0
        After = 1
    End Enum

    ''' <summary>Same values as System.Windows.Forms.HorizontalAlignment.</summary>
    Public Enum HorizontalAlignment
        Left = 0
        Right = 1
        Center = 2
    End Enum

    Public Enum ImageInsertionMode
        AsCharacter = 0
        AsParagraph = 1
        AboveTheText = 2
    End Enum

    Public Enum ImageSaveMode
        SaveAsData = 0
        AsBMP = 1
    End Enum

    Public Enum HeaderFooterType
        Header = 1
        Footer = 2
        FirstPageHeader = 4
        FirstPageFooter = 8
    End Enum

    Public Enum NumberFormat
        ArabicNumbers = 0
    End Enum

    Public Enum FontUnderlineStyle
        None = 0
        [Single] = 1
    End Enum

    ''' <summary>Page size in 1/100 inch (A4 is 826.8 x 1169.3).</summary>
    Public Class PageSize
        Public Property Width As Double = 826.8
        Public Property Height As Double = 1169.3
        Public Sub New()
        End Sub
        Public Sub New(width As Double, height As Double)
            Me.Width = width : Me.Height = height
        End Sub
    End Class

    ''' <summary>Page margins in 1/100 inch.</summary>
    Public Class PageMargins
        Public Property Left As Double = 100
        Public Property Right As Double = 100
        Public Property Top As Double = 100
        Public Property Bottom As Double = 100
        Public Sub New()
        End Sub
        Public Sub New(left As Double, top As Double, right As Double, bottom As Double)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
    End Class

    ''' <summary>Paragraph settings: alignment goes to the text; LineSpacing (percent) is kept.</summary>
    Public Class ParagraphFormat
        Private ReadOnly Owner As TextControl
        Private _Alignment As HorizontalAlignment = HorizontalAlignment.Left
        Friend Sub New(owner As TextControl)
            Me.Owner = owner
        End Sub
        ''' <summary>
        ''' LineSpacing is only stored in this stub and never reaches the text, unlike TX Text
        ''' Control, where it changes the spacing of the paragraph.
        ''' </summary>
        Public Property LineSpacing As Integer = 100
        Public Property Alignment As HorizontalAlignment
            Get
                If Owner Is Nothing Then Return _Alignment
                Return CType(Owner.ActivePart.Box.SelectionAlignment, HorizontalAlignment)
            End Get
            Set(value As HorizontalAlignment)
                _Alignment = value
                If Owner IsNot Nothing Then Owner.ActivePart.SetAlignment(value)
            End Set
        End Property
    End Class

    ''' <summary>Border widths and text distances of table cells (twips); border widths are printed.</summary>
    Public Class TableCellFormat
        Public Property TopBorderWidth As Integer
        Public Property BottomBorderWidth As Integer
        Public Property LeftBorderWidth As Integer
        Public Property RightBorderWidth As Integer
        Public Property TopTextDistance As Integer
        Public Property BottomTextDistance As Integer
        Public Property LeftTextDistance As Integer
        Public Property RightTextDistance As Integer
    End Class

    ''' <summary>The input position of the active part: character index and place in twips.</summary>
    Public Class InputPosition
        Private ReadOnly Owner As TextControl
        Friend Sub New(owner As TextControl)
            Me.Owner = owner
        End Sub
        Public ReadOnly Property TextPosition As Integer
            Get
                Return Owner.ActivePart.Box.SelectionStart
            End Get
        End Property
        Public ReadOnly Property Location As Point
            Get
                With Owner.ActivePart.Box
                    Dim p As Point = .GetPositionFromCharIndex(.SelectionStart)
                    ' Pixels become twips with the fixed factor 15 (1440 twips per inch at 96
                    ' pixels per inch), so this stub assumes 96 DPI whatever the screen, while TX
                    ' Text Control reports the real position.
                    Return New Point(p.X * 15, p.Y * 15)
                End With
            End Get
        End Property
    End Class

    ''' <summary>A text frame: a placeholder in the text with a size in twips.</summary>
    Public Class TextFrame
        Friend Span As Span
        Public Sub New(size As Size)
            Me.Size = size
        End Sub
        Public Property Size As Size
    End Class

    Public Class HeaderFooterEventArgs
        Inherits EventArgs
        Public Sub New(headerFooter As HeaderFooter)
            Me.HeaderFooter = headerFooter
        End Sub
        Public ReadOnly Property HeaderFooter As HeaderFooter
    End Class

    Public Class ImageEventArgs
        Inherits EventArgs
        Public Sub New(image As Image)
            Me.Image = image
        End Sub
        Public ReadOnly Property Image As Image
    End Class

    Public Class TextFrameEventArgs
        Inherits EventArgs
        Public Sub New(textFrame As TextFrame)
            Me.TextFrame = textFrame
        End Sub
        Public ReadOnly Property TextFrame As TextFrame
    End Class

    Public Class TextFieldEventArgs
        Inherits EventArgs
        Public Sub New(textField As TextField)
            Me.TextField = textField
        End Sub
        Public ReadOnly Property TextField As TextField
    End Class

    ''' <summary>Formatting buttons (bold, italic, underline, alignment) for the TextControl that links it.</summary>
    Public Class ButtonBar
        Inherits FlowLayoutPanel
        Friend Target As TextControl

        ''' <summary>
        ''' This stub has only six buttons, labelled F, K and U for bold, italic and underline plus
        ''' three alignments; the ButtonBar of TX Text Control also offers font name and size and
        ''' further paragraph settings.
        ''' </summary>
        Public Sub New()
            Height = 28
            For Each k As String In New String() {"F", "K", "U", "|<", "><", ">|"}
                Dim b As New Button With {.Text = k, .Width = 28, .Height = 24, .Tag = k, .TabStop = False}
                AddHandler b.Click, AddressOf ButtonClick
                Controls.Add(b)
            Next
        End Sub

        Private Sub ButtonClick(sender As Object, e As EventArgs)
            If Target Is Nothing Then Return
            Dim box As RichTextBox = Target.ActivePart.Box
            Dim f As Font = If(box.SelectionFont, box.Font)
            Select Case CStr(CType(sender, Button).Tag)
                Case "F" : box.SelectionFont = New Font(f, f.Style Xor FontStyle.Bold)
                Case "K" : box.SelectionFont = New Font(f, f.Style Xor FontStyle.Italic)
                Case "U" : box.SelectionFont = New Font(f, f.Style Xor FontStyle.Underline)
                Case "|<" : Target.ActivePart.SetAlignment(HorizontalAlignment.Left)
                Case "><" : Target.ActivePart.SetAlignment(HorizontalAlignment.Center)
                Case ">|" : Target.ActivePart.SetAlignment(HorizontalAlignment.Right)
            End Select
            box.Focus()
        End Sub
    End Class

    ''' <summary>A ruler in centimetres, horizontal or (when higher than wide) vertical, following the zoom of the linked TextControl.</summary>
    Public Class RulerBar
        Inherits Control
        Friend Target As TextControl

        Public Sub New()
            DoubleBuffered = True
            BackColor = SystemColors.ControlLight
            Size = New Size(200, 22)
        End Sub

        ''' <summary>
        ''' Only half-centimetre ticks and centimetre numbers are drawn; unlike the RulerBar of TX
        ''' Text Control, this stub shows no margins, indents or tabs and nothing on it can be
        ''' dragged.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim zoom As Double = If(Target Is Nothing, 100, Target.ZoomFactor) / 100.0
            Dim cm As Double = e.Graphics.DpiX / 2.54 * zoom
            Dim vertical As Boolean = Height > Width
            Dim length As Integer = If(vertical, Height, Width)
            Dim depth As Integer = If(vertical, Width, Height)
            Dim i As Integer = 0
            Do While i * cm / 2 < length
                Dim p As Integer = CInt(i * cm / 2)
                Dim d As Integer = If(i Mod 2 = 0, depth \ 2, depth \ 4)
                If vertical Then e.Graphics.DrawLine(Pens.Gray, depth - d, p, depth, p) Else e.Graphics.DrawLine(Pens.Gray, p, depth - d, p, depth)
                If i Mod 2 = 0 AndAlso i > 0 Then
                    If vertical Then
                        e.Graphics.DrawString(CStr(i \ 2), Font, Brushes.Gray, 0, p)
                    Else
                        e.Graphics.DrawString(CStr(i \ 2), Font, Brushes.Gray, p, 0)
                    End If
                End If
                i += 1
            Loop
        End Sub
    End Class

End Namespace
