' Stand-in for TX Text Control (stubs/TXTextControl): TextControl, the word-processor control, as a plain
' Windows Forms control. The main text is a RichTextBox (see DocPart.vb); headers and footers are smaller
' RichTextBoxes above and below it. Fields, tables, images and frames live in the text as spans.
' Load/Save and the file formats are in Storage.vb, printing and page count in Printing.vb.
Imports System.Drawing.Printing

Namespace TXTextControl

    ''' <summary>
    ''' Hosts the main text's RichTextBox, which fills the control, and adds or removes header and
    ''' footer boxes through ShowPart. ActivePart chooses which box the editing commands, dialogs
    ''' and Selection act on. Focusing a header or footer box switches it through BoxEnter and
    ''' ActivateHeaderFooter, which raises the deactivation event before the activation event.
    ''' ContentChanged collapses a run of edits into one Changed event: it queues RaiseChangedLater
    ''' with BeginInvoke and uses ChangedPending as the guard. ContentLoaded raises Changed at once
    ''' and cancels any queued event. Page size, margins and orientation are read from and written
    ''' to MainSection.Format.
    ''' </summary>
    Public Class TextControl
        Inherits Control

        Friend ReadOnly Body As DocPart
        Friend ActiveHeaderFooter As HeaderFooter
        Friend ReadOnly MainSection As New Section
        Private ChangedPending As Boolean
        Private _BorderStyle As BorderStyle = BorderStyle.None
        Private _EditMode As EditMode = EditMode.Edit
        Private _ZoomFactor As Integer = 100
        Private _ButtonBar As ButtonBar
        Private _RulerBar As RulerBar
        Private _VerticalRulerBar As RulerBar
        Private _ScrollBars As ScrollBars = ScrollBars.Both

        Public Event Changed As EventHandler
        Public Event HeaderFooterActivated(sender As Object, e As HeaderFooterEventArgs)
        Public Event HeaderFooterDeactivated(sender As Object, e As HeaderFooterEventArgs)
        Public Event ImageDoubleClicked(sender As Object, e As ImageEventArgs)
        Public Event ImageRightClicked(sender As Object, e As ImageEventArgs)
        Public Event TextFrameDoubleClicked(sender As Object, e As TextFrameEventArgs)
        Public Event TextFrameRightClicked(sender As Object, e As TextFrameEventArgs)
        Public Event TextFieldLeft(sender As Object, e As TextFieldEventArgs)

        Public Sub New()
            Body = New DocPart(Me, Nothing)
            Selection = New Selection(Me)
            Tables = New TableCollection(Me)
            TextFields = New TextFieldCollection(Me, Nothing)
            HeadersAndFooters = New HeaderFooterCollection(Me)
            Images = New ImageCollection(Me)
            TextFrames = New TextFrameCollection(Me)
            Sections = New SectionCollection(Me)
            InputPosition = New InputPosition(Me)
            ParagraphFormat = New ParagraphFormat(Nothing)
            Body.Box.Dock = DockStyle.Fill
            Body.Box.BackColor = SystemColors.Window
            AddHandler Body.Box.MouseDown, AddressOf BoxMouseDown
            AddHandler Body.Box.MouseDoubleClick, AddressOf BoxMouseDoubleClick
            ShowPart(Body, True)
            Size = New Size(300, 200)
        End Sub

