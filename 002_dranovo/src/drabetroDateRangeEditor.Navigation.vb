' Lets the user step a date range back and forward and pick it through drop-down popups. Each step
' button does a single step when clicked. Holding it down steps repeatedly through a timer and
' raises DateRangeChanged once with ZRSpan on release. Clicking the caption opens either the
' mouse-wheel popup or a selector popup, and each popup's Opening handler loads its controls from
' ZRSpan, FreeSpan and the Support flags. The handlers share goForward, doScroll and
' ActiveRangeSelector, and every one catches its own exceptions and passes the message to
' msgDRABETRO.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports Infragistics.Win.UltraWinScheduleTimePeriodBar
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class drabetroDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    Public Sub setDesign()

    End Sub


    Private Sub EditorRange_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextRange.MouseEnter, prevRange.MouseEnter, mYNext.MouseEnter, mYPrev.MouseEnter
        Try
            ' The assignment narrows implicitly, so a sender that is not an UltraPictureBox throws
            ' InvalidCastException, which the Catch reports instead of letting it escape the
            ' event.
            Dim box As UltraPictureBox = sender
            ' Hovering raises the alpha to 120 and MouseLeave sets it back to 0, so the two
            ' handlers must stay paired over the same four controls.
            box.Appearance.AlphaLevel = 120
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub EditorRange_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextRange.MouseLeave, prevRange.MouseLeave, mYNext.MouseLeave, mYPrev.MouseLeave
        Try
            Dim box As UltraPictureBox = sender
            box.Appearance.AlphaLevel = 0
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub EditorTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditorTimer.Tick
        Try
            ' The first tick after a MouseDown only sets doScroll from 0 to 1, which delays
            ' repeating by one interval so that a short click does not also step through the
            ' timer; every later tick moves one range in the direction goForward holds.
            If doScroll = 0 Then
                doScroll += 1
            Else
                moveDateRange()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub prevRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prevRange.Click
        Try
            ' The direction must be set before moveDateRange runs, because the same shared flag
            ' also steers the timer.
            goForward = False
            moveDateRange()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub prevRange_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles prevRange.MouseDown
        Try
            goForward = False
            ' Press-and-hold starts here: the timer keeps calling moveDateRange until
            ' EditorRange_MouseUp disables it.
            EditorTimer.Enabled = True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub nextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextRange.Click
        Try
            goForward = True
            moveDateRange()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub nextRange_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nextRange.MouseDown
        Try
            goForward = True
            EditorTimer.Enabled = True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub EditorRange_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nextRange.MouseUp, prevRange.MouseUp
        Try
            EditorTimer.Enabled = False
            ' doScroll is tested as a Boolean, so any nonzero count means at least one timer tick
            ' ran while the button was held.
            If doScroll Then
                ' Resetting the count means the next press waits one interval again, and
                ' DateRangeChanged is raised once per hold rather than once per tick.
                doScroll = 0
                Dim i_e As New drabetroDateRangeEventArgs
                i_e.DateSpan = ZRSpan
                RaiseEvent DateRangeChanged(i_e)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub dropDownSelector_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dropDownSelector.Click
        Try
            showDropDownSelector()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub DateRangeCaption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateRangeCaption.Click
        Try
            ' Only Monat and rollMonat open the wheel popup, and only while isMouseWheelEnabled is
            ' set; every other case falls through to the selector popup.
            If typZR = TypeDateRange.Monat And isMouseWheelEnabled = True Then
                ' wheelSpan starts as a copy of ZRSpan, so scrolling in the wheel popup begins at
                ' the current range.
                wheelSpan.DatumVon = ZRSpan.DatumVon
                wheelSpan.DatumBis = ZRSpan.DatumBis
                ' Gives the full month name and four-digit year in the current culture.
                cmdWheel.Text = Format(wheelSpan.DatumVon, "MMMM yyyy")
                showDropDownMouseWheel()
            ElseIf typZR = TypeDateRange.rollMonat And isMouseWheelEnabled = True Then
                wheelSpan.DatumVon = ZRSpan.DatumVon
                wheelSpan.DatumBis = ZRSpan.DatumBis
                cmdWheel.Text = wheelSpan.shortRangeString
                showDropDownMouseWheel()
            Else
                showDropDownSelector()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub showDropDownSelector()
        Try
            ' The control's top-left corner in screen coordinates, used so the popup opens flush
            ' under the control; with the corner at (200,100) and a height of 24 the popup is
            ' shown at (200,124).
            Dim pt As Point = Me.PointToScreen(Point.Empty)
            ' The statistic popup wins whenever UseStatisticSequence is on, whatever typZR is.
            If UseStatisticSequence Then
                UltraPopupControlStatistic.Show(New Point(pt.X, pt.Y + Me.Height))
                ' Selection values 0 and 1 put focus on the year field, and larger values put it
                ' on the range field.
                If StatistikSelection < 2 Then
                    statisticYear.Focus()
                Else
                    statisticRange.Focus()
                End If
            ElseIf typZR = TypeDateRange.rollMonat Or typZR = TypeDateRange.rollJahr Then
                UltraPopupControlRange.Show(New Point(pt.X, pt.Y + Me.Height))
            Else
                UltraPopupControlSelector.Show(New Point(pt.X, pt.Y + Me.Height))
                mYear.Focus()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub showDropDownMouseWheel()
        Try
            Dim pt As Point = Me.PointToScreen(Point.Empty)
            ' This popup is shifted 30 pixels right of the control's left edge, unlike the other
            ' popups.
            UltraPopupControlWheel.Show(New Point(pt.X + 30, pt.Y + Me.Height))
            cmdWheel.Focus()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraPopupControlRange_Opening(sender As Object, e As CancelEventArgs) Handles UltraPopupControlRange.Opening
        Try
            ' The range collection is rebuilt on each opening, so the list reflects the current
            ' state.
            getDateRangeCollection()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraPopupControlSelector_Opening(sender As Object, e As CancelEventArgs) Handles UltraPopupControlSelector.Opening
        Try
            ' Rolling types have no tab of their own, so the selector opens on the Jahr tab.
            If typZR = TypeDateRange.rollJahr Or typZR = TypeDateRange.rollMonat Then
                ActiveRangeSelector = TypeDateRange.Jahr
            Else
                ActiveRangeSelector = typZR
            End If
            If ToolBarUseDropDown Then
                RefreshToolBarDropDownCaption()
            Else
                Dim b As StateButtonTool
                ' Any type other than byDatum, Jahr or Quartal checks the "month" button.
                If ActiveRangeSelector = TypeDateRange.byDatum Then
                    b = UltraToolbarsManager1.Tools.Item("range")
                ElseIf ActiveRangeSelector = TypeDateRange.Jahr Then
                    b = UltraToolbarsManager1.Tools.Item("year")
                ElseIf ActiveRangeSelector = TypeDateRange.Quartal Then
                    b = UltraToolbarsManager1.Tools.Item("quarter")
                Else
                    b = UltraToolbarsManager1.Tools.Item("month")

                End If
                b.Checked = True
            End If
            RefreshRangeSelectorPanels()
            ' The year field follows the start of ZRSpan, while the date pickers show FreeSpan, so
            ' a free range the user picked earlier survives a change of type.
            mYear.Value = ZRSpan.DatumVon.Year
            UltraDateTimeVon.Value = FreeSpan.DatumVon
            UltraDateTimeBis.Value = FreeSpan.DatumBis

            ReadFreeSpanLabel()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraPopupControlStatistic_Opening(sender As Object, e As CancelEventArgs) Handles UltraPopupControlStatistic.Opening
        Try
            ' "Years" stays checked for any sequence other than YearMonths and YearQuarters, and
            ' in that case StatistikSelection keeps its previous value.
            Dim s_btn As StateButtonTool = UltraToolbarsManager2.Tools.Item("Years")
            If StatisticSequence = TypeStatisticSequence.YearMonths Then
                s_btn = UltraToolbarsManager2.Tools.Item("Monate")
                StatistikSelection = 0
            ElseIf StatisticSequence = TypeStatisticSequence.YearQuarters Then
                s_btn = UltraToolbarsManager2.Tools.Item("Quartale")
                StatistikSelection = 1
            End If

            s_btn.Checked = True

            StatisticSpan = Nothing

            statisticYear.Value = ZRSpan.DatumBis.Year
            With StatisticSpan
                ' The span covers five whole calendar years ending with the year of ZRSpan's end;
                ' for end year Y it runs from January 1 of Y-4 to December 31 of Y.
                .DatumBis = New DateTime(ZRSpan.DatumBis.Year, 12, 31)
                .DatumVon = New DateTime(ZRSpan.DatumBis.Year - 4, 1, 1)
                statisticRange.Text = .yearRangeYearString
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub RefreshRangeSelectorPanels()
        Try
            ' With the type selection hidden, a Jahr selector hides the tab control. Nothing in
            ' this method makes it visible again.
            If ActiveRangeSelector = TypeDateRange.Jahr And SupportedRangeTypes.TypeSelectionVisible = False Then
                UltraTabControl1.Visible = False
            Else
                If ActiveRangeSelector = TypeDateRange.byDatum Then
                    UltraTabControl2.PerformAction(CType(12, UltraTabControlAction))
                Else
                    UltraTabControl2.PerformAction(CType(11, UltraTabControlAction))
                End If
                ' SupportedRangeTypes maps the active range type to its tab index in
                ' UltraTabControl1.
                UltraTabControl1.Tabs.Item(SupportedRangeTypes.RangeTypeToSelectorTabIndex(ActiveRangeSelector)).Selected = True
                ' Only the width is fixed at 355, and the popup's preferred size then copies the
                ' panel, so its height follows UltraPanelSelector.
                Me.PanelSelectorContainer.Size = New Size(355, UltraPanelSelector.Height)
                UltraPopupControlSelector.PreferredDropDownSize = UltraPanelSelector.Size
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub RefreshToolBar()
        Try
            ' The menu panel and its next/previous buttons appear only for ToolBarIndex 1, and the
            ' toolbar appears only for index 0; any other index hides both.
            Dim vs As Boolean = SupportedRangeTypes.TypeSelectionVisible And ToolBarIndex = 1
            With UltraToolbarsManager1
                .Tools.Item("year").SharedProps.Visible = SupportYear
                .Tools.Item("month").SharedProps.Visible = SupportMonth
                .Tools.Item("quarter").SharedProps.Visible = SupportQuarter
                .Tools.Item("range").SharedProps.Visible = SupportFreeRange

                ' Each range type controls two tools, a plain one and a "p"-prefixed one, so
                ' adding a type means updating both lists.
                .Tools.Item("pyear").SharedProps.Visible = SupportYear
                .Tools.Item("pmonth").SharedProps.Visible = SupportMonth
                .Tools.Item("pquarter").SharedProps.Visible = SupportQuarter
                .Tools.Item("prange").SharedProps.Visible = SupportFreeRange
            End With
            PanelMenu.Visible = vs
            cmdMenuNext.Visible = vs
            cmdMenuPrev.Visible = vs

            Dim myToolbar As UltraToolbar = UltraToolbarsManager1.Toolbars(0)
            If SupportedRangeTypes.TypeSelectionVisible And ToolBarIndex = 0 Then
                myToolbar.Visible = True
                ' It is marked as the main menu bar only while visible, and both properties are
                ' reset together in the other branch.
                myToolbar.IsMainMenuBar = True
            Else
                myToolbar.IsMainMenuBar = False
                myToolbar.Visible = False
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, vbExclamation, "Zeitraumnavigator")
        End Try
    End Sub

    Private Sub RefreshToolBarDropDownCaption()
        Try
            ' The caption text comes from the same SupportedRangeTypes mapping that the tab
            ' selection uses, keyed by ActiveRangeSelector.
            DropDownRangeType.Text = SupportedRangeTypes.RangeTypeToCaption(ActiveRangeSelector)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

End Class
