Imports TXTextControl

Namespace PrintOut
''' <summary>
''' Interface für die Gestaltung und Druck von Dokumenten in dranovo
''' </summary>
''' <remarks></remarks>
Public Class PrintEditorHandler
  Private F As frmTextEditor

  Public Sub New()
    Try
      F = New frmTextEditor
      With F
        ' Show followed by Visible = False creates the form with its controls while keeping it out
        ' of sight until Raise is called.
        .WindowState = FormWindowState.Minimized
        .Show()
        .Visible = False
      End With
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Instantiiert eine neue Instanz für die Druckvorlagenbearbeitung
  ''' </summary>
  ''' <param name="PrintTemplate">Das Byte-Array der Druckvorlage</param>
  ''' <remarks></remarks>
  Public Sub New(ByVal PrintTemplate() As Byte)
    Try
      F = New frmTextEditor
      With F
        .WindowState = FormWindowState.Minimized
        .Show()
        .Visible = False
        ' The bytes must be in TX Text Control's internal Unicode format. Other data raises an
        ' exception that is only reported.
        .TextControl1.Load(PrintTemplate, BinaryStreamType.InternalUnicodeFormat)
      End With
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Lädt eine Druckvorlage in den Editor
  ''' </summary>
  ''' <param name="value">Die Daten der Druckvorlage als Byte-Array  eingelesener Daten</param>
  ''' <remarks>Die Daten müssen im Binary-Format vorliegen</remarks>
  Public Sub LoadPrintTemplate(ByVal value() As Byte)
    Try
      ' Load replaces the current document of the main editor.
      F.TextControl1.Load(value, BinaryStreamType.InternalUnicodeFormat)
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Liefert Zugriff auf das Haupt-TextControl des PrintEditors
  ''' </summary>
  ''' <value>Eine Referenz auf das Haupt-TextControl</value>
  ''' <returns>Eine Referenz auf das Haupt-TextControl</returns>
  ''' <remarks>Dieses TextControl beinhaltet das Hauptdokument des Formulars</remarks>
  Public ReadOnly Property MainEditor As TextControl
    Get
      Return F.TextControl1
    End Get
  End Property
  ''' <summary>
  ''' Liefert eine Referenz auf das Zweit-Editor-Textcontrol des PrintEditors
  ''' </summary>
  ''' <value>Eine Referenz auf das Unter-Editortextcontrol</value>
  ''' <returns>Das Textcontrol des Unter-Editors</returns>
  ''' <remarks></remarks>
  Public ReadOnly Property AssistantEditor As TextControl
    Get
      Return F.TextControl2
    End Get
  End Property
  ''' <summary>
  ''' Zeigt den PrintEditor an
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub Raise()
    Try
      ' Default text fields are filled on every call, before the form becomes visible.
      TXT.TXTFunctions.FillDefaultTextfields(F.TextControl1)
      F.WindowState = FormWindowState.Maximized
      F.Visible = True
      F.BringToFront()
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub
End Class

