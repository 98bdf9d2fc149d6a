Imports dranovo.TXT

Partial Public Class templateUltraChart
    Inherits System.Windows.Forms.UserControl

#Region "Distribute DRABETRO-Chart-Object to VCC-Files"

    ''' <summary>
    ''' Property welche die Eigenschaften des 'DRABETROChart' beinhaltet
    ''' </summary>
    ''' <remarks></remarks>
    Partial Private Class DRABETROChartProperties
        Inherits drabetroMisc.drabetroHashTableSerializer

#Region "Read Props from Table"

        ''' <summary>
        ''' Liest die Benutzerdefinierte Farbpalette ein
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ColorPalette() As Color()
            Get
                Try

                    If ColorPaletteExists() Then
                        Dim _ByteObjectHandler As New DRABETRO.FTPManager.BinaryHandler
                        ' The "CPL" bytes must deserialize to a Color array. If they don't, the
                        ' cast throws, the catch shows the message and the getter returns Nothing
                        ' rather than the default palette.
                        Return DirectCast(_ByteObjectHandler.BinaryObjectFromByte(getByteValue("CPL", Nothing)), Color())

                    End If

                    ' Five opaque default colours are used when no palette is stored. They are not
                    ' written back to the table.
                    Return New Color() {Color.FromArgb(255, 108, 162, 36), Color.FromArgb(255, 7, 108, 176), Color.FromArgb(255, 230, 190, 2), Color.FromArgb(255, 215, 0, 5), Color.FromArgb(255, 252, 122, 10)}

                Catch ex As Exception
                    msgDRABETRO(ex.Message, , "Benutzerdefinierte Farben")
                    ' Callers must handle Nothing here. Only the missing-palette path returns the
                    ' defaults.
                    Return Nothing
                End Try

            End Get
            Set(ByVal Value As Color())

                Try
                    Dim _ByteObjectHandler As New DRABETRO.FTPManager.BinaryHandler
                    ' This writes under the same "CPL" key the getter reads. Errors are only
                    ' shown, so the caller is not told the value was lost.
                    setValue("CPL", _ByteObjectHandler.BinaryObjectToByte(Value))

                Catch ex As Exception
                    msgDRABETRO(ex.Message, , "Benutzerdefinierte Farben")
                End Try

            End Set
        End Property

        ''' <summary>
        ''' Liest die Uni-Farbe ein
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ColorUni() As Color
            Get
                Try
                    If keyExitsts("UNIA") Then
                        ' FromArgb takes alpha, red, green, blue in that order. The defaults 255,
                        ' 255, 0, 0 give opaque red, matching the fallback. Only UNIA is checked,
                        ' so a missing UNIR, UNIG or UNIB silently uses its default. A stored
                        ' value outside 0 to 255 makes FromArgb throw, which is caught and also
                        ' yields red.
                        Return Color.FromArgb(CInt(getLongValue("UNIA", 255)), CInt(getLongValue("UNIR", 255)), CInt(getLongValue("UNIG", 0)), CInt(getLongValue("UNIB", 0)))

                    End If

                    Return Color.Red

                Catch ex As Exception
                    msgDRABETRO(ex.Message, , "Uni- Farbe")
                    Return Color.Red
                End Try

            End Get
            Set(ByVal Value As Color)

                Try
                    ' Each channel is stored as Long under its own key and read back through CInt.
                    setValue("UNIA", CLng(Value.A))
                    setValue("UNIR", CLng(Value.R))
                    setValue("UNIG", CLng(Value.G))
                    setValue("UNIB", CLng(Value.B))

                Catch ex As Exception
                    msgDRABETRO(ex.Message, , "Uni- Farbe")
                End Try

            End Set
        End Property

#End Region

    End Class

#End Region

End Class

#Region "General Enumarations"
''' <summary>
''' Typ des Steuersatz
''' </summary>
''' <remarks></remarks>
Public Enum TypeTaxClass
    ''' <summary>
    ''' Umsatzsteuer
    ''' </summary>
    ''' <remarks></remarks>
    UST
    ''' <summary>
    ''' Vorsteuer
    ''' </summary>
    ''' <remarks></remarks>
    VST

End Enum

