Partial Module modMainFunctions

    ''' <summary>Titel der Meldungen, wenn der Aufrufer keinen angibt</summary>
    Private Const ProgramCaption As String = "DRABETRO Kasse"

    ''' <summary>
    ''' Zentrale Meldung des Programms. Buttons ist ein MsgBoxStyle (Schaltflächen, Symbol und
    ''' Standardschaltfläche, auch kombiniert); ohne Title steht der Programmname im Fenstertitel.
    ''' Liefert die Wahl des Benutzers (OK, Cancel, Yes, No ...).
    ''' </summary>
    Public Function msgDRABETRO(ByVal Prompt As String, Optional ByVal Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As String = Nothing) As DialogResult
        Try
            ' MsgBoxStyle und MessageBox verwenden dieselben Zahlenwerte für Schaltflächen, Symbol
            ' und Standardschaltfläche.
            Dim caption As String = If(String.IsNullOrEmpty(Title), ProgramCaption, Title)
            Return MessageBox.Show(Prompt, caption, CType(Buttons And &H7, MessageBoxButtons),
                                   CType(Buttons And &H70, MessageBoxIcon), CType(Buttons And &H300, MessageBoxDefaultButton))
        Catch ex As Exception
            ' Hier kann nur noch die Konsole helfen, ein weiterer Aufruf würde erneut scheitern.
            Console.Error.WriteLine(ProgramCaption & ": " & Prompt & " (" & ex.Message & ")")
            Return DialogResult.Cancel
        End Try
    End Function

    ''' <summary>
    ''' Datum für #...# in DataTable-Filtern und Access-SQL: Monat/Tag/Jahr, unabhängig von der
    ''' Ländereinstellung. Beispiel: 5. März 2024 ergibt "03/05/2024".
    ''' </summary>
    Public Function DateToSystemDataExpression(ByVal Datum As Date) As String
        Try
            Return Datum.ToString("MM\/dd\/yyyy", Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Datumsumwandlung")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Datum für '...' in SQL-Server-SQL: yyyy-MM-ddTHH:mm:ss, das der Server unter jeder
    ''' Spracheinstellung gleich liest. Beispiel: 5. März 2024, 14:30 Uhr ergibt "2024-03-05T14:30:00".
    ''' </summary>
    Public Function DateToServerDataExpression(ByVal Datum As Date) As String
        Try
            Return Datum.ToString("yyyy-MM-dd'T'HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Datumsumwandlung")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Name der Buchungstabelle eines Kassenbuchs: Kassenbuch 1 ist "Kasse", jedes weitere
    ''' "Kasse" und seine Nummer, z.B. "Kasse2".
    ''' </summary>
    Public Function CashBoxTableName(ByVal ID As Long) As String
        Try
            If ID <= 1 Then Return "Kasse"
            Return "Kasse" & ID.ToString
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Kassenbuch")
            Return "Kasse"
        End Try
    End Function

    ''' <summary>
    ''' Öffnet die Hilfe (Kassenbuch.sdshlp im Datenverzeichnis, sonst die des Programms), eine
    ''' HTML-Seite, beim Thema Topic (ihr Anker "#Topic"), mit dem Betrachter des Systems: unter
    ''' Windows über Help, sonst über xdg-open, auf das das Programm nicht wartet.
    ''' </summary>
    Public Sub ShowMyHelp(Optional ByVal Topic As Integer = 0)
        Try
            Dim helpFile As String = STG.DirectoryApplicationData() & "Kassenbuch.sdshlp"
            If Not IO.File.Exists(helpFile) Then helpFile = IO.Path.Combine(STG.directoryApplication(), "Kassenbuch.sdshlp")
            If Not IO.File.Exists(helpFile) Then
                msgDRABETRO("Die Hilfedatei " & helpFile & " wurde nicht gefunden.", MsgBoxStyle.Exclamation, "Hilfe")
            ElseIf Environment.OSVersion.Platform = PlatformID.Win32NT Then
                If Topic > 0 Then
                    Help.ShowHelp(Nothing, helpFile, HelpNavigator.Topic, Topic.ToString)
                Else
                    Help.ShowHelp(Nothing, helpFile)
                End If
            Else
                Dim page As String = New Uri(IO.Path.GetFullPath(helpFile.Replace("\"c, "/"c))).AbsoluteUri & If(Topic > 0, "#" & Topic.ToString, "")
                Process.Start(New ProcessStartInfo("xdg-open", """" & page & """") With {.UseShellExecute = False})
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Hilfe")
        End Try
    End Sub

    ''' <summary>
    ''' F1 unter Mono: dort wird aus der Taste kein HelpRequested (Windows meldet sie als WM_HELP).
    ''' Der Filter löst HelpRequested des Fensters aus, in dem F1 gedrückt wurde.
    ''' </summary>
    Public Class HelpKeyFilter
        Implements IMessageFilter

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Try
                If m.Msg <> &H100 OrElse CInt(m.WParam.ToInt64 And &HFFFF) <> Keys.F1 Then Return False
                Dim ctl As Control = Control.FromChildHandle(m.HWnd)
                Dim frm As Form = If(TypeOf ctl Is Form, CType(ctl, Form), ctl?.FindForm)
                If frm Is Nothing Then Return False
                GetType(Control).GetMethod("OnHelpRequested", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(frm, {New HelpEventArgs(Control.MousePosition)})
                Return True
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Hilfe")
                Return False
            End Try
        End Function
    End Class

    ''' <summary>
    ''' Schreibt eine Tabelle als XML-Datei, mit WithSchema = True samt Schema.
    ''' </summary>
    Public Function XMLexportTable(ByVal Table As DataTable, ByVal FileName As String, ByVal WithSchema As Boolean) As Boolean
        Try
            If String.IsNullOrEmpty(Table.TableName) Then Table.TableName = "Tabelle"
            If WithSchema Then
                Table.WriteXml(FileName, XmlWriteMode.WriteSchema)
            Else
                Table.WriteXml(FileName)
            End If
            Return True
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "XML-Export")
            Return False
        End Try
    End Function

    ''' <summary>Bezeichnung einer Statistik</summary>
    Public Function StatisticName(ByVal TP As frmStatistic.TypeStatistic) As String
        Try
            Select Case TP
                Case frmStatistic.TypeStatistic.Years : Return "Jahresvergleich"
                Case frmStatistic.TypeStatistic.CashBoxes : Return "Kassenbuchvergleich"
                Case frmStatistic.TypeStatistic.Account : Return "Sachkonten"
                Case frmStatistic.TypeStatistic.CostCenter : Return "Kostenstellen"
            End Select
            Return TP.ToString
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Statistik")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Beschreibt, was das Programm beim Druck in das Vorlagenfeld FieldName schreibt (Anhang an
    ''' die Feldinfo im Vorlageneditor).
    ''' </summary>
    Public Function TemplateTextFieldContent(ByVal FieldName As String) As String
        Try
            Dim content As String
            Select Case FieldName
                Case "Zeitraum" : content = "Zeitraum der Auswertung"
                Case "Head" : content = "Art des Ausdrucks: Einnahme, Ausgabe, Monatsumsätze, Tagesumsätze"
                Case "TaxP" : content = "Steuersatz der Buchung"
                Case "Tax" : content = "Steueranteil der Buchung"
                Case "Listing" : content = "Betrag der Buchung"
                Case "ID" : content = "Belegnummer"
                Case "Datum" : content = "Belegdatum"
                Case "Saldo" : content = "Saldo der Umsätze im Zeitraum"
                Case "Anfangsbestand" : content = "Kassenbestand zu Beginn des Zeitraums"
                Case "Endbestand" : content = "Kassenbestand am Ende des Zeitraums"
                Case "Einnahmen" : content = "Summe der Einnahmen im Zeitraum"
                Case "Ausgaben" : content = "Summe der Ausgaben im Zeitraum"
                Case "MSchl" : content = "Monatsabschluss (letzter fixierter Monat)"
                Case "TDat" : content = "Aktuelles Tagesdatum = heute"
                Case "Seite" : content = "Anzahl Seiten gesamt"
                Case "SeiteNr" : content = "Laufende Seitennummer"
                Case "Pgw" : content = "Seitenwechsel"
                Case Else : content = "Benutzerdefiniertes Feld"
            End Select
            Return vbNewLine & "Inhalt: " & content
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Vorlagenfeld")
            Return ""
        End Try
    End Function

    ''' <summary>Zustand eines Umschalt-Werkzeugs (StateButtonTool); andere Werkzeuge ergeben False.</summary>
    Public Function GetStateButtonValue(ByVal Tool As Infragistics.Win.UltraWinToolbars.ToolBase) As Boolean
        Try
            If TypeOf Tool Is Infragistics.Win.UltraWinToolbars.StateButtonTool Then
                Return CType(Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
            End If
            Return False
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Werkzeug")
            Return False
        End Try
    End Function

End Module
