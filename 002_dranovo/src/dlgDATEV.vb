Imports System.IO
''' <summary>
''' DATEV- Export des gewählten Kassenbuchs (STG.ExportDatev): die Buchungen des gewählten Zeitraums
''' als Buchungsdatei (CSV mit Semikolon, Beträge mit Dezimalkomma) im DATEV- Exportordner.
''' </summary>
Public Class dlgDATEV

    ' Spalten der Buchungsdatei, eine Zeile je Buchung
    Private Const DatevHeader As String = "Umsatz;Soll/Haben-Kennzeichen;Konto;Gegenkonto;BU-Schlüssel;Belegfeld 1;Belegdatum;Buchungstext;Kostenstelle"

    ''' <summary>
    ''' The constructor only fills the display labels. If reading the settings throws, the error is
    ''' shown and the constructor still completes.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Try
            LabelCashBox.Text = STG.cdCashBox.SelectedCashBoxCaption
            LabelFolder.Text = CFG.Client.DatevExportFolderPath
            Dim prm As DatevExportParameter = CFG.App.DatevExportSettings
            ' The adviser and client numbers and the cash account are shown only when HasValidData
            ' holds. Otherwise the label says where to enter them.
            If prm.HasValidData Then
                LabelSettings.Text = prm.BeraterNummer & " / " & prm.MandantenNummer & "      Sachkonto Kasse: " & prm.StammKonto
            Else
                LabelSettings.Text = "nicht eingetragen (Einstellungen Kasse, Register Datev)"
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub dlgDATEV_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            ShowMyHelp(5)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub dlgDATEV_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' The shared reference in STG.ExportDatev is cleared on close, so it never points at a
            ' closed dialog.
            STG.ExportDatev = Nothing
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim ret As drabetroReturnArgs = ExportBookings()
            ' ExportBookings shows its own messages on every failure path. An invalid result
            ' therefore leaves LabelResult unchanged and needs no handling here.
            If ret.IsValid Then
                LabelResult.Text = "Geschrieben: " & ret.StringValue
                msgDRABETRO("Die DATEV- Datei wurde geschrieben:" & vbNewLine & ret.StringValue, MsgBoxStyle.Information, "DATEV- Export")
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Schreibt die Buchungsdatei des Zeitraums; IsValid und der Dateiname, wenn sie geschrieben wurde.
    ''' </summary>
    Private Function ExportBookings() As drabetroReturnArgs
        ' Every early Return hands back ret without IsValid set to True, which cmdOK_Click treats
        ' as nothing written.
        Dim ret As New drabetroReturnArgs
        Try
            Dim prm As DatevExportParameter = CFG.App.DatevExportSettings
            ' OrElse skips HasValidData when the settings object is Nothing.
            If IsNothing(prm) OrElse Not prm.HasValidData Then
                msgDRABETRO("Für den DATEV- Export fehlen die Beraternummer oder die Mandantennummer." & vbNewLine &
                            "Bitte tragen Sie beide unter Einstellungen Kasse im Register Datev ein.", MsgBoxStyle.Exclamation, "DATEV- Export")
                Return ret
            End If

            Dim span As drabetroDateRangeEditor.drabetroDateRange = DrabetroDateRangeEditor1.activeDateSpan
            Dim CD As New clsDataOperator
            ' The rows come from the period filter on column Datum. If loading fails, the export
            ' stops here without a message of its own.
            If Not CD.loadDaten("Datev", SQLEngine.SQLStrings.DatevMonthList(DrabetroDateRangeEditor1.sqlZeitraum("Datum", False)), False) Then Return ret
            Dim tbl As DataTable = CD.DataSet1.Tables("Datev")
            ' An empty period writes no file and leaves the opening-balance state untouched.
            If tbl.Rows.Count = 0 Then
                msgDRABETRO("Im Zeitraum " & Format(span.DatumVon, "dd.MM.yyyy") & " - " & Format(span.DatumBis, "dd.MM.yyyy") & " gibt es keine Buchungen.", MsgBoxStyle.Information, "DATEV- Export")
                Return ret
            End If

            ' The file is the header, then an optional opening-balance line, then exactly one line
            ' per booking row, in table order.
            Dim lines As New List(Of String) From {DatevHeader}
            ' Anfangsbestand: bei der ersten Übergabe (und erneut im Monat der ersten Übergabe)
            Dim withBalance As Boolean = STG.cdCashBox.AnfangsBestandExportDatev(span.DatumVon)
            If withBalance Then
                Using dl As New dlgDatevInitialValue(span.DatumVon)
                    ' Cancelling the opening-balance dialog aborts before anything is written, so
                    ' AnfangsBestandSetFixDate is not reached.
                    If dl.ShowDialog(Me) <> DialogResult.OK Then Return ret
                    ' A zero opening balance writes no line, but the export continues and the fix
                    ' date is still set afterwards.
                    If CDbl(dl.numAnfangsbestand.Value) <> 0 Then
                        ' The opening balance goes on the debit side of the cash account against
                        ' the chosen account, dated at the period start, with no tax key, receipt
                        ' or cost centre.
                        lines.Add(DatevLine(CDbl(dl.numAnfangsbestand.Value), "S", prm.StammKonto, CStr(dl.SK.Value), String.Empty, String.Empty, span.DatumVon, "Anfangsbestand", String.Empty))
                    End If
                End Using
            End If

            For Each rw As DataRow In tbl.Rows
                Dim ein As Double = If(rw.IsNull("Einnahme"), 0, CDbl(rw("Einnahme")))
                ' Null amounts count as 0. If aus > 0, the line uses aus with H; otherwise it uses
                ' ein with S. For example, Einnahme 50 and Ausgabe 0 gives "50,00;S". A row with
                ' both amounts keeps only the expense, and a row with neither writes "0,00;S".
                Dim aus As Double = If(rw.IsNull("Ausgabe"), 0, CDbl(rw("Ausgabe")))
                ' DATEV- Automatikkonten rechnen die Steuer selbst und bekommen keinen Steuerschlüssel
                Dim key As String = String.Empty
                ' Only rows whose U reads as 0 through Val get a tax key. Non-numeric text in U
                ' also reads as 0.
                If Val(rw("U").ToString) = 0 Then key = STG.cdCashBox.Tables.DatevTaxKey.GetTaxKey(ein, aus, If(rw.IsNull("MWST"), 0, CDbl(rw("MWST"))))
                ' Einnahme: Kasse im Soll, Ausgabe: Kasse im Haben
                lines.Add(DatevLine(If(aus > 0, aus, ein), If(aus > 0, "H", "S"), prm.StammKonto, rw("GegenKto").ToString, key,
                                    rw("Beleg").ToString, CDate(rw("Datum")), rw("Buchungstext").ToString, rw("Kost").ToString))
            Next

            ' The name joins both numbers, the cash box ID and the period dates as yyyyMMdd. A
            ' second export of the same period overwrites the earlier file.
            Dim fileName As String = Path.Combine(CFG.Client.DatevExportFolderPath, String.Format("DATEV_{0}_{1}_Kasse{2}_{3:yyyyMMdd}-{4:yyyyMMdd}.csv",
                                                  prm.BeraterNummer, prm.MandantenNummer, STG.cdCashBox.SelectedCashBoxID, span.DatumVon, span.DatumBis))
            ' Windows- Zeichensatz und Zeilenende, wie DATEV sie liest
            File.WriteAllText(fileName, String.Join(vbCrLf, lines) & vbCrLf, System.Text.Encoding.GetEncoding(1252))
            ' The fix date is set only after the file was written. A write error jumps to the
            ' Catch block without it.
            If withBalance Then STG.cdCashBox.AnfangsBestandSetFixDate(span.DatumVon)

            ret.IsValid = True
            ret.StringValue = fileName
            Return ret
        Catch ex As Exception
            ' Any exception in the export becomes a message and an invalid result.
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "DATEV- Export")
            Return ret
        End Try
    End Function

    ''' <summary>Eine Zeile der Buchungsdatei; Zeilenwechsel im Buchungstext werden Leerzeichen.</summary>
    Private Function DatevLine(ByVal Umsatz As Double, ByVal SollHaben As String, ByVal Konto As String, ByVal GegenKonto As String, ByVal Schluessel As String,
                               ByVal Beleg As String, ByVal Datum As Date, ByVal Text As String, ByVal Kost As String) As String
        ' CRLF is replaced first, so one line break becomes one space rather than two.
        Text = Text.Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ")
        ' The amount uses two decimals with a comma and no thousands separator, so 1234.5 becomes
        ' "1234,50". Only the receipt, text and cost centre are quoted, so semicolons inside them
        ' stay within one field.
        Return String.Join(";", Umsatz.ToString("0.00", New Globalization.CultureInfo("de-DE")), SollHaben, Konto, GegenKonto, Schluessel,
                           Quoted(Beleg), Format(Datum, "dd.MM.yyyy"), Quoted(Text), Quoted(Kost))
    End Function

    Private Function Quoted(ByVal value As String) As String
        ' Embedded quotes are doubled, so a"b becomes "a""b".
        Return """" & value.Replace("""", """""") & """"
    End Function

End Class