''' <summary>
''' Bestimmt ob vor beenden des Programmes geprüft wird ob eine
''' Sicherung fällig ist bzw. ob eine durchgeführt werden soll.
''' </summary>
''' <remarks></remarks>
Public Enum typBestandsprüfung

    ''' <summary>
    ''' Keine Bestandsprüfung durchführen.
    ''' </summary>
    ''' <remarks></remarks>
    aus

    ''' <summary>
    ''' Abfragen ob eine Sicherung durchgeführt werden möchte.
    ''' </summary>
    ''' <remarks></remarks>
    Rückfrage

    ''' <summary>
    ''' Sicherung erzwingen.
    ''' </summary>
    ''' <remarks></remarks>
    erzwingen

    ''' <summary>
    ''' Gleichbedeutend mit aus: keine Bestandsprüfung.
    ''' </summary>
    ''' <remarks></remarks>
    keine = aus

End Enum

''' <summary>
''' Enum für Datenbank
''' </summary>
Public Enum typDatenbank
    ''' <summary>
    ''' No member is 0, so an unset typDatenbank variable matches none of them.
    ''' </summary>
    Access = 1
    MySQL = 2
    MSSQL = 3
    XML = 4
End Enum

''' <summary>
''' Art wie die Konten im kontenabhängigen Datagrid angezeigt werden
''' </summary>
''' <remarks></remarks>
Public Enum TypeGridAccountDisplay
    Combination = 0
    Number = 1
    Caption = 2
    HideColumn = 3
End Enum
#End Region


Namespace TXT

#Region "needed TXValues"

    Friend Structure txFont

        ''' <summary>
        ''' Font is a reference type, so copies of this structure share the same Font object.
        ''' </summary>
        Public FontBase As Font
        Public FontBold As Boolean
        Public FontItalic As Boolean
        Public FontUnderline As TXTextControl.FontUnderlineStyle
        Public FontColor As Color

    End Structure

#End Region

End Namespace

#Region "Enums for Listing"

Namespace PrintOut

    ''' <summary>
    ''' Beinhaltet die verschiedenen Vorlagen
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum TypeTemplate
        ''' <summary>
        ''' Values are implicit, starting at 0. Inserting a member shifts every later value.
        ''' </summary>
        Journal
        BookingVoucher
        TurnoverByTax
        TurnoverByAccount
        Statistic
    End Enum

    ''' <summary>
    ''' Art der Umsatzaufstellung
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum TypeTurnoverListing
        TaxMonth
        TaxDay
        AccountMonth
        AccountDay
    End Enum

    ''' <summary>
    ''' Enumeration für die Zusammenstellung der Reports was welche Table übernehmen soll
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum TypeListingTable
        ''' <summary>
        ''' Members share values in pairs (98 and 99), so Main equals KassenjournalAusgabenSeparat
        ''' and Main2nd equals Kassenjournal, and a stored value cannot tell which name was meant.
        ''' </summary>
        Main = 98
        Main2nd = 99
        KassenjournalAusgabenSeparat = 98
        Kassenjournal = 99
    End Enum

End Namespace

#End Region

Namespace GardeNia

    ''' <summary>
    ''' Filter der angewendet wird
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum DRABETROTypeFile
        ''' <summary>
        ''' Kein festgelegter Filter --> Angabe wird aus Filterausdruck aufgebaut
        ''' </summary>
        customfilter = -1
        ''' <summary>
        ''' Alle Dateien
        ''' </summary>
        ''' <remarks></remarks>
        all = 0
        ''' <summary>
        ''' Word-Dokument
        ''' </summary>
        ''' <remarks></remarks>
        doc = 1
        ''' <summary>
        ''' Word-Dokument (neues Format)
        ''' </summary>
        ''' <remarks></remarks>
        docx = 2
        ''' <summary>
        ''' Excel-Dokument
        ''' </summary>
        ''' <remarks></remarks>
        xls = 3
        ''' <summary>
        ''' PDF-Dokument
        ''' </summary>
        ''' <remarks></remarks>
        pdf = 4
        ''' <summary>
        ''' Webseite
        ''' </summary>
        ''' <remarks></remarks>
        htm = 5
        ''' <summary>
        ''' Webseite 2
        ''' </summary>
        ''' <remarks></remarks>
        html = 6
        ''' <summary>
        ''' Rich Text File
        ''' </summary>
        ''' <remarks></remarks>
        rtf = 7
        ''' <summary>
        ''' Textdokument
        ''' </summary>
        ''' <remarks></remarks>
        txt = 8
        ''' <summary>
        ''' DRABETRO- Vorlage
        ''' </summary>
        ''' <remarks></remarks>
        tx = 9
        ''' <summary>
        ''' Access- Datenbank
        ''' </summary>
        ''' <remarks></remarks>
        mdb = 10
        ''' <summary>
        ''' Vorlage
        ''' </summary>
        ''' <remarks></remarks>
        dot = 11
        ''' <summary>
        ''' Bild
        ''' </summary>
        ''' <remarks></remarks>
        jpg = 12
        ''' <summary>
        ''' XML-Dokument
        ''' </summary>
        ''' <remarks></remarks>
        xml = 13
    End Enum

End Namespace
