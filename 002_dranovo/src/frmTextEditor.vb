' Provides a document editor window around a TX Text Control that works in one of two modes: it
' edits ordinary files (doc, docx, rtf, htm/html, with pdf as an extra save target), or, when
' built from a DataRow, it edits a print template stored in that row. The form's Load handler
' picks the mode from IsPrintTemplate. A template row goes through PrintTemplateLoad, which fills
' the control from the row's bytes and builds a sidebar of field buttons. In file mode the
' template menu is hidden. Toolbar, menu and context-menu clicks end up in
' UltraToolbarsManager1_ToolClick, DoTableAction and DoTextFieldAction. TextHasChanged is shared
' by every edit, load and save path and decides whether closing asks to save, while txtHuF follows
' the active header or footer so page-number fields know where to go.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports TXTextControl
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinDock

''' <summary>
''' TextHasChanged becomes True whenever the control reports a change; only PrintTemplateSave,
''' SaveFile, OpenFile and ResetContentChangedFlag set it back to False. IsLoaded stays False until
''' frmTXT_Load has finished, so the zoom handlers ignore values assigned during setup.
''' </summary>
Public Class frmTextEditor

#Region "Global Declarations"

#Region "Form Global Flags"
    ''' <summary>
    ''' Indicates that Document contents have not been changed since last save
    ''' </summary>
    ''' <remarks></remarks>
    Private TextHasChanged As Boolean = False

    ''' <summary>
    ''' Indicates that Form has been shown already. This prevents validation error when typing values
    ''' </summary>
    ''' <remarks></remarks>
    Private IsLoaded As Boolean = False


    ''' <summary>
    ''' Shared by Save, SaveAs, Open and the SaveAs toolbar branch. SetDocName writes the suggested
    ''' name into it before a dialog opens, and FileName and SelectedFilterIndexToType are read back
    ''' after OK.
    ''' </summary>
    Private FileDialogManager As New GardeNia.DRABETROFileDialogManager
    ''' <summary>
    ''' Full path of the current document. It is empty until a file is opened or saved, and
    ''' ContainsExistingDocFile treats both an empty value and a path with no file on disk as an
    ''' unsaved document.
    ''' </summary>
    Private DocFileName As String = String.Empty
    ''' <summary>
    ''' Selects the stream type in SaveFile and OpenFile and the view mode in SetViewMode. It starts
    ''' as doc, so an untitled document is treated as a Word file until a dialog sets another type.
    ''' </summary>
    Private DocFileType As GardeNia.DRABETROTypeFile = GardeNia.DRABETROTypeFile.doc

#End Region

#Region "Printing Templates Declarations"
    Private WithEvents PD As New PrintDocument

    ''' <summary>
    ''' OLD Database Row containing Template LOB
    ''' </summary>
    ''' <remarks></remarks>
    Private RowTemplateEdit As DataRow = Nothing

    ''' <summary>
    ''' Template Props Class
    ''' </summary>
    ''' <remarks></remarks>
    Private TemplateProps As dranovo.PrintOut.TemplateMembers = Nothing
    ''' <summary>
    ''' Header or footer currently being edited. HeaderFooterActivated sets it and
    ''' HeaderFooterDeactivated clears it; page-number fields and the delete-header command act only
    ''' while it is set.
    ''' </summary>
    Private txtHuF As HeaderFooter = Nothing
#End Region

#End Region

#Region "Constructors"
    ''' <summary>
    ''' Plain document mode: RowTemplateEdit stays Nothing, so IsPrintTemplate is False and Load
    ''' hides the template menu.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Template mode: keeping the row makes IsPrintTemplate True. Load then reads the row's
    ''' Bezeichnung, TValue, CFG, TP and ID columns, and PrintTemplateSave writes the first three
    ''' back.
    ''' </summary>
    Public Sub New(ByVal TemplateRow As DataRow)
        ' InitializeComponent() wird necessary by the Windows Form Designer issue.
        InitializeComponent()

        Try
            Me.RowTemplateEdit = TemplateRow
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region

#Region "Printing Templates"
    ''' <summary>
    ''' The one switch between template and file behaviour; Load, the Save tool, FormClosing and
    ''' DoTableAction all branch on it.
    ''' </summary>
    Public ReadOnly Property IsPrintTemplate As Boolean
        Get
            Try
                Return Not IsNothing(RowTemplateEdit)
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Returns 0 when there is no template row or its ID column is null, and the ID converted to
    ''' Long otherwise. It returns -1 if reading or converting fails, so callers can tell a missing
    ''' ID from an error.
    ''' </summary>
    Public ReadOnly Property PrintTemplateID As Long
        Get
            Try
                If Not IsNothing(Me.RowTemplateEdit) Then
                    If Me.RowTemplateEdit.IsNull("ID") Then
                        Return 0
                    Else
                        Return CLng(Me.RowTemplateEdit("ID"))
                    End If
                Else
                    Return 0
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return -1
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Reads the TP column as the template type and expects a template row to exist. On any
    ''' failure, including a missing row, it reports the error and falls back to BookingVoucher.
    ''' </summary>
    Private ReadOnly Property PrintTemplateType As dranovo.PrintOut.TypeTemplate
        Get
            Try
                Return CType(Me.RowTemplateEdit.Item("TP"), dranovo.PrintOut.TypeTemplate)
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Vorlagentyp")
                Return dranovo.PrintOut.TypeTemplate.BookingVoucher
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Fills the form from RowTemplateEdit and is called from Load only in template mode. The order
    ''' matters: the document and TemplateProps must exist before TemplateCreateElements adds
    ''' buttons and before the configuration label reads TemplateProps.ToCaptionString.
    ''' </summary>
    Private Sub PrintTemplateLoad()
        Try
            'Sidebar einblenden
            Me.SideBarPane.Pin()

            'Eigene Gruppe anzeigen und auswählen
            With Me.Sidebar.Groups("tmpl")
                ' The tmpl sidebar group is shown only in template mode and is selected so its
                ' field buttons are visible at once.
                .Visible = True
                .Selected = True
            End With

            'TextControl befüllen
            Me.Text = Me.RowTemplateEdit.Item("Bezeichnung").ToString
            ' The caption and the name editor both start from Bezeichnung. PrintTemplateSave
            ' writes the editor's text back, so a template is renamed through the editor.
            Me.UltraTextEditorName.Text = Me.RowTemplateEdit.Item("Bezeichnung").ToString
            With Me.RowTemplateEdit
                If Not .IsNull("TValue") Then
                    ' TValue holds the document in the control's internal binary format. A null
                    ' column leaves the control as Load prepared it, with the A4 page format
                    ' already applied.
                    Me.TextControl1.Load(CType(Me.RowTemplateEdit.Item("TValue"), Byte()), BinaryStreamType.InternalFormat)
                End If

                ' With no stored configuration a default TemplateMembers is used. Otherwise the
                ' CFG bytes go to its byte constructor, which is the reverse of ToByte in
                ' PrintTemplateSave.
                If .IsNull("CFG") Then
                    Me.TemplateProps = New PrintOut.TemplateMembers
                Else
                    Me.TemplateProps = New PrintOut.TemplateMembers(CType(Me.RowTemplateEdit("CFG"), Byte()))
                End If
            End With

            'Child Elements anzeigen
            Me.TemplateCreateElements()

            ' Booking vouchers have no settings to edit here, so the configuration panel is
            ' hidden; every other type shows a summary of TemplateProps in the label.
            If Me.PrintTemplateType = PrintOut.TypeTemplate.BookingVoucher Then
                Me.PanTemplateCFG.Visible = False
            Else
                Me.LabelTemplateCFG.Text = Me.TemplateProps.ToCaptionString
            End If

            Me.PanelName.Visible = True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the document bytes, the serialised TemplateProps and the name into the row, then
    ''' saves the template table, clears the dirty flag and raises ClickedSave. The flag and the
    ''' event come after the table save, so if that save throws, both are skipped and the document
    ''' stays marked as changed.
    ''' </summary>
    Private Sub PrintTemplateSave()
        Try
            Dim _TextControl1Bytes() As Byte = Nothing
            ' Save fills the array, which starts as Nothing, with the document in the same
            ' internal format that PrintTemplateLoad reads.
            Me.TextControl1.Save(_TextControl1Bytes, BinaryStreamType.InternalFormat)
            Me.RowTemplateEdit.Item("TValue") = _TextControl1Bytes
            Me.RowTemplateEdit.Item("CFG") = Me.TemplateProps.ToByte
            Me.RowTemplateEdit.Item("Bezeichnung") = UltraTextEditorName.Text

            STG.cdCashBox.Tables.StmTemplates.Save()

            Me.TextHasChanged = False

            RaiseEvent ClickedSave(Me, New EventArgs())
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#Region "Action: Button - Show Printing Template CFG Dialog"
    ''' <summary>
    ''' Edits TemplateProps through dlgPrintTemplate for the current template type; nothing is
    ''' copied unless the dialog returns OK.
    ''' </summary>
    Private Sub cmdTemplateCFG_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTemplateCFG.Click
        Try
            'Settings Dialog öffnen und anzeigen
            With New dlgPrintTemplate(Me.TemplateProps, Me.PrintTemplateType, False)
                If .ShowDialog(Me) = DialogResult.OK Then
                    'Settings übertragen
                    If Me.PrintTemplateType = PrintOut.TypeTemplate.Journal Then
                        ' The combo values are turned into positions in PrintFormatAccountColumns,
                        ' and a value not found there yields Array.IndexOf's -1. This mapping
                        ' applies only to journal templates.
                        Me.TemplateProps.PrintFormatAccount = Array.IndexOf(drabetroShared.StringResources.PrintFormatAccountColumns, .UltraComboAccount.Value)
                        Me.TemplateProps.PrintFormatCostCenter = Array.IndexOf(drabetroShared.StringResources.PrintFormatAccountColumns, .UltraComboCostCenter.Value)
                    End If

                    ' Zero-value hiding and the currency suffix are copied for every template
                    ' type.
                    Me.TemplateProps.HideZeroValues = .UltraCheckZeroValue.Checked
                    Me.TemplateProps.CurrencyExtension = .CurrencyExtensionString
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub


