' Wires the option controls of the chart user control to UltraChart1 and holds the supporting
' types. Trackbars, check boxes, the legend combo, the title dialog and the colour options write
' straight into chart properties such as TitleTop, Transform3D and ColorModel. The trackbar and
' numeric editor for label length mirror each other, guarded by the editor's edit mode. Holding
' down a rotation button stores that button in RotationCommand and starts Timer1, whose ticks step
' one angle until MouseUp stops the timer. LabelTextWrapper shortens axis labels, and
' DRABETROChartProperties keeps chart settings under short keys in a hashtable serializer.
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Resources.Visualization
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Shared.Styles


Imports Infragistics.Win.UltraWinEditors
Imports dranovo.drabetroMisc

Partial Public Class templateUltraChart
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Label renderer that the chart calls with a context hashtable for each label. It returns
    ''' either the series label or the item label, cut to a maximum number of characters.
    ''' </summary>
    Public Class LabelTextWrapper
        Implements IRenderLabel

        ''' <summary>
        ''' Default limits are 10 characters for series labels (SL) and 8 for item labels (RL). typL
        ''' chooses which pair of key and limit ToString uses.
        ''' </summary>
        Private SL As Integer = 10
        Private RL As Integer = 8
        Private typL As Boolean

        ''' <summary>
        ''' Maximum characters kept for series labels. The setter has no range check: 0 gives empty
        ''' labels, and a negative value makes Substring throw in ToString, which then returns
        ''' "***".
        ''' </summary>
        Property SeriesLength() As Integer
            Get
                Return SL
            End Get
            Set(ByVal value As Integer)
                Try

                    SL = value


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Maximum characters kept for item labels, with the same range behaviour as SeriesLength.
        ''' </summary>
        Property RowsLength() As Integer
            Get
                Return RL
            End Get
            Set(ByVal value As Integer)
                Try

                    RL = value


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        ''' <summary>
        ''' True, the default, truncates the SERIES_LABEL entry using SL. False truncates the
        ''' ITEM_LABEL entry using RL. The choice is fixed for the life of the instance.
        ''' </summary>
        Public Sub New(Optional ByVal SLabel As Boolean = True)


            typL = SLabel

        End Sub

        Public Function ToString(ByVal context As Hashtable) As String Implements IRenderLabel.ToString
            Try
                Dim Value As String
                Dim len As Integer

                ' Example: typL is False, ITEM_LABEL is "Quartalsumsatz" (14 characters) and RL is
                ' 8, so the result is "Quartals". A label of 8 characters or fewer is returned
                ' unchanged.
                If typL Then
                    ' A missing key gives Nothing from the hashtable and CStr keeps it Nothing, so
                    ' Value.Length raises an error and the catch returns "***".
                    Value = CStr(context("SERIES_LABEL"))
                    len = SL
                Else
                    Value = CStr(context("ITEM_LABEL"))
                    len = RL
                End If


                If Value.Length > len Then
                    Return Value.Substring(0, len)
                Else
                    Return Value
                End If

            Catch ex As Exception
                msgDRABETRO(ex.Message)
                ' On any failure the user sees the message and the chart still gets a visible
                ' placeholder instead of an exception.
                Return "***"
            End Try

        End Function
    End Class

    ''' <summary>
    ''' Renders the chart into an in-memory PNG and decodes it back into an Image. It returns
    ''' Nothing when ChartIsValid is False or when saving or decoding fails. The stream is not
    ''' closed, which Image.FromStream needs for as long as the image is used.
    ''' </summary>
    Public Function GetImagePNG() As Image
        Try


            If ChartIsValid Then
                Dim pngStream As New System.IO.MemoryStream
                UltraChart1.SaveTo(pngStream, System.Drawing.Imaging.ImageFormat.Png)
                ' SaveTo leaves the position at the end of the written data. Without rewinding,
                ' FromStream would find no image data and fail.
                pngStream.Position = 0
                Return System.Drawing.Image.FromStream(pngStream)
            End If
            Return Nothing
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "Bild-Umwandlung")
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Copies the trackbar value into the numeric editor only while the editor is not being typed
    ''' in, so the two handlers do not feed each other in a loop. ReadRowLabels then applies the new
    ''' length to the labels on every change.
    ''' </summary>
    Private Sub UltraTrackLabelLength_ValueChanged(sender As Object, e As EventArgs) Handles UltraTrackLabelLength.ValueChanged
        Try
            With UltraNumericEditor1
                If Not .IsInEditMode Then .Value = UltraTrackLabelLength.Value
            End With
            ReadRowLabels()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs in the other direction: only edits the user types push the editor value to the
    ''' trackbar. The trackbar handler then sees edit mode, skips writing back, and still calls
    ''' ReadRowLabels.
    ''' </summary>
    Private Sub UltraNumericEditor1_ValueChanged(sender As Object, e As EventArgs) Handles UltraNumericEditor1.ValueChanged
        Try
            With UltraNumericEditor1

                If .IsInEditMode Then UltraTrackLabelLength.Value = .Value
            End With

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the title extent directly from the trackbar value on every change.
    ''' </summary>
    Private Sub UltraTrackTitelExtent_ValueChanged(sender As Object, e As EventArgs) Handles UltraTrackTitelExtent.ValueChanged
        Try
            UltraChart1.TitleTop.Extent = UltraTrackTitelExtent.Value
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraCheckTitleTOP_CheckedChanged(sender As Object, e As EventArgs) Handles UltraCheckTitleTOP.CheckedChanged
        Try
            ' Shows or hides the top title without changing its text or extent.
            UltraChart1.TitleTop.Visible = UltraCheckTitleTOP.Checked
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdChartTitel_Click(sender As Object, e As EventArgs) Handles cmdChartTitel.Click
        Try
            ' Opens a multi-line input dialog filled with the current title. Only OK replaces the
            ' text, and the text is read before Dispose.
            With New dlgInput(UltraChart1.TitleTop.Text, "Diagramm-Überschrift", dlgInput.TypeInputDialog.TextMultiLine)
                If .ShowDialog = Windows.Forms.DialogResult.OK Then UltraChart1.TitleTop.Text = .UltraTextEditor1.Text
                .Dispose()
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraComboLegend_ValueChanged(sender As Object, e As EventArgs) Handles UltraComboLegend.ValueChanged
        Try
            ' Passes the combo's raw Value object to ShowLegend on every selection change.
            ShowLegend(UltraComboLegend.Value)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraTrackPerspective_ValueChanged(sender As Object, e As EventArgs) Handles UltraTrackPerspective.ValueChanged
        Try
            ' Perspective follows the trackbar. cmdReset3D_Click also changes it through this
            ' handler.
            UltraChart1.Transform3D.Perspective = UltraTrackPerspective.Value
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraTrackScale_ValueChanged(sender As Object, e As EventArgs) Handles UltraTrackScale.ValueChanged
        Try
            UltraChart1.Transform3D.Scale = UltraTrackScale.Value
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the fixed rotation 144/12/0. Perspective 50 and scale 65 are set on the trackbars,
    ''' not on the chart, so their ValueChanged handlers pass the values on and controls and chart
    ''' stay in step. If a trackbar already holds the value, no change event fires and the chart
    ''' keeps its current value.
    ''' </summary>
    Private Sub cmdReset3D_Click(sender As Object, e As EventArgs) Handles cmdReset3D.Click
        Try
            With UltraChart1.Transform3D
                .XRotation = 144
                .YRotation = 12
                .ZRotation = 0

            End With
            UltraTrackPerspective.Value = 50
            UltraTrackScale.Value = 65
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' All six rotation buttons share this handler. The pressed button becomes RotationCommand,
    ''' which Timer1_Tick compares by reference to choose the axis and direction. The timer keeps
    ''' stepping for as long as the button is held.
    ''' </summary>
    Private Sub cmdRotation_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdRotZMinus.MouseDown, cmdRotBottom.MouseDown, cmdRotLeft.MouseDown, cmdRotRight.MouseDown, cmdRotTop.MouseDown, cmdRotZPlus.MouseDown
        Try

            RotationCommand = sender
            Timer1.Enabled = True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdRotation_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdRotZMinus.MouseUp, cmdRotBottom.MouseUp, cmdRotLeft.MouseUp, cmdRotRight.MouseUp, cmdRotTop.MouseUp, cmdRotZPlus.MouseUp
        Try

            ' Releasing any rotation button stops the steps. RotationCommand keeps the last
            ' button, but nothing reads it while the timer is off.
            Timer1.Enabled = False
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick moves one axis by one degree and keeps it within 0..360. Top decreases X, Bottom
    ''' increases X, Right decreases Y, Left increases Y, ZPlus decreases Z and ZMinus increases Z.
    ''' Example: holding Top with XRotation at 0 gives 360, then 359, 358, and so on.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            With UltraChart1.Transform3D
                If RotationCommand Is cmdRotTop Then
                    If .XRotation = 0 Then

                        ' 0 and 360 are the same orientation. The wrap swaps one for the other, so
                        ' this tick does not visibly turn the chart.
                        .XRotation = 360
                    Else
                        .XRotation -= 1
                    End If
                ElseIf RotationCommand Is cmdRotRight Then
                    If .YRotation = 0 Then
                        .YRotation = 360

                    Else
                        .YRotation -= 1
                    End If
                ElseIf RotationCommand Is cmdRotLeft Then
                    If .YRotation = 360 Then

                        .YRotation = 0
                    Else
                        .YRotation += 1
                    End If

                ElseIf RotationCommand Is cmdRotBottom Then
                    If .XRotation = 360 Then
                        .XRotation = 0

                    Else
                        .XRotation += 1
                    End If
                ElseIf RotationCommand Is cmdRotZPlus Then
                    If .ZRotation = 0 Then
                        .ZRotation = 360

                    Else
                        .ZRotation -= 1
                    End If
                ElseIf RotationCommand Is cmdRotZMinus Then
                    If .ZRotation = 360 Then
                        .ZRotation = 0

                    Else
                        .ZRotation += 1
                    End If

                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    Private Sub cmdCustomColors_Click(sender As Object, e As EventArgs) Handles cmdCustomColors.Click
        Try
            ' The Using block disposes the colour dialog. The chart switches to CustomLinear with
            ' the chosen colours only when the user confirms with OK.
            Using frm = New dlgColorSelector(True)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                With UltraChart1.ColorModel
                    .CustomPalette = frm.SelectedColors
                    .ModelStyle = ColorModels.CustomLinear

                End With

            End If
            End Using
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub DrabetroColorPicker1_SelectedColorChanged(sender As Object, e As EventArgs) Handles DrabetroColorPicker1.SelectedColorChanged
        Try
            ' Sets the base colour every time the picker changes. It affects the chart's look in
            ' the ColorLinear mode chosen by option 1.
            UltraChart1.ColorModel.ColorBegin = DrabetroColorPicker1.SelectedColor
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Option 0 loads a fixed five-colour palette. Option 2 sets red as the base colour and
    ''' CustomLinear, keeping whatever custom palette is already set until cmdCustomColors replaces
    ''' it. Every other value, including 1, uses the picker colour with ColorLinear. The
    ''' custom-colour button is visible only for 2 and the picker panel only for 1.
    ''' </summary>
    Private Sub UltraOptionColor_ValueChanged(sender As Object, e As EventArgs) Handles UltraOptionColor.ValueChanged
        Try
            With UltraOptionColor
                cmdCustomColors.Visible = .Value = 2
                UltraPanColorPicker.Visible = .Value = 1
                If .Value = 0 Then
                    ' Five fully opaque ARGB colours (alpha 255), used in order by the
                    ' CustomLinear model.
                    UltraChart1.ColorModel.CustomPalette = New Drawing.Color() {Color.FromArgb(255, 108, 162, 36), Color.FromArgb(255, 7, 108, 176), Color.FromArgb(255, 230, 190, 2), Color.FromArgb(255, 215, 0, 5), Color.FromArgb(255, 252, 122, 10)}
                    UltraChart1.ColorModel.ModelStyle = ColorModels.CustomLinear
                ElseIf .Value = 2 Then
                    UltraChart1.ColorModel.ColorBegin = System.Drawing.Color.Red
                    UltraChart1.ColorModel.ModelStyle = ColorModels.CustomLinear
                Else

                    UltraChart1.ColorModel.ColorBegin = DrabetroColorPicker1.SelectedColor
                    UltraChart1.ColorModel.ModelStyle = ColorModels.ColorLinear

                End If

            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Partial Private Class DRABETROChartProperties
        Inherits drabetroMisc.drabetroHashTableSerializer


        ''' <summary>
        ''' Property bag for chart settings, each kept under a short key in the base hashtable
        ''' serializer. The byte-array constructor hands its data to the base class, so a setter and
        ''' getter only match while they use the same key string. Values stored earlier are not
        ''' found under a renamed key.
        ''' </summary>
        Public Sub New()
            MyBase.New()


        End Sub
        Public Sub New(ByVal V As Byte())
            MyBase.New(V)
        End Sub

        Public Property ChartType As Long
            Get
                Try

                    ' Reads key "ChartTP", passing 0 as the second argument. On error, Return
                    ' Nothing becomes 0 for a Long.
                    Return getLongValue("ChartTP", 0)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return Nothing
                End Try
            End Get
            Set(value As Long)
                Try

                    setValue("ChartTP", value)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        Public Property TitleVisible As Boolean
            Get
                Try

                    ' Unlike the other properties, the error path returns True, so the title
                    ' counts as visible when the value cannot be read.
                    Return getBooleanValue("TitleTop", True)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return True
                End Try
            End Get
            Set(value As Boolean)
                Try

                    setValue("TitleTop", value)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        Public Property ColumnSwapping As Boolean
            Get
                Try

                    ' Return Nothing in this Boolean getter gives False, which matches the default
                    ' passed for "SWAPC".
                    Return getBooleanValue("SWAPC", False)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return Nothing
                End Try
            End Get
            Set(value As Boolean)
                Try

                    setValue("SWAPC", value)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        Public Property LabelLength As Long
            Get
                Try

                    ' Label width is stored under "LabelW". Together with the label-length
                    ' controls it bounds how much text LabelTextWrapper keeps.
                    Return getLongValue("LabelW", 0)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return Nothing
                End Try
            End Get
            Set(value As Long)
                Try

                    setValue("LabelW", value)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        Public Property LegendType As String
            Get
                Try

                    ' The string property uses the string accessors. On error, Return 0 is
                    ' converted to the string "0", not "".
                    Return getStringValue("Legend", "")


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return 0
                End Try
            End Get
            Set(value As String)
                Try

                    setValueString("Legend", value)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        Public Property TitleHeight As Long
            Get
                Try

                    ' Title height is stored under "TitleH". The error path gives 0.
                    Return getLongValue("TitleH", 0)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return Nothing
                End Try
            End Get
            Set(value As Long)
                Try

                    setValue("TitleH", value)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        Public Property ColorScheme As Long
            Get
                Try

                    ' Colour scheme is stored as a Long under "ColorSC". Its numbers follow no
                    ' mapping defined in this class.
                    Return getLongValue("ColorSC", 0)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return Nothing
                End Try
            End Get
            Set(value As Long)
                Try

                    setValue("ColorSC", value)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        Public Property DScale As Long
            Get
                Try

                    ' The scale and perspective getters return 0 on error through Return Nothing.
                    Return getLongValue("DScale", 0)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return Nothing
                End Try
            End Get
            Set(value As Long)
                Try

                    setValue("DScale", value)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        Public Property DPerspective As Long
            Get
                Try

                    Return getLongValue("DPers", 0)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return Nothing
                End Try
            End Get
            Set(value As Long)
                Try

                    setValue("DPers", value)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        Public Property XRotation As Long
            Get
                Try

                    ' Rotation angles are stored as Long under "DX", "DY" and "DZ", with no check
                    ' against the 0..360 range kept by Timer1_Tick.
                    Return getLongValue("DX", 0)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return Nothing
                End Try
            End Get
            Set(value As Long)
                Try

                    setValue("DX", value)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        Public Property YRotation As Long
            Get
                Try

                    Return getLongValue("DY", 0)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return Nothing
                End Try
            End Get
            Set(value As Long)
                Try

                    setValue("DY", value)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property

        Public Property ZRotation As Long
            Get
                Try

                    Return getLongValue("DZ", 0)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return Nothing
                End Try
            End Get
            Set(value As Long)
                Try

                    setValue("DZ", value)


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                End Try
            End Set
        End Property


        Public ReadOnly Property ColorPaletteExists As Boolean
            Get
                Try

                    ' Only tests whether key "CPL" is present. No property in this class writes
                    ' that key.
                    Return keyExitsts("CPL")


                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return Nothing
                End Try

            End Get

        End Property


    End Class

    ''' <summary>
    ''' Shows the current chart type both as its enum name and as its integer value in one message.
    ''' </summary>
    Private Sub UltraButton51_Click(sender As Object, e As EventArgs) Handles UltraButton51.Click
        Try
            msgDRABETRO(UltraChart1.ChartType.ToString & " " & CInt(UltraChart1.ChartType))
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

End Class
