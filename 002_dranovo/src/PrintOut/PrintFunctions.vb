' Turns cash-book data into printable documents: single receipts, the cash journal, turnover lists
' by tax rate or by account, and statistics tables. A public routine gets a template either from
' the caller or from a GetPrintTemplate function, which tries the configured ID first and then
' falls back to a TP/KEDIT match. It loads that template into a PrintEditorHandler, writes into
' named text fields and into template tables looked up by ID, and shows the result with Raise.
' Table filling depends on call order: the caret is placed in a table row before Rows.Add runs,
' because the new rows are inserted relative to the input position, and the private fillers then
' address rows by index starting at 2. Amounts, distinct lists and sums come from the shared
' STG.cdCashBox object.
Imports dranovo.IGGrid
Imports dranovo.clsDataCashBox
Imports DRABETRO.Components.Calculation.CalcFunctions
Imports dranovo.TXT.TXTFunctions

Namespace PrintOut

''' <summary>
''' Builds the printed documents of the cash book from stored templates. Every public routine
''' catches its own errors and reports them through msgDRABETRO.
''' </summary>
Public Module PrintFunctions

  ''' <summary>
  ''' Fills one receipt from a grid row and raises the editor. Errors are reported through msgDRABETRO
  ''' and not rethrown.
  ''' </summary>
  Public Sub PrintBooking(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
    Try
      Dim PE As New PrintEditorHandler

      ' A row with income above zero gets the deposit receipt. Zero or negative income goes to the
      ' payout branch, so a row with both amounts at zero prints as a payout of zero.
      If rw.Cells("Einnahme").Value > 0 Then
        PE.LoadPrintTemplate(GetPrintTemplateBooking)
        TextFieldFill(PE.MainEditor, "Head", "Einzahlung")
        TextFieldFill(PE.MainEditor, "Listing", Format(rw.Cells("Einnahme").Value, "n"))
        TextFieldFill(PE.MainEditor, "Tax", Format(rw.Cells("UST").Value, "n"))
      Else
        PE.LoadPrintTemplate(GetPrintTemplateBookingOut)
        TextFieldFill(PE.MainEditor, "Head", "Auszahlung")
        TextFieldFill(PE.MainEditor, "Listing", Format(rw.Cells("Ausgabe").Value, "n"))
        TextFieldFill(PE.MainEditor, "Tax", Format(rw.Cells("VST").Value, "n"))
      End If
      ' TaxP, ID and Datum are shared by both templates. "n" gives a grouped number with the
      ' culture's default decimals, so 1234.5 prints as 1.234,50 under German settings, and "d"
      ' gives the short date.
      TextFieldFill(PE.MainEditor, "TaxP", Format(rw.Cells("MWST").Value, "n"))
      TextFieldFill(PE.MainEditor, "ID", rw.Cells("Beleg").Value)
      TextFieldFill(PE.MainEditor, "Datum", Format(rw.Cells("Datum").Value, "d"))

      PE.Raise()
    Catch ex As Exception
      msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Beleg laden")
    End Try
  End Sub
  ''' <summary>
  ''' Fills the receipt the same way as the parameterless overload, but an income row uses the bytes
  ''' in TMPL as its template. A payout row still loads the stored payout template, so TMPL has no
  ''' effect there.
  ''' </summary>
  Public Sub PrintBooking(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal TMPL As Byte())
    Try
      Dim PE As New PrintEditorHandler

      If rw.Cells("Einnahme").Value > 0 Then
        PE.LoadPrintTemplate(TMPL)
        TextFieldFill(PE.MainEditor, "Head", "Einzahlung")
        TextFieldFill(PE.MainEditor, "Listing", Format(rw.Cells("Einnahme").Value, "n"))
        TextFieldFill(PE.MainEditor, "Tax", Format(rw.Cells("UST").Value, "n"))
      Else
        PE.LoadPrintTemplate(GetPrintTemplateBookingOut)
        TextFieldFill(PE.MainEditor, "Head", "Auszahlung")
        TextFieldFill(PE.MainEditor, "Listing", Format(rw.Cells("Ausgabe").Value, "n"))
        TextFieldFill(PE.MainEditor, "Tax", Format(rw.Cells("VST").Value, "n"))
      End If
      TextFieldFill(PE.MainEditor, "TaxP", Format(rw.Cells("MWST").Value, "n"))
      TextFieldFill(PE.MainEditor, "ID", rw.Cells("Beleg").Value)
      TextFieldFill(PE.MainEditor, "Datum", Format(rw.Cells("Datum").Value, "d"))

      PE.Raise()
    Catch ex As Exception
      msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Beleg laden")
    End Try
  End Sub
  ''' <summary>
  ''' Chooses a template and a filler by listing kind. The month kinds use the whole active data.
  ''' The day kinds run only when rwG.checkRow(True) succeeds, and they take the day from the edit
  ''' row's Datum cell. Any kind other than TaxMonth, TaxDay and AccountMonth is handled as the
  ''' account-by-day list.
  ''' </summary>
  Public Sub PrintTurnOverList(ByVal index As TypeTurnoverListing, ByVal rwG As GridActiveEditRow)
    Try
      ' PE stays Nothing when a day list has no valid row, and the check before Raise then skips
      ' showing anything.
      Dim PE As PrintEditorHandler = Nothing
      Dim td As TemplateValues

      If index = TypeTurnoverListing.TaxMonth Then
        ' The TemplateValues wrapper provides the document bytes through TemplateValue for the
        ' editor, and the formatting switches through TemplateProperties, which the filler uses
        ' for every amount.
        td = New TemplateValues(GetPrintTemplateTurnoverTax)
        PE = New PrintEditorHandler(td.TemplateValue)
        CashTurnoverByTax(PE.MainEditor, td.TemplateProperties)
      ElseIf index = TypeTurnoverListing.TaxDay Then
        If rwG.checkRow(True) Then
          td = New TemplateValues(GetPrintTemplateTurnoverTax)
          PE = New PrintEditorHandler(td.TemplateValue)
          ' CDate throws on a null or non-date Datum cell. The catch below reports the error and
          ' no editor is shown.
          CashTurnoverByTax(PE.MainEditor, CDate(rwG.EditRow.Cells("Datum").Value), td.TemplateProperties)
        End If
      ElseIf index = TypeTurnoverListing.AccountMonth Then
        td = New TemplateValues(GetPrintTemplateTurnoverAccount)
        PE = New PrintEditorHandler(td.TemplateValue)
        CashTurnoverByAccount(PE.MainEditor, td.TemplateProperties)
      Else
        If rwG.checkRow(True) Then
          td = New TemplateValues(GetPrintTemplateTurnoverAccount)
          PE = New PrintEditorHandler(td.TemplateValue)
          CashTurnoverByAccount(PE.MainEditor, CDate(rwG.EditRow.Cells("Datum").Value), td.TemplateProperties)
        End If
      End If

      If Not IsNothing(PE) Then PE.Raise()
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' This overload is for callers that already hold a template. The same TemplateData is used for
  ''' all four kinds, so its table layout has to match the chosen filler: four columns for the tax
  ''' list, seven for the account list.
  ''' </summary>
  Public Sub PrintTurnOverList(ByVal index As TypeTurnoverListing, ByVal rwG As GridActiveEditRow, ByVal TemplateData As TemplateValues)
    Try
      Dim PE As PrintEditorHandler = Nothing

      If index = TypeTurnoverListing.TaxMonth Then
        PE = New PrintEditorHandler(TemplateData.TemplateValue)
        CashTurnoverByTax(PE.MainEditor, TemplateData.TemplateProperties)
      ElseIf index = TypeTurnoverListing.TaxDay Then
        If rwG.checkRow(True) Then
          PE = New PrintEditorHandler(TemplateData.TemplateValue)
          CashTurnoverByTax(PE.MainEditor, CDate(rwG.EditRow.Cells("Datum").Value), TemplateData.TemplateProperties)
        End If
      ElseIf index = TypeTurnoverListing.AccountMonth Then
        PE = New PrintEditorHandler(TemplateData.TemplateValue)
        CashTurnoverByAccount(PE.MainEditor, TemplateData.TemplateProperties)
      Else
        If rwG.checkRow(True) Then
          PE = New PrintEditorHandler(TemplateData.TemplateValue)
          CashTurnoverByAccount(PE.MainEditor, CDate(rwG.EditRow.Cells("Datum").Value), TemplateData.TemplateProperties)
        End If
      End If

      If Not IsNothing(PE) Then PE.Raise()
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Blanks rows 2 and 3 in every column of the journal table, so the template's placeholder rows
  ''' print empty when the filtered view has no rows. If the table has fewer than three rows, the
  ''' access throws and the error is reported.
  ''' </summary>
  Private Sub KassenJournalClear(ByVal e As TXTextControl.Table)
    Try
      With e
        Dim cp As Integer = .Columns.Count
        For i = 1 To cp
          .Cells.GetItem(2, i).Text = ""
          .Cells.GetItem(3, i).Text = ""
        Next
      End With
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Fills the combined journal table. Columns 1 to 4 hold the date, the Beleg number, income and
  ''' payout. Optional blocks follow in a fixed order: tax amount with rate, running balance,
  ''' account, cost center. The booking text goes in the last column, and both totals go in the last
  ''' row.
  ''' </summary>
  Private Sub KassenJournalFillInOut(ByVal cData As DataView, ByVal e As TXTextControl.Table, ByVal sumIn As Double, ByVal sumOut As Double, ByVal PrintProperties As TemplateMembers)
    Try

      With e
        ' The caller has put the caret in row 2, the template's single data row. Adding Count - 1
        ' rows after it gives one table row per view row, in rows 2 to Count + 1. Example: 5
        ' bookings add 4 rows and fill rows 2 to 6.
        .Rows.Add(TXTextControl.TableAddPosition.After, cData.Count - 1)

        For i As Integer = 0 To cData.Count - 1
          .Cells.GetItem(i + 2, 1).Text = Format(cData.Item(i).Item("Datum"), "d")
          .Cells.GetItem(i + 2, 2).Text = cData.Item(i).Item("Beleg")
          .Cells.GetItem(i + 2, 3).Text = PrintProperties.CurrencyValueToString(cData.Item(i).Item("Einnahme"))
          .Cells.GetItem(i + 2, 4).Text = PrintProperties.CurrencyValueToString(cData.Item(i).Item("Ausgabe"))

          ' pos is the next free column after the fixed four. Example: with ListTax and
          ' ListAccount on and ListNewSum off, the tax amount goes to column 5, the rate to 6 and
          ' the account to 7.
          Dim pos As Integer = 5
          If PrintProperties.ListTax Then
            ' A non-zero UST is printed; otherwise the VST value is printed, so a row where both
            ' are zero shows VST's zero.
            If cData.Item(i).Item("UST") <> 0 Then
              .Cells.GetItem(i + 2, pos).Text = PrintProperties.CurrencyValueToString(cData.Item(i).Item("UST"))
            Else
              .Cells.GetItem(i + 2, pos).Text = PrintProperties.CurrencyValueToString(cData.Item(i).Item("VST"))
            End If
            ' The rate is printed as a number plus a percent sign, e.g. 19 becomes 19,00% under
            ' German settings.
            .Cells.GetItem(i + 2, pos + 1).Text = Format(cData.Item(i).Item("MWST"), "N") & "%"
            pos += 2
          End If
          If PrintProperties.ListNewSum Then
            .Cells.GetItem(i + 2, pos).Text = PrintProperties.CurrencyValueToString(cData.Item(i).Item("Bestand"))
            pos += 1
          End If

          ' pos advances even when Konto is null. The column stays reserved and empty, so the
          ' later columns stay under their template headers.
          If PrintProperties.ListAccount Then
            If Not cData.Item(i).Row.IsNull("Konto") Then
              ' Looks up the account record by its ID and prints it in the account format chosen
              ' in the template properties.
              With STG.cdCashBox.AccountDataFromID(cData.Item(i).Item("Konto"))
                e.Cells.GetItem(i + 2, pos).Text = .ToPrintString(PrintProperties.PrintFormatAccount)
              End With
            End If
            pos += 1
          End If

          If PrintProperties.ListCostCenter Then
            If Not cData.Item(i).Row.IsNull("KS") Then
              ' The cost center is looked up by its number (KS), not by an ID, and printed in the
              ' template's cost-center format.
              With STG.cdCashBox.CostCenterDataFromNumber(cData.Item(i).Item("KS"))
                e.Cells.GetItem(i + 2, pos).Text = .ToPrintString(PrintProperties.PrintFormatCostCenter)
              End With
            End If
            pos += 1
          End If

          ' The booking text is written to the table's last column whatever pos is. Template
          ' columns between pos and the last one stay empty.
          .Cells.GetItem(i + 2, .Columns.Count).Text = cData.Item(i).Row.Item("Buchungstext").ToString
        Next

        ' The totals go in the table's last row, below all data rows. sumIn and sumOut come from
        ' the caller and are not recomputed from the view.
        .Cells.GetItem(.Rows.Count, 3).Text = PrintProperties.CurrencyValueToString(sumIn)
        .Cells.GetItem(.Rows.Count, 4).Text = PrintProperties.CurrencyValueToString(sumOut)

      End With
    Catch ex As Exception
      msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Liste Kassenjournal")
    End Try
  End Sub
  ''' <summary>
  ''' Variant for the separated journal. Column 3 holds the amount from ColName ("Einnahme" or
  ''' "Ausgabe"), the optional blocks start at column 4 instead of 5, and only one total is written.
  ''' </summary>
  Private Sub KassenJournalFill(ByVal cData As DataView, ByVal e As TXTextControl.Table, ByVal sumIn As Double, ByVal PrintProperties As TemplateMembers, ByVal ColName As String)
    Try
      With e
        ' As in the combined filler, the caller must have put the caret in row 2 first, so that
        ' the added rows follow the template's data row.
        .Rows.Add(TXTextControl.TableAddPosition.After, cData.Count - 1)

        For i As Integer = 0 To cData.Count - 1
          .Cells.GetItem(i + 2, 1).Text = Format(cData.Item(i).Item("Datum"), "d")
          .Cells.GetItem(i + 2, 2).Text = cData.Item(i).Item("Beleg")
          .Cells.GetItem(i + 2, 3).Text = PrintProperties.CurrencyValueToString(cData.Item(i).Item(ColName))

          Dim pos As Integer = 4
          If PrintProperties.ListTax Then
            If cData.Item(i).Item("UST") <> 0 Then
              .Cells.GetItem(i + 2, pos).Text = PrintProperties.CurrencyValueToString(cData.Item(i).Item("UST"))
            Else
              .Cells.GetItem(i + 2, pos).Text = PrintProperties.CurrencyValueToString(cData.Item(i).Item("VST"))
            End If
            .Cells.GetItem(i + 2, pos + 1).Text = Format(cData.Item(i).Item("MWST"), "N") & "%"
            pos += 2
          End If
          If PrintProperties.ListNewSum Then
            .Cells.GetItem(i + 2, pos).Text = PrintProperties.CurrencyValueToString(cData.Item(i).Item("Bestand"))
            pos += 1
          End If

          If PrintProperties.ListAccount Then
            If Not cData.Item(i).Row.IsNull("Konto") Then
              With STG.cdCashBox.AccountDataFromID(cData.Item(i).Item("Konto"))
                e.Cells.GetItem(i + 2, pos).Text = .ToPrintString(PrintProperties.PrintFormatAccount)
              End With
            End If
            pos += 1
          End If

          If PrintProperties.ListCostCenter Then
            If Not cData.Item(i).Row.IsNull("KS") Then
              With STG.cdCashBox.CostCenterDataFromNumber(cData.Item(i).Item("KS"))
                e.Cells.GetItem(i + 2, pos).Text = .ToPrintString(PrintProperties.PrintFormatCostCenter)
              End With
            End If
            pos += 1
          End If

          .Cells.GetItem(i + 2, .Columns.Count).Text = cData.Item(i).Row.Item("Buchungstext").ToString
        Next

        ' Unlike the amount cells, this total is formatted with "N" and not through
        ' CurrencyValueToString.
        .Cells.GetItem(.Rows.Count, 3).Text = Format(sumIn, "N")

      End With
    Catch ex As Exception
      msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Liste Kassenjournal")
    End Try
  End Sub
  ''' <summary>
  ''' Prints the cash journal. When JTag holds a date, the list is limited to that day; otherwise
  ''' every row of the LoadTableCBX view is listed under its current filter. Balances and totals
  ''' arrive as parameters and go straight into the template fields, so the caller is responsible
  ''' for matching them to the listed rows.
  ''' </summary>
  Public Sub druckKassenJournal(ByVal strZR As String, ByVal strMSchl As String, ByVal AB As Double, ByVal EB As Double, _
                                ByVal SEin As Double, ByVal SAus As Double, Optional ByVal JTag As Object = Nothing, _
                                Optional ByVal TemplateData As TemplateValues = Nothing)
    Try
      Dim PE As New PrintEditorHandler

      ' Without a template from the caller, the configured journal template is used, or the TP=0
      ' fallback if none is configured.
      If IsNothing(TemplateData) Then TemplateData = New TemplateValues(GetPrintTemplateJournal)
      PE.LoadPrintTemplate(TemplateData.TemplateValue)

      Dim _SumOut As String

      ' The list must sit in template table 99. If that table is missing, the user is warned, but
      ' the header fields below are still filled and the document is still shown.
      If IsNothing(PE.MainEditor.Tables.GetItem(99)) Then
        msgDRABETRO("Die Vorlage enthält keine Tabelle für die Auflistung.", MsgBoxStyle.Exclamation)
      Else
        Dim rd As DataView = STG.cdCashBox.LoadTableCBX
        Dim Tbl As TXTextControl.Table = PE.MainEditor.Tables.GetItem(99)

        ' In combined mode, table 99 holds all bookings with income and payout side by side. In
        ' separate mode, table 99 lists income and table 98 lists payouts.
        If TemplateData.TemplateProperties.SeparateInOut = False Then
          ' The date is converted by DateToSystemDataExpression and wrapped in #, the DataView
          ' date-literal syntax. Without a date, no filter is set here.
          If IsDate(JTag) Then rd.RowFilter = "Datum=#" & DateToSystemDataExpression(CDate(JTag)) & "#"
          With Tbl
            ' The caret must be in row 2, column 1 before the filler runs, because Rows.Add
            ' inserts relative to the input position.
            PE.MainEditor.Selection.Start = .Cells.GetItem(2, 1).Start


            If rd.Count > 0 Then
              KassenJournalFillInOut(rd, Tbl, SEin, SAus, TemplateData.TemplateProperties)
            Else
              KassenJournalClear(Tbl)
            End If
          End With
        Else
          If IsDate(JTag) Then
            ' Income rows are those with Ausgabe = 0, and the payout table below takes Ausgabe >
            ' 0. A row with a negative Ausgabe therefore appears in neither table.
            rd.RowFilter = "Ausgabe = 0 and Datum=#" & DateToSystemDataExpression(CDate(JTag)) & "#"
          Else
            rd.RowFilter = "Ausgabe = 0"
          End If
          With Tbl
            PE.MainEditor.Selection.Start = .Cells.GetItem(2, 1).Start
            If rd.Count > 0 Then
              KassenJournalFill(rd, Tbl, SEin, TemplateData.TemplateProperties, "Einnahme")
            Else
              KassenJournalClear(Tbl)
            End If
          End With

          ' Table 98 holds the payouts. The same view is reused with its filter switched to payout
          ' rows.
          Dim TblOut As TXTextControl.Table = PE.MainEditor.Tables.GetItem(98)
          If IsDate(JTag) Then
            rd.RowFilter = "Ausgabe > 0 and Datum=#" & DateToSystemDataExpression(CDate(JTag)) & "#"
          Else
            rd.RowFilter = "Ausgabe > 0"
          End If
          With TblOut
            PE.MainEditor.Selection.Start = .Cells.GetItem(2, 1).Start
            ' The payout table gets SAus as its total, written with the same single-amount filler.
            If rd.Count > 0 Then KassenJournalFill(rd, TblOut, SAus, TemplateData.TemplateProperties, "Ausgabe") Else KassenJournalClear(TblOut)
          End With
        End If
      End If

      ' These header fields are filled even when the list table was missing.
      TextFieldFill(PE.MainEditor, "Zeitraum", strZR, , True)
      TextFieldFill(PE.MainEditor, "Anfangsbestand", TemplateData.TemplateProperties.CurrencyValueToString(AB))
      TextFieldFill(PE.MainEditor, "Endbestand", TemplateData.TemplateProperties.CurrencyValueToString(EB))
      TextFieldFill(PE.MainEditor, "MSchl", strMSchl)
      TextFieldFill(PE.MainEditor, "Einnahmen", TemplateData.TemplateProperties.CurrencyValueToString(SEin))
      TextFieldFill(PE.MainEditor, "Ausgaben", TemplateData.TemplateProperties.CurrencyValueToString(SAus))

      ' Saldo is the period's income minus payouts, independent of AB and EB. Example: SEin 500
      ' and SAus 320 give 180.
      _SumOut = SEin - SAus
      TextFieldFill(PE.MainEditor, "Saldo", TemplateData.TemplateProperties.CurrencyValueToString(_SumOut))

      PE.Raise()
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Prints a statistics table from SData. Table column 1 takes the value of StartColumn. Table
  ''' column j (2 and up) takes data column j, so data columns 0 and 1 feed no value cells of their
  ''' own. An optional chart image is placed below the text.
  ''' </summary>
  Public Sub PrintStatistic(ByVal Caption As String, ByVal DRange As String, ByVal SData As DataTable, ByVal ShowInThousand As Boolean, _
                            ByVal StartColumn As Integer, ByVal StartColumnCaption As String, Optional ByVal TemplateData As TemplateValues = Nothing, Optional ByVal ChartImage As Image = Nothing)
    Try
      Dim PE As New PrintEditorHandler

      If IsNothing(TemplateData) Then TemplateData = New TemplateValues(GetPrintTemplateStatistic)
      PE.LoadPrintTemplate(TemplateData.TemplateValue)

      If IsNothing(PE.MainEditor.Tables.GetItem(99)) Then
        msgDRABETRO("Die Vorlage enthält keine Tabelle für die Auflistung.", MsgBoxStyle.Exclamation)
      Else
        With PE.MainEditor.Tables.GetItem(99)
          ' The table should end up with SData.Columns.Count - 1 columns. Example: a template with
          ' 8 columns and data with 6 columns gives diff 3, so three columns are removed, leaving
          ' 5.
          Dim diff As Integer = .Columns.Count + 1 - SData.Columns.Count
          If diff > 0 Then
            For j = 1 To diff
              ' The caret goes to the second-to-last column before each removal, so the template's
              ' last column is always kept.
              PE.MainEditor.Selection.Start = .Cells.GetItem(1, .Columns.Count - 1).Start
              .Columns.Remove()
            Next
          End If

          ' The template has one data row (row 2). For 12 data rows, 11 rows are added after it. A
          ' single data row needs no new rows.
          If SData.Rows.Count > 1 Then
            PE.MainEditor.Selection.Start = .Cells.GetItem(2, 1).Start
            .Rows.Add(TXTextControl.TableAddPosition.After, SData.Rows.Count - 1)
          End If

          ' Row 1 gets StartColumnCaption in column 1 and the data column names as headers for
          ' columns 2 and up.
          .Cells.GetItem(1, 1).Text = StartColumnCaption
          For j = 2 To SData.Columns.Count - 1
            .Cells.GetItem(1, j).Text = SData.Columns.Item(j).ColumnName
          Next

          For i = 0 To SData.Rows.Count - 1
            .Cells.GetItem(i + 2, 1).Text = SData.Rows(i).Item(StartColumn)

            For j = 2 To SData.Columns.Count - 1
              ' With ShowInThousand, every value is divided by 1000 before formatting, e.g. 2500
              ' is printed as 2.5 in the template's currency format.
              If ShowInThousand Then
                .Cells.GetItem(i + 2, j).Text = TemplateData.TemplateProperties.CurrencyValueToString(SData.Rows(i).Item(j) / 1000)
              Else
                .Cells.GetItem(i + 2, j).Text = TemplateData.TemplateProperties.CurrencyValueToString(SData.Rows(i).Item(j))
              End If
            Next
          Next
        End With
      End If

      If Not IsNothing(ChartImage) Then
        With PE.MainEditor
          ' The caret is moved to the end of the text, so the chart is inserted as a new paragraph
          ' after the table.
          .Selection.Start = .Text.Length
          Dim LogoImg As New TXTextControl.Image(ChartImage)
          With LogoImg
            .SaveMode = TXTextControl.ImageSaveMode.AsBMP
          End With

          .Focus()
          .Images.Add(LogoImg, TXTextControl.HorizontalAlignment.Left, -1, TXTextControl.ImageInsertionMode.AsParagraph)

          ' The image is first fitted to page width at 95 percent. The check below may then reduce
          ' it further.
          ScaleImageToPageWidth(PE.MainEditor, LogoImg, 95)

          ' The usable width is the page width minus the left and right margins of the current
          ' section.
          Dim pgSize As Long = .Sections.GetItem.Format.PageSize.Width - (.Sections.GetItem.Format.PageMargins.Left + .Sections.GetItem.Format.PageMargins.Right)
          Dim scalingDiff As Integer = getRate(convCentiInchToTWIPS(pgSize), LogoImg.Size.Width) - 75

          ' If the rate from getRate exceeds 75, both scalings are lowered by the excess, which
          ' keeps the aspect ratio. Example: a rate of 90 gives a diff of 15 and a scaling of 85.
          If scalingDiff > 0 Then
            LogoImg.VerticalScaling = (100 - scalingDiff)
            LogoImg.HorizontalScaling = LogoImg.VerticalScaling
          End If
        End With
      End If

      ' The caption and date range are filled after the table and chart are built, just before the
      ' document is raised.
      TextFieldFill(PE.MainEditor, "Head", Caption, , True)
      TextFieldFill(PE.MainEditor, "Zeitraum", DRange, , True)

      PE.Raise()

      With PE.MainEditor
        ' Once Raise has returned, the caret goes back to the start of the document without a
        ' selection, and the editor is focused and redrawn.
        .Selection.Start = 0
        .Selection.Length = 0
        .Focus()
        .Refresh()
      End With
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Monthly turnover by tax rate in table 99. Income rates are listed first, then a subtotal row.
  ''' Payout rates come next, with their own subtotal. The table's last row holds the balance. Each
  ''' row shows the gross amount, the tax, the rate and the net amount.
  ''' </summary>
  Private Sub CashTurnoverByTax(ByVal T As TXTextControl.TextControl, ByVal PrintProperties As TemplateMembers)
    Try
      Dim tbl As TXTextControl.Table = Nothing
      Dim i As Integer
      Dim sumEinnahme As Double
      Dim sumUST As Double
      ' The four totals are, in order: income, UST, payouts and VST. They start at zero on each
      ' call, so a period without payouts leaves indices 2 and 3 at zero in the balance row.
      Dim summeGes_ST(3) As Double
      Dim rw As Integer

      With STG.cdCashBox
        TextFieldFill(T, "Head", "Monatsumsätze", , True)
        TextFieldFill(T, "Zeitraum", .activeDateRangeCaption, , True)

        tbl = T.Tables.GetItem(99)
        ' The distinct table has one row per income tax rate, with the rate in its first column.
        ' Each rate then drives its own per-rate sums.
        Dim td As DataTable = .TaxToDistinctTable(TypeValueCol.Einnahme)

        If td.Rows.Count > 0 Then 'MWST--------------------BEG
          T.Selection.Start = tbl.Cells.GetItem(2, 1).Start - 1
          ' The caret sits just before row 2's first cell. One row per rate is added, plus one for
          ' the subtotal.
          tbl.Rows.Add(TXTextControl.TableAddPosition.After, td.Rows.Count + 1)
          For i = 0 To td.Rows.Count - 1
            sumEinnahme = .ColumnSumFromTax(TypeValueCol.Einnahme, td.Rows(i).Item(0))
            sumUST = .ColumnSumFromTax(TypeValueCol.UST, td.Rows(i).Item(0))
            tbl.Cells.GetItem(i + 2, 1).Text = PrintProperties.CurrencyValueToString(sumEinnahme)
            tbl.Cells.GetItem(i + 2, 2).Text = PrintProperties.CurrencyValueToString(sumUST)
            ' Net is gross minus tax, e.g. 119 income with 19 UST shows 100.
            tbl.Cells.GetItem(i + 2, 4).Text = PrintProperties.CurrencyValueToString(sumEinnahme - sumUST)
            tbl.Cells.GetItem(i + 2, 3).Text = Format(td.Rows(i).Item(0), "N") & "%"

            summeGes_ST(0) += sumEinnahme
            summeGes_ST(1) += sumUST
          Next

          ' After the loop, i equals the number of rates, so the subtotal lands right after the
          ' last rate row. Example: two rates fill rows 2 and 3, and the subtotal goes in row 4.
          tbl.Cells.GetItem(i + 2, 1).Text = PrintProperties.CurrencyValueToString(summeGes_ST(0))
          tbl.Cells.GetItem(i + 2, 2).Text = PrintProperties.CurrencyValueToString(summeGes_ST(1))
          tbl.Cells.GetItem(i + 2, 4).Text = PrintProperties.CurrencyValueToString(summeGes_ST(0) - summeGes_ST(1))

          ' The subtotal row is found by counting back from the end of the table, so this offset
          ' depends on how many fixed rows the template keeps below.
          tbl.Rows.GetItem(tbl.Rows.Count - 5).CellFormat.TopBorderWidth = 1
          tbl.Rows.GetItem(tbl.Rows.Count - 5).Select()
          T.Selection.Bold = True
          T.Selection.Length = 0
        End If 'MWST--------------------END
        ' rw fixes where the payout rows begin. It is measured from the bottom after the income
        ' rows are added, so it stays right however many income rates there were.
        rw = tbl.Rows.Count - 2

        td = .TaxToDistinctTable(TypeValueCol.Ausgabe)
        If td.Rows.Count > 0 Then 'VSt
          ' For payouts, the caret goes just before the first cell of the row three from the
          ' bottom. The new rows are added relative to that row.
          T.Selection.Start = tbl.Cells.GetItem(tbl.Rows.Count - 3, 1).Start - 1
          tbl.Rows.Add(TXTextControl.TableAddPosition.After, td.Rows.Count + 1)

          Dim sumAusgabe As Double
          Dim sumVST As Double

          For i = 0 To td.Rows.Count - 1
            sumAusgabe = .ColumnSumFromTax(TypeValueCol.Ausgabe, td.Rows(i).Item(0))
            sumVST = .ColumnSumFromTax(TypeValueCol.VST, td.Rows(i).Item(0))

            tbl.Cells.GetItem(i + rw, 1).Text = PrintProperties.CurrencyValueToString(sumAusgabe)
            tbl.Cells.GetItem(i + rw, 2).Text = PrintProperties.CurrencyValueToString(sumVST)
            tbl.Cells.GetItem(i + rw, 4).Text = PrintProperties.CurrencyValueToString(sumAusgabe - sumVST)
            tbl.Cells.GetItem(i + rw, 3).Text = Format(td.Rows(i).Item(0), "N") & "%"

            summeGes_ST(2) += sumAusgabe
            summeGes_ST(3) += sumVST
          Next

          ' The payout subtotal again lands at the row after the last rate row, because i equals
          ' the rate count after the loop.
          tbl.Cells.GetItem(i + rw, 1).Text = PrintProperties.CurrencyValueToString(summeGes_ST(2))
          tbl.Cells.GetItem(i + rw, 2).Text = PrintProperties.CurrencyValueToString(summeGes_ST(3))
          tbl.Cells.GetItem(i + rw, 4).Text = PrintProperties.CurrencyValueToString(summeGes_ST(2) - summeGes_ST(3))

          tbl.Rows.GetItem(tbl.Rows.Count - 3).CellFormat.TopBorderWidth = 1
          tbl.Rows.GetItem(tbl.Rows.Count - 3).Select()
          T.Selection.Bold = True
          T.Selection.Length = 0
        End If 'VSt

        ' The balance row takes income minus payouts in each column. Example: income 119/19 and
        ' payouts 59.50/9.50 give 59.50, 9.50 and a net of 100 - 50 = 50.
        tbl.Cells.GetItem(tbl.Rows.Count, 1).Text = PrintProperties.CurrencyValueToString(summeGes_ST(0) - summeGes_ST(2))
        tbl.Cells.GetItem(tbl.Rows.Count, 2).Text = PrintProperties.CurrencyValueToString(summeGes_ST(1) - summeGes_ST(3))
        tbl.Cells.GetItem(tbl.Rows.Count, 4).Text = PrintProperties.CurrencyValueToString((summeGes_ST(0) - summeGes_ST(1)) - (summeGes_ST(2) - summeGes_ST(3)))

        ' Clears the selection left by the bold formatting and returns the caret to the start of
        ' the document.
        T.Selection.Length = 0
        T.Selection.Start = 0
      End With
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Same layout as the monthly version, but the sums cover RefDay only. Unlike the monthly
  ''' version, it also writes the caption rows 1, 3 and 5 itself and applies the standard font and
  ''' A4 formatting before filling.
  ''' </summary>
  Private Sub CashTurnoverByTax(ByVal T As TXTextControl.TextControl, ByVal RefDay As Date, ByVal PrintProperties As TemplateMembers)
    Try
      Dim tbl As TXTextControl.Table = Nothing
      Dim i As Integer
      Dim sumEinnahme As Double
      Dim sumUST As Double
      Dim summeGes_ST(3) As Double
      Dim rw As Integer

      With STG.cdCashBox
        TextFieldFill(T, "Head", "Tagesumsätze", , True)
        TextFieldFill(T, "Zeitraum", Format(RefDay, "dddd, dd.MM.yyyy"), , True)
        setSelectionStandardFont(T)
        formatA4(T, False)

        tbl = T.Tables.GetItem(99)
        TableRowFillCells(tbl, 1, New String() {"Einnahmen", "UST", "", "Netto"})
        TableRowFillCells(tbl, 3, New String() {"Ausgaben", "VST", "", "Netto"})
        TableRowFillCells(tbl, 5, New String() {"Saldo", "", "", ""})

        ' This list holds only the income rates that appear on RefDay. Each per-rate sum below is
        ' limited to that day as well.
        Dim td As DataTable = .TaxToDistinctTable(TypeValueCol.Einnahme, RefDay)

        If td.Rows.Count > 0 Then 'MWST--------------------BEG
          T.Selection.Start = tbl.Cells.GetItem(2, 1).Start - 1
          tbl.Rows.Add(TXTextControl.TableAddPosition.After, td.Rows.Count + 1)
          For i = 0 To td.Rows.Count - 1
            sumEinnahme = .ColumnSumFromTax(TypeValueCol.Einnahme, td.Rows(i).Item(0), RefDay)
            sumUST = .ColumnSumFromTax(TypeValueCol.UST, td.Rows(i).Item(0), RefDay)
            tbl.Cells.GetItem(i + 2, 1).Text = PrintProperties.CurrencyValueToString(sumEinnahme)
            tbl.Cells.GetItem(i + 2, 2).Text = PrintProperties.CurrencyValueToString(sumUST)
            tbl.Cells.GetItem(i + 2, 4).Text = PrintProperties.CurrencyValueToString(sumEinnahme - sumUST)
            tbl.Cells.GetItem(i + 2, 3).Text = Format(td.Rows(i).Item(0), "N") & "%"

            summeGes_ST(0) += sumEinnahme
            summeGes_ST(1) += sumUST
          Next

          tbl.Cells.GetItem(i + 2, 1).Text = PrintProperties.CurrencyValueToString(summeGes_ST(0))
          tbl.Cells.GetItem(i + 2, 2).Text = PrintProperties.CurrencyValueToString(summeGes_ST(1))
          tbl.Cells.GetItem(i + 2, 4).Text = PrintProperties.CurrencyValueToString(summeGes_ST(0) - summeGes_ST(1))

          tbl.Rows.GetItem(tbl.Rows.Count - 5).CellFormat.TopBorderWidth = 1
          tbl.Rows.GetItem(tbl.Rows.Count - 5).Select()
          T.Selection.Bold = True
          T.Selection.Length = 0
        End If 'MWST--------------------END
        rw = tbl.Rows.Count - 2

        td = .TaxToDistinctTable(TypeValueCol.Ausgabe, RefDay)
        If td.Rows.Count > 0 Then 'VSt
          T.Selection.Start = tbl.Cells.GetItem(tbl.Rows.Count - 3, 1).Start - 1
          tbl.Rows.Add(TXTextControl.TableAddPosition.After, td.Rows.Count + 1)

          Dim sumAusgabe As Double
          Dim sumVST As Double

          For i = 0 To td.Rows.Count - 1
            sumAusgabe = .ColumnSumFromTax(TypeValueCol.Ausgabe, td.Rows(i).Item(0), RefDay)
            sumVST = .ColumnSumFromTax(TypeValueCol.VST, td.Rows(i).Item(0), RefDay)

            tbl.Cells.GetItem(i + rw, 1).Text = PrintProperties.CurrencyValueToString(sumAusgabe)
            tbl.Cells.GetItem(i + rw, 2).Text = PrintProperties.CurrencyValueToString(sumVST)
            tbl.Cells.GetItem(i + rw, 4).Text = PrintProperties.CurrencyValueToString(sumAusgabe - sumVST)
            tbl.Cells.GetItem(i + rw, 3).Text = Format(td.Rows(i).Item(0), "N") & "%"

            summeGes_ST(2) += sumAusgabe
            summeGes_ST(3) += sumVST
          Next

          tbl.Cells.GetItem(i + rw, 1).Text = PrintProperties.CurrencyValueToString(summeGes_ST(2))
          tbl.Cells.GetItem(i + rw, 2).Text = PrintProperties.CurrencyValueToString(summeGes_ST(3))
          tbl.Cells.GetItem(i + rw, 4).Text = PrintProperties.CurrencyValueToString(summeGes_ST(2) - summeGes_ST(3))

          tbl.Rows.GetItem(tbl.Rows.Count - 3).CellFormat.TopBorderWidth = 1
          tbl.Rows.GetItem(tbl.Rows.Count - 3).Select()
          T.Selection.Bold = True
          T.Selection.Length = 0
        End If 'VSt

        tbl.Cells.GetItem(tbl.Rows.Count, 1).Text = PrintProperties.CurrencyValueToString(summeGes_ST(0) - summeGes_ST(2))
        tbl.Cells.GetItem(tbl.Rows.Count, 2).Text = PrintProperties.CurrencyValueToString(summeGes_ST(1) - summeGes_ST(3))
        tbl.Cells.GetItem(tbl.Rows.Count, 4).Text = PrintProperties.CurrencyValueToString((summeGes_ST(0) - summeGes_ST(1)) - (summeGes_ST(2) - summeGes_ST(3)))

        T.Selection.Length = 0
        T.Selection.Start = 0
      End With
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Monthly turnover by account. There is one row per distinct account, showing income, UST, net
  ''' income, payout, VST and net payout. The table's last row holds the column totals.
  ''' </summary>
  Private Sub CashTurnoverByAccount(ByVal T As TXTextControl.TextControl, ByVal PrintProperties As TemplateMembers)
    Try
      Dim tbl As TXTextControl.Table = Nothing
      Dim i As Integer

      Dim sumGesEIN_UST_AUS_VST(3) As Double
      Dim tmpSum(3) As Double

      With STG.cdCashBox
        TextFieldFill(T, "Head", "Monatsumsätze", , True)
        TextFieldFill(T, "Zeitraum", .activeDateRangeCaption, , True)

        ' The distinct view supplies Konto for the sums and knr, kname and mwst for the row label.
        Dim rvs As DataView = .AccountToDistinctView

        tbl = T.Tables.GetItem(99)
        With T.Selection
          .Length = 0
          .Start = tbl.Cells.GetItem(2, 1).Start - 1
        End With
        ' Adds one row per account after the row that holds the caret. This runs before the empty
        ' check, so the count can be zero here.
        tbl.Rows.Add(TXTextControl.TableAddPosition.After, rvs.Count)

        If rvs.Count > 0 Then
          For i = 0 To rvs.Count - 1
            ' Each account's four sums are read separately from STG.cdCashBox. tmpSum is
            ' overwritten on every pass, and its values are added into the period totals.
            tmpSum(0) = STG.cdCashBox.ColumnSumFromAccount(TypeValueCol.Einnahme, rvs.Item(i).Item("Konto"))
            tmpSum(1) = STG.cdCashBox.ColumnSumFromAccount(TypeValueCol.UST, rvs.Item(i).Item("Konto"))
            tmpSum(2) = STG.cdCashBox.ColumnSumFromAccount(TypeValueCol.Ausgabe, rvs.Item(i).Item("Konto"))
            tmpSum(3) = STG.cdCashBox.ColumnSumFromAccount(TypeValueCol.VST, rvs.Item(i).Item("Konto"))

            ' The label is knr, a space, then kname followed directly by mwst. Trim removes the
            ' leading space when knr is empty.
            TableRowFillCells(tbl, i + 2, New String() {Trim(rvs.Item(i).Item("knr").ToString & " " & rvs.Item(i).Item("kname") & rvs.Item(i).Item("mwst").ToString), _
                                                      PrintProperties.CurrencyValueToString(tmpSum(0)), _
                                                      PrintProperties.CurrencyValueToString(tmpSum(1)), _
                                                      PrintProperties.CurrencyValueToString(tmpSum(0) - tmpSum(1)), _
                                                      PrintProperties.CurrencyValueToString(tmpSum(2)), _
                                                      PrintProperties.CurrencyValueToString(tmpSum(3)), _
                                                      PrintProperties.CurrencyValueToString(tmpSum(2) - tmpSum(3))})

            ' These running totals feed the final row, and their nets are recomputed from the
            ' totals there.
            sumGesEIN_UST_AUS_VST(0) += tmpSum(0)
            sumGesEIN_UST_AUS_VST(1) += tmpSum(1)
            sumGesEIN_UST_AUS_VST(2) += tmpSum(2)
            sumGesEIN_UST_AUS_VST(3) += tmpSum(3)
          Next

          'Endsummen ausgeben
          TableRowFillCells(tbl, tbl.Rows.Count, New String() {Nothing, _
                                                    PrintProperties.CurrencyValueToString(sumGesEIN_UST_AUS_VST(0)), _
                                                    PrintProperties.CurrencyValueToString(sumGesEIN_UST_AUS_VST(1)), _
                                                    PrintProperties.CurrencyValueToString((sumGesEIN_UST_AUS_VST(0) - sumGesEIN_UST_AUS_VST(1))), _
                                                    PrintProperties.CurrencyValueToString(sumGesEIN_UST_AUS_VST(2)), _
                                                    PrintProperties.CurrencyValueToString(sumGesEIN_UST_AUS_VST(3)), _
                                                    PrintProperties.CurrencyValueToString(sumGesEIN_UST_AUS_VST(2) - sumGesEIN_UST_AUS_VST(3))})
        End If

        T.Selection.Length = 0
        T.Selection.Start = 0
      End With
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Same as the monthly account list, but the distinct accounts and every sum are limited to
  ''' RefDay, and the Zeitraum field shows that day written out.
  ''' </summary>
  Private Sub CashTurnoverByAccount(ByVal T As TXTextControl.TextControl, ByVal RefDay As Date, ByVal PrintProperties As TemplateMembers)
    Try
      Dim tbl As TXTextControl.Table = Nothing
      Dim i As Integer

      Dim sumGesEIN_UST_AUS_VST(3) As Double
      Dim tmpSum(3) As Double

      With STG.cdCashBox
        TextFieldFill(T, "Head", "Tagesumsätze", , True)
        TextFieldFill(T, "Zeitraum", Format(RefDay, "dddd, dd.MM.yyyy"), , True)

        ' Only accounts with bookings on RefDay appear, so the number of added rows follows that
        ' day's data.
        Dim rvs As DataView = .AccountToDistinctView(RefDay)

        tbl = T.Tables.GetItem(99)
        With T.Selection
          .Length = 0
          .Start = tbl.Cells.GetItem(2, 1).Start - 1
        End With
        tbl.Rows.Add(TXTextControl.TableAddPosition.After, rvs.Count)

        If rvs.Count > 0 Then
          For i = 0 To rvs.Count - 1
            tmpSum(0) = .ColumnSumFromAccount(TypeValueCol.Einnahme, rvs.Item(i).Item("Konto"), RefDay)
            tmpSum(1) = .ColumnSumFromAccount(TypeValueCol.UST, rvs.Item(i).Item("Konto"), RefDay)
            tmpSum(2) = .ColumnSumFromAccount(TypeValueCol.Ausgabe, rvs.Item(i).Item("Konto"), RefDay)
            tmpSum(3) = .ColumnSumFromAccount(TypeValueCol.VST, rvs.Item(i).Item("Konto"), RefDay)

            TableRowFillCells(tbl, i + 2, New String() {Trim(rvs.Item(i).Item("knr").ToString & " " & rvs.Item(i).Item("kname") & rvs.Item(i).Item("mwst").ToString), _
                                                        PrintProperties.CurrencyValueToString(tmpSum(0)), _
                                                        PrintProperties.CurrencyValueToString(tmpSum(1)), _
                                                        PrintProperties.CurrencyValueToString(tmpSum(0) - tmpSum(1)), _
                                                        PrintProperties.CurrencyValueToString(tmpSum(2)), _
                                                        PrintProperties.CurrencyValueToString(tmpSum(3)), _
                                                        PrintProperties.CurrencyValueToString(tmpSum(2) - tmpSum(3))})

            sumGesEIN_UST_AUS_VST(0) += tmpSum(0)
            sumGesEIN_UST_AUS_VST(1) += tmpSum(1)
            sumGesEIN_UST_AUS_VST(2) += tmpSum(2)
            sumGesEIN_UST_AUS_VST(3) += tmpSum(3)
          Next

          TableRowFillCells(tbl, tbl.Rows.Count, New String() {Nothing, _
                                                              PrintProperties.CurrencyValueToString(sumGesEIN_UST_AUS_VST(0)), _
                                                              PrintProperties.CurrencyValueToString(sumGesEIN_UST_AUS_VST(1)), _
                                                              PrintProperties.CurrencyValueToString((sumGesEIN_UST_AUS_VST(0) - sumGesEIN_UST_AUS_VST(1))), _
                                                              PrintProperties.CurrencyValueToString(sumGesEIN_UST_AUS_VST(2)), _
                                                              PrintProperties.CurrencyValueToString(sumGesEIN_UST_AUS_VST(3)), _
                                                              PrintProperties.CurrencyValueToString(sumGesEIN_UST_AUS_VST(2) - sumGesEIN_UST_AUS_VST(3))})
        End If

        T.Selection.Length = 0
        T.Selection.Start = 0
      End With
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub


  ''' <summary>
  ''' Picks the journal template row. The configured ID is tried first, then the first row with TP=0
  ''' and KEDIT=1. If neither matches, dr(0) throws, the error is reported and Nothing is returned.
  ''' </summary>
  Private Function GetPrintTemplateJournal() As DataRow
    Try
      Dim dr As DataRow() = STG.cdCashBox.Tables.StmTemplates.Table.Select("ID=" & CFG.App.PrintTemplateJournalID.ToString)
      If dr.Length = 0 Then dr = STG.cdCashBox.Tables.StmTemplates.Table.Select("TP=0 and KEDIT=1")
      Return dr(0)
    Catch ex As Exception
      msgDRABETRO(ex.Message)
      Return Nothing
    End Try
  End Function
  ''' <summary>
  ''' Returns only the template bytes (TValue) for LoadPrintTemplate, not the whole row. The
  ''' fallback filter is the same TP=1 match used for payouts.
  ''' </summary>
  Private Function GetPrintTemplateBooking() As Byte()
    Try
      Dim dr As DataRow() = STG.cdCashBox.Tables.StmTemplates.Table.Select("ID=" & CFG.App.PrintTemplateBookingID.ToString)
      If dr.Length = 0 Then dr = STG.cdCashBox.Tables.StmTemplates.Table.Select("TP=1 and KEDIT=1")
      Return dr(0).Item("TValue")
    Catch ex As Exception
      msgDRABETRO(ex.Message)
      Return Nothing
    End Try
  End Function
  ''' <summary>
  ''' Uses the configured payout-receipt ID. It falls back to the same TP=1 and KEDIT=1 row as the
  ''' deposit receipt.
  ''' </summary>
  Private Function GetPrintTemplateBookingOut() As Byte()
    Try
      Dim dr As DataRow() = STG.cdCashBox.Tables.StmTemplates.Table.Select("ID=" & CFG.App.PrintTemplateBookingOutID.ToString)
      If dr.Length = 0 Then dr = STG.cdCashBox.Tables.StmTemplates.Table.Select("TP=1 and KEDIT=1")
      Return dr(0).Item("TValue")
    Catch ex As Exception
      msgDRABETRO(ex.Message)
      Return Nothing
    End Try
  End Function
  ''' <summary>
  ''' Returns the whole row, which the TemplateValues wrapper expects. The fallback is the first row
  ''' with TP=2 and KEDIT=1.
  ''' </summary>
  Private Function GetPrintTemplateTurnoverTax() As DataRow
    Try
      Dim dr As DataRow() = STG.cdCashBox.Tables.StmTemplates.Table.Select("ID=" & CFG.App.PrintTemplateTurnoverByTax.ToString)
      If dr.Length = 0 Then dr = STG.cdCashBox.Tables.StmTemplates.Table.Select("TP=2 and KEDIT=1")
      Return dr(0)
    Catch ex As Exception
      msgDRABETRO(ex.Message)
      Return Nothing
    End Try
  End Function
  ''' <summary>
  ''' Returns the template row for the account turnover list. The fallback is the first row with
  ''' TP=3 and KEDIT=1.
  ''' </summary>
  Private Function GetPrintTemplateTurnoverAccount() As DataRow
    Try
      Dim dr As DataRow() = STG.cdCashBox.Tables.StmTemplates.Table.Select("ID=" & CFG.App.PrintTemplateTurnoverByAccount.ToString)
      If dr.Length = 0 Then dr = STG.cdCashBox.Tables.StmTemplates.Table.Select("TP=3 and KEDIT=1")
      Return dr(0)
    Catch ex As Exception
      msgDRABETRO(ex.Message)
      Return Nothing
    End Try
  End Function
  ''' <summary>
  ''' Returns the template row for statistics. The fallback is the first row with TP=4 and KEDIT=1.
  ''' When nothing matches, Nothing is returned after the message.
  ''' </summary>
  Private Function GetPrintTemplateStatistic() As DataRow
    Try
      Dim dr As DataRow() = STG.cdCashBox.Tables.StmTemplates.Table.Select("ID=" & CFG.App.PrintTemplateStatistic.ToString)
      If dr.Length = 0 Then dr = STG.cdCashBox.Tables.StmTemplates.Table.Select("TP=4 and KEDIT=1")
      Return dr(0)
    Catch ex As Exception
      msgDRABETRO(ex.Message)
      Return Nothing
    End Try
  End Function

End Module

End Namespace
