' Implements the navigation and selection paths of a date range picker. Timer ticks shift a
' seven-item collection of spans (collZR), quarter buttons pick a quarter, a from/to pair of
' editors sets a free range, and a statistic popup chooses months, quarters or a rolling year.
' These paths share several fields: typZR and RangeValue hold the range type and its step in
' months, goForward holds the direction, and doScroll holds the auto-repeat delay. The quarter,
' free-range and rolling-year selections each end by raising DateRangeChanged with the chosen
' span. The public properties at the end map designer settings onto this state and then refresh
' the display.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.Misc

Partial Public Class drabetroDateRangeEditor
    Inherits UserControl

    '   durch den Timer gesteuerte Range-Verschiebung
    '
    Private Sub movedateRangeCollection()
        ' Indexes 0 and 6 are used directly, so collZR must hold at least seven spans. Moving
        ' forward builds a new span from item 0 and puts it at the front. Moving back builds one
        ' from item 6 and appends it. Rolling years step with getNextRollYearSpan(±1); every other
        ' type steps RangeValue months, for example 3 for a quarter. Labels are only re-read when
        ' a span is accepted.
        Try
            Dim ra As New drabetroDateRange

            If goForward Then

                If DateRangeType = TypeDateRange.rollJahr Then
                    ra = collZR.Item(0).getNextRollYearSpan(1)
                Else
                    ra = collZR.Item(0).getNextSpan(CInt(RangeValue))
                End If

                ' A span whose end year is above mYear.MaxValue is rejected, and the collection
                ' stays unchanged.
                If ra.DatumBis.Year <= mYear.MaxValue Then
                    ' Removing index 6 before inserting keeps the count at seven and drops the
                    ' intended span. Inserting first would push that span to index 7, and
                    ' RemoveAt(6) would then remove the wrong one.
                    collZR.RemoveAt(6)
                    collZR.Insert(0, ra)
                    readRangeLabels()
                End If

            Else

                If DateRangeType = TypeDateRange.rollJahr Then
                    ra = collZR.Item(6).getNextRollYearSpan(-1)
                Else
                    ra = collZR.Item(6).getNextSpan(CInt(-RangeValue))
                End If

                ' This mirrors the forward check: a span whose start year is below mYear.MinValue
                ' is rejected.
                If ra.DatumVon.Year >= mYear.MinValue Then
                    ' Appending first is harmless here: the count briefly goes to eight, and
                    ' RemoveAt(0) brings it back to seven.
                    collZR.Add(ra)
                    collZR.RemoveAt(0)
                    readRangeLabels()
                End If

            End If

            ' The panel is set back to a fixed size on every move, including moves that were
            ' rejected.
            UltraPanelRange.Size = New Size(364, 162)

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' The first tick after doScroll is zero only sets doScroll to 1, which delays the repeat.
    ''' Every later tick shifts the collection: with doScroll 0, tick 1 waits, tick 2 moves and tick
    ''' 3 moves.
    ''' </summary>
    Private Sub mRangeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mRangeTimer.Tick
        Try
            If doScroll = 0 Then
                doScroll += 1
            Else
                movedateRangeCollection()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub
    '   Quartal ausgewählt
    '
    Private Sub cmdQ_Click(sender As Object, e As EventArgs) Handles Q1.Click, Q2.Click, Q3.Click, Q4.Click
        ' Writes typZR directly rather than going through DateRangeType, so that setter's
        ' refreshDateRange and panel refresh are skipped. readDateRange updates the display
        ' instead.
        Try

            typZR = TypeDateRange.Quartal
            RangeValue = 3

            Dim cmd As UltraButton = CType(sender, UltraButton)

            ' Each quarter button's Tag holds its quarter number. A Tag that doesn't convert to
            ' Integer throws and ends in msgDRABETRO.
            ZRSpan = ZRSpan.getQuarterSpan(CType(mYear.Value, Integer), CType(cmd.Tag, Integer))

            readDateRange()

            ' The popup closes before the event is raised, so handlers run with the selector
            ' already closed.
            UltraPopupControlSelector.Close()

            Dim e1 As drabetroDateRangeEventArgs
            e1.DateSpan = ZRSpan
            RaiseEvent DateRangeChanged(e1)

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#Region "Freie Range"


    '   die Auswahl durchführen
    Private Sub cmdFreeOK_Click(sender As Object, e As EventArgs) Handles cmdFreeOK.Click
        ' Both the OK button and Enter in either date editor end in SelectFreeRange.
        Try
            SelectFreeRange()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds FreeSpan from the two editors, swapping them when the start is later than the end, so
    ''' FreeSpan.DatumVon is never after DatumBis. After that it closes the popup, sets the caption
    ''' and raises the event.
    ''' </summary>
    Private Sub SelectFreeRange()
        Try
            typZR = TypeDateRange.byDatum

            ' Swapped values are written back to the editors and the label is refreshed
            ' explicitly. Values set from code do not pass the IsInEditMode check in the
            ' ValueChanged handlers.
            If UltraDateTimeVon.Value > UltraDateTimeBis.Value Then
                FreeSpan.DatumVon = UltraDateTimeBis.Value
                FreeSpan.DatumBis = UltraDateTimeVon.Value
                UltraDateTimeVon.Value = FreeSpan.DatumVon
                UltraDateTimeBis.Value = FreeSpan.DatumBis
                ReadFreeSpanLabel()
            Else
                FreeSpan.DatumVon = UltraDateTimeVon.Value
                FreeSpan.DatumBis = UltraDateTimeBis.Value
            End If

            UltraPopupControlSelector.Close()

            Dim e As New drabetroDateRangeEventArgs
            e.DateSpan = FreeSpan
            ' The caption text comes from FreeSpan.completeRangeString, not from the label built
            ' in ReadFreeSpanLabel.
            DateRangeCaption.Text = FreeSpan.completeRangeString

            RaiseEvent DateRangeChanged(e)

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    '   Label der freien Range einlesen
    Private Sub ReadFreeSpanLabel()
        ' Builds "weekday dd. month yyyy - weekday dd. month yyyy" from both editors. Day and
        ' month names follow the current culture because Format is used with "dddd" and "MMMM".
        Try
            LabelFreeRange.Text = Format(UltraDateTimeVon.Value, "dddd") _
                & " " & Format(UltraDateTimeVon.Value, "dd. MMMM yyyy") _
                & " - " & Format(UltraDateTimeBis.Value, "dddd") _
                & " " & Format(UltraDateTimeBis.Value, "dd. MMMM yyyy")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the label only while the user is typing and the text already forms a valid date,
    ''' so partial input never reaches Format.
    ''' </summary>
    Private Sub UltraDateTimeVon_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraDateTimeVon.ValueChanged
        Try
            With UltraDateTimeVon
                If .IsInEditMode Then
                    If .IsDateValid Then
                        ReadFreeSpanLabel()
                    End If
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by both editors: Enter commits the free range immediately.
    ''' </summary>
    Private Sub UltraDateTimeBis_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraDateTimeVon.KeyDown, UltraDateTimeBis.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelectFreeRange()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as the start editor: only valid dates typed in edit mode refresh the label.
    ''' </summary>
    Private Sub UltraDateTimeBis_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraDateTimeBis.ValueChanged
        Try

            With UltraDateTimeBis
                If .IsInEditMode Then
                    If .IsDateValid Then
                        ReadFreeSpanLabel()
                    End If
                End If
            End With

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region

