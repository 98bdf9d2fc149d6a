' Stand-in for Infragistics.UltraChart.Resources.Appearance (stubs/Infragistics): the settings objects of the
' chart (axes, labels, legend, titles, colours, data binding, effects). They keep what the code sets; the ones
' the drawing reads ask their chart to redraw when they change.
Imports System.Collections.ObjectModel
Imports Infragistics.UltraChart.Shared.Styles

Namespace Infragistics.UltraChart.Resources.Appearance

    Friend Module ChartRedraw
        ''' <summary>Stores a setting and lets the owning chart redraw when it changed.</summary>
        Friend Sub SetAndRedraw(Of T)(ByRef field As T, ByVal value As T, ByVal owner As Control)
            If Object.Equals(field, value) Then Return
            field = value
            If owner IsNot Nothing Then owner.Invalidate()
        End Sub
    End Module

    Public Class AxisAppearance
        Public Property BackColor As Color = Color.Empty
        Public Property PE As PaintElement
        Public ReadOnly Property X As AxisItem
        Public ReadOnly Property X2 As AxisItem
        Public ReadOnly Property Y As AxisItem
        Public ReadOnly Property Y2 As AxisItem
        Public ReadOnly Property Z As AxisItem
        Public ReadOnly Property Z2 As AxisItem

        Friend Sub New(ByVal owner As Control)
            X = New AxisItem(owner, "<ITEM_LABEL>")
            X2 = New AxisItem(owner, "<ITEM_LABEL>")
            Y = New AxisItem(owner, "<DATA_VALUE:00.##>")
            Y2 = New AxisItem(owner, "<DATA_VALUE:00.##>")
            Z = New AxisItem(owner, "<ITEM_LABEL>")
            Z2 = New AxisItem(owner, "<ITEM_LABEL>")
        End Sub
    End Class

    Public Class AxisItem
        Public ReadOnly Property Labels As AxisLabelAppearance
        Public Property LineThickness As Integer = 1
        ''' <summary>
        ''' Only the major grid lines of Axis.Y are drawn, always dotted, as lines across the plot
        ''' at each value tick. The grid settings of the other axes, every MinorGridLines and
        ''' DrawStyle are kept but never read. The Infragistics chart draws the major and minor grid
        ''' lines of each axis whose grid is set visible, in its DrawStyle.
        ''' </summary>
        Public ReadOnly Property MajorGridLines As New GridLinesAppearance With {.Visible = True}
        Public ReadOnly Property MinorGridLines As New GridLinesAppearance
        Public ReadOnly Property ScrollScale As New ScrollScaleAppearance
        ''' <summary>
        ''' TickmarkInterval and TickmarkStyle are only stored: the stub always takes the value-axis
        ''' step from NiceStep in UltraChart. In the Infragistics chart, a TickmarkStyle other than
        ''' Smart makes the axis space its ticks by TickmarkInterval.
        ''' </summary>
        Public Property TickmarkInterval As Double
        Public Property TickmarkStyle As AxisTickStyle = AxisTickStyle.Smart
        Public Property Visible As Boolean = True

        Friend Sub New(ByVal owner As Control, ByVal itemFormat As String)
            Labels = New AxisLabelAppearance(owner, itemFormat)
        End Sub
    End Class

    Public Class AxisLabelAppearance
        Private ReadOnly _owner As Control
        Private _itemFormatString As String
        Private _visible As Boolean = True

        Public Property Font As Font = New Font("Verdana", 7.0!)
        Public Property FontColor As Color = Color.DimGray
        ''' <summary>
        ''' HorizontalAlign, VerticalAlign, Layout and SeriesLabels are kept but never read, and
        ''' Orientation is honoured only for X-axis item labels. The stub always sets value labels
        ''' right-aligned and item labels centred, while the Infragistics chart places each axis's
        ''' labels by these settings.
        ''' </summary>
        Public Property HorizontalAlign As StringAlignment = StringAlignment.Near
        Public Property VerticalAlign As StringAlignment = StringAlignment.Center
        Public Property Orientation As TextOrientation = TextOrientation.Horizontal
        Public ReadOnly Property Layout As New AxisLabelLayoutAppearance
        Public ReadOnly Property SeriesLabels As New AxisSeriesLabelAppearance

        Friend Sub New(ByVal owner As Control, ByVal itemFormat As String)
            _owner = owner
            _itemFormatString = itemFormat
        End Sub

        ''' <summary>Label text: &lt;ITEM_LABEL&gt;, &lt;SERIES_LABEL&gt;, &lt;DATA_VALUE:format&gt; or a key of the chart's LabelHash.</summary>
        Public Property ItemFormatString As String
            Get
                Return _itemFormatString
            End Get
            Set(ByVal value As String)
                SetAndRedraw(_itemFormatString, value, _owner)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                SetAndRedraw(_visible, value, _owner)
            End Set
        End Property
    End Class

    Public Class AxisSeriesLabelAppearance
        Public Property Font As Font = New Font("Verdana", 7.0!)
        Public Property FontColor As Color = Color.DimGray
        Public Property FormatString As String = ""
        Public Property HorizontalAlign As StringAlignment = StringAlignment.Near
        Public Property VerticalAlign As StringAlignment = StringAlignment.Center
        Public Property Orientation As TextOrientation = TextOrientation.Horizontal
        Public ReadOnly Property Layout As New AxisLabelLayoutAppearance
    End Class

    Public Class AxisLabelLayoutAppearance
        Public Property Behavior As AxisLabelLayoutBehaviors = AxisLabelLayoutBehaviors.Auto
    End Class

    Public Class GridLinesAppearance
        Public Property AlphaLevel As Byte = 255
        Public Property Color As Color = Color.Gainsboro
        Public Property DrawStyle As LineDrawStyle = LineDrawStyle.Dot
        Public Property Visible As Boolean
    End Class

    Public Class ScrollScaleAppearance
        Public Property Visible As Boolean
    End Class

    Public Class BorderAppearance
        Public Property Color As Color = Color.Silver
        Public Property Thickness As Integer
    End Class

    Public Class PaintElement
        Public Property ElementType As PaintElementType = PaintElementType.None
        Public Property Fill As Color = Color.Empty
    End Class

    ''' <summary>
    ''' GradientEffect holds no settings in this stub, and the chart only checks whether Effects is
    ''' empty, then shades bars alone. In Infragistics, a GradientEffect has its own style and
    ''' colouring settings that shape the gradient.
    ''' </summary>
    Public Class GradientEffect
    End Class

    Public Class EffectsCollection
        Inherits Collection(Of GradientEffect)
    End Class

    Public Class EffectsAppearance
        Public ReadOnly Property Effects As New EffectsCollection
    End Class

    Public Class TooltipsAppearance
        Public Property HighlightFillColor As Color = Color.DimGray
        Public Property HighlightOutlineColor As Color = Color.DarkGray
    End Class

    Public Class Transform3DAppearance
        Public Property Perspective As Single = 50
        Public Property Scale As Single = 65
        Public Property XRotation As Single = 144
        Public Property YRotation As Single = 12
        Public Property ZRotation As Single
    End Class

    ''' <summary>Colours of the series: the custom palette, or shades between ColorBegin and ColorEnd.</summary>
    Public Class ColorAppearance
        Private ReadOnly _owner As Control
        Private _alphaLevel As Byte = 255
        Private _colorBegin As Color = Color.Red
        Private _colorEnd As Color = Color.Yellow
        Private _customPalette As Color() = New Color() {}
        Private _modelStyle As ColorModels = ColorModels.CustomLinear

        Friend Sub New(ByVal owner As Control)
            _owner = owner
        End Sub

        Public Property AlphaLevel As Byte
            Get
                Return _alphaLevel
            End Get
            Set(ByVal value As Byte)
                SetAndRedraw(_alphaLevel, value, _owner)
            End Set
        End Property

        Public Property ColorBegin As Color
            Get
                Return _colorBegin
            End Get
            Set(ByVal value As Color)
                SetAndRedraw(_colorBegin, value, _owner)
            End Set
        End Property

        Public Property ColorEnd As Color
            Get
                Return _colorEnd
            End Get
            Set(ByVal value As Color)
                SetAndRedraw(_colorEnd, value, _owner)
            End Set
        End Property

        Public Property CustomPalette As Color()
            Get
                Return _customPalette
            End Get
            Set(ByVal value As Color())
                SetAndRedraw(_customPalette, If(value, New Color() {}), _owner)
            End Set
        End Property

        Public Property ModelStyle As ColorModels
            Get
                Return _modelStyle
            End Get
            Set(ByVal value As ColorModels)
                SetAndRedraw(_modelStyle, value, _owner)
            End Set
        End Property

        ''' <summary>Colour of series index of count: CustomLinear takes the palette (or ColorBegin to ColorEnd
        ''' without one), ColorLinear shades ColorBegin towards white.</summary>
        Friend Function GetColor(ByVal index As Integer, ByVal count As Integer) As Color
            Dim c As Color
            Dim f As Double = If(count > 1, index / (count - 1), 0)
            If _modelStyle = ColorModels.CustomLinear AndAlso _customPalette.Length > 0 Then
                c = _customPalette(index Mod _customPalette.Length)
            ElseIf _modelStyle = ColorModels.ColorLinear Then
                c = Blend(_colorBegin, Color.White, f * 0.7)
            Else
                c = Blend(_colorBegin, _colorEnd, f)
            End If
            Return Color.FromArgb(CInt(c.A) * _alphaLevel \ 255, c.R, c.G, c.B)
        End Function

        Private Shared Function Blend(ByVal a As Color, ByVal b As Color, ByVal f As Double) As Color
            Return Color.FromArgb(CInt(a.A + (CInt(b.A) - a.A) * f), CInt(a.R + (CInt(b.R) - a.R) * f), CInt(a.G + (CInt(b.G) - a.G) * f), CInt(a.B + (CInt(b.B) - a.B) * f))
        End Function
    End Class

    Public Class LegendAppearance
        Private ReadOnly _owner As Control
        Private _location As LegendLocation = LegendLocation.Right
        Private _visible As Boolean

        Friend Sub New(ByVal owner As Control)
            _owner = owner
        End Sub

        Public Property Location As LegendLocation
            Get
                Return _location
            End Get
            Set(ByVal value As LegendLocation)
                SetAndRedraw(_location, value, _owner)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                SetAndRedraw(_visible, value, _owner)
            End Set
        End Property
    End Class

    ''' <summary>A title above or below the chart; Extent is the height it takes.</summary>
    Public Class TitleAppearance
        Private ReadOnly _owner As Control
        Private _extent As Integer
        Private _text As String = ""
        Private _visible As Boolean = True

        Public Property FontSizeBestFit As Boolean

        Friend Sub New(ByVal owner As Control, ByVal extent As Integer)
            _owner = owner
            _extent = extent
        End Sub

        Public Property Extent As Integer
            Get
                Return _extent
            End Get
            Set(ByVal value As Integer)
                SetAndRedraw(_extent, value, _owner)
            End Set
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                SetAndRedraw(_text, If(value, ""), _owner)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                SetAndRedraw(_visible, value, _owner)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Data binding of the chart: a DataView or DataTable. Each row is a series and each included numeric column an
    ''' item (SwapRowsAndColumns turns this round). Row labels come from SetRowLabels, else from the first text column.
    ''' </summary>
    Public Class DataAppearance
        Private ReadOnly _owner As Control
        Private _dataSource As Object
        Private _swap As Boolean
        Private ReadOnly _excluded As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Private _rowLabels As String()

        ''' <summary>Raised when the data or the way it is read changes.</summary>
        Friend Event Changed As EventHandler

        Friend Sub New(ByVal owner As Control)
            _owner = owner
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                Dim oldView = BoundView()
                If oldView IsNot Nothing Then RemoveHandler oldView.ListChanged, AddressOf OnListChanged
                _dataSource = value
                Dim newView = BoundView()
                If newView IsNot Nothing Then AddHandler newView.ListChanged, AddressOf OnListChanged
                OnChanged()
            End Set
        End Property

        Public Property SwapRowsAndColumns As Boolean
            Get
                Return _swap
            End Get
            Set(ByVal value As Boolean)
                If _swap = value Then Return
                _swap = value
                OnChanged()
            End Set
        End Property

        Public Sub DataBind()
            OnChanged()
        End Sub

        ''' <summary>Takes a column (DataColumn, name or index) into the plotted values or leaves it out.</summary>
        Public Sub IncludeColumn(ByVal column As Object, ByVal include As Boolean)
            Dim name As String
            If TypeOf column Is DataColumn Then
                name = DirectCast(column, DataColumn).ColumnName
            ElseIf TypeOf column Is String Then
                name = CStr(column)
            Else
                Dim v = BoundView()
                If v Is Nothing Then Return
                name = v.Table.Columns(CInt(column)).ColumnName
            End If
            If include Then _excluded.Remove(name) Else _excluded.Add(name)
            OnChanged()
        End Sub

        Public Sub SetRowLabels(ByVal labels As String())
            _rowLabels = labels
            OnChanged()
        End Sub

        Private Sub OnListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            OnChanged()
        End Sub

        Private Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
            If _owner IsNot Nothing Then _owner.Invalidate()
        End Sub

        Friend Function BoundView() As DataView
            If TypeOf _dataSource Is DataView Then Return DirectCast(_dataSource, DataView)
            If TypeOf _dataSource Is DataTable Then Return DirectCast(_dataSource, DataTable).DefaultView
            Return Nothing
        End Function

        ''' <summary>Reads the bound data as series labels, item labels and values(series, item).</summary>
        Friend Sub Read(ByRef seriesLabels As String(), ByRef itemLabels As String(), ByRef values As Double(,))
            Dim v = BoundView()
            Dim cols As New List(Of DataColumn)
            Dim labelCol As DataColumn = Nothing
            For Each c As DataColumn In v.Table.Columns
                If IsNumeric(c.DataType) Then
                    If Not _excluded.Contains(c.ColumnName) Then cols.Add(c)
                ElseIf labelCol Is Nothing AndAlso c.DataType Is GetType(String) Then
                    labelCol = c
                End If
            Next
            Dim rows = v.Count
            Dim rowNames(rows - 1) As String
            For r = 0 To rows - 1
                If _rowLabels IsNot Nothing AndAlso r < _rowLabels.Length Then
                    rowNames(r) = _rowLabels(r)
                ElseIf labelCol IsNot Nothing Then
                    rowNames(r) = Convert.ToString(v(r)(labelCol.ColumnName))
                Else
                    rowNames(r) = "Reihe " & (r + 1)
                End If
            Next
            Dim colNames = cols.Select(Function(c) c.ColumnName).ToArray()
            Dim grid(rows - 1, cols.Count - 1) As Double
            For r = 0 To rows - 1
                For c = 0 To cols.Count - 1
                    Dim o = v(r)(cols(c).ColumnName)
                    grid(r, c) = If(o Is Nothing OrElse IsDBNull(o), 0.0, Convert.ToDouble(o))
                Next
            Next
            If _swap Then
                seriesLabels = colNames
                itemLabels = rowNames
                ReDim values(cols.Count - 1, rows - 1)
                For r = 0 To rows - 1
                    For c = 0 To cols.Count - 1
                        values(c, r) = grid(r, c)
                    Next
                Next
            Else
                seriesLabels = rowNames
                itemLabels = colNames
                values = grid
            End If
        End Sub

        Private Shared Function IsNumeric(ByVal t As Type) As Boolean
            Select Case Type.GetTypeCode(t)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function
    End Class

End Namespace
