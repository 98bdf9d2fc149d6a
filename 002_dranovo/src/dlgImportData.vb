' Imports chart-of-accounts rows into the StmKasseSK table of STG.cdCashBox, reading from an Excel
' workbook (a chosen file or the built-in SKR resource) or from a .dat file. The dialog moves
' through the tabs "start", "import" and "finish". The caption of cmdOpen, set on each tab change,
' decides what its click does. OpenSourceSK loads the source into DataXLS or DataDRABETRO and sets
' SelectedSoruceType, and ShowImportTab then moves to the import tab. ImportSK reads that source
' into the table, saves it and shows the finish tab, and closing from there returns
' DialogResult.OK.
Imports Infragistics.Win.UltraWinForm
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Documents.Excel


Public Class dlgImportData

#Region "Deklarationen MS Word Import"
    ''' <summary>
    ''' Workbook filled by OpenExcelSK or OpenInternalExcelSK; ImportSK reads only its first
    ''' worksheet.
    ''' </summary>
    Dim DataXLS As Workbook
    ''' <summary>
    ''' Table filled by OpenDatSK; ImportSK copies columns 1 to 4 of each of its rows by position.
    ''' </summary>
    Dim DataDRABETRO As DataTable
    ''' <summary>
    ''' Chooses the branch in ImportSK. Only DRABETRODat and msXLS are handled there.
    ''' </summary>
    Dim SelectedSoruceType As TypeImportSource
    ''' <summary>
    ''' Shown alone in LabelPreview when there is no preview text, otherwise as the prefix of the
    ''' preview.
    ''' </summary>
    Dim ReadyString As String = "Sie können nun den Importvorgang starten."
#End Region
    
