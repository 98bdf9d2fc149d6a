' Partial class of the main Kasse form. The constructor applies the user's stored cash journal
' settings: the summary row, the window size and the docked pane layout. Click handlers then open
' dialogs, editors and analysis forms. The subs at the end switch the selected cash box, refresh
' the title and status captions, and rebind the cash box grid. Every handler catches its own
' exceptions and shows them through msgDRABETRO, so a failing action never reaches the caller. The
' listing and statistic forms are kept in STG fields, created once there and reused on later
' clicks.
Imports SDSLCVB.DRABETROStringLib
Imports Infragistics.Win.UltraWinGrid
Imports dranovo.CFG
Imports DRABETRO.FTPManager
Imports dranovo.MyStartOperations
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class Kasse
    Inherits System.Windows.Forms.Form

#Region "Properties"
    Private changeListTool As Boolean = True
    Private MainGridLayoutBuffer As New IGGrid.GridLayoutBuffer
    Private DesktopInfo As New UltraDesktopAlert

#End Region

    ''' <summary>
    ''' InitializeComponent runs first so that the controls exist before the stored settings are
    ''' applied to them. Any exception while applying settings is only shown in a message, so
    ''' construction still completes with whatever was already applied.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        Try
            Dim Settings As CFG.clsConfiguration.CashJournalUserParameter = CFG.User.DesignKasseSettings

            Me.ShowSummary = Settings.ShowSummaryRow  'Summenanzeige aus Konfiguration übernehmen

            Dim sz As Drawing.Size = Settings.FormSize
            ' A stored size is used only when it is wider than 350 and taller than 100. For
            ' example, 0x0 or 300x600 falls through to a maximized window instead of producing an
            ' unusably small one.
            If sz.Width > 350 And sz.Height > 100 Then
                Me.Size = sz  'Programmgröße aus Konfiguration übernehmen
                Me.WindowState = FormWindowState.Normal
            Else
                Me.WindowState = FormWindowState.Maximized
            End If

            'Dockmanager laden
            If Settings.HasDockMangerSettings Then
                ' The dock layout is stored as a byte array, so it is wrapped in a memory stream
                ' before UltraDockManager1 can load it.
                Dim bin As New BinaryHandler
                Me.UltraDockManager1.LoadFromBinary(bin.MemoryStreamFromByte(Settings.DockManagerSettings))
            End If

            Settings = Nothing

            Me.UltraTabControl2.Dock = DockStyle.Fill

            ToolBarInfoPanel.SelectedTaskPaneTool = UltraToolbarsManager1.Tools("kinfo")

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

