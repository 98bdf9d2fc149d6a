' Checks the stored activation data against the running product version and enables or disables
' the main form's controls and toolbar tools to match, opening the garroBex dialog when activation
' is missing, has lapsed or is requested. checkAppLC is the hub: it rebuilds STG.AppFeatures from
' the comparison details, then calls EnableDetails and EnableMain, while showActivation and
' showActivationCB write the dialog's results into CFG.Client, save them and call checkAppLC
' again. A second module brings the database schema forward by running numbered ALTER TABLE steps
' and recording the last completed step in the stmconf row with K=0. Every routine catches its
' errors and passes the message to msgDRABETRO instead of rethrowing.
Imports Infragistics.Win.UltraWinToolbars
Namespace MyStartOperations
Public Module StartOperations


    ''' <summary>
    ''' Returns True while Kasse holds at most 50 non-null Beleg values, so 50 gives True and 51
    ''' gives False. A failed query also yields False after the message, so callers cannot tell a
    ''' failure from a table over the limit.
    ''' </summary>
    Public Function CheckRows() As Boolean
        Try
            Dim c As Long = STG.cdCashBox.getExecuteLong("select count(Beleg) as val from Kasse", 0, True)
            If c > 50 Then
                CheckRows = False
            Else
                CheckRows = True
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            CheckRows = False
        End Try
    End Function


    ''' <summary>
    ''' Aktiviert oder deaktiviert die Bedienungselemente der Hauptform
    ''' </summary>
    Public Sub EnableMain(IsValid As Boolean)
        Try
            ' The version label and the cash box list are refreshed on every call, whether IsValid
            ' is True or False. Only the grid, the date range editor and the two command buttons
            ' follow IsValid.
            With STG.MainForm
                .LabelVersion.Text = STG.AppFeatures.VersionName
                .LoadCashBoxList()
                .ReadSelectedCashBoxCaption()
                .UltraGrid1.Enabled = IsValid
                .DrabetroDateRangeEditor1.Enabled = IsValid
                .cmdAdd.Enabled = IsValid
                .cmdTemplate.Enabled = IsValid
            End With

            Dim t As ToolBase
            ' Every tool in the toolbar category "edit" follows IsValid too, so tools added to
            ' that category are switched without changes here.
            For Each t In STG.MainForm.UltraToolbarsManager1.GetCategoryTools("edit")
                t.SharedProps.Enabled = IsValid
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub


    Public Sub showActivation(ActivationMessage As String)
        Try
            ' A non-empty message is shown as a warning before the dialog opens. checkAppLC passes
            ' one when activation has lapsed or is invalid.
            If Not String.IsNullOrEmpty(ActivationMessage) Then
                msgDRABETRO(ActivationMessage, MsgBoxStyle.Exclamation, Nothing)
            End If
            Dim dd As garroBex
            ' Without stored customer data, the dialog is built from two numbers only, and the
            ' first one depends on the EditionZalneTia feature. Otherwise the stored customer data
            ' and the FTP choice are handed in.
            If IsNothing(CFG.Client.CustomerData) Then
                If STG.AppFeatures.EditionZalneTia Then
                    dd = New garroBex(6, 1)
                Else
                    dd = New garroBex(3, 1)
                End If
            Else
                dd = New garroBex(CFG.Client.CustomerData, CFG.Client.ActivationUseFTP, 3, 1)
            End If
            ' Only an OK result changes the configuration. Each license value is copied only when
            ' the dialog supplies one, so a value the dialog leaves empty keeps its stored data.
            If dd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If Not IsNothing(dd.CustomerLC) Then
                    CFG.Client.CustomerData = dd.CustomerLC
                End If
                If Not IsNothing(dd.ApplicationLC) Then
                    CFG.Client.AppLcData = dd.ApplicationLC
                    ' Re-checks at once with the new data. checkAppLC calls showActivation again
                    ' while the result is not usable, so the dialog keeps reopening until
                    ' activation is valid, the dialog is not confirmed with OK, or no application
                    ' data comes back.
                    checkAppLC()
                End If
                ' Option value 0 selects FTP; any other value turns it off.
                If dd.UltraOptionFTP.Value = 0 Then
                    CFG.Client.ActivationUseFTP = True
                Else
                    CFG.Client.ActivationUseFTP = False
                End If
                ' Save runs after any OK, so the FTP choice is stored even when neither license
                ' value changed.
                CFG.Client.Save()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same flow as showActivation, but with no message and no edition check. When no
    ''' customer data is stored, the dialog is always built with 6 as its first argument, and the
    ''' tab at index 5 is made visible and selected.
    ''' </summary>
    Public Sub showActivationCB()
        Try
            Dim dd As garroBex
            If IsNothing(CFG.Client.CustomerData) Then
                dd = New garroBex(6, 1)
                With dd.UltraTabControl2.Tabs(5)
                    .Visible = True
                    .Selected = True
                End With
            Else
                dd = New garroBex(CFG.Client.CustomerData, CFG.Client.ActivationUseFTP, 3, 1)
            End If
            If dd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If Not IsNothing(dd.CustomerLC) Then
                    CFG.Client.CustomerData = dd.CustomerLC
                End If
                If Not IsNothing(dd.ApplicationLC) Then
                    CFG.Client.AppLcData = dd.ApplicationLC
                    checkAppLC()
                End If
                If dd.UltraOptionFTP.Value = 0 Then
                    CFG.Client.ActivationUseFTP = True
                Else
                    CFG.Client.ActivationUseFTP = False
                End If
                CFG.Client.Save()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    Public Sub checkAppLC()
        Try
            ' The running ProductVersion is converted by VersionToInt and compared with the stored
            ' application license data.
            Dim ActualVersion As New SDSLC.drabetroIntArray
            ActualVersion.Value = SDSLC.LCProvider.VersionToInt(Application.ProductVersion)
            Dim LcResponse As SDSLC.LCProvider.drabetroLcResponseArgs = SDSLC.LCProvider.GetCompareResult(CFG.Client.AppLcData, ActualVersion)
            ' STG.AppFeatures is replaced only when the result is valid. An invalid result leaves
            ' it as it was, locks the main form and asks for renewal.
            If LcResponse.IsValid Then
                STG.AppFeatures = New dranoVoModule(LcResponse.Details)
                ' Unlimited activations skip the date checks. Limited ones show the end date and
                ' then branch on RunDays.
                If LcResponse.UnLimited Then
                    STG.MainForm.LabelActivation.Text = "Das Programm ist aktiviert."
                    STG.MainForm.LabelActivation.Appearance.Image = Images16.GetImages.OKCheckedGreen
                    EnableDetails()
                    EnableMain(True)
                Else
                    STG.MainForm.LabelActivation.Text = "Das Programm ist aktiviert bis " & Format(LcResponse.EndDate, "dd.MM.yyyy")
                    ' RunDays below 1 locks the main form and reopens the dialog. From 1 to 14 the
                    ' code warns and still enables, so RunDays 10 shows the warning, while 15 or
                    ' more enables without a message.
                    If LcResponse.RunDays < 1 Then
                        EnableMain(False)
                        showActivation("Bitte erneuern Sie die Programmaktivierung.")
                    Else
                        If LcResponse.RunDays < 15 Then
                            msgDRABETRO("Bitte beachten Sie, dass Ihre Programmaktivierung in " & LcResponse.RunDays.ToString & " Tagen abläuft.", MsgBoxStyle.Exclamation)
                        End If
                        STG.MainForm.LabelActivation.Appearance.Image = Images16.GetImages.OKCheckedGreen
                        EnableDetails()
                        EnableMain(True)
                    End If

                End If
            Else
                EnableMain(False)
                showActivation("Bitte erneuern Sie die Programmaktivierung.")
            End If
            LcResponse = Nothing
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    Private Sub EnableDetails()
        Try
            ' This routine only disables. The SinglePlace type turns off the panel, the AN tab and
            ' three app areas, and nothing here turns them back on for other types.
            If STG.AppFeatures.ApplicationType = dranoVoModule.TypeDranoVo.SinglePlace Then
                STG.MainForm.UltraPanel2.Enabled = False
                STG.MainForm.UltraTabControlApp.Tabs("AN").Enabled = False
                STG.MainForm.appAnalyse1.Enabled = False
                STG.MainForm.appStatistic1.Enabled = False
                STG.MainForm.appBookingTemplates.Enabled = False
            End If
            ' DATEV follows its feature flag directly. Both dbCon and appDB are enabled only for
            ' the MultiConnect type.
            STG.MainForm.UltraToolbarsManager1.Tools("DATEV").SharedProps.Enabled = STG.AppFeatures.DATEV
            STG.MainForm.UltraToolbarsManager1.Tools("dbCon").SharedProps.Enabled = STG.AppFeatures.ApplicationType = dranoVoModule.TypeDranoVo.MultiConnect
            STG.MainForm.appDB.Enabled = STG.AppFeatures.ApplicationType = dranoVoModule.TypeDranoVo.MultiConnect
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

End Module
End Namespace

Namespace DataBaseUpdateService
Public Module DataBaseUpdate
    ''' <summary>
    ''' Reads the update index from the stmconf row with K=0, using 0 when the row or IVal is
    ''' missing. It runs each later step in order and stores the new index after each success, so an
    ''' index of 1 runs steps 2 and 3 and ends at 3.
    ''' </summary>
    Public Sub CheckUpdateIndex()
        Try
            ' The same clsDataOperator is passed to every step so that SetUpdateIndex can edit and
            ' save the stmconf table loaded here.
            Dim df As New clsDataOperator
            df.loadDaten("stmconf", "select * from stmconf where K=0", False)
            Dim UpdateIndex As Long = 0
            With df.DataSet1.Tables("stmconf")
                If .Rows.Count > 0 Then
                    If Not .Rows(0).IsNull("IVal") Then
                        UpdateIndex = .Rows(0).Item("IVal")
                    End If
                End If
            End With
            ' A failed step exits before its index is written, so the next run retries that step
            ' and never runs a later step ahead of it.
            If UpdateIndex < 3 Then
                If UpdateIndex < 1 Then
                    'Update1: add idate to vzcbx
                    If Not ExecuteUpdate1(df) Then Exit Sub
                    SetUpdateIndex(df, 1)
                End If
                If UpdateIndex < 2 Then
                    'Update2: add mcode to TemplateKasse
                    If Not ExecuteUpdate2(df) Then Exit Sub
                    SetUpdateIndex(df, 2)
                End If
                If UpdateIndex < 3 Then
                    'Update3: add keyauto to StmKasseSK
                    If Not ExecuteUpdate3(df) Then Exit Sub
                    SetUpdateIndex(df, 3)
                End If
            End If
            df = Nothing
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each step returns the command's result. An exception shows a titled message and counts as
    ''' False, which stops CheckUpdateIndex.
    ''' </summary>
    Private Function ExecuteUpdate1(e As clsDataOperator) As Boolean
        Try
            Return e.executeCommand("alter table vzcbx add idate date null", True)
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "Datenbankupdate 1.0")
            Return False
        End Try

    End Function
    Private Function ExecuteUpdate2(e As clsDataOperator) As Boolean
        Try
            Return e.executeCommand("alter table TemplateKasse add mcode varchar(20) with compression null", True)
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "Datenbankupdate 1.1")
            Return False
        End Try
    End Function
    Private Function ExecuteUpdate3(e As clsDataOperator) As Boolean
        Try
            ' Only the ALTER result decides success. The update that fills existing rows with 0 is
            ' not checked.
            If Not e.executeCommand("alter table StmKasseSK add keyauto varchar(5) with compression null", True) Then Return False
            e.executeCommand("update StmKasseSK set keyauto=0", True)
            Return True
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "Datenbankupdate 1.2")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Creates the K=0 row with PID -1 when stmconf had none, writes the index into IVal of the
    ''' first row and saves the table. A failure here is only shown, so CheckUpdateIndex goes on to
    ''' the next step even if the index was not stored.
    ''' </summary>
    Private Sub SetUpdateIndex(e As clsDataOperator, index As Integer)
        Try
            With e.DataSet1.Tables("stmconf")
                If .Rows.Count = 0 Then
                    Dim nrx As DataRow = .NewRow
                    nrx("K") = 0
                    nrx("PID") = -1
                    .Rows.Add(nrx)
                End If
                .Rows(0).Item("IVal") = index
            End With
            e.speichern("stmconf")
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "Datenbankupdate registrieren")
        End Try
    End Sub
End Module
End Namespace
