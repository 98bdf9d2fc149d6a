Imports System.Windows.Forms
Imports dranovo

''' <summary>
''' Printing through the default templates of the schema: the print tools of the main window fill a template
''' in the text editor (PrintOut.PrintFunctions), from which the document goes to the PDF printer.
''' </summary>
Public Class PrintTests

    Private Shared ReadOnly Day1 As New Date(Today.Year, Today.Month, 1)
    Private Shared ReadOnly Day2 As Date = Day1.AddDays(1)

    ''' <summary>The main window with bookings entered as a user enters them: on day 1 an income of 119 at 19 %
    ''' and an expense of 10,70 at 7 %, on day 2 an income of 50 without tax.</summary>
    Private Shared Function MainWithBookings() As Kasse
        EditorTools.OpenMain()
        For Each b In {New With {.Day = Day1, .Text = "Verkauf", .Ein = 119.0, .Aus = 0.0, .Rate = 19.0},
                       New With {.Day = Day1, .Text = "Papier", .Ein = 0.0, .Aus = 10.7, .Rate = 7.0},
                       New With {.Day = Day2, .Text = "Einlage", .Ein = 50.0, .Aus = 0.0, .Rate = 0.0}}
            STG.MainForm.Datum.Value = b.Day
            STG.MainForm.Buchungstext.Text = b.Text
            STG.MainForm.Einnahme.Value = b.Ein
            STG.MainForm.Ausgabe.Value = b.Aus
            STG.MainForm.MWST.Value = b.Rate
            STG.MainForm.cmdAdd.PerformClick()
        Next
        Return STG.MainForm
    End Function

    ''' <summary>Activates a booking by its text and clicks a print tool; returns the editor that shows the document.</summary>
    Private Shared Function PrintTool(ByVal main As Kasse, ByVal tool As String, Optional ByVal booking As String = Nothing) As frmTextEditor
        If booking IsNot Nothing Then IGGrid.GridFunctions.FindRow(main.UltraGrid1, "Buchungstext", booking, True, True)
        Return Shows(Sub() MessageBoxAnswerer.ClickTool(main, tool))
    End Function

    Private Shared Function Shows(ByVal click As Action) As frmTextEditor
        Dim before As Integer = Application.OpenForms.OfType(Of frmTextEditor).Count
        click()
        Dim editors = Application.OpenForms.OfType(Of frmTextEditor).ToList
        Assert.Equal(before + 1, editors.Count)
        Assert.True(editors.Last.Visible)
        Return editors.Last
    End Function

    Private Shared Function Field(ByVal editor As frmTextEditor, ByVal name As String) As String
        Return editor.TextControl1.TextFields.Cast(Of TXTextControl.TextField).Single(Function(f) f.Name = name).Text
    End Function

    ''' <summary>The cells of a row of the listing table 99.</summary>
    Private Shared Function Cells(ByVal editor As frmTextEditor, ByVal row As Integer) As String()
        Dim tbl As TXTextControl.Table = editor.TextControl1.Tables.GetItem(99)
        If row < 0 Then row += tbl.Rows.Count + 1
        Return Enumerable.Range(1, tbl.Columns.Count).Select(Function(c) tbl.Cells.GetItem(row, c).Text).ToArray
    End Function

    <Fact>
    Public Sub ReceiptsOfAnIncomeAndAnExpenseBookingShowAndPrintTheirFigures()
        Using db As New ProgramDatabase
            Dim main As Kasse = MainWithBookings()
            Dim income As frmTextEditor = PrintTool(main, "Beleg", "Verkauf")
            Assert.Equal({"Einzahlung", "119,00", "19,00", "19,00", Format(Day1, "d")},
                         {"Head", "Listing", "Tax", "TaxP", "Datum"}.Select(Function(n) Field(income, n)).ToArray)
            Assert.Equal(main.UltraGrid1.ActiveRow.Cells("Beleg").Value.ToString, Field(income, "ID"))
            Dim expense As frmTextEditor = PrintTool(main, "Beleg", "Papier")
            Assert.Equal({"Auszahlung", "10,70", "0,70", "7,00"}, {"Head", "Listing", "Tax", "TaxP"}.Select(Function(n) Field(expense, n)).ToArray)
            Assert.Contains("Betrag: 10,70", EditorTools.Print(expense))
            Assert.Empty(db.Answerer.Messages)
            EditorTools.CloseMain()
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptWithoutAnActiveBookingSaysSo()
        Using db As New ProgramDatabase
            Dim before As Integer = Application.OpenForms.OfType(Of frmTextEditor).Count
            MessageBoxAnswerer.ClickTool(EditorTools.OpenMain(), "Beleg")
            Assert.Equal({"Es ist keine Buchung aktiviert."}, db.Answerer.Messages)
            Assert.Equal(before, Application.OpenForms.OfType(Of frmTextEditor).Count)
            EditorTools.CloseMain()
        End Using
    End Sub

    <Fact>
    Public Sub DayAndMonthJournalListTheirBookingsAndTotals()
        Using db As New ProgramDatabase
            Dim main As Kasse = MainWithBookings()
            Dim day As frmTextEditor = PrintTool(main, "Tagesjournal", "Papier")
            Assert.Equal(4, day.TextControl1.Tables.GetItem(99).Rows.Count)
            Assert.Equal({Format(Day1, "d"), "1", "119,00", "", "Verkauf"}, Cells(day, 2))
            Assert.Equal({"", "", "119,00", "10,70", ""}, Cells(day, -1))
            Assert.Equal({Format(Day1, "d"), "", "108,30", "108,30"}, {"Zeitraum", "Anfangsbestand", "Saldo", "Endbestand"}.Select(Function(n) Field(day, n)).ToArray)

            Dim month As frmTextEditor = PrintTool(main, "Monatsjournal")
            Assert.Equal(5, month.TextControl1.Tables.GetItem(99).Rows.Count)
            Assert.Equal({"", "", "169,00", "10,70", ""}, Cells(month, -1))
            Assert.Equal({main.DrabetroDateRangeEditor1.DateRangeCaption.Text, "169,00", "10,70", "158,30"},
                         {"Zeitraum", "Einnahmen", "Ausgaben", "Endbestand"}.Select(Function(n) Field(month, n)).ToArray)
            Dim pdf As String = EditorTools.Print(month)
            Assert.Contains("Einlage", pdf)
            Assert.Contains("Endbestand: 158,30", pdf)
            Assert.Empty(db.Answerer.Messages)
            EditorTools.CloseMain()
        End Using
    End Sub

    <Fact>
    Public Sub TurnoverByAccountForDayAndMonth()
        Using db As New ProgramDatabase
            Dim main As Kasse = MainWithBookings()
            Dim day As frmTextEditor = PrintTool(main, "printTurnOverAD", "Einlage")
            Assert.Equal(Format(Day2, "dddd, dd.MM.yyyy"), Field(day, "Zeitraum"))
            Assert.Equal({"Buchungen ohne Kontenangabe", "50,00", "", "50,00", "", "", ""}, Cells(day, 2))

            Dim month As frmTextEditor = PrintTool(main, "printTurnOverAM")
            Assert.Equal("Monatsumsätze", Field(month, "Head"))
            Assert.Equal({"Buchungen ohne Kontenangabe", "169,00", "19,00", "150,00", "10,70", "0,70", "10,00"}, Cells(month, 2))
            Assert.Equal({"Gesamt:", "169,00", "19,00", "150,00", "10,70", "0,70", "10,00"}, Cells(month, -1))
            Assert.Contains("150,00", EditorTools.Print(month))
            Assert.Empty(db.Answerer.Messages)
            EditorTools.CloseMain()
        End Using
    End Sub

    <Fact>
    Public Sub TurnoverByTaxForDayAndMonth()
        Using db As New ProgramDatabase
            Dim main As Kasse = MainWithBookings()
            Dim day As frmTextEditor = PrintTool(main, "printTurnOverTD", "Verkauf")
            Assert.Equal({"119,00", "19,00", "19,00%", "100,00"}, Cells(day, 2))
            Assert.Equal({"108,30", "18,30", "", "90,00"}, Cells(day, -1))

            Dim month As frmTextEditor = PrintTool(main, "printTurnOverTM")
            Assert.Equal({"Einnahmen", "UST", "", "Netto"}, Cells(month, 1))
            Assert.Equal({"50,00", "", "0,00%", "50,00"}, Cells(month, 3))
            Assert.Equal({"169,00", "19,00", "", "150,00"}, Cells(month, 4))
            Assert.Equal({"10,70", "0,70", "7,00%", "10,00"}, Cells(month, 7))
            Assert.Equal({"158,30", "18,30", "", "140,00"}, Cells(month, -1))
            Assert.Contains("140,00", EditorTools.Print(month))
            Assert.Empty(db.Answerer.Messages)
            EditorTools.CloseMain()
        End Using
    End Sub

    <Fact>
    Public Sub TemplatePopupListsTheTemplatesOfEachTabAndPrintsWithTheChosenOne()
        Using db As New ProgramDatabase
            Dim main As Kasse = MainWithBookings()
            main.UltraTabControlTMPL.Tabs(1).Selected = True
            Assert.Equal({"Kassenjournal"}, main.GridTMPL.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) r.Cells("Bezeichnung").Text).ToArray)
            Assert.Equal({"Bezeichnung"}, main.GridTMPL.DisplayLayout.Bands(0).Columns.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridColumn).Where(Function(c) Not c.Hidden).Select(Function(c) c.Key).ToArray)
            main.GridTMPL.ActiveRow = main.GridTMPL.Rows(0)
            IGGrid.GridFunctions.FindRow(main.UltraGrid1, "Buchungstext", "Einlage", True, True)
            Assert.Equal({"", "", "50,00", "", ""}, Cells(Shows(Sub() EditorTools.Click(main.cmdPrintSelectTmplD)), -1))

            main.UltraTabControlTMPL.Tabs(3).Selected = True
            main.GridTMPL.ActiveRow = main.GridTMPL.Rows(0)
            Assert.Equal("Umsätze nach % Steuer", main.GridTMPL.ActiveRow.Cells("Bezeichnung").Text)
            Assert.Equal({"158,30", "18,30", "", "140,00"}, Cells(Shows(Sub() EditorTools.Click(main.cmdPrintSelectTmplM)), -1))
            Assert.Empty(db.Answerer.Messages)
            EditorTools.CloseMain()
        End Using
    End Sub

End Class
