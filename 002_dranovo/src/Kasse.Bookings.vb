Imports Infragistics.Win.UltraWinGrid
Imports DRABETRO.Components.Calculation.CalcFunctions

''' <summary>
''' Changing the bookings: the new-booking pane, the row editor, copy, delete, search, month lock,
''' stock check and the user log-ins.
''' </summary>
Partial Public Class Kasse

    ''' <summary>Tax contained in a gross amount, e.g. 119,00 at 19 % contains 19,00.</summary>
    Public Shared Function TaxPart(ByVal Gross As Double, ByVal Rate As Double) As Double
        Return Math.Round(Gross * Rate / (100 + Rate), 2)
    End Function

#Region "New booking"

    Private Sub Amount_ValueChanged(sender As Object, e As System.EventArgs) Handles Einnahme.ValueChanged, Ausgabe.ValueChanged, MWST.ValueChanged
        Try
            Steuer.Value = TaxPart(ValueDouble(Einnahme.Value) + ValueDouble(Ausgabe.Value), ValueDouble(MWST.Value))
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdAdd_Click(sender As Object, e As System.EventArgs) Handles cmdAdd.Click
        AddBooking()
    End Sub

    ''' <summary>
    ''' Enter moves on from date, amount, account and cost centre. In the booking text Enter saves
    ''' when CFG.User.KasseSaveByEnterKey is set (Alt+Enter then starts a new line).
    ''' </summary>
    Private Sub Input_KeyDown(sender As Object, e As KeyEventArgs) Handles Buchungstext.KeyDown, Datum.KeyDown, Einnahme.KeyDown, SK.KeyDown, CostCenter.KeyDown
        Try
            If e.KeyCode <> Keys.Enter Then Exit Sub
            If sender Is Buchungstext Then
                If CFG.User.KasseSaveByEnterKey = e.Alt Then
                    e.SuppressKeyPress = True
                    AddBooking()
                End If
            Else
                e.SuppressKeyPress = True
                Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Books the input of the "Neue Buchung" pane into the selected cash box, unless the month is
    ''' fixed or the stock check rejects the expense.
    ''' </summary>
    Public Function AddBooking() As Boolean
        Try
            Dim d As Date = CDate(Datum.Value).Date
            Dim ein As Double = ValueDouble(Einnahme.Value), aus As Double = ValueDouble(Ausgabe.Value)
            If Not AmountGiven(ein, aus) OrElse Not BookingAllowed(d, aus) Then Return False

            With cdCashBox.DataSet1.Tables(cdCashBox.SelectedCashBoxTableName)
                Dim row As DataRow = .NewRow
                row("Datum") = d
                WriteBooking(row, Buchungstext.Text, ein, aus, ValueDouble(MWST.Value), SK.Value, CostCenter.Value)
                .Rows.Add(row)
            End With
            cdCashBox.SaveSelectedCashBoxTable()
            BookingsChanged()
            ClearInput()
            Return True
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>A booking needs an income or an expense.</summary>
    Private Function AmountGiven(ByVal Ein As Double, ByVal Aus As Double) As Boolean
        If Ein <> 0 Or Aus <> 0 Then Return True
        msgDRABETRO("Bitte geben Sie eine Einnahme oder eine Ausgabe ein.", MsgBoxStyle.Exclamation, "Neue Buchung")
        Return False
    End Function

    ''' <summary>A fixed month takes no booking; an expense must pass the stock check.</summary>
    Private Function BookingAllowed(ByVal d As Date, ByVal Ausgabe As Double) As Boolean
        If cdCashBox.CheckMonatsSperre(d) Then
            msgDRABETRO("Der Monat " & Format(d, "MMMM yyyy") & " ist fixiert. Buchungen in diesem Monat können nicht mehr geändert werden.", MsgBoxStyle.Exclamation, "Monatssperre")
            Return False
        End If
        If Ausgabe > 0 Then Return cdCashBox.checkBestand(d, Ausgabe) = DialogResult.OK
        Return True
    End Function

    ''' <summary>Writes a booking's values; the tax part goes to UST for income and to VST for expenses.</summary>
    Private Shared Sub WriteBooking(ByVal row As DataRow, ByVal Text As String, ByVal Ein As Double, ByVal Aus As Double, ByVal Rate As Double, ByVal Konto As Object, ByVal KS As Object)
        row("Buchungstext") = Text
        row("Einnahme") = Ein
        row("Ausgabe") = Aus
        row("MWST") = Rate
        row("UST") = TaxPart(Ein, Rate)
        row("VST") = TaxPart(Aus, Rate)
        row("Konto") = If(IsNumeric(Konto), Konto, DBNull.Value)
        row("KS") = If(IsNothing(KS) OrElse String.IsNullOrEmpty(KS.ToString), DBNull.Value, KS)
    End Sub

    Private Sub ClearInput()
        Buchungstext.Text = String.Empty
        Einnahme.Value = 0
        Ausgabe.Value = 0
        SK.Value = DBNull.Value
        CostCenter.Value = If(String.IsNullOrEmpty(cdCashBox.SelectedCashBoxCostCenter), DBNull.Value, CObj(cdCashBox.SelectedCashBoxCostCenter))
        MWST.Value = CFG.App.DefaultTaxValue
        Buchungstext.Focus()
    End Sub

    ''' <summary>After a change the grid, the totals and the status bar show the stored bookings of the period.</summary>
    Private Sub BookingsChanged()
        loadDaten()
    End Sub

    ''' <summary>The "copy" tool: the active booking goes into the new-booking pane.</summary>
    Private Sub CopyBooking()
        Dim act As New IGGrid.GridActiveEditRow(UltraGrid1)
        If Not act.checkRow("Es ist keine Buchung aktiviert.") Then Exit Sub
        FillInput(ActiveBooking())
    End Sub

    ''' <summary>The stored row of the grid's active booking.</summary>
    Private Function ActiveBooking() As DataRow
        Return cdCashBox.DataSet1.Tables(cdCashBox.SelectedCashBoxTableName).Select("Beleg=" & CLng(UltraGrid1.ActiveRow.Cells("Beleg").Value).ToString)(0)
    End Function

    ''' <summary>Puts a booking or a booking template into the new-booking pane.</summary>
    Private Sub FillInput(ByVal row As DataRow)
        Buchungstext.Text = row("Buchungstext").ToString
        Einnahme.Value = ValueDouble(row("Einnahme"))
        Ausgabe.Value = ValueDouble(row("Ausgabe"))
        MWST.Value = ValueDouble(row("MWST"))
        SK.Value = row("Konto")
        CostCenter.Value = row("KS")
        Buchungstext.Focus()
    End Sub

#End Region

#Region "Edit and delete"

    Private Sub EditAmount_ValueChanged(sender As Object, e As System.EventArgs) Handles EditEinnahme.ValueChanged, EditAusgabe.ValueChanged, EditMWST.ValueChanged, EditDatum.ValueChanged
        Try
            EditSteuer.Value = TaxPart(ValueDouble(EditEinnahme.Value) + ValueDouble(EditAusgabe.Value), ValueDouble(EditMWST.Value))
            If sender Is EditDatum AndAlso IsDate(EditDatum.Value) Then LabelEditDatum.Text = Format(CDate(EditDatum.Value), "dddd")
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Shows the active booking in the row editor ("edit" tool or double click).</summary>
    Private Sub EditBooking()
        Try
            Dim act As New IGGrid.GridActiveEditRow(UltraGrid1)
            If Not act.checkRow("Es ist keine Buchung aktiviert.") Then Exit Sub
            With UltraGrid1.ActiveRow
                If cdCashBox.CheckMonatsSperre(CDate(.Cells("Datum").Value)) Then
                    msgDRABETRO("Die Buchung liegt in einem fixierten Monat und kann nicht geändert werden.", MsgBoxStyle.Exclamation, "Monatssperre")
                    Exit Sub
                End If
                LabelBelegNr.Text = "Beleg " & .Cells("Beleg").Text
                EditDatum.Value = .Cells("Datum").Value
                EditBuchungstext.Text = .Cells("Buchungstext").Text
                EditEinnahme.Value = ValueDouble(.Cells("Einnahme").Value)
                EditAusgabe.Value = ValueDouble(.Cells("Ausgabe").Value)
                EditMWST.Value = ValueDouble(.Cells("MWST").Value)
                EditSK.Value = .Cells("Konto").Value
                EditCostCenter.Value = .Cells("KS").Value
                .ShowEditTemplate()
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        EditBooking()
    End Sub

    ''' <summary>
    ''' Writes the row editor back into the active booking, under the month lock and the stock check
    ''' of what the change takes out of the cash box.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim row As DataRow = ActiveBooking()
            Dim d As Date = CDate(EditDatum.Value).Date
            Dim ein As Double = ValueDouble(EditEinnahme.Value), aus As Double = ValueDouble(EditAusgabe.Value)
            Dim less As Double = (ValueDouble(row("Einnahme")) - ein) + (aus - ValueDouble(row("Ausgabe")))
            Dim from As Date = If(d < CDate(row("Datum")), d, CDate(row("Datum")))
            If Not BookingAllowed(d, 0) Then Exit Sub
            If less > 0 AndAlso cdCashBox.checkBestand(from, less) <> DialogResult.OK Then Exit Sub
            row("Datum") = d
            WriteBooking(row, EditBuchungstext.Text, ein, aus, ValueDouble(EditMWST.Value), EditSK.Value, EditCostCenter.Value)
            cdCashBox.SaveSelectedCashBoxTable()
            UltraGridRowEditTemplate1.Close()
            BookingsChanged()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As System.EventArgs) Handles cmdCancel.Click
        Try
            UltraGridRowEditTemplate1.Close()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Changes made in the grid's cells are stored at once.</summary>
    Private Sub UltraGrid1_AfterRowUpdate(sender As Object, e As RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            cdCashBox.SaveSelectedCashBoxTable()
            ZusatzInfos(True, True, True)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Bookings of a fixed month are not deleted; deleting income must pass the stock check, as
    ''' removing income takes its amount out of the cash box.
    ''' </summary>
    Private Sub UltraGrid1_BeforeRowsDeleted(sender As Object, e As BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        Try
            e.DisplayPromptMsg = False
            For Each rw As UltraGridRow In e.Rows
                Dim d As Date = CDate(rw.Cells("Datum").Value)
                If Not BookingAllowed(d, 0) Then
                    e.Cancel = True
                    Exit Sub
                End If
                If ValueDouble(rw.Cells("Einnahme").Value) > 0 AndAlso cdCashBox.checkBestand(d, ValueDouble(rw.Cells("Einnahme").Value)) <> DialogResult.OK Then
                    e.Cancel = True
                    Exit Sub
                End If
            Next
            e.Cancel = msgDRABETRO("Wollen Sie die gewählte Buchung wirklich löschen?", MsgBoxStyle.OkCancel, "Buchung löschen") <> DialogResult.OK
        Catch ex As Exception
            e.Cancel = True
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowsDeleted(sender As Object, e As System.EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Try
            cdCashBox.SaveSelectedCashBoxTable()
            ZusatzInfos(True, True, True)
            RefreshStatus()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>The "del" tool deletes the active booking through the grid's delete.</summary>
    Private Sub DeleteBooking()
        Dim act As New IGGrid.GridActiveEditRow(UltraGrid1)
        If Not act.checkRow("Es ist keine Buchung aktiviert.") Then Exit Sub
        UltraGrid1.ActiveRow.Selected = True
        UltraGrid1.PerformAction(UltraGridAction.DeleteRows)
    End Sub

#End Region

#Region "Search, month lock, stock check, log-ins"

    ''' <summary>"suchen": searches the booking texts of the whole cash box and opens the booking found.</summary>
    Private Sub FindBooking()
        Try
            Dim di As New dlgInput("", "Suchbegriff (gesamte Kasse):", dlgInput.TypeInputDialog.TextSingleLine)
            di.EnableValidation("Bitte geben Sie einen Suchbegriff ein.")
            If di.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Dim found As New clsDataOperator
            found.loadDaten("Suche", "select Datum, Beleg from " & cdCashBox.SelectedCashBoxTableName & " where Buchungstext like " & SQLEngine.SQLStrings.LikeOperator(di.UltraTextEditor1.Text) & " order by Datum desc, Beleg desc", False)
            With found.DataSet1.Tables("Suche")
                If .Rows.Count = 0 Then
                    msgDRABETRO("Es wurde keine Buchung mit """ & di.UltraTextEditor1.Text & """ gefunden.", MsgBoxStyle.Exclamation, "Beleg suchen")
                    Exit Sub
                End If
                DrabetroDateRangeEditor1.gotoDateRange(CDate(.Rows(0)("Datum")))
                IGGrid.GridFunctions.FindRow(UltraGrid1, "Beleg", .Rows(0)("Beleg").ToString, True, True)
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Fixes the cash box up to the end of the period's last month.</summary>
    Private Sub FixMonth()
        Try
            Dim caption As String = cdCashBox.SetFixMonth(DrabetroDateRangeEditor1.activeDateSpan.DatumBis)
            If Not String.IsNullOrEmpty(caption) Then RefreshStatus()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdFix_Click(sender As Object, e As System.EventArgs) Handles cmdFix.Click
        FixMonth()
    End Sub

    Private Sub cmdResetLogIn_Click(sender As Object, e As System.EventArgs) Handles cmdResetLogIn.Click
        Try
            cdCashBox.LogResetAllUsers()
            ShowLogInCount()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub ShowLogInCount()
        LabelLogHelp.Text = "Angemeldete Benutzer dieser Kasse: " & cdCashBox.LogInUserCount.ToString
    End Sub

#End Region

End Class
