Imports System.Windows.Forms
Imports dranovo

''' <summary>The DATEV export (tool "DATEV", dlgDATEV) on the stand-in SQL Server.</summary>
Public Class DatevTests

    Private Shared Sub Settings(ByVal Berater As String)
        ' The adviser number varies by test. The client number 12345 appears in the file name, and
        ' the base account 1000 appears as Konto on each line.
        CFG.App.DatevExportSettings = New DatevExportParameter With {.BeraterNummer = Berater, .MandantenNummer = "12345", .StammKonto = "1000"}
    End Sub

    ''' <summary>
    ''' Writes through clsDataOperator, without the window. Beleg=-1 loads the table's columns with
    ''' no rows, and speichern fills the new Beleg back. Konto is the account's ID; in the first
    ''' test, 1 and 2 are the two accounts in insertion order.
    ''' </summary>
    Private Shared Sub Book(ByVal Datum As Date, ByVal Text As String, ByVal Ein As Double, ByVal Aus As Double, ByVal MWST As Double, ByVal Konto As Long, ByVal KS As String)
        Dim op As New clsDataOperator
        op.loadDaten("Kasse", "select * from Kasse where Beleg=-1", False)
        Dim r As DataRow = op.DataSet1.Tables("Kasse").NewRow
        r("Datum") = Datum : r("Buchungstext") = Text : r("Einnahme") = Ein : r("Ausgabe") = Aus : r("MWST") = MWST : r("Konto") = Konto : r("KS") = KS
        op.DataSet1.Tables("Kasse").Rows.Add(r)
        op.speichern("Kasse", "Beleg")
    End Sub

    Private Shared Function ExportFiles() As String()
        ' Tests assert Single or Empty on this folder, so each test must start with it empty.
        Return Directory.GetFiles(CFG.Client.DatevExportFolderPath)
    End Function

    <Fact>
    Public Sub MonthWithTwoTaxRatesIsWrittenAsBookingFile()
        Using db As New ProgramDatabase
            Settings("1234567")
            STG.cdCashBox.executeCommand("insert into StmKasseSK (Klasse, Konto, Bezeichnung, MWST, aktiv, keyauto) values ('8', '8400', 'Erlöse 19%', 19, 1, '0')")
            STG.cdCashBox.executeCommand("insert into StmKasseSK (Klasse, Konto, Bezeichnung, MWST, aktiv, keyauto) values ('3', '3300', 'Wareneingang 7%', 7, 1, '0')")
            ' datevuss maps (k, rate) to the code in the BU column. In the file, the 19 % income
            ' gets 3 and the 7 % expense gets 8, the rows with k 0 and k 1.
            For Each k As String In {"0, 19, '3'", "0, 7, '2'", "1, 19, '9'", "1, 7, '8'"}
                STG.cdCashBox.executeCommand("insert into datevuss (k, mwst, u) values (" & k & ")")
            Next
            ' The March income holds a line break and the expense holds quotes and a semicolon, to
            ' test the CSV text escaping. The April booking falls outside the exported March.
            Book(#3/5/2026#, "Verkauf" & vbCrLf & "Laden", 119, 0, 19, 1, "01")
            Book(#3/20/2026#, "Einkauf ""Obst""; Markt", 0, 10.7, 7, 2, "")
            Book(#4/1/2026#, "April", 50, 0, 19, 1, "")
            STG.cdCashBox = New clsDataCashBox
            ' The opening stock is set on the recreated data object, and the export writes it as
            ' the file's first booking line.
            STG.cdCashBox.Anfangsbestand = 500

            STG.MainForm = New Kasse
            STG.MainForm.Show()
            ' Inside the DATEV dialog, March is chosen. The initial-value dialog is armed before
            ' OK, because OK opens it; Cancel then closes the export dialog.
            MessageBoxAnswerer.OnDialog(Of dlgDATEV)(Sub(dl)
                                      dl.DrabetroDateRangeEditor1.gotoDateRange(#3/31/2026#)
                                      MessageBoxAnswerer.OnDialog(Of dlgDatevInitialValue)(Sub(iv) iv.cmdOK.PerformClick())
                                      dl.cmdOK.PerformClick()
                                      dl.cmdCancel.PerformClick()
                                  End Sub)
            MessageBoxAnswerer.ClickTool(STG.MainForm, "DATEV")

            Dim file As String = ExportFiles.Single
            ' The name joins the adviser number, client number, cash box and the period's first
            ' and last days.
            Assert.Equal("DATEV_1234567_12345_Kasse1_20260301-20260331.csv", Path.GetFileName(file))
            ' Read as code page 1252. The line break in the text became a space, and the quotes in
            ' the text are doubled inside quoted fields. The accounts resolve as ID 1 → 8400 and
            ' ID 2 → 3300.
            Assert.Equal({"Umsatz;Soll/Haben-Kennzeichen;Konto;Gegenkonto;BU-Schlüssel;Belegfeld 1;Belegdatum;Buchungstext;Kostenstelle",
                          "500,00;S;1000;1460;;"""";01.03.2026;""Anfangsbestand"";""""",
                          "119,00;S;1000;8400;3;""1"";05.03.2026;""Verkauf Laden"";""01""",
                          "10,70;H;1000;3300;8;""2"";20.03.2026;""Einkauf """"Obst""""; Markt"";"""""},
                         IO.File.ReadAllLines(file, Text.Encoding.GetEncoding(1252)))
            Assert.Equal({"Die DATEV- Datei wurde geschrieben:" & vbNewLine & file}, db.Answerer.Messages)
            ' A written export marks the opening stock as fixed. The test with no bookings in its
            ' period shows it stays unfixed when nothing is written.
            Assert.True(STG.cdCashBox.AnfangsBestandFixed)
            Dim backup = CFG.App.DataBaseServiceMSQL
            backup.Intervall = 0
            CFG.App.DataBaseServiceMSQL = backup
            STG.MainForm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ExportWithoutAdvisorNumberStopsWithTheSettingsMessage()
        Using db As New ProgramDatabase
            Settings("")
            Book(Today, "Verkauf", 10, 0, 19, 0, "")
            Using dl As New dlgDATEV
                dl.Show()
                dl.cmdOK.PerformClick()
            End Using
            ' A missing adviser number stops the export with a single message, and no file is
            ' written.
            Assert.Equal({"Für den DATEV- Export fehlen die Beraternummer oder die Mandantennummer." & vbNewLine &
                          "Bitte tragen Sie beide unter Einstellungen Kasse im Register Datev ein."}, db.Answerer.Messages)
            Assert.Empty(ExportFiles)
        End Using
    End Sub

    <Fact>
    Public Sub PeriodWithoutBookingsSaysSo()
        Using db As New ProgramDatabase
            Settings("1234567")
            Book(#3/5/2026#, "Verkauf", 10, 0, 19, 0, "")
            Using dl As New dlgDATEV
                dl.Show()
                ' Any date in February selects that month, and the message names the period's
                ' first and last days.
                dl.DrabetroDateRangeEditor1.gotoDateRange(#2/28/2026#)
                dl.cmdOK.PerformClick()
            End Using
            Assert.Equal({"Im Zeitraum 01.02.2026 - 28.02.2026 gibt es keine Buchungen."}, db.Answerer.Messages)
            Assert.Empty(ExportFiles)
            Assert.False(STG.cdCashBox.AnfangsBestandFixed)
        End Using
    End Sub
End Class