#Region "Sachkonten"
    ''' <summary>
    ''' Writes the start-tab instructions into TextControl1: bold and plain heading lines through
    ''' the selection, then a 6-row, 2-column table with id 99. Column 1 holds a dash per row and
    ''' column 2 holds the text.
    ''' </summary>
    Private Sub SetInfoSK()
        Try
            With Me.TextControl1.Selection
                .FontSize = 200
                .Bold = True
                .Text = "Datenquelle:" + Chr(13) + Chr(10)
                .Bold = False
                .Text = "Microsoft Excel Arbeitsblatt."
                .Text = Chr(13) + Chr(10) + Chr(13) + Chr(10)
                .Bold = True
                .Text = "Excel- Tabellen überprüfen und vorbereiten:" + Chr(13) + Chr(10)
                .Bold = False
            End With
            'eine 6-zeilige Beschreibung als Tabelle ausgeben
            With Me.TextControl1
                Dim rows As Integer = 6
                .Tables.Add(rows, 2, 99)
                Dim tbl As TXTextControl.Table
                tbl = .Tables.GetItem(99)
                ' The first column is fixed at 300 and the second takes the rest, so both together
                ' stay at twice the original column width. For example, with w1 = 2000 the widths
                ' become 300 and 3700, which sum to 4000.
                Dim w1 As Integer = tbl.Columns.GetItem(1).Width
                tbl.Columns.GetItem(1).Width = 300
                tbl.Columns.GetItem(2).Width = w1 * 2 - 300
                tbl.Cells.GetItem(1, 2).Text = "Aufbau: Kontenklasse, Kontonummer, Bezeichnung, Mehrwertsteuer, Aktiv-Kennzeichen (Ja-Nein), Kennzeichen Datev-Automatik-Konto (Ja-Nein)" + Chr(13) + Chr(10) + "Die 1. Zeile = Überschrift"
                tbl.Cells.GetItem(2, 2).Text = "Einträge ab Spalte 4 sind optional (MWST, Aktiv, Auto-Konto)"
                tbl.Cells.GetItem(3, 2).Text = "wichtig: entfernen Sie alle Zeilen, die keine Kontodaten enthalten (Leerzeilen, Überschriften)"
                tbl.Cells.GetItem(4, 2).Text = "die Tabelle darf keine verbundenen oder verschachtelten Zellen beinhalten"
                tbl.Cells.GetItem(5, 2).Text = "der Import aus Excel- Arbeitsblättern endet mit Erreichen der ersten Zeile ohne Eintrag einer Kontonummer"
                tbl.Cells.GetItem(6, 2).Text = "Achten Sie ggfs. bei MWST-Sätzen drauf, dass diese in korrektem Zahlenformat ohne %-Symbol angegeben sind"
                For i As Integer = 1 To 6
                    tbl.Cells.GetItem(i, 1).Text = "- "
                Next i
                tbl = Nothing
                .Tables.GridLines = False
                .ScrollBars = ScrollBars.None
                .Refresh()
            End With
            ' The warning label is only shown later, when ShowImportTab finds existing accounts.
            Me.LabelINFO.Text = "Wichtig:" + Chr(13) + Chr(10) + "Wählen Sie nicht die Option 'Vorhandene Daten ersetzen', nachdem Sie bereits Kassenbuchungen mit Sachkonteneintrag vorgenommen haben. Die Sachkonten in den vorhandenen Buchungen werden nicht mehr angezeigt."
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With the built-in option checked, no dialog opens. Otherwise a .dat extension (compared in
    ''' lower case) goes to OpenDatSK and any other file goes to OpenExcelSK. If the dialog is
    ''' cancelled, nothing changes and the dialog stays on the start tab.
    ''' </summary>
    Private Sub OpenSourceSK()
        Try
            If Me.UltraCheckUseInternal.Checked Then
                OpenInternalExcelSK()
            Else
                Dim DRABETROFileDialogManager As New GardeNia.DRABETROFileDialogManager
                If DRABETROFileDialogManager.showOpenFileDialog(Me, New GardeNia.CustomFileType("Excel-Dokument", ".xls"), New GardeNia.CustomFileType("DRABETRO-Datei", ".dat")) = Windows.Forms.DialogResult.OK Then
                    If IO.Path.GetExtension(DRABETROFileDialogManager.FileName).ToLower = ".dat" Then
                        OpenDatSK(DRABETROFileDialogManager.FileName)
                    Else
                        OpenExcelSK(DRABETROFileDialogManager.FileName)
                    End If
                End If
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub OpenExcelSK(ByVal e As String)
        Try
            Dim s As String = e
            ' Any failure here, whatever its cause, is reported with the Excel version message
            ' below.
            DataXLS = Infragistics.Documents.Excel.Workbook.Load(s, Nothing)
            SelectedSoruceType = TypeImportSource.msXLS
            ' No preview is built for a file from disk, so the empty UserInfo makes ShowImportTab
            ' show only ReadyString. The current row count decides whether the replace option
            ' appears.
            ShowImportTab("", STG.cdCashBox.Tables.StmKasseSK.Table.Rows.Count)
        Catch ex As Exception
            msgDRABETRO("Die Datei konnte nicht als gültiges Excel-Arbeitsblatt eingelesen werden. Eventuell muss sie mit einer höheren Version von MS Excel erstellt werden (mindestens Excel 2003).", vbExclamation)
        End Try
    End Sub

    Private Sub OpenInternalExcelSK()
        Try
            Dim BinaryHandler As New DRABETRO.FTPManager.BinaryHandler
            ' The SKR resource bytes are wrapped in a memory stream so the workbook loads without
            ' a file.
            DataXLS = Infragistics.Documents.Excel.Workbook.Load(BinaryHandler.MemoryStreamFromByte(My.Resources.SKR), Nothing)
            SelectedSoruceType = TypeImportSource.msXLS
            ' The preview shows the first two cells of row 1 of the sample sheet, the first row
            ' after the header row that ImportSK skips.
            ShowImportTab(String.Concat(DataXLS.Worksheets(0).Rows(1).Cells(0).Value, " ", DataXLS.Worksheets(0).Rows(1).Cells(1).Value), STG.cdCashBox.Tables.StmKasseSK.Table.Rows.Count)
        Catch ex As Exception
            msgDRABETRO("Die Datei konnte nicht als gültiges Excel-Arbeitsblatt eingelesen werden. Eventuell muss sie mit einer höheren Version von MS Excel erstellt werden (mindestens Excel 2003).", vbExclamation)
        End Try
    End Sub

    Private Sub OpenDatSK(ByVal e As String)
        Try
            Dim s As String = e
            Dim BinaryHandler As New DRABETRO.FTPManager.BinaryHandler
            ' The .dat content is turned back into a DataTable. If that table has no rows, Rows(0)
            ' below throws, the message is shown and the dialog stays on the start tab.
            DataDRABETRO = BinaryHandler.BinaryObjectFromByte(BinaryHandler.BinaryFileToByte(s))
            SelectedSoruceType = TypeImportSource.DRABETRODat
            ' The preview joins items 1 to 3 of the first row with ", "; ShowImportTab cuts it to
            ' 45 characters.
            ShowImportTab(DataDRABETRO.Rows(0).Item(1).ToString & ", " & DataDRABETRO.Rows(0).Item(2).ToString & ", " & DataDRABETRO.Rows(0).Item(3).ToString, STG.cdCashBox.Tables.StmKasseSK.Table.Rows.Count)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Optionally marks all existing accounts as deleted, appends one account per source row, and
    ''' saves. On success it reports the count and switches to the finish tab. Any exception rolls
    ''' the table back through RejectChanges.
    ''' </summary>
    Private Sub ImportSK()
        Try
            Dim rowCounter As Integer
            Me.LabelAction.Visible = True
            Me.LabelAction.Refresh()
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            'Löschen wenn gewünscht
            If Me.UltraOptionResetData.Visible = True Then
                ' True is the "Vorhandene Daten ersetzen" item, checked by default. The accounts
                ' are only marked as deleted here; they go with the save after the last row.
                If Me.UltraOptionResetData.Value = True Then
                    ' Select() returns an array of the rows, so deleting them does not alter the
                    ' collection being looped over.
                    For Each account As DataRow In STG.cdCashBox.Tables.StmKasseSK.Table.Select()
                        account.Delete()
                    Next
                End If
            End If
            ' Row 0 is the header, so reading starts at row 1.
            rowCounter = 1 'Überschrift ausgelassen
            'bei Erreichen der ersten leeren Zelle wird die Schleife verlassen
            If SelectedSoruceType = TypeImportSource.msXLS Then
                Dim ExcelWorksheet As Worksheet = DataXLS.Worksheets(0)
                ' The loop ends at the first row whose first cell is empty or only whitespace;
                ' every later row is ignored.
                Do While Not String.IsNullOrEmpty(Trim(CStr(ExcelWorksheet.Rows(rowCounter).Cells(0).Value)))
                    Dim row As DataRow = STG.cdCashBox.Tables.StmKasseSK.Table.NewRow()
                    row("Klasse") = Trim(CStr(ExcelWorksheet.Rows(rowCounter).Cells(0).Value))
                    row("Konto") = Trim(CStr(ExcelWorksheet.Rows(rowCounter).Cells(1).Value))
                    row("Bezeichnung") = Trim(ExcelWorksheet.Rows(rowCounter).Cells(2).Value.ToString)
                    ' A non-numeric VAT cell is stored as DBNull. The two yes/no flags become 0 or
                    ' -1 through GetYesNo.
                    row("MWST") = GetMwstSK(ExcelWorksheet.Rows(rowCounter).Cells(3))
                    row("aktiv") = GetYesNo(ExcelWorksheet.Rows(rowCounter).Cells(4))
                    row("keyauto") = GetYesNo(ExcelWorksheet.Rows(rowCounter).Cells(5))
                    STG.cdCashBox.Tables.StmKasseSK.Table.Rows.Add(row)
                    rowCounter += 1
                Loop
                ' After the loop, rowCounter is the index of the first empty row. For example, a
                ' header plus 3 accounts stops at 4, and subtracting 1 reports 3.
                rowCounter -= 1 'Überschrift nicht mitzählen
            ElseIf SelectedSoruceType = TypeImportSource.DRABETRODat Then
                With DataDRABETRO
                    ' After a For loop, the counter holds one past the upper bound, so rowCounter
                    ' ends equal to Rows.Count. For example, 5 rows report 5 and 0 rows report 0.
                    For rowCounter = 0 To .Rows.Count - 1
                        Dim row As DataRow = STG.cdCashBox.Tables.StmKasseSK.Table.NewRow()
                        ' Columns are matched by position, not name, so columns 1 to 4 must line
                        ' up in both tables. Column 0 is not copied.
                        For i As Integer = 1 To 4
                            row(i) = .Rows(rowCounter).Item(i)
                        Next i
                        ' Every account from a .dat file is made active with -1, the same value
                        ' GetYesNo gives for yes. keyauto is left unset.
                        row("aktiv") = -1
                        STG.cdCashBox.Tables.StmKasseSK.Table.Rows.Add(row)
                    Next rowCounter
                End With
            End If
            ' All rows are saved together. If a row throws, the changes are undone: nothing is
            ' deleted or stored, and no finish count is shown.
            STG.cdCashBox.Tables.StmKasseSK.Save()
            Me.LabelFinish.Text = "Der Datenimport ist abgeschlossen." & Chr(13) & Chr(10) & rowCounter.ToString & " Zeilen wurden importiert."
            Me.UltraTabControl1.Tabs("finish").Selected = True
            Me.LabelAction.Visible = False
            Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            ' New rows are dropped and rows marked as deleted are restored, so the table returns
            ' to its last accepted state.
            STG.cdCashBox.Tables.StmKasseSK.Table.RejectChanges()
            Windows.Forms.Cursor.Current = Cursors.Default
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes a numeric cell value through unchanged and turns anything else into DBNull.
    ''' </summary>
    Private Function GetKlasseSK(ByVal cl As WorksheetCell) As Object
        Try
            If IsNumeric(cl.Value) Then
                Return cl.Value
            Else
                Return DBNull.Value
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, vbOKOnly, "Kontenklasse importieren")
            Return DBNull.Value
        End Try
    End Function

    ''' <summary>
    ''' A numeric cell becomes a Double, for example 19 gives 19.0. Text such as "19%" is not
    ''' numeric and gives DBNull, which is why the instructions ask for values without the % sign.
    ''' </summary>
    Private Function GetMwstSK(ByVal cl As WorksheetCell) As Object
        Try
            If IsNumeric(cl.Value) Then
                Return CDbl(cl.Value)
            Else
                Return DBNull.Value
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, vbOKOnly, "MWST importieren")
            Return DBNull.Value
        End Try
    End Function

    Private Function GetYesNo(ByVal cl As WorksheetCell) As Integer
        Try
            ' Only "nein", in any letter case, gives 0. Every other value gives -1. An empty cell
            ' has no value and also gives 0.
            If cl.Value Is Nothing Then Return 0
            If cl.Value.ToString.ToLower = "nein" Then Return 0
            Return -1
        Catch ex As Exception
            msgDRABETRO(ex.Message, vbOKOnly, "MWST importieren")
            Return 0
        End Try
    End Function
