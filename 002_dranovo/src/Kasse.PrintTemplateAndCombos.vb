' Handles printing and dropdowns for the Kasse form. It prints the active booking, the cash
' journal or a turnover list using a template taken from the active row of GridTMPL. It can also
' store that template as the default for the current tab. The index of UltraTabControlTMPL's
' selected tab decides which print routine PrintSelectTemplate calls and which config setting
' PrintTemplateSetDefault writes, so both Select Case blocks must keep the same order for tabs 0
' to 3. The remaining handlers lay out the account and cost-center dropdowns, copy a chosen
' account's MWST value, and react to toolbar events. Each handler catches exceptions and shows the
' message via msgDRABETRO instead of letting them propagate.
Imports System.Data.SqlClient
Imports sdsdb.DB
Imports SDSLC.LC
Imports sdsprinter
Imports Infragistics.Win
Imports System.Windows.Forms
Imports dranovo.IGGrid
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Kasse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ByDay switches tabs 1 to 3 between output for a single day and output for the whole date
    ''' range; tab 0 ignores it.
    ''' </summary>
    Private Sub PrintSelectTemplate(Optional ByVal ByDay As Boolean = False)
        Try
            ' checkRow is given the text to use when no booking is active, and printing in tabs 0
            ' and 1 only proceeds when it returns True.
            Dim grdActRow As New GridActiveEditRow(UltraGrid1)
            With UltraTabControlTMPL
                Select Case .SelectedTab.Index
                    Case 0
                        If grdActRow.checkRow("Es ist keine Buchung aktiviert.") Then
                            ' Tab 0 prints only the single active booking with the selected
                            ' template.
                            PrintOut.PrintFunctions.PrintBooking(grdActRow.EditRow, PrintTemplateSelectedValue.TemplateValue)
                        End If
                    Case 1
                        ' For the daily journal, the caption text and the date value both come
                        ' from the active row's Datum cell, and the totals come from the T text
                        ' boxes.
                        If ByDay Then
                            If grdActRow.checkRow("Es ist keine Buchung aktiviert.") Then
                                ' The amounts go through CDbl, so an empty or non-numeric text box
                                ' throws; the Catch shows the message and nothing is printed or
                                ' saved as default.
                                PrintOut.PrintFunctions.druckKassenJournal(
                                     UltraGrid1.ActiveRow.Cells("Datum").GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals),
                                    cmdFix.Text,
                                    CDbl(TAnfang.Text),
                                    CDbl(TEnd.Text),
                                    CDbl(TEin.Text),
                                    CDbl(TAus.Text), UltraGrid1.ActiveRow.Cells("Datum").Value, PrintTemplateSelectedValue)
                            End If
                        Else
                            ' For the range journal, the caption comes from the date range editor
                            ' and the totals from the M text boxes, and Nothing is passed where
                            ' the daily variant passes a date.
                            PrintOut.PrintFunctions.druckKassenJournal(
                                DrabetroDateRangeEditor1.DateRangeCaption.Text,
                                cmdFix.Text,
                                CDbl(MAnfang.Text),
                                CDbl(MEnd.Text),
                                CDbl(MEin.Text),
                                CDbl(MAus.Text), Nothing, PrintTemplateSelectedValue)
                        End If
                    ' Tab 2 lists turnover by account and any later tab by tax; unlike tabs 0 and
                    ' 1, no active-row check is made before handing grdActRow on.
                    Case 2
                        If ByDay Then
                            PrintOut.PrintFunctions.PrintTurnOverList(PrintOut.TypeTurnoverListing.AccountDay, grdActRow, PrintTemplateSelectedValue)
                        Else
                            PrintOut.PrintFunctions.PrintTurnOverList(PrintOut.TypeTurnoverListing.AccountMonth, grdActRow, PrintTemplateSelectedValue)
                        End If
                    Case Else
                        If ByDay Then
                            PrintOut.PrintFunctions.PrintTurnOverList(PrintOut.TypeTurnoverListing.TaxDay, grdActRow, PrintTemplateSelectedValue)
                        Else
                            PrintOut.PrintFunctions.PrintTurnOverList(PrintOut.TypeTurnoverListing.TaxMonth, grdActRow, PrintTemplateSelectedValue)
                        End If
                End Select
            End With
            ' The default is only stored after the print call returned without throwing. The
            ' checkbox is cleared on that path, so the next print does not save a default again
            ' unless it is re-checked.
            If UltraCheckTMPL.Checked Then
                PrintTemplateSetDefault()
            End If
            UltraCheckTMPL.Checked = False
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the ID from GridTMPL's active row in the config setting belonging to the selected
    ''' tab, mirroring the tab mapping of PrintSelectTemplate.
    ''' </summary>
    Private Sub PrintTemplateSetDefault()
        Try
            With UltraTabControlTMPL
                Select Case .SelectedTab.Index
                    Case 0
                        ' The ID is read before the DataSource is replaced, because rebinding
                        ' discards the current rows and with them the active row.
                        Dim selectedID As Object = GridTMPL.ActiveRow.Cells("ID").Value
                        GridTMPL.DataSource = STG.cdCashBox.Tables.StmTemplates.ToView(False, False, "TP=1", "Bezeichnung")
                        ' Tab 0 serves two settings, and its Tag decides which one receives the
                        ' ID: 0 for PrintTemplateBookingID, any other value for
                        ' PrintTemplateBookingOutID.
                        If .SelectedTab.Tag = 0 Then
                            CFG.App.PrintTemplateBookingID = selectedID
                        Else
                            CFG.App.PrintTemplateBookingOutID = selectedID
                        End If
                    Case 1
                        CFG.App.PrintTemplateJournalID = GridTMPL.ActiveRow.Cells("ID").Value
                    Case 2
                        CFG.App.PrintTemplateTurnoverByAccount = GridTMPL.ActiveRow.Cells("ID").Value
                    Case Else
                        CFG.App.PrintTemplateTurnoverByTax = GridTMPL.ActiveRow.Cells("ID").Value
                End Select
            End With
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A new TemplateValues is built from the active row on every read. If that throws, the message
    ''' is shown and Nothing is returned, so the print routines then receive Nothing as the
    ''' template.
    ''' </summary>
    Private ReadOnly Property PrintTemplateSelectedValue() As PrintOut.TemplateValues
        Get
            Try
                Return New PrintOut.TemplateValues(GridTMPL.ActiveRow)
            Catch ex As System.Exception
                msgDRABETRO(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Shared by SK and EditSK: headers and row selectors are hidden, and only Konto and
    ''' Bezeichnung stay visible, with the last column stretched to fill the width.
    ''' </summary>
    Private Sub SK_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles SK.InitializeLayout, EditSK.InitializeLayout
        Try
            With e.Layout
                .AutoFitStyle = AutoFitStyle.ExtendLastColumn
                .Bands(0).ColHeadersVisible = False
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With

            Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
            Dim colenum As Infragistics.Win.UltraWinGrid.ColumnEnumerator = e.Layout.Bands(0).Columns.GetEnumerator
            Do While colenum.MoveNext
                col = DirectCast(colenum.Current, Infragistics.Win.UltraWinGrid.UltraGridColumn)
                Select Case col.Key
                    Case "Konto"
                        col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        col.Width = 75
                    ' The empty case keeps Bezeichnung visible with its default settings instead
                    ' of falling into Case Else.
                    Case "Bezeichnung"
                    Case Else
                        col.Hidden = True
                End Select
            Loop
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' When the focus leaves and the entered text matched no row, the value is reset to DBNull so
    ''' no unmatched text stays behind as the account.
    ''' </summary>
    Private Sub SK_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SK.Leave
        Try
            With SK
                If IsNothing(.SelectedRow) Then .Value = DBNull.Value
            End With
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only a numeric MWST value of the chosen row is copied, so a DBNull or text cell leaves the
    ''' previous tax value in place.
    ''' </summary>
    Private Sub SK_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SK.ValueChanged
        Try
            If Not IsNothing(SK.SelectedRow) Then
                With SK.SelectedRow.Cells("MWST")
                    If IsNumeric(.Value) Then
                        MWST.Value = .Value
                    End If
                End With
            End If
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Edit counterpart of SK_Leave: an unmatched entry is cleared to DBNull.
    ''' </summary>
    Private Sub EditSK_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditSK.Leave
        Try
            With EditSK
                If IsNothing(.SelectedRow) Then .Value = DBNull.Value
            End With
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Edit counterpart of SK_ValueChanged, filling EditMWST instead of MWST.
    ''' </summary>
    Private Sub EditSK_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditSK.ValueChanged
        Try
            If Not IsNothing(EditSK.SelectedRow) Then
                With EditSK.SelectedRow.Cells("MWST")
                    If IsNumeric(.Value) Then
                        EditMWST.Value = .Value
                    End If
                End With
            End If
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub


#Region "GridDesign"

    ''' <summary>
    ''' Shared by CostCenter and EditCostCenter, using the same layout rules as the account
    ''' dropdowns but with Nummer as the right-aligned, 75-wide column.
    ''' </summary>
    Private Sub CostCenter_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles EditCostCenter.InitializeLayout, CostCenter.InitializeLayout
        Try
            With e.Layout
                .AutoFitStyle = AutoFitStyle.ExtendLastColumn
                .Bands(0).ColHeadersVisible = False
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With

            Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
            Dim colenum As Infragistics.Win.UltraWinGrid.ColumnEnumerator = e.Layout.Bands(0).Columns.GetEnumerator
            Do While colenum.MoveNext
                col = DirectCast(colenum.Current, Infragistics.Win.UltraWinGrid.UltraGridColumn)
                Select Case col.Key
                    Case "Nummer"
                        col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        col.Width = 75
                    Case "Bezeichnung"
                    Case Else
                        col.Hidden = True
                End Select
            Loop
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region

#Region "ToolbarbEVENTS"

    ''' <summary>
    ''' Cancelling unconditionally means the toolbar customize dialog never opens.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeDisplayCustomizeDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog
        Try
            e.Cancel = True
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The print-template popup reloads its templates through InitializePrintTemplates before it
    ''' drops down. The application popup always opens on its first tab.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles UltraToolbarsManager1.BeforeToolDropdown
        Try
            If e.Tool.Key = "popPrintTMPL" Then
                Call InitializePrintTemplates()
            ElseIf e.Tool.Key = "popApplication" Then
                UltraTabControlApp.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectFirstTab)
            ElseIf e.Tool.Key = "UserLog" Then
                ShowLogInCount()
            End If
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region


End Class
