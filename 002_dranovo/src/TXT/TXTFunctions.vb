Imports System.Drawing.Printing

Namespace TXT
''' <summary>
''' Hilfsfunktionen für das Textverarbeitungs-Steuerelement (TX Text Control): Textfelder füllen, Tabellen,
''' Kopf- und Fußzeilen, Seitenformat, Schrift, Bilder, Drucken und Maßeinheiten. Seitenmaße in 1/100 Zoll,
''' Tabellen- und Bildmaße in Twips (1440 je Zoll).
''' </summary>
Public Module TXTFunctions

    ''' <summary>Standardschrift für Ausdrucke (setSelectionStandardFont)</summary>
    Private Const StandardFontName As String = "Arial"
    ''' <summary>Schriftgröße der Standardschrift in Twips (10 pt)</summary>
    Private Const StandardFontSize As Integer = 200

#Region "Textfelder"
    ''' <summary>
    ''' Schreibt Value in jedes Textfeld mit dem Namen FieldName; ein Name, den das Dokument nicht enthält,
    ''' wird übergangen. Felder, die den Wert schon zeigen, bleiben unverändert (kein neues Changed-Ereignis).
    ''' </summary>
    ''' <param name="Value">Text oder Datenbankwert; Nothing und DBNull ergeben einen leeren Text</param>
    ''' <param name="ShowActivated">Feld beim Bearbeiten hervorheben</param>
    ''' <param name="IncludeHeaderFooter">auch die Felder der Kopf- und Fußzeilen füllen</param>
    Public Sub TextFieldFill(ByVal tx As TXTextControl.TextControl, ByVal FieldName As String, ByVal Value As Object, _
                             Optional ByVal ShowActivated As Boolean = True, Optional ByVal IncludeHeaderFooter As Boolean = False)
        Try
            If IsNothing(tx) Then Exit Sub
            Dim txt As String = If(IsNothing(Value) OrElse IsDBNull(Value), String.Empty, CStr(Value))

            Dim Fields As New List(Of TXTextControl.TextField)(tx.TextFields)
            If IncludeHeaderFooter Then
                For Each hf As TXTextControl.HeaderFooter In tx.HeadersAndFooters
                    For Each fld As TXTextControl.TextField In hf.TextFields
                        If Not Fields.Contains(fld) Then Fields.Add(fld)
                    Next
                Next
            End If

            For Each fld As TXTextControl.TextField In Fields
                If String.Equals(fld.Name, FieldName, StringComparison.OrdinalIgnoreCase) Then
                    fld.ShowActivated = ShowActivated
                    If fld.Text <> txt Then fld.Text = txt
                End If
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Textfeld " & FieldName)
        End Try
    End Sub

    ''' <summary>
    ''' Füllt die Standard-Textfelder jeder Vorlage: TDat (heutiges Datum) und Seite (Seitenzahl gesamt),
    ''' auch in Kopf- und Fußzeilen.
    ''' </summary>
    Public Sub FillDefaultTextfields(ByVal tx As TXTextControl.TextControl)
        Try
            If IsNothing(tx) Then Exit Sub
            TextFieldFill(tx, "TDat", Format(Today, "d"), , True)
            TextFieldFill(tx, "Seite", CStr(tx.Pages), False, True)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region

#Region "Tabellen"
    ''' <summary>
    ''' Schreibt Values der Reihe nach in die Zellen 1, 2, ... der Zeile Row. Ein Wert Nothing lässt seine
    ''' Zelle unverändert; Werte über die Spaltenzahl hinaus werden übergangen.
    ''' </summary>
    Public Sub TableRowFillCells(ByVal tbl As TXTextControl.Table, ByVal Row As Integer, ByVal ParamArray Values() As String)
        Try
            If IsNothing(tbl) OrElse IsNothing(Values) Then Exit Sub
            If Row < 1 OrElse Row > tbl.Rows.Count Then Exit Sub
            For i As Integer = 0 To Math.Min(Values.Length, tbl.Columns.Count) - 1
                If Not IsNothing(Values(i)) Then tbl.Cells.GetItem(Row, i + 1).Text = Values(i)
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Standardformat der Tabellenzellen: Rahmenlinien links, oben, rechts und unten (Breite in Twips) für
    ''' alle Zeilen der Tabelle.
    ''' </summary>
    Public Sub TableColumnDefaultFormat(ByVal tbl As TXTextControl.Table, ByVal BorderLeft As Integer, ByVal BorderTop As Integer, _
                                        ByVal BorderRight As Integer, ByVal BorderBottom As Integer)
        Try
            If IsNothing(tbl) Then Exit Sub
            For r As Integer = 1 To tbl.Rows.Count
                With tbl.Rows.GetItem(r).CellFormat
                    .LeftBorderWidth = BorderLeft
                    .TopBorderWidth = BorderTop
                    .RightBorderWidth = BorderRight
                    .BottomBorderWidth = BorderBottom
                End With
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region

#Region "Kopf- und Fußzeilen"
    ''' <summary>
    ''' Legt die Kopf- oder Fußzeile des Typs an, falls das Dokument sie noch nicht hat, und aktiviert sie zur
    ''' Bearbeitung (löst HeaderFooterActivated aus).
    ''' </summary>
    Public Sub HeaderFooterActivate(ByVal tx As TXTextControl.TextControl, ByVal HFType As TXTextControl.HeaderFooterType)
        Try
            If IsNothing(tx) Then Exit Sub
            If IsNothing(tx.HeadersAndFooters.GetItem(HFType)) Then tx.HeadersAndFooters.Add(HFType)
            tx.HeadersAndFooters.GetItem(HFType).Activate()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region

