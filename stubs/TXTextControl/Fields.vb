' Stand-in for TX Text Control (stubs/TXTextControl): text fields, page number fields, headers and footers,
' images, text frames and the page section, with their collections. Each field, image and frame is a span
' of its part's text (see DocPart.vb).
Namespace TXTextControl

    ''' <summary>A named field: a stretch of text with ID and Name that the program finds and fills.</summary>
    Public Class TextField
        Friend Part As DocPart
        Friend Span As Span
        Private _Text As String

        Public Sub New()
            Me.New("")
        End Sub
        Public Sub New(text As String)
            _Text = DocPart.Norm(text)
        End Sub

        Public Property ID As Integer
        Public Property Name As String = ""
        Public Property ShowActivated As Boolean

        Friend ReadOnly Property Attached As Boolean
            Get
                Return Part IsNot Nothing AndAlso Part.Spans.Contains(Span)
            End Get
        End Property

        Public Property Text As String
            Get
                If Attached Then Return Part.Text.Substring(Span.Start, Span.Length)
                Return _Text
            End Get
            Set(value As String)
                value = DocPart.Norm(value)
                If Attached Then
                    If Text <> value Then Part.Replace(Span.Start, Span.Length, value, Span, Nothing, True)
                Else
                    _Text = value
                End If
            End Set
        End Property

        ''' <summary>Zero-based position of the field's first character.</summary>
        Public ReadOnly Property Start As Integer
            Get
                Return If(Attached, Span.Start, -1)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Text fields in text order. TextControl.TextFields counts and lists the fields of the whole document (main
    ''' text, then headers and footers) and adds at the input position of the part being edited;
    ''' HeaderFooter.TextFields holds the fields of that header or footer.
    ''' </summary>
    Public Class TextFieldCollection
        Implements IEnumerable(Of TextField)
        Private ReadOnly Owner As TextControl
        Private ReadOnly FixedPart As DocPart

        Friend Sub New(owner As TextControl, part As DocPart)
            Me.Owner = owner : FixedPart = part
        End Sub

        Private ReadOnly Property Part As DocPart
            Get
                Return If(FixedPart, Owner.ActivePart)
            End Get
        End Property

        Private Function All() As List(Of TextField)
            If FixedPart IsNot Nothing Then Return FixedPart.Items(Of TextField)()
            Dim res As List(Of TextField) = Owner.Body.Items(Of TextField)()
            For Each hf As HeaderFooter In Owner.HeadersAndFooters
                res.AddRange(hf.Part.Items(Of TextField)())
            Next
            Return res
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return All().Count
            End Get
        End Property

        ''' <summary>Inserts the field with its text at the input position.</summary>
        Public Function Add(textField As TextField) As Boolean
            Dim p As DocPart = Part
            If textField Is Nothing OrElse textField.Attached Then Return False
            Dim txt As String = textField.Text
            Dim pos As Integer = p.Caret
            textField.Span = New Span(pos, 0, textField)
            textField.Part = p
            p.Spans.Add(textField.Span)
            If txt.Length > 0 Then p.Replace(pos, 0, txt, textField.Span, p.Control.Selection.InsertFont()) Else p.Control.ContentChanged(False)
            Return True
        End Function

        ''' <summary>The field at the input position, or Nothing.</summary>
        Public Function GetItem() As TextField
            Return Part.ItemAt(Of TextField)(Part.Caret)
        End Function

        ''' <summary>The first field with this ID, or Nothing.</summary>
        Public Function GetItem(id As Integer) As TextField
            Return All().FirstOrDefault(Function(f) f.ID = id)
        End Function

        ''' <summary>Removes the field together with its text.</summary>
        Public Function Remove(textField As TextField) As Boolean
            Return Remove(textField, False)
        End Function

        ''' <summary>Removes the field; keepText leaves its text in the document as plain text.</summary>
        Public Function Remove(textField As TextField, keepText As Boolean) As Boolean
            If textField Is Nothing OrElse Not textField.Attached Then Return False
            Dim p As DocPart = textField.Part
            Dim sp As Span = textField.Span
            p.Spans.Remove(sp)
            If Not keepText AndAlso sp.Length > 0 Then p.Replace(sp.Start, sp.Length, "", Nothing) Else p.Control.ContentChanged(False)
            textField.Part = Nothing
            Return True
        End Function

        Public Function GetEnumerator() As IEnumerator(Of TextField) Implements IEnumerable(Of TextField).GetEnumerator
            Return All().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>A field in a header or footer that shows the page number when printed.</summary>
    Public Class PageNumberField
        Friend Part As DocPart
        Friend Span As Span
        Public Property Name As String = ""
        Public Property ShowActivated As Boolean
        Public Property StartNumber As Integer = 1
        Public Property NumberFormat As NumberFormat = NumberFormat.ArabicNumbers
    End Class

    Public Class PageNumberFieldCollection
        Implements IEnumerable(Of PageNumberField)
        Private ReadOnly Part As DocPart

        Friend Sub New(part As DocPart)
            Me.Part = part
        End Sub

        ''' <summary>Inserts the field at the input position of its header or footer; it shows StartNumber on screen.</summary>
        Public Function Add(pageNumberField As PageNumberField) As Boolean
            If pageNumberField Is Nothing Then Return False
            Dim pos As Integer = Part.Caret
            pageNumberField.Span = New Span(pos, 0, pageNumberField)
            pageNumberField.Part = Part
            Part.Spans.Add(pageNumberField.Span)
            Part.Replace(pos, 0, CStr(pageNumberField.StartNumber), pageNumberField.Span)
            Return True
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Part.Items(Of PageNumberField)().Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of PageNumberField) Implements IEnumerable(Of PageNumberField).GetEnumerator
            Return Part.Items(Of PageNumberField)().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>A header or footer: its own editable text above or below the main text, printed on each page (or the first page).</summary>
    Public Class HeaderFooter
        Friend ReadOnly Part As DocPart
        Private ReadOnly Owner As TextControl

        Friend Sub New(owner As TextControl, type As HeaderFooterType)
            Me.Owner = owner
            Me.Type = type
            Part = New DocPart(owner, Me)
            With Part.Box
                .BackColor = Color.FromArgb(245, 245, 235)
                .Height = 48
                .ScrollBars = RichTextBoxScrollBars.None
                .Dock = If(type = HeaderFooterType.Header OrElse type = HeaderFooterType.FirstPageHeader, DockStyle.Top, DockStyle.Bottom)
            End With
            TextFields = New TextFieldCollection(owner, Part)
            PageNumberFields = New PageNumberFieldCollection(Part)
        End Sub

        Public ReadOnly Property Type As HeaderFooterType
        Public ReadOnly Property TextFields As TextFieldCollection
        Public ReadOnly Property PageNumberFields As PageNumberFieldCollection

        Public Property Text As String
            Get
                Return Part.Text
            End Get
            Set(value As String)
                Part.Replace(0, Part.Text.Length, value, Nothing)
            End Set
        End Property

        ''' <summary>Makes this header or footer the part being edited (raises HeaderFooterActivated).</summary>
        Public Sub Activate()
            Owner.ActivateHeaderFooter(Me)
            Part.Box.Focus()
        End Sub

        ''' <summary>Returns editing to the main text (raises HeaderFooterDeactivated).</summary>
        Public Sub Deactivate()
            If Owner.ActiveHeaderFooter Is Me Then Owner.ActivateHeaderFooter(Nothing)
        End Sub
    End Class

    Public Class HeaderFooterCollection
        Implements IEnumerable(Of HeaderFooter)
        Private ReadOnly Owner As TextControl
        Friend ReadOnly List As New List(Of HeaderFooter)

        Friend Sub New(owner As TextControl)
            Me.Owner = owner
        End Sub

        ''' <summary>Adds a header or footer of this type unless the document has one.</summary>
        Public Function Add(type As HeaderFooterType) As Boolean
            If GetItem(type) IsNot Nothing Then Return False
            Dim hf As New HeaderFooter(Owner, type)
            List.Add(hf)
            Owner.ShowPart(hf.Part, True)
            Return True
        End Function

        Public Function GetItem(type As HeaderFooterType) As HeaderFooter
            Return List.FirstOrDefault(Function(h) h.Type = type)
        End Function

        Public Sub Remove(type As HeaderFooterType)
            Dim hf As HeaderFooter = GetItem(type)
            If hf Is Nothing Then Return
            hf.Deactivate()
            List.Remove(hf)
            Owner.ShowPart(hf.Part, False)
            Owner.ContentChanged(False)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of HeaderFooter) Implements IEnumerable(Of HeaderFooter).GetEnumerator
            Return List.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' A picture in the main text. On screen it is the placeholder "[Bild]"; it is printed and saved as a
    ''' picture. Size is in twips and includes the scaling (percent).
    ''' </summary>
    Public Class Image
        Friend Span As Span
        Friend Picture As System.Drawing.Image
        Friend Mode As ImageInsertionMode

        Public Sub New()
        End Sub
        Public Sub New(image As System.Drawing.Image)
            Picture = image
        End Sub

        Public Shared Widening Operator CType(image As System.Drawing.Image) As Image
            Return If(image Is Nothing, Nothing, New Image(image))
        End Operator

        Public Property SaveMode As ImageSaveMode = ImageSaveMode.SaveAsData
        Public Property HorizontalScaling As Integer = 100
        Public Property VerticalScaling As Integer = 100

        Public ReadOnly Property Size As Size
            Get
                If Picture Is Nothing Then Return System.Drawing.Size.Empty
                Dim dx As Single = If(Picture.HorizontalResolution > 0, Picture.HorizontalResolution, 96)
                Dim dy As Single = If(Picture.VerticalResolution > 0, Picture.VerticalResolution, 96)
                Return New Size(CInt(Picture.Width * 1440 / dx * HorizontalScaling / 100), CInt(Picture.Height * 1440 / dy * VerticalScaling / 100))
            End Get
        End Property
    End Class

    Public Class ImageCollection
        Private ReadOnly Owner As TextControl

        Friend Sub New(owner As TextControl)
            Me.Owner = owner
        End Sub

        ''' <summary>The image at the input position, or Nothing.</summary>
        Public Function GetItem() As Image
            Return Owner.Body.ItemAt(Of Image)(Owner.Body.Caret)
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Owner.Body.Items(Of Image)().Count
            End Get
        End Property

        ''' <summary>
        ''' Inserts the image at textPosition (-1: the input position). An image without a picture asks the user
        ''' for a picture file first; cancelling inserts nothing.
        ''' </summary>
        Public Function Add(image As Image, alignment As HorizontalAlignment, textPosition As Integer, insertionMode As ImageInsertionMode) As Boolean
            If image Is Nothing Then Return False
            If image.Picture Is Nothing Then
                Using dlg As New OpenFileDialog With {.Filter = "Bilder|*.bmp;*.png;*.jpg;*.jpeg;*.gif;*.tif;*.tiff;*.emf;*.wmf|Alle Dateien|*.*"}
                    If dlg.ShowDialog() <> DialogResult.OK Then Return False
                    Using fs As New IO.FileStream(dlg.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                        image.Picture = New Bitmap(System.Drawing.Image.FromStream(fs))
                    End Using
                End Using
            End If
            Dim part As DocPart = Owner.Body
            Dim pos As Integer = If(textPosition < 0, part.Caret, Math.Min(textPosition, part.Text.Length))
            If insertionMode = ImageInsertionMode.AsParagraph AndAlso pos > 0 AndAlso part.Text(pos - 1) <> vbLf Then
                pos += part.Replace(pos, 0, vbLf, Nothing)
            End If
            image.Mode = insertionMode
            image.Span = New Span(pos, 0, image)
            part.Spans.Add(image.Span)
            part.Replace(pos, 0, "[Bild]", image.Span)
            If insertionMode = ImageInsertionMode.AsParagraph Then part.Replace(image.Span.End, 0, vbLf, Nothing)
            Return True
        End Function

        ''' <summary>Inserts the image at the input position (location is kept by the stand-in as the text position).</summary>
        Public Function Add(image As Image, location As Point, insertionMode As ImageInsertionMode) As Boolean
            Return Add(image, HorizontalAlignment.Left, -1, insertionMode)
        End Function
    End Class

    Public Class TextFrameCollection
        Private ReadOnly Owner As TextControl

        Friend Sub New(owner As TextControl)
            Me.Owner = owner
        End Sub

        Public Function GetItem() As TextFrame
            Return Owner.Body.ItemAt(Of TextFrame)(Owner.Body.Caret)
        End Function

        ''' <summary>Inserts the frame at textPosition as the placeholder "[Textrahmen]".</summary>
        Public Function Add(textFrame As TextFrame, textPosition As Integer) As Boolean
            If textFrame Is Nothing Then Return False
            Dim part As DocPart = Owner.Body
            Dim pos As Integer = If(textPosition < 0, part.Caret, Math.Min(textPosition, part.Text.Length))
            textFrame.Span = New Span(pos, 0, textFrame)
            part.Spans.Add(textFrame.Span)
            part.Replace(pos, 0, "[Textrahmen]", textFrame.Span)
            Return True
        End Function
    End Class

    ''' <summary>Page size, margins and orientation of the document (one section).</summary>
    Public Class SectionFormat
        Public Property PageSize As New PageSize
        Public Property PageMargins As New PageMargins
        Public Property Landscape As Boolean
    End Class

    Public Class Section
        Friend Sub New()
        End Sub
        Public ReadOnly Property Format As New SectionFormat
    End Class

    Public Class SectionCollection
        Private ReadOnly Owner As TextControl

        Friend Sub New(owner As TextControl)
            Me.Owner = owner
        End Sub

        ''' <summary>The section at the input position: the stand-in's documents have one section.</summary>
        Public Function GetItem() As Section
            Return Owner.MainSection
        End Function

        Public Function GetItem(number As Integer) As Section
            Return Owner.MainSection
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return 1
            End Get
        End Property
    End Class

End Namespace
