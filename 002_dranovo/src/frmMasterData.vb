''' <summary>
''' Stammdaten-Fenster (nur eine Instanz, STG.MasterData): Sachkonten, Kostenstellen, Druckvorlagen,
''' DATEV-Steuerschlüssel und Buchungsvorlagen in einer Tabelle. Neue, geänderte und gelöschte Zeilen
''' werden sofort gespeichert.
''' </summary>
Public Class frmMasterData

    ''' <summary>
    ''' Holds the key of the table on show. It stays empty until the first ShowMasterData, and
    ''' SaveMasterData, KeepLayout and InitializeLayout all branch on it.
    ''' </summary>
    Private MasterKey As String = String.Empty
    ''' <summary>
    ''' Set by ShowMasterData to the table on show. SaveMasterData calls its Save for every key
    ''' except TMPLB.
    ''' </summary>
    Private Wrapper As clsTableWrapper
    ''' <summary>Fenstergröße und Tabellenlayout je Schlüssel aus den Benutzereinstellungen.</summary>
    Private Settings As CFG.clsConfiguration.clsFormParameter = CFG.User.MasterDataSettings

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Try
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub frmMasterData_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles Me.HelpRequested
        Try
            ShowMyHelp()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub frmMasterData_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' A width of 0 means no size has been stored yet, so the form keeps its designer size.
            If Settings.FormSize.Width > 0 Then Me.Size = Settings.FormSize
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub frmMasterData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs before the form goes away, so the layout of the table on show is stored under its
        ' key.
        KeepLayout()
    End Sub

    ''' <summary>Merkt das Tabellenlayout des angezeigten Schlüssels und die Fenstergröße in den Benutzereinstellungen.</summary>
    Private Sub KeepLayout()
        Try
            ' Nothing has been shown yet, so no layout is stored under an empty key.
            If MasterKey = String.Empty Then Exit Sub
            Dim buffer As New IGGrid.GridLayoutBuffer
            buffer.saveBuffer(UltraGrid1.DisplayLayout)
            Settings.SetGridLayout(MasterKey, buffer.BufferToByte)
            ' Only the Normal size is kept, so a maximized or minimized size is never stored as
            ' the window size.
            If Me.WindowState = FormWindowState.Normal Then Settings.FormSize = Me.Size
            ' Assigning Settings back hands the changed layout and size over to the user
            ' configuration.
            CFG.User.MasterDataSettings = Settings
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub frmMasterData_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' STG.MasterData no longer refers to the closed form.
            STG.MasterData = Nothing
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Zeigt die Tabelle zum Schlüssel: SK Sachkonten, CC Kostenstellen, TMPL Druckvorlagen, USS
    ''' DATEV-Steuerschlüssel, TMPLB Buchungsvorlagen.
    ''' </summary>
    Public Sub ShowMasterData(ByVal Key As String)
        Try
            ' The order here matters. UpdateData commits a pending edit, which raises
            ' AfterRowUpdate and saves it. KeepLayout then stores the layout under the old key,
            ' and only after that does MasterKey change.
            UltraGrid1.UpdateData()
            KeepLayout()
            MasterKey = Key
            With STG.cdCashBox.Tables
                ' With an unknown key, Wrapper and the title keep their old values while MasterKey
                ' takes the new key.
                Select Case Key
                    Case "SK" : Wrapper = .StmKasseSK : Me.Text = "Stammdaten: Sachkonten"
                    Case "CC" : Wrapper = .CostCenter : Me.Text = "Stammdaten: Kostenstellen"
                    Case "TMPL" : Wrapper = .StmTemplates : Me.Text = "Stammdaten: Druckvorlagen"
                    Case "USS" : Wrapper = .DatevTaxKey : Me.Text = "Stammdaten: DATEV-Steuerschlüssel"
                    ' Buchungsvorlagen get a fresh wrapper around a table of cdTemplates on every
                    ' call.
                    Case "TMPLB" : Wrapper = New clsTableWrapper(STG.MainForm.cdTemplates.DataSet1.Tables("TemplateKasse")) : Me.Text = "Stammdaten: Buchungsvorlagen"
                End Select
            End With
            ' Import is visible only for Sachkonten. Bearbeiten on the next line is visible only
            ' for Druckvorlagen.
            UltraToolbarsManager1.Tools("Import").SharedProps.Visible = Key = "SK"
            UltraToolbarsManager1.Tools("Bearbeiten").SharedProps.Visible = Key = "TMPL"
            ' Setting DataSource raises InitializeLayout, which reads MasterKey, so the key must
            ' already be set at this point.
            UltraGrid1.DataSource = Wrapper.ToView(True, True)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>Speichert die Tabelle und frischt die Listen des Hauptfensters auf.</summary>
    Private Sub SaveMasterData()
        Try
            ' Buchungsvorlagen are saved through cdTemplates with ID as key, not through
            ' Wrapper.Save.
            If MasterKey = "TMPLB" Then
                STG.MainForm.cdTemplates.speichern("TemplateKasse", "ID")
            Else
                Wrapper.Save()
            End If
            Select Case MasterKey
                Case "SK"
                    ' After accounts are saved, the account data is reloaded and the table is
                    ' shown again before the main form's combos are rebound. Kostenstellen only
                    ' rebind the combos.
                    STG.cdCashBox.RefreshAcountData()
                    ShowMasterData(MasterKey)
                    STG.MainForm.BindAccountCombos()
                Case "CC"
                    STG.MainForm.BindAccountCombos()
            End Select
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowUpdate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        ' A committed row change is saved at once. Deleting rows does the same just below.
        SaveMasterData()
    End Sub

    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowsDeleted
        SaveMasterData()
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            Dim captions As New Dictionary(Of String, String) From {
                {"Klasse", "Klasse"}, {"Konto", "Konto"}, {"Bezeichnung", "Bezeichnung"}, {"MWST", "% MWST"},
                {"aktiv", "Aktiv"}, {"keyauto", "DATEV-Automatikkonto"}, {"Nummer", "Nummer"}, {"TP", "Art"},
                {"KEDIT", "Standard"}, {"k", "Ausgabe (1) / Einnahme (0)"}, {"mwst", "% MWST"}, {"u", "Schlüssel"},
                {"Buchungstext", "Buchungstext"}, {"Einnahme", "Einnahme"}, {"Ausgabe", "Ausgabe"}, {"KS", "Kostenstelle"},
                {"mcode", "Matchcode"}}
            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns
                ' A column is shown only if it has an entry in captions. In the Sachkonten table
                ' the KS column is hidden as well.
                If captions.ContainsKey(col.Key) AndAlso Not (MasterKey = "SK" AndAlso col.Key = "KS") AndAlso Not (MasterKey <> "SK" AndAlso col.Key = "SK") Then
                    col.Header.Caption = captions(col.Key)
                Else
                    col.Hidden = True
                End If
            Next
            If MasterKey = "SK" Then
                ' In the Sachkonten table, aktiv is shown as Ja/Nein through a value list.
                IGGrid.GridFunctions.ValueListAddBoolean(e.Layout, "aktiv", "Ja", "Nein")
                e.Layout.Bands(0).Columns("aktiv").ValueList = e.Layout.ValueLists("aktiv")
            End If
            If MasterKey = "TMPLB" Then
                ' In Buchungsvorlagen the cells keep the account ID and cost-centre number but
                ' show the text chosen by the dropdowns.
                e.Layout.Bands(0).Columns("Konto").EditorComponent = drabetroEditorCombos.GetEditorCombo.SachKonten()
                e.Layout.Bands(0).Columns("KS").EditorComponent = drabetroEditorCombos.GetEditorCombo.CostCenter()
            End If
            ' The stored layout is applied after the defaults above, so it can override captions
            ' and hidden columns.
            If Settings.HasGridLayout(MasterKey) Then
                Dim buffer As New IGGrid.GridLayoutBuffer
                buffer.loadExternBufferToGrid(e.Layout, New IO.MemoryStream(Settings.GetGridLayout(MasterKey)))
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Schliessen"
                    Me.Close()
                Case "Neu"
                    UltraGrid1.Focus()
                    ' The grid gets focus first, and then a new row is added to the first band.
                    UltraGrid1.DisplayLayout.Bands(0).AddNew()
                Case "Löschen"
                    UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DeleteRows)
                Case "Speichern"
                    ' Speichern only commits the pending edit. The save itself runs through
                    ' AfterRowUpdate.
                    UltraGrid1.UpdateData()
                Case "Import"
                    Dim dl As New dlgImportData
                    dl.ShowDialog(Me)
                    ' After the import, the same refresh runs as after saving Sachkonten.
                    STG.cdCashBox.RefreshAcountData()
                    ShowMasterData(MasterKey)
                    STG.MainForm.BindAccountCombos()
                Case "Bearbeiten"
                    EditTemplate()
            End Select
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>Öffnet die aktive Druckvorlage im Vorlagenmodus des Texteditors.</summary>
    Private Sub EditTemplate()
        Try
            Dim act As New IGGrid.GridActiveEditRow(UltraGrid1)
            ' Stops when checkRow returns False. The text passed is for the case where no template
            ' row is active.
            If Not act.checkRow("Es ist keine Druckvorlage aktiviert.") Then Exit Sub
            ' The editor works on the DataRow behind the active grid row.
            Dim editor As New frmTextEditor(CType(UltraGrid1.ActiveRow.ListObject, DataRowView).Row)
            ' A save in the editor calls SaveMasterData, which saves whichever table MasterKey
            ' names at that moment.
            AddHandler editor.ClickedSave, Sub() SaveMasterData()
            editor.Show()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

End Class