#Region "Parts, events"
        ''' <summary>The part being edited: the activated header or footer, else the main text.</summary>
        Friend ReadOnly Property ActivePart As DocPart
            Get
                Return If(ActiveHeaderFooter Is Nothing, Body, ActiveHeaderFooter.Part)
            End Get
        End Property

        Friend Sub ShowPart(part As DocPart, visible As Boolean)
            If visible Then
                part.Box.Font = Font
                part.Box.ReadOnly = (_EditMode And EditMode.ReadOnly) <> 0
                part.Box.ContextMenuStrip = ContextMenuStrip
                Controls.Add(part.Box)
                AddHandler part.Box.Enter, AddressOf BoxEnter
                Body.Box.BringToFront()
            Else
                RemoveHandler part.Box.Enter, AddressOf BoxEnter
                Controls.Remove(part.Box)
            End If
        End Sub

        Friend Sub ActivateHeaderFooter(hf As HeaderFooter)
            If hf Is ActiveHeaderFooter Then Return
            Dim old As HeaderFooter = ActiveHeaderFooter
            If old IsNot Nothing Then
                ActiveHeaderFooter = Nothing
                RaiseEvent HeaderFooterDeactivated(Me, New HeaderFooterEventArgs(old))
            End If
            If hf IsNot Nothing Then
                ActiveHeaderFooter = hf
                RaiseEvent HeaderFooterActivated(Me, New HeaderFooterEventArgs(hf))
            End If
        End Sub

        Private Sub BoxEnter(sender As Object, e As EventArgs)
            ActivateHeaderFooter(HeadersAndFooters.List.FirstOrDefault(Function(h) h.Part.Box Is sender))
        End Sub

        ''' <summary>Raises Changed once after a run of edits (by the user or the program), from the message loop.</summary>
        Friend Sub ContentChanged(user As Boolean)
            If user AndAlso Not IsHandleCreated Then
                RaiseEvent Changed(Me, EventArgs.Empty)
            ElseIf Not ChangedPending AndAlso IsHandleCreated Then
                ChangedPending = True
                BeginInvoke(New MethodInvoker(AddressOf RaiseChangedLater))
            End If
        End Sub

        Private Sub RaiseChangedLater()
            If Not ChangedPending Then Return
            ChangedPending = False
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>A loaded document raises Changed at once, so that a flag the caller resets after Load stays reset.</summary>
        Friend Sub ContentLoaded()
            ChangedPending = False
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnTextFieldLeft(field As TextField)
            RaiseEvent TextFieldLeft(Me, New TextFieldEventArgs(field))
        End Sub

        Private Sub BoxMouseDown(sender As Object, e As MouseEventArgs)
            If e.Button = MouseButtons.Right Then
                Dim idx As Integer = Body.Box.GetCharIndexFromPosition(e.Location)
                If Body.Box.SelectionLength = 0 Then Body.Box.Select(idx, 0)
                Dim img As Image = Body.ItemAt(Of Image)(idx)
                If img IsNot Nothing Then RaiseEvent ImageRightClicked(Me, New ImageEventArgs(img))
                Dim frm As TextFrame = Body.ItemAt(Of TextFrame)(idx)
                If frm IsNot Nothing Then RaiseEvent TextFrameRightClicked(Me, New TextFrameEventArgs(frm))
            End If
            OnMouseDown(New MouseEventArgs(e.Button, e.Clicks, e.X + Body.Box.Left, e.Y + Body.Box.Top, e.Delta))
        End Sub

        Private Sub BoxMouseDoubleClick(sender As Object, e As MouseEventArgs)
            Dim idx As Integer = Body.Box.GetCharIndexFromPosition(e.Location)
            Dim img As Image = Body.ItemAt(Of Image)(idx)
            If img IsNot Nothing Then RaiseEvent ImageDoubleClicked(Me, New ImageEventArgs(img))
            Dim frm As TextFrame = Body.ItemAt(Of TextFrame)(idx)
            If frm IsNot Nothing Then RaiseEvent TextFrameDoubleClicked(Me, New TextFrameEventArgs(frm))
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            ActivePart.Box.Focus()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Body.Box.Font = Font
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            Body.Box.BackColor = BackColor
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            Body.Box.ContextMenuStrip = ContextMenuStrip
            For Each hf As HeaderFooter In HeadersAndFooters
                hf.Part.Box.ContextMenuStrip = ContextMenuStrip
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _BorderStyle = BorderStyle.FixedSingle Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.DimGray, ButtonBorderStyle.Solid)
        End Sub
#End Region