#Region "Control Events"
    ''' <summary>
    ''' Each click creates and shows a new non-modal text editor, so several can be open at once.
    ''' </summary>
    Private Sub modTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modTXT.Click, modTXT1.Click
        Try
            Dim frmText As New frmTextEditor
            frmText.Show()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub appActivation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles appActivation.Click
        Try
            StartOperations.showActivation(String.Empty)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Changes the Anfangsbestand through dlgInput. If it is fixed, AnfangsBestandSetFixDate runs
    ''' before the dialog opens. Nothing changes unless the dialog returns OK and reports a changed
    ''' value.
    ''' </summary>
    Private Sub appAnfangsBestand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles appAnfangsBestand.Click
        Try
            If cdCashBox.AnfangsBestandFixed Then cdCashBox.AnfangsBestandSetFixDate()
            Using di As New dlgInput(cdCashBox.Anfangsbestand, "Anfangsbestand:")
            With di
                .UltraNumericEditor1.MinValue = 0
                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK And .ValueHasChanged Then
                    ' Only a reduction is checked. For example, going from 500 to 300 gives 200 >
                    ' 0, so checkBestand gets the first booking date and 200, and the value is
                    ' stored only if that returns OK. Raising 300 to 500 gives -200 and is stored
                    ' directly.
                    If (cdCashBox.Anfangsbestand - .UltraNumericEditor1.Value) > 0 Then
                        Dim firstBooking = cdCashBox.FirstBookingDate
                        If firstBooking.IsValid Then
                            If cdCashBox.checkBestand(firstBooking.DateVal, cdCashBox.Anfangsbestand - .UltraNumericEditor1.Value) = DialogResult.OK Then
                                cdCashBox.Anfangsbestand = .UltraNumericEditor1.Value
                                ZusatzInfos(True, True, True)
                            End If
                        Else
                            cdCashBox.Anfangsbestand = .UltraNumericEditor1.Value
                            ZusatzInfos(True, True, True)
                        End If
                    Else
                        cdCashBox.Anfangsbestand = .UltraNumericEditor1.Value
                        ZusatzInfos(True, True, True)
                    End If
                End If
            End With
            End Using
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub appDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles appDB.Click
        Try
            ShowDBConnection()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub appCFG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles appCFG.Click
        Try
            ShowConfiguration()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves several master data buttons. The clicked UltraButton's Tag selects what
    ''' OpenMasterData opens. A sender of another type, or an empty Tag, raises an exception that
    ''' the Catch reports.
    ''' </summary>
    Private Sub appMasterData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles appSK.Click, appCostCenter.Click, appPrintTemplates.Click, appDatevKeys.Click, appBookingTemplates.Click
        Try

            Dim cmd = CType(sender, Infragistics.Win.Misc.UltraButton)

            OpenMasterData(cmd.Tag.ToString)

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub
    Private Sub appManageCBX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles appManageCBX.Click
        Try
            ' The Using block disposes the modal cash box list once it closes.
            Using dl As New dlgCashBoxList
                dl.ShowDialog(Me)
            End Using
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub appAnalyse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles appAnalyse.Click, appAnalyse1.Click
        Try
            ' The analyser is created and shown only when the STG field is Nothing. Later clicks
            ' reuse the same instance and only pass it to ShowAppForm.
            If IsNothing(STG.ListingAnalyzer) Then
                STG.ListingAnalyzer = New frmListing
                STG.ListingAnalyzer.Show()
            End If
            ShowAppForm(STG.ListingAnalyzer)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub appStatistic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles appStatistic.Click, appStatistic1.Click
        Try
            ' This follows the same single-instance pattern as the listing analyser, held in
            ' STG.StatisticAnalyzer.
            If IsNothing(STG.StatisticAnalyzer) Then
                STG.StatisticAnalyzer = New frmStatistic
                STG.StatisticAnalyzer.Show()
            End If
            ShowAppForm(STG.StatisticAnalyzer)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub appResetTestData_Click(sender As System.Object, e As System.EventArgs) Handles appResetTestData.Click
        Try
            Dim di As New dlgResetMainTable
            If di.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' After a confirmed reset, the main form's data is reloaded only when the selected
                ' cash box ID is 1. Any other selection is left as it is.
                If STG.cdCashBox.SelectedCashBoxID = 1 Then
                    STG.MainForm.loadDaten()
                End If
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The clicked control's Tag is used as the key of the tab to select in UltraTabControlApp. A
    ''' Tag with no matching tab raises an exception, which the Catch reports.
    ''' </summary>
    Private Sub mod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modMasterData.Click, modCBX.Click, modSystem.Click, modAllgemein.Click, modStatistic.Click
        Try
            Dim ctrl = CType(sender, Control)
            Me.UltraTabControlApp.Tabs(ctrl.Tag.ToString).Selected = True
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Subs & Functions"

    ''' <summary>
    ''' Selecting the ID that is already selected skips the reload and only focuses the grid. For a
    ''' different ID, the ID is assigned before loadDaten and ReadSelectedCashBoxCaption run.
    ''' </summary>
    Public Sub SelectCashBox(ByVal ID As Long)
        Try

            With cdCashBox
                If ID <> .SelectedCashBoxID Then
                    .SelectedCashBoxID = ID
                    loadDaten()
                    ReadSelectedCashBoxCaption()
                End If
            End With

            Me.UltraGrid1.Focus()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub ReadConnectionCaption()
        Try
            ' In single-place mode the DBCon panel is blanked. Otherwise it shows the main
            ' database's connection caption.
            With Me.UltraStatusBar1.Panels("DBCon")
                If AppFeatures.ApplicationType = dranoVoModule.TypeDranoVo.SinglePlace Then
                    .Text = String.Empty
                Else
                    .Text = Client.MainDB.ConnectionCaption
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Sub ReadSelectedCashBoxCaption()
        Try
            With AppFeatures
                ' Single-place mode always shows the fixed title "Kasse". Otherwise the title
                ' joins the database name and the cash box caption with " - ", so database "DB1"
                ' with caption "Hauptkasse" gives "DB1 - Hauptkasse".
                If .ApplicationType = dranoVoModule.TypeDranoVo.SinglePlace Then
                    Me.Text = "Kasse"
                Else
                    Me.Text = CFG.Client.MainDB.DataBaseName & " - " & cdCashBox.SelectedCashBoxCaption
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Sub LoadCashBoxList()
        Try

            ' The grid is rebound to a freshly built view on each call, which drops the previous
            ' row position.
            Me.UltraGridCBX.DataSource = cdCashBox.Tables.CashBoxes.ToView(False, False, "", "Bezeichnung")

            ' This restores the position by finding the row whose "id" column matches the selected
            ' cash box ID as text.
            IGGrid.GridFunctions.FindRow(UltraGridCBX, "id", cdCashBox.SelectedCashBoxID.ToString, False, True)


        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

End Class