#Region "Seitenformat & Schrift"
    ''' <summary>
    ''' Setzt das Seitenformat DIN A4 (210 x 297 mm) im Hoch- oder Querformat; die Ränder bleiben.
    ''' </summary>
    Public Sub formatA4(ByVal tx As TXTextControl.TextControl, ByVal Landscape As Boolean)
        Try
            If IsNothing(tx) Then Exit Sub
            Dim w As Double = convertMMToCentiInch(210)
            Dim h As Double = convertMMToCentiInch(297)
            If Landscape Then
                tx.PageSize = New TXTextControl.PageSize(h, w)
            Else
                tx.PageSize = New TXTextControl.PageSize(w, h)
            End If
            tx.Landscape = Landscape
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Setzt die Seitengröße (1/100 Zoll). Mit RotateMargins werden die Ränder mit der Seite gedreht:
    ''' der obere Rand wird zum linken, der linke zum oberen usw.
    ''' </summary>
    Public Sub setDocPageSize(ByVal tx As TXTextControl.TextControl, ByVal PageSize As System.Drawing.Size, ByVal RotateMargins As Boolean)
        Try
            If IsNothing(tx) Then Exit Sub
            tx.PageSize = New TXTextControl.PageSize(PageSize.Width, PageSize.Height)
            If RotateMargins Then
                Dim m As TXTextControl.PageMargins = tx.PageMargins
                tx.PageMargins = New TXTextControl.PageMargins(m.Top, m.Left, m.Bottom, m.Right)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Standardschrift (Arial 10 pt) für die Auswahl und den danach eingefügten Text.
    ''' </summary>
    Public Sub setSelectionStandardFont(ByVal tx As TXTextControl.TextControl)
        Try
            If IsNothing(tx) Then Exit Sub
            tx.Selection.FontName = StandardFontName
            tx.Selection.FontSize = StandardFontSize
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Skaliert das Bild (Seitenverhältnis bleibt) auf Percent Prozent der nutzbaren Seitenbreite
    ''' (Seitenbreite ohne linken und rechten Rand).
    ''' </summary>
    Public Sub ScaleImageToPageWidth(ByVal tx As TXTextControl.TextControl, ByVal img As TXTextControl.Image, ByVal Percent As Integer)
        Try
            If IsNothing(tx) OrElse IsNothing(img) OrElse img.HorizontalScaling <= 0 Then Exit Sub
            With tx.Sections.GetItem.Format
                Dim usable As Integer = DRABETRO.Components.Calculation.CalcFunctions.convCentiInchToTWIPS(.PageSize.Width - .PageMargins.Left - .PageMargins.Right)
                ' Width of the picture at 100 percent, in twips.
                Dim natural As Double = img.Size.Width * 100.0 / img.HorizontalScaling
                If natural <= 0 OrElse usable <= 0 Then Exit Sub
                Dim scaling As Integer = Math.Max(1, CInt(Math.Round(usable * Percent / natural)))
                img.HorizontalScaling = scaling
                img.VerticalScaling = scaling
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region

#Region "Drucken"
    ''' <summary>
    ''' Druckt das Dokument unter dem Namen DocName; mit ShowDialog wählt der Benutzer zuvor Drucker, Seiten
    ''' und Anzahl im Druckdialog, sonst geht es an den Standarddrucker.
    ''' </summary>
    Public Sub PrintTextControl(ByVal tx As TXTextControl.TextControl, ByVal ShowDialog As Boolean, ByVal DocName As String)
        Try
            If IsNothing(tx) Then Exit Sub
            If PrinterSettings.InstalledPrinters.Count = 0 Then
                msgDRABETRO("Es ist kein Drucker installiert.", MsgBoxStyle.Exclamation, "Drucken")
                Exit Sub
            End If

            Using PD As New PrintDocument
                PD.DocumentName = DocName
                If ShowDialog Then
                    Dim Pages As Integer = Math.Max(1, tx.Pages)
                    With PD.PrinterSettings
                        .MinimumPage = 1
                        .MaximumPage = Pages
                        .FromPage = 1
                        .ToPage = Pages
                    End With
                    Using dlg As New PrintDialog
                        dlg.Document = PD
                        dlg.AllowSomePages = True
                        dlg.UseEXDialog = True
                        If dlg.ShowDialog(tx.FindForm) <> DialogResult.OK Then Exit Sub
                    End Using
                End If
                tx.Print(PD)
            End Using
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Drucken")
        End Try
    End Sub
#End Region

#Region "Maßeinheiten"
    ''' <summary>Twips in Millimeter (gerundet); 1 mm = 56,7 Twips</summary>
    Public Function convertTwipsToMM(ByVal Twips As Integer) As Integer
        Try
            Return CInt(Math.Round(Twips * 25.4 / 1440))
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>Millimeter in Twips (gerundet)</summary>
    Public Function convertMMToTwips(ByVal MM As Integer) As Integer
        Try
            Return CInt(Math.Round(MM * 1440 / 25.4))
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>Millimeter in 1/100 Zoll (Einheit der Seitenmaße)</summary>
    Private Function convertMMToCentiInch(ByVal MM As Double) As Double
        Return Math.Round(MM * 100 / 25.4, 1)
    End Function
#End Region

End Module
End Namespace
