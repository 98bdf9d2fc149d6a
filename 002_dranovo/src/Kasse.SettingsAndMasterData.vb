''' <summary>
''' Settings, database connection and print templates of the main window.
''' </summary>
Partial Public Class Kasse

    ''' <summary>Shows dlgConfKasse; on OK the window applies what changed.</summary>
    Public Sub ShowConfiguration()
        Try
            Dim dl As New dlgConfKasse
            If dl.ShowDialog(Me) = DialogResult.OK Then
                ApplyConfiguration()
                DRABETRO.Components.DesignManager.RuntimeDesigner.setStyle(CFG.User.DesignValue, True)
                BindAccountCombos()
                UltraGrid1.DataSource = cdCashBox.TableCBXToView
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Tax editors and the navigator image follow the stored settings.</summary>
    Private Sub ApplyConfiguration()
        Try
            For Each c As Control In New Control() {MWST, Steuer, LabelMWST, LabelMWST1, EditMWST, EditSteuer}
                c.Visible = CFG.App.KasseUseTax
            Next
            DrabetroDateRangeEditor1.CMDButtonNavImage = CInt(CFG.User.DateRangeEditorNavigatorImage)
            Buchungstext.Multiline = CFG.User.KasseSaveByEnterKey
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user choose another database (an Access file, CFG.Client.ConnectToDataBaseAccess)
    ''' and reconnects the window to it.
    ''' </summary>
    Public Sub ShowDBConnection()
        Try
            If CFG.Client.ConnectToDataBaseAccess(Me) Then
                cdCashBox.LogOutUser()
                STG.clearCon()
                cdCashBox = New clsDataCashBox
                cdCashBox.LogInUser()
                BindAccountCombos()
                LoadCashBoxList()
                ReadConnectionCaption()
                ReadSelectedCashBoxCaption()
                loadDaten()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills GridTMPL with the templates of the selected tab (booking 1, journal 0, turnover by
    ''' account 3, by tax 2) and selects the default one.
    ''' </summary>
    Private Sub InitializePrintTemplates()
        Try
            Dim tp As Integer, defaultID As Long
            Select Case UltraTabControlTMPL.SelectedTab.Index
                Case 0
                    tp = 1 : defaultID = CFG.App.PrintTemplateBookingID
                Case 1
                    tp = 0 : defaultID = CFG.App.PrintTemplateJournalID
                Case 2
                    tp = 3 : defaultID = CFG.App.PrintTemplateTurnoverByAccount
                Case Else
                    tp = 2 : defaultID = CFG.App.PrintTemplateTurnoverByTax
            End Select
            GridTMPL.DataSource = cdCashBox.Tables.StmTemplates.ToView(False, False, "TP=" & tp.ToString, "Bezeichnung")
            IGGrid.GridFunctions.FindRow(GridTMPL, "ID", defaultID.ToString, True, True)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Opens (or brings forward) the single master-data window on the table of the key.</summary>
    Public Sub OpenMasterData(ByVal Key As String)
        Try
            If IsNothing(STG.MasterData) Then STG.MasterData = New frmMasterData
            STG.MasterData.ShowMasterData(Key)
            ShowAppForm(STG.MasterData)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