#End Region

#Region "Actions - Button - Add Template Content"
    ''' <summary>
    ''' Guards table insertion. Tables with IDs 98 and 99 are the ones cmdTmplTable_Click inserts.
    ''' If either exists, the user must confirm, and then both are removed. Returns True when
    ''' insertion may go ahead, and False on cancel or on error.
    ''' </summary>
    Private Function PrintTemplateCheckExistingTable() As Boolean

        Try
            With Me.TextControl1
                ' Or is not short-circuiting, so both lookups run; either table being present is
                ' enough to ask.
                If Not IsNothing(.Tables.GetItem(98)) Or Not IsNothing(.Tables.GetItem(99)) Then
                    ' The answer from msgDRABETRO is compared with DialogResult.Cancel; any other
                    ' answer goes on to remove the tables.
                    If msgDRABETRO("Wollen Sie die vorhandene jetzt Auflistung ersetzen?", MsgBoxStyle.OkCancel) = DialogResult.Cancel Then
                        Return False
                    Else
                        If Not .Tables.GetItem(98) Is Nothing Then .Tables.Remove(98)
                        If Not .Tables.GetItem(99) Is Nothing Then .Tables.Remove(99)
                    End If
                End If
            End With

            Return True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inserts the listing table that suits the template type, always with ID 99 (plus 98 for a
    ''' split journal), so PrintTemplateCheckExistingTable can find and replace it later. Each
    ''' branch runs that check first, except the journal branch, which shows its options dialog
    ''' before the check.
    ''' </summary>
    Private Sub cmdTmplTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTmplTable.Click
        Try
            With Me.TextControl1
                Dim tbl As Table

                If Me.PrintTemplateType = PrintOut.TypeTemplate.TurnoverByTax Then
                    'In & Output  by tax 
                    If Me.PrintTemplateCheckExistingTable Then
                        'Tabelle erstellen
                        .Tables.Add(1, 4, 99)
                        ' The new table is fetched by its ID rather than by position.
                        tbl = .Tables.GetItem(99)

                        'Maße anpassen
                        For ci As Integer = 1 To 4
                            If ci = 3 Then
                                tbl.Columns.GetItem(ci).Width = 1150
                            Else
                                tbl.Columns.GetItem(ci).Width = 2500
                            End If
                        Next

                        'Zellen Formatieren
                        tbl.Rows.GetItem(1).Select()
                        ' The first row is selected before formatting so that the centre alignment
                        ' set next applies to that selection.
                        TXT.TXTFunctions.TableColumnDefaultFormat(tbl, 15, 15, 15, 15)
                        .Selection.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Center

                        With .Selection
                            ' Putting the caret just before the first cell with a zero-length
                            ' selection fixes where the rows are inserted. The five new rows give
                            ' the fill calls rows 3 and 5 to write into.
                            .Start = tbl.Cells.GetItem(1, 1).Start - 1
                            .Length = 0
                            tbl.Rows.Add(TableAddPosition.After, 5)
                        End With

                        'Spalten Inhalte füllen
                        TXT.TXTFunctions.TableRowFillCells(tbl, 1, "Einnahmen", "UST", "", "Netto")
                        TXT.TXTFunctions.TableRowFillCells(tbl, 3, "Ausgaben", "VST", "", "Netto")
                        TXT.TXTFunctions.TableRowFillCells(tbl, 5, "Saldo", "", "", "")
                    End If

                ElseIf Me.PrintTemplateType = PrintOut.TypeTemplate.TurnoverByAccount Then
                    'In & OutPut by Konto & Steuersatz
                    If PrintTemplateCheckExistingTable() Then
                        'Tabelle erstellen
                        .Tables.Add(3, 7, 99)
                        tbl = .Tables.GetItem(99)

                        'Maße anpassen
                        Dim columnWidths As Integer() = {2750, 2000, 1500, _
                                                  2000, 2000, 1500, 2000}
                        For ci As Integer = 1 To 7
                            tbl.Columns.GetItem(ci).Width = columnWidths(ci - 1)
                        Next

                        'Zellen Formatieren
                        tbl.Rows.GetItem(1).Select()
                        TXT.TXTFunctions.TableColumnDefaultFormat(tbl, 15, 15, 15, 15)
                        .Selection.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Center

                        'Spalten Inhalte füllen
                        TXT.TXTFunctions.TableRowFillCells(tbl, 1, "Konto", "Einnahmen", "UST", "Netto", "Ausgaben", "VST", "Netto")
                        ' This fixed three-row layout puts the headers in row 1 and the total
                        ' caption in row 3.
                        TXT.TXTFunctions.TableRowFillCells(tbl, 3, "Gesamt:", "", "", "", "", "", "")
                    End If

                ElseIf Me.PrintTemplateType = PrintOut.TypeTemplate.Statistic Then
                    'Statistik
                    If Me.PrintTemplateCheckExistingTable Then
                        'Tabelle erstellen
                        .Tables.Add(2, 14, 99)
                        tbl = .Tables.GetItem(99)

                        ' Statistic layout: row 1 holds the month captions and the total header,
                        ' and row 2 holds the Bezeichnung caption and value placeholders.
                        tbl.Cells.GetItem(2, 1).Text = "Bezeichnung"
                        tbl.Cells.GetItem(1, 14).Text = "Gesamt"
                        tbl.Cells.GetItem(2, 14).Text = "Wert"

                        ' Month i goes to column i + 2, leaving column 1 for the description and
                        ' column 14 for the total. Twelve captions fill columns 2 to 13.
                        For i As Integer = 0 To DRABETRO.Components.StringResources.StringConstants.MonthShortCaption.Length - 1
                            tbl.Cells.GetItem(1, i + 2).Text = DRABETRO.Components.StringResources.StringConstants.MonthShortCaption(i)
                            tbl.Cells.GetItem(2, i + 2).Text = "Wert"
                        Next
                    End If

                Else
                    'Journal

                    'Tabellenoptionen laden
                    Dim dlgT As New dlgPrintTemplate(Me.TemplateProps, PrintOut.TypeTemplate.Journal, True)
                    ' Journal options are asked for first. On OK they are stored in TemplateProps,
                    ' so the saved CFG matches the table that is built.
                    If dlgT.ShowDialog(Me) = DialogResult.OK Then
                        'Tabelle hinzufügen
                        If Me.PrintTemplateCheckExistingTable Then

                            'in Settings übertragen
                            With Me.TemplateProps
                                .SeparateInOut = CBool(dlgT.UltraOptionJournal.Value)
                                .ListAccount = dlgT.UltraCheckSK.Checked
                                .ListCostCenter = dlgT.UltraCheckCostCenter.Checked
                                .ListTax = dlgT.UltraCheckTAX.Checked
                                .ListNewSum = dlgT.UltraCheckNewSum.Checked
                            End With

                            'Inhalt der Tabelle hinzufügen
                            With Me.TextControl1
                                'Tabellen-Verarbeitungs-Klasse laden
                                Dim clLst As New dranovo.PrintOut.CashJournalConstructor(Me.TemplateProps.ListTax, Me.TemplateProps.ListAccount, Me.TemplateProps.ListCostCenter, Me.TemplateProps.ListNewSum)
                                Dim ii As Integer

                                ' Combined layout: one table with OptionalColumns.Count + 5
                                ' columns, so two optional columns give 7. Row 1 takes the
                                ' captions, row 2 the value placeholders and row 3 the sum
                                ' captions in columns 3 and 4.
                                If Not Me.TemplateProps.SeparateInOut Then
                                    .Tables.Add(3, clLst.OptionalColumns.Count + 5, 99)
                                    With .Tables.GetItem(99)
                                        Dim cAr() As String = clLst.ToCaptionArray
                                        ' The loop runs over the caption array, so it relies on
                                        ' ToCaptionArray having no more entries than the table has
                                        ' columns.
                                        For ii = 0 To cAr.Length - 1
                                            .Cells.GetItem(1, ii + 1).Text = cAr(ii)
                                            .Cells.GetItem(2, ii + 1).Text = "Wert"
                                        Next

                                        .Cells.GetItem(3, 3).Text = "Summe"
                                        .Cells.GetItem(3, 4).Text = "Summe"
                                    End With

                                Else
                                    'Tabelle 2: Einnahmen
                                    .Selection.Text = "Einnahmen:" & vbNewLine & vbNewLine
                                    .Tables.Add(3, clLst.OptionalColumns.Count + 4, 99)

                                    'Tabelle 1: Ausgaben
                                    .Selection.Text = vbNewLine & vbNewLine & "Ausgaben:" & vbNewLine & vbNewLine
                                    .Tables.Add(3, clLst.OptionalColumns.Count + 4, 98)

                                    'Einnahmen Tabelle bearbeiten
                                    With .Tables.GetItem(99)
                                        ' ToCaptionArrayIn and ToCaptionArrayOut give the captions
                                        ' of the income and expense tables respectively.
                                        Dim cAr() As String = clLst.ToCaptionArrayIn
                                        For ii = 0 To cAr.Length - 1
                                            .Cells.GetItem(1, ii + 1).Text = cAr(ii)
                                            .Cells.GetItem(2, ii + 1).Text = "Wert"
                                        Next

                                        .Cells.GetItem(3, 3).Text = "Summe"
                                        ' The second sum cell is labelled only when tax is listed,
                                        ' in both the income and the expense table.
                                        If Me.TemplateProps.ListTax Then .Cells.GetItem(3, 4).Text = "Summe"
                                    End With

                                    'Ausgaben Tabelle bearbeiten
                                    With .Tables.GetItem(98)
                                        Dim cAr() As String = clLst.ToCaptionArrayOut
                                        For ii = 0 To cAr.Length - 1
                                            .Cells.GetItem(1, ii + 1).Text = cAr(ii)
                                            .Cells.GetItem(2, ii + 1).Text = "Wert"
                                        Next

                                        .Cells.GetItem(3, 3).Text = "Summe"
                                        If Me.TemplateProps.ListTax Then .Cells.GetItem(3, 4).Text = "Summe"
                                    End With

                                End If
                            End With

                        End If

                    End If

                End If

            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one sidebar button for each text field the template type offers. The panel shows the
    ''' buttons in call order, and the second argument of each call becomes the name of the field
    ''' inserted into the document.
    ''' </summary>
    Private Sub TemplateCreateElements()
        Try
            ' Reads the same TP column as PrintTemplateType, but directly from the row.
            Dim tpType As dranovo.PrintOut.TypeTemplate = CType(Me.RowTemplateEdit.Item("TP"), PrintOut.TypeTemplate)

            'Zeitraum
            If tpType <> PrintOut.TypeTemplate.BookingVoucher Then _
            Me.TemplateAddTextFieldCommand("Zeitraum", "Zeitraum")

            'Specific Messages for Templates
            If tpType = PrintOut.TypeTemplate.BookingVoucher Then
                ' Booking vouchers get tax, amount, number and date fields and, unlike the other
                ' types, no period or heading field.
                Me.TemplateAddTextFieldCommand("Steuersatz", "TaxP")
                Me.TemplateAddTextFieldCommand("Steueranteil", "Tax")
                Me.TemplateAddTextFieldCommand("Betrag", "Listing")
                Me.TemplateAddTextFieldCommand("Belegnummer", "ID")
                Me.TemplateAddTextFieldCommand("Belegdatum", "Datum")

            ElseIf tpType = PrintOut.TypeTemplate.Journal Then
                ' Journals add balance, income and expense totals on top of the period field.
                Me.TemplateAddTextFieldCommand("Saldo Umsätze", "Saldo")
                Me.TemplateAddTextFieldCommand("Endbestand", "Endbestand")
                Me.TemplateAddTextFieldCommand("Einnahmen", "Einnahmen")
                Me.TemplateAddTextFieldCommand("Ausgaben", "Ausgaben")
                Me.TemplateAddTextFieldCommand("Anfangsbestand", "Anfangsbestand")
            End If

            If tpType <> PrintOut.TypeTemplate.BookingVoucher Then _
            Me.TemplateAddTextFieldCommand("Bezeichnung", "Head", "Art des Ausdrucks: Einnahme, Ausgabe, Monatsumsätze, Tagesumsätze")

            ' The date and page fields are offered for every template type.
            Me.TemplateAddTextFieldCommand("Tagesdatum", "TDat", "Aktuelles Tagesdatum = heute")

            Me.TemplateAddTextFieldCommand("Seitenzahl", "Seite", "Anzahl Seiten gesamt")
            Me.TemplateAddTextFieldCommand("Seitenwechsel", "Pgw")

            ' The SeiteNr key is handled separately in cmdTemplateField_Click and needs an active
            ' header or footer.
            Me.TemplateAddTextFieldCommand("Seite Nummer", "SeiteNr", "Laufende Seitennummer")


        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the sidebar button for one field. The key is stored in Tag and read back by
    ''' cmdTemplateField_Click, the attached click handler. The button neither tab-stops nor accepts
    ''' focus, so clicking it does not take focus from the text control.
    ''' </summary>
    Private Sub TemplateAddTextFieldCommand(ByVal FieldCaption As String, ByVal FieldKey As String)
        Try
            Dim tlb As New Infragistics.Win.Misc.UltraButton
            With tlb
                .UseAppStyling = False
                .UseOsThemes = Infragistics.Win.DefaultableBoolean.False

                .ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
                .Size = New Size(145, 25)
                .ImageSize = New Size(24, 24)

                .Appearance.Image = ImageList24.Images(2)
                .Appearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
                .Appearance.TextHAlign = Infragistics.Win.HAlign.Left
                .HotTrackAppearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque
                .Text = FieldCaption
                .Tag = FieldKey
                .TabStop = False
                .AcceptsFocus = False
            End With
            Me.PanelTMPL2.Controls.Add(tlb)

            AddHandler tlb.Click, AddressOf cmdTemplateField_Click

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same button as the two-argument overload, plus a tooltip titled Auto-Textfeld
    ''' that shows InfoString.
    ''' </summary>
    Private Sub TemplateAddTextFieldCommand(ByVal FieldCaption As String, ByVal FieldKey As String, ByVal InfoString As String)
        Try
            Dim tlb As New Infragistics.Win.Misc.UltraButton
            With tlb
                .UseAppStyling = False
                .UseOsThemes = Infragistics.Win.DefaultableBoolean.False

                .ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
                .Size = New Size(145, 25)
                .ImageSize = New Size(24, 24)

                .Appearance.Image = ImageList24.Images(2)
                .Appearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
                .Appearance.TextHAlign = Infragistics.Win.HAlign.Left
                .HotTrackAppearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque
                .Text = FieldCaption
                .Tag = FieldKey
                .TabStop = False
                .AcceptsFocus = False
            End With

            Dim use As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo(InfoString, Infragistics.Win.ToolTipImage.Info, "Auto-Textfeld", Infragistics.Win.DefaultableBoolean.True)
            ' The tooltip is registered with the form's tooltip manager for this button only.
            Me.UltraToolTipManager1.SetUltraToolTip(tlb, use)

            Me.PanelTMPL2.Controls.Add(tlb)

            AddHandler tlb.Click, AddressOf cmdTemplateField_Click

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Verschiedene Klick-Events für die von TemplateAddTextFieldCommand erstellten Schaltflächen
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdTemplateField_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Every button created by TemplateAddTextFieldCommand comes here, and the sender's Tag
            ' decides what is inserted.
            Dim but As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' A page-number field must sit in a header or footer, so SeiteNr goes into the one
            ' held in txtHuF, counting from 1 in arabic numerals. With none active, the user is
            ' asked to activate one instead.
            If but.Tag = "SeiteNr" Then
                'Textfeld einfügen
                Me.TextControl1.Focus()
                If IsNothing(txtHuF) Then
                    msgDRABETRO("Bitte aktivieren Sie eine Kopf- oder Fußzeile.", MsgBoxStyle.Exclamation)
                Else
                    Dim txt As New TXTextControl.PageNumberField()
                    txt.ShowActivated = True
                    txt.Name = CStr(but.Tag)
                    txt.StartNumber = 1
                    txt.NumberFormat = NumberFormat.ArabicNumbers
                    txtHuF.PageNumberFields.Add(txt)
                End If
            Else
                'Textfeld einfügen
                Dim txt As New TXTextControl.TextField(but.Text)
                txt.ShowActivated = True
                txt.ID = 98
                txt.Name = CStr(but.Tag)
                Me.TextControl1.TextFields.Add(txt)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub
#End Region

#Region "Printing Template enhanced context menu actions"
    ''' <summary>
    ''' Delegates to DoTextFieldAction, which acts on the field at the input position.
    ''' </summary>
    Private Sub cmdFieldnfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFieldnfo.Click
        Try
            DoTextFieldAction("TextFieldInfo")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdFieldDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFieldDelete.Click
        Try
            DoTextFieldAction("delField")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every edit: it refreshes the fields named Seite with the current page count and then
    ''' marks the document as changed.
    ''' </summary>
    Private Sub TextControl1_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.Changed
        Try
            'Textfelder aktualiseren
            TXT.TXTFunctions.TextFieldFill(Me.TextControl1, "Seite", CStr(Me.TextControl1.Pages), False, True)
            Me.TextHasChanged = True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps txtHuF pointing at the header or footer being edited, for page-number insertion and
    ''' header deletion.
    ''' </summary>
    Private Sub TextControl1_HeaderFooterActivated(ByVal sender As Object, ByVal e As TXTextControl.HeaderFooterEventArgs) Handles TextControl1.HeaderFooterActivated
        Try
            Me.txtHuF = e.HeaderFooter
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub TextControl1_HeaderFooterDeactivated(ByVal sender As Object, ByVal e As TXTextControl.HeaderFooterEventArgs) Handles TextControl1.HeaderFooterDeactivated
        Try
            Me.txtHuF = Nothing
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking or right-clicking an image opens its attribute dialog; text frames below
    ''' follow the same pairing.
    ''' </summary>
    Private Sub TextControl1_ImageDoubleClicked(ByVal sender As Object, ByVal e As TXTextControl.ImageEventArgs) Handles TextControl1.ImageDoubleClicked
        Try
            Me.TextControl1.ImageAttributesDialog()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub TextControl1_ImageRightClicked(ByVal sender As Object, ByVal e As TXTextControl.ImageEventArgs) Handles TextControl1.ImageRightClicked
        Try
            Me.TextControl1.ImageAttributesDialog()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub TextControl1_TextFrameDoubleClicked(ByVal sender As Object, ByVal e As TXTextControl.TextFrameEventArgs) Handles TextControl1.TextFrameDoubleClicked
        Try
            Me.TextControl1.TextFrameAttributesDialog()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub TextControl1_TextFrameRightClicked(ByVal sender As Object, ByVal e As TXTextControl.TextFrameEventArgs) Handles TextControl1.TextFrameRightClicked
        Try
            Me.TextControl1.TextFrameAttributesDialog()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the context menu for a right click. A text field at the input position wins over a
    ''' table, and anything else gets the general edit menu; other buttons leave the menu unchanged.
    ''' </summary>
    Private Sub TextControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextControl1.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                With Me.TextControl1
                    If Not .TextFields.GetItem Is Nothing Then
                        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.TextControl1, "menPLH")
                    ElseIf Not .Tables.GetItem Is Nothing Then
                        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.TextControl1, "menTBL")
                    Else
                        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.TextControl1, "menEdit")
                    End If
                End With
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub TextControl1_TextFieldLeft(ByVal sender As Object, ByVal e As TXTextControl.TextFieldEventArgs) Handles TextControl1.TextFieldLeft
        Try
            ' A field left empty is removed when the caret leaves it, so blank fields do not stay
            ' in the document.
            If String.IsNullOrEmpty(e.TextField.Text) Then _
            TextControl1.TextFields.Remove(e.TextField)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region
