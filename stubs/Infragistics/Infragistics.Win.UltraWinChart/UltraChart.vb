' Stand-in for Infragistics.Win.UltraWinChart (stubs/Infragistics): UltraChart, a plain chart renderer on Control.
' It keeps the settings the code gives it and draws the bound data simply with GDI+ as bars, lines, areas or a
' pie (as the chart type's kind asks; 3-D types are drawn flat), with titles, legend, grid and the axis labels
' from the label format strings (and IRenderLabel renderers in LabelHash). It saves, prints and copies its picture
' as a bitmap and raises InvalidDataReceived when the data does not fit the chart type.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text.RegularExpressions
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Shared.Styles

Namespace Infragistics.Win.UltraWinChart

    Public Class UltraChart
        Inherits Control
        Implements ISupportInitialize

        Private Enum RenderKind
            Bars
            Lines
            Areas
            Pie
        End Enum

        Private _chartType As ChartType = ChartType.Column_0
        Private _emptyChartText As String = ""
        Private WithEvents _data As DataAppearance
        ' The data as last read: series labels, item labels, values(series, item); _invalidText is the message
        ' shown instead when the data does not fit the chart type.
        Private _dirty As Boolean = True
        Private _series As String()
        Private _items As String()
        Private _values As Double(,)
        Private _invalidText As String

        ''' <summary>Raised when the bound data does not fit the chart type; the handler may change the message.</summary>
        Public Event InvalidDataReceived As EventHandler(Of ChartDataInvalidEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            Axis = New AxisAppearance(Me)
            ColorModel = New ColorAppearance(Me)
            _data = New DataAppearance(Me)
            Legend = New LegendAppearance(Me)
            TitleTop = New TitleAppearance(Me, 26)
            TitleBottom = New TitleAppearance(Me, 20)
        End Sub

        Public ReadOnly Property Axis As AxisAppearance
        Public ReadOnly Property Border As New BorderAppearance
        Public ReadOnly Property ColorModel As ColorAppearance
        Public ReadOnly Property Effects As New EffectsAppearance
        Public ReadOnly Property Legend As LegendAppearance
        Public ReadOnly Property TitleTop As TitleAppearance
        Public ReadOnly Property TitleBottom As TitleAppearance
        ''' <summary>
        ''' The highlight colours are stored but never used: this stub shows no tooltips at all,
        ''' while the Infragistics chart shows a tooltip for the data point under the mouse.
        ''' </summary>
        Public ReadOnly Property Tooltips As New TooltipsAppearance
        ''' <summary>
        ''' None of these rotation, scale or perspective values is read by the drawing here. In the
        ''' Infragistics chart, they set the view of the 3-D chart types.
        ''' </summary>
        Public ReadOnly Property Transform3D As New Transform3DAppearance
        ''' <summary>Label renderers (IRenderLabel) by key; a label format string names one as &lt;KEY&gt;.</summary>
        Public ReadOnly Property LabelHash As New Hashtable

        Public ReadOnly Property Data As DataAppearance
            Get
                Return _data
            End Get
        End Property

        Public Property ChartType As ChartType
            Get
                Return _chartType
            End Get
            Set(ByVal value As ChartType)
                _chartType = value
                _dirty = True
                Invalidate()
            End Set
        End Property

        Public Property EmptyChartText As String
            Get
                Return _emptyChartText
            End Get
            Set(ByVal value As String)
                _emptyChartText = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private Sub _data_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles _data.Changed
            _dirty = True
        End Sub

