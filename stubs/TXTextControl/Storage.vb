' Stand-in for TX Text Control (stubs/TXTextControl): loading and saving.
' Formats written by the stand-in:
' - BinaryStreamType.InternalFormat and InternalUnicodeFormat: the stand-in's own document format, UTF-8 XML.
'   Both values write and read it; Load also takes RTF or plain text (UTF-8, UTF-16 with BOM, or cp1252).
'     <txdoc v="1"><page w="826.8" h="1169.3" l="100" t="100" r="100" b="100" landscape="false"/>
'       <part type="Body|Header|Footer|FirstPageHeader|FirstPageFooter"><text>plain text, LF line breaks</text>
'         <rtf>RTF of the same text: fonts, bold/italic/underline, alignment (optional)</rtf>
'         <field start="0-based" len="n" id="98" name="Head" show="true"/>
'         <pagenumber start len name first="1"/>
'         <table start len id="99"><col w="twips"/>... <row top bottom left right="border twips"/>...</table>
'         <image start len hs="100" vs="100" mode save>PNG as base64</image> <frame start len w h/></part></txdoc>
'   Positions count characters of <text>; a table's text is one line per row, cells separated by TAB.
'   Attributes left out take defaults (A4, margins 1 inch, column width 2000 twips).
' - StreamType.RichTextFormat: RTF of the main text (tables as tab-separated lines).
' - StreamType.MSWord (.doc) and StreamType.WordprocessingML (.docx): also RTF, which word processors open;
'   loading reads RTF, the text of a real .docx (word/document.xml), or plain text (binary Word 97 files
'   are refused with a message).
' - StreamType.HTMLFormat: HTML with paragraphs, tables and images; loading keeps the text of the HTML.
' - StreamType.AdobePDF: a PDF of the printed pages (text in Helvetica, lines; images are left out);
'   cannot be loaded.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.Linq

Namespace TXTextControl

    Partial Public Class TextControl

        ''' <summary>Saves the whole document in the stand-in's own format (both stream types write it).</summary>
        Public Sub Save(ByRef data As Byte(), binaryStreamType As BinaryStreamType)
            Dim f As SectionFormat = MainSection.Format
            Dim root As New XElement("txdoc", New XAttribute("v", 1),
                New XElement("page", New XAttribute("w", f.PageSize.Width), New XAttribute("h", f.PageSize.Height),
                    New XAttribute("l", f.PageMargins.Left), New XAttribute("r", f.PageMargins.Right),
                    New XAttribute("t", f.PageMargins.Top), New XAttribute("b", f.PageMargins.Bottom),
                    New XAttribute("landscape", f.Landscape)))
            root.Add(PartToXml(Body, "Body"))
            For Each hf As HeaderFooter In HeadersAndFooters
                root.Add(PartToXml(hf.Part, hf.Type.ToString()))
            Next
            Using ms As New MemoryStream
                Using w As XmlWriter = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False), .CheckCharacters = False, .OmitXmlDeclaration = True})
                    root.WriteTo(w)
                End Using
                data = ms.ToArray()
            End Using
        End Sub

        ''' <summary>Loads a document saved by Save; RTF or plain text is taken as the main text.</summary>
        Public Sub Load(data As Byte(), binaryStreamType As BinaryStreamType)
            If data Is Nothing Then Throw New ArgumentNullException("data")
            Dim s As String = DecodeText(data)
            If Not s.TrimStart().StartsWith("<txdoc") AndAlso Not s.TrimStart().StartsWith("<?xml") Then
                LoadText(s)
                Return
            End If
            Dim root As XElement
            Using r As XmlReader = XmlReader.Create(New StringReader(s), New XmlReaderSettings With {.CheckCharacters = False})
                root = XElement.Load(r, LoadOptions.PreserveWhitespace)
            End Using
            ResetContents()
            Dim pg As XElement = root.Element("page")
            If pg IsNot Nothing Then
                With MainSection.Format
                    .PageSize = New PageSize(Dbl(pg, "w", 826.8), Dbl(pg, "h", 1169.3))
                    .PageMargins = New PageMargins(Dbl(pg, "l", 100), Dbl(pg, "t", 100), Dbl(pg, "r", 100), Dbl(pg, "b", 100))
                    .Landscape = Str(pg, "landscape").ToLower() = "true"
                End With
            End If
            For Each px As XElement In root.Elements("part")
                Dim kind As String = If(px.Attribute("type")?.Value, "Body")
                Dim part As DocPart = Body
                If kind <> "Body" Then
                    Dim t As HeaderFooterType = CType([Enum].Parse(GetType(HeaderFooterType), kind), HeaderFooterType)
                    HeadersAndFooters.Add(t)
                    part = HeadersAndFooters.GetItem(t).Part
                End If
                XmlToPart(px, part)
            Next
            ContentLoaded()
        End Sub

        ''' <summary>Saves the main text to a file (formats: see the top of this file).</summary>
        Public Sub Save(path As String, streamType As StreamType)
            Select Case streamType
                Case StreamType.HTMLFormat
                    File.WriteAllText(path, ToHtml(), New UTF8Encoding(False))
                Case StreamType.AdobePDF
                    File.WriteAllBytes(path, ToPdf())
                Case Else
                    ' Every stream type except HTML and PDF is written as RTF here. TX Text
                    ' Control writes each stream type in its own format.
                    File.WriteAllText(path, Body.ToRtf(), Encoding.ASCII)
            End Select
        End Sub

        ''' <summary>Loads a file as the new document (formats: see the top of this file).</summary>
        Public Sub Load(path As String, streamType As StreamType)
            Dim data As Byte() = File.ReadAllBytes(path)
            ' The stream type is used only to choose HTML. A file that starts with the zip
            ' signature is read as .docx text, and any other file is sorted into RTF or plain text
            ' by its content. TX Text Control reads the file as the format it is given.
            If data.Length > 4 AndAlso data(0) = &HD0 AndAlso data(1) = &HCF AndAlso data(2) = &H11 AndAlso data(3) = &HE0 Then
                Throw New NotSupportedException("Binäre Word-Dokumente (.doc) kann diese Textkomponente nicht lesen; bitte als RTF oder DOCX speichern.")
            ElseIf data.Length > 4 AndAlso data(0) = &H50 AndAlso data(1) = &H4B Then
                LoadText(DocxText(data))
            ElseIf streamType = StreamType.HTMLFormat Then
                LoadText(HtmlText(DecodeText(data)))
            Else
                LoadText(DecodeText(data))
            End If
        End Sub

