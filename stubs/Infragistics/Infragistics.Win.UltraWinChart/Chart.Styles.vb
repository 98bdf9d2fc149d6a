' Stand-in for Infragistics.UltraChart (stubs/Infragistics): the chart's enums (Shared.Styles), its event
' arguments (Shared.Events) and the label renderer interface (Resources) that templateUltraChart uses.
Namespace Infragistics.UltraChart.Resources

    ''' <summary>Label renderer: gets the label's context (ITEM_LABEL, SERIES_LABEL, DATA_VALUE) and returns its text.</summary>
    Public Interface IRenderLabel
        Function ToString(ByVal context As Hashtable) As String
    End Interface

End Namespace

Namespace Infragistics.UltraChart.[Shared].Events

    ''' <summary>Raised when the bound data does not fit the chart type; Text is the message the chart shows.</summary>
    Public Class ChartDataInvalidEventArgs
        Inherits EventArgs
        Public Property Text As String

        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub
    End Class

End Namespace

Namespace Infragistics.UltraChart.[Shared].Styles

    ''' <summary>
    ''' Chart types by number, as the chart-type buttons of templateUltraChart carry them in their Tag. The names
    ''' follow the tab that holds each button (Säulen = Column, Linien = Line, Flächen = Area, Sonstige = Pie,
    ''' the spare panel = Other); the stand-in draws every 3-D type like its 2-D kind.
    ''' </summary>
    Public Enum ChartType
        Column_0 = 0
        Column_1 = 1
        Area_2 = 2
        Line_3 = 3
        Area_4 = 4
        Pie_5 = 5
        Other_6 = 6
        Other_7 = 7
        Column3D_8 = 8
        Column3D_9 = 9
        Area3D_10 = 10
        Line_11 = 11
        Pie_12 = 12
        Area3D_13 = 13
        Other_14 = 14
        Area_15 = 15
        Column_16 = 16
        Column3D_17 = 17
        Column3D_18 = 18
        Other_19 = 19
        Area_20 = 20
        Line_21 = 21
        Area_22 = 22
        Column_23 = 23
        Other_24 = 24
        Other_25 = 25
        Other_26 = 26
        Other_27 = 27
        Other_28 = 28
        Column_29 = 29
        Area_30 = 30
        Line_31 = 31
        Line_32 = 32
        Area_33 = 33
        Area3D_35 = 35
        Column3D_36 = 36
        Column3D_37 = 37
        Column3D_38 = 38
        Column3D_39 = 39
        Pie_40 = 40
        Other_41 = 41
        Pie_42 = 42
        Pie_43 = 43
        Area_44 = 44
        Area3D_45 = 45
        Area_46 = 46
        Area3D_47 = 47
        Area3D_48 = 48
        LineChart3D = 49
        Area3D_50 = 50
    End Enum

    Public Enum ColorModels
        CustomLinear
        ColorLinear
    End Enum

    Public Enum LegendLocation
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum AxisLabelLayoutBehaviors
        [Auto]
    End Enum

    Public Enum AxisTickStyle
        Smart
    End Enum

    Public Enum LineDrawStyle
        Dot
    End Enum

    Public Enum PaintElementType
        None
    End Enum

    Public Enum TextOrientation
        Horizontal
        VerticalLeftFacing
    End Enum

End Namespace