#End Region

#Region "Load & Close"
    ''' <summary>
    ''' Saves in place when DocFileName points to an existing file; otherwise it asks for a name and
    ''' one of the six save types. Returns False when the dialog is cancelled or saving fails, and
    ''' FormClosing uses that to keep the form open.
    ''' </summary>
    Private Function Save() As Boolean
        Try
            ' Fills the dialog's name with the current path, or Dokument1 for an untitled
            ' document.
            Me.SetDocName()
            If Me.ContainsExistingDocFile Then
                '--- Save existing file
                Return Me.SaveFile()
            Else
                '--- Choose new File name
                If FileDialogManager.showSaveFileDialog(Me, GardeNia.DRABETROTypeFile.doc, _
                GardeNia.DRABETROTypeFile.docx, GardeNia.DRABETROTypeFile.rtf, GardeNia.DRABETROTypeFile.htm, _
                GardeNia.DRABETROTypeFile.html, GardeNia.DRABETROTypeFile.pdf) = DialogResult.OK Then
                    Me.DocFileName = FileDialogManager.FileName
                    ' The type comes from the chosen filter index, not from the file name.
                    Me.DocFileType = FileDialogManager.SelectedFilterIndexToType()
                    Return Me.SaveFile()
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves under a new name in one fixed format. The dialog offers only ToType, and DocFileType
    ''' switches to it, so later plain saves keep that format.
    ''' </summary>
    Private Function SaveAs(ByVal ToType As GardeNia.DRABETROTypeFile) As Boolean
        Try
            Me.SetDocName()

            '--- Choose new File name
            If FileDialogManager.showSaveFileDialog(Me, ToType) = DialogResult.OK Then
                Me.DocFileName = FileDialogManager.FileName
                Me.DocFileType = ToType
                Return Me.SaveFile()
            Else
                Return False
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes DocFileName in the format DocFileType names: htm and html share the HTML stream, and
    ''' pdf uses the PDF stream. SetViewMode runs afterwards, so saving as HTML switches the control
    ''' to floating text.
    ''' </summary>
    Private Function SaveFile() As Boolean
        Try
            ' Also sets the window caption to the path.
            Me.ReadDocName(Me.DocFileName)
            If Me.DocFileType = GardeNia.DRABETROTypeFile.doc Then
                Me.TextControl1.Save(Me.DocFileName, StreamType.MSWord)
            ElseIf Me.DocFileType = GardeNia.DRABETROTypeFile.docx Then
                Me.TextControl1.Save(Me.DocFileName, StreamType.WordprocessingML)
            ElseIf Me.DocFileType = GardeNia.DRABETROTypeFile.rtf Then
                Me.TextControl1.Save(Me.DocFileName, StreamType.RichTextFormat)
            ElseIf Me.DocFileType = GardeNia.DRABETROTypeFile.htm Or Me.DocFileType = GardeNia.DRABETROTypeFile.html Then
                Me.TextControl1.Save(Me.DocFileName, StreamType.HTMLFormat)
            ElseIf Me.DocFileType = GardeNia.DRABETROTypeFile.pdf Then
                Me.TextControl1.Save(Me.DocFileName, StreamType.AdobePDF)
            End If

            'Flags und ViewModes setzen
            SetViewMode()
            Me.TextHasChanged = False
            Return True

        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return False
        End Try
    End Function

