' Stand-in for TX Text Control (stubs/TXTextControl): the text engine behind TextControl. A DocPart is one
' part of a document (the main text, or one header or footer) held in a RichTextBox. Text fields, page
' number fields, tables, images and text frames are spans of that text; every edit, by the program or by
' the user, moves and resizes the spans, and a span whose whole text is deleted disappears.
' Line breaks are kept as a single LF. A table is a run of lines, one per row, cells separated by TAB.
Namespace TXTextControl

    ''' <summary>The stretch [Start, Start + Length) of a part's text that belongs to Owner.</summary>
    Friend NotInheritable Class Span
        Friend Start As Integer
        Friend Length As Integer
        Friend Owner As Object
        Friend Sub New(start As Integer, length As Integer, owner As Object)
            Me.Start = start : Me.Length = length : Me.Owner = owner
        End Sub
        Friend ReadOnly Property [End] As Integer
            Get
                Return Start + Length
            End Get
        End Property
    End Class

    Friend NotInheritable Class DocPart
        Friend ReadOnly Control As TextControl
        Friend ReadOnly Box As New RichTextBox
        Friend ReadOnly Spans As New List(Of Span)
        ''' <summary>Copy of Box.Text, current after every edit.</summary>
        Friend Text As String = ""
        ''' <summary>Above zero while the stand-in itself edits or selects.</summary>
        Friend Busy As Integer
        Friend ReadOnly HeaderFooter As HeaderFooter
        Private LastField As TextField

        Friend Sub New(owner As TextControl, hf As HeaderFooter)
            Control = owner
            HeaderFooter = hf
            Box.BorderStyle = System.Windows.Forms.BorderStyle.None
            Box.HideSelection = False
            Box.DetectUrls = False
            Box.AcceptsTab = True
            AddHandler Box.TextChanged, AddressOf BoxTextChanged
            AddHandler Box.SelectionChanged, AddressOf BoxSelectionChanged
        End Sub

        Friend Shared Function Norm(s As String) As String
            If s Is Nothing Then Return ""
            Return s.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
        End Function

        Friend Function Items(Of T)() As List(Of T)
            Return Spans.OrderBy(Function(s) s.Start).Select(Function(s) s.Owner).OfType(Of T)().ToList()
        End Function

        ''' <summary>The owner of type T whose span holds the position (both ends included), or Nothing.</summary>
        Friend Function ItemAt(Of T As Class)(pos As Integer) As T
            For Each s As Span In Spans
                If TypeOf s.Owner Is T AndAlso s.Start <= pos AndAlso pos <= s.End Then Return DirectCast(s.Owner, T)
            Next
            Return Nothing
        End Function

        Friend ReadOnly Property Caret As Integer
            Get
                Return Math.Min(Box.SelectionStart, Text.Length)
            End Get
        End Property

        Friend Sub [Select](start As Integer, length As Integer)
            Busy += 1
            Try
                start = Math.Max(0, Math.Min(start, Text.Length))
                Box.Select(start, Math.Max(0, Math.Min(length, Text.Length - start)))
            Finally
                Busy -= 1
            End Try
        End Sub

        ''' <summary>
        ''' Replaces len characters at pos with s. The span owner (if any) takes the inserted text even at its
        ''' edges; fmt, when given, formats the inserted text. The input position ends after the new text, or
        ''' with keepCaret stays where it was (moved with the text behind the edit).
        ''' Returns the number of characters inserted.
        ''' </summary>
        Friend Function Replace(pos As Integer, len As Integer, s As String, owner As Span, Optional fmt As Font = Nothing, Optional keepCaret As Boolean = False) As Integer
            s = Norm(s)
            pos = Math.Max(0, Math.Min(pos, Text.Length))
            len = Math.Max(0, Math.Min(len, Text.Length - pos))
            If len = 0 AndAlso s.Length = 0 Then Return 0
            Dim ins As Integer
            Dim caretBefore As Integer = Caret
            Busy += 1
            Try
                Box.Select(pos, len)
                Box.SelectedText = s
                ins = Box.TextLength - (Text.Length - len)
                Text = Box.Text
                Shift(pos, len, ins, owner, False)
                If fmt IsNot Nothing AndAlso ins > 0 Then
                    Box.Select(pos, ins)
                    Box.SelectionFont = fmt
                End If
                If Not keepCaret Then
                    Box.Select(pos + ins, 0)
                ElseIf caretBefore < pos Then
                    Box.Select(caretBefore, 0)
                Else
                    Box.Select(If(caretBefore >= pos + len, caretBefore - len + ins, pos + ins), 0)
                End If
            Finally
                Busy -= 1
            End Try
            Control.ContentChanged(False)
            Return ins
        End Function

        ''' <summary>Moves the spans for an edit at p that removed r and inserted i characters.</summary>
        Friend Sub Shift(p As Integer, r As Integer, i As Integer, owner As Span, user As Boolean)
            For k As Integer = Spans.Count - 1 To 0 Step -1
                Dim sp As Span = Spans(k)
                Dim a As Integer = sp.Start, b As Integer = sp.End
                If r > 0 AndAlso sp.Length > 0 AndAlso sp IsNot owner AndAlso a >= p AndAlso b <= p + r Then
                    Spans.RemoveAt(k)
                    Continue For
                End If
                ' Typing at the start of a table goes into its first cell.
                Dim own As Boolean = sp Is owner OrElse (user AndAlso r = 0 AndAlso p = a AndAlso TypeOf sp.Owner Is Table)
                Dim na As Integer, nb As Integer
                If a < p Then
                    na = a
                ElseIf a > p + r Then
                    na = a - r + i
                Else
                    na = If(own, p, p + i)
                End If
                If b < p Then
                    nb = b
                ElseIf b > p + r Then
                    nb = b - r + i
                Else
                    nb = If(own, p + i, p)
                End If
                sp.Start = na
                sp.Length = Math.Max(0, nb - na)
            Next
        End Sub

        ''' <summary>Replaces the whole part (RTF when given, else plain text); the spans are dropped.</summary>
        Friend Sub SetContent(rtf As String, plain As String)
            If plain IsNot Nothing Then plain = Norm(plain)
            Busy += 1
            Try
                Spans.Clear()
                Dim done As Boolean = False
                If Not String.IsNullOrEmpty(rtf) Then
                    Try
                        Box.Rtf = rtf
                        done = True
                    Catch ex As Exception
                        done = False
                    End Try
                End If
                If done AndAlso plain IsNot Nothing Then
                    ' The RTF reader may add a final line break; the stored text decides.
                    Dim t As String = Box.Text
                    If t.Length = plain.Length + 1 AndAlso t.StartsWith(plain) Then
                        Box.Select(t.Length - 1, 1)
                        Box.SelectedText = ""
                    End If
                    done = (Box.Text = plain)
                End If
                If Not done Then Box.Text = If(plain, "")
                Text = Box.Text
                Box.Select(0, 0)
            Finally
                Busy -= 1
            End Try
            LastField = Nothing
        End Sub

        Friend Sub SetAlignment(a As HorizontalAlignment)
            Box.SelectionAlignment = CType(a, System.Windows.Forms.HorizontalAlignment)
        End Sub

        ''' <summary>
        ''' RTF of the part, written by the stand-in (the RTF writer of Mono escapes neither braces nor
        ''' non-Latin-1 characters): fonts, sizes, bold/italic/underline runs, paragraph alignment.
        ''' </summary>
        Friend Function ToRtf() As String
            Dim runs As New List(Of KeyValuePair(Of Integer, Font))
            Dim aligns As New Dictionary(Of Integer, Integer)
            Dim keepS As Integer = Box.SelectionStart, keepL As Integer = Box.SelectionLength
            Busy += 1
            Try
                Dim pos As Integer = 0
                Do
                    ' Mono's RichTextBox tells a mixed selection only within one line.
                    Dim e As Integer = Text.IndexOf(vbLf, pos)
                    CollectRuns(pos, If(e < 0, Text.Length, e), runs)
                    Box.Select(pos, 0)
                    aligns(pos) = CInt(Box.SelectionAlignment)
                    pos = Text.IndexOf(vbLf, pos) + 1
                Loop While pos > 0
                Box.Select(keepS, keepL)
            Finally
                Busy -= 1
            End Try
            Dim fonts As List(Of String) = runs.Select(Function(r) r.Value.Name).Distinct().ToList()
            If fonts.Count = 0 Then fonts.Add(Box.Font.Name)
            Dim sb As New Text.StringBuilder("{\rtf1\ansi\deff0{\fonttbl")
            For i As Integer = 0 To fonts.Count - 1
                sb.Append("{\f" & i & "\fnil " & fonts(i) & ";}")
            Next
            sb.Append("}" & vbLf)
            Dim ri As Integer = 0
            For i As Integer = 0 To Text.Length
                If aligns.ContainsKey(i) Then sb.Append(If(i > 0, "\par" & vbLf, "") & "\pard" & {"\ql", "\qr", "\qc"}(Math.Min(2, aligns(i))) & " ")
                If ri < runs.Count AndAlso runs(ri).Key = i Then
                    Dim f As Font = runs(ri).Value
                    sb.Append("\f" & fonts.IndexOf(f.Name) & "\fs" & CInt(f.SizeInPoints * 2) & If(f.Bold, "\b", "\b0") & If(f.Italic, "\i", "\i0") & If(f.Underline, "\ul", "\ulnone") & " ")
                    ri += 1
                End If
                If i = Text.Length Then Exit For
                Dim ch As Char = Text(i)
                If ch = vbLf Then
                ElseIf ch = vbTab Then
                    sb.Append("\tab ")
                ElseIf ch = "\"c OrElse ch = "{"c OrElse ch = "}"c Then
                    sb.Append("\" & ch)
                ElseIf AscW(ch) < 128 Then
                    sb.Append(ch)
                Else
                    sb.Append("\u" & If(AscW(ch) > 32767, AscW(ch) - 65536, AscW(ch)) & "?")
                End If
            Next
            sb.Append("}")
            Return sb.ToString()
        End Function

        ''' <summary>Runs (start, font) of the text [a, b) within one line.</summary>
        Friend Function RunsOf(a As Integer, b As Integer) As List(Of KeyValuePair(Of Integer, Font))
            Dim runs As New List(Of KeyValuePair(Of Integer, Font))
            Dim keepS As Integer = Box.SelectionStart, keepL As Integer = Box.SelectionLength
            Busy += 1
            Try
                CollectRuns(a, b, runs)
                Box.Select(keepS, keepL)
            Finally
                Busy -= 1
            End Try
            Return runs
        End Function

        ''' <summary>Runs of equal font in [a, b): halves a range until its selection has one font.</summary>
        Private Sub CollectRuns(a As Integer, b As Integer, runs As List(Of KeyValuePair(Of Integer, Font)))
            If b <= a Then Return
            Box.Select(a, b - a)
            Dim f As Font = Box.SelectionFont
            If f Is Nothing AndAlso b - a > 1 Then
                Dim m As Integer = (a + b) \ 2
                CollectRuns(a, m, runs)
                CollectRuns(m, b, runs)
                Return
            End If
            f = If(f, Box.Font)
            If runs.Count > 0 Then
                Dim l As Font = runs(runs.Count - 1).Value
                If l.Name = f.Name AndAlso l.SizeInPoints = f.SizeInPoints AndAlso l.Style = f.Style Then Return
            End If
            runs.Add(New KeyValuePair(Of Integer, Font)(a, f))
        End Sub

        ''' <summary>Font of the character at pos (for printing).</summary>
        Friend Function FontAt(pos As Integer) As Font
            If pos >= Text.Length Then Return Box.Font
            Dim keepS As Integer = Box.SelectionStart, keepL As Integer = Box.SelectionLength
            Busy += 1
            Try
                Box.Select(pos, 1)
                Return If(Box.SelectionFont, Box.Font)
            Finally
                Box.Select(keepS, keepL)
                Busy -= 1
            End Try
        End Function

        ''' <summary>Follows a user's edit: the change is found by comparing the old and the new text.</summary>
        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            If Busy > 0 Then Return
            Dim nt As String = Box.Text, ot As String = Text
            If nt = ot Then Return
            Dim caret As Integer = Box.SelectionStart
            Dim delta As Integer = nt.Length - ot.Length
            Dim pre As Integer = 0, lim As Integer = Math.Min(ot.Length, nt.Length)
            Do While pre < lim AndAlso ot(pre) = nt(pre)
                pre += 1
            Loop
            pre = Math.Min(pre, Math.Max(0, If(delta > 0, caret - delta, caret)))
            Dim suf As Integer = 0
            Do While suf < ot.Length - pre AndAlso suf < nt.Length - pre AndAlso ot(ot.Length - 1 - suf) = nt(nt.Length - 1 - suf)
                suf += 1
            Loop
            Text = nt
            Shift(pre, ot.Length - pre - suf, nt.Length - pre - suf, Nothing, True)
            Control.ContentChanged(True)
        End Sub

        ''' <summary>Raises TextFieldLeft when the user's input position leaves a text field.</summary>
        Private Sub BoxSelectionChanged(sender As Object, e As EventArgs)
            If Busy > 0 Then Return
            Dim f As TextField = ItemAt(Of TextField)(Caret)
            If LastField IsNot Nothing AndAlso f IsNot LastField Then
                Dim left As TextField = LastField
                LastField = f
                If left.Attached Then Control.OnTextFieldLeft(left)
            Else
                LastField = f
            End If
        End Sub
    End Class

End Namespace