#Region "Picture: save, print, copy"
        ''' <summary>The chart's picture at its current size (640 x 480 while it has none).</summary>
        Private Function ToBitmap() As Bitmap
            Dim w = If(Width > 0, Width, 640), h = If(Height > 0, Height, 480)
            Dim bmp As New Bitmap(w, h)
            Using g = Graphics.FromImage(bmp)
                Render(g, New Rectangle(0, 0, w, h))
            End Using
            Return bmp
        End Function

        Public Sub SaveTo(ByVal fileName As String, ByVal format As ImageFormat)
            Using bmp = ToBitmap()
                bmp.Save(fileName, format)
            End Using
        End Sub

        ''' <summary>Writes the picture to the stream, which is left at its end.</summary>
        Public Sub SaveTo(ByVal stream As Stream, ByVal format As ImageFormat)
            Using bmp = ToBitmap()
                bmp.Save(stream, format)
            End Using
        End Sub

        Public Sub CopyToClipboard()
            Using bmp = ToBitmap()
                Clipboard.SetImage(bmp)
            End Using
        End Sub

        Public Sub PrintChart()
            PrintChart(Nothing, Nothing)
        End Sub

        ''' <summary>Prints the picture on one page, as large as the margins allow.</summary>
        Public Sub PrintChart(ByVal printerSettings As PrinterSettings, ByVal pageSettings As PageSettings)
            Using doc As New PrintDocument, bmp = ToBitmap()
                doc.DocumentName = If(TitleTop.Text = "", "Diagramm", TitleTop.Text)
                If printerSettings IsNot Nothing Then doc.PrinterSettings = printerSettings
                If pageSettings IsNot Nothing Then doc.DefaultPageSettings = pageSettings
                AddHandler doc.PrintPage, Sub(s As Object, e As PrintPageEventArgs)
                                              Dim area = e.MarginBounds
                                              Dim f = Math.Min(area.Width / bmp.Width, area.Height / bmp.Height)
                                              e.Graphics.DrawImage(bmp, area.X, area.Y, CSng(bmp.Width * f), CSng(bmp.Height * f))
                                              e.HasMorePages = False
                                          End Sub
                doc.Print()
            End Using
        End Sub
#End Region

#Region "Drawing"
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Render(e.Graphics, ClientRectangle)
        End Sub

        Private ReadOnly Property Kind As RenderKind
            Get
                ' The chart type's name tells its kind (see ChartType).
                Dim name = _chartType.ToString()
                If name.StartsWith("Line") Then Return RenderKind.Lines
                If name.StartsWith("Area") Then Return RenderKind.Areas
                If name.StartsWith("Pie") Then Return RenderKind.Pie
                Return RenderKind.Bars
            End Get
        End Property

        ''' <summary>Reads the bound data when it changed; False when there is nothing to draw.</summary>
        Private Function EnsureData() As Boolean
            If _dirty Then
                _dirty = False
                _invalidText = Nothing
                _series = Nothing
                If _data.BoundView Is Nothing OrElse _data.BoundView.Count = 0 Then Return False
                _data.Read(_series, _items, _values)
                Dim problem As String = Nothing
                If _series.Length = 0 OrElse _items.Length = 0 Then
                    problem = "Die Daten enthalten keine darstellbaren Werte."
                ElseIf Kind = RenderKind.Pie AndAlso Not Enumerable.Range(0, _series.Length).Any(Function(s) SeriesTotal(s) > 0) Then
                    problem = "Ein Kreisdiagramm braucht positive Werte."
                End If
                If problem IsNot Nothing Then
                    Dim e As New ChartDataInvalidEventArgs(problem)
                    RaiseEvent InvalidDataReceived(Me, e)
                    _invalidText = e.Text
                End If
            End If
            Return _series IsNot Nothing AndAlso _invalidText Is Nothing
        End Function

        Private Function SeriesTotal(ByVal s As Integer) As Double
            Dim t As Double
            For i = 0 To _items.Length - 1
                If _values(s, i) > 0 Then t += _values(s, i)
            Next
            Return t
        End Function

        Private Sub Render(ByVal g As Graphics, ByVal bounds As Rectangle)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Using b As New SolidBrush(BackColor)
                g.FillRectangle(b, bounds)
            End Using
            If Border.Thickness > 0 Then
                Using p As New Pen(Border.Color, Border.Thickness)
                    g.DrawRectangle(p, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1)
                End Using
            End If
            Dim r As New Rectangle(bounds.X + Padding.Left, bounds.Y + Padding.Top, bounds.Width - Padding.Horizontal, bounds.Height - Padding.Vertical)
            If TitleTop.Visible AndAlso TitleTop.Text <> "" AndAlso TitleTop.Extent > 0 Then
                DrawTitle(g, TitleTop, New Rectangle(r.X, r.Y, r.Width, TitleTop.Extent))
                r.Y += TitleTop.Extent
                r.Height -= TitleTop.Extent
            End If
            If TitleBottom.Visible AndAlso TitleBottom.Text <> "" AndAlso TitleBottom.Extent > 0 Then
                r.Height -= TitleBottom.Extent
                DrawTitle(g, TitleBottom, New Rectangle(r.X, r.Bottom, r.Width, TitleBottom.Extent))
            End If
            If r.Width < 20 OrElse r.Height < 20 Then Return
            If Not EnsureData() Then
                DrawText(g, If(_invalidText, _emptyChartText), Font, ForeColor, r, StringAlignment.Center, StringAlignment.Center)
                Return
            End If
            If Legend.Visible Then r = DrawLegend(g, r)
            If Kind = RenderKind.Pie Then DrawPie(g, r) Else DrawAxisChart(g, r)
        End Sub

        Private Sub DrawTitle(ByVal g As Graphics, ByVal t As TitleAppearance, ByVal r As Rectangle)
            Dim size As Single = 10
            If t.FontSizeBestFit Then
                ' The largest size (down to 6 pt) at which the text fits the title's box.
                size = Math.Max(6, r.Height * 0.55F)
                Do While size > 6
                    Using f As New Font(Font.FontFamily, size, FontStyle.Bold, GraphicsUnit.Pixel)
                        Dim m = g.MeasureString(t.Text, f)
                        If m.Width <= r.Width AndAlso m.Height <= r.Height Then Exit Do
                    End Using
                    size -= 1
                Loop
            End If
            Using f As New Font(Font.FontFamily, size, FontStyle.Bold, If(t.FontSizeBestFit, GraphicsUnit.Pixel, GraphicsUnit.Point))
                DrawText(g, t.Text, f, ForeColor, r, StringAlignment.Center, StringAlignment.Center)
            End Using
        End Sub

        Private Shared Sub DrawText(ByVal g As Graphics, ByVal text As String, ByVal f As Font, ByVal c As Color, ByVal r As RectangleF, ByVal h As StringAlignment, ByVal v As StringAlignment)
            Using b As New SolidBrush(c), sf As New StringFormat With {.Alignment = h, .LineAlignment = v, .Trimming = StringTrimming.EllipsisCharacter}
                g.DrawString(text, f, b, r, sf)
            End Using
        End Sub

        ''' <summary>Draws the legend (one entry a series) at its side and returns the room left for the chart.</summary>
        Private Function DrawLegend(ByVal g As Graphics, ByVal r As Rectangle) As Rectangle
            Const line As Integer = 16
            Dim n = _series.Length
            Dim vertical = Legend.Location = LegendLocation.Left OrElse Legend.Location = LegendLocation.Right
            Dim textW = CInt(_series.Select(Function(s) g.MeasureString(s, Font).Width).DefaultIfEmpty(0).Max()) + 4
            Dim box As Rectangle
            Select Case Legend.Location
                Case LegendLocation.Left
                    box = New Rectangle(r.X, r.Y, Math.Min(textW + line + 4, r.Width \ 3), r.Height)
                    r = New Rectangle(box.Right + 4, r.Y, r.Width - box.Width - 4, r.Height)
                Case LegendLocation.Top
                    box = New Rectangle(r.X, r.Y, r.Width, line + 4)
                    r = New Rectangle(r.X, box.Bottom + 4, r.Width, r.Height - box.Height - 4)
                Case LegendLocation.Bottom
                    box = New Rectangle(r.X, r.Bottom - line - 4, r.Width, line + 4)
                    r = New Rectangle(r.X, r.Y, r.Width, r.Height - box.Height - 4)
                Case Else
                    Dim w = Math.Min(textW + line + 4, r.Width \ 3)
                    box = New Rectangle(r.Right - w, r.Y, w, r.Height)
                    r = New Rectangle(r.X, r.Y, r.Width - w - 4, r.Height)
            End Select
            Dim x = box.X + 2, y = box.Y + 2
            Dim state = g.Save()
            g.SetClip(box)
            For s = 0 To n - 1
                Using b As New SolidBrush(ColorModel.GetColor(s, n))
                    g.FillRectangle(b, x, y + 3, line - 6, line - 6)
                End Using
                Dim w = If(vertical, box.Width - line, CInt(g.MeasureString(_series(s), Font).Width) + 4)
                DrawText(g, _series(s), Font, ForeColor, New RectangleF(x + line - 2, y, w, line), StringAlignment.Near, StringAlignment.Center)
                If vertical Then y += line Else x += line + w + 6
            Next
            g.Restore(state)
            Return r
        End Function

        ''' <summary>Fills in a label format string: ITEM_LABEL, SERIES_LABEL, DATA_VALUE[:format] or a LabelHash key.</summary>
        Private Function FormatLabel(ByVal format As String, ByVal item As String, ByVal series As String, ByVal value As Double) As String
            If String.IsNullOrEmpty(format) Then Return ""
            Return Regex.Replace(format, "<([A-Za-z0-9_]+)(?::([^>]*))?>",
                Function(m As Match) As String
                    ' Only these three built-in tokens are known here. Other Infragistics tokens,
                    ' such as PERCENT_VALUE, are looked up in LabelHash like any key and, when no
                    ' renderer is found there, stay in the label text exactly as written.
                    Select Case m.Groups(1).Value
                        Case "ITEM_LABEL" : Return item
                        Case "SERIES_LABEL" : Return series
                        Case "DATA_VALUE" : Return value.ToString(If(m.Groups(2).Success, m.Groups(2).Value, "0.##"))
                    End Select
                    Dim renderer = TryCast(LabelHash(m.Groups(1).Value), IRenderLabel)
                    If renderer Is Nothing Then Return m.Value
                    Return renderer.ToString(New Hashtable From {{"ITEM_LABEL", item}, {"SERIES_LABEL", series}, {"DATA_VALUE", value}})
                End Function)
        End Function

        Private Shared Function NiceStep(ByVal raw As Double) As Double
            Dim p = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            For Each m In {1, 2, 2.5, 5, 10}
                If raw <= m * p Then Return m * p
            Next
            Return 10 * p
        End Function

        ''' <summary>Bars, lines or areas over the items, with value axis, grid and labels.</summary>
        Private Sub DrawAxisChart(ByVal g As Graphics, ByVal r As Rectangle)
            Dim n = _series.Length, m = _items.Length
            Dim lo As Double = 0, hi As Double = 0
            For Each v In _values
                lo = Math.Min(lo, v)
                hi = Math.Max(hi, v)
            Next
            If hi - lo < 0.000001 Then hi = lo + 1
            Dim stepV = NiceStep((hi - lo) / 5)
            lo = Math.Floor(lo / stepV) * stepV
            hi = Math.Ceiling(hi / stepV) * stepV
            Dim ticks = Enumerable.Range(0, CInt(Math.Round((hi - lo) / stepV)) + 1).Select(Function(i) lo + i * stepV).ToArray()

            Dim yl = Axis.Y.Labels, xl = Axis.X.Labels
            Dim yTexts = ticks.Select(Function(t) FormatLabel(yl.ItemFormatString, "", "", t)).ToArray()
            Dim xTexts = Enumerable.Range(0, m).Select(Function(i) FormatLabel(xl.ItemFormatString, _items(i), "", 0)).ToArray()
            Dim yw = If(yl.Visible, CInt(yTexts.Select(Function(t) g.MeasureString(t, yl.Font).Width).Max()) + 6, 4)
            Dim xVertical = xl.Orientation = TextOrientation.VerticalLeftFacing
            Dim xh = 4
            If xl.Visible Then xh = If(xVertical, CInt(xTexts.Select(Function(t) g.MeasureString(t, xl.Font).Width).DefaultIfEmpty(0).Max()), xl.Font.Height) + 6
            Dim plot As New Rectangle(r.X + yw, r.Y + 6, r.Width - yw - 10, r.Height - xh - 6)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            If Axis.BackColor.A > 0 Then
                Using b As New SolidBrush(Axis.BackColor)
                    g.FillRectangle(b, plot)
                End Using
            End If
            Dim yOf = Function(v As Double) CSng(plot.Bottom - (v - lo) / (hi - lo) * plot.Height)
            Dim slot = plot.Width / m
            Dim xOf = Function(i As Integer) CSng(plot.X + slot * (i + 0.5))

            ' Grid and value labels.
            Dim grid = Axis.Y.MajorGridLines
            For t = 0 To ticks.Length - 1
                Dim y = yOf(ticks(t))
                If grid.Visible Then
                    Using p As New Pen(Color.FromArgb(grid.AlphaLevel, grid.Color)) With {.DashStyle = DashStyle.Dot}
                        g.DrawLine(p, plot.X, y, plot.Right, y)
                    End Using
                End If
                If yl.Visible Then DrawText(g, yTexts(t), yl.Font, yl.FontColor, New RectangleF(r.X, y - yl.Font.Height, yw - 4, yl.Font.Height * 2), StringAlignment.Far, StringAlignment.Center)
            Next
            ' Item labels below the plot.
            If xl.Visible Then
                For i = 0 To m - 1
                    If xVertical Then
                        Dim state = g.Save()
                        g.TranslateTransform(xOf(i), plot.Bottom + 3)
                        g.RotateTransform(-90)
                        DrawText(g, xTexts(i), xl.Font, xl.FontColor, New RectangleF(-xh, -xl.Font.Height / 2.0F, xh - 3, xl.Font.Height), StringAlignment.Far, StringAlignment.Center)
                        g.Restore(state)
                    Else
                        DrawText(g, xTexts(i), xl.Font, xl.FontColor, New RectangleF(CSng(plot.X + slot * i), plot.Bottom + 3, CSng(slot), xh - 3), StringAlignment.Center, StringAlignment.Near)
                    End If
                Next
            End If

            Dim zero = yOf(Math.Max(lo, Math.Min(0, hi)))
            For s = 0 To n - 1
                Dim c = ColorModel.GetColor(s, n)
                Select Case Kind
                    Case RenderKind.Bars
                        Dim w = CSng(slot * 0.8 / n)
                        For i = 0 To m - 1
                            Dim y = yOf(_values(s, i))
                            Dim rect As New RectangleF(CSng(plot.X + slot * (i + 0.1) + w * s), Math.Min(y, zero), Math.Max(w - 1, 1), Math.Max(Math.Abs(zero - y), 1))
                            Using b = BarBrush(c, rect)
                                g.FillRectangle(b, rect)
                            End Using
                        Next
                    Case Else
                        Dim pts = Enumerable.Range(0, m).Select(Function(i) New PointF(xOf(i), yOf(_values(s, i)))).ToArray()
                        If Kind = RenderKind.Areas Then
                            Dim poly = {New PointF(pts(0).X, zero)}.Concat(pts).Concat({New PointF(pts(m - 1).X, zero)}).ToArray()
                            Using b As New SolidBrush(Color.FromArgb(Math.Min(CInt(c.A), 170), c))
                                g.FillPolygon(b, poly)
                            End Using
                        End If
                        Using p As New Pen(c, 2)
                            If m > 1 Then g.DrawLines(p, pts)
                        End Using
                        If Kind = RenderKind.Lines Then
                            Using b As New SolidBrush(c)
                                For Each pt In pts
                                    g.FillEllipse(b, pt.X - 3, pt.Y - 3, 6, 6)
                                Next
                            End Using
                        End If
                End Select
            Next
            ' Axis lines.
            Using p As New Pen(Color.Gray, Math.Max(1, Axis.X.LineThickness))
                If Axis.X.Visible Then g.DrawLine(p, plot.X, zero, plot.Right, zero)
                If Axis.Y.Visible Then g.DrawLine(p, plot.X, plot.Y, plot.X, plot.Bottom)
            End Using
        End Sub

        ''' <summary>Solid fill, or a gradient when the chart has a gradient effect.</summary>
        Private Function BarBrush(ByVal c As Color, ByVal rect As RectangleF) As Brush
            If Effects.Effects.Count = 0 Then Return New SolidBrush(c)
            Dim light = Color.FromArgb(c.A, c.R + (255 - c.R) \ 2, c.G + (255 - c.G) \ 2, c.B + (255 - c.B) \ 2)
            Return New LinearGradientBrush(New RectangleF(rect.X - 1, rect.Y, rect.Width + 2, rect.Height), light, c, LinearGradientMode.Horizontal)
        End Function

        ''' <summary>One slice a series, sized by the sum of its positive values.</summary>
        Private Sub DrawPie(ByVal g As Graphics, ByVal r As Rectangle)
            Dim n = _series.Length
            Dim totals = Enumerable.Range(0, n).Select(Function(s) SeriesTotal(s)).ToArray()
            Dim sum = totals.Sum()
            Dim d = Math.Min(r.Width, r.Height) - 60
            If d < 10 Then Return
            Dim pie As New RectangleF(r.X + (r.Width - d) / 2.0F, r.Y + (r.Height - d) / 2.0F, d, d)
            Dim start As Single = -90
            Dim lf = Axis.X.Labels
            For s = 0 To n - 1
                If totals(s) <= 0 Then Continue For
                Dim sweep = CSng(totals(s) / sum * 360)
                Using b As New SolidBrush(ColorModel.GetColor(s, n)), p As New Pen(BackColor)
                    g.FillPie(b, pie.X, pie.Y, pie.Width, pie.Height, start, sweep)
                    g.DrawPie(p, pie.X, pie.Y, pie.Width, pie.Height, start, sweep)
                End Using
                If lf.Visible Then
                    Dim a = (start + sweep / 2) * Math.PI / 180
                    Dim cx = pie.X + d / 2.0F + CSng(Math.Cos(a) * (d / 2.0F + 18)), cy = pie.Y + d / 2.0F + CSng(Math.Sin(a) * (d / 2.0F + 14))
                    Dim text = FormatLabel(lf.ItemFormatString, _series(s), _series(s), totals(s))
                    DrawText(g, text, lf.Font, lf.FontColor, New RectangleF(cx - 60, cy - lf.Font.Height, 120, lf.Font.Height * 2), StringAlignment.Center, StringAlignment.Center)
                End If
                start += sweep
            Next
        End Sub
#End Region

    End Class

End Namespace
