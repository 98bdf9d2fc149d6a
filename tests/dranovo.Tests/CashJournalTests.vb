Imports System.Windows.Forms
Imports dranovo
Imports NPOI.HSSF.UserModel

''' <summary>The main window Kasse as the program opens it, on the stand-in SQL Server.</summary>
Public Class CashJournalTests

    ''' <summary>Opens the main window as STG.Main does once the licence check has passed.</summary>
    Private Shared Function OpenMain() As Kasse
        ' STG.MainForm is assigned before Show so that code run while the window loads already
        ' finds it in the global. DoEvents then runs the messages that Show queued, so the grid
        ' and the totals are filled before the caller asserts.
        STG.MainForm = New Kasse
        STG.MainForm.Show()
        Application.DoEvents()
        Return STG.MainForm
    End Function

    ''' <summary>Runs Fill on the next dialog of the program that opens modally on this thread.</summary>
    Private Shared Sub OnNextDialog(ByVal Fill As Action(Of Form))
        ' A WinForms timer ticks on the UI thread, and ShowDialog runs its own message loop, so
        ' Tick still fires while a program dialog blocks the test. Callers must arm this before
        ' the action that opens the dialog, because that action does not return until the dialog
        ' closes.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' Takes the first modal, visible form that
                               ' MessageBoxAnswerer.IsSystemDialog does not flag. While no such
                               ' form exists, the tick returns early and polling goes on every 50
                               ' ms.
                               Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not MessageBoxAnswerer.IsSystemDialog(x))
                               If f Is Nothing Then Exit Sub
                               ' The timer is disposed before Fill runs. Fill usually closes the
                               ' dialog, and a second modal form it opens would otherwise be
                               ' picked up by the same timer.
                               t.Dispose()
                               Fill(f)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' The next program dialog must be a dlgInput: its text box gets Text, and then its OK button
    ''' is clicked.
    ''' </summary>
    Private Shared Sub AnswerInput(ByVal Text As String)
        OnNextDialog(Sub(f)
                         CType(f, dlgInput).UltraTextEditor1.Text = Text
                         MessageBoxAnswerer.Click(CType(f, dlgInput).cmdOK)
                     End Sub)
    End Sub

    ''' <summary>
    ''' Returns the label texts in argument order, so each expected array reads like the label row
    ''' (opening, in, out, net, closing). The texts use the German format: comma for decimals, dot
    ''' for thousands, as in "1.238,00".
    ''' </summary>
    Private Shared Function Totals(ByVal ParamArray labels As Control()) As String()
        Return labels.Select(Function(l) l.Text).ToArray
    End Function

    ''' <summary>
    ''' Reads one scalar through the program's current cash-box data object, so the query uses the
    ''' same connection as the window.
    ''' </summary>
    Private Shared Function Stored(ByVal sql As String) As Object
        Return STG.cdCashBox.getExecuteVal(sql)
    End Function

    ''' <summary>
    ''' Two bookings fall in different months. Only today's one appears, because the window opens on
    ''' the current month, whose start is 1st of this month.
    ''' </summary>
    <Fact>
    Public Sub StartShowsCashBoxOneAtTheCurrentMonthAndKeepsTheWindowSize()
        Using db As New ProgramDatabase
            ProgramDatabase.Book(Today, 100, 0)
            ProgramDatabase.Book(Today.AddMonths(-1), 7, 0)
            STG.LogForm = New dlgLogin
            STG.LogForm.Show()
            Dim main As Kasse = OpenMain()
            ' Opening the main window clears the login form global. It also registers one user
            ' login, which Close removes again (1, then 0).
            Assert.Null(STG.LogForm)
            Assert.Equal(1, main.UltraGrid1.Rows.Count)
            Assert.Equal(New Date(Today.Year, Today.Month, 1), main.DrabetroDateRangeEditor1.activeDateSpan.DatumVon)
            Assert.Equal(1, STG.cdCashBox.LogInUserCount)

            ' The settings are read, changed and assigned back as a whole, so the change reaches
            ' CFG.App whether the property returns a copy or a shared object.
            Dim backup = CFG.App.DataBaseServiceMSQL
            backup.Intervall = 0
            CFG.App.DataBaseServiceMSQL = backup
            ' The state is set to Normal before Size, so 900×640 is the normal-state size that
            ' Close stores.
            main.WindowState = FormWindowState.Normal
            main.Size = New Size(900, 640)
            main.Close()
            Assert.Equal(0, STG.cdCashBox.LogInUserCount)

            ' A fresh client configuration is loaded from the data file, so the new window's size
            ' can only come from what Close wrote there, not from memory.
            CFG.Client = New CFG.clsClientConfiguration
            CFG.Client.InitializeDataDirectory()
            CFG.Client.LoadDataFile()
            Using again As New Kasse
                Assert.Equal(New Size(900, 640), again.Size)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub NewBookingPaneShowsTheDefaultTaxRateFromTheStart()
        Using db As New ProgramDatabase
            ' The rate is set before the window is built, so the assertion shows the value the
            ' window read when it opened.
            CFG.App.DefaultTaxValue = 7
            Dim main As Kasse = OpenMain()
            Assert.Equal(7.0, CDbl(main.MWST.Value))
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PeriodsShowTheirBookingsAndTotals()
        Using db As New ProgramDatabase
            ' Bookings: 5 in on 31.12.2025, 100 in on 10.01.2026, 30 out on 05.02.2026, 50 in on
            ' 05.05.2026. In February the month labels give opening 5+100=105, out 30, net −30,
            ' closing 75. The K labels cover all bookings: in 5+100+50=155, out 30, closing 125.
            ProgramDatabase.Book(#12/31/2025#, 5, 0)
            ProgramDatabase.Book(#1/10/2026#, 100, 0)
            ProgramDatabase.Book(#2/5/2026#, 0, 30)
            ProgramDatabase.Book(#5/5/2026#, 50, 0)
            Dim main As Kasse = OpenMain()
            With main.DrabetroDateRangeEditor1
                .gotoDateRange(#2/1/2026#)
                Assert.Equal(1, main.UltraGrid1.Rows.Count)
                Assert.Equal({"105,00", "0,00", "30,00", "-30,00", "75,00"}, Totals(main.MAnfang, main.MEin, main.MAus, main.MGes, main.MEnd))
                Assert.Equal({"0,00", "155,00", "30,00", "125,00", "125,00"}, Totals(main.KAnfang, main.KEin, main.KAus, main.KGes, main.KEnd))

                ' The first quarter (January to March) holds two bookings. Its opening is 5
                ' (December), in 100, out 30, net 70, closing 75.
                .DateRangeType = drabetroDateRangeEditor.TypeDateRange.Quartal
                .gotoDateRange(#3/1/2026#)
                Assert.Equal(2, main.UltraGrid1.Rows.Count)
                Assert.Equal({"5,00", "100,00", "30,00", "70,00", "75,00"}, Totals(main.MAnfang, main.MEin, main.MAus, main.MGes, main.MEnd))

                ' The year 2026 holds three bookings. Its opening is again 5, in 100+50=150, out
                ' 30, closing 125.
                .DateRangeType = drabetroDateRangeEditor.TypeDateRange.Jahr
                .gotoDateRange(#12/31/2026#)
                Assert.Equal(3, main.UltraGrid1.Rows.Count)
                Assert.Equal({"5,00", "150,00", "30,00", "120,00", "125,00"}, Totals(main.MAnfang, main.MEin, main.MAus, main.MGes, main.MEnd))

                .DateRangeType = drabetroDateRangeEditor.TypeDateRange.Monat
                ' July has no bookings. Every earlier booking feeds the opening balance of 125,
                ' the flows are zero, and the closing balance equals the opening. No message box
                ' appears during any of this navigation.
                .gotoDateRange(#7/1/2026#)
                Assert.Equal(0, main.UltraGrid1.Rows.Count)
                Assert.Equal({"125,00", "0,00", "0,00", "0,00", "125,00"}, Totals(main.MAnfang, main.MEin, main.MAus, main.MGes, main.MEnd))
                Assert.Empty(db.Answerer.Messages)
            End With
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ADayClickedInTheCalendarShowsItsPeriodAndThatDaysTotals()
        Using db As New ProgramDatabase
            ' The 5 February bookings (20 in, 30 out) give day totals of opening 100 (January),
            ' net −10, closing 90. The 7 booked on 6 February counts for February but not for that
            ' day.
            ProgramDatabase.Book(#1/10/2026#, 100, 0)
            ProgramDatabase.Book(#2/5/2026#, 20, 0)
            ProgramDatabase.Book(#2/5/2026#, 0, 30)
            ProgramDatabase.Book(#2/6/2026#, 7, 0)
            Dim main As Kasse = OpenMain()
            main.DrabetroDateRangeEditor1.gotoDateRange(#1/1/2026#)
            ' January's weeks end on Sunday 8 February: the calendar shows them once it follows the period.
            Dim day As Rectangle = main.UltraMonthViewMulti1.GetDayRectangle(#2/5/2026#)
            ' A non-empty rectangle means 5 February is on display. Only then do the click
            ' coordinates below hit that day.
            Assert.False(day.IsEmpty)
            ' OnMouseDown is protected on Control, so reflection calls it directly with a
            ' left-button press at the centre of the day's cell, in place of a real mouse message.
            GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main.UltraMonthViewMulti1,
                {New MouseEventArgs(MouseButtons.Left, 1, day.X + day.Width \ 2, day.Y + day.Height \ 2, 0)})
            Application.DoEvents()
            Assert.Equal(#2/1/2026#, main.DrabetroDateRangeEditor1.activeDateSpan.DatumVon)
            Assert.Equal(3, main.UltraGrid1.Rows.Count)
            Assert.Equal("Tag: Donnerstag, 05.02.2026", main.UltraExplorerBar1.Groups("day").Text)
            Assert.Equal({"100,00", "20,00", "30,00", "-10,00", "90,00"}, Totals(main.TAnfang, main.TEin, main.TAus, main.TGes, main.TEnd))
            Assert.Empty(db.Answerer.Messages)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SecondCashBoxShowsItsOwnBookings()
        Using db As New ProgramDatabase
            ' A second cash box is registered and its table is created. Only then is the data
            ' object recreated, so the new object starts with both boxes present.
            STG.cdCashBox.executeCommand("insert into vzcbx (Bezeichnung, ivalue) values ('Kassenbuch 2', 0)")
            STG.cdCashBox.AddCasBoxTable(2)
            ProgramDatabase.Book(Today, 1, 0)
            ProgramDatabase.Book(Today, 2, 0, CashBoxTableName(2))
            ProgramDatabase.Book(Today, 3, 0, CashBoxTableName(2))
            STG.cdCashBox = New clsDataCashBox
            Dim main As Kasse = OpenMain()
            ' Box 1 shows its single booking. Box 2 shows its two, with in 2+3=5; switching back
            ' to box 1 shows in 1 again.
            Assert.Equal(1, main.UltraGrid1.Rows.Count)
            main.SelectCashBox(2)
            Assert.Equal(2, main.UltraGrid1.Rows.Count)
            Assert.Equal("5,00", main.MEin.Text)
            main.SelectCashBox(1)
            Assert.Equal("1,00", main.MEin.Text)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SecondCashBoxOpensFromTheStartMenuAndTakesABooking()
        Using db As New ProgramDatabase
            STG.cdCashBox.executeCommand("insert into vzcbx (Bezeichnung, ivalue) values ('Kassenbuch 2', 0)")
            STG.cdCashBox.AddCasBoxTable(2)
            STG.cdCashBox = New clsDataCashBox
            Dim main As Kasse = OpenMain()
            ' The start menu popup is opened first; then the cash-box button shows the list of
            ' boxes inside UltraGridCBX.
            Dim start = MessageBoxAnswerer.OpenTool(main, "popApplication")
            MessageBoxAnswerer.Click(main.modCBX)
            ' The user clicks the second cash box in the list the popup shows.
            Dim list = main.UltraGridCBX.Controls.OfType(Of DataGridView).First(Function(v) v.Visible)
            ' Flattens all rows into cells and takes the first visible cell whose value is
            ' "Kassenbuch 2". First throws, and the test fails, if the list does not show that
            ' box.
            Dim cell = list.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).First(Function(c) c.Visible AndAlso "Kassenbuch 2".Equals(c.Value))
            Assert.True(MessageBoxAnswerer.FullyShown(list))
            ' Making that cell current is the user's pick. The selected box ID is checked only
            ' after the popup has been hidden.
            list.CurrentCell = cell
            start.HideDropDown()
            Assert.Equal(2L, STG.cdCashBox.SelectedCashBoxID)
            main.Datum.Value = Today
            main.Buchungstext.Text = "Handkasse"
            main.Einnahme.Value = 12.0
            MessageBoxAnswerer.Click(main.cmdAdd)
            ' The 12 in lands in box 2's table while the table Kasse, used by box 1, stays empty.
            Assert.Equal(1, CInt(Stored("select count(*) from " & CashBoxTableName(2))))
            Assert.Equal(0, CInt(Stored("select count(*) from Kasse")))
            Assert.Equal("12,00", main.MEin.Text)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UserPopupShowsTheLogInsAndResetsThem()
        Using db As New ProgramDatabase
            ' One login row is stored for box 1 before the window opens, and opening adds the
            ' window's own. That gives 2, and the reset takes the count to 0.
            STG.cdCashBox.executeCommand("insert into KasseUser (uname, cbx) values ('Anna', 1)")
            Dim main As Kasse = OpenMain()
            Dim users = MessageBoxAnswerer.OpenTool(main, "UserLog")
            Assert.Equal("Angemeldete Benutzer dieser Kasse: 2", main.LabelLogHelp.Text)
            Assert.True(MessageBoxAnswerer.FullyShown(main.LabelLogHelp))
            Assert.True(MessageBoxAnswerer.FullyShown(main.cmdResetLogIn))
            MessageBoxAnswerer.Click(main.cmdResetLogIn)
            Assert.Equal("Angemeldete Benutzer dieser Kasse: 0", main.LabelLogHelp.Text)
            Assert.Equal(0, STG.cdCashBox.LogInUserCount)
            users.HideDropDown()
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ColumnToolHidesAndShowsItsColumn()
        Using db As New ProgramDatabase
            ProgramDatabase.Book(Today, 1, 0)
            Dim main As Kasse = OpenMain()
            Dim konto = main.UltraGrid1.DisplayLayout.Bands(0).Columns("Konto")
            Dim tool = CType(main.UltraToolbarsManager1.Tools("Konto"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            ' The check works from whatever state the tool starts in. After each click the column
            ' is hidden exactly when the tool is unchecked, and two clicks restore the start
            ' state.
            Dim checkedBefore As Boolean = tool.Checked
            MessageBoxAnswerer.ClickTool(main, "Konto")
            Assert.NotEqual(checkedBefore, tool.Checked)
            Assert.Equal(Not tool.Checked, konto.Hidden)
            MessageBoxAnswerer.ClickTool(main, "Konto")
            Assert.Equal(checkedBefore, tool.Checked)
            Assert.Equal(Not tool.Checked, konto.Hidden)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BothExcelExportsWriteFilesThatOpenAgain()
        Using db As New ProgramDatabase
            ProgramDatabase.Book(Today, 100, 0, Text:="Einlage")
            ProgramDatabase.Book(Today, 0, 40, Text:="Porto")
            Dim main As Kasse = OpenMain()
            ' Each Excel tool is run in turn, and its file is read back. The month list must also
            ' hold 60, the balance of 100 in and 40 out.
            For Each tool As String In {"msXLS1", "xlsMonth"}
                Dim texts = Exported(db, main, tool)
                Assert.Contains("Porto", texts)
                If tool = "xlsMonth" Then Assert.Contains("60", texts)
            Next
            main.Close()
        End Using
    End Sub

    ''' <summary>Exports through the Excel tool and reads back the texts of the file's cells.</summary>
    Private Shared Function Exported(ByVal db As ProgramDatabase, ByVal main As Kasse, ByVal tool As String) As List(Of String)
        ' Each tool gets its own file under the test's data directory. The answerer is given that
        ' path before the click, and the file is then opened from that same path, so the export
        ' must write there.
        Dim file As String = Path.Combine(db.DataDirectory, tool & ".xls")
        db.Answerer.FileName = file
        MessageBoxAnswerer.ClickTool(main, tool)
        Using stream As New FileStream(file, FileMode.Open)
            Dim sheet = New HSSFWorkbook(stream).GetSheetAt(0)
            ' LastRowNum is zero-based, hence the +1. The cell texts of all rows are flattened
            ' into one list, so callers test for a text anywhere in the sheet.
            Return Enumerable.Range(0, sheet.LastRowNum + 1).SelectMany(Function(r) sheet.GetRow(r).Cells.Select(Function(c) c.ToString)).ToList
        End Using
    End Function

    ''' <summary>Bookings store the account's ID; the month list, here of cash box 2, names the account and the cost centre.</summary>
    <Fact>
    Public Sub MonthListNamesTheAccountAndTheCostCentre()
        Using db As New ProgramDatabase
            ' One account and one cost centre are stored, and cash box 2 is created. The data
            ' object is recreated afterwards so it includes box 2.
            STG.cdCashBox.executeCommand("insert into StmKasseSK (Klasse, Konto, Bezeichnung, aktiv) values ('4', '4910', 'Postgebühren', 1)")
            STG.cdCashBox.executeCommand("insert into KS (Nummer, Bezeichnung) values ('100', 'Verwaltung')")
            STG.cdCashBox.executeCommand("insert into vzcbx (Bezeichnung, ivalue) values ('Kassenbuch 2', 0)")
            STG.cdCashBox.AddCasBoxTable(2)
            STG.cdCashBox = New clsDataCashBox
            Dim main As Kasse = OpenMain()
            main.SelectCashBox(2)
            main.Datum.Value = Today
            main.Buchungstext.Text = "Briefmarken"
            main.Ausgabe.Value = 8.5
            ' The account combo is given the stored row's ID, the value a booking keeps. The
            ' export must turn that ID back into the account's name.
            main.SK.Value = CLng(Stored("select ID from StmKasseSK"))
            main.CostCenter.Value = "100"
            Assert.True(main.AddBooking())
            Dim texts = Exported(db, main, "xlsMonth")
            Assert.Contains("Postgebühren", texts)
            ' The cost centre appears as its number and name joined by a space.
            Assert.Contains("100 Verwaltung", texts)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TaxIsTheContainedPartOfTheGrossAmount()
        ' Each expected value fits gross × rate / (100 + rate): 119 × 19 / 119 = 19, and 107 × 7 /
        ' 107 = 7. A rate of 0 gives 0.
        Assert.Equal(19.0, Kasse.TaxPart(119, 19))
        Assert.Equal(7.0, Kasse.TaxPart(107, 7))
        Assert.Equal(0.0, Kasse.TaxPart(50, 0))
    End Sub

    <Fact>
    Public Sub NewBookingsAreStoredWithTheirTaxAndShownInTheTotals()
        Using db As New ProgramDatabase
            Dim main As Kasse = OpenMain()
            ' Three bookings: 119 in at 19 %, 20 out at 0 %, and 10,70 out at 7 %. The totals are
            ' in 119, out 20+10,70=30,70, and net 88,30.
            For Each b In {New With {.Text = "Verkauf", .Ein = 119.0, .Aus = 0.0, .Rate = 19.0},
                           New With {.Text = "Porto", .Ein = 0.0, .Aus = 20.0, .Rate = 0.0},
                           New With {.Text = "Papier", .Ein = 0.0, .Aus = 10.7, .Rate = 7.0}}
                main.Datum.Value = Today
                main.Buchungstext.Text = b.Text
                main.Einnahme.Value = b.Ein
                main.Ausgabe.Value = b.Aus
                main.MWST.Value = b.Rate
                MessageBoxAnswerer.Click(main.cmdAdd)
            Next
            Assert.Equal(3, main.UltraGrid1.Rows.Count)
            Assert.Equal({"119,00", "30,70", "88,30"}, Totals(main.MEin, main.MAus, main.MGes))
            ' The tax of an income is stored as UST: 119 at 19 % holds 19. The tax of an expense
            ' is stored as VST: 10,70 at 7 % holds 10,70 × 7 / 107 = 0,70. After each add the text
            ' box is cleared.
            Assert.Equal(19.0, CDbl(Stored("select UST from Kasse where Buchungstext like 'Verkauf'")))
            Assert.Equal(0.7, CDbl(Stored("select VST from Kasse where Buchungstext like 'Papier'")))
            Assert.Equal("", main.Buchungstext.Text)
            main.Close()
        End Using
    End Sub

    ''' <summary>The account and cost-centre combos choose nothing by themselves, neither when the window
    ''' binds them nor when saved settings change their lists and bind them again.</summary>
    <Fact>
    Public Sub BookingWithoutChoosingHasNoAccountAndNoCostCentre()
        Using db As New ProgramDatabase
            STG.cdCashBox.executeCommand("insert into StmKasseSK (Klasse, Konto, Bezeichnung, MWST, aktiv, keyauto) values ('4', '4930', 'Bürobedarf', 19, 1, '0')")
            STG.cdCashBox.executeCommand("insert into StmKasseSK (Klasse, Konto, Bezeichnung, MWST, aktiv, keyauto) values ('1', '1360', 'Geldtransit', 0, 1, '0')")
            STG.cdCashBox.executeCommand("insert into KS (Nummer, Bezeichnung) values ('100', 'Verwaltung')")
            STG.cdCashBox = New clsDataCashBox
            Dim main As Kasse = OpenMain()
            For Each text As String In {"Einlage", "Einlage 2"}
                main.Datum.Value = Today
                main.Buchungstext.Text = text
                main.Einnahme.Value = 500.0
                main.MWST.Value = 0.0
                MessageBoxAnswerer.Click(main.cmdAdd)
                ' No account or cost centre was picked, so both columns must be NULL in the
                ' database, not the first item of the combos.
                Assert.Equal(DBNull.Value, Stored("select Konto from Kasse where Buchungstext like '" & text & "'"))
                Assert.Equal(DBNull.Value, Stored("select KS from Kasse where Buchungstext like '" & text & "'"))
                ' The settings dialog handler is armed before the tool opens it. Its OK rebinds
                ' the combos, so the second pass checks that rebinding also picks nothing.
                MessageBoxAnswerer.OnDialog(Of dlgConfKasse)(Sub(d) d.cmdOK.PerformClick())
                MessageBoxAnswerer.ClickTool(main, "Einstellungen")
            Next
            main.Close()
        End Using
    End Sub

    ''' <summary>After a booking with the second account and cost centre chosen, the cleared combos hand out no row:
    ''' the next bookings have no account and no cost centre.</summary>
    <Fact>
    Public Sub BookingAfterOneWithTheSecondItemsChosenHasNoAccountAndNoCostCentre()
        Using db As New ProgramDatabase
            STG.cdCashBox.executeCommand("insert into StmKasseSK (Klasse, Konto, Bezeichnung, MWST, aktiv, keyauto) values ('4', '4930', 'Papier', 19, 1, '0')")
            STG.cdCashBox.executeCommand("insert into StmKasseSK (Klasse, Konto, Bezeichnung, MWST, aktiv, keyauto) values ('8', '8400', 'Erloese', 19, 1, '0')")
            STG.cdCashBox.executeCommand("insert into KS (Nummer, Bezeichnung) values ('100', 'Verwaltung')")
            STG.cdCashBox.executeCommand("insert into KS (Nummer, Bezeichnung) values ('200', 'Vertrieb')")
            STG.cdCashBox = New clsDataCashBox
            Dim main As Kasse = OpenMain()
            For Each text As String In {"eins", "zwei", "drei"}
                main.Datum.Value = Today
                main.Buchungstext.Text = text
                main.Einnahme.Value = 10.0
                ' In VB's single-line If, both statements after the colon belong to the If. So
                ' only "eins" picks index 1 in both combos; for the cost centres that is "200".
                If text = "eins" Then main.SK.SelectedIndex = 1 : main.CostCenter.SelectedIndex = 1
                MessageBoxAnswerer.Click(main.cmdAdd)
            Next
            Assert.Equal("200", CStr(Stored("select KS from Kasse where Buchungstext like 'eins'")))
            For Each text As String In {"zwei", "drei"}
                Assert.Equal(DBNull.Value, Stored("select Konto from Kasse where Buchungstext like '" & text & "'"))
                Assert.Equal(DBNull.Value, Stored("select KS from Kasse where Buchungstext like '" & text & "'"))
            Next
            main.Close()
        End Using
    End Sub

    ''' <summary>New, copied and changed bookings dated outside the shown December leave it with December's own totals.</summary>
    <Fact>
    Public Sub BookingsOutsideTheShownPeriodLeaveItWithItsOwnTotals()
        Using db As New ProgramDatabase
            Dim main As Kasse = OpenMain()
            ' December is shown. The 1000 on 14 December counts in the period, while the 238 on 15
            ' November only raises the opening balance: closing 238+1000=1.238.
            main.DrabetroDateRangeEditor1.gotoDateRange(#12/1/2026#)
            For Each b In {New With {.Datum = #12/14/2026#, .Text = "Einlage", .Ein = 1000.0}, New With {.Datum = #11/15/2026#, .Text = "Verkauf", .Ein = 238.0}}
                main.Datum.Value = b.Datum
                main.Buchungstext.Text = b.Text
                main.Einnahme.Value = b.Ein
                Assert.True(main.AddBooking())
            Next
            Assert.Equal(1, main.UltraGrid1.Rows.Count)
            Assert.Equal({"238,00", "1.000,00", "1.238,00"}, Totals(main.MAnfang, main.MEin, main.MEnd))
            ' The journal's running balance for the December row includes the November booking:
            ' 238+1000=1.238.
            Assert.Equal(1238.0, CDbl(STG.cdCashBox.LoadTableCBX()(0)("Bestand")))

            IGGrid.GridFunctions.FindRow(main.UltraGrid1, "Buchungstext", "Einlage", True, True)
            ' The copy is added as a new booking. The row count stays 1 and the opening rises by
            ' 1000 to 1.238, which shows the copy was dated before December.
            MessageBoxAnswerer.ClickTool(main, "copy")
            Assert.True(main.AddBooking())
            Assert.Equal(1, main.UltraGrid1.Rows.Count)
            Assert.Equal({"1.238,00", "1.000,00"}, Totals(main.MAnfang, main.MEin))

            IGGrid.GridFunctions.FindRow(main.UltraGrid1, "Buchungstext", "Einlage", True, True)
            ' The edit fields and the OK button belong to the main form, so the handler fills them
            ' there rather than through the dialog it receives.
            OnNextDialog(Sub(f)
                             main.EditDatum.Value = #11/20/2026#
                             MessageBoxAnswerer.Click(main.cmdOK)
                         End Sub)
            MessageBoxAnswerer.ClickTool(main, "edit")
            ' Moving the December booking to 20 November empties the period. The opening becomes
            ' 238+1000+1000=2.238, and the status bar count follows the empty grid.
            Assert.Equal(0, main.UltraGrid1.Rows.Count)
            Assert.Equal({"2.238,00", "0,00", "2.238,00"}, Totals(main.MAnfang, main.MEin, main.MEnd))
            Assert.Equal("Buchungen: 0", main.UltraStatusBar1.Panels("Anzahl").Text)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EditAndDeleteABooking()
        Using db As New ProgramDatabase
            ProgramDatabase.Book(Today, 100, 0, Text:="Einlage")
            ProgramDatabase.Book(Today, 50, 0, Text:="Verkauf")
            Dim main As Kasse = OpenMain()
            IGGrid.GridFunctions.FindRow(main.UltraGrid1, "Buchungstext", "Verkauf", True, True)
            ' The handler is armed before the edit tool opens the dialog. It sets the amount to 60
            ' in place of 50 and confirms.
            OnNextDialog(Sub(f)
                             main.EditEinnahme.Value = 60.0
                             MessageBoxAnswerer.Click(main.cmdOK)
                         End Sub)
            MessageBoxAnswerer.ClickTool(main, "edit")
            Assert.True(60.0 = CDbl(Stored("select Einnahme from Kasse where Buchungstext like 'Verkauf'")), "MSGS:" & String.Join("|", db.Answerer.Messages))

            IGGrid.GridFunctions.FindRow(main.UltraGrid1, "Buchungstext", "Einlage", True, True)
            MessageBoxAnswerer.ClickTool(main, "del")
            ' Deleting the 100 leaves only the edited booking, so the month's income reads 60.
            Assert.Equal(1, CInt(Stored("select count(*) from Kasse")))
            Assert.Equal("60,00", main.MEin.Text)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StockCheckRefusesAnExpenseBeyondTheStockButNotDownToZero()
        Using db As New ProgramDatabase
            ' With the stock check enforced and 50 in the box, 50,01 out would leave −0,01 and is
            ' refused with a message. Exactly 50 is accepted, leaving 0,00.
            CFG.App.KasseBestandschecking = typBestandsprüfung.erzwingen
            ProgramDatabase.Book(Today, 50, 0)
            Dim main As Kasse = OpenMain()
            main.Datum.Value = Today
            main.Ausgabe.Value = 50.01
            Assert.False(main.AddBooking())
            Assert.Contains(db.Answerer.Messages, Function(m) m.StartsWith("Negativer Kassenbestand: -0,01"))
            main.Ausgabe.Value = 50.0
            Assert.True(main.AddBooking())
            Assert.Equal("0,00", main.MEnd.Text)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FixedMonthTakesNoBookingButTheNextMonthDoes()
        Using db As New ProgramDatabase
            Dim main As Kasse = OpenMain()
            main.DrabetroDateRangeEditor1.gotoDateRange(#3/1/2026#)
            ' Fixing March is checked through the status bar, which then names the year.
            MessageBoxAnswerer.ClickTool(main, "fix")
            Assert.Contains("2026", main.UltraStatusBar1.Panels("FixMonth").Text)
            main.Einnahme.Value = 10.0
            ' The last day of the fixed month is refused, and the first day of April is accepted.
            main.Datum.Value = #3/31/2026#
            Assert.False(main.AddBooking())
            Assert.Contains(db.Answerer.Messages, Function(m) m.Contains("ist fixiert"))
            main.Datum.Value = #4/1/2026#
            Assert.True(main.AddBooking())
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SearchFindsABookingByAWordOfItsText()
        Using db As New ProgramDatabase
            ProgramDatabase.Book(#1/15/2025#, 10, 0, Text:="Spende Sommerfest")
            ProgramDatabase.Book(Today, 20, 0, Text:="Verkauf")
            Dim main As Kasse = OpenMain()
            ' The search term is answered in lower case, while the booking says "Sommerfest". The
            ' hit must also move the period to the found booking's month, January 2025.
            AnswerInput("sommer")
            MessageBoxAnswerer.ClickTool(main, "suchen")
            Assert.True("Spende Sommerfest" = main.UltraGrid1.ActiveRow.Cells("Buchungstext").Text, "MSGS:" & String.Join("|", db.Answerer.Messages))
            Assert.Equal(#1/1/2025#, main.DrabetroDateRangeEditor1.activeDateSpan.DatumVon)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BookingTemplatesAreSavedBookedPickedByMatchCodeAndDeleted()
        Using db As New ProgramDatabase
            Dim main As Kasse = OpenMain()
            main.Buchungstext.Text = "unverändert"
            ' Enter with no match code typed must leave the booking text as it was.
            MessageBoxAnswerer.PressKey(main.ComboMatchTMPLB, Keys.Enter)
            Assert.Equal("unverändert", main.Buchungstext.Text)
            For Each t In {New With {.Code = "PORTO", .Text = "Briefmarken", .Aus = 8.5}, New With {.Code = "MIETE", .Text = "Miete Lager", .Aus = 300.0}}
                main.Buchungstext.Text = t.Text
                main.Ausgabe.Value = t.Aus
                ' Each template takes the current text and amount, and the code typed into the
                ' input dialog as its match code.
                AnswerInput(t.Code)
                MessageBoxAnswerer.Click(main.cmdTemplate)
            Next
            Assert.True(2 = CInt(Stored("select count(*) from TemplateKasse")), "MSGS:" & String.Join("|", db.Answerer.Messages))

            ' 1000 is booked directly in the table, and loadDaten reloads the window's data. The
            ' window's figures then include it before the template's 8,50 expense is booked.
            ProgramDatabase.Book(Today, 1000, 0)
            main.loadDaten()
            MessageBoxAnswerer.ClickTool(main, "Vorlagen")
            IGGrid.GridFunctions.FindRow(main.UltraGrid2, "mcode", "PORTO", True, True)
            main.DatumTemplate.Value = Today
            MessageBoxAnswerer.ClickTool(main, "add")
            Assert.Equal(8.5, CDbl(Stored("select Ausgabe from Kasse where Buchungstext like 'Briefmarken'")))

            ' Typing a match code and pressing Enter copies that template into the booking fields.
            main.ComboMatchTMPLB.Text = "MIETE"
            MessageBoxAnswerer.PressKey(main.ComboMatchTMPLB, Keys.Enter)
            Assert.Equal("Miete Lager", main.Buchungstext.Text)

            IGGrid.GridFunctions.FindRow(main.UltraGrid2, "mcode", "MIETE", True, True)
            ' The answerer is set to Yes before the delete, as the confirmation's answer, so only
            ' the MIETE template is removed.
            db.Answerer.Answer = DialogResult.Yes
            MessageBoxAnswerer.ClickTool(main, "del")
            Assert.Equal(1, CInt(Stored("select count(*) from TemplateKasse")))
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EmptyTemplateIsNotBooked()
        Using db As New ProgramDatabase
            Dim main As Kasse = OpenMain()
            ' A template is saved with no amount at all. Booking it must store nothing and show
            ' the amount message.
            AnswerInput("LEER")
            MessageBoxAnswerer.Click(main.cmdTemplate)
            MessageBoxAnswerer.ClickTool(main, "Vorlagen")
            IGGrid.GridFunctions.FindRow(main.UltraGrid2, "mcode", "LEER", True, True)
            main.DatumTemplate.Value = Today
            MessageBoxAnswerer.ClickTool(main, "add")
            Assert.Equal(0, CInt(Stored("select count(*) from Kasse")))
            Assert.Contains("Bitte geben Sie eine Einnahme oder eine Ausgabe ein.", db.Answerer.Messages)
            main.Close()
        End Using
    End Sub

End Class