''' <summary>
''' Verwaltet eine Schablone zur Zusammenstellung der optionalen Buchungsstapelspalten in Abhängigkeit von Konfigurationseinstellungen
''' </summary>
''' <remarks></remarks>
Public Class CashJournalConstructor
  Private Cols As New Collections.ObjectModel.Collection(Of OptionalColumn)

  ''' <summary>
  ''' Enumeration der optionalen Spalten
  ''' </summary>
  ''' <remarks>Für den Index ist wichtig, dass die Spalten immer in fester Position im Blatt kommen sollen, aber 
  ''' sich deren Index ohne Berücksichtigung der Konfiguration verschieben kann. Die letzte Spalte Buchungstext ist nicht optional.</remarks>
  Enum OptionalColumn
    ''' <summary>Steuer</summary>
    ''' <remarks></remarks>
    Steuer = 0
    ''' <summary>Steuer %</summary>
    ''' <remarks></remarks>
    TaxPercent = 1
    ''' <summary>Sachkonto</summary>
    ''' <remarks></remarks>
    Sachkonto = 2
    ''' <summary>Kostenstelle</summary>
    ''' <remarks></remarks>
    Kostenstelle
    ''' <summary>Bestand</summary>
    ''' <remarks></remarks>
    Bestand
  End Enum
  ''' <summary>
  ''' Instantiiert ein Zusammensetzungsschema anhand der konfigurationsabhängig übergebenen Parameter
  ''' </summary>
  ''' <param name="UseTax">Länderabhängig, ob die Steuer in Buchungen verwendet wird</param>
  ''' <param name="UseAccount">Benutzereinstellung, ob Sachkonten in Buchungen verwendet werden</param>
  ''' <param name="UseCostCenter">Benutzereinstellung, ob Kostenstellen in Buchungen verwendet werden</param>
  ''' <param name="UseNewsSum">Benutzereinstellung, ob der Bestand in Buchungen ausgewiesen wird</param>
  ''' <remarks></remarks>
  Public Sub New(ByVal UseTax As Boolean,
                 ByVal UseAccount As Boolean,
                 ByVal UseCostCenter As Boolean,
                 ByVal UseNewsSum As Boolean)
    Try
      If UseTax Then
        Cols.Add(OptionalColumn.Steuer)
        Cols.Add(OptionalColumn.TaxPercent)
      End If
      ' Columns appear in the order they are added here, not in enum order. Bestand comes before
      ' Sachkonto and Kostenstelle although its value is the highest.
      If UseNewsSum Then Cols.Add(OptionalColumn.Bestand)
      If UseAccount Then Cols.Add(OptionalColumn.Sachkonto)
      If UseCostCenter Then Cols.Add(OptionalColumn.Kostenstelle)
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Liefert die im Konstruktor übergebenen optionalen Spalten
  ''' </summary>
  ''' <value>Eine Auflistung von Spalten</value>
  ''' <returns>Eine Auflistung von Spalten</returns>
  ''' <remarks></remarks>
  Public ReadOnly Property OptionalColumns As Collections.ObjectModel.Collection(Of OptionalColumn)
    Get
      Try
        ' The live collection is returned, so a caller adding or removing entries changes every
        ' later caption array of this instance.
        Return Cols
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return Nothing
      End Try
    End Get
  End Property
  ''' <summary>
  ''' Liefert ein Feld von Spaltenüberschriften
  ''' </summary>
  ''' <returns>Die Spaltenüberschriften in einem Array</returns>
  ''' <remarks></remarks>
  Public Function ToCaptionArray() As String()
    Try
      Dim si As Integer = 5
      ' VB array bounds are inclusive, so this gives 5 + Cols.Count slots: Datum, Beleg, Einnahme
      ' and Ausgabe at 0 to 3, optional columns from 4, and Buchungstext last. With only tax
      ' switched on, Cols.Count is 2 and the array has 7 entries, with Steuer and % at 4 and 5.
      Dim res(si + Cols.Count - 1) As String
      res(0) = "Datum"
      res(1) = "Beleg"
      res(2) = "Einnahme"
      res(3) = "Ausgabe"
      If Cols.Count > 0 Then
        For i As Integer = 0 To Cols.Count - 1
          ' si + i - 1 puts the first optional column directly after the fixed ones. Changing si
          ' without this offset would overwrite the last fixed heading or leave an empty slot.
          res(si + i - 1) = ColumnCaption(Cols(i))
        Next
      End If
      res(res.Length - 1) = "Buchungstext"
      Return res
    Catch ex As Exception
      msgDRABETRO(ex.Message)
      ' Callers get Nothing instead of an array when building fails and must check for it.
      Return Nothing
    End Try
  End Function

  Private Function ColumnCaption(ByVal index As OptionalColumn) As String
    Try
      If index = OptionalColumn.TaxPercent Then
        Return "%"
      Else
        ' The heading is the enum member name, so renaming a member changes the printed heading.
        ' Only TaxPercent gets a separate caption.
        Return index.ToString
      End If
    Catch ex As Exception
      Return "-Fehler-"
    End Try
  End Function
  ''' <summary>
  ''' Liefert ein Feld von Spaltenüberschriften einer Einnahmebuchung
  ''' </summary>
  ''' <returns>Die Spaltenüberschriften in einem Array</returns>
  ''' <remarks></remarks>
  Public Function ToCaptionArrayIn() As String()
    Try
      Dim si As Integer = 4
      ' This uses the same layout as ToCaptionArray with one amount column fewer: 4 + Cols.Count
      ' slots, with optional columns from index 3. With no optional columns the result is Datum,
      ' Beleg, Einnahme, Buchungstext.
      Dim res(si + Cols.Count - 1) As String
      res(0) = "Datum"
      res(1) = "Beleg"
      res(2) = "Einnahme"
      If Cols.Count > 0 Then
        For i As Integer = 0 To Cols.Count - 1
          res(si + i - 1) = ColumnCaption(Cols(i))
        Next
      End If
      res(res.Length - 1) = "Buchungstext"
      Return res
    Catch ex As Exception
      msgDRABETRO(ex.Message)
      Return Nothing
    End Try
  End Function
  ''' <summary>
  ''' Liefert ein Feld von Spaltenüberschriften einer Ausgabebuchung
  ''' </summary>
  ''' <returns>Die Spaltenüberschriften in einem Array</returns>
  ''' <remarks></remarks>
  Public Function ToCaptionArrayOut() As String()
    Try
      Dim si As Integer = 4
      ' This mirrors ToCaptionArrayIn, with Ausgabe as the only amount column.
      Dim res(si + Cols.Count - 1) As String
      res(0) = "Datum"
      res(1) = "Beleg"
      res(2) = "Ausgabe"
      If Cols.Count > 0 Then
        For i As Integer = 0 To Cols.Count - 1
          res(si + i - 1) = ColumnCaption(Cols(i))
        Next
      End If
      res(res.Length - 1) = "Buchungstext"
      Return res
    Catch ex As Exception
      msgDRABETRO(ex.Message)
      Return Nothing
    End Try
  End Function