#Region "statistic"

    ''' <summary>
    ''' Both this button and double-click or Enter in the statistic editors end in
    ''' SelectStatisticRange.
    ''' </summary>
    Private Sub cmdStatisticOK_Click(sender As Object, e As EventArgs) Handles cmdStatisticOK.Click
        Try
            SelectStatisticRange()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Only tools in category "opt1" change StatistikSelection, taking the value from their Tag.
    ''' Selection 2 (rolling year) shows tab 1, and 0 or 1 show tab 0.
    ''' </summary>
    Private Sub UltraToolbarsManager2_ToolClick(sender As Object, e As ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick

        Try
            If e.Tool.SharedProps.Category = "opt1" Then
                StatistikSelection = e.Tool.SharedProps.Tag
                If UltraTabStatisticSelector.Tabs.Count > 0 Then
                    If StatistikSelection = 2 Then
                        UltraTabStatisticSelector.Tabs(1).Selected = True
                    Else
                        UltraTabStatisticSelector.Tabs(0).Selected = True
                    End If
                End If
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)

        End Try

    End Sub
    '   die Auswahl durchführen
    Private Sub SelectStatisticRange()
        ' Selection 2 copies StatisticSpan into ZRSpan as a rolling year and raises
        ' DateRangeChanged here. Selection 0 chooses monthly and 1 quarterly sequences, and both
        ' hand over to gotoDateRange as a whole year.
        Try
            If StatistikSelection = 2 Then
                typZR = TypeDateRange.rollJahr
                With ZRSpan
                    .DatumVon = StatisticSpan.DatumVon
                    .DatumBis = StatisticSpan.DatumBis

                End With
                readDateRange()
                Dim e1 As drabetroDateRangeEventArgs = New drabetroDateRangeEventArgs
                e1.DateSpan = ZRSpan
                RaiseEvent DateRangeChanged(e1)


            Else
                If StatistikSelection = 0 Then
                    StatisticSequence = TypeStatisticSequence.YearMonths
                Else
                    StatisticSequence = TypeStatisticSequence.YearQuarters
                End If

                typZR = TypeDateRange.Jahr

                ' Passes 31 December of the chosen year, so the target date always lies in that
                ' year's last month and last quarter.
                gotoDateRange(New Date(statisticYear.Value, 12, 31))

            End If

            ' Reached in both branches, but an exception above leaves the popup open.
            UltraPopupControlStatistic.Close()

        Catch ex As Exception
            msgDRABETRO(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' In rolling-year mode, steps StatisticSpan back one rolling year and rewrites the text.
    ''' Otherwise decreases the year, never going below MinValue.
    ''' </summary>
    Private Sub statisticPrev_Click(sender As Object, e As EventArgs) Handles statisticPrev.Click
        Try
            '   monat und quartal - jahr ändern
            If StatistikSelection = 2 Then
                StatisticSpan = StatisticSpan.getNextRollYearSpan(-1)
                statisticRange.Text = StatisticSpan.yearRangeYearString
            Else
                If statisticYear.Value > statisticYear.MinValue Then statisticYear.Value -= 1
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Double-click commits the current statistic choice without the OK button.
    ''' </summary>
    Private Sub statisticEditor_DoubleClick(sender As Object, e As EventArgs) Handles statisticYear.DoubleClick, statisticRange.DoubleClick
        Try
            '   direkt ausführen
            SelectStatisticRange()

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub statisticEditor_KeyDown(sender As Object, e As KeyEventArgs) Handles statisticYear.KeyDown, statisticRange.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SelectStatisticRange()
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' A positive Delta raises the year. Zero or negative lowers it, and both directions are
    ''' clamped to the editor's limits.
    ''' </summary>
    Private Sub statisticYear_MouseWheel(sender As Object, e As MouseEventArgs) Handles statisticYear.MouseWheel
        Try
            If e.Delta > 0 Then
                If statisticYear.Value < statisticYear.MaxValue Then statisticYear.Value += 1
            Else
                If statisticYear.Value > statisticYear.MinValue Then statisticYear.Value -= 1
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The direction is inverted compared with statisticYear: a negative Delta moves forward and
    ''' any other value moves back. SelectAll keeps the text highlighted after each step.
    ''' </summary>
    Private Sub statisticRange_MouseWheel(sender As Object, e As MouseEventArgs) Handles statisticRange.MouseWheel
        Try
            If e.Delta < 0 Then
                StatisticSpan = StatisticSpan.getNextRollYearSpan(1)
            Else
                StatisticSpan = StatisticSpan.getNextRollYearSpan(-1)
            End If
            statisticRange.Text = StatisticSpan.yearRangeYearString
            statisticRange.SelectAll()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    '   monat und quartal - jahr ändern
    Private Sub statisticNext_Click(sender As Object, e As EventArgs) Handles statisticNext.Click
        ' Mirrors statisticPrev_Click: one rolling year forward, or one year up within MaxValue.
        Try
            If StatistikSelection = 2 Then
                StatisticSpan = StatisticSpan.getNextRollYearSpan(1)
                statisticRange.Text = StatisticSpan.yearRangeYearString
            Else
                If statisticYear.Value < statisticYear.MaxValue Then statisticYear.Value += 1
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Pressing either arrow sets goForward (true only for statisticNext) and starts
    ''' statisticTimer. A short press steps once through Click, and holding adds timer steps after
    ''' the first skipped tick.
    ''' </summary>
    Private Sub statisticCMD_MouseDown(sender As Object, e As MouseEventArgs) Handles statisticNext.MouseDown, statisticPrev.MouseDown
        Try
            With statisticTimer
                goForward = sender Is statisticNext
                .Enabled = True
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resetting doScroll to zero restores the one-tick delay for the next press. goForward keeps
    ''' its last value.
    ''' </summary>
    Private Sub statisticCMD_MouseUp(sender As Object, e As MouseEventArgs) Handles statisticNext.MouseUp, statisticPrev.MouseUp
        Try
            statisticTimer.Enabled = False
            doScroll = 0
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same doScroll delay as mRangeTimer_Tick. goForward picks the direction, and
    ''' StatistikSelection picks between rolling-year spans and the plain year.
    ''' </summary>
    Private Sub statisticTimer_Tick(sender As Object, e As EventArgs) Handles statisticTimer.Tick
        Try
            If doScroll = 0 Then
                doScroll += 1

            Else
                If StatistikSelection = 2 Then
                    If goForward = False Then
                        StatisticSpan = StatisticSpan.getNextRollYearSpan(-1)
                    Else
                        StatisticSpan = StatisticSpan.getNextRollYearSpan(1)
                    End If
                    statisticRange.Text = StatisticSpan.yearRangeYearString
                Else
                    If goForward = False Then
                        If statisticYear.Value > statisticYear.MinValue Then statisticYear.Value -= 1
                    Else
                        If statisticYear.Value < statisticYear.MaxValue Then statisticYear.Value += 1
                    End If
                End If
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Hidden from the designer's property grid. Setting it stores keyStatistik and re-reads the
    ''' display at once.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    Public Property UseStatisticSequence As Boolean
        Get
            Return keyStatistik
        End Get
        Set(value As Boolean)
            Try
                keyStatistik = value
                readDateRange()
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The getter falls back to Monat if reading fails. The setter maps each type to its step in
    ''' months: Monat 1, Quartal 3, rollJahr 60, anything else 12.
    ''' </summary>
    Public Property DateRangeType As TypeDateRange
        Get
            Try
                Return typZR
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return TypeDateRange.Monat
            End Try
        End Get
        Set(value As TypeDateRange)
            Try
                typZR = value
                ' byDatum gets a placeholder caption and opens the drop-down instead of refreshing
                ' a range. RefreshRangeSelectorPanels still runs for every type.
                If value = TypeDateRange.byDatum Then
                    DateRangeCaption.Text = "... von - bis ..."
                    showDropDownSelector()
                Else
                    If value = TypeDateRange.Monat Then
                        RangeValue = 1
                    ElseIf value = TypeDateRange.rollJahr Then
                        RangeValue = 60
                    ElseIf value = TypeDateRange.Quartal Then
                        RangeValue = 3
                    Else
                        RangeValue = 12
                    End If

                    ' Hot tracking is off for Jahr, rollJahr and Quartal and on for the other
                    ' types.
                    If value = TypeDateRange.Jahr Or value = TypeDateRange.rollJahr Or value = TypeDateRange.Quartal Then
                        DateRangeCaption.UseHotTracking = Infragistics.Win.DefaultableBoolean.False
                    Else
                        DateRangeCaption.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
                    End If
                    refreshDateRange()
                End If
                RefreshRangeSelectorPanels()
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Each Support flag lives in SupportedRangeTypes, and every change rebuilds the toolbar.
    ''' </summary>
    Public Property SupportYear As Boolean
        Get
            Return SupportedRangeTypes.SupportYear
        End Get
        Set(value As Boolean)
            Try
                SupportedRangeTypes.SupportYear = value
                RefreshToolBar()
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    Public Property SupportMonth As Boolean
        Get
            Return SupportedRangeTypes.SupportMonth
        End Get
        Set(value As Boolean)
            Try
                SupportedRangeTypes.SupportMonth = value
                RefreshToolBar()
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    Public Property SupportQuarter As Boolean
        Get
            Return SupportedRangeTypes.SupportQuarter
        End Get
        Set(value As Boolean)
            Try
                SupportedRangeTypes.SupportQuarter = value
                RefreshToolBar()
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    Public Property SupportFreeRange As Boolean
        Get
            Return SupportedRangeTypes.SupportFreeRange
        End Get
        Set(value As Boolean)
            Try
                SupportedRangeTypes.SupportFreeRange = value
                RefreshToolBar()
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Maps to ToolBarIndex: True is 1 and False is 0. The getter treats any nonzero index as True.
    ''' The setter has no handler, so an exception from RefreshToolBar propagates to the caller.
    ''' </summary>
    Public Property ToolBarUseDropDown As Boolean
        Get
            If ToolBarIndex = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
        Set(value As Boolean)
            If value Then
                ToolBarIndex = 1
            Else
                ToolBarIndex = 0
            End If
            RefreshToolBar()
        End Set
    End Property

    ''' <summary>
    ''' Setting the size applies it to both the caption and cmdWheel, while the getter reads only
    ''' the caption. 8.25 is returned if reading fails.
    ''' </summary>
    Public Property CaptionFontSize As Single
        Get
            Try
                Return DateRangeCaption.Appearance.FontData.SizeInPoints
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return 8.25F
            End Try
        End Get
        Set(value As Single)
            Try
                DateRangeCaption.Appearance.FontData.SizeInPoints = value
                cmdWheel.Appearance.FontData.SizeInPoints = value
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Only indexes valid for ImageNavLeft32 are accepted; others are ignored without a message.
    ''' The same index is read from ImageNavRight32, so that list needs at least as many images.
    ''' </summary>
    Public Property CMDButtonNavImage As Integer
        Get
            Try
                Return NavImage
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return 2
            End Try
        End Get
        Set(value As Integer)
            Try
                If value >= 0 And value < ImageNavLeft32.Images.Count Then
                    NavImage = value
                    nextRange.Image = ImageNavRight32.Images(value)
                    prevRange.Image = ImageNavLeft32.Images(value)
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Sets both arrow buttons to the same width and keeps their heights. The getter reports
    ''' nextRange only.
    ''' </summary>
    Public Property CMDButtonWidth As Integer
        Get
            Try
                Return nextRange.Width
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return 0
            End Try
        End Get
        Set(value As Integer)
            Try
                prevRange.Size = New Size(value, prevRange.Height)
                nextRange.Size = New Size(value, nextRange.Height)
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

#End Region

End Class
