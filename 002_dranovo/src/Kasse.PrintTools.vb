Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Printing from the main window: the print tools of the main toolbar with the default templates, and the
''' template list of the popup "Vorlage ..." (GridTMPL on the tabs of UltraTabControlTMPL) with its day and
''' month buttons.
''' </summary>
Partial Public Class Kasse

    ''' <summary>The print tools of the main toolbar; every other key is left to UltraToolbarsManager1_ToolClick.</summary>
    Private Sub PrintTools_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Keys that start with printTurnOver pass this filter even when no case below matches
            ' them, and then nothing is printed. The three fixed keys must match exactly.
            If Not e.Tool.Key.StartsWith("printTurnOver") AndAlso Array.IndexOf({"Beleg", "Tagesjournal", "Monatsjournal"}, e.Tool.Key) < 0 Then Exit Sub
            ' The wrapper is built once for all cases. Beleg and Tagesjournal print only if
            ' checkRow, given the text to show, returns True, while the turnover lists receive it
            ' unchecked.
            Dim grdActRow As New IGGrid.GridActiveEditRow(UltraGrid1)
            Select Case e.Tool.Key
                Case "Beleg"
                    If grdActRow.checkRow("Es ist keine Buchung aktiviert.") Then PrintOut.PrintFunctions.PrintBooking(grdActRow.EditRow)
                Case "Tagesjournal"
                    If grdActRow.checkRow("Es ist keine Buchung aktiviert.") Then
                        ' The day journal takes its caption from the Datum cell of the active row,
                        ' literals included, and its four amounts from TAnfang, TEnd, TEin and
                        ' TAus, with the raw date value last. Text in those boxes that CDbl cannot
                        ' convert throws before anything is printed.
                        PrintOut.PrintFunctions.druckKassenJournal(
                            grdActRow.EditRow.Cells("Datum").GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals),
                            cmdFix.Text, CDbl(TAnfang.Text), CDbl(TEnd.Text), CDbl(TEin.Text), CDbl(TAus.Text), grdActRow.EditRow.Cells("Datum").Value)
                    End If
                Case "Monatsjournal"
                    ' The month journal needs no active row. Its caption and amounts come from the
                    ' date range editor and the M boxes, and no date value is passed.
                    PrintOut.PrintFunctions.druckKassenJournal(DrabetroDateRangeEditor1.DateRangeCaption.Text, cmdFix.Text,
                        CDbl(MAnfang.Text), CDbl(MEnd.Text), CDbl(MEin.Text), CDbl(MAus.Text))
                Case "printTurnOverAM"
                    PrintOut.PrintFunctions.PrintTurnOverList(PrintOut.TypeTurnoverListing.AccountMonth, grdActRow)
                Case "printTurnOverAD"
                    PrintOut.PrintFunctions.PrintTurnOverList(PrintOut.TypeTurnoverListing.AccountDay, grdActRow)
                Case "printTurnOverTM"
                    PrintOut.PrintFunctions.PrintTurnOverList(PrintOut.TypeTurnoverListing.TaxMonth, grdActRow)
                Case "printTurnOverTD"
                    PrintOut.PrintFunctions.PrintTurnOverList(PrintOut.TypeTurnoverListing.TaxDay, grdActRow)
            End Select
        Catch ex As Exception
            ' Any failure here, whether from the grid, a conversion or the print call, is only
            ' shown as a message.
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>The template list shows the names only.</summary>
    Private Sub GridTMPL_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles GridTMPL.InitializeLayout
        Try
            With e.Layout
                ' With headers and row selectors off and the last column stretched, the single
                ' visible column fills the grid width.
                .AutoFitStyle = AutoFitStyle.ExtendLastColumn
                .Bands(0).ColHeadersVisible = False
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                ' Every column except Bezeichnung is hidden, including ID, which
                ' InitializePrintTemplates still passes to FindRow to select the default row.
                For Each col As UltraGridColumn In .Bands(0).Columns
                    col.Hidden = col.Key <> "Bezeichnung"
                Next
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraTabControlTMPL_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControlTMPL.SelectedTabChanged
        Try
            ' Each tab change rebuilds the list for that tab's template type and reselects its
            ' default, so the selection made on the previous tab is not kept.
            InitializePrintTemplates()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdPrintSelectTmplD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrintSelectTmplD.Click
        Try
            PrintSelectTemplate(True)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdPrintSelectTmplM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrintSelectTmplM.Click
        Try
            PrintSelectTemplate(False)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