#End Region

#Region "File Opening & FileInfo Methods"

    ''' <summary>
    ''' Opens a standard FileOpen Dialog and if files are selected opens them
    ''' </summary>
    ''' <remarks>New Window will be opened</remarks>
    Private Sub Open()
        Try
            'Check open Files and look for existing
            If Me.ContainsExistingDocFile Then
                With Me.FileDialogManager
                    If .showOpenFileDialog(Me, _
                    GardeNia.DRABETROTypeFile.doc, _
                    GardeNia.DRABETROTypeFile.docx, _
                  GardeNia.DRABETROTypeFile.rtf, _
                  GardeNia.DRABETROTypeFile.htm, _
                  GardeNia.DRABETROTypeFile.html) = DialogResult.OK Then
                        Dim Frm As New frmTextEditor()
                        ' Showing the new form runs its Load before the document is loaded into
                        ' it.
                        Frm.Show()
                        Frm.OpenFile(.FileName, .SelectedFilterIndexToType)
                        Frm.BringToFront()
                    End If
                End With
            Else
                ' A changed document needs OK from the user before it is cleared and replaced.
                If Me.TextHasChanged Then
                    If msgDRABETRO("Sie haben Ihre Änderungen nicht gespeichert. " & _
                    "Möchten Sie dennoch fortfahren ohne zu speichern?", MsgBoxStyle.OkCancel) = DialogResult.OK Then
                        Me.TextControl1.ResetContents()

                        With Me.FileDialogManager
                            If .showOpenFileDialog(Me, _
                            GardeNia.DRABETROTypeFile.doc, _
                            GardeNia.DRABETROTypeFile.docx, _
                            GardeNia.DRABETROTypeFile.rtf, _
                            GardeNia.DRABETROTypeFile.htm, _
                            GardeNia.DRABETROTypeFile.html) = DialogResult.OK Then
                                ' The type passed to OpenFile comes from the selected filter, so
                                ' the stream type follows the filter choice.
                                Me.OpenFile(.FileName, .SelectedFilterIndexToType)
                            End If
                        End With
                    End If
                Else
                    With Me.FileDialogManager
                        If .showOpenFileDialog(Me, _
                        GardeNia.DRABETROTypeFile.doc, _
                        GardeNia.DRABETROTypeFile.docx, _
                        GardeNia.DRABETROTypeFile.rtf, _
                        GardeNia.DRABETROTypeFile.htm, _
                        GardeNia.DRABETROTypeFile.html) = DialogResult.OK Then
                            Me.OpenFile(.FileName, .SelectedFilterIndexToType)
                        End If
                    End With
                End If
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads a file into this window. The path and caption are set first, the stream type follows
    ''' FType, and the dirty flag is cleared last, so a freshly opened document counts as unchanged.
    ''' </summary>
    Public Sub OpenFile(ByVal FName As String, ByVal FType As GardeNia.DRABETROTypeFile)
        Try
            Me.DocFileType = FType
            Me.ReadDocName(FName)

            'Stream Dokument
            If Me.DocFileType = GardeNia.DRABETROTypeFile.doc Then
                Me.TextControl1.Load(Me.DocFileName, StreamType.MSWord)
            ElseIf Me.DocFileType = GardeNia.DRABETROTypeFile.docx Then
                Me.TextControl1.Load(Me.DocFileName, StreamType.WordprocessingML)
            ElseIf Me.DocFileType = GardeNia.DRABETROTypeFile.rtf Then
                Me.TextControl1.Load(Me.DocFileName, StreamType.RichTextFormat)
            ElseIf Me.DocFileType = GardeNia.DRABETROTypeFile.htm Or Me.DocFileType = GardeNia.DRABETROTypeFile.html Then
                Me.TextControl1.Load(Me.DocFileName, StreamType.HTMLFormat)
            End If

            'Flags und ViewModes setzen
            SetViewMode()
            Me.TextHasChanged = False

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' True only when a name is set and that file exists. A path whose file has been deleted counts
    ''' as untitled, so Save asks for a name again.
    ''' </summary>
    Private ReadOnly Property ContainsExistingDocFile As Boolean
        Get
            Try
                If String.IsNullOrEmpty(Me.DocFileName) Then Return False
                Dim _Info As New FileInfo(Me.DocFileName)
                Return _Info.Exists
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Keeps the stored path and the window caption identical.
    ''' </summary>
    Private Sub ReadDocName(ByVal e As String)
        Try
            Me.DocFileName = e
            Me.Text = e
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prefills the save dialog: the current path for a file on disk, otherwise Dokument1.
    ''' </summary>
    Private Sub SetDocName()
        Try
            If Me.ContainsExistingDocFile Then
                Me.FileDialogManager.FileName = Me.DocFileName
            Else
                Me.FileDialogManager.FileName = "Dokument1"
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region

