' Runs the program's activation dialog as a wizard on UltraTabControl2. The user picks internet or
' file activation and an operation (sign-up, change of customer data or licence query), then
' enters an address. The first constructor starts with empty fields. The second fills them from a
' customer record given as bytes and starts at the licence query. cmdOK turns the checked address
' into UTF-8 text in CustomerLC, and cmdLcFile either writes an activation file or reads a licence
' key file into ApplicationLC. The buttons that end the dialog go through CloseDialog, and each
' event handler shows its own exceptions through msgDRABETRO instead of letting them escape.
Imports DRABETRO.Utility.FTPManager
Imports SDSLC
Imports DRABETRO.Components
Imports DRABETRO.Components.DrabetroPrintDocument
Imports SDSLC.drabetroHardwareController
Partial Public Class garroBex
    Inherits System.Windows.Forms.Form

    Public CustID As Long = 0
    ''' <summary>
    ''' Set to True only in cmdOK, after CheckCustomerInput has passed. The licence-file path closes
    ''' with OK but leaves this as it was, so a caller can tell which kind of data came back.
    ''' </summary>
    Public IsValidCustomerData As Boolean = False
    Private VersionDigs As Integer = 1


    ''' <summary>
    ''' Starts as Cancel, so a dialog closed without CloseDialog reports Cancel. CloseDialog keeps
    ''' it equal to DialogResult.
    ''' </summary>
    Public Res As DialogResult = System.Windows.Forms.DialogResult.Cancel

    ''' <summary>
    ''' Fresh activation: both option groups start at value 0, which is internet activation and
    ''' sign-up.
    ''' </summary>
    Public Sub New(ByVal Index As Integer, ByVal VersionLength As Integer)
        MyBase.New()
        InitializeComponent()
        Try
            UltraOptionFTP.Value = 0
            UltraOptionOperation.Value = 0
            Me.ApplicationType = Index
            VersionDigs = VersionLength

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Activation for a customer already on record. C is handed to LCProvider.ReadCustomer, UseFTP
    ''' picks internet (0) or file (1) activation, and the address fields are filled from the
    ''' record.
    ''' </summary>
    Public Sub New(ByVal C() As Byte, ByVal UseFTP As Boolean, ByVal index As Integer, VersionLength As Integer)
        MyBase.New()
        InitializeComponent()
        Try
            If UseFTP = True Then
                UltraOptionFTP.Value = 0
            Else
                UltraOptionFTP.Value = 1
            End If
            ' Item 0 is taken out of the operation choices, and the operation is set to 2 further
            ' down, so this path starts at the licence query.
            UltraOptionOperation.Items.Remove(0)

            Me.ApplicationType = index
            VersionDigs = VersionLength
            Dim C1 As LCProvider.drabetroReadCustomerArgs = SDSLC.LCProvider.ReadCustomer(C)

            ' Setting the box raises checkCompany_CheckedChanged, which switches UltraTabControl1
            ' to the company or the person page.
            Me.checkCompany.Checked = C1.keyCompany
            Me.SecondName.Text = C1.SecondName

            ' For a company, the record's FirstName is the company addition, matching how
            ' CustomerDataText writes it.
            If C1.keyCompany = True Then
                Me.CompanyAdditional.Text = C1.FirstName
            Else
                FirtsName.Text = C1.FirstName
            End If
            Street.Text = C1.Street
            PLZ.Text = C1.PLZ
            Town.Text = C1.Town
            Phone.Text = C1.Phone
            Mail.Text = C1.Mail
            ' Ticking CheckInfo runs CheckInfo_CheckedChanged and enables cmdNext, so the user can
            ' move on without ticking it again.
            Me.CheckInfo.Checked = True
            C1 = Nothing
            UltraOptionOperation.Value = 2

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    Private Sub garroBex_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            ShowMyHelp()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub CheckInfo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckInfo.CheckedChanged
        Try
            ' cmdNext stays usable only while CheckInfo is ticked.
            Me.cmdNext.Enabled = Me.CheckInfo.Checked

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack1.Click, cmdBack2.Click, cmdBack3.Click
        Try
            With Me.UltraTabControl2
                ' cmdBack3 returns to the start of the wizard; the other back buttons go one tab
                ' back.
                If sender Is Me.cmdBack3 Then
                    .PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectFirstTab)
                Else
                    .PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectPreviousTab)
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Try
            ' Internet activation (0) steps to the next tab; file activation jumps straight to the
            ' tab with index 3.
            If Me.UltraOptionFTP.Value = 0 Then
                Me.UltraTabControl2.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectNextTab)
            Else
                Me.UltraTabControl2.Tabs(3).Selected = True
            End If



        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdCustomerInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomerInput.Click
        Try
            ' The phone panel shows only for the sign-up, which is also the only operation where
            ' CheckCustomerInput asks for a phone number.
            panPhone.Visible = (UltraOptionOperation.Value = 0)
            If UltraOptionOperation.Value = 0 Then
                LabelHead.Text = "Internetaktivierung - Kundenanmeldung"
                LabelInstruction.Text = "Bitte tragen Sie Ihre Anschrift, Telefonverbindung sowie ein persönliches Passwort ein. Klicken Sie dann auf die Schaltfläche 'Anmelden' um die Daten zu senden."
                cmdOK.Text = "Anmelden"
            ElseIf UltraOptionOperation.Value = 1 Then
                LabelHead.Text = "Internetaktivierung - Änderung der Kundendaten"
                LabelInstruction.Text = "Bitte autorisieren Sie sich zunächst mit bisheriger Anschrift und Passwort."
                cmdOK.Text = "Autorisieren"
            Else
                ' Any value other than 0 and 1 lands here, as operation 2 does after the second
                ' constructor.
                panPhone.Enabled = False
                LabelHead.Text = "Internetaktivierung - Lizenzabfrage"
                LabelInstruction.Text = "Bitte autorisieren Sie sich mit Anschrift und Passwort und klicken Sie dann auf die Schaltfläche 'Starten'"
                cmdOK.Text = "Starten"
            End If
            ' The labels are set before the tab changes, so the address page opens with the
            ' wording of the chosen operation.
            Me.UltraTabControl2.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectNextTab)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraOptionLcFile_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraOptionLcFile.ValueChanged
        Try
            ' Value 0 saves an activation file and needs a name from panLcName; value 1 opens a
            ' licence key file and needs none.
            panLcName.Enabled = (UltraOptionLcFile.Value = 0)
            If UltraOptionLcFile.Value = 0 Then

                cmdLcFile.Text = "Speichern"
            Else
                cmdLcFile.Text = "Öffnen"
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub UltraTabControl2_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl2.SelectedTabChanged
        Try
            If Not IsNothing(Me.UltraTabControl2.SelectedTab) Then
                ' The cancel button shows on tabs 0 to 4 only; from tab 5 on, cmdBildClose and
                ' cmdBildGo take its place.
                Me.cmdClose.Visible = Me.UltraTabControl2.SelectedTab.Index < 5
                ' Tab 5 gets the trial-version text each time it is selected.
                If Me.UltraTabControl2.SelectedTab.Index = 5 Then
                    Me.LabelBildInfo.Text = "Die Testversion ermöglicht bis zu 50 Buchungen." & vbNewLine & vbNewLine _
                            & "Sie können das Kassenbuch jederzeit aktivieren und in der Vollversion mit allen Funktionen bis zum 31.07.2014 frei nutzen."
                End If
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdBildGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBildGo.Click
        Try
            ' Leaves the trial page for the first tab, where activation starts.
            Me.UltraTabControl2.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectFirstTab)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    Private Sub checkCompany_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkCompany.CheckedChanged
        Try
            ' Page 0 asks for the company and its addition, page 1 for the person's first name.
            ' SecondName and this box are shared by both pages. The designer ticks the box before
            ' it adds the pages.
            If Me.UltraTabControl1.Tabs.Count = 2 Then
                Me.UltraTabControl1.Tabs(If(Me.checkCompany.Checked, 0, 1)).Selected = True
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            If Not CheckCustomerInput() Then Exit Sub
            ' The text is stored only after the check has passed; a failed check returns with
            ' nothing changed.
            CustomerLC = System.Text.Encoding.UTF8.GetBytes(CustomerDataText())
            IsValidCustomerData = True
            ' The internet activation (value 0) sends the data to the activation server. No server
            ' can be reached from here, so the user is told; the customer data are kept all the same.
            If Me.UltraOptionFTP.Value = 0 Then
                LabelConnect.Text = "Keine Verbindung zum Aktivierungsserver"
                LabelConnect.Visible = True
                msgDRABETRO("Der Aktivierungsserver ist nicht erreichbar. Ihre Kundendaten wurden übernommen." & vbNewLine _
                            & "Bitte aktivieren Sie das Programm mit einer Aktivierungs- und Freigabedatei.", MsgBoxStyle.Exclamation, "Internetaktivierung")
            End If
            CloseDialog(System.Windows.Forms.DialogResult.OK)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdLcFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLcFile.Click
        Try
            Dim FD As New GardeNia.DRABETROFileDialogManager
            If Me.UltraOptionLcFile.Value = 0 Then
                ' Activation file for this installation: named after the customer, the extension is
                ' added; it holds the customer data with the application and version.
                If lcName.Text.Trim.Length < 4 Then
                    msgDRABETRO("Bitte geben Sie eine Bezeichnung mit mindestens 4 Zeichen ein.", MsgBoxStyle.Exclamation, "Aktivierungsdatei")
                    Exit Sub
                End If
                ' The trimmed name gives the default file name, e.g. "  Muster " becomes
                ' "Muster.sdsaf"; the user can still change it in the save dialog.
                FD.FileName = lcName.Text.Trim & ".sdsaf"
                If FD.showSaveFileDialog(Me, New GardeNia.CustomFileType("Aktivierungsdatei", ".sdsaf")) = System.Windows.Forms.DialogResult.OK Then
                    ' CustomerDataText ends every line with a line feed, so the Application and
                    ' Version lines follow on lines of their own. Application is written as the
                    ' number of ApplicationType. The wizard stays open after saving, so the user
                    ' can go on to read in the key.
                    IO.File.WriteAllBytes(FD.FileName, System.Text.Encoding.UTF8.GetBytes("Name=" & lcName.Text.Trim & vbLf & CustomerDataText() _
                        & "Application=" & CInt(Me.ApplicationType) & vbLf & "Version=" & Application.ProductVersion & vbLf))
                    msgDRABETRO("Die Aktivierungsdatei wurde gespeichert:" & vbNewLine & FD.FileName & vbNewLine _
                                & "Senden Sie diese Datei per E-Mail oder Datenträger ein und lesen Sie den Lizenzschlüssel, den Sie erhalten, hier ein.", MsgBoxStyle.Information, "Aktivierungsdatei")
                End If
            Else
                ' The licence key file goes to the caller as it is; the licence provider checks it.
                If FD.showOpenFileDialog(Me, New GardeNia.CustomFileType("Lizenzschlüssel", ".sdslc"), New GardeNia.CustomFileType("Alle Dateien", ".*")) = System.Windows.Forms.DialogResult.OK Then
                    ' Only an accepted file choice gets here; cancelling the file dialog leaves
                    ' ApplicationLC unchanged and the wizard open.
                    ApplicationLC = IO.File.ReadAllBytes(FD.FileName)
                    CloseDialog(System.Windows.Forms.DialogResult.OK)
                End If
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click, cmdBildClose.Click
        Try
            ' "Abbrechen" and "Weiter ohne Aktivierung" leave without data, so the caller stores
            ' nothing.
            CloseDialog(System.Windows.Forms.DialogResult.Cancel)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Setting Form.DialogResult on a form shown modally closes it. Res keeps the same value for
    ''' callers that read the field.
    ''' </summary>
    Private Sub CloseDialog(ByVal Result As DialogResult)
        Res = Result
        Me.DialogResult = Result
    End Sub

    ''' <summary>
    ''' Name, street, postcode and town are needed, the phone only for the sign-up (operation 0),
    ''' and the password has at least 8 characters. What is missing is shown, and False returned.
    ''' </summary>
    Private Function CheckCustomerInput() As Boolean
        Try
            ' Every gap is collected first, so one message lists them all. For example, an empty
            ' town and a short password give "PLZ, Ort, Passwort (mindestens 8 Zeichen)".
            Dim Missing As New List(Of String)
            If SecondName.Text.Trim = "" Then Missing.Add(If(checkCompany.Checked, "Firma", "Nachname"))
            If Not checkCompany.Checked AndAlso FirtsName.Text.Trim = "" Then Missing.Add("Vorname")
            If Street.Text.Trim = "" Then Missing.Add("Strasse")
            ' Postcode and town count as one entry; either being blank adds it once.
            If PLZ.Text.Trim = "" OrElse Town.Text.Trim = "" Then Missing.Add("PLZ, Ort")
            If UltraOptionOperation.Value = 0 AndAlso Phone.Text.Trim = "" Then Missing.Add("Telefon")
            ' The password is not trimmed, so spaces count toward the 8 characters.
            If PWD.Text.Length < 8 Then Missing.Add("Passwort (mindestens 8 Zeichen)")
            If Missing.Count > 0 Then
                msgDRABETRO("Bitte ergänzen Sie: " & String.Join(", ", Missing), MsgBoxStyle.Exclamation, "Kundendaten")
                Return False
            End If
            Return True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The address as the licence provider reads it back (LCProvider.ReadCustomer): one Name=Value
    ''' line a field, a line break in a value as \n and a backslash as \\. For a company, FirstName
    ''' holds the company addition, as the constructor reads it.
    ''' </summary>
    Private Function CustomerDataText() As String
        ' The rows are written in this order, and keyCompany holds Boolean.ToString, which is True
        ' or False.
        Dim Fields(,) As String = {{"keyCompany", checkCompany.Checked.ToString}, {"SecondName", SecondName.Text},
                                   {"FirstName", If(checkCompany.Checked, CompanyAdditional.Text, FirtsName.Text)}, {"Street", Street.Text},
                                   {"PLZ", PLZ.Text}, {"Town", Town.Text}, {"Phone", Phone.Text}, {"Mail", Mail.Text}}
        Dim sb As New System.Text.StringBuilder
        For i As Integer = 0 To Fields.GetUpperBound(0)
            ' Backslashes are doubled first so the \n added next is not doubled too, and CRLF is
            ' replaced before LF so a Windows line break gives one \n. For example, "A\B" + CRLF +
            ' "C" becomes "A\\B\nC". A lone CR stays as it is.
            sb.Append(Fields(i, 0) & "=" & Fields(i, 1).Replace("\", "\\").Replace(vbCrLf, "\n").Replace(vbLf, "\n") & vbLf)
        Next
        Return sb.ToString
    End Function
End Class
