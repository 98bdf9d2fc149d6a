Imports System.Windows.Forms
Imports dranovo

''' <summary>The master-data window as the start menu opens it (Kasse.OpenMasterData), on the stand-in SQL Server.</summary>
Public Class MasterDataTests

    ''' <summary>Opens the main window and the master-data window on the table of Key, as the start menu does.</summary>
    Private Shared Function OpenMasterData(ByVal Key As String) As Infragistics.Win.UltraWinGrid.UltraGrid
        ' Drives the master-data window as a user does, on a ProgramDatabase, and checks each edit
        ' twice: in the tables, read back through STG.cdCashBox, and in the main window's combos
        ' and grids. Each test opens a Kasse main window, lets it load with DoEvents, and then
        ' opens a table by key. Helpers add rows through the band's AddNew, type into the
        ' DataGridView inside the grid, click tools by name and fill modal dialogs through
        ' MessageBoxAnswerer. STG.MainForm and STG.MasterData are shared between calls, so each
        ' test ends by closing both, and STG.MasterData must be Nothing after its window closes.
        STG.MainForm = New Kasse
        STG.MainForm.Show()
        Application.DoEvents()
        STG.MainForm.OpenMasterData(Key)
        Return STG.MasterData.UltraGrid1
    End Function

    ''' <summary>Enters a new row in the grid as the user does: the cells, then leaving the row.</summary>
    Private Shared Sub AddRow(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal ParamArray Cells As Object())
        ' Cells holds key and value pairs: ('Konto', '4930', 'aktiv', True) sets two cells, so the
        ' array must have an even length.
        Dim row = grid.DisplayLayout.Bands(0).AddNew()
        For i As Integer = 0 To Cells.Length - 1 Step 2
            row.Cells(CStr(Cells(i))).Value = Cells(i + 1)
        Next
        ' Update ends the row edit as leaving the row does; callers read the database right after
        ' this.
        row.Update()
    End Sub

    Private Shared Function Stored(ByVal sql As String) As Object
        ' A scalar query on the program database, so asserts see what was saved rather than what
        ' the grid shows.
        Return STG.cdCashBox.getExecuteVal(sql)
    End Function

    Private Shared Sub CloseAll()
        STG.MasterData.Close()
        ' Closing the window must clear STG.MasterData, so the next OpenMasterData builds a new
        ' window.
        Assert.Null(STG.MasterData)
        STG.MainForm.Close()
    End Sub

    ''' <summary>Imports the built-in SKR chart through the Import tool; Replace picks the dialog's replace option.</summary>
    Private Shared Sub ImportSkr(ByVal Replace As Boolean)
        ' The handler is set up before the Import click opens the modal dialog; OnDialog's timer
        ' then fires inside the dialog's message loop and fills it.
        MessageBoxAnswerer.OnDialog(Of dlgImportData)(Sub(d)
                                                          d.UltraCheckUseInternal.Checked = True
                                                          MessageBoxAnswerer.Click(d.cmdOpen)
                                                          ' After the first cmdOpen, the replace option is
                                                          ' shown only when StmKasseSK already has rows.
                                                          Assert.True(d.UltraOptionResetData.Visible = (STG.cdCashBox.Tables.StmKasseSK.Table.Rows.Count > 0))
                                                          ' The option is set before the second cmdOpen, so it
                                                          ' applies to the import that follows.
                                                          d.UltraOptionResetData.Value = Replace
                                                          MessageBoxAnswerer.Click(d.cmdOpen)
                                                          MessageBoxAnswerer.Click(d.cmdOpen)
                                                      End Sub)
        MessageBoxAnswerer.ClickTool(STG.MasterData, "Import")
    End Sub

    <Fact>
    Public Sub AccountsAddedChangedAndDeletedShowInTheBookingCombo()
        Using db As New ProgramDatabase
            STG.MainForm = New Kasse
            STG.MainForm.Show()
            Application.DoEvents()
            STG.MainForm.OpenMasterData("SK")
            Dim grid = STG.MasterData.UltraGrid1
            ' Two accounts are added so that deleting one later leaves a count of 1 that can be
            ' checked.
            For Each konto In {"4910", "4930"}
                Dim row = grid.DisplayLayout.Bands(0).AddNew()
                row.Cells("Klasse").Value = "4"
                row.Cells("Konto").Value = konto
                row.Cells("Bezeichnung").Value = "Konto " & konto
                row.Cells("aktiv").Value = True
                row.Update()
            Next
            Assert.Equal(2, CInt(STG.cdCashBox.getExecuteVal("select count(*) from StmKasseSK")))
            ' The DataView behind MainForm.SK already counts both new rows, without the main
            ' window being reopened.
            Assert.Equal(2, CType(STG.MainForm.SK.DataSource, DataView).Count)

            IGGrid.GridFunctions.FindRow(grid, "Konto", "4930", True, True)
            grid.ActiveRow.Cells("Bezeichnung").Value = "Bürobedarf"
            grid.ActiveRow.Update()
            Assert.Equal("Bürobedarf", STG.cdCashBox.getExecuteString("select Bezeichnung from StmKasseSK where Konto='4930'"))
            ' aktiv was stored as True, and the grid shows it as the text 'Ja'.
            Assert.Equal("Ja", grid.ActiveRow.Cells("aktiv").Text)

            IGGrid.GridFunctions.FindRow(grid, "Konto", "4910", True, True)
            grid.ActiveRow.Selected = True
            ' The delete asks through a message box; with Answer set to Yes the row is removed.
            db.Answerer.Answer = DialogResult.Yes
            MessageBoxAnswerer.ClickTool(STG.MasterData, "Löschen")
            Assert.Equal(1, CInt(STG.cdCashBox.getExecuteVal("select count(*) from StmKasseSK")))
            Assert.Equal(1, CType(STG.MainForm.SK.DataSource, DataView).Count)
            STG.MasterData.Close()
            Assert.Null(STG.MasterData)
            STG.MainForm.Close()
        End Using
    End Sub

    ''' <summary>Enters a cell of the active row as the user does: types the text, or picks it from the cell's drop-down.</summary>
    Private Shared Sub EnterCell(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal Key As String, ByVal Text As String, Optional ByVal Pick As Boolean = False)
        ' The edit goes through the DataGridView inside the UltraGrid, so the cell's own editor
        ' turns the text into a stored value.
        Dim view = grid.Controls.OfType(Of DataGridView).First
        view.CurrentCell = view.CurrentRow.Cells(Key)
        view.BeginEdit(True)
        Dim combo = TryCast(view.EditingControl, ComboBox)
        ' With Pick, Text must equal an item exactly, e.g. '4910 Porto'; otherwise IndexOf gives
        ' -1 and nothing is selected.
        If Pick Then combo.SelectedIndex = combo.Items.IndexOf(Text) Else view.EditingControl.Text = Text
        ' EndEdit returns False when the cell rejects the value, and the test then fails at this
        ' point.
        Assert.True(view.EndEdit())
    End Sub

    ''' <summary>"Aktiv" typed as its shown text "Ja", and a booking template's account and cost centre picked from
    ''' their drop-downs, store the values behind the texts.</summary>
    <Fact>
    Public Sub DropDownCellsStoreTheValueOfTheTypedOrPickedText()
        Using db As New ProgramDatabase
            ' A cost centre is added first, so that the template's KS drop-down offers '100 Laden'
            ' to pick.
            AddRow(OpenMasterData("CC"), "Nummer", "100", "Bezeichnung", "Laden")
            STG.MainForm.OpenMasterData("SK")
            Dim grid = STG.MasterData.UltraGrid1
            MessageBoxAnswerer.ClickTool(STG.MasterData, "Neu")
            EnterCell(grid, "Konto", "4910")
            EnterCell(grid, "Bezeichnung", "Porto")
            ' The text 'Ja' must store a true value; the count with aktiv<>0 checks this.
            EnterCell(grid, "aktiv", "Ja")
            grid.ActiveRow.Update()
            Assert.Equal(1, CInt(Stored("select count(*) from StmKasseSK where aktiv<>0")))
            Assert.Equal(1, CType(STG.MainForm.SK.DataSource, DataView).Count)
            STG.MainForm.OpenMasterData("TMPLB")
            grid = STG.MasterData.UltraGrid1
            MessageBoxAnswerer.ClickTool(STG.MasterData, "Neu")
            EnterCell(grid, "Buchungstext", "Briefmarken")
            ' Konto is picked by its shown text; the assert below compares what is stored with
            ' StmKasseSK.ID.
            EnterCell(grid, "Konto", "4910 Porto", True)
            EnterCell(grid, "KS", "100 Laden", True)
            grid.ActiveRow.Update()
            Assert.Equal(Stored("select ID from StmKasseSK"), Stored("select Konto from TemplateKasse"))
            ' KS keeps the number '100', not the shown text '100 Laden'.
            Assert.Equal("100", STG.cdCashBox.getExecuteString("select KS from TemplateKasse"))
            Assert.Equal("4910 Porto", grid.ActiveRow.Cells("Konto").Text)
            ' No message box came up during the whole sequence.
            Assert.Empty(db.Answerer.Messages)
            CloseAll()
        End Using
    End Sub

    ''' <summary>An account set to Aktiv "Nein" is not in the Konto lists of the new-booking pane and the row editor,
    ''' also after a new start.</summary>
    <Fact>
    Public Sub InactiveAccountIsNotInTheAccountLists()
        Using db As New ProgramDatabase
            Dim grid = OpenMasterData("SK")
            AddRow(grid, "Klasse", "4", "Konto", "4930", "Bezeichnung", "Papier", "aktiv", True)
            AddRow(grid, "Klasse", "8", "Konto", "8400", "Bezeichnung", "Erloese", "aktiv", True)
            IGGrid.GridFunctions.FindRow(grid, "Konto", "8400", True, True)
            ' 'Nein' switches only 8400 off, so both main-window lists below must hold just 4930.
            EnterCell(grid, "aktiv", "Nein")
            grid.ActiveRow.Update()
            ' Reads the Konto value of each DataRowView in the combo's items, in list order.
            Dim Accounts = Function(combo As Infragistics.Win.UltraWinGrid.UltraCombo) combo.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Konto"))).ToArray
            Assert.Equal({"4930"}, Accounts(STG.MainForm.SK))
            Assert.Equal({"4930"}, Accounts(STG.MainForm.EditSK))
            CloseAll()
            ' A new Kasse loads its lists again from the database, so 8400 staying hidden shows
            ' that the inactive state was stored.
            STG.MainForm = New Kasse
            STG.MainForm.Show()
            Application.DoEvents()
            Assert.Equal({"4930"}, Accounts(STG.MainForm.SK))
            STG.MainForm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CostCentresAddedChangedAndDeletedShowInTheCostCentreCombo()
        Using db As New ProgramDatabase
            Dim grid = OpenMasterData("CC")
            AddRow(grid, "Nummer", "100", "Bezeichnung", "Laden")
            AddRow(grid, "Nummer", "200", "Bezeichnung", "Lager")
            IGGrid.GridFunctions.FindRow(grid, "Nummer", "200", True, True)
            grid.ActiveRow.Cells("Bezeichnung").Value = "Werkstatt"
            grid.ActiveRow.Update()
            ' The renamed cost centre is read back by its Nummer from table KS.
            Assert.Equal("Werkstatt", STG.cdCashBox.getExecuteString("select Bezeichnung from KS where Nummer='200'"))
            IGGrid.GridFunctions.FindRow(grid, "Nummer", "100", True, True)
            grid.ActiveRow.Selected = True
            db.Answerer.Answer = DialogResult.Yes
            MessageBoxAnswerer.ClickTool(STG.MasterData, "Löschen")
            Assert.Equal(1, CInt(Stored("select count(*) from KS")))
            ' The combo's DataView follows the table: after 100 is deleted, only 200 is left.
            Dim combo = CType(STG.MainForm.CostCenter.DataSource, DataView)
            Assert.Equal({"200"}, combo.Cast(Of DataRowView).Select(Function(r) CStr(r("Nummer"))).ToArray)
            CloseAll()
        End Using
    End Sub

    <Fact>
    Public Sub SkrImportAddsTheBuiltInChartAndShowsItsActiveAccounts()
        Using db As New ProgramDatabase
            Dim grid = OpenMasterData("SK")
            ' ImportSkr(True) with no accounts yet; the replace option is then hidden, as the
            ' check inside ImportSkr asserts.
            ImportSkr(True)
            Dim count As Integer = CInt(Stored("select count(*) from StmKasseSK"))
            Assert.True(count > 1)
            Assert.Equal(count, grid.Rows.Count)
            ' The grid shows every imported row, but the main combo is compared only with the
            ' count of rows where aktiv<>0.
            Assert.Equal(CInt(Stored("select count(*) from StmKasseSK where aktiv<>0")), CType(STG.MainForm.SK.DataSource, DataView).Count)
            Assert.Empty(db.Answerer.Messages)
            CloseAll()
        End Using
    End Sub

    ''' <summary>The code checks no account number for uniqueness: a second account with a number is stored
    ''' beside the first. Only the import's replace option, offered once accounts exist, clears them.</summary>
    <Fact>
    Public Sub ExistingAccountNumberIsStoredAgainUntilAnImportReplacesTheAccounts()
        Using db As New ProgramDatabase
            Dim grid = OpenMasterData("SK")
            ImportSkr(True)
            Dim count As Integer = CInt(Stored("select count(*) from StmKasseSK"))
            ' min(Konto) gives a number that is surely in the imported chart, so the row added
            ' next is a second account with the same number.
            Dim konto As String = STG.cdCashBox.getExecuteString("select min(Konto) from StmKasseSK")
            AddRow(grid, "Klasse", "9", "Konto", konto, "Bezeichnung", "Doppelt", "aktiv", True)
            Assert.Equal(2, CInt(Stored("select count(*) from StmKasseSK where Konto='" & konto & "'")))
            ImportSkr(False)
            ' Worked count: after the first import there are count + 1 rows with the added
            ' account; importing without replace adds the chart again, giving 2 * count + 1.
            Assert.Equal(2 * count + 1, CInt(Stored("select count(*) from StmKasseSK")))
            ImportSkr(True)
            ' Replacing removes every account, the added one included, and leaves exactly the
            ' chart's count.
            Assert.Equal(count, CInt(Stored("select count(*) from StmKasseSK")))
            Assert.Equal(count, grid.Rows.Count)

            ' A sheet whose second account has no description stops the replacing import at that row: the
            ' accounts that were there stay, and none of the sheet's is stored.
            Dim book As New Infragistics.Documents.Excel.Workbook
            Dim sheet = book.Worksheets.Add("Konten")
            ' Each triple is row, column and value; row 2 gets Klasse and Konto but no
            ' Bezeichnung.
            For Each c In {({0, 0, "Klasse"}), ({0, 1, "Konto"}), ({0, 2, "Bezeichnung"}), ({1, 0, "4"}), ({1, 1, "4711"}), ({1, 2, "Porto"}), ({2, 0, "4"}), ({2, 1, "4712"})}
                sheet.Rows(CInt(c(0))).Cells(CInt(c(1))).Value = c(2)
            Next
            Dim file As String = Path.Combine(db.DataDirectory, "konten.xls")
            book.Save(file)
            MessageBoxAnswerer.OnDialog(Of dlgImportData)(Sub(d)
                                                              ' FileName is set before cmdOpen, so the answerer
                                                              ' types this path into the file dialog that opens
                                                              ' and confirms it.
                                                              db.Answerer.FileName = file
                                                              MessageBoxAnswerer.Click(d.cmdOpen)
                                                              d.UltraOptionResetData.Value = True
                                                              MessageBoxAnswerer.Click(d.cmdOpen)
                                                              ' Closing the dialog ends its modal loop, so the
                                                              ' Import click below returns.
                                                              d.Close()
                                                          End Sub)
            MessageBoxAnswerer.ClickTool(STG.MasterData, "Import")
            Assert.Equal(count, CInt(Stored("select count(*) from StmKasseSK")))
            ' No row for 4711 and an unchanged count show that none of the sheet was kept and the
            ' old accounts survived.
            Assert.Equal(0, CInt(Stored("select count(*) from StmKasseSK where Konto='4711'")))
            Assert.Equal(count, grid.Rows.Count)
            CloseAll()
        End Using
    End Sub

    ''' <summary>A DRABETRO .dat file (a table of accounts written by BinaryHandler) chosen in the import's file dialog.</summary>
    <Fact>
    Public Sub DatFileImportAddsItsAccounts()
        Using db As New ProgramDatabase
            Dim accounts As New DataTable("StmKasseSK")
            ' The table is named StmKasseSK and carries its column names; MWST is a Double, so the
            ' 19.0 check below reads a number.
            accounts.Columns.Add("ID", GetType(Long))
            For Each c As String In {"Klasse", "Konto", "Bezeichnung"}
                accounts.Columns.Add(c, GetType(String))
            Next
            accounts.Columns.Add("MWST", GetType(Double))
            accounts.Rows.Add(1, "4", "4910", "Porto", 0.0)
            accounts.Rows.Add(2, "4", "4930", "Bürobedarf", 19.0)
            Dim file As String = Path.Combine(db.DataDirectory, "konten.dat")
            Dim bh As New DRABETRO.FTPManager.BinaryHandler
            ' BinaryObjectToByte turns the DataTable into bytes and BinaryFileFromByte writes them
            ' to the .dat file.
            bh.BinaryFileFromByte(file, bh.BinaryObjectToByte(accounts), True)

            Dim grid = OpenMasterData("SK")
            MessageBoxAnswerer.OnDialog(Of dlgImportData)(Sub(d)
                                                              db.Answerer.FileName = file
                                                              ' Three cmdOpen clicks go through the dialog; if it
                                                              ' is still open after them it is closed, so the
                                                              ' Import click returns.
                                                              For i As Integer = 1 To 3
                                                                  MessageBoxAnswerer.Click(d.cmdOpen)
                                                              Next
                                                              If d.Visible Then d.Close()
                                                          End Sub)
            MessageBoxAnswerer.ClickTool(STG.MasterData, "Import")
            ' The failure text joins every message box text the answerer caught, so a failed
            ' import shows why.
            Assert.True(2 = CInt(Stored("select count(*) from StmKasseSK")), "MSGS:" & String.Join("|", db.Answerer.Messages))
            ' The MWST value comes over from the .dat file for the matching account.
            Assert.Equal(19.0, CDbl(Stored("select MWST from StmKasseSK where Bezeichnung='Bürobedarf' and Konto='4930'")))
            Assert.Equal(2, grid.Rows.Count)
            CloseAll()
        End Using
    End Sub

    <Fact>
    Public Sub DatevTaxKeysAddedAreTheKeysOfTheExport()
        Using db As New ProgramDatabase
            Dim grid = OpenMasterData("USS")
            ' Two keys: 19 percent gives u '3', and 7 percent gives u '8'.
            AddRow(grid, "k", 0, "mwst", 19.0, "u", "3")
            AddRow(grid, "k", 1, "mwst", 7.0, "u", "8")
            Assert.Equal(2, CInt(Stored("select count(*) from datevuss")))
            Dim keys = STG.cdCashBox.Tables.DatevTaxKey
            ' GetTaxKey(119, 0, 19) finds '3' and GetTaxKey(0, 10.7, 7) finds '8'; GetTaxKey(0,
            ' 10.7, 19) gives '', so the first two arguments, not only the rate, decide the key.
            Assert.Equal({"3", "8", ""}, {keys.GetTaxKey(119, 0, 19), keys.GetTaxKey(0, 10.7, 7), keys.GetTaxKey(0, 10.7, 19)})
            CloseAll()
        End Using
    End Sub

    <Fact>
    Public Sub BookingTemplateChangedIsStoredAndFillsTheNewBooking()
        Using db As New ProgramDatabase
            ' The templates are inserted straight into the table, so the grid must load them when
            ' the window opens.
            STG.cdCashBox.executeCommand("insert into TemplateKasse (Buchungstext, Einnahme, Ausgabe, MWST, mcode) values ('Miete', 0, 500, 0, 'MI')")
            STG.cdCashBox.executeCommand("insert into TemplateKasse (Buchungstext, Einnahme, Ausgabe, MWST, mcode) values ('Porto', 0, 5, 0, 'PO')")
            Dim grid = OpenMasterData("TMPLB")
            Assert.Equal(2, grid.Rows.Count)
            IGGrid.GridFunctions.FindRow(grid, "mcode", "MI", True, True)
            grid.ActiveRow.Cells("Buchungstext").Value = "Miete Büro"
            grid.ActiveRow.Cells("Ausgabe").Value = 550.0
            grid.ActiveRow.Update()
            Assert.Equal(550.0, CDbl(Stored("select Ausgabe from TemplateKasse where mcode='MI'")))
            Dim main As Kasse = STG.MainForm
            main.ComboMatchTMPLB.Text = "MI"
            ' Typing the mcode and pressing Enter must fill the new booking from the template,
            ' with the values just edited.
            MessageBoxAnswerer.PressKey(main.ComboMatchTMPLB, Keys.Enter)
            ' CStr(550.0) is '550', which is what the Ausgabe value must turn into.
            Assert.Equal({"Miete Büro", "550"}, {main.Buchungstext.Text, CStr(main.Ausgabe.Value)})
            CloseAll()
        End Using
    End Sub

    ''' <summary>A new receipt template made in the template editor with two fields, then chosen in the main
    ''' window's template popup to print a booking.</summary>
    <Fact>
    Public Sub NewReceiptTemplateWithTwoFieldsPrintsABooking()
        Using db As New ProgramDatabase
            Dim grid = OpenMasterData("TMPL")
            Dim main As Kasse = STG.MainForm
            main.Buchungstext.Text = "Verkauf"
            main.Einnahme.Value = 119.0
            main.MWST.Value = 19.0
            ' A booking of 119 with 19 MWST is added first, so the main grid has a row for the
            ' receipt to print.
            main.cmdAdd.PerformClick()
            AddRow(grid, "TP", 1, "Bezeichnung", "Quittung kurz")
            IGGrid.GridFunctions.FindRow(grid, "Bezeichnung", "Quittung kurz", True, True)
            MessageBoxAnswerer.ClickTool(STG.MasterData, "Bearbeiten")
            Dim editor As frmTextEditor = Application.OpenForms.OfType(Of frmTextEditor).Last
            ' Clicks the editor's field buttons whose Tag is 'Listing' and then 'ID', so the
            ' template gets two fields in that order.
            For Each key In {"Listing", "ID"}
                MessageBoxAnswerer.Click(MessageBoxAnswerer.AllControls(editor.PanelTMPL2).Single(Function(b) key.Equals(b.Tag)))
            Next
            MessageBoxAnswerer.ClickTool(editor, "Save")
            editor.Close()
            ' Saving puts the template text into StmTemplates.TValue for that Bezeichnung.
            Assert.NotNull(Stored("select TValue from StmTemplates where Bezeichnung='Quittung kurz'"))

            ' Switching to the receipt tab reloads its template list, as opening the popup does.
            main.UltraTabControlTMPL.Tabs(1).Selected = True
            main.UltraTabControlTMPL.Tabs(0).Selected = True
            ' The new template is made active in the popup's grid, and the Verkauf booking in the
            ' main grid, before printing.
            main.GridTMPL.ActiveRow = main.GridTMPL.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells("Bezeichnung").Text = "Quittung kurz")
            IGGrid.GridFunctions.FindRow(main.UltraGrid1, "Buchungstext", "Verkauf", True, True)
            EditorTools.Click(main.cmdPrintSelectTmplD)
            Dim receipt As frmTextEditor = Application.OpenForms.OfType(Of frmTextEditor).Last
            Assert.NotSame(editor, receipt)
            Dim fields = receipt.TextControl1.TextFields.Cast(Of TXTextControl.TextField).ToList
            Assert.Equal({"Listing", "ID"}, fields.Select(Function(f) f.Name).ToArray)
            ' Listing shows 119,00 with a decimal comma, and ID shows the booking's Beleg value.
            Assert.Equal({"119,00", CStr(main.UltraGrid1.ActiveRow.Cells("Beleg").Value)}, fields.Select(Function(f) f.Text).ToArray)
            ' The printed output must contain the amount as well.
            Assert.Contains("119,00", EditorTools.Print(receipt))
            Assert.Empty(db.Answerer.Messages)
            STG.MasterData.Close()
            EditorTools.CloseMain()
        End Using
    End Sub

    <Fact>
    Public Sub GridLayoutOfEachTableAndWindowSizeAreKept()
        Using db As New ProgramDatabase
            Dim grid = OpenMasterData("SK")
            ' Hiding a column in the SK layout must not change the CC layout, and it must come
            ' back when SK is opened again.
            grid.DisplayLayout.Bands(0).Columns("Klasse").Hidden = True
            STG.MasterData.Size = New Size(700, 500)
            STG.MainForm.OpenMasterData("CC")
            ' Bezeichnung is still shown in CC, so each table keeps its own layout.
            Assert.False(STG.MasterData.UltraGrid1.DisplayLayout.Bands(0).Columns("Bezeichnung").Hidden)
            STG.MasterData.Close()
            STG.MainForm.OpenMasterData("SK")
            Assert.True(STG.MasterData.UltraGrid1.DisplayLayout.Bands(0).Columns("Klasse").Hidden)
            ' The size set while SK was open comes back, although another table was shown in
            ' between.
            Assert.Equal(New Size(700, 500), STG.MasterData.Size)
            CloseAll()
        End Using
    End Sub

    ''' <summary>Types into the current cell and presses a key as Mono delivers it to the cell's editor: first as a
    ''' dialog key, then to the editor itself, which hands it on to the grid.</summary>
    Private Shared Sub TypeAndPress(ByVal view As DataGridView, ByVal Text As String, ByVal Key As Keys)
        view.BeginEdit(True)
        view.EditingControl.Text = Text
        ' &H100 is the Windows key-down message, with the key code as wParam.
        Dim m As Message = Message.Create(view.EditingControl.Handle, &H100, New IntPtr(Key), IntPtr.Zero)
        ' Keys that preprocessing does not consume, which dialog keys such as Tab may be, are sent
        ' to the editor's protected WndProc through reflection.
        If view.EditingControl.PreProcessControlMessage(m) <> PreProcessControlState.MessageProcessed Then
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(view.EditingControl, {m})
        End If
        ' DoEvents lets the grid's handlers run, so the save is done before the next assert reads
        ' the database.
        Application.DoEvents()
    End Sub

    ''' <summary>An account changed in three cells with Tab and left by the Up key, then another left by Down, is stored
    ''' (the handler saves and binds the table anew while the grid moves on; Tab stays in the row).</summary>
    <Fact>
    Public Sub AccountChangedAndLeftByKeyIsStored()
        Using db As New ProgramDatabase
            Dim grid = OpenMasterData("SK")
            AddRow(grid, "Klasse", "4", "Konto", "4930", "Bezeichnung", "Papier", "MWST", 19.0)
            AddRow(grid, "Klasse", "8", "Konto", "8400", "Bezeichnung", "Erloese", "MWST", 19.0)
            Dim view = grid.Controls.OfType(Of DataGridView).First
            IGGrid.GridFunctions.FindRow(grid, "Konto", "8400", True, True)
            view.CurrentCell = view.CurrentRow.Cells("Konto")
            ' Tab moves from Konto to Bezeichnung and then to MWST within the row.
            TypeAndPress(view, "8401", Keys.Tab)
            TypeAndPress(view, "Erloese2", Keys.Tab)
            ' Up leaves the row, and that stores all three edits at once.
            TypeAndPress(view, "7", Keys.Up)
            ' MWST 7.0 found together with the new Konto and Bezeichnung shows that one save kept
            ' all three edits.
            Assert.Equal(7.0, CDbl(Stored("select MWST from StmKasseSK where Konto='8401' and Bezeichnung='Erloese2'")))
            IGGrid.GridFunctions.FindRow(grid, "Konto", "4930", True, True)
            view.CurrentCell = view.CurrentRow.Cells("Bezeichnung")
            ' Down leaves the row in the other direction, and the changed Bezeichnung is stored
            ' too.
            TypeAndPress(view, "Papier2", Keys.Down)
            Assert.Equal("Papier2", STG.cdCashBox.getExecuteString("select Bezeichnung from StmKasseSK where Konto='4930'"))
            CloseAll()
        End Using
    End Sub

End Class
