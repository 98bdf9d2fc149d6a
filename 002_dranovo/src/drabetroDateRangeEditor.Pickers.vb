' Event handlers for the date-range editor's pop-up pickers: a toolbar that chooses the active
' kind of range selector, a mouse-wheel editor that steps a draft span, a year-and-month grid, and
' a list of seven earlier ranges. Pickers that commit a choice write it into ZRSpan, call
' readDateRange, close their pop-up and then raise DateRangeChanged with ZRSpan as payload. typZR
' and RangeValue decide the kind and length of range a picker builds, and several handlers
' overwrite them before building a span. The year arrows and range arrows drive their timers
' through the shared goForward and doScroll fields, set on MouseDown and cleared on MouseUp. Every
' handler catches its own exceptions and reports the message through msgDRABETRO.
Imports TXTextControl
Imports TXTextControl.DocumentServer
Imports System.Math

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors


Partial Public Class drabetroDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Steps backwards through the supported range types. The panels and the drop-down caption are
    ''' refreshed from ActiveRangeSelector, so it must be assigned before either refresh.
    ''' </summary>
    Private Sub cmdMenuPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMenuPrev.Click
        Try
            ActiveRangeSelector = SupportedRangeTypes.PreviousSupportedType(ActiveRangeSelector)


            RefreshRangeSelectorPanels()
            RefreshToolBarDropDownCaption()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Zeitraumnavigator")
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of cmdMenuPrev_Click, moving to the next supported range type instead.
    ''' </summary>
    Private Sub cmdMenuNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMenuNext.Click
        Try
            ActiveRangeSelector = SupportedRangeTypes.NextSupportedType(ActiveRangeSelector)

            RefreshRangeSelectorPanels()
            RefreshToolBarDropDownCaption()

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Zeitraumnavigator")
        End Try
    End Sub

    ''' <summary>
    ''' Tools are told apart by SharedProps.Category, and their Tag holds the TypeDateRange value as
    ''' a number, converted with CInt before the cast. Category "select" only swaps the selector
    ''' panels, while "selectp" also updates the drop-down caption; tools in any other category are
    ''' ignored.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.SharedProps.Category = "select" Then
                Me.ActiveRangeSelector = CType(CInt(e.Tool.SharedProps.Tag), TypeDateRange)

                Me.RefreshRangeSelectorPanels()

            ElseIf e.Tool.SharedProps.Category = "selectp" Then
                Me.ActiveRangeSelector = CType(CInt(e.Tool.SharedProps.Tag), TypeDateRange)

                Me.RefreshRangeSelectorPanels()
                Me.RefreshToolBarDropDownCaption()
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Zeitraumnavigator")
        End Try
    End Sub

    ''' <summary>
    ''' Shared by both toolbar managers: cancelling here means the runtime customize dialog is never
    ''' shown.
    ''' </summary>
    Private Sub UltraToolbarsManager_BeforeDisplayCustomizeDialog(ByVal sender As Object, e As BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog, UltraToolbarsManager2.BeforeDisplayCustomizeDialog
        Try
            e.Cancel = True
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Enter commits the draft span exactly as cmdWheelOK_Click does: both bounds are copied into
    ''' ZRSpan, the display is refreshed, the pop-up closes and only then DateRangeChanged fires.
    ''' </summary>
    Private Sub cmdWheel_KeyDown(sender As Object, e As KeyEventArgs) Handles cmdWheel.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                ZRSpan.DatumVon = wheelSpan.DatumVon
                ZRSpan.DatumBis = wheelSpan.DatumBis
                readDateRange()

                Dim evtr As New drabetroDateRangeEventArgs
                evtr.DateSpan = Me.ZRSpan
                UltraPopupControlWheel.Close()
                RaiseEvent DateRangeChanged(evtr)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Each notch moves only the draft wheelSpan by RangeValue through getNextSpan; ZRSpan stays
    ''' unchanged until Enter or OK. A negative Delta steps forward and a positive one steps back,
    ''' so with RangeValue 1 a notch with negative Delta calls getNextSpan(1) and the opposite notch
    ''' calls getNextSpan(-1).
    ''' </summary>
    Private Sub cmdWheel_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdWheel.MouseWheel
        Try


            If e.Delta < 0 Then
                wheelSpan = wheelSpan.getNextSpan(CInt(RangeValue))
            Else
                wheelSpan = wheelSpan.getNextSpan(CInt(-RangeValue))
            End If

            ' Only monthly and rolling-monthly ranges rewrite the editor text; for any other range
            ' type wheelSpan still moves but the text keeps its previous value.
            If typZR = TypeDateRange.Monat Then
                Me.cmdWheel.Text = Format(wheelSpan.DatumVon, "MMMM yyyy")
            ElseIf typZR = TypeDateRange.rollMonat Then
                Me.cmdWheel.Text = wheelSpan.shortRangeString
            End If

            Me.cmdWheel.SelectAll()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without copying wheelSpan, so ZRSpan is untouched and no event is raised.
    ''' </summary>
    Private Sub cmdWheelExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWheelExit.Click
        Try
            UltraPopupControlWheel.Close()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdWheelOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWheelOK.Click
        Try
            ZRSpan.DatumVon = wheelSpan.DatumVon
            ZRSpan.DatumBis = wheelSpan.DatumBis
            readDateRange()

            Dim evtr As New drabetroDateRangeEventArgs
            evtr.DateSpan = Me.ZRSpan

            UltraPopupControlWheel.Close()
            RaiseEvent DateRangeChanged(evtr)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Sizes the pop-up to the range type before it is shown: monthly ranges get a narrower editor
    ''' (240) and panel (285) than other types (282 and 338), and the OK and exit buttons are moved
    ''' to fit each width.
    ''' </summary>
    Private Sub UltraPopupControlWheel_Opening(sender As Object, e As ComponentModel.CancelEventArgs) Handles UltraPopupControlWheel.Opening
        Try


            If Me.typZR = TypeDateRange.Monat Then
                Me.cmdWheel.Size = New Drawing.Size(240, Me.cmdWheel.Height)
                Me.UltraPanelWheel.Size = New Drawing.Size(285, Me.UltraPanelWheel.Height)

                Me.cmdWheelOK.Location = New Drawing.Point(182, Me.cmdWheelOK.Location.Y)
                Me.cmdWheelExit.Location = New Drawing.Point(258, Me.cmdWheelExit.Location.Y)
            Else
                Me.cmdWheel.Size = New Drawing.Size(282, Me.cmdWheel.Height)
                Me.UltraPanelWheel.Size = New Drawing.Size(338, Me.UltraPanelWheel.Height)

                Me.cmdWheelOK.Location = New Drawing.Point(234, Me.cmdWheelOK.Location.Y)
                Me.cmdWheelExit.Location = New Drawing.Point(315, Me.cmdWheelExit.Location.Y)
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub cmdYearOK_Click(sender As Object, e As EventArgs) Handles cmdYearOK.Click
        Try
            SelectRangeYear()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub mYear_KeyDown(sender As Object, e As KeyEventArgs) Handles mYear.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelectRangeYear()
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub mYear_DoubleClick(sender As Object, e As EventArgs) Handles mYear.DoubleClick
        Try
            SelectRangeYear()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Commits the year chosen in mYear; the resulting range depends on typZR and
    ''' ActiveRangeSelector.
    ''' </summary>
    Private Sub SelectRangeYear()
        Try
            ' Monthly or quarterly ranges become a full year only when the Jahr selector is
            ' active; any other range type always becomes a full year in the Else branch. A full
            ' year gets RangeValue 12 and is moved through gotoDateRange to 31 December of the
            ' chosen year.
            If typZR = TypeDateRange.Monat Or typZR = TypeDateRange.Quartal Then
                If ActiveRangeSelector = TypeDateRange.Jahr Then
                    'Normaler Monat auf Jahr eingesprungen...
                    typZR = TypeDateRange.Jahr
                    RangeValue = 12

                    gotoDateRange(New DateTime(CInt(Me.mYear.Value), 12, 31))
                Else
                    ' Otherwise the span keeps its kind and length but moves to the chosen year,
                    ' taking its month from DatumBis. Example: DatumBis in June, RangeValue 3 and
                    ' year 2030 call getSpanFromDate with 1 June 2030 and 3. When the chosen year
                    ' equals DatumVon.Year nothing changes and no event is raised.
                    If Me.mYear.Value <> ZRSpan.DatumVon.Year Then
                        ZRSpan = ZRSpan.getSpanFromDate(New DateTime(CInt(Me.mYear.Value), ZRSpan.DatumBis.Month, 1), CInt(RangeValue))
                        readDateRange()

                        Dim evtr As New drabetroDateRangeEventArgs
                        evtr.DateSpan = Me.ZRSpan

                        RaiseEvent DateRangeChanged(evtr)
                    End If
                End If
            Else
                typZR = TypeDateRange.Jahr
                RangeValue = 12

                gotoDateRange(New DateTime(CInt(Me.mYear.Value), 12, 31))
            End If


            ' Reached on every path that does not throw, including when nothing changed.
            UltraPopupControlSelector.Close()

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by both year arrows: the sender decides the direction, and enabling mYearTimer starts
    ''' auto-repeat while the button is held.
    ''' </summary>
    Private Sub mY_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles mYPrev.MouseDown, mYNext.MouseDown
        Try
            With mYearTimer
                goForward = (sender Is mYNext)
                .Enabled = True
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Resetting doScroll makes the next press wait one tick again before repeating.
    ''' </summary>
    Private Sub mY_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles mYPrev.MouseUp, mYNext.MouseUp
        Try
            mYearTimer.Enabled = False
            doScroll = 0
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The first tick after a press only sets doScroll, so repeating begins one interval late and a
    ''' quick press is stepped just once by the Click handler. Later ticks step the year by one,
    ''' stopping at MinValue or MaxValue.
    ''' </summary>
    Private Sub mYearTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mYearTimer.Tick
        Try
            If doScroll = 0 Then
                doScroll += 1
            Else
                If goForward = False Then

                    If mYear.Value > mYear.MinValue Then
                        mYear.Value -= 1
                    End If
                Else
                    If mYear.Value < mYear.MaxValue Then
                        mYear.Value += 1
                    End If
                End If
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Single steps honour the same MinValue and MaxValue bounds as the timer.
    ''' </summary>
    Private Sub mYPrev_Click(sender As Object, e As EventArgs) Handles mYPrev.Click
        Try
            If mYear.Value > mYear.MinValue Then
                mYear.Value -= 1
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub mYNext_Click(sender As Object, e As EventArgs) Handles mYNext.Click
        Try
            If mYear.Value < mYear.MaxValue Then
                mYear.Value += 1
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Here a positive Delta raises the year, the opposite sense to cmdWheel_MouseWheel; the same
    ''' bounds checks apply.
    ''' </summary>
    Private Sub mYear_MouseWheel(sender As Object, e As MouseEventArgs) Handles mYear.MouseWheel
        Try
            If e.Delta > 0 Then
                If mYear.Value < mYear.MaxValue Then
                    mYear.Value += 1
                End If
            Else
                If mYear.Value > mYear.MinValue Then
                    mYear.Value -= 1
                End If
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps cmdYearSelect's caption in step with mYear whichever way it changed; clicking that
    ''' button commits the year through SelectRangeYear.
    ''' </summary>
    Private Sub mYear_ValueChanged(sender As Object, e As EventArgs) Handles mYear.ValueChanged
        Try
            Me.cmdYearSelect.Text = CStr(mYear.Value)

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdYearSelect_Click(sender As Object, e As EventArgs) Handles cmdYearSelect.Click
        Try
            SelectRangeYear()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' All twelve month buttons share this handler; each button's Tag holds its month number,
    ''' combined with mYear into the first day of that month. The range is forced to a single month
    ''' whatever typZR was, so button Tag 4 with year 2026 gives getSpanFromDate(1 April 2026, 1).
    ''' </summary>
    Private Sub m12_Click(sender As Object, e As EventArgs) Handles m1.Click, m2.Click, m3.Click, m4.Click, m5.Click, m6.Click, m7.Click, m8.Click, m9.Click, m10.Click, m11.Click, m12.Click
        Try
            typZR = TypeDateRange.Monat
            RangeValue = 1

            Dim bt As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Dim dt As New DateTime(CInt(mYear.Value), CInt(bt.Tag), 1)


            ZRSpan = ZRSpan.getSpanFromDate(dt, 1)

            readDateRange()

            UltraPopupControlSelector.Close()

            Dim evtr As New drabetroDateRangeEventArgs
            evtr.DateSpan = Me.ZRSpan

            RaiseEvent DateRangeChanged(evtr)

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' rangeUp sets goForward to False and rangeDown sets it to True before the same
    ''' movedateRangeCollection call, so the direction travels through that field.
    ''' </summary>
    Private Sub rangeUp_Click(sender As Object, e As EventArgs) Handles rangeUp.Click
        Try
            goForward = False
            movedateRangeCollection()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Holding the button starts mRangeTimer; range_MouseUp stops it and clears doScroll.
    ''' </summary>
    Private Sub rangeUp_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles rangeUp.MouseDown
        Try

            goForward = False
            mRangeTimer.Enabled = True
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub range_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles rangeDown.MouseUp, rangeUp.MouseUp
        Try
            mRangeTimer.Enabled = False
            doScroll = 0
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub rangeDown_Click(sender As Object, e As EventArgs) Handles rangeDown.Click
        Try
            goForward = True
            movedateRangeCollection()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub rangeDown_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles rangeDown.MouseDown
        Try

            goForward = True
            mRangeTimer.Enabled = True
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Each label's Tag is used as an index into collZR, the list getDateRangeCollection fills with
    ''' seven spans in the order shown by r0 to r6.
    ''' </summary>
    Private Sub rangeLabel_Click(sender As Object, e As EventArgs) Handles r0.Click, r1.Click, r2.Click, r3.Click, r4.Click, r5.Click, r6.Click
        Try
            Dim r As Infragistics.Win.Misc.UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)
            Dim i As Integer = CInt(r.Tag)

            ZRSpan = collZR(i)

            readDateRange()

            UltraPopupControlRange.Close()

            Dim evtr As New drabetroDateRangeEventArgs
            evtr.DateSpan = Me.ZRSpan

            RaiseEvent DateRangeChanged(evtr)

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' resetDateRange sets the span, and the event carries whatever ZRSpan holds afterwards.
    ''' </summary>
    Private Sub cmdRangeNow_Click(sender As Object, e As EventArgs) Handles cmdRangeNow.Click
        Try
            resetDateRange()
            UltraPopupControlRange.Close()

            Dim evtr As New drabetroDateRangeEventArgs
            evtr.DateSpan = Me.ZRSpan
            RaiseEvent DateRangeChanged(evtr)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the seven spans shown by r0 to r6: entry 0 is a new drabetroDateRange holding
    ''' ZRSpan's bounds, and each further entry is derived from the one before it. Clear must come
    ''' first, otherwise the indexes used by the loop and by the labels would hit stale entries.
    ''' </summary>
    Private Sub getDateRangeCollection()
        Try
            setAppearanceRangeLabels()

            collZR.Clear()

            Dim nZR As New drabetroDateRange()
            nZR.DatumBis = ZRSpan.DatumBis
            nZR.DatumVon = ZRSpan.DatumVon

            collZR.Add(nZR)


            ' Rolling years step back one rolling year through getNextRollYearSpan(-1); all other
            ' types step through getNextSpan(-RangeValue). With RangeValue 3, entry 6 is six calls
            ' of getNextSpan(-3) away from the current span. Each loop adds six entries, giving
            ' the seven readRangeLabels reads.
            If typZR = TypeDateRange.rollJahr Then
                For i As Integer = 0 To 5
                    collZR.Add(collZR(i).getNextRollYearSpan(-1))
                Next
            Else
                For i As Integer = 0 To 5
                    collZR.Add(collZR(i).getNextSpan(CInt(-RangeValue)))
                Next
            End If

            readRangeLabels()

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Rolling-year labels are centred and all others left-aligned, applied to all seven labels
    ''' alike.
    ''' </summary>
    Private Sub setAppearanceRangeLabels()
        Try
            Dim alignment As Infragistics.Win.HAlign = HAlign.Left

            If typZR = TypeDateRange.rollJahr Then alignment = HAlign.Center

            r0.Appearance.TextHAlign = alignment
            r1.Appearance.TextHAlign = alignment
            r2.Appearance.TextHAlign = alignment
            r3.Appearance.TextHAlign = alignment
            r4.Appearance.TextHAlign = alignment
            r5.Appearance.TextHAlign = alignment
            r6.Appearance.TextHAlign = alignment

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reads indexes 0 to 6, so collZR must hold at least seven entries, as getDateRangeCollection
    ''' ensures; rolling years show yearRangeYearString and all other types longRangeString.
    ''' </summary>
    Private Sub readRangeLabels()
        Try
            If typZR = TypeDateRange.rollJahr Then
                r0.Text = collZR(0).yearRangeYearString
                r1.Text = collZR(1).yearRangeYearString
                r2.Text = collZR(2).yearRangeYearString
                r3.Text = collZR(3).yearRangeYearString
                r4.Text = collZR(4).yearRangeYearString
                r5.Text = collZR(5).yearRangeYearString
                r6.Text = collZR(6).yearRangeYearString
            Else
                r0.Text = collZR(0).longRangeString
                r1.Text = collZR(1).longRangeString
                r2.Text = collZR(2).longRangeString
                r3.Text = collZR(3).longRangeString
                r4.Text = collZR(4).longRangeString
                r5.Text = collZR(5).longRangeString
                r6.Text = collZR(6).longRangeString
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub


End Class