#Region "Properties"
        Public ReadOnly Property Selection As Selection
        Public ReadOnly Property Tables As TableCollection
        ''' <summary>The text fields of the part being edited (main text, or the activated header/footer).</summary>
        Public ReadOnly Property TextFields As TextFieldCollection
        Public ReadOnly Property HeadersAndFooters As HeaderFooterCollection
        Public ReadOnly Property Images As ImageCollection
        Public ReadOnly Property TextFrames As TextFrameCollection
        Public ReadOnly Property Sections As SectionCollection
        Public ReadOnly Property InputPosition As InputPosition
        ''' <summary>Default paragraph settings (kept).</summary>
        Public ReadOnly Property ParagraphFormat As ParagraphFormat

        ''' <summary>The main text. Setting it replaces the whole main text with plain text.</summary>
        Public Overrides Property Text As String
            Get
                If Body Is Nothing Then Return ""
                Return Body.Text
            End Get
            Set(value As String)
                If Body Is Nothing Then Return
                Body.Spans.Clear()
                Body.Replace(0, Body.Text.Length, value, Nothing)
            End Set
        End Property

        Public Property PageSize As PageSize
            Get
                Return MainSection.Format.PageSize
            End Get
            Set(value As PageSize)
                MainSection.Format.PageSize = value
            End Set
        End Property

        Public Property PageMargins As PageMargins
            Get
                Return MainSection.Format.PageMargins
            End Get
            Set(value As PageMargins)
                MainSection.Format.PageMargins = value
            End Set
        End Property

        Public Property Landscape As Boolean
            Get
                Return MainSection.Format.Landscape
            End Get
            Set(value As Boolean)
                MainSection.Format.Landscape = value
            End Set
        End Property

        Public Shadows Property BorderStyle As BorderStyle
            Get
                Return _BorderStyle
            End Get
            Set(value As BorderStyle)
                _BorderStyle = value
                Padding = If(value = BorderStyle.FixedSingle, New Padding(1), New Padding(0))
                Invalidate()
            End Set
        End Property

        Public Property EditMode As EditMode
            Get
                Return _EditMode
            End Get
            Set(value As EditMode)
                _EditMode = value
                Dim ro As Boolean = (value And EditMode.ReadOnly) <> 0
                Body.Box.ReadOnly = ro
                For Each hf As HeaderFooter In HeadersAndFooters
                    hf.Part.Box.ReadOnly = ro
                Next
                Body.Box.TabStop = Not ro OrElse (value And EditMode.Selectable) <> 0
            End Set
        End Property

        ''' <summary>Kept; the stand-in shows every view as plain flowing text.</summary>
        Public Property ViewMode As ViewMode = ViewMode.PageView

        Public Property ScrollBars As ScrollBars
            Get
                Return _ScrollBars
            End Get
            Set(value As ScrollBars)
                _ScrollBars = value
                Body.Box.ScrollBars = CType(value, RichTextBoxScrollBars)
            End Set
        End Property

        ''' <summary>Zoom in percent (10 to 400).</summary>
        Public Property ZoomFactor As Integer
            Get
                Return _ZoomFactor
            End Get
            Set(value As Integer)
                _ZoomFactor = Math.Max(10, Math.Min(400, value))
                Try
                    Body.Box.ZoomFactor = CSng(_ZoomFactor / 100)
                Catch ex As ArgumentException
                End Try
                If _RulerBar IsNot Nothing Then _RulerBar.Invalidate()
                If _VerticalRulerBar IsNot Nothing Then _VerticalRulerBar.Invalidate()
            End Set
        End Property

        Public Property TextBackColor As Color
            Get
                Return Body.Box.BackColor
            End Get
            Set(value As Color)
                Body.Box.BackColor = value
            End Set
        End Property

        Public Property ButtonBar As ButtonBar
            Get
                Return _ButtonBar
            End Get
            Set(value As ButtonBar)
                If _ButtonBar IsNot Nothing Then _ButtonBar.Target = Nothing
                _ButtonBar = value
                If value IsNot Nothing Then value.Target = Me
            End Set
        End Property

        Public Property RulerBar As RulerBar
            Get
                Return _RulerBar
            End Get
            Set(value As RulerBar)
                _RulerBar = value
                If value IsNot Nothing Then value.Target = Me : value.Invalidate()
            End Set
        End Property

        Public Property VerticalRulerBar As RulerBar
            Get
                Return _VerticalRulerBar
            End Get
            Set(value As RulerBar)
                _VerticalRulerBar = value
                If value IsNot Nothing Then value.Target = Me : value.Invalidate()
            End Set
        End Property
#End Region

#Region "Editing"
        ''' <summary>Empties the document: main text, headers and footers.</summary>
        Public Sub ResetContents()
            For Each hf As HeaderFooter In HeadersAndFooters.List.ToList()
                HeadersAndFooters.Remove(hf.Type)
            Next
            Body.SetContent(Nothing, "")
            ContentChanged(False)
        End Sub

        Public Sub SelectAll()
            ActivePart.Box.SelectAll()
        End Sub
        Public Sub Cut()
            ActivePart.Box.Cut()
        End Sub
        Public Sub Copy()
            ActivePart.Box.Copy()
        End Sub
        Public Sub Paste()
            ActivePart.Box.Paste()
        End Sub
        Public Sub Undo()
            ActivePart.Box.Undo()
        End Sub
        Public Sub Redo()
            ActivePart.Box.Redo()
        End Sub

        ''' <summary>Asks for a text and selects its next occurrence after the input position.</summary>
        Public Sub Find()
            ' Unlike TX Text Control, whose Find opens its own search dialog, this asks for the
            ' text with InputBox and matches case-insensitively. If nothing matches after the
            ' input position, it searches again from the start of the text.
            Dim what As String = InputBox("Suchen nach:", "Suchen")
            If what = "" Then Return
            Dim p As DocPart = ActivePart
            Dim i As Integer = p.Text.IndexOf(DocPart.Norm(what), Math.Min(p.Caret + p.Box.SelectionLength, p.Text.Length), StringComparison.CurrentCultureIgnoreCase)
            If i < 0 Then i = p.Text.IndexOf(DocPart.Norm(what), StringComparison.CurrentCultureIgnoreCase)
            If i < 0 Then
                MsgBox("'" & what & "' wurde nicht gefunden.", MsgBoxStyle.Information, "Suchen")
            Else
                p.Box.Select(i, what.Length)
                p.Box.ScrollToCaret()
            End If
        End Sub

        ''' <summary>Asks for a text and its replacement and replaces every occurrence.</summary>
        Public Sub Replace()
            ' Unlike TX Text Control, whose Replace opens its own dialog, this asks twice with
            ' InputBox and replaces every occurrence without confirmation, matching
            ' case-sensitively. Each search resumes behind the inserted text, so a replacement
            ' that contains the search text is not matched again.
            Dim what As String = DocPart.Norm(InputBox("Suchen nach:", "Ersetzen"))
            If what = "" Then Return
            Dim repl As String = DocPart.Norm(InputBox("Ersetzen durch:", "Ersetzen"))
            Dim p As DocPart = ActivePart
            Dim n As Integer = 0, i As Integer = p.Text.IndexOf(what, StringComparison.CurrentCulture)
            Do While i >= 0
                p.Replace(i, what.Length, repl, Nothing)
                n += 1
                i = p.Text.IndexOf(what, i + repl.Length, StringComparison.CurrentCulture)
            Loop
            MsgBox(n & " Ersetzung(en).", MsgBoxStyle.Information, "Ersetzen")
        End Sub
