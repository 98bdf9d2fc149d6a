' Shows the cash-box bookings for a chosen date range in a read-only grid, with sum footers, a
' booking count in the status bar, and Excel export. Form load and every date-range change call
' LoadListData. It queries the selected cash-box table into a new clsDataOperator held in CD,
' wraps the table in a read-only DataView and binds it to the grid. Binding raises
' InitializeLayout, which formats the grid, arranges the columns and adds the sums. CountGrid
' reads CD, so it depends on a load having run first. Every handler catches its own exceptions and
' reports them through msgDRABETRO.
Imports drabetroDatev
Public Class frmListing
    ''' <summary>
    ''' Replaced on each load. Stays Nothing until the first LoadListData, and CountGrid reads its
    ''' "Kasse" table.
    ''' </summary>
    Private CD As clsDataOperator
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Try
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Opens the help when the user presses F1 while the form has focus.
    ''' </summary>
    Private Sub frmListing_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles Me.HelpRequested
        Try
            ShowMyHelp()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub frmListing_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            LoadListData()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub frmListing_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Closing the form clears the shared ListingAnalyzer reference held in STG.
            STG.ListingAnalyzer = Nothing

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Each range change runs the full query again, replacing the data set and rebinding the grid.
    ''' </summary>
    Private Sub DrabetroDateRangeEditor1_DateRangeChanged(e As drabetroDateRangeEditor.drabetroDateRangeEventArgs) Handles DrabetroDateRangeEditor1.DateRangeChanged
        Try
            LoadListData()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub LoadListData()
        Try
            CD = New clsDataOperator()
            Dim Zeitraum As String = DrabetroDateRangeEditor1.sqlZeitraum("Datum", False)

            ' The table name comes from the cash box currently selected in STG, and the WHERE
            ' condition comes from the range editor's sqlZeitraum for column "Datum". Both are
            ' concatenated into the SQL text, and the rows land in table "Kasse" sorted by date.
            CD.loadDaten("Kasse", "select * from " & STG.cdCashBox.SelectedCashBoxTableName & " where " & DrabetroDateRangeEditor1.sqlZeitraum("Datum", False) & " order by Datum", False)

            ' The view is made read-only, so the grid cannot add, change or delete booking rows.
            Dim DV As New DataView(CD.DataSet1.Tables("Kasse"))

            With DV
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
            End With

            ' Assigning the data source raises InitializeLayout, so the column layout is applied
            ' again on every reload before the rows are counted.
            UltraGrid1.DataSource = DV
            CountGrid()

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraGrid1_AfterRowFilterChanged(sender As System.Object, e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        Try
            CountGrid()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraGrid1_AfterSortChange(sender As System.Object, e As Infragistics.Win.UltraWinGrid.BandEventArgs) Handles UltraGrid1.AfterSortChange
        Try
            CountGrid()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraGrid1_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            With e.Layout
                ' Only one row can be selected at a time.
                .Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single 'Single = 2
                IGGrid.GridFunctions.StandardGridLayout(e.Layout, Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn, True)
                ' OutlookGroupBy gives the user a group-by area to drag column headers into.
                .ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            End With
            GridLayoutListing(e.Layout)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Layout Liste")
        End Try
    End Sub

    Private Sub GridLayoutListing(ByVal L As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            Dim b As Infragistics.Win.UltraWinGrid.UltraGridColumn
            ' Every column gets the standard cell format first. The columns named below are then
            ' configured one by one, and any other key falls to Case Else and is hidden.
            For Each b In L.Bands(0).Columns
                IGGrid.GridFunctions.standardCellFormat(b, True, False)
                Select Case b.Key
                    Case "Datum"
                        b.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.SortedList
                        b.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
                    Case "Buchungstext"
                        b.Header.VisiblePosition = 6
                        IGGrid.GridFunctions.standardColFilter(b)
                    Case "Konto"
                        ' Konto and KS display through shared combo editors, and their filters are
                        ' set up for those editors' string values rather than the raw cell values.
                        b.EditorComponent = drabetroEditorCombos.GetEditorCombo.SachKonten()
                        IGGrid.GridFunctions.standardColFilterStringComboEditor(UltraGrid1.DisplayLayout.Bands(0).Columns("Konto"))
                        b.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

                    Case "KS"
                        b.Header.Caption = "Kost"
                        b.EditorComponent = drabetroEditorCombos.GetEditorCombo.CostCenter()
                        IGGrid.GridFunctions.standardColFilterStringComboEditor(UltraGrid1.DisplayLayout.Bands(0).Columns("KS"))
                        b.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    Case "ID"
                        b.Hidden = True
                    Case "Einnahme"
                        IGGrid.GridFunctions.standardColFilter(b)
                    Case "Ausgabe"
                        b.CellAppearance.ForeColor = Color.Firebrick
                        IGGrid.GridFunctions.standardColFilter(b)
                    Case "MWST" ' Steuer
                        IGGrid.GridFunctions.standardColFilter(b)
                        b.Header.ToolTipText = "Steuersatz"
                        b.MaxWidth = 85
                        b.Header.Caption = "% MWST"
                        ' The three tax columns are shown only when CFG.App.KasseUseTax is true.
                        b.Hidden = Not CFG.App.KasseUseTax

                    Case "UST"
                        IGGrid.GridFunctions.standardColFilter(b)
                        b.Header.ToolTipText = "Umsatzsteueranteil"
                        b.Hidden = Not CFG.App.KasseUseTax
                    Case "VST"
                        b.CellAppearance.ForeColor = Color.Firebrick
                        IGGrid.GridFunctions.standardColFilter(b)
                        b.Header.ToolTipText = "Vorsteueranteil"
                        b.Hidden = Not CFG.App.KasseUseTax
                    Case Else
                        b.Hidden = True

                End Select

            Next
            ' These fixed positions, 0 through 8, are applied after the loop and override
            ' positions assigned inside it. Looking up a key that is not in the query result
            ' throws, and the outer Catch then skips the summary setup below.
            With L.Bands(0)
                .ScrollTipField = "Buchungstext"
                .Columns("Datum").Header.VisiblePosition = 0
                .Columns("Beleg").Header.VisiblePosition = 1
                .Columns("Einnahme").Header.VisiblePosition = 2
                .Columns("Ausgabe").Header.VisiblePosition = 3
                .Columns("MWST").Header.VisiblePosition = 4
                .Columns("UST").Header.VisiblePosition = 5
                .Columns("VST").Header.VisiblePosition = 6
                .Columns("Konto").Header.VisiblePosition = 7
                .Columns("KS").Header.VisiblePosition = 8

            End With

            With L
                'footertext einfügen über die tseuerspalten
                If (.Bands(0).Summaries.Count = 0) Then
                    .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
                    .Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
                    .Override.SummaryFooterSpacingBefore = 5
                    .Override.SummaryFooterSpacingAfter = 5

                    ' The two arrays are paired by index and must keep the same length. For
                    ' example, i = 1 adds a Sum over "Ausgabe" under key "sumA".
                    Dim ColL() As String = {"Einnahme", "Ausgabe", "UST", "VST"}
                    Dim Keys() As String = {"sumE", "sumA", "sumU", "sumV"}
                    Dim i As Integer
                    For i = 0 To ColL.Length - 1
                        ' Each sum is placed under its own column and aligned to the right within
                        ' it.
                        Dim sI As Infragistics.Win.UltraWinGrid.SummarySettings = .Bands(0).Summaries.Add(Keys(i), Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Bands(0).Columns(ColL(i)), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
                        With sI
                            sI.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                            sI.SummaryPosition = Infragistics.Win.UltraWinGrid.SummaryPosition.Right
                            ' "{0:n}" formats with group separators and two decimals in the
                            ' current culture. For example, 1234.5 becomes "1.234,50" under a
                            ' German culture.
                            sI.DisplayFormat = "{0:n}"
                        End With
                    Next
                End If

            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub CountGrid()
        Try
            ' When any column is sorted, the panel shows the plain total of loaded rows. Otherwise
            ' the helper builds the text from the grid's filtered rows and the table's row count,
            ' prefixed with "Buchungen:".
            If UltraGrid1.DisplayLayout.Bands(0).SortedColumns.Count > 0 Then
                UltraStatusBar1.Panels("Anzahl").Text = "Buchungen gesamt: " & CD.DataSet1.Tables("Kasse").Rows.Count.ToString
            Else
                UltraStatusBar1.Panels("Anzahl").Text = IGGrid.GridFunctions.countGridFilteredRows(UltraGrid1, CD.DataSet1.Tables("Kasse").Rows.Count, "Buchungen:")
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_BeforeDisplayCustomizeDialog(sender As Object, e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog
        Try
            ' Cancelling here means the toolbar customize dialog never opens.
            e.Cancel = True
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' The tool is chosen by key: close, Excel export to a sheet named "Mappe1", or jump to
            ' the first or last row. Any other key does nothing.
            If e.Tool.Key = "Schliessen" Then
                Me.Close()
            ElseIf e.Tool.Key = "msxls" Then
                IGGrid.GridFunctions.exportExcel(UltraGrid1, "Mappe1", False, False)
            ElseIf e.Tool.Key = "first" Then
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInBand)
            ElseIf e.Tool.Key = "last" Then
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInBand)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
