''' <summary>
''' Shows the cash books held in STG.cdCashBox in a grid, and allows editing only when the
''' application type is MultiConnect. Each committed row edit and each deletion is written back by
''' calling Save on the CashBoxes table. The toolbar adds a row, deletes rows through the grid's
''' delete action, commits pending edits, or closes the dialog. Adding a row also creates that cash
''' book's booking table. Deleting a row removes its booking table after the user confirms. All
''' seven handlers catch exceptions and show the message through msgDRABETRO.
''' </summary>
Public Class dlgCashBoxList

#Region "Form"

    Private Sub dlgCashBoxList_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles Me.HelpRequested
        Try
            ShowMyHelp()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Controlls Works
    ''' </summary>
    Private Sub dlgCashBoxList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            ' InitializeLayout later hides every column of this view except Bezeichnung and KS.
            UltraGrid1.DataSource = STG.cdCashBox.Tables.CashBoxes.ToView(True, True, "", "Bezeichnung")
            ' For other application types the grid and the "edit" toolbar tools are disabled, so
            ' the list is read-only.
            Me.UltraGrid1.Enabled = STG.AppFeatures.ApplicationType = dranoVoModule.TypeDranoVo.MultiConnect

            'enabling or disabling the buttons
            Dim Tlb As Infragistics.Win.UltraWinToolbars.ToolBase
            For Each Tlb In UltraToolbarsManager1.GetCategoryTools("edit")
                Tlb.SharedProps.Enabled = STG.AppFeatures.ApplicationType = dranoVoModule.TypeDranoVo.MultiConnect
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region

#Region "Methods"

    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Try
            ' BeforeRowsDeleted has already removed the booking table, so this persists the
            ' removal of the cash book row itself.
            STG.cdCashBox.Tables.CashBoxes.Save()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowUpdate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            ' Each committed row is saved immediately; the "Speichern" tool reaches this through
            ' UpdateData.
            STG.cdCashBox.Tables.CashBoxes.Save()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        Try
            'Disable the Prompt Box before having the Prompt Message
            e.DisplayPromptMsg = False
            Dim Rwval As Infragistics.Win.UltraWinGrid.UltraGridRow
            ' Only the first row of the batch is examined; the layout sets single row selection.
            Rwval = e.Rows(0)
            ' The message identifies id 1 as the default cash book, and it is also the one
            ' selected after another is deleted, so it cannot be removed.
            If Rwval.Cells("id").Value = 1 Then
                msgDRABETRO("Das Standardkassenbuch kann nicht entfernt werden.", MsgBoxStyle.Exclamation)
                e.Cancel = True
            Else
                If msgDRABETRO("Möchten Sie " & Rwval.Cells("Bezeichnung").Value.ToString & " (" & STG.cdCashBox.CashBoxRowsCount(Rwval.Cells("id").Value).ToString & " Buchungen) wirklich endgültig löschen? Der Vorgang kann nicht rückgängig gemacht werden!", MsgBoxStyle.OkCancel) = DialogResult.OK Then
                    ' This is captured before the removal, because afterwards the selected id
                    ' would refer to a cash book that no longer exists.
                    Dim IsSelected As Boolean = STG.cdCashBox.SelectedCashBoxID = Rwval.Cells("id").Value
                    STG.cdCashBox.RemoveCasBoxTable(Rwval.Cells("id").Value)
                    If IsSelected Then STG.MainForm.SelectCashBox(1)
                Else
                    e.Cancel = True
                End If
            End If
            Rwval = Nothing
        Catch ex As Exception
            ' Cancelling keeps the row in the grid when removal fails.
            e.Cancel = True
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            Dim gcol As Infragistics.Win.UltraWinGrid.UltraGridColumn
            With e.Layout.Override
                .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            End With
            ' All other columns, such as id and ivalue, are hidden.
            Dim clms = e.Layout.Bands(0).Columns.GetEnumerator
            Do While clms.MoveNext
                gcol = clms.Current
                If gcol.Key = "Bezeichnung" Then
                    gcol.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Automatic
                    gcol.NullText = "Bezeichnung"
                    gcol.Header.Caption = "Kassenbuch"
                ElseIf gcol.Key = "KS" Then
                    gcol.Header.Caption = "Kostenstelle"
                    gcol.MinWidth = 80
                    gcol.MaxWidth = 120
                    ' The cost centre cell is edited through the shared cost centre combo.
                    gcol.EditorComponent = drabetroEditorCombos.GetEditorCombo.CostCenter
                    gcol.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                Else
                    gcol.Hidden = True
                End If
            Loop
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.Key = "Schliessen" Then
                Me.Close()
            ElseIf e.Tool.Key = "Neu" Then
                UltraGrid1.Focus()
                Dim rw As Infragistics.Win.UltraWinGrid.UltraGridRow
                rw = UltraGrid1.DisplayLayout.Bands(0).AddNew
                With rw
                    ' ivalue is set and the row is committed with Update before its id is read to
                    ' create the matching booking table.
                    .Cells("ivalue").Value = 0
                    .Update()
                    STG.cdCashBox.AddCasBoxTable(.Cells("id").Value)
                End With
                Dim rwCel As Infragistics.Win.UltraWinGrid.UltraGridCell
                rwCel = rw.Cells("Bezeichnung")
                rwCel.Activate()
                ' The default name is built from the id; for example, id 7 gives "Kassenbuch 7".
                ' ExitEditMode then commits the value.
                rwCel.Value = String.Concat("Kassenbuch ", rw.Cells("id").Value)
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                rwCel.SelectAll()
                rwCel = Nothing
            ElseIf e.Tool.Key = "Löschen" Then
                ' This raises BeforeRowsDeleted, which handles the confirmation and the protection
                ' of id 1.
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DeleteRows)
            ElseIf e.Tool.Key = "Speichern" Then
                ' This commits any pending cell edit, which leads to AfterRowUpdate and Save.
                UltraGrid1.UpdateData()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region

End Class