#Region "Own format"
        ' Every attribute may be left out (e.g. in a template written by hand); its default applies.
        Private Shared Function Dbl(x As XElement, name As String, def As Double) As Double
            If x.Attribute(name) Is Nothing Then Return def
            Return Double.Parse(x.Attribute(name).Value, Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Int(x As XElement, name As String, Optional def As Integer = 0) As Integer
            If x.Attribute(name) Is Nothing Then Return def
            Return Integer.Parse(x.Attribute(name).Value, Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Str(x As XElement, name As String) As String
            Return If(x.Attribute(name)?.Value, "")
        End Function

        Private Shared Function PartToXml(part As DocPart, kind As String) As XElement
            Dim px As New XElement("part", New XAttribute("type", kind),
                New XElement("text", part.Text), New XElement("rtf", part.ToRtf()))
            For Each sp As Span In part.Spans.OrderBy(Function(x) x.Start)
                Dim e As New XElement("x", New XAttribute("start", sp.Start), New XAttribute("len", sp.Length))
                If TypeOf sp.Owner Is TextField Then
                    Dim f As TextField = DirectCast(sp.Owner, TextField)
                    e.Name = "field"
                    e.Add(New XAttribute("id", f.ID), New XAttribute("name", f.Name), New XAttribute("show", f.ShowActivated))
                ElseIf TypeOf sp.Owner Is PageNumberField Then
                    Dim f As PageNumberField = DirectCast(sp.Owner, PageNumberField)
                    e.Name = "pagenumber"
                    e.Add(New XAttribute("name", f.Name), New XAttribute("first", f.StartNumber), New XAttribute("show", f.ShowActivated))
                ElseIf TypeOf sp.Owner Is Table Then
                    Dim t As Table = DirectCast(sp.Owner, Table)
                    e.Name = "table"
                    e.Add(New XAttribute("id", t.ID))
                    For Each w As Integer In t.Widths
                        e.Add(New XElement("col", New XAttribute("w", w)))
                    Next
                    For r As Integer = 0 To t.Grid().Count - 1
                        Dim cf As TableCellFormat = t.RowFormat(r)
                        e.Add(New XElement("row", New XAttribute("top", cf.TopBorderWidth), New XAttribute("bottom", cf.BottomBorderWidth),
                            New XAttribute("left", cf.LeftBorderWidth), New XAttribute("right", cf.RightBorderWidth)))
                    Next
                ElseIf TypeOf sp.Owner Is Image Then
                    Dim img As Image = DirectCast(sp.Owner, Image)
                    e.Name = "image"
                    e.Add(New XAttribute("hs", img.HorizontalScaling), New XAttribute("vs", img.VerticalScaling),
                          New XAttribute("mode", CInt(img.Mode)), New XAttribute("save", CInt(img.SaveMode)))
                    Using ms As New MemoryStream
                        img.Picture.Save(ms, Imaging.ImageFormat.Png)
                        e.Add(Convert.ToBase64String(ms.ToArray()))
                    End Using
                ElseIf TypeOf sp.Owner Is TextFrame Then
                    Dim tf As TextFrame = DirectCast(sp.Owner, TextFrame)
                    e.Name = "frame"
                    e.Add(New XAttribute("w", tf.Size.Width), New XAttribute("h", tf.Size.Height))
                End If
                px.Add(e)
            Next
            Return px
        End Function

        Private Sub XmlToPart(px As XElement, part As DocPart)
            part.SetContent(px.Element("rtf")?.Value, px.Element("text")?.Value)
            For Each e As XElement In px.Elements()
                Dim sp As New Span(Int(e, "start"), Int(e, "len"), Nothing)
                Select Case e.Name.LocalName
                    Case "field"
                        Dim f As New TextField With {.ID = Int(e, "id"), .Name = Str(e, "name"), .ShowActivated = Str(e, "show").ToLower() = "true"}
                        f.Part = part : f.Span = sp : sp.Owner = f
                    Case "pagenumber"
                        Dim f As New PageNumberField With {.Name = Str(e, "name"), .StartNumber = Int(e, "first", 1), .ShowActivated = Str(e, "show").ToLower() = "true"}
                        f.Part = part : f.Span = sp : sp.Owner = f
                    Case "table"
                        Dim t As New Table(part, sp.Start, Int(e, "id"))
                        t.Span.Length = sp.Length
                        sp = t.Span
                        t.Widths.AddRange(e.Elements("col").Select(Function(c) Int(c, "w", 2000)))
                        If t.Widths.Count = 0 Then t.Widths.AddRange(Enumerable.Repeat(2000, t.Grid().Select(Function(gr) gr.Count).DefaultIfEmpty(1).Max()))
                        Dim r As Integer = 0
                        For Each rx As XElement In e.Elements("row")
                            With t.RowFormat(r)
                                .TopBorderWidth = Int(rx, "top") : .BottomBorderWidth = Int(rx, "bottom")
                                .LeftBorderWidth = Int(rx, "left") : .RightBorderWidth = Int(rx, "right")
                            End With
                            r += 1
                        Next
                    Case "image"
                        Dim img As New Image(New Bitmap(New MemoryStream(Convert.FromBase64String(e.Value)))) With {
                            .HorizontalScaling = Int(e, "hs", 100), .VerticalScaling = Int(e, "vs", 100), .SaveMode = CType(Int(e, "save"), ImageSaveMode)}
                        img.Mode = CType(Int(e, "mode"), ImageInsertionMode)
                        img.Span = sp : sp.Owner = img
                    Case "frame"
                        Dim tf As New TextFrame(New Size(Int(e, "w"), Int(e, "h")))
                        tf.Span = sp : sp.Owner = tf
                End Select
                If sp.Owner IsNot Nothing AndAlso sp.End <= part.Text.Length Then part.Spans.Add(sp)
            Next
            part.Select(0, 0)
        End Sub
#End Region

#Region "Other formats"
        Private Shared Function DecodeText(data As Byte()) As String
            If data.Length >= 2 AndAlso data(0) = &HFF AndAlso data(1) = &HFE Then Return Encoding.Unicode.GetString(data, 2, data.Length - 2)
            If data.Length >= 3 AndAlso data(0) = &HEF AndAlso data(1) = &HBB AndAlso data(2) = &HBF Then Return Encoding.UTF8.GetString(data, 3, data.Length - 3)
            Dim s As String = Encoding.UTF8.GetString(data)
            If s.Contains(ChrW(&HFFFD)) Then s = Encoding.GetEncoding(1252).GetString(data)
            Return s
        End Function

        ''' <summary>RTF or plain text as the new main text.</summary>
        Private Sub LoadText(s As String)
            ResetContents()
            If s.TrimStart().StartsWith("{\rtf") Then Body.SetContent(s, Nothing) Else Body.SetContent(Nothing, s)
            ContentLoaded()
        End Sub

        ''' <summary>The paragraphs of a .docx (word/document.xml), one per line, table cells separated by TAB.</summary>
        Private Shared Function DocxText(data As Byte()) As String
            Using z As New IO.Compression.ZipArchive(New MemoryStream(data))
                Dim entry As IO.Compression.ZipArchiveEntry = z.GetEntry("word/document.xml")
                If entry Is Nothing Then Return ""
                Dim doc As XDocument
                Using st As Stream = entry.Open()
                    doc = XDocument.Load(st)
                End Using
                Dim sb As New StringBuilder
                For Each p As XElement In doc.Descendants().Where(Function(x) x.Name.LocalName = "p")
                    If p.Parent.Name.LocalName = "tc" AndAlso p.ElementsAfterSelf().Any(Function(x) x.Name.LocalName = "p") Then Continue For
                    sb.Append(String.Concat(p.Descendants().Where(Function(x) x.Name.LocalName = "t").Select(Function(x) x.Value)))
                    Dim last As Boolean = p.Parent.Name.LocalName <> "tc" OrElse Not p.Parent.ElementsAfterSelf().Any(Function(x) x.Name.LocalName = "tc")
                    sb.Append(If(last, vbLf, vbTab))
                Next
                Return sb.ToString()
            End Using
        End Function

        ''' <summary>The text of an HTML page: block ends become line breaks, table cells TABs.</summary>
        Private Shared Function HtmlText(html As String) As String
            Dim s As String = Regex.Replace(html, "<(script|style|head)[\s\S]*?</\1>", "", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\s+", " ")
            s = Regex.Replace(s, "</(p|div|h\d|li|tr)>|<br\s*/?>", vbLf, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "</t[dh]>\s*(?=<t[dh])", vbTab, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<[^>]+>", "")
            Return Net.WebUtility.HtmlDecode(s).Replace(vbLf & " ", vbLf).Trim(" "c)
        End Function

        Private Function ToHtml() As String
            Dim enc As Func(Of String, String) = Function(x) Net.WebUtility.HtmlEncode(x)
            Dim sb As New StringBuilder("<!DOCTYPE html>" & vbLf & "<html><head><meta charset=""utf-8""></head><body>" & vbLf)
            Dim t As String = Body.Text
            Dim pos As Integer = 0
            Do While pos < t.Length
                Dim tbl As Table = Body.Items(Of Table)().FirstOrDefault(Function(x) x.Span.Start = pos AndAlso x.Span.Length > 0)
                If tbl IsNot Nothing Then
                    sb.Append("<table border=""1"" cellspacing=""0"">" & vbLf)
                    For Each row As List(Of CellPos) In tbl.Grid()
                        sb.Append("<tr>")
                        For c As Integer = 0 To row.Count - 1
                            Dim w As Integer = tbl.Widths(Math.Min(c, tbl.Widths.Count - 1)) \ 15
                            sb.Append("<td style=""width:" & w & "px"">" & enc(t.Substring(row(c).Start, row(c).Length)) & "</td>")
                        Next
                        sb.Append("</tr>" & vbLf)
                    Next
                    sb.Append("</table>" & vbLf)
                    pos = tbl.Span.End
                    Continue Do
                End If
                Dim e As Integer = t.IndexOf(vbLf, pos)
                If e < 0 Then e = t.Length
                Dim line As New StringBuilder
                Dim k As Integer = pos
                For Each img As Image In Body.Items(Of Image)().Where(Function(x) x.Span.Start >= pos AndAlso x.Span.End <= e)
                    line.Append(enc(t.Substring(k, img.Span.Start - k)))
                    Using ms As New MemoryStream
                        img.Picture.Save(ms, Imaging.ImageFormat.Png)
                        line.Append("<img width=""" & img.Size.Width \ 15 & """ src=""data:image/png;base64," & Convert.ToBase64String(ms.ToArray()) & """>")
                    End Using
                    k = img.Span.End
                Next
                line.Append(enc(t.Substring(k, e - k)))
                sb.Append("<p>" & If(line.Length = 0, "&nbsp;", line.ToString()) & "</p>" & vbLf)
                pos = e + 1
            Loop
            sb.Append("</body></html>" & vbLf)
            Return sb.ToString()
        End Function
#End Region

    End Class

End Namespace
