Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports DRABETRO.FTPManager

''' <summary>
''' Opening and closing of the main window and the cash journal view: bookings of the period, the
''' totals of the "Kasseninfo" bar, the cash-box list and the view tools of the main toolbar.
''' </summary>
Partial Public Class Kasse

    ''' <summary>The task-pane toolbar that shows either the Kasseninfo bar or the booking templates.</summary>
    Private ReadOnly Property ToolBarInfoPanel As UltraTaskPaneToolbar
        Get
            ' CType requires the toolbar stored under the key "UltraToolbar3" to be a task-pane
            ' toolbar. If it is any other kind, the cast throws and the caller's Catch reports it.
            Return CType(UltraToolbarsManager1.Toolbars("UltraToolbar3"), UltraTaskPaneToolbar)
        End Get
    End Property

#Region "Opening and closing"

    Private Sub Kasse_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The shared log form is closed and its reference is cleared, so that later code does
            ' not find a closed form in STG.LogForm.
            If Not IsNothing(STG.LogForm) Then
                STG.LogForm.Close()
                STG.LogForm = Nothing
            End If
            DataBaseUpdateService.DataBaseUpdate.CheckUpdateIndex()
            ApplyConfiguration()
            BindAccountCombos()
            ' A new data operator is created on every load and filled from "TemplateKasse". This
            ' must happen before BindTemplates, which binds what was loaded here.
            cdTemplates = New clsDataOperator
            cdTemplates.loadDaten("TemplateKasse", "", False)
            BindTemplates()
            ' The login here is balanced by LogOutUser in Kasse_FormClosed. MaintainAccessDatabase
            ' only runs its maintenance once the count of logged-in users has dropped to zero.
            cdCashBox.LogInUser()
            LoadCashBoxList()
            ReadConnectionCaption()
            ReadSelectedCashBoxCaption()
            ' loadDaten is called directly because geladen is still False at this point, so the
            ' date-range handler would not load anything yet.
            loadDaten()
            ClearInput()
            ' geladen is set last. The date-range and cash-box handlers test it, so filling the
            ' controls above does not start reloads or cash-box switches. If any step throws,
            ' geladen stays False and those handlers stay inactive.
            geladen = True
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps window size, dock layout and summary row for the next start and saves the settings.
    ''' </summary>
    Private Sub Kasse_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim Settings As CFG.clsConfiguration.CashJournalUserParameter = CFG.User.DesignKasseSettings
            ' Only a window in Normal state stores its size, so closing while maximized or
            ' minimized keeps the last normal size for the next start.
            If Me.WindowState = FormWindowState.Normal Then Settings.FormSize = Me.Size
            Dim ms As New IO.MemoryStream
            ' The dock layout is serialized into a memory stream and stored as a byte array in the
            ' settings.
            Me.UltraDockManager1.SaveAsBinary(ms)
            Settings.DockManagerSettings = ms.ToArray
            Settings.ShowSummaryRow = Me.ShowSummary
            ' The changed settings are written back to CFG.User before SaveOnExit persists them.
            ' CFG.Client is saved separately.
            CFG.User.DesignKasseSettings = Settings
            CFG.User.SaveOnExit()
            CFG.Client.Save()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Logs the user out of the cash box. On SQL Server the backup dialog opens when a backup is due
    ''' by the interval (days, 0 = never) and the backup time of CFG.App.DataBaseServiceMSQL.
    ''' </summary>
    Private Sub Kasse_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Logging out first lowers the user count that MaintainAccessDatabase checks. On
            ' Access, this lets the last user to close trigger the maintenance.
            cdCashBox.LogOutUser()
            If CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                With CFG.App.DataBaseServiceMSQL
                    ' An interval of 0 turns automatic backup off. Otherwise nothing happens until
                    ' clsDayTime reports the configured backup time as before the current hour and
                    ' minute.
                    If .Intervall > 0 AndAlso New drabetroMisc.clsDayTime(.BackupTime).IsBefore(Now.Hour, Now.Minute) Then
                        ' Example: interval 3, last backup on the 10th. On the 13th DateDiff gives
                        ' 3, which is >= 3, so the dialog opens; on the 12th it gives 2 and
                        ' nothing happens. With no stored date the dialog opens at once, and
                        ' OrElse keeps LastBackup from being read.
                        If Not .LastBackupDateExists OrElse DateDiff(DateInterval.Day, .LastBackup.Date, Today) >= .Intervall Then
                            Dim dl As New dlgBackup
                            dl.Initialize_MSBACKUP()
                            dl.ShowDialog()
                        End If
                    End If
                End With
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' Database systems other than MSSQL and Access get no maintenance when the window
                ' closes.
                MaintainAccessDatabase()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub Kasse_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles Me.HelpRequested
        Try
            ' The Mono F1 filter of Kasse_LoadHelpKey and this handler lead to the same help call.
            ShowMyHelp()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Binds the account and cost-centre combos of the new-booking pane and of the row editor.</summary>
    Friend Sub BindAccountCombos()
        Try
            For Each cbo As UltraCombo In New UltraCombo() {SK, EditSK}
                ' Both account combos get rows filtered with aktiv<>0. The stored value is the
                ' account ID and the shown text is SK.
                cbo.DataSource = cdCashBox.Tables.StmKasseSK.ToView("aktiv<>0", "SK")
                cbo.ValueMember = "ID"
                cbo.DisplayMember = "SK"
            Next
            For Each cbo As UltraCombo In New UltraCombo() {CostCenter, EditCostCenter}
                ' Cost centres have no filter. Their value is Nummer, which
                ' CostCenter_InitializeLayout keeps visible.
                cbo.DataSource = cdCashBox.Tables.CostCenter.ToView("", "KS")
                cbo.ValueMember = "Nummer"
                cbo.DisplayMember = "KS"
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Brings a modeless window of the program to the front.</summary>
    Public Sub ShowAppForm(ByVal frm As Form)
        Try
            ' A minimized form is restored first, so that Show, BringToFront and Activate end with
            ' a visible window.
            If frm.WindowState = FormWindowState.Minimized Then frm.WindowState = FormWindowState.Normal
            frm.Show()
            frm.BringToFront()
            frm.Activate()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Bookings of the period"

    ''' <summary>
    ''' Loads the bookings of the selected cash box for the period of the date-range editor and
    ''' refreshes totals, status bar and the lock state.
    ''' </summary>
    Public Sub loadDaten()
        Try
            ' The grid lets go of the table first: its row events would query the database while the
            ' table is being filled.
            UltraGrid1.DataSource = Nothing
            With DrabetroDateRangeEditor1.activeDateSpan
                ' The grid is rebound to a table loaded for both bounds of the active span, plus
                ' the SQL period condition the editor builds for column Datum.
                UltraGrid1.DataSource = cdCashBox.LoadTableCBX(.DatumVon, .DatumBis, DrabetroDateRangeEditor1.sqlZeitraum("Datum"))
            End With
            ' All three total blocks are refreshed, because a new period changes the day, the
            ' period and possibly the whole cash box.
            ZusatzInfos(True, True, True)
            ' RefreshStatus runs after rebinding, so the booking count reflects the newly bound
            ' grid.
            RefreshStatus()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Count of bookings, last fixed month and the lock button of the period.</summary>
    Private Sub RefreshStatus()
        Try
            ' This counts every grid row. Once a filter is set, UltraGrid1_AfterRowFilterChanged
            ' overwrites the text with the filtered count.
            UltraStatusBar1.Panels("Anzahl").Text = "Buchungen: " & UltraGrid1.Rows.Count.ToString
            UltraStatusBar1.Panels("FixMonth").Text = "Letzter fixierter Monat: " & cdCashBox.FixMonthString
            ' A locked month is shown as "gesperrt" with image 0 of ImageList1. An open month
            ' shows "offen" with no image.
            If cdCashBox.CheckMonatsSperre() Then
                cmdFix.Text = "gesperrt"
                cmdFix.Appearance.Image = ImageList1.Images(0)
            Else
                cmdFix.Text = "offen"
                cmdFix.Appearance.Image = Nothing
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the total blocks of the Kasseninfo bar: day (date of the active booking, or the first
    ''' day of the period), period and whole cash box. The labels hold plain numbers.
    ''' </summary>
    Public Sub ZusatzInfos(ByVal Day As Boolean, ByVal Month As Boolean, ByVal CashBox As Boolean)
        Try
            If Day Then
                Dim d As Date = DrabetroDateRangeEditor1.activeDateSpan.DatumVon
                ' Example: period 1.3.–31.3. with an active row dated 12.3. shows the 12th. With
                ' no active row, or a non-date value, it falls back to the 1st.
                If Not IsNothing(UltraGrid1.ActiveRow) AndAlso IsDate(UltraGrid1.ActiveRow.Cells("Datum").Value) Then d = UltraGrid1.ActiveRow.Cells("Datum").Value
                ShowDayInfo(d)
            End If
            If Month Then
                ' The period may be longer than a month: its closing balance is that of its last day.
                Dim Bestand As String() = cdCashBox.getMonatsBestand
                ' Example: for a period 1.1.–31.3., the opening balance comes from
                ' getMonatsBestand, while the closing one is replaced by the balance of 31.3.
                Bestand(1) = cdCashBox.getTagesBestand(DrabetroDateRangeEditor1.activeDateSpan.DatumBis)(1)
                ' FillTotals maps Bestand(0) and Bestand(1) to MAnfang and MEnd, and the three
                ' Umsatz values to MEin, MAus and MGes.
                FillTotals(Bestand, cdCashBox.getMonatsUmsatz, MAnfang, MEin, MAus, MGes, MEnd)
            End If
            If CashBox Then
                FillTotals(cdCashBox.getKasseBestand, cdCashBox.getKasseUmsatz, KAnfang, KEin, KAus, KGes, KEnd)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>The day block of the Kasseninfo bar and the calendar show day d.</summary>
    Private Sub ShowDayInfo(ByVal d As Date)
        Try
            ' The "dddd" pattern puts the weekday name of the current culture before the date.
            UltraExplorerBar1.Groups("day").Text = "Tag: " & Format(d, "dddd, dd.MM.yyyy")
            ' Activating the day keeps the calendar in step with the grid and the day block.
            UltraCalendarInfo1.GetDay(d, True).Activated = True
            ' The balance takes the Date itself, while the turnover takes the date converted by
            ' DateToSystemDataExpression.
            FillTotals(cdCashBox.getTagesBestand(d), cdCashBox.getTagesUmsatz(DateToSystemDataExpression(d)), TAnfang, TEin, TAus, TGes, TEnd)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Bestand = {opening, closing}; Umsatz = {income, expenses, balance}.</summary>
    Private Sub FillTotals(ByVal Bestand As String(), ByVal Umsatz As String(), ByVal lAnfang As Control, ByVal lEin As Control, ByVal lAus As Control, ByVal lGes As Control, ByVal lEnd As Control)
        ' Bestand needs at least two items and Umsatz at least three. Shorter arrays throw here,
        ' and since this method has no Try, the caller's Catch reports it.
        lAnfang.Text = Bestand(0)
        lEnd.Text = Bestand(1)
        lEin.Text = Umsatz(0)
        lAus.Text = Umsatz(1)
        lGes.Text = Umsatz(2)
    End Sub

    Private Sub DrabetroDateRangeEditor1_DateRangeChanged(e As drabetroDateRangeEditor.drabetroDateRangeEventArgs) Handles DrabetroDateRangeEditor1.DateRangeChanged
        Try
            ' Range changes before Kasse_Load finishes are ignored, because Load calls loadDaten
            ' itself once everything is bound.
            If geladen Then loadDaten()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>A day clicked in the calendar opens its period and shows that day's totals.</summary>
    Private Sub UltraMonthViewMulti1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles UltraMonthViewMulti1.DateSelected
        Try
            With DrabetroDateRangeEditor1.activeDateSpan
                ' Only a date outside the active span moves the editor to another range. A date
                ' inside it leaves the loaded bookings as they are.
                If e.Start.Date < .DatumVon OrElse e.Start.Date > .DatumBis Then DrabetroDateRangeEditor1.gotoDateRange(e.Start.Date)
            End With
            ' This runs after any range switch. If that switch reloaded the data, ZusatzInfos
            ' would have set the day block to the active row or the period start; this call sets
            ' it back to the clicked day.
            ShowDayInfo(e.Start.Date)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            ' Only the day block depends on the active row, so the period and cash-box totals are
            ' not recomputed.
            ZusatzInfos(True, False, False)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowFilterChanged(sender As Object, e As AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        Try
            ' The total from TableCBXToView is passed along, so the text can compare the filtered
            ' rows with all bookings.
            UltraStatusBar1.Panels("Anzahl").Text = IGGrid.GridFunctions.countGridFilteredRows(UltraGrid1, cdCashBox.TableCBXToView.Count, "Buchungen: ")
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            ' loadDaten sets DataSource to Nothing before rebinding. A layout event without a
            ' source is skipped, so no columns are formatted for an empty binding.
            If IsNothing(UltraGrid1.DataSource) Then Exit Sub
            IGGrid.GridFunctions.StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, True)
            e.Layout.Override.SelectTypeRow = SelectType.Single
            For Each col As UltraGridColumn In e.Layout.Bands(0).Columns
                IGGrid.GridFunctions.standardCellFormat(col, True, False)
                Select Case col.Key
                    Case "Buchungstext"
                        IGGrid.GridFunctions.standardColFilter(col)
                    Case "Konto"
                        col.Header.Caption = "Sachkonto"
                        col.EditorComponent = drabetroEditorCombos.GetEditorCombo.SachKonten()
                        col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    Case "KS"
                        col.Header.Caption = "Kost"
                        col.EditorComponent = drabetroEditorCombos.GetEditorCombo.CostCenter()
                        col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    Case "Einnahme"
                        IGGrid.GridFunctions.standardColFilter(col)
                    Case "Ausgabe", "VST"
                        col.CellAppearance.ForeColor = Color.Firebrick
                        IGGrid.GridFunctions.standardColFilter(col)
                    Case "MWST"
                        col.Header.Caption = "% MWST"
                    ' Datum, Beleg and UST keep their default settings. They are listed only to
                    ' escape the Case Else that hides every unlisted column.
                    Case "Datum", "Beleg", "UST"
                    Case Else
                        col.Hidden = True
                End Select
                ' This runs after the Select, so it overrides it: with KasseUseTax off, MWST, UST
                ' and VST are hidden even though the Select left them visible.
                If col.Key = "MWST" OrElse col.Key = "UST" OrElse col.Key = "VST" Then col.Hidden = Not CFG.App.KasseUseTax
            Next
            IGGrid.GridFunctions.ColumnsVisiblePositionIfExist(e.Layout.Bands(0), "Datum", "Beleg", "Buchungstext", "Einnahme", "Ausgabe", "MWST", "UST", "VST", "Konto", "KS")
            ' Summaries are added only when the band has none, so repeated layout runs never
            ' create a second set.
            If e.Layout.Bands(0).Summaries.Count = 0 Then
                For Each key As String In New String() {"Einnahme", "Ausgabe", "UST", "VST"}
                    ' Each summary is keyed "sum" plus the column key, for example sumEinnahme,
                    ' and uses number format N.
                    e.Layout.Bands(0).Summaries.Add("sum" & key, SummaryType.Sum, e.Layout.Bands(0).Columns(key), SummaryPosition.UseSummaryPositionColumn).DisplayFormat = "{0:N}"
                Next
            End If
            ShowSummaryRow()
            ' The finished layout is buffered, so the "resetlayout" tool can restore exactly this
            ' state.
            MainGridLayoutBuffer.saveBuffer(e.Layout)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Layout Kassenbuch")
        End Try
    End Sub

    Private Sub ShowSummaryRow()
        If ShowSummary Then
            UltraGrid1.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed
        Else
            UltraGrid1.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.None
        End If
    End Sub

#End Region

#Region "Cash boxes"

    Private Sub UltraGridCBX_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGridCBX.InitializeLayout
        Try
            e.Layout.Bands(0).ColHeadersVisible = False
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            For Each col As UltraGridColumn In e.Layout.Bands(0).Columns
                ' Only Bezeichnung is shown. The hidden id column is still read in
                ' UltraGridCBX_AfterRowActivate.
                col.Hidden = col.Key <> "Bezeichnung"
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGridCBX_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGridCBX.AfterRowActivate
        Try
            ' Row activations that happen while Load fills the list are ignored until geladen is
            ' True. The id cell is converted with CLng.
            If geladen AndAlso Not IsNothing(UltraGridCBX.ActiveRow) Then SelectCashBox(CLng(UltraGridCBX.ActiveRow.Cells("id").Value))
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Main toolbar"

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "first", "last"
                    ' The tool key decides the direction: True jumps to the first row, False to
                    ' the last.
                    IGGrid.GridFunctions.activateFistLast(UltraGrid1, e.Tool.Key = "first", True)
                Case "refresh"
                    loadDaten()
                Case "now"
                    DrabetroDateRangeEditor1.resetDateRange()
                Case "a_row"
                    IGGrid.GridFunctions.GridRowBringToView(UltraGrid1)
                Case "Kasseninfo"
                    ' Kasseninfo and Vorlagen switch the same task-pane toolbar between its
                    ' "kinfo" and "template" tools.
                    ToolBarInfoPanel.SelectedTaskPaneTool = UltraToolbarsManager1.Tools("kinfo")
                Case "Vorlagen"
                    ToolBarInfoPanel.SelectedTaskPaneTool = UltraToolbarsManager1.Tools("template")
                Case "showsummary"
                    ' The toggled flag is what Kasse_FormClosing stores as ShowSummaryRow.
                    ShowSummary = Not ShowSummary
                    ShowSummaryRow()
                Case "Konto", "KS", "MWST", "UST", "VST"
                    ' These tool keys equal the grid column keys, so a pressed state button shows
                    ' its column and a released one hides it.
                    UltraGrid1.DisplayLayout.Bands(0).Columns(e.Tool.Key).Hidden = Not GetStateButtonValue(e.Tool)
                Case "autosizegrid"
                    For Each col As UltraGridColumn In UltraGrid1.DisplayLayout.Bands(0).Columns
                        ' Hidden columns are skipped, so auto-sizing does not change columns the
                        ' user cannot see.
                        If Not col.Hidden Then col.PerformAutoResize()
                    Next
                Case "resetlayout"
                    ' This reapplies the layout that UltraGrid1_InitializeLayout buffered.
                    MainGridLayoutBuffer.loadBufferToGrid(UltraGrid1.DisplayLayout)
                Case "xlsMonth"
                    ExportMonthList()
                Case "msXLS1"
                    IGGrid.GridFunctions.exportExcel(UltraGrid1, "Kassenbuch")
                Case "help"
                    ShowMyHelp()
                Case "close"
                    Me.Close()
                Case "neu"
                    Buchungstext.Focus()
                Case "edit"
                    EditBooking()
                Case "copy"
                    CopyBooking()
                Case "del"
                    DeleteBooking()
                Case "suchen"
                    FindBooking()
                Case "fix"
                    FixMonth()
                Case "BC"
                    ' With stock checking set to none, the user is told that nothing was checked
                    ' instead of getting a silent no-op.
                    If CFG.App.KasseBestandschecking = typBestandsprüfung.keine Then
                        msgDRABETRO("Es wurde nichts geprüft: In den Einstellungen ist 'Keine Bestandsprüfung durchführen' gewählt.", MsgBoxStyle.Exclamation, "Bestandskontrolle")
                    ElseIf cdCashBox.checkBestand(DrabetroDateRangeEditor1.activeDateSpan.DatumVon) = DialogResult.OK Then
                        msgDRABETRO("Der Kassenbestand ist ab " & Format(DrabetroDateRangeEditor1.activeDateSpan.DatumVon, "d") & " an keinem Tag negativ.", MsgBoxStyle.OkOnly, "Bestandskontrolle")
                    End If
                Case "DATEV"
                    ' The dialog is kept in STG.ExportDatev and shown modally with this form as
                    ' its owner.
                    STG.ExportDatev = New dlgDATEV
                    STG.ExportDatev.ShowDialog(Me)
                Case "Einstellungen"
                    ShowConfiguration()
                Case "dbCon"
                    ShowDBConnection()
            End Select
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>The month of the period with its running balance, as an Excel file.</summary>
    Private Sub ExportMonthList()
        Try
            Dim g As New UltraGrid
            g.Visible = False
            ' A hidden grid is placed on the form only for the export, then removed and disposed,
            ' so UltraGrid1 and its layout stay untouched.
            Me.Controls.Add(g)
            g.DataSource = cdCashBox.LoadTableCBX()
            IGGrid.GridFunctions.exportExcel(g, "Monatsliste")
            Me.Controls.Remove(g)
            g.Dispose()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

End Class
