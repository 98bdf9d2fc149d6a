Imports System.Windows.Forms
Imports dranovo
Imports dranovo.MyStartOperations

''' <summary>
''' The licence rule of the start and the activation dialog garroBex, as StartOperations opens it, with the
''' licence stand-in (it refuses every licence) and the stand-in SQL Server.
''' </summary>
Public Class ActivationTests

    ''' <summary>
    ''' Test helper: each activation dialog that opens while it lives gets the next of the steps (the last one
    ''' again when there are more dialogs), run from the message loop as a user's input.
    ''' </summary>
    Private NotInheritable Class ActivationUser
        Implements IDisposable

        ''' <summary>
        ''' These are the dialogs in the order they appeared, and their count picks the step: with
        ''' two steps, the first dialog runs Steps(0), the second Steps(1), and a third runs
        ''' Steps(1) again.
        ''' </summary>
        Public ReadOnly Dialogs As New List(Of garroBex)
        Private ReadOnly Steps As Action(Of garroBex)()
        ''' <summary>
        ''' LastStep starts at Date's default value, so before the first dialog appears the 20 s
        ''' check already holds, but it finds no dialog to close.
        ''' </summary>
        Private LastStep As Date
        ''' <summary>
        ''' A Windows Forms timer ticks through the message loop of its thread, so dialogs are seen
        ''' while that thread pumps messages, for example inside a modal ShowDialog.
        ''' </summary>
        Private WithEvents Watch As New Timer With {.Interval = 50, .Enabled = True}

        Public Sub New(ByVal ParamArray steps As Action(Of garroBex)())
            Me.Steps = steps
        End Sub

        Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
            ' A dialog still open 20 s after the last step is closed with Abort, so that no test waits for ever.
            If (Date.Now - LastStep).TotalSeconds > 20 Then
                For Each d In Dialogs.Where(Function(f) f.Visible).ToList
                    ' Setting DialogResult on a modal form closes it, which hands control back to
                    ' the waiting test.
                    d.DialogResult = DialogResult.Abort
                Next
            End If
            ' Only visible dialogs not yet recorded are taken, so each dialog gets exactly one
            ' step although the timer keeps ticking while it is open.
            For Each d In Application.OpenForms.OfType(Of garroBex).Where(Function(f) f.Visible AndAlso Not Dialogs.Contains(f)).ToList
                Dialogs.Add(d)
                LastStep = Date.Now
                ' BeginInvoke queues the step on the dialog's message loop instead of running it
                ' inside Tick, so its clicks run like user input; the third dialog with two steps
                ' gets index Min(3, 2) - 1 = 1.
                d.BeginInvoke(Steps(Math.Min(Dialogs.Count, Steps.Length) - 1), d)
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' After Dispose no dialog is answered, so every dialog must open inside the Using
            ' block.
            Watch.Dispose()
        End Sub
    End Class

    Private Shared Sub Cancel(d As garroBex)
        ' This is the user's close button; CancelAndContinueWithoutActivationStoreNothing expects
        ' a dialog ended this way to report DialogResult.Cancel.
        d.cmdClose.PerformClick()
    End Sub

    ''' <summary>Stores bookings in cash box 1 at once, as ProgramDatabase.Book stores one.</summary>
    Private Shared Sub BookMany(ByVal count As Integer)
        Dim op As New clsDataOperator
        op.loadDaten("Kasse", "select * from Kasse where Beleg=-1", False)
        For i As Integer = 1 To count
            op.DataSet1.Tables("Kasse").Rows.Add(Today, DBNull.Value, "Buchung", 1, 0)
        Next
        ' The added rows exist only in DataSet1 until this call stores them, so all count bookings
        ' are written together.
        op.speichern("Kasse", "Beleg")
    End Sub

    <Fact>
    Public Sub TrialAllowsFiftyBookings()
        Using db As New ProgramDatabase
            BookMany(50)
            ' CheckRows is True at 50 bookings and False at 51, so the trial limit lies exactly
            ' between them.
            Assert.True(StartOperations.CheckRows())
            BookMany(1)
            Assert.False(StartOperations.CheckRows())
        End Using
    End Sub

    <Fact>
    Public Sub StoredLicenceIsRefusedAndActivationAskedFor()
        Using db As New ProgramDatabase
            ' With licence bytes present, checkAppLC checks a licence, and this one is refused, so
            ' exactly one activation dialog opens; Cancel closes it.
            CFG.Client.AppLcData = {1, 2, 3}
            STG.MainForm = New Kasse
            Using user As New ActivationUser(AddressOf Cancel)
                StartOperations.checkAppLC()
                Assert.Single(user.Dialogs)
            End Using
            ' After the refusal, the main grid and the add button stay disabled and the first
            ' message asks for renewal.
            Assert.False(STG.MainForm.UltraGrid1.Enabled)
            Assert.False(STG.MainForm.cmdAdd.Enabled)
            Assert.Equal("Bitte erneuern Sie die Programmaktivierung.", db.Answerer.Messages.First)
            STG.MainForm.Dispose()
            STG.MainForm = Nothing
        End Using
    End Sub

    <Fact>
    Public Sub CustomerDataIsKeptAndShownOnNextOpening()
        Using db As New ProgramDatabase
            Dim shown As String = Nothing
            Using user As New ActivationUser(
                Sub(d)
                    d.CheckInfo.Checked = True
                    d.cmdNext.PerformClick()
                    d.cmdCustomerInput.PerformClick()
                    d.checkCompany.Checked = False
                    d.SecondName.Text = "Müller"
                    d.FirtsName.Text = "Jörg"
                    ' Umlauts, ß and a backslash check that the text comes back unchanged after
                    ' storing and loading.
                    d.Street.Text = "Hauptstraße 1\2"
                    d.PLZ.Text = "12345"
                    d.Town.Text = "Köln"
                    d.Phone.Text = "0221 123"
                    d.Mail.Text = "jm@example.de"
                    d.PWD.Text = "geheim123"
                    d.cmdOK.PerformClick()
                End Sub,
                Sub(d)
                    shown = String.Join("|", d.checkCompany.Checked, d.SecondName.Text, d.FirtsName.Text, d.Street.Text, d.PLZ.Text, d.Town.Text, d.Phone.Text, d.Mail.Text)
                    Cancel(d)
                End Sub)
                StartOperations.showActivation(Nothing)
                ' The next start reads the client settings from the data directory again.
                CFG.Client = New CFG.clsClientConfiguration
                CFG.Client.InitializeDataDirectory()
                CFG.Client.LoadDataFile()
                StartOperations.showActivation(Nothing)
            End Using
            Assert.Equal("False|Müller|Jörg|Hauptstraße 1\2|12345|Köln|0221 123|jm@example.de", shown)
            ' The activation server cannot be reached, so no licence is kept and AppLcData stays
            ' Nothing, while the customer data survives.
            Assert.StartsWith("Der Aktivierungsserver ist nicht erreichbar.", db.Answerer.Messages.First)
            Assert.Null(CFG.Client.AppLcData)
        End Using
    End Sub

    <Fact>
    Public Sub LicenceFileIsRefusedAndTrialRuleStays()
        Using db As New ProgramDatabase
            BookMany(51)
            STG.MainForm = New Kasse
            db.Answerer.FileName = Path.Combine(db.DataDirectory, "Lizenz.sdslc")
            ' The bytes 7, 8, 9 must reappear in AppLcData, showing that the chosen licence file
            ' was read and stored although it is refused.
            File.WriteAllBytes(db.Answerer.FileName, {7, 8, 9})
            Using user As New ActivationUser(
                Sub(d)
                    ' The first dialog takes the licence-file route and loads the file; after the
                    ' refusal a second dialog opens and is cancelled, giving two dialogs.
                    d.UltraOptionFTP.Value = 1
                    d.CheckInfo.Checked = True
                    d.cmdNext.PerformClick()
                    d.UltraOptionLcFile.Value = 1
                    d.cmdLcFile.PerformClick()
                End Sub, AddressOf Cancel)
                ' As STG.Main does when the trial is over.
                If Not StartOperations.CheckRows() Then
                    StartOperations.EnableMain(False)
                    StartOperations.showActivation("Vielen Dank dass Sie unser Produkt getestet haben.")
                End If
                Assert.Equal(2, user.Dialogs.Count)
            End Using
            Assert.Equal({7, 8, 9}, CFG.Client.AppLcData)
            Assert.False(STG.MainForm.UltraGrid1.Enabled)
            ' Take(2) compares the first two messages in order: the thank-you text passed to
            ' showActivation, then the renewal request after the refused file.
            Assert.Equal({"Vielen Dank dass Sie unser Produkt getestet haben.", "Bitte erneuern Sie die Programmaktivierung."}, db.Answerer.Messages.Take(2))
            STG.MainForm.Dispose()
            STG.MainForm = Nothing
        End Using
    End Sub

    <Fact>
    Public Sub CancelAndContinueWithoutActivationStoreNothing()
        Using db As New ProgramDatabase
            Using user As New ActivationUser(
                Sub(d)
                    d.CheckInfo.Checked = True
                    d.cmdNext.PerformClick()
                    d.cmdCustomerInput.PerformClick()
                    d.SecondName.Text = "Müller GmbH"
                    Cancel(d)
                End Sub,
                Sub(d) d.cmdBildClose.PerformClick())
                StartOperations.showActivation(Nothing)
                StartOperations.showActivationCB()
                Assert.Equal(2, user.Dialogs.Count)
                Assert.All(user.Dialogs, Sub(d) Assert.Equal(DialogResult.Cancel, d.DialogResult))
            End Using
            ' Neither way out stores customer data or shows any message.
            Assert.Null(CFG.Client.CustomerData)
            Assert.Empty(db.Answerer.Messages)
        End Using
    End Sub
End Class