#End Region

#Region "Allg Format"
    ''' <summary>
    ''' UserInfo longer than 45 characters is cut to its first 45 followed by "...". The replace
    ''' option and both warning labels are shown only when accounts already exist. Selecting the
    ''' import tab raises SelectedTabChanged, which sets the caption to "Importieren", so the next
    ''' cmdOpen click runs ImportSK.
    ''' </summary>
    Private Sub ShowImportTab(ByVal UserInfo As String, ByVal ExistingRows As Long)
        Try
            If UserInfo.Length > 45 Then
                Me.LabelPreview.Text = ReadyString & " Der Import beginnt mit:" & Chr(13) & Chr(10) & UserInfo.Substring(0, 45) & "..."
            Else
                If UserInfo = "" Then
                    Me.LabelPreview.Text = ReadyString
                Else
                    Me.LabelPreview.Text = ReadyString & " Der Import beginnt mit:" & Chr(13) & Chr(10) & UserInfo
                End If

            End If
            Me.UltraOptionResetData.Visible = (ExistingRows > 0)
            Me.LabelINFO.Visible = (ExistingRows > 0)
            Me.LabelWarning.Visible = (ExistingRows > 0)
            Me.UltraTabControl1.Tabs("import").Selected = True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the preview and toggles only the replace option; LabelINFO and LabelWarning keep
    ''' their current visibility.
    ''' </summary>
    Private Sub ShowImportTab(ByVal ExistingRows As Long)
        Try
            Me.LabelPreview.Text = ""
            Me.UltraOptionResetData.Visible = (ExistingRows > 0)
            Me.UltraTabControl1.Tabs("import").Selected = True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub dlgImportData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing from the finish tab returns OK so the caller can tell an import ran. Closing
            ' from any other tab leaves DialogResult unchanged.
            If Me.UltraTabControl1.SelectedTab.Key = "finish" Then DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub dlgImportData_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            ShowMyHelp()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub dlgImportData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetInfoSK()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' These captions must match the strings that cmdOpen_Click compares against.
    ''' </summary>
    Private Sub UltraCheckUseInternal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraCheckUseInternal.CheckedChanged
        Try
            If Me.UltraCheckUseInternal.Checked Then
                Me.cmdOpen.Text = "Weiter"
            Else
                Me.cmdOpen.Text = "Datenquelle"
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        Try
            ' The button's action comes from its caption. Any caption other than these three,
            ' which in practice is "Importieren" on the import tab, starts ImportSK.
            If Me.cmdOpen.Text = "Datenquelle" Or Me.cmdOpen.Text = "Weiter" Then
                OpenSourceSK()
            ElseIf Me.cmdOpen.Text = "Beenden" Then
                Me.Close()
            Else
                ImportSK()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Try
            With Me.UltraTabControl1
                If Not IsNothing(.SelectedTab) Then
                    ' The close button is hidden on the finish tab, where cmdOpen reads "Beenden"
                    ' and closes the dialog instead.
                    Me.cmdClose.Visible = (.SelectedTab.Key <> "finish")
                    If .SelectedTab.Key = "start" Then
                        If Me.UltraCheckUseInternal.Checked Then
                            Me.cmdOpen.Text = "Weiter"
                        Else
                            Me.cmdOpen.Text = "Datenquelle"
                        End If
                    ElseIf .SelectedTab.Key = "import" Then
                        Me.cmdOpen.Text = "Importieren"
                    ElseIf .SelectedTab.Key = "finish" Then
                        Me.cmdOpen.Text = "Beenden"
                    End If
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region

#Region "Enumerations"
    ''' <summary>
    ''' The field SelectedSoruceType starts at 0, which matches no member, until one of the Open
    ''' methods sets it.
    ''' </summary>
    Private Enum TypeImportSource
        DRABETRODat = 1
        msXLS = 2
        msTXT = 3
    End Enum
#End Region

End Class