#Region "Menu & Toolbar Events"

#Region "Seite"
    Private Sub cmdPageDLG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPageDLG.Click
        Try
            Me.TextControl1.SectionFormatDialog(0)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region

#Region "Einfügen"
    Private Sub cmdTxHeader1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTxHeader1.Click
        Try
            ' The four header and footer commands differ only in the type they pass; txtHuF is set
            ' by the HeaderFooterActivated handler, not here.
            TXT.TXTFunctions.HeaderFooterActivate(Me.TextControl1, TXTextControl.HeaderFooterType.FirstPageHeader)

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdTxHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTxHeader.Click
        Try
            TXT.TXTFunctions.HeaderFooterActivate(Me.TextControl1, TXTextControl.HeaderFooterType.Header)

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region

#Region "Seitenformat"

    Private Sub cmdFormatA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFormatA4.Click
        Try
            TXT.TXTFunctions.formatA4(Me.TextControl1, False)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdFormatQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFormatQ.Click
        Try
            ' Switches to landscape only from portrait by swapping width and height, so an 800 by
            ' 1100 page becomes 1100 by 800. A page that is already landscape is left alone.
            Dim psize As PageSize = Me.TextControl1.Sections.GetItem.Format.PageSize
            If psize.Width < psize.Height Then
                TXT.TXTFunctions.setDocPageSize(Me.TextControl1, New Size(CInt(psize.Height), CInt(psize.Width)), True)
                Me.TextControl1.Landscape = True
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdFormatH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFormatH.Click
        Try
            ' The reverse of cmdFormatQ_Click: only a landscape page is swapped back to portrait.
            Dim psize As PageSize = Me.TextControl1.Sections.GetItem.Format.PageSize
            If psize.Width > psize.Height Then
                TXT.TXTFunctions.setDocPageSize(Me.TextControl1, New Size(CInt(psize.Height), CInt(psize.Width)), True)
                Me.TextControl1.Landscape = False
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdFooter1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFooter1.Click
        Try
            TXT.TXTFunctions.HeaderFooterActivate(Me.TextControl1, TXTextControl.HeaderFooterType.FirstPageFooter)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdFooter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFooter.Click
        Try
            TXT.TXTFunctions.HeaderFooterActivate(Me.TextControl1, TXTextControl.HeaderFooterType.Footer)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdParagrapDLG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdParagrapDLG.Click
        Try
            Me.TextControl1.ParagraphFormatDialog()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#Region "Kopfzeile Funktionen"
    Private Sub cmdDelHeaderFooter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelHeaderFooter.Click
        Try
            ' Removes the header or footer of the type currently being edited; with none active
            ' nothing happens.
            If Not IsNothing(txtHuF) Then Me.TextControl1.HeadersAndFooters.Remove(txtHuF.Type)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region

