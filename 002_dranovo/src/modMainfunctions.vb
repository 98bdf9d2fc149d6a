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
    ''' Öffnet die Hilfe (Kassenbuch.sdshlp im Datenverzeichnis), unter Windows auf Wunsch beim
    ''' Thema Topic, sonst mit dem Programm, das das System der Datei zuordnet.
    ''' </summary>
    Public Sub ShowMyHelp(Optional ByVal Topic As Integer = 0)
        Try
            Dim helpFile As String = STG.DirectoryApplicationData() & "Kassenbuch.sdshlp"
            If Not IO.File.Exists(helpFile) Then
                msgDRABETRO("Die Hilfedatei " & helpFile & " wurde nicht gefunden.", MsgBoxStyle.Exclamation, "Hilfe")
            ElseIf Environment.OSVersion.Platform = PlatformID.Win32NT Then
                If Topic > 0 Then
                    Help.ShowHelp(Nothing, helpFile, HelpNavigator.TopicId, Topic.ToString)
                Else
                    Help.ShowHelp(Nothing, helpFile)
                End If
            Else
                Process.Start(New ProcessStartInfo(helpFile) With {.UseShellExecute = True})
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Hilfe")
        End Try
    End Sub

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
                Case "Betrag", "Listing" : content = "Betrag der Buchung"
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