#End Region

#Region "Dialogs"
        ''' <summary>The Windows Forms font dialog for the selection.</summary>
        Public Sub FontDialog()
            Dim box As RichTextBox = ActivePart.Box
            Using dlg As New System.Windows.Forms.FontDialog With {.Font = If(box.SelectionFont, box.Font)}
                If dlg.ShowDialog(Me) = DialogResult.OK Then box.SelectionFont = dlg.Font
            End Using
        End Sub

        ''' <summary>No Windows Forms dialog fits: the stand-in does nothing.</summary>
        Public Sub ParagraphFormatDialog()
        End Sub

        ''' <summary>Switches bullets of the selected paragraphs on or off (no list dialog in Windows Forms).</summary>
        Public Sub ListFormatDialog()
            Dim box As RichTextBox = ActivePart.Box
            box.SelectionBullet = Not box.SelectionBullet
        End Sub

        ''' <summary>No Windows Forms dialog fits: the stand-in does nothing.</summary>
        Public Sub TabDialog()
        End Sub

        ''' <summary>The Windows Forms page setup dialog for page size, margins and orientation.</summary>
        Public Sub SectionFormatDialog(startTab As Integer)
            ' The startTab argument is ignored because the Windows Forms page setup dialog has no
            ' tabs. TX Text Control opens its section format dialog at the given tab.
            Dim f As SectionFormat = MainSection.Format
            Dim ps As New PageSettings With {.Landscape = f.Landscape}
            Dim w As Double = Math.Min(f.PageSize.Width, f.PageSize.Height), h As Double = Math.Max(f.PageSize.Width, f.PageSize.Height)
            ps.PaperSize = New PaperSize("Benutzerdefiniert", CInt(w), CInt(h))
            ps.Margins = New Margins(CInt(f.PageMargins.Left), CInt(f.PageMargins.Right), CInt(f.PageMargins.Top), CInt(f.PageMargins.Bottom))
            Using dlg As New PageSetupDialog With {.PageSettings = ps, .EnableMetric = True}
                If dlg.ShowDialog(Me) = DialogResult.OK Then
                    f.Landscape = ps.Landscape
                    w = ps.PaperSize.Width : h = ps.PaperSize.Height
                    f.PageSize = If(ps.Landscape, New PageSize(Math.Max(w, h), Math.Min(w, h)), New PageSize(Math.Min(w, h), Math.Max(w, h)))
                    f.PageMargins = New PageMargins(ps.Margins.Left, ps.Margins.Top, ps.Margins.Right, ps.Margins.Bottom)
                    ContentChanged(False)
                End If
            End Using
        End Sub

        ''' <summary>No Windows Forms dialog fits: the stand-in does nothing.</summary>
        Public Sub ImageAttributesDialog()
        End Sub

        ''' <summary>No Windows Forms dialog fits: the stand-in does nothing.</summary>
        Public Sub TextFrameAttributesDialog()
        End Sub

        ''' <summary>No Windows Forms dialog fits: the stand-in does nothing.</summary>
        Public Sub TableFormatDialog()
        End Sub