#End Region

#Region "Frames"
    Private Sub cmdFormatFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFormatFrame.Click
        Try
            ' The frame dialog needs a frame at the input position; otherwise the user is asked to
            ' select the whole frame.
            If Not IsNothing(Me.TextControl1.TextFrames.GetItem) Then
                Me.TextControl1.TextFrameAttributesDialog()
            Else
                msgDRABETRO("Bitte markieren Sie den gesamten Textframe", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdAddFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddFrame.Click
        Try
            ' Frames added here are 2500 by 2500, while the addTxFrame toolbar command inserts
            ' 1000 by 1000.
            Dim txt As New TextFrame(New Size(2500, 2500))
            Me.TextControl1.TextFrames.Add(txt, Me.TextControl1.InputPosition.TextPosition)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region

#Region "Images"
    Private Sub cmdFormatImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFormatImage.Click
        Try
            With Me.TextControl1.Images
                ' Images use the same guard as frames: without an active image the user is asked
                ' to activate one.
                If IsNothing(.GetItem) Then
                    msgDRABETRO("Bitte aktivieren Sie eine Grafik.", MsgBoxStyle.Exclamation)
                Else
                    Me.TextControl1.ImageAttributesDialog()
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdAddImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddImage.Click
        Try
            With Me.TextControl1
                .Focus()
                .Images.Add(New TXTextControl.Image, TXTextControl.HorizontalAlignment.Left, -1, ImageInsertionMode.AsCharacter)
            End With

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region

#Region "Tabellen"
    ''' <summary>
    ''' Each table command passes only its key to DoTableAction, which checks for a table and for
    ''' protected template tables.
    ''' </summary>
    Private Sub cmdColDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColDelete.Click
        Try
            DoTableAction("delCol")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdColBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColBefore.Click
        Try
            DoTableAction("addColBevor")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdColAfter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColAfter.Click
        Try
            DoTableAction("addCol")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdRowDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRowDelete.Click
        Try
            DoTableAction("delRow")

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdRowBefor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRowBefor.Click
        Try
            DoTableAction("addRowBevor")

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdRowAfter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRowAfter.Click
        Try
            DoTableAction("addRow")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdTableInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTableInfo.Click
        Try
            DoTableAction("TableInfo")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdTableFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTableFormat.Click
        Try
            DoTableAction("FormatTBL")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdTableDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTableDel.Click
        Try
            DoTableAction("delTBL")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdTableSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTableSelect.Click
        Try
            DoTableAction("selTBL")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdTableAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTableAdd.Click
        Try
            DoTableAction("addTBL")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdTableColWidth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTableColWidth.Click
        Try
            DoTableAction("tblColWidth")
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region

#End Region

#Region "Public Functions & Properties"
    ''' <summary>
    ''' Lets the owner mark the current content as saved without saving it.
    ''' </summary>
    Public Sub ResetContentChangedFlag()
        Try
            Me.TextHasChanged = False
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Sidebar Pane
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property SideBarPane As Infragistics.Win.UltraWinDock.DockableControlPane
        Get
            Try
                ' The pane hosting Sidebar, which PrintTemplateLoad pins open; Nothing on error.
                Return UltraDockManager1.PaneFromControl(Me.Sidebar)
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property

#End Region

#Region "Formular_Klick Event Actions"

    ''' <summary>
    ''' Central table command handler. addTBL needs no table, but every other key needs the input
    ''' position inside a table. Select, format, width and info work on any table. In template mode,
    ''' structural changes are refused for tables whose ID maps to Main or Main2nd.
    ''' </summary>
    Private Sub DoTableAction(ByVal key As String)
        Try
            If key = "addTBL" Then
                Dim dlg As New dlgTableAdd
                ' Rows and columns come from the dialog's numeric values, and nothing is added
                ' unless the dialog returns OK.
                If dlg.ShowDialog(Me) = DialogResult.OK Then _
                Me.TextControl1.Tables.Add(CInt(dlg.TableRows.Value), CInt(dlg.TableColumns.Value))

            ElseIf Not IsNothing(Me.TextControl1.Tables.GetItem) Then
                Dim tv As Table = Me.TextControl1.Tables.GetItem
                ' The table ID is read as a listing-table type so that tables the print function
                ' relies on can be recognised.
                Dim tp As PrintOut.TypeListingTable = CType(tv.ID, dranovo.PrintOut.TypeListingTable)

                If key = "selTBL" Then
                    tv.Select()
                ElseIf key = "FormatTBL" Then
                    Me.TextControl1.TableFormatDialog()
                ElseIf key = "tblColWidth" Then
                    With New dlgTableWidth(tv)
                        .ShowDialog(Me)
                    End With
                ElseIf key = "TableInfo" Then
                    ' Reports row count, column count and ID, which lets a user check a template
                    ' table's ID.
                    msgDRABETRO("Zeilen: " & tv.Rows.Count.ToString & _
                           "; Spalten: " & tv.Columns.Count.ToString & _
                           "; ID: " & tv.ID.ToString)

                ElseIf Me.IsPrintTemplate And _
                ((tp = PrintOut.TypeListingTable.Main) Or (tp = PrintOut.TypeListingTable.Main2nd)) Then

                    msgDRABETRO("Diese Tabelle wird für die Druckfunktion benötigt. Die Tabelle besitzt eine nicht sichtbare " & _
                    "Kennzeichnung. Eine von Ihnen neu erstellte Tabelle kann dieses Vorlagenelement daher nicht ersetzen. " & _
                    "Sie können die Zellen beliebig formatieren, durch Änderung der Spalten- oder Zeilenzahl oder Löschen " & _
                    "der Tabelle wird die Vorlage unbrauchbar.", MsgBoxStyle.Exclamation)

                Else
                    ' Structural edits act on the table, row or column at the input position; each
                    ' add inserts one row or one column.
                    If key = "delTBL" Then
                        Me.TextControl1.Tables.Remove()

                    ElseIf key = "addRow" Then                             'checked
                        tv.Rows.Add(TableAddPosition.After, 1)
                    ElseIf key = "addRowBevor" Then                        'checked
                        tv.Rows.Add(TableAddPosition.Before, 1)

                    ElseIf key = "addCol" Then                             'checked
                        tv.Columns.Add(TableAddPosition.After)
                    ElseIf key = "addColBevor" Then                        'checked
                        tv.Columns.Add(TableAddPosition.Before)

                    ElseIf key = "delRow" Then                             'checked
                        tv.Rows.Remove()
                    ElseIf key = "delCol" Then                             'checked
                        tv.Columns.Remove()

                    ElseIf key = "selTBL" Then
                        tv.Select()
                    ElseIf key = "FormatTBL" Then
                        Me.TextControl1.TableFormatDialog()
                    ElseIf key = "TableInfo" Then
                        msgDRABETRO("Zeilen: " & tv.Rows.Count.ToString & _
                               "; Spalten: " & tv.Columns.Count.ToString & _
                               "; ID: " & tv.ID.ToString)

                    End If

                End If
            Else
                msgDRABETRO("Bitte klicken Sie in eine Tabelle", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the text field at the input position; without one the key is ignored and nothing is
    ''' shown.
    ''' </summary>
    Private Sub DoTextFieldAction(ByVal key As String)
        Try
            With Me.TextControl1
                If Not IsNothing(.TextFields.GetItem) Then
                    If key = "delField" Then
                        .TextFields.Remove(.TextFields.GetItem, False)
                    ElseIf key = "TextFieldInfo" Then
                        ' The message combines the field ID, its name and the text
                        ' modMainFunctions returns for that name.
                        msgDRABETRO("ID: " & .TextFields.GetItem.ID & " Key: " & .TextFields.GetItem.Name & modMainFunctions.TemplateTextFieldContent(.TextFields.GetItem.Name), MsgBoxStyle.Exclamation)
                    End If
                End If
            End With

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region

#Region "Form Editor - Zooming Support"

    Private Sub UltraTrackEditorZoom_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles UltraTrackEditorZoom.DoubleClick
        Try
            ' Double-clicking resets the zoom to 100, which reaches the control and the numeric
            ' box through ValueChanged.
            Me.UltraTrackEditorZoom.Value = 100
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub


    Private Sub UltraTrackEditorZoom_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraTrackEditorZoom.ValueChanged
        Try
            ' Ignored until Load sets IsLoaded, because Load assigns the trackbar value before
            ' setup is finished. The numeric box is updated only while the user is not typing in
            ' it, so its own handler does not pass the value back.
            If IsLoaded Then
                'Set Value
                Me.TextControl1.ZoomFactor = Me.UltraTrackEditorZoom.Value
                'Set Value to Numeric Editor, Checking Edit Mode before
                With UltraNumericZoom
                    If Not .IsInEditMode Then _
                        .Value = Me.UltraTrackEditorZoom.Value
                End With
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraNumericZoom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraNumericZoom.ValueChanged
        Try
            With UltraNumericZoom
                ' Only typed values are passed on, which stops the trackbar and the numeric box
                ' from updating each other in a loop; the trackbar handler then applies the zoom.
                If .IsInEditMode Then _
                UltraTrackEditorZoom.Value = CInt(.Value)
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region

#Region "Settings of Legacy Editing Mode"
    Private Sub SetViewMode()
        Try
            ' HTML documents are edited in floating-text view and every other type in normal view.
            ' It runs after each load and save so the view follows DocFileType.
            If Me.DocFileType = GardeNia.DRABETROTypeFile.htm Or Me.DocFileType = GardeNia.DRABETROTypeFile.html Then
                Me.TextControl1.ViewMode = ViewMode.FloatingText
            Else
                Me.TextControl1.ViewMode = ViewMode.Normal
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region

#Region "Events"

    Private Sub frmTXT_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing with unsaved changes: Cancel keeps the form open, Yes saves to the template
            ' row or to a file, and No closes without saving. A file save that fails or is
            ' cancelled also keeps the form open. The zoom factor is written to the user
            ' configuration inside this branch.
            If TextHasChanged Then
                ' The save prompt appears for any unsaved change; a document not yet on disk asks
                ' for a file name when saved.
                    Select Case msgDRABETRO("Möchten Sie Ihre Änderungen speichern?", MsgBoxStyle.YesNoCancel)
                        Case DialogResult.Cancel
                            e.Cancel = True

                        Case DialogResult.Yes
                            If Me.IsPrintTemplate Then
                                Me.PrintTemplateSave()
                            ElseIf Not Save() Then
                                e.Cancel = True
                            End If
                    End Select

                '--- Set Values in CFG object
                CFG.User.TextEditorParameter.ZoomValue = Me.TextControl1.ZoomFactor
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub frmTextEditor_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Setup order: the bars and the stored zoom are bound to the control, the A4 format is
    ''' applied, then the template is loaded or the template menu hidden, and the zoom controls are
    ''' synced. IsLoaded is set only after all of that, so zoom events start acting last.
    ''' </summary>
    Private Sub frmTXT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '--- Load Settings
            With Me.TextControl1
                .ButtonBar = ButtonBar1
                .RulerBar = RulerBar1
                .VerticalRulerBar = RulerBar2
                .ZoomFactor = CFG.User.TextEditorParameter.ZoomValue
            End With

            '--- Set Format Values & File Access
            TXT.TXTFunctions.formatA4(Me.TextControl1, False)

            If Me.IsPrintTemplate Then
                Me.PrintTemplateLoad()
            Else
                ' In file mode the whole template menu is hidden.
                Me.UltraToolbarsManager1.Tools.Item("menTemplate").SharedProps.Visible = False
            End If

            '--- Set Zoom Factor;
            Me.UltraTrackEditorZoom.Value = Me.TextControl1.ZoomFactor
            Me.UltraNumericZoom.Value = Me.TextControl1.ZoomFactor

            '--- Allow Events
            Me.IsLoaded = True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_BeforeDisplayCustomizeDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog
        Try
            ' Every request is cancelled, so the toolbar customise dialog never opens.
            e.Cancel = True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Raised by PrintTemplateSave after the template row has been saved.
    ''' </summary>
    Public Event ClickedSave(ByVal sender As Object, ByVal e As System.EventArgs)


    ''' <summary>
    ''' Dispatches toolbar and menu tools by key. Tools with no matching key fall through to their
    ''' category: FLD passes the key on to DoTextFieldAction and TBL to DoTableAction.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.Key = "close" Then
                Me.Close()

            ElseIf e.Tool.Key = "Open" Then
                Me.Open()
            ElseIf e.Tool.Key = "Save" Then
                ' In template mode the Save tool stores into the row, not into a file.
                If Me.IsPrintTemplate Then
                    Me.PrintTemplateSave()
                Else
                    Me.Save()
                End If
            ElseIf e.Tool.Key = "SaveAs" Then
                ' Same flow as the untitled branch of Save, but it always asks for a name, even
                ' when the file already exists.
                Me.SetDocName()

                '--- Choose new File name
                If FileDialogManager.showSaveFileDialog(Me, GardeNia.DRABETROTypeFile.doc, GardeNia.DRABETROTypeFile.docx, _
                GardeNia.DRABETROTypeFile.rtf, GardeNia.DRABETROTypeFile.htm, GardeNia.DRABETROTypeFile.html, GardeNia.DRABETROTypeFile.pdf) = DialogResult.OK Then
                    Me.DocFileName = FileDialogManager.FileName
                    Me.DocFileType = FileDialogManager.SelectedFilterIndexToType()
                    Me.SaveFile()
                End If
            ElseIf e.Tool.Key = "SavePDF" Then
                ' The fixed-format exports go through SaveAs, which also switches DocFileType to
                ' the chosen format.
                Me.SaveAs(GardeNia.DRABETROTypeFile.pdf)
            ElseIf e.Tool.Key = "SaveHTML" Then
                Me.SaveAs(GardeNia.DRABETROTypeFile.html)
            ElseIf e.Tool.Key = "SaveHTM" Then
                Me.SaveAs(GardeNia.DRABETROTypeFile.htm)
            ElseIf e.Tool.Key = "SaveDOCX" Then
                Me.SaveAs(GardeNia.DRABETROTypeFile.docx)
            ElseIf e.Tool.Key = "Drucken" Then
                ' Drucken and PrintMan differ only in the Boolean argument passed to
                ' PrintTextControl.
                TXT.TXTFunctions.PrintTextControl(Me.TextControl1, False, "Dokument 1")
            ElseIf e.Tool.Key = "PrintMan" Then
                TXT.TXTFunctions.PrintTextControl(Me.TextControl1, True, "Dokument 1")

            ElseIf e.Tool.Key = "selectall" Then
                Me.TextControl1.SelectAll()
            ElseIf e.Tool.Key = "Cut" Then
                Me.TextControl1.Cut()
            ElseIf e.Tool.Key = "Copy" Then
                Me.TextControl1.Copy()
            ElseIf e.Tool.Key = "Paste" Then
                ' The control is focused first so that the paste lands in the document.
                Me.TextControl1.Focus()
                Me.TextControl1.Paste()

            ElseIf e.Tool.Key = "Undo" Then
                Me.TextControl1.Undo()
            ElseIf e.Tool.Key = "Redo" Then
                Me.TextControl1.Redo()

            ElseIf e.Tool.Key = "PicFix" Then
                Dim imF As New TXTextControl.Image
                ' Both image commands use SaveAsData. PicFix places the image at the input
                ' location above the text, while Pic inserts it left-aligned as a character.
                imF.SaveMode = ImageSaveMode.SaveAsData
                Me.TextControl1.Focus()
                Me.TextControl1.Images.Add(imF, Me.TextControl1.InputPosition.Location, ImageInsertionMode.AboveTheText)

            ElseIf e.Tool.Key = "Pic" Then
                Dim imF As New TXTextControl.Image
                imF.SaveMode = ImageSaveMode.SaveAsData
                Me.TextControl1.Focus()
                Me.TextControl1.Images.Add(imF, TXTextControl.HorizontalAlignment.Left, -1, ImageInsertionMode.AsCharacter)

            ElseIf e.Tool.Key = "addTxFrame" Then
                With Me.TextControl1
                    ' Text frames from this command are 1000 by 1000 and are inserted at the
                    ' caret's text position.
                    Dim txt As New TextFrame(New Size(1000, 1000))
                    .TextFrames.Add(txt, .InputPosition.TextPosition)
                End With

            ElseIf e.Tool.Key = "Zeichen" Then
                Me.TextControl1.FontDialog()

            ElseIf e.Tool.Key = "Absatz" Then
                Me.TextControl1.ParagraphFormatDialog()

            ElseIf e.Tool.Key = "Suchen" Then
                Me.TextControl1.Find()

            ElseIf e.Tool.Key = "Ersetzen" Then
                Me.TextControl1.Replace()

            ElseIf e.Tool.Key = "List" Then
                Me.TextControl1.ListFormatDialog()

            ElseIf e.Tool.Key = "Tabstopp" Then
                Me.TextControl1.TabDialog()

            ElseIf e.Tool.Key = "formatPge" Then
                Me.TextControl1.SectionFormatDialog(0)

            ElseIf e.Tool.Key = "FormatIMG" Then
                If Not IsNothing(Me.TextControl1.Images.GetItem) Then
                    Me.TextControl1.ImageAttributesDialog()
                Else
                    msgDRABETRO("Bitte wählen Sie eine Grafik aus.", MsgBoxStyle.Exclamation)
                End If

            ElseIf e.Tool.Key = "FormatFRM" Then
                If Not IsNothing(Me.TextControl1.TextFrames.GetItem) Then
                    Me.TextControl1.TextFrameAttributesDialog()
                Else
                    msgDRABETRO("Bitte wählen Sie ein Textframe aus.", MsgBoxStyle.Exclamation)
                End If

            ElseIf e.Tool.Key = "FormatP" Then
                Me.TextControl1.ParagraphFormatDialog()
            ElseIf e.Tool.Key = "FormatFont" Then
                Me.TextControl1.FontDialog()

                '--- Context Menu Commands
            ElseIf e.Tool.SharedProps.Category = "FLD" Then
                Me.DoTextFieldAction(e.Tool.Key)
            ElseIf e.Tool.SharedProps.Category = "TBL" Then
                Me.DoTableAction(e.Tool.Key)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region
#Region "Template Cfg & Table Dialog Properties"
    ''' <summary>
    ''' Edits the journal options from the sidebar without rebuilding the table. Only SeparateInOut
    ''' and the tax, cost-centre and account flags are copied into TemplateProps, so an existing
    ''' listing table keeps its layout until it is inserted again.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Try
            'Settings Dialog öffnen und anzeigen
            Dim dlg As New dlgPrintTemplate(Me.TemplateProps, PrintOut.TypeTemplate.Journal, True)
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                'Settings übertragen
                Me.TemplateProps.SeparateInOut = CBool(dlg.UltraOptionJournal.Value)
                Me.TemplateProps.ListTax = dlg.UltraCheckTAX.Checked
                Me.TemplateProps.ListCostCenter = dlg.UltraCheckCostCenter.Checked
                Me.TemplateProps.ListAccount = dlg.UltraCheckSK.Checked
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#End Region

End Class
