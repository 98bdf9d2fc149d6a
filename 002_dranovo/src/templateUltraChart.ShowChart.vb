' Drives an Infragistics UltraChart inside a user control: it wires the chart-type buttons,
' dispatches toolbar commands (legend, printing, axis swap, zoom bars, image export, clipboard),
' binds a DataView with optional row labels, and saves or restores the chart's appearance as a
' byte array through DRABETROChartProperties. In this file the chart-type click handler is
' attached only by initialChartSettings, so buttons change the chart type only after it has run.
' showChart binds the data and then calls setChartSettings, which reads the XAxisText pair set by
' showInThousand, and ReadRowLabels, which truncates labels to UltraNumericEditor1's value. Every
' member catches its own exceptions and reports them through msgDRABETRO, so callers never see an
' exception, and the functions return Nothing on failure.
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports System.Drawing.Printing


Partial Public Class templateUltraChart
    Inherits System.Windows.Forms.UserControl

#Region "General"
    Public Sub setDesign()
        Try
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Works in one of two modes. With favourites, it shows the "favorits" tab, moves a fixed set
    ''' of buttons into UltraPanel1 and wires every control there. Otherwise it selects the second
    ''' tab and wires every control on six tab pages. The chart stays hidden until showChart
    ''' receives at least one row.
    ''' </summary>
    Public Sub initialChartSettings(Optional ByVal ShowFavorits As Boolean = True, Optional ByVal EmptyChartCaption As String = "")
        Try
            UltraChart1.Visible = False
            If ShowFavorits Then
                With UltraTabControl1
                    .UseAppStyling = False
                    .Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
                    .Tabs("favorits").Visible = True
                    .Tabs("favorits").Selected = True
                End With
                F1.ContainerControl = UltraPanel1.ClientArea
                ' A WinForms control has only one parent, so adding these buttons here takes them
                ' off their original tab pages.
                With UltraPanel1.ClientArea.Controls
                    .Add(UltraButton18)
                    .Add(UltraButton21)
                    .Add(UltraButton25)
                    .Add(UltraButton26)
                    .Add(UltraButton28)
                    .Add(UltraButton29)
                    .Add(UltraButton30)
                    .Add(UltraButton44)
                    .Add(UltraButton46)
                    .Add(UltraButton48)
                    .Add(UltraButton50)

                    .Add(UltraButton15)
                    .Add(UltraButton16)
                    .Add(UltraButton17)
                    .Add(UltraButton1)
                    .Add(UltraButton7)
                    .Add(UltraButton8)

                    .Add(UltraButton4)
                    .Add(UltraButton5)
                    .Add(UltraButton40)

                End With
                ' Each control in the panel is cast to UltraButton. A control of another type
                ' throws InvalidCastException, which lands in the Catch below and leaves the
                ' remaining buttons unwired.
                For Each cmd As Object In UltraPanel1.ClientArea.Controls
                    ChartTypeSelctionCommands(CType(cmd, Infragistics.Win.Misc.UltraButton))
                Next
            Else
                ' Tabs(1) is the second tab by index.
                UltraTabControl1.Tabs(1).Selected = True
                For Each t As Object In UltraTabPageControl2.Controls
                    ChartTypeSelctionCommands(CType(t, Infragistics.Win.Misc.UltraButton))
                Next
                For Each t As Object In UltraTabPageControl4.Controls
                    ChartTypeSelctionCommands(CType(t, Infragistics.Win.Misc.UltraButton))
                Next
                For Each t As Object In UltraTabPageControl6.Controls
                    ChartTypeSelctionCommands(CType(t, Infragistics.Win.Misc.UltraButton))
                Next
                For Each t As Object In UltraTabPageControl7.Controls
                    ChartTypeSelctionCommands(CType(t, Infragistics.Win.Misc.UltraButton))
                Next
                For Each t As Object In UltraTabPageControl8.Controls
                    ChartTypeSelctionCommands(CType(t, Infragistics.Win.Misc.UltraButton))
                Next
                For Each t As Object In UltraTabPageControl9.Controls
                    ChartTypeSelctionCommands(CType(t, Infragistics.Win.Misc.UltraButton))
                Next
            End If
            ' Shown by the chart when it has no data. The default caption is the empty string.
            With UltraChart1
                .EmptyChartText = EmptyChartCaption
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Diagramm-Vorbereitung")
        End Try
    End Sub
    ''' <summary>
    ''' Routes the button's click to UltraButtonChartType_Click and sets an opaque normal background
    ''' with a transparent hot-track background.
    ''' </summary>
    Private Sub ChartTypeSelctionCommands(ByVal e As Infragistics.Win.Misc.UltraButton)
        Try
            AddHandler e.Click, AddressOf UltraButtonChartType_Click
            With e
                .Appearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque
                .HotTrackAppearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Hides each button passed. With no arguments, nothing changes.
    ''' </summary>
    Private Sub ExcludeChartTypes(ByVal ParamArray ExcludeCommand() As Infragistics.Win.Misc.UltraButton)
        Try
            For Each c As Infragistics.Win.Misc.UltraButton In ExcludeCommand
                c.Visible = False
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Tools in the "legend" category pass their key to ShowLegend. Every other tool is matched by
    ''' exact key, and unmatched keys do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.SharedProps.Category = "legend" Then
                ShowLegend(e.Tool.Key)
            ElseIf e.Tool.Key = "print" Then
                UltraChart1.PrintChart()
            ElseIf e.Tool.Key = "printM" Then
                ' The dialog edits pd's printer settings in place, and those settings are then
                ' handed to PrintChart. Cancelling the dialog prints nothing.
                Dim pd As New PrintDocument
                Dim printDialog As New PrintDialog()
                printDialog.Document = pd
                If (printDialog.ShowDialog(Me) = DialogResult.OK) Then
                    UltraChart1.PrintChart(pd.DefaultPageSettings.PrinterSettings, pd.DefaultPageSettings)
                End If
            ElseIf e.Tool.Key = "swapax" Then
                With UltraChart1
                    ' Each click inverts the current swap state, so two clicks restore the
                    ' original orientation.
                    .Data.SwapRowsAndColumns = Not (.Data.SwapRowsAndColumns)
                End With
            ElseIf e.Tool.Key = "zoombar" Then
                ' One state value drives both axis scroll scales, so they are always shown or
                ' hidden together.
                Dim Visiblity As Boolean = GetStateButtonValue(e.Tool)
                With UltraChart1
                    .Axis.X.ScrollScale.Visible = Visiblity
                    .Axis.Y.ScrollScale.Visible = Visiblity
                End With
            ElseIf e.Tool.Key = "saveIMG" Then
                Dim drabetroSaveDlg As New GardeNia.DRABETROFileDialogManager
                Dim cf0 As New GardeNia.CustomFileType("PNG-Bild", ".png")
                Dim cf1 As New GardeNia.CustomFileType("JPG-Bild", ".jpg")
                Dim cf2 As New GardeNia.CustomFileType("Bitmap-Bild", ".bmp")
                If drabetroSaveDlg.showSaveFileDialog(cf0, cf1, cf2) = Windows.Forms.DialogResult.OK Then
                    ' Filter index 2 saves BMP and 1 saves JPEG. Any other index, including the
                    ' one for the first filter passed (PNG), saves PNG.
                    If drabetroSaveDlg.SelectedFilterIndex = 2 Then
                        UltraChart1.SaveTo(drabetroSaveDlg.FileName, Drawing.Imaging.ImageFormat.Bmp)
                    ElseIf drabetroSaveDlg.SelectedFilterIndex = 1 Then
                        UltraChart1.SaveTo(drabetroSaveDlg.FileName, Drawing.Imaging.ImageFormat.Jpeg)
                    Else
                        UltraChart1.SaveTo(drabetroSaveDlg.FileName, Drawing.Imaging.ImageFormat.Png)
                    End If
                End If
            ElseIf e.Tool.Key = "copy" Then
                UltraChart1.CopyToClipboard()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
  
    ''' <summary>
    ''' Collects the chart type, several UI control values, the swap flag, the 3D transform and the
    ''' custom palette into one DRABETROChartProperties and serializes it. LoadFromByte reads the
    ''' same fields back.
    ''' </summary>
    Public Function SaveToByte() As Byte()
        Try
            Dim CP As New DRABETROChartProperties
            With CP
                .ChartType = UltraChart1.ChartType
                ' Title height, title visibility, label length, legend, colour scheme and single
                ' colour come from the settings controls, not from the chart itself.
                .TitleHeight = UltraTrackTitelExtent.Value
                .TitleVisible = UltraCheckTitleTOP.Checked
                .LabelLength = UltraTrackLabelLength.Value
                .LegendType = UltraComboLegend.Value
                .ColorScheme = UltraOptionColor.Value
                .ColorUni = DrabetroColorPicker1.SelectedColor
                .ColumnSwapping = UltraChart1.Data.SwapRowsAndColumns
            End With
            With UltraChart1.Transform3D
                CP.DPerspective = .Perspective
                CP.DScale = .Scale
                CP.XRotation = .XRotation
                CP.YRotation = .YRotation
                CP.ZRotation = .ZRotation
            End With
            With UltraChart1.ColorModel
                CP.ColorPalette = .CustomPalette
            End With
            Return CP.ToByte
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Applies the fields one after another. If an exception occurs partway through, the
    ''' assignments made before it stay in effect.
    ''' </summary>
    Public Sub LoadFromByte(ByVal value As Byte())
        Try
            Dim cp As New DRABETROChartProperties(value)
            With UltraChart1.ColorModel
                ' The chart palette is replaced only when the stored data contains one. Otherwise
                ' the current palette is kept.
                If cp.ColorPaletteExists Then
                    .CustomPalette = cp.ColorPalette
                End If
            End With
            With cp
                ' Perspective and scale are written to the track bars rather than to Transform3D,
                ' unlike the three rotations below, which go straight to the chart.
                UltraTrackPerspective.Value = .DPerspective
                UltraTrackScale.Value = .DScale
                UltraChart1.ChartType = .ChartType
                DrabetroColorPicker1.SelectedColor = .ColorUni

                UltraTrackLabelLength.Value = .LabelLength
                UltraCheckTitleTOP.Checked = .TitleVisible
                UltraTrackTitelExtent.Value = .TitleHeight
                UltraComboLegend.Value = .LegendType
                UltraOptionColor.Value = .ColorScheme
                UltraChart1.Data.SwapRowsAndColumns = .ColumnSwapping
            End With

            With UltraChart1.Transform3D
                .XRotation = cp.XRotation
                .YRotation = cp.YRotation
                .ZRotation = cp.ZRotation
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Show Chart"
    ''' <summary>
    ''' Hides the chart for an empty view, binds the data and excludes the first two columns and any
    ''' "Gesamt" column from plotting. For example, columns Id, Name, Jan, Feb and Gesamt plot only
    ''' Jan and Feb.
    ''' </summary>
    Public Sub showChart(ByVal dvC As DataView, ByVal RowLabels As Collections.ObjectModel.Collection(Of String), ByVal HeaderString As String)
        Try
            ' The cursor is reset on both the success path and the error path.
            Cursor.Current = Cursors.WaitCursor
            With UltraChart1
                .Visible = dvC.Count > 0
                .Data.DataSource = dvC
                .Data.DataBind()
                .TitleTop.Text = HeaderString
                .TitleTop.FontSizeBestFit = True
                ' Needs at least two columns. With fewer, the exception is reported and the
                ' remaining steps are skipped.
                .Data.IncludeColumn(dvC.Table.Columns(0), False)
                .Data.IncludeColumn(dvC.Table.Columns(1), False)
                setChartSettings()
                If dvC.Table.Columns.Contains("Gesamt") Then .Data.IncludeColumn("Gesamt", False)
                ' Kept in a field so ReadRowLabels can apply the labels after binding.
                RwLabels = RowLabels
                ReadRowLabels()
                .Dock = DockStyle.Fill
            End With
            Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Diagramm anzeigen.")
        End Try
    End Sub
    ''' <summary>
    ''' A Nothing or empty collection leaves the row labels the binding produced.
    ''' </summary>
    Private Sub ReadRowLabels()
        Try
            If Not IsNothing(RwLabels) Then
                If RwLabels.Count > 0 Then
                    UltraChart1.Data.SetRowLabels(StringCollectionToArray(RwLabels))
                End If
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Sub SetChartType(ByVal e As Infragistics.UltraChart.Shared.Styles.ChartType)
        Try
            UltraChart1.ChartType = e
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Reads XAxisText(1) into the bottom title and XAxisText(0) as the Y-axis label format, then
    ''' turns on labels for all three axes. It runs after each type or unit change so the labels
    ''' stay visible and in the current unit.
    ''' </summary>
    Private Sub setChartSettings()
        Try
            With UltraChart1
                .TitleBottom.Text = XAxisText(1)
                .Axis.Y.Labels.ItemFormatString = XAxisText(0)
                .Axis.Y.Labels.Visible = True
                .Axis.X.Labels.Visible = True
                .Axis.Z.Labels.Visible = True
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraButtonChartType_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Tag is read late-bound and converted to ChartType, so each wired button must carry a
            ' ChartType value in its Tag.
            UltraChart1.ChartType = sender.tag
            setChartSettings()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraChart1_InvalidDataReceived(sender As Object, e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart1.InvalidDataReceived
        Try
            ' Replaces the chart's message for data that does not fit the selected chart type.
            e.Text = "Das Diagramm ist für diese Datenstruktur nicht vefügbar."
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Cuts each label to UltraNumericEditor1's value in characters. For example, with the value 5,
    ''' "Dezember" becomes "Dezem" and "Mai" is kept. A Nothing entry throws, and the function then
    ''' returns Nothing.
    ''' </summary>
    Private Function StringCollectionToArray(ByVal source As Global.System.Collections.ObjectModel.Collection(Of String)) As String()
        Try

            ' Creates a string array of source.Count elements, so an empty source gives an empty
            ' array.
            Dim dest As String() = CType(Array.CreateInstance(GetType(String), source.Count), String())
            Dim index As Integer
            For index = 0 To source.Count - 1
                If source(index).Length > UltraNumericEditor1.Value Then
                    dest(index) = source(index).Substring(0, CInt(UltraNumericEditor1.Value))
                Else
                    dest(index) = source(index)
                End If
            Next index
            Return dest
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Diagramm-Bezeichner")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' "LegNo" hides the legend. Any other key sets a location if it matches one of the four known
    ''' keys and then shows the legend, so an unknown key shows it at its current location.
    ''' </summary>
    Private Sub ShowLegend(ByVal legendstyle As String)
        Try
            With UltraChart1
                If legendstyle = "LegNo" Then
                    .Legend.Visible = False
                Else
                    If legendstyle = "LegR" Then
                        .Legend.Location = LegendLocation.Right
                    ElseIf legendstyle = "LegL" Then
                        .Legend.Location = LegendLocation.Left
                    ElseIf legendstyle = "LegT" Then
                        .Legend.Location = LegendLocation.Top
                    ElseIf legendstyle = "LegB" Then
                        .Legend.Location = LegendLocation.Bottom
                    End If
                    .Legend.Visible = True
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Property showInThousand() As Boolean
        Get
            Return inThousand
        End Get
        Set(ByVal value As Boolean)
            Try
                inThousand = value
                If value Then
                    ' In .NET custom formats, a comma directly before the decimal point divides by
                    ' 1000, so 1234567 is shown as 1235.
                    XAxisText(0) = "<DATA_VALUE:##0,.>"
                    XAxisText(1) = "in tausend EUR"
                Else
                    ' Groups thousands without scaling, so 1234567 is shown as 1,234,567 with the
                    ' culture's separator, and the bottom title is cleared.
                    XAxisText(0) = "<DATA_VALUE:##,###,###>"
                    XAxisText(1) = ""
                End If
                ' Applies the new format and bottom title at once, so a chart that is already
                ' displayed picks up the unit.
                setChartSettings()
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Diagramm: Einheit")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The getter falls back to 33 if the chart cannot be read. The setter updates both the chart
    ''' and its track bar so the two match.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Property TitleTopExtension() As Integer
        Get
            Try
                Return UltraChart1.TitleTop.Extent
            Catch ex As Exception
                Return 33
            End Try
        End Get
        Set(ByVal value As Integer)
            Try

                UltraChart1.TitleTop.Extent = value
                UltraTrackTitelExtent.Value = value

            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Changes only the chart's title visibility. UltraCheckTitleTOP is not updated, so SaveToByte
    ''' keeps recording the checkbox state.
    ''' </summary>
    Public Sub TilteTopSetVisible(ByVal value As Boolean)
        Try
            UltraChart1.TitleTop.Visible = value
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Reports only whether a data source has been assigned, so a bound but empty DataView still
    ''' counts as valid.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public ReadOnly Property ChartIsValid As Boolean
        Get
            With UltraChart1
                If IsNothing(.Data.DataSource) Then
                    Return False
                Else
                    Return True
                End If
            End With
        End Get
    End Property
#End Region

End Class