#End Region

    End Class

    ''' <summary>The selection (or input position) of the part being edited. Text inserts there; Bold, Italic,
    ''' FontName and FontSize (twips) format the selection and the text inserted next.</summary>
    Public Class Selection
        Private ReadOnly Owner As TextControl
        Private FmtBold As Boolean?
        Private FmtItalic As Boolean?
        Private FmtSize As Integer?
        Private FmtName As String

        Friend Sub New(owner As TextControl)
            Me.Owner = owner
            ParagraphFormat = New ParagraphFormat(owner)
        End Sub

        Public ReadOnly Property ParagraphFormat As ParagraphFormat

        Private ReadOnly Property Box As RichTextBox
            Get
                Return Owner.ActivePart.Box
            End Get
        End Property

        Public Property Start As Integer
            Get
                Return Box.SelectionStart
            End Get
            Set(value As Integer)
                Owner.ActivePart.Select(value, 0)
            End Set
        End Property

        Public Property Length As Integer
            Get
                Return Box.SelectionLength
            End Get
            Set(value As Integer)
                Owner.ActivePart.Select(Box.SelectionStart, value)
            End Set
        End Property

        Public Property Text As String
            Get
                Return DocPart.Norm(Box.SelectedText)
            End Get
            Set(value As String)
                Dim p As DocPart = Owner.ActivePart
                p.Replace(p.Caret, Box.SelectionLength, value, Nothing, InsertFont())
            End Set
        End Property

        Public Property Bold As Boolean
            Get
                Return If(FmtBold, CurrentFont.Bold)
            End Get
            Set(value As Boolean)
                FmtBold = value
                ApplyToSelection()
            End Set
        End Property

        Public Property Italic As Boolean
            Get
                Return If(FmtItalic, CurrentFont.Italic)
            End Get
            Set(value As Boolean)
                FmtItalic = value
                ApplyToSelection()
            End Set
        End Property

        ''' <summary>Font size in twips (20 per point).</summary>
        Public Property FontSize As Integer
            Get
                Return If(FmtSize, CInt(CurrentFont.SizeInPoints * 20))
            End Get
            Set(value As Integer)
                FmtSize = value
                ApplyToSelection()
            End Set
        End Property

        Public Property FontName As String
            Get
                Return If(FmtName, CurrentFont.Name)
            End Get
            Set(value As String)
                FmtName = value
                ApplyToSelection()
            End Set
        End Property

        Private ReadOnly Property CurrentFont As Font
            Get
                Return If(Box.SelectionFont, Box.Font)
            End Get
        End Property

        Private Function Compose(baseFont As Font) As Font
            Dim style As FontStyle = baseFont.Style
            If FmtBold.HasValue Then style = If(FmtBold.Value, style Or FontStyle.Bold, style And Not FontStyle.Bold)
            If FmtItalic.HasValue Then style = If(FmtItalic.Value, style Or FontStyle.Italic, style And Not FontStyle.Italic)
            Dim size As Single = If(FmtSize.HasValue, CSng(FmtSize.Value / 20), baseFont.SizeInPoints)
            Return New Font(If(FmtName, baseFont.Name), Math.Max(1.0F, size), style, GraphicsUnit.Point)
        End Function

        ''' <summary>The font for inserted text when the program has set a format, else Nothing.</summary>
        Friend Function InsertFont() As Font
            If Not FmtBold.HasValue AndAlso Not FmtItalic.HasValue AndAlso Not FmtSize.HasValue AndAlso FmtName Is Nothing Then Return Nothing
            Return Compose(CurrentFont)
        End Function

        Private Sub ApplyToSelection()
            If Box.SelectionLength > 0 Then Box.SelectionFont = Compose(CurrentFont)
        End Sub
    End Class

End Namespace
