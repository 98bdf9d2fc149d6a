' Implements a cash-book settings dialog. Its load handler fills three rich-text hint boxes and
' copies stored application, user and DATEV export values into the editors. The design number and
' the navigator image take effect on screen as soon as they are picked. The OK handler writes
' every editor back into CFG.App and CFG.User, then builds a new DatevExportParameter from the
' DATEV editors. Close only restores the previous design, because the design preview is the one
' change it undoes.
Imports DRABETRO.Components
Public Class dlgConfKasse

#Region "Form Methodes"
    ' index im designmanager für den Navigatorbild
    Private DateRangeNavImage As Int32

    ' structur für die parameter Datenübergabe zum Datev Export
    ' zugewiesen von mainform
    Private DatevParameter As DatevExportParameter = CFG.App.DatevExportSettings        ' übergabe per Parameter

    Private Sub ShowNavigatorImage(ByVal index As Integer)
        Try
            ' index für bild in einstellungen speichern
            DateRangeNavImage = index
            Me.DDdateRangeNavImage.Appearance.Image = STG.MainForm.DrabetroDateRangeEditor1.ImageNavLeft32.Images(index)
        Catch ex As Exception
            ' Fehler anzeigen
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub DDdateRangeNavImage_DroppingDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DDdateRangeNavImage.DroppingDown
        Try
            ' The buttons are built only on the first drop-down, while the panel is empty, so
            ' opening it again does not add a second set.
            If (PanelNavImage.Controls.Count = 0) Then
                LoadNavigatorImages()
            End If
        Catch ex As Exception
            ' Fehler anzeigen
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdDateRangeNavImage_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim cmd As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Tag holds the loop index given in LoadNavigatorImages, so CInt turns it back into
            ' the image position.
            Call ShowNavigatorImage(CInt(cmd.Tag))
            ' The main form's date range editor gets the new image at once, before OK is pressed.
            STG.MainForm.DrabetroDateRangeEditor1.CMDButtonNavImage = CInt(cmd.Tag)
        Catch ex As Exception
            ' Fehler anzeigen
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub LoadNavigatorImages()

        Dim i As Integer
        Dim cmdNav As Infragistics.Win.Misc.UltraButton

        Try
            ' Creates one button per image in ImageNavLeft32; with three images the buttons get
            ' Tags 0, 1 and 2.
            For i = 0 To STG.MainForm.DrabetroDateRangeEditor1.ImageNavLeft32.Images.Count - 1
                ' Add a button in the FlowLayoutPanel for a set of day(s)
                cmdNav = New Infragistics.Win.Misc.UltraButton
                With cmdNav
                    .AcceptsFocus = False
                    .Tag = i
                    .ImageSize = New System.Drawing.Size(24, 24)
                    .Padding = New System.Drawing.Size(8, 8)
                    .UseAppStyling = False
                    .UseOsThemes = Infragistics.Win.DefaultableBoolean.False
                    .ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaHotTrackButton
                    .Text = ""
                    .Appearance.Image = STG.MainForm.DrabetroDateRangeEditor1.ImageNavLeft32.Images(i)
                    .Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    .AutoSize = True
                End With
                ' The buttons are created at runtime, so their click handler has to be attached
                ' here and not through Handles.
                AddHandler cmdNav.Click, AddressOf cmdDateRangeNavImage_Click
                Me.PanelNavImage.Controls.Add(cmdNav)
            Next
        Catch ex As Exception
            ' Fehler anzeigen
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub dlgConfKasse_HelpRequested(sender As Object, hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        ' Methode zur Anzeige des Hilfebildschirmes
        Try
            ShowMyHelp()

        Catch ex As Exception
            ' Fehler beim Laden anezigen
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Sub

    Private Sub dlgConfKasse_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Texteditoren vorbereiten und mit den Hinweistexten füllen

            With TextControl1
                .Text = ""
                .BorderStyle = TXTextControl.BorderStyle.FixedSingle
            End With

            With TextControl2
                .Text = ""
                .BorderStyle = TXTextControl.BorderStyle.FixedSingle
            End With

            With TextControl3
                .Text = ""
                .BorderStyle = TXTextControl.BorderStyle.FixedSingle
            End With

            ' Each assignment to Selection.Text inserts at the current caret, so setting Bold
            ' between assignments formats only the piece written in between.
            Dim selTXT As TXTextControl.Selection = TextControl1.Selection

            selTXT.Text = "Die automatische Bestandsüberwachung unterstützt Sie dabei, Buchungsfehler zu vermeiden. " & vbNewLine & vbNewLine &
                   "Vor dem Speichern einer Buchung wird geprüft, ob ein negativer Tagessaldo entstehen würde. " &
                   "Die Überwachung umfasst auch "

            selTXT.Bold = True
            selTXT.Text = "nachträgliche Änderungen"
            selTXT.Bold = False

            selTXT.Text = " vorhandener Buchungen! Dabei wird jeder zeitlich nachfolgende " &
                           "Tagessaldo überprüft."

            selTXT = Nothing
            selTXT = TextControl2.Selection

            selTXT.Text = "Bei mehrzeiliger Eingabe sind Zeilenschaltungen möglich. Speichern im mehrzeiligen Eingabefeld für den Buchungstext: "

            selTXT.Bold = True
            selTXT.Text = "ALT + ENTER"
            selTXT.Bold = False

            selTXT.Text = "! Bei einzeiliger Eingabe genügt zum Speichern die "

            selTXT.Bold = True
            selTXT.Text = "ENTER- "
            selTXT.Bold = False

            selTXT.Text = " Taste." & vbNewLine & vbNewLine & "Zeilenwechsel sind nicht DATEV- konform und werden beim DATEV- Export durch Leerzeichen ersetzt."

            selTXT = Nothing

            selTXT = TextControl3.Selection

            ' The heading is written at a larger font size, then the size is lowered for the body
            ' text that follows.
            selTXT.FontSize = 200
            selTXT.Text = "Gestalten Sie Ihr Arbeitsumfeld."
            selTXT.FontSize = 160
            selTXT.Bold = False

            selTXT.Text = vbNewLine & vbNewLine

            selTXT.Text = "Viele Faktoren haben Einfluss auf die Wahrnehmung am Bildschirm: Betriebssystem, eingestelltes Farbschema, Ausstattung der Hardware wie z.B. die Grafikkarte und so weiter. Und selbstverständlich Ihr ganz persönlicher Geschmack!"

            selTXT.Text = vbNewLine & vbNewLine

            selTXT.Text = "Daher wählen Sie bitte aus mehr als 20 verschiedenen Layoutvarianten."

            selTXT = Nothing

            ' The enum is shown as an integer here; cmdOK_Click converts it back to
            ' typBestandsprüfung.
            Bestandscheck.Value = CInt(CFG.App.KasseBestandschecking)
            checkMWST.Checked = CFG.App.KasseUseTax
            UltraNumericMWST.Value = CFG.App.DefaultTaxValue
            CheckMultiLine.Checked = CFG.User.KasseSaveByEnterKey
            ' The design number is shown one-based: a stored DesignValue of 0 appears as 1, and
            ' cmdOK_Click subtracts 1 again.
            UltraNumericDesign.Value = CFG.User.DesignValue + 1
            ShowNavigatorImage(CInt(CFG.User.DateRangeEditorNavigatorImage))
            UltraComboEditorKS.Value = CShort(CFG.User.CostCenterEditorFormat)
            UltraComboEditorSK.Value = CShort(CFG.User.AccountEditorFormat)

            ' datev values
            With DatevParameter
                ' Only numeric strings are copied, so an empty or non-numeric consultant or client
                ' number leaves the editor at its designer value.
                If IsNumeric(.BeraterNummer) Then numBerater.Value = .BeraterNummer
                If IsNumeric(.MandantenNummer) Then numMandant.Value = .MandantenNummer
                KTO.Value = .StammKonto
                SKLength.Value = .SachkontenLänge
            End With
        Catch ex As Exception
            ' Fehler beim Laden anezigen
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub

#End Region

    ' Wertänderung neues Design
    Private Sub UltraNumericDesign_ValueChanged(sender As Object, e As EventArgs) Handles UltraNumericDesign.ValueChanged
        Try
            With UltraNumericDesign
                ' Only edits made by the user trigger the live preview; setting Value in the load
                ' handler does not, because the editor is not in edit mode then.
                If .IsInEditMode Then
                    Call DesignManager.RuntimeDesigner.setStyle(CInt(.Value - 1), True)
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Try
            With CFG.User
                ' When the previewed design differs from the stored one, the stored style is set
                ' again. Example: stored 3, editor showing 6 means preview 5, so style 3 is
                ' restored.
                If .DesignValue <> UltraNumericDesign.Value - 1 Then
                    ' lade alten desingmanager wert, wenn der user abbricht
                    Call DesignManager.RuntimeDesigner.setStyle(CInt(.DesignValue), True)
                End If
            End With
            Me.Close()
        Catch ex As Exception
            ' Fehler beim Laden anezigen
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            ' konstanten übernehmen
            CFG.App.KasseBestandschecking = CType(CInt(Bestandscheck.Value), typBestandsprüfung)
            CFG.App.KasseUseTax = checkMWST.Checked
            CFG.User.KasseSaveByEnterKey = CheckMultiLine.Checked
            CFG.App.DefaultTaxValue = CDbl(UltraNumericMWST.Value)
            CFG.User.DesignValue = CLng(UltraNumericDesign.Value - 1)
            CFG.User.DateRangeEditorNavigatorImage = DateRangeNavImage
            CFG.User.AccountEditorFormat = CType(UltraComboEditorSK.Value, Long)
            CFG.User.CostCenterEditorFormat = CType(UltraComboEditorKS.Value, Long)
            ' änderungen der Listeneinträge übernehmen
            STG.cdCashBox.SetCostcenterExpression()
            STG.cdCashBox.SetSachkontoExpression()

            ' speichern der Datev informationen
            Dim datevSACHKONTEN As New DatevExportParameter

            ' An editor cleared by numDatev_ValidationError holds DBNull, which is not Nothing;
            ' its ToString gives an empty string, so the result is the same as the Else branch.
            If Not IsNothing(numBerater.Value) Then
                datevSACHKONTEN.BeraterNummer = numBerater.Value.ToString
            Else
                datevSACHKONTEN.BeraterNummer = String.Empty
            End If
            If Not IsNothing(numMandant.Value) Then
                datevSACHKONTEN.MandantenNummer = numMandant.Value.ToString
            Else
                datevSACHKONTEN.MandantenNummer = String.Empty
            End If
            datevSACHKONTEN.SachkontenLänge = CInt(SKLength.Value)

            ' With no account value, StammKonto keeps whatever a new DatevExportParameter holds.
            If Not IsNothing(KTO.Value) Then
                datevSACHKONTEN.StammKonto = CStr(KTO.Value)
            End If

            CFG.App.DatevExportSettings = datevSACHKONTEN
            ' DialogResult is set only when every step above succeeds; an exception shows a
            ' message and leaves the dialog open.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by both DATEV number editors; sender tells which editor gets cleared.
    ''' </summary>
    Private Sub numDatev_ValidationError(sender As Object, e As Infragistics.Win.UltraWinEditors.ValidationErrorEventArgs) Handles numMandant.ValidationError, numBerater.ValidationError
        Try
            ' flag setzen wg-focus
            e.RetainFocus = False
            Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            ' DBNull empties the editor, so cmdOK_Click later stores an empty string for this
            ' number.
            editor.Value = DBNull.Value
            msgDRABETRO("Der Wert entspricht nicht den Datev-Konventionen.", MsgBoxStyle.Exclamation, Nothing)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