End Class
Public Class TemplateMembers
  Inherits drabetroMisc.drabetroHashTableSerializer

  Public Sub New()
    MyBase.New()
  End Sub
  Public Sub New(ByVal V() As Byte)
    MyBase.New(V, True)
  End Sub
  ''' <summary>
  ''' Bestimmt, ob Werte 0 verborgen werden sollen
  ''' </summary>
  ''' <value>Wahr, wenn Werte 0 ausgeblendet werden sollen</value>
  ''' <returns>Wahr, wenn Werte 0 ausgeblendet werden sollen</returns>
  ''' <remarks></remarks>
  Public Property HideZeroValues As Boolean
    Get
      Try
        ' A missing "zro" key means zero values are hidden. All other switches of this class
        ' default to False.
        Return getBooleanValue("zro", True)
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return False
      End Try
    End Get
    Set(value As Boolean)
      Try
        setValue("zro", value)
      Catch ex As Exception
        msgDRABETRO(ex.Message)
      End Try
    End Set
  End Property
  ''' <summary>
  ''' Liefert fest formatierte Absolutwert-Geldbeträge
  ''' </summary>
  ''' <value>Der Geldbetrag</value>
  ''' <returns>Der Geldbetrag als strukturierte Zeichenfolge. Das Währungskennzeichen wird hinzugesetzt</returns>
  ''' <remarks></remarks>
  ''' <created>2014</created>
  ''' <lastchange>2014,2017</lastchange>
  Public Function CurrencyValueToString(ByVal value As Double) As String
    Try
      ' Only an exact 0 is suppressed. 0.004 is not zero and still prints as "0,00" under a German
      ' culture.
      If value = 0 And HideZeroValues Then
        Return String.Empty
      Else
        ' "N" uses the current culture's separators and default decimals, and the extension is
        ' appended without a separator. For example, 1234.5 with extension " €" gives "1.234,50 €"
        ' under a German culture, so any spacing must be part of CurrencyExtension.
        Return Format(value, "N") & CurrencyExtension
      End If
    Catch ex As Exception
      Return "-Fehler-"
    End Try
  End Function
  ''' <summary>
  ''' Liefert oder setzt ein Währungskennzeichen
  ''' </summary>
  ''' <value>Das Währungskennzeichen, wird hinter einen Geldbetrag gesetzt. Kann leer sein</value>
  ''' <returns>Das Währungskennzeichen. Kann leer sein.</returns>
  ''' <remarks>Mit dieser Kennung kann die Position der Währungskennung in Zeichenfolgen ausgedrückt werden</remarks>
  Public Property CurrencyExtension As String
    Get
      Return getStringValue("cext", "")
    End Get
    Set(value As String)
      setValueString("cext", value)
    End Set
  End Property

  Public Property SeparateInOut As Boolean
    Get
      Try
        Return getBooleanValue("ntbl", False)
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return False
      End Try
    End Get
    Set(value As Boolean)
      Try
        setValue("ntbl", CBool(value))
      Catch ex As Exception
        msgDRABETRO(ex.Message)
      End Try
    End Set
  End Property
  ''' <summary>
  ''' Bestimmt, ob die Steuer einer Umsatzliste ausgeben werden soll
  ''' </summary>
  ''' <value>Wahr, wenn die Steuer gebucht werden soll</value>
  ''' <returns>Wahr, wenn die Steuer ausgegeben werden kann</returns>
  ''' <remarks></remarks>
  Public Property ListTax As Boolean
    Get
      Try
        Return getBooleanValue("tax", False)
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return False
      End Try
    End Get
    Set(value As Boolean)
      Try
        setValue("tax", CBool(value))
      Catch ex As Exception
        msgDRABETRO(ex.Message)
      End Try
    End Set
  End Property
  ''' <summary>
  ''' Bestimmt, ob das Sachkonto einer Umsatzliste ausgegeben werden soll
  ''' </summary>
  ''' <value>Wahr, wenn das Sachkonto gebucht wird</value>
  ''' <returns>Wahr, wenn das Sachkonto gebucht wird</returns>
  ''' <remarks></remarks>
  Public Property ListAccount As Boolean
    Get
      Try
        Return getBooleanValue("acc", False)
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return False
      End Try
    End Get
    Set(value As Boolean)
      Try
        setValue("acc", CBool(value))
      Catch ex As Exception
        msgDRABETRO(ex.Message)
      End Try
    End Set
  End Property
  ''' <summary>
  ''' Bestimmt, ob die Kostenstelle einer Umsatzliste ausgegeben werden soll
  ''' </summary>
  ''' <value>Wahr, wenn die Kostenstelle gebucht wird</value>
  ''' <returns>Wahr, wenn die Kostenstelle gebucht wird</returns>
  ''' <remarks></remarks>
  Public Property ListCostCenter As Boolean
    Get
      Try
        Return getBooleanValue("cosc", False)
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return False
      End Try
    End Get
    Set(value As Boolean)
      Try
        setValue("cosc", CBool(value))
      Catch ex As Exception
        msgDRABETRO(ex.Message)
      End Try
    End Set
  End Property
  ''' <summary>
  ''' Bestimmt, ob der Bestand einer Umsatzliste ausgegeben werden soll
  ''' </summary>
  ''' <value>Wahr, wenn der Bestand gebucht wird</value>
  ''' <returns>Wahr, wenn der Bestand gebucht wird</returns>
  ''' <remarks></remarks>
  Public Property ListNewSum As Boolean
    Get
      Try
        Return getBooleanValue("newsum", False)
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return False
      End Try
    End Get
    Set(value As Boolean)
      Try
        setValue("newsum", CBool(value))
      Catch ex As Exception
        msgDRABETRO(ex.Message)
      End Try
    End Set
  End Property
  ''' <summary>
  ''' Bestimmt das Druckformat zur Ausgabe des Sachkontos
  ''' </summary>
  ''' <value>Die ausgewählte Ausgabekolonne für das Sachkonto</value>
  ''' <returns>Die ausgewählte Ausgabekolonne für das Sachkonto</returns>
  ''' <remarks></remarks>
  Public Property PrintFormatAccount As Long
    Get
      Return getLongValue("colacc", 0)
    End Get
    Set(value As Long)
      setValue("colacc", value)
    End Set
  End Property
  ''' <summary>
  ''' Bestimmt das Druckformat zur Ausgabe der Kostenstelle
  ''' </summary>
  ''' <value>Die ausgewählte Ausgabekolonne für die Kostenstelle</value>
  ''' <returns>Die ausgewählte Ausgabekolonne für die Kostenstelle</returns>
  ''' <remarks></remarks>
  Public Property PrintFormatCostCenter As Long
    Get
      Return getLongValue("colcost", 0)
    End Get
    Set(value As Long)
      setValue("colcost", value)
    End Set
  End Property
  ''' <summary>
  ''' Liefert eine leserlich gemachte Konfigurationszeile zur Ausgabe in Bedienfenstern
  ''' </summary>
  ''' <returns>Der konfigurierte Dateitext</returns>
  ''' <remarks></remarks>
  Public Function ToCaptionString() As String
    Try
      Dim cap As String = String.Empty
      If HideZeroValues Then
        cap = "Wert 0,00 wird unterdrückt"
      Else
        cap = "Wert 0,00 wird gedruckt"
      End If
      Dim CEx As String = CurrencyExtension
      If String.IsNullOrEmpty(CEx) Then
        cap &= vbCrLf & "Ohne Währungskennzeichen"
      Else
        cap &= vbCrLf & "Währungskennzeichen: " & CEx
      End If
      If ListAccount Then
        ' This line only appears when the account is listed. The column text is chosen by
        ' PrintFormatAccount.
        cap &= vbCrLf & "Sachkonto: " &
          drabetroShared.StringResources.PrintFormatAccountColumns(PrintFormatAccount)
      End If
      If ListCostCenter Then
        cap &= vbCrLf & "Kostenstelle: " &
          drabetroShared.StringResources.PrintFormatAccountColumns(PrintFormatCostCenter)
      End If
      Return cap
    Catch ex As Exception
      ' Any error yields the fixed text "-Fehler-" without reporting the message.
      Return "-Fehler-"
    End Try
  End Function
End Class
''' <summary>
''' Schnittstelle für Druckvorlagen
''' </summary>
''' <remarks>Hier werden Eigenschaften der Druckvorlage verwaltet. Der Programmierer wird hier keine Änderungen vornehmen müssen</remarks>
''' <created>2014</created>
''' <lastchange>2014</lastchange>
Public Class TemplateValues
  ''' <summary>
  ''' This starts with default settings, so a template without CFG data still returns usable
  ''' properties rather than Nothing.
  ''' </summary>
  Private Def As New TemplateMembers
  Private BT() As Byte

  Public Sub New(ByVal rw As DataRow)
    Try
      ' TValue is read before CFG. If reading it fails, the settings are not loaded and the
      ' defaults stay.
      BT = rw.Item("TValue")
      If Not rw.IsNull("CFG") Then
        Def = New TemplateMembers(CType(rw.Item("CFG"), Byte()))
      End If
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Instatiiert einen neuen Zugriffspunkt für eine Druckvorlage
  ''' </summary>
  ''' <param name="rw">Die Datenzeile des Schemas der Druckvorlagen</param>
  ''' <remarks></remarks>
  Public Sub New(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
    Try
      BT = CType(rw.Cells("TValue").Value, Byte())
      If Not IsDBNull(rw.Cells("CFG").Value) Then
        Def = New TemplateMembers(CType(rw.Cells("CFG").Value, Byte()))
      End If
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Liefert den Druckvorlagendatensatz als Byte-Array
  ''' </summary>
  ''' <value></value>
  ''' <returns>Die Druckvorlagendaten</returns>
  ''' <remarks></remarks>
  Public ReadOnly Property TemplateValue As Byte()
    Get
      Try
        ' The stored array itself is returned, so changes by the caller alter this template's
        ' data.
        Return BT
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return Nothing
      End Try
    End Get
  End Property

  Public ReadOnly Property TemplateProperties As TemplateMembers
    Get
      Try
        Return Def
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return Nothing
      End Try
    End Get
  End Property
End Class
End Namespace
Namespace Images16
''' <summary>
''' HideModuleName lets callers use these functions without the module name.
''' </summary>
<HideModuleName()>
Public Module GetImages
  ''' <summary>
  ''' Liefert ein <see cref="Image">Kleinsymbol</see> für einen Wechsel nach links
  ''' </summary>
  ''' <returns>Kleinsymbol für Wechsel nach links</returns>
  ''' <remarks></remarks>
  ''' <created>2014</created>
  ''' <lastchange>2014</lastchange>
  Public Function NavigateLeftSmall() As Image
    Try
      ' The icons depend on fixed positions in Kasse.ImageList1, so reordering the list changes
      ' which image is returned. A missing index returns Nothing after the message.
      Return Kasse.ImageList1.Images(6)
    Catch ex As Exception
      msgDRABETRO(ex.Message)
      Return Nothing
    End Try
  End Function
  ''' <summary>
  ''' Liefert ein <see cref="Image">Kleinsymbol</see> für einen Wechsel nach rechts
  ''' </summary>
  ''' <returns>Kleinsymbol für Wechsel nach rechts</returns>
  ''' <remarks></remarks>
  ''' <created>2014</created>
  ''' <lastchange>2014</lastchange>
  Public Function NavigateRightSmall() As Image
    Try
      Return Kasse.ImageList1.Images(7)
    Catch ex As Exception
      msgDRABETRO(ex.Message)
      Return Nothing
    End Try
  End Function
  ''' <summary>
  ''' Liefert ein OK-Häkchen als <see cref="Image">Kleinsymbol</see>
  ''' </summary>
  ''' <returns>Kleinsymbol für OK-Häkchen</returns>
  ''' <remarks></remarks>
  ''' <created>2014</created>
  ''' <lastchange>2014</lastchange>
  Public Function OKCheckedGreen() As Image
    Try
      Return Kasse.ImageList1.Images(2)
    Catch ex As Exception
      msgDRABETRO(ex.Message)
      Return Nothing
    End Try
  End Function

End Module
End Namespace
Public Class DatevExportParameter
  Inherits drabetroMisc.drabetroHashTableSerializer

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal V() As Byte)
    MyBase.New(V, True)
  End Sub
  ''' <summary>
  ''' Liefert und setzt den Beraternummer
  ''' </summary>
  ''' <returns>Beraternummer</returns>
  ''' <remarks></remarks>
  Public Property BeraterNummer As String
    Get
      Try
        Return getStringValue("berater", "")
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return CDbl(Nothing)
      End Try
    End Get
    Set(value As String)
      Try
        setValueString("berater", value)
      Catch ex As Exception
        msgDRABETRO(ex.Message)
      End Try
    End Set
  End Property
  ''' <summary>
  ''' Liefert und setzt die Mandantennummer
  ''' </summary>
  ''' <returns>Mandantennummer</returns>
  ''' <remarks></remarks>
  Public Property MandantenNummer As String
    Get
      Try
        Return getStringValue("mandant", "")
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return CDbl(Nothing)
      End Try
    End Get
    Set(value As String)
      Try
        setValueString("mandant", value)
      Catch ex As Exception
        msgDRABETRO(ex.Message)
      End Try
    End Set
  End Property

  Public Property SachkontenLänge As Integer
    Get
      Try
        ' A missing "sklength" key gives 4. The value is stored as a long and read back as
        ' Integer.
        Return getLongValue("sklength", 4)
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return 4
      End Try
    End Get
    Set(value As Integer)
      Try
        setValue("sklength", CLng(value))
      Catch ex As Exception
        msgDRABETRO(ex.Message)
      End Try
    End Set
  End Property

  Public ReadOnly Property HasValidData As Boolean
    Get
      Try
        ' Only presence is checked. The numbers are not checked for digits or length, and
        ' StammKonto is not checked at all.
        If String.IsNullOrEmpty(BeraterNummer) Then Return False
        If String.IsNullOrEmpty(MandantenNummer) Then Return False
        Return True
      Catch ex As Exception
        msgDRABETRO(ex.Message)
        Return False
      End Try
    End Get
  End Property

  ''' <summary>
  ''' Liefert das Sachkonto der Kasse
  ''' </summary>
  ''' <returns>Sachkonto der Kasse</returns>
  ''' <remarks></remarks>
  Public Property StammKonto As String
    Get
      Try
        ' Without a stored value the cash account is "1000". A read error gives "0".
        Return getStringValue("kto", "1000")
      Catch ex As Exception
        msgDRABETRO(ex.Message, , "Sachkonto Kasse")
        Return "0"
      End Try
    End Get
    Set(value As String)
      Try
        setValueString("kto", value)
      Catch ex As Exception
        msgDRABETRO(ex.Message)
      End Try
    End Set
  End Property
End Class
Public Class drabetroReturnArgs
  ''' <summary>
  ''' The defaults describe an invalid result until a caller sets them.
  ''' </summary>
  Public IsValid As Boolean = False
  Public StringValue As String = String.Empty
End Class
