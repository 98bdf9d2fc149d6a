' Stand-in for TX Text Control (stubs/TXTextControl): page layout, printing, page count and PDF output.
' The layout breaks the main text into pages of the section's size: paragraphs wrapped in the font of their
' first character, tables with their column widths and row borders, images scaled; headers and footers
' at the top and bottom of each page's text area with page number fields replaced by the page number.
' Units: 1/100 inch.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

Namespace TXTextControl

    ''' <summary>One drawing step on a page: text (Font set), line (X2/Y2) or picture.</summary>
    Friend NotInheritable Class PageOp
        Friend X As Single, Y As Single, X2 As Single, Y2 As Single
        Friend Text As String
        Friend Font As Font
        Friend Picture As System.Drawing.Image
    End Class

    Partial Public Class TextControl
        Private PrintPages As List(Of List(Of PageOp))
        Private PrintIndex As Integer

        ''' <summary>Number of pages of the document as printed on the section's page size.</summary>
        Public ReadOnly Property Pages As Integer
            Get
                Return LayoutPages(ContentSize).Count
            End Get
        End Property

        Private ReadOnly Property ContentSize As SizeF
            Get
                With MainSection.Format
                    Return New SizeF(CSng(Math.Max(50, .PageSize.Width - .PageMargins.Left - .PageMargins.Right)),
                                     CSng(Math.Max(50, .PageSize.Height - .PageMargins.Top - .PageMargins.Bottom)))
                End With
            End Get
        End Property

        ''' <summary>
        ''' Prints the document through the given PrintDocument (its printer settings, page range and document
        ''' name are the caller's); orientation and margins come from the section.
        ''' </summary>
        Public Sub Print(printDocument As PrintDocument)
            With MainSection.Format
                printDocument.DefaultPageSettings.Landscape = .Landscape
                printDocument.DefaultPageSettings.Margins = New Margins(CInt(.PageMargins.Left), CInt(.PageMargins.Right), CInt(.PageMargins.Top), CInt(.PageMargins.Bottom))
            End With
            PrintPages = Nothing
            AddHandler printDocument.PrintPage, AddressOf PrintPage
            Try
                printDocument.Print()
            Finally
                RemoveHandler printDocument.PrintPage, AddressOf PrintPage
                PrintPages = Nothing
            End Try
        End Sub

        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            If PrintPages Is Nothing Then
                PrintPages = LayoutPages(New SizeF(e.MarginBounds.Width, e.MarginBounds.Height))
                Dim ps As PrinterSettings = e.PageSettings.PrinterSettings
                PrintIndex = If(ps.PrintRange = PrintRange.SomePages, Math.Max(0, ps.FromPage - 1), 0)
            End If
            If PrintIndex < PrintPages.Count Then
                For Each op As PageOp In PrintPages(PrintIndex)
                    Dim x As Single = op.X + e.MarginBounds.Left, y As Single = op.Y + e.MarginBounds.Top
                    If op.Font IsNot Nothing Then
                        ' Text is always printed in black, whatever its color in the document. TX
                        ' Text Control prints text in its own color.
                        e.Graphics.DrawString(op.Text, op.Font, Brushes.Black, x, y, Typographic)
                    ElseIf op.Picture IsNot Nothing Then
                        e.Graphics.DrawImage(op.Picture, x, y, op.X2 - op.X, op.Y2 - op.Y)
                    Else
                        e.Graphics.DrawLine(Pens.Black, x, y, op.X2 + e.MarginBounds.Left, op.Y2 + e.MarginBounds.Top)
                    End If
                Next
            End If
            PrintIndex += 1
            Dim last As Integer = PrintPages.Count
            Dim settings As PrinterSettings = e.PageSettings.PrinterSettings
            If settings.PrintRange = PrintRange.SomePages Then last = Math.Min(last, settings.ToPage)
            e.HasMorePages = PrintIndex < last
        End Sub

#Region "Layout"
        Private Class Pager
            Friend Pages As New List(Of List(Of PageOp))
            Friend Page As List(Of PageOp)
            Friend Y As Single, Bottom As Single
        End Class

        ''' <summary>Lays the document out on pages of the given text area; text is measured on a bitmap.</summary>
        Private Function LayoutPages(area As SizeF) As List(Of List(Of PageOp))
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                Return LayoutPages(g, area)
            End Using
        End Function

        Private Shared ReadOnly Typographic As StringFormat = MakeTypographic()

        Private Shared Function MakeTypographic() As StringFormat
            Dim f As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
            f.FormatFlags = f.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
            Return f
        End Function

        ''' <summary>Width of the text in 1/100 inch.</summary>
        Private Shared Function Measure(g As Graphics, text As String, font As Font) As Single
            Return g.MeasureString(text, font, PointF.Empty, Typographic).Width * 100 / g.DpiX
        End Function

        Private Shared Function SpaceWidth(g As Graphics, font As Font) As Single
            Return Measure(g, "x x", font) - Measure(g, "xx", font)
        End Function

        Private Function LayoutPages(g As Graphics, area As SizeF) As List(Of List(Of PageOp))
            Dim pg As New Pager
            NewPage(pg, g, area)
            Dim t As String = Body.Text
            Dim pos As Integer = 0
            Do While pos < t.Length OrElse (pos = 0 AndAlso t.Length = 0)
                If t.Length = 0 Then Exit Do
                Dim tbl As Table = Body.Items(Of Table)().FirstOrDefault(Function(x) x.Span.Start = pos AndAlso x.Span.Length > 0)
                If tbl IsNot Nothing Then
                    LayoutTable(pg, g, area, tbl)
                    pos = tbl.Span.End
                    Continue Do
                End If
                Dim e As Integer = t.IndexOf(vbLf, pos)
                If e < 0 Then e = t.Length
                ' Images and frames are placed below the text of their line.
                Dim objSpans As List(Of Span) = Body.Spans.Where(Function(x) (TypeOf x.Owner Is Image OrElse TypeOf x.Owner Is TextFrame) AndAlso x.Start >= pos AndAlso x.End <= e).OrderBy(Function(x) x.Start).ToList()
                Dim pieces As List(Of Piece) = PiecesOf(Body, pos, e, objSpans)
                If pieces.Any(Function(p) p.Text.Trim().Length > 0) OrElse objSpans.Count = 0 Then
                    LayoutText(pg, g, area, pieces, Body, pos, Nothing)
                End If
                For Each o As Object In objSpans.Select(Function(x) x.Owner)
                    Dim sz As SizeF
                    Dim img As Image = TryCast(o, Image)
                    If img IsNot Nothing Then sz = New SizeF(img.Size.Width / 14.4F, img.Size.Height / 14.4F) Else sz = New SizeF(CType(o, TextFrame).Size.Width / 14.4F, CType(o, TextFrame).Size.Height / 14.4F)
                    If sz.Width > area.Width Then sz = New SizeF(area.Width, sz.Height * area.Width / sz.Width)
                    If pg.Y + sz.Height > pg.Bottom AndAlso pg.Page.Count > 0 Then NewPage(pg, g, area)
                    If img IsNot Nothing Then
                        pg.Page.Add(New PageOp With {.X = 0, .Y = pg.Y, .X2 = sz.Width, .Y2 = pg.Y + sz.Height, .Picture = img.Picture})
                    Else
                        ' A text frame appears here only as an empty outline of its size. TX Text
                        ' Control lays out and shows the text that the frame contains.
                        AddBox(pg.Page, 0, pg.Y, sz.Width, pg.Y + sz.Height)
                    End If
                    pg.Y += sz.Height
                Next
                pos = e + 1
            Loop
            Return pg.Pages
        End Function

        ''' <summary>Starts a page: header at the top, footer at the bottom of the text area.</summary>
        Private Sub NewPage(pg As Pager, g As Graphics, area As SizeF)
            pg.Page = New List(Of PageOp)
            pg.Pages.Add(pg.Page)
            Dim first As Boolean = pg.Pages.Count = 1
            Dim head As HeaderFooter = If(first, HeadersAndFooters.GetItem(HeaderFooterType.FirstPageHeader), Nothing)
            If head Is Nothing Then head = HeadersAndFooters.GetItem(HeaderFooterType.Header)
            Dim foot As HeaderFooter = If(first, HeadersAndFooters.GetItem(HeaderFooterType.FirstPageFooter), Nothing)
            If foot Is Nothing Then foot = HeadersAndFooters.GetItem(HeaderFooterType.Footer)
            pg.Y = 0
            pg.Bottom = area.Height
            If head IsNot Nothing Then
                pg.Y = LayoutHeaderFooter(pg.Page, g, area, head, 0, pg.Pages.Count) + 10
            End If
            If foot IsNot Nothing Then
                Dim ops As New List(Of PageOp)
                Dim h As Single = LayoutHeaderFooter(ops, g, area, foot, 0, pg.Pages.Count)
                For Each op As PageOp In ops
                    op.Y += area.Height - h : op.Y2 += area.Height - h
                Next
                pg.Page.AddRange(ops)
                pg.Bottom = area.Height - h - 10
            End If
        End Sub

        Private Function LayoutHeaderFooter(ops As List(Of PageOp), g As Graphics, area As SizeF, hf As HeaderFooter, y As Single, page As Integer) As Single
            Dim t As String = hf.Part.Text
            For Each sp As Span In hf.Part.Spans.Where(Function(x) TypeOf x.Owner Is PageNumberField).OrderByDescending(Function(x) x.Start)
                t = t.Substring(0, sp.Start) & CStr(DirectCast(sp.Owner, PageNumberField).StartNumber - 1 + page) & t.Substring(sp.End)
            Next
            Dim pos As Integer = 0
            For Each para As String In t.Split(CChar(vbLf))
                Dim pg As New Pager With {.Page = ops, .Y = y, .Bottom = Single.MaxValue}
                Dim at As Integer = Math.Min(pos, hf.Part.Text.Length)
                LayoutText(pg, g, area, New List(Of Piece) From {New Piece With {.Text = para, .Font = hf.Part.FontAt(at)}}, hf.Part, at, Nothing)
                y = pg.Y
                pos += para.Length + 1
            Next
            Return y
        End Function

        ''' <summary>A stretch of text in one font.</summary>
        Private Class Piece
            Friend Text As String
            Friend Font As Font
            Friend SpaceBefore As Boolean
        End Class

        ''' <summary>The text [a, b) of the part as pieces of equal font, leaving out the given spans.</summary>
        Private Shared Function PiecesOf(part As DocPart, a As Integer, b As Integer, skip As List(Of Span)) As List(Of Piece)
            Dim res As New List(Of Piece)
            Dim runs As List(Of KeyValuePair(Of Integer, Font)) = part.RunsOf(a, b)
            For r As Integer = 0 To runs.Count - 1
                Dim rs As Integer = runs(r).Key, re As Integer = If(r + 1 < runs.Count, runs(r + 1).Key, b)
                Dim sb As New StringBuilder
                For k As Integer = rs To re - 1
                    Dim kk As Integer = k
                    If Not skip.Any(Function(sp) kk >= sp.Start AndAlso kk < sp.End) Then sb.Append(part.Text(k))
                Next
                res.Add(New Piece With {.Text = sb.ToString(), .Font = runs(r).Value})
            Next
            If res.Count = 0 Then res.Add(New Piece With {.Text = "", .Font = part.FontAt(a)})
            Return res
        End Function

        ''' <summary>Wraps the pieces into the width and adds the lines, aligned like the paragraph at pos.</summary>
        Private Sub LayoutText(pg As Pager, g As Graphics, area As SizeF, pieces As List(Of Piece), part As DocPart, pos As Integer, cell As RectangleF?)
            Dim width As Single = If(cell.HasValue, cell.Value.Width, area.Width)
            Dim align As HorizontalAlignment = HorizontalAlignment.Left
            part.Busy += 1
            Try
                Dim keepS As Integer = part.Box.SelectionStart, keepL As Integer = part.Box.SelectionLength
                part.Box.Select(pos, 0)
                align = CType(part.Box.SelectionAlignment, HorizontalAlignment)
                part.Box.Select(keepS, keepL)
            Finally
                part.Busy -= 1
            End Try
            ' Words: split at spaces; a word may continue over a change of font.
            Dim words As New List(Of Piece)
            For Each p As Piece In pieces
                Dim parts As String() = p.Text.Split(" "c)
                For i As Integer = 0 To parts.Length - 1
                    If i > 0 OrElse words.Count = 0 Then
                        words.Add(New Piece With {.Text = parts(i), .Font = p.Font, .SpaceBefore = i > 0})
                    Else
                        words.Add(New Piece With {.Text = parts(i), .Font = p.Font})
                    End If
                Next
            Next
            Dim lines As New List(Of List(Of Piece))
            Dim cur As New List(Of Piece)
            Dim x As Single = 0
            For Each w As Piece In words
                Dim sp As Single = If(w.SpaceBefore, SpaceWidth(g, w.Font), 0)
                Dim ww As Single = Measure(g, w.Text, w.Font)
                If cur.Count > 0 AndAlso w.SpaceBefore AndAlso x + sp + ww > width Then
                    lines.Add(cur) : cur = New List(Of Piece) : x = 0 : sp = 0
                End If
                Dim txt As String = w.Text
                Do While ww > width - x AndAlso txt.Length > 1
                    ' A word wider than the line is broken between characters.
                    Dim n As Integer = txt.Length - 1
                    Do While n > 1 AndAlso x + sp + Measure(g, txt.Substring(0, n), w.Font) > width
                        n -= 1
                    Loop
                    If x + sp + Measure(g, txt.Substring(0, n), w.Font) > width AndAlso cur.Count > 0 Then
                        lines.Add(cur) : cur = New List(Of Piece) : x = 0 : sp = 0
                        Continue Do
                    End If
                    cur.Add(New Piece With {.Text = txt.Substring(0, n), .Font = w.Font, .SpaceBefore = sp > 0})
                    lines.Add(cur) : cur = New List(Of Piece) : x = 0 : sp = 0
                    txt = txt.Substring(n)
                    ww = Measure(g, txt, w.Font)
                Loop
                cur.Add(New Piece With {.Text = txt, .Font = w.Font, .SpaceBefore = sp > 0})
                x += sp + ww
            Next
            lines.Add(cur)
            For Each ln As List(Of Piece) In lines
                Dim h As Single = ln.Select(Function(p) p.Font.GetHeight(100.0F)).DefaultIfEmpty(pieces(0).Font.GetHeight(100.0F)).Max()
                If Not cell.HasValue AndAlso pg.Y + h > pg.Bottom AndAlso pg.Page.Count > 0 Then NewPage(pg, g, area)
                Dim lw As Single = ln.Sum(Function(p) Measure(g, p.Text, p.Font) + If(p.SpaceBefore, SpaceWidth(g, p.Font), 0))
                x = If(align = HorizontalAlignment.Center, (width - lw) / 2, If(align = HorizontalAlignment.Right, width - lw, 0))
                x = Math.Max(0, x) + If(cell.HasValue, cell.Value.X, 0)
                For Each p As Piece In ln
                    If p.SpaceBefore Then x += SpaceWidth(g, p.Font)
                    If p.Text.Length > 0 Then pg.Page.Add(New PageOp With {.X = x, .Y = pg.Y, .Text = p.Text, .Font = p.Font})
                    x += Measure(g, p.Text, p.Font)
                Next
                pg.Y += h
            Next
        End Sub

        Private Sub LayoutTable(pg As Pager, g As Graphics, area As SizeF, tbl As Table)
            Dim grid As List(Of List(Of CellPos)) = tbl.Grid()
            Const pad As Single = 4
            For r As Integer = 0 To grid.Count - 1
                Dim cells As List(Of CellPos) = grid(r)
                Dim font As Font = Body.FontAt(cells(0).Start)
                Dim cf As TableCellFormat = tbl.RowFormat(r)
                ' Measure the row, then place it on this page or the next.
                Dim ops As New List(Of PageOp)
                Dim x As Single = 0, rowH As Single = font.GetHeight(100.0F) + 2 * pad
                Dim xs As New List(Of Single) From {0}
                For c As Integer = 0 To cells.Count - 1
                    Dim w As Single = tbl.Widths(Math.Min(c, tbl.Widths.Count - 1)) / 14.4F
                    Dim cp As New Pager With {.Page = ops, .Y = pad, .Bottom = Single.MaxValue}
                    LayoutText(cp, g, area, PiecesOf(Body, cells(c).Start, cells(c).End, New List(Of Span)), Body, cells(c).Start, New RectangleF(x + pad, 0, Math.Max(10, w - 2 * pad), 0))
                    rowH = Math.Max(rowH, cp.Y + pad)
                    x += w
                    xs.Add(x)
                Next
                If pg.Y + rowH > pg.Bottom AndAlso pg.Page.Count > 0 Then NewPage(pg, g, area)
                For Each op As PageOp In ops
                    op.Y += pg.Y
                Next
                ' Any border width above zero gives the same thin black line. A left or right
                ' border alone draws the vertical edges of every cell in the row. TX Text Control
                ' draws each border at its own width and only on the sides that are set.
                If cf.TopBorderWidth > 0 Then ops.Add(New PageOp With {.X = 0, .Y = pg.Y, .X2 = x, .Y2 = pg.Y})
                If cf.BottomBorderWidth > 0 Then ops.Add(New PageOp With {.X = 0, .Y = pg.Y + rowH, .X2 = x, .Y2 = pg.Y + rowH})
                If cf.LeftBorderWidth > 0 OrElse cf.RightBorderWidth > 0 Then
                    For Each bx As Single In xs
                        ops.Add(New PageOp With {.X = bx, .Y = pg.Y, .X2 = bx, .Y2 = pg.Y + rowH})
                    Next
                End If
                pg.Page.AddRange(ops)
                pg.Y += rowH
            Next
        End Sub

        Private Shared Sub AddBox(ops As List(Of PageOp), x1 As Single, y1 As Single, x2 As Single, y2 As Single)
            ops.Add(New PageOp With {.X = x1, .Y = y1, .X2 = x2, .Y2 = y1})
            ops.Add(New PageOp With {.X = x2, .Y = y1, .X2 = x2, .Y2 = y2})
            ops.Add(New PageOp With {.X = x2, .Y = y2, .X2 = x1, .Y2 = y2})
            ops.Add(New PageOp With {.X = x1, .Y = y2, .X2 = x1, .Y2 = y1})
        End Sub
#End Region

#Region "PDF"
        ''' <summary>A PDF of the laid-out pages: text in Helvetica (bold where the font is), lines; no images.</summary>
        Private Function ToPdf() As Byte()
            Dim f As SectionFormat = MainSection.Format
            Dim pages As List(Of List(Of PageOp))
            pages = LayoutPages(ContentSize)
            Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            Dim pw As Double = f.PageSize.Width * 0.72, ph As Double = f.PageSize.Height * 0.72
            Dim ansi As Encoding = Encoding.GetEncoding(1252)
            Dim objs As New List(Of Byte())
            ' 1 catalog, 2 page tree, 3 Helvetica, 4 Helvetica-Bold, then content and page per page.
            objs.Add(ansi.GetBytes("<< /Type /Catalog /Pages 2 0 R >>"))
            Dim kids As New StringBuilder
            For i As Integer = 0 To pages.Count - 1
                kids.Append((6 + 2 * i).ToString() & " 0 R ")
            Next
            objs.Add(ansi.GetBytes("<< /Type /Pages /Count " & pages.Count & " /Kids [" & kids.ToString() & "] >>"))
            objs.Add(ansi.GetBytes("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"))
            objs.Add(ansi.GetBytes("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding >>"))
            For i As Integer = 0 To pages.Count - 1
                Dim cs As New StringBuilder
                For Each op As PageOp In pages(i)
                    Dim x As Double = (f.PageMargins.Left + op.X) * 0.72, y As Double = ph - (f.PageMargins.Top + op.Y) * 0.72
                    If op.Font IsNot Nothing Then
                        Dim sz As Double = op.Font.SizeInPoints
                        Dim s As String = op.Text.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
                        cs.AppendFormat(inv, "BT /F{0} {1:0.##} Tf {2:0.##} {3:0.##} Td ({4}) Tj ET" & vbLf, If(op.Font.Bold, 2, 1), sz, x, y - sz * 0.9, s)
                    ElseIf op.Picture Is Nothing Then
                        cs.AppendFormat(inv, "0.5 w {0:0.##} {1:0.##} m {2:0.##} {3:0.##} l S" & vbLf, x, y, (f.PageMargins.Left + op.X2) * 0.72, ph - (f.PageMargins.Top + op.Y2) * 0.72)
                    End If
                Next
                Dim content As Byte() = ansi.GetBytes(cs.ToString())
                Dim head As Byte() = ansi.GetBytes("<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf)
                objs.Add(head.Concat(content).Concat(ansi.GetBytes("endstream")).ToArray())
                objs.Add(ansi.GetBytes(String.Format(inv, "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0:0.##} {1:0.##}] /Resources << /Font << /F1 3 0 R /F2 4 0 R >> >> /Contents {2} 0 R >>", pw, ph, 5 + 2 * i)))
            Next
            Using ms As New MemoryStream
                Dim w As Action(Of String) = Sub(s) ms.Write(ansi.GetBytes(s), 0, ansi.GetByteCount(s))
                w("%PDF-1.4" & vbLf)
                Dim offsets As New List(Of Long)
                For i As Integer = 0 To objs.Count - 1
                    offsets.Add(ms.Position)
                    w((i + 1) & " 0 obj" & vbLf)
                    ms.Write(objs(i), 0, objs(i).Length)
                    w(vbLf & "endobj" & vbLf)
                Next
                Dim xref As Long = ms.Position
                w("xref" & vbLf & "0 " & (objs.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each o As Long In offsets
                    w(o.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                w("trailer" & vbLf & "<< /Size " & (objs.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
                Return ms.ToArray()
            End Using
        End Function
#End Region

    End Class

End Namespace
