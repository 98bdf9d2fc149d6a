Imports System.Windows.Forms
Imports dranovo

''' <summary>
''' Settings, database connection, cash-box management, test-data reset, backup and help, as the
''' main window Kasse opens them, on the stand-in SQL Server.
''' </summary>
Public Class SettingsTests

    Private Shared Function OpenMain() As Kasse
        STG.MainForm = New Kasse
        STG.MainForm.Show()
        Application.DoEvents()
        Return STG.MainForm
    End Function

    Private Shared DialogError As Exception

    Public Sub New()
        DialogError = Nothing
    End Sub

    ''' <summary>Runs Fill on the dialog of type T as soon as it shows modally on this thread (a failure closes it).</summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal Fill As Action(Of T))
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Exit Sub
                                tm.Dispose()
                                Try
                                    Fill(f)
                                Catch ex As Exception
                                    DialogError = ex
                                    f.Close()
                                End Try
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>What STG.Main reads at a new start: client settings, data, main window.</summary>
    Private Shared Function Restart() As Kasse
        CFG.Client = New CFG.clsClientConfiguration
        CFG.Client.InitializeDataDirectory()
        CFG.Client.LoadDataFile()
        STG.cdCashBox = New clsDataCashBox
        Return OpenMain()
    End Function

    ''' <summary>Closes the main window with the backup reminder off (interval 0).</summary>
    Private Shared Sub CloseMain(ByVal main As Kasse)
        Dim backup As BackupParameterMSSQL = CFG.App.DataBaseServiceMSQL
        backup.Intervall = 0
        CFG.App.DataBaseServiceMSQL = backup
        main.Close()
        Assert.Null(DialogError)
    End Sub

    ''' <summary>Clicks an enabled button of the start menu, whose page need not be open.</summary>
    Private Shared Sub ClickButton(ByVal b As Button)
        Assert.True(b.Enabled)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(b, {EventArgs.Empty})
    End Sub

    Private Shared Sub Book(ByVal main As Kasse, ByVal Einnahme As Double, ByVal Text As String)
        main.Datum.Value = Today
        main.Buchungstext.Text = Text
        main.Einnahme.Value = Einnahme
        main.cmdAdd.PerformClick()
    End Sub

    <Fact>
    Public Sub SettingsAreAppliedAndKeptAfterARestart()
        Using db As New ProgramDatabase
            ProgramDatabase.Book(Today, 119, 0)
            Dim main As Kasse = OpenMain()
            Assert.True(main.MWST.Visible)
            Assert.False(main.UltraGrid1.DisplayLayout.Bands(0).Columns("UST").Hidden)
            OnDialog(Of dlgConfKasse)(Sub(d)
                                          d.checkMWST.Checked = False
                                          d.CheckMultiLine.Checked = True
                                          d.UltraNumericDesign.Value = 6
                                          d.cmdOK.PerformClick()
                                      End Sub)
            MessageBoxAnswerer.ClickTool(main, "Einstellungen")
            Assert.False(main.MWST.Visible)
            Assert.True(main.UltraGrid1.DisplayLayout.Bands(0).Columns("UST").Hidden)
            CloseMain(main)

            main = Restart()
            Assert.False(main.MWST.Visible)
            Assert.True(main.UltraGrid1.DisplayLayout.Bands(0).Columns("UST").Hidden)
            Assert.True(CFG.User.KasseSaveByEnterKey)
            Assert.Equal(5L, CFG.User.DesignValue)
            main.Buchungstext.Text = "Bareinnahme"
            main.Einnahme.Value = 50
            main.Buchungstext.Focus()
            ' Multi-line booking text: Enter is a new line, Alt+Enter saves.
            For Each key As Keys In {Keys.Enter, Keys.Enter Or Keys.Alt}
                main.GetType.GetMethod("Input_KeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main, {main.Buchungstext, New KeyEventArgs(key)})
            Next
            Assert.Equal(2L, STG.cdCashBox.CashBoxRowsCount(1))
            CloseMain(main)
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseConnectionTakesTheChosenFileAndReconnects()
        Using db As New ProgramDatabase
            ProgramDatabase.Book(Today, 10, 0)
            Dim main As Kasse = OpenMain()
            Dim before As clsDataCashBox = STG.cdCashBox
            Dim mdb As String = Path.Combine(db.DataDirectory, "Kasse.mdb")
            File.WriteAllText(mdb, "")
            db.Answerer.FileName = mdb
            ' Mono's file dialog falls back to the desktop folder once its last folder is gone, and takes
            ' no input while that folder is missing.
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
            MessageBoxAnswerer.ClickTool(main, "dbCon")
            Assert.NotSame(before, STG.cdCashBox)
            Assert.Equal(1, main.UltraGrid1.Rows.Count)
            Dim stored As New clsDbConnector
            stored.ConnectionDataByte = File.ReadAllBytes(Path.Combine(db.DataDirectory, "cfgdb.sdsbt"))
            Assert.Equal(mdb, stored.DatabaseDirectory)
            Assert.Equal(typDatenbank.MSSQL, stored.DBSystem)
            Assert.Empty(db.Answerer.Messages)
            CloseMain(main)
        End Using
    End Sub

    <Fact>
    Public Sub CashBoxesFollowTheEditionAndKeepTheirBookings()
        Using db As New ProgramDatabase
            ProgramDatabase.Book(Today, 10, 0)
            Dim main As Kasse = OpenMain()
            Dim editable As Boolean = True
            OnDialog(Of dlgCashBoxList)(Sub(d)
                                            editable = d.UltraGrid1.Enabled
                                            d.Close()
                                        End Sub)
            ClickButton(main.appManageCBX)
            Assert.False(editable)

            STG.AppFeatures = New dranoVoModule({True, False, False})
            Try
                ManageCashBoxes(main, Sub(d)
                                          MessageBoxAnswerer.ClickTool(d, "Neu")
                                          RowOf(d.UltraGrid1, 2).Cells("Bezeichnung").Value = "Handkasse"
                                          MessageBoxAnswerer.ClickTool(d, "Speichern")
                                      End Sub)
                Assert.Equal("Handkasse", STG.cdCashBox.getExecuteString("select Bezeichnung from vzcbx where id=2"))

                main.UltraGridCBX.ActiveRow = RowOf(main.UltraGridCBX, 2)
                Assert.EndsWith("Handkasse", main.Text)
                Book(main, 25, "Wechselgeld")
                Assert.Equal(1L, STG.cdCashBox.CashBoxRowsCount(2))
                main.UltraGridCBX.ActiveRow = RowOf(main.UltraGridCBX, 1)
                Assert.Equal(1, main.UltraGrid1.Rows.Count)

                db.Answerer.Answer = DialogResult.Cancel
                ManageCashBoxes(main, Sub(d) DeleteIn(d, 1, 2))
                Assert.Equal("Das Standardkassenbuch kann nicht entfernt werden.", db.Answerer.Messages(0))
                Assert.StartsWith("Möchten Sie Handkasse (1 Buchungen) wirklich endgültig löschen?", db.Answerer.Messages(1))
                Assert.True(STG.cdCashBox.checkTableExists("Kasse2"))

                main.UltraGridCBX.ActiveRow = RowOf(main.UltraGridCBX, 2)
                db.Answerer.Answer = DialogResult.OK
                ManageCashBoxes(main, Sub(d) DeleteIn(d, 2))
                Assert.False(STG.cdCashBox.checkTableExists("Kasse2"))
                Assert.EndsWith("Kassenbuch 1", main.Text)
            Finally
                STG.AppFeatures = New dranoVoModule
            End Try
            CloseMain(main)
        End Using
    End Sub

    Private Shared Function RowOf(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal id As Long) As Infragistics.Win.UltraWinGrid.UltraGridRow
        Return grid.Rows.First(Function(r) CLng(r.Cells("id").Value) = id)
    End Function

    ''' <summary>Opens "Kassenbücher verwalten", does Work in the list and closes it.</summary>
    Private Shared Sub ManageCashBoxes(ByVal main As Kasse, ByVal Work As Action(Of dlgCashBoxList))
        OnDialog(Of dlgCashBoxList)(Sub(d)
                                        Work(d)
                                        d.Close()
                                    End Sub)
        ClickButton(main.appManageCBX)
    End Sub

    Private Shared Sub DeleteIn(ByVal d As dlgCashBoxList, ByVal ParamArray ids As Long())
        For Each id As Long In ids
            d.UltraGrid1.ActiveRow = RowOf(d.UltraGrid1, id)
            MessageBoxAnswerer.ClickTool(d, "Löschen")
        Next
    End Sub

    <Fact>
    Public Sub ResetTestDataEmptiesCashBoxOneAndRestartsItsVoucherNumbers()
        Using db As New ProgramDatabase
            For i As Integer = 1 To 3
                ProgramDatabase.Book(Today, 10, 0)
            Next
            Dim main As Kasse = OpenMain()
            OnDialog(Of dlgResetMainTable)(Sub(d) d.cmdOK.PerformClick())
            ClickButton(main.appResetTestData)
            Assert.Equal(0, main.UltraGrid1.Rows.Count)
            Book(main, 5, "Erste Buchung")
            ' The dialog says the numbering starts again at 1.
            Assert.Equal(1L, STG.cdCashBox.getExecuteLong("select max(Beleg) from Kasse"))
            Assert.Equal(1, main.UltraGrid1.Rows.Count)
            CloseMain(main)
        End Using
    End Sub

    <Fact>
    Public Sub BackupAndRestoreOnTheServerKeepTheReminderSettings()
        Using db As New ProgramDatabase
            db.Answerer.CancelBackupReminder = False
            ProgramDatabase.Book(Today, 10, 0)
            Dim dir As String = Path.Combine(db.DataDirectory, "Sicherung")
            Directory.CreateDirectory(dir)
            Dim backup As BackupParameterMSSQL = CFG.App.DataBaseServiceMSQL
            backup.BackupDir = dir
            CFG.App.DataBaseServiceMSQL = backup
            Dim main As Kasse = OpenMain()
            OnDialog(Of dlgBackup)(Sub(d)
                                       d.msBackupIntervall.CheckedIndex = 2
                                       d.msBackupTime.Text = "18:30"
                                       d.cmdBackupMS.PerformClick()
                                   End Sub)
            Dim dl As New dlgBackup
            dl.Initialize_MSBACKUP()
            Assert.Equal(DialogResult.OK, dl.ShowDialog())
            Assert.True(File.Exists(Path.Combine(dir, "dranovo.bak")))

            Book(main, 20, "Nach der Sicherung")
            Assert.Equal(2, main.UltraGrid1.Rows.Count)
            db.Answerer.FileName = Path.Combine(dir, "dranovo.bak")
            OnDialog(Of dlgBackup)(Sub(d)
                                       d.cmdRecoveryMS.PerformClick()
                                       d.Close()
                                   End Sub)
            dl = New dlgBackup
            dl.Initialize_MSBACKUP()
            dl.ShowDialog()
            Assert.Equal("Die Rücksicherung wurde durchgeführt.", db.Answerer.Messages.Last)
            MessageBoxAnswerer.ClickTool(main, "refresh")
            Assert.Equal(1, main.UltraGrid1.Rows.Count)
            main.Close()

            main = Restart()
            With CFG.App.DataBaseServiceMSQL
                Assert.Equal(2L, .Intervall)
                Assert.Equal("18:30", .BackupTime)
                Assert.Equal(dir, .BackupDir)
            End With
            CloseMain(main)
        End Using
    End Sub

    <Fact>
    Public Sub ReminderTimeTypedInTheDropDownIsKept()
        Using db As New ProgramDatabase
            db.Answerer.CancelBackupReminder = False
            Dim main As Kasse = OpenMain()
            Dim wndProc As Reflection.MethodInfo = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            OnDialog(Of dlgBackup)(Sub(d)
                                       ' "Automatisch erinnern" opens, a click goes into the time box, the keys go where the focus is.
                                       d.cmdMsBackupCFG.DropDown()
                                       For Each msg As Integer In {&H201, &H202}
                                           wndProc.Invoke(d.msBackupTime, {Message.Create(d.msBackupTime.Handle, msg, IntPtr.Zero, New IntPtr(&H50005))})
                                       Next
                                       Dim focused As Control = If(MessageBoxAnswerer.AllControls(d.GroupBoxMSBackupCFG).Concat(MessageBoxAnswerer.AllControls(d)).FirstOrDefault(Function(c) c.Focused), d)
                                       ' End, then Backspace twice and "30" as the characters Mono makes of them.
                                       For Each key As Message In {Message.Create(focused.Handle, &H100, New IntPtr(Keys.End), IntPtr.Zero)}.Concat(
                                                                  (ChrW(8) & ChrW(8) & "30").Select(Function(c) Message.Create(focused.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)))
                                           wndProc.Invoke(focused, {key})
                                       Next
                                       d.Close()
                                   End Sub)
            Dim dl As New dlgBackup
            dl.Initialize_MSBACKUP()
            dl.ShowDialog()
            Assert.Null(DialogError)
            Assert.Equal("16:30", CFG.App.DataBaseServiceMSQL.BackupTime)
            ' Nothing of the drop-down is left for Mono's finalizer, which would run after the display is gone.
            Assert.True(dl.msBackupTime.IsDisposed)
            CloseMain(main)
        End Using
    End Sub

    <Fact>
    Public Sub AccessMaintenanceLeavesTheCompactedCopyAsBak()
        Using db As New ProgramDatabase
            Dim mdb As String = Path.Combine(db.DataDirectory, "Kasse.mdb")
            File.WriteAllBytes(mdb, {1, 2, 3})
            ' A .cmp file left by an earlier run that failed.
            File.WriteAllBytes(Path.Combine(db.DataDirectory, "Kasse.cmp"), {9})
            CFG.Client.MainDB.DatabaseDirectory = mdb
            Dim dl As New dlgBackup
            dl.Initialize_MSACCESS()
            Assert.Equal(DialogResult.OK, dl.ShowDialog())
            Assert.Equal({CByte(1), CByte(2), CByte(3)}, File.ReadAllBytes(Path.Combine(db.DataDirectory, "Kasse.bak")))
            Assert.False(File.Exists(Path.Combine(db.DataDirectory, "Kasse.cmp")))
        End Using
    End Sub

    <Fact>
    Public Sub HelpOpensTheShippedPageAtItsTopicAlsoByF1()
        Using db As New ProgramDatabase
            Dim viewer As String = Path.Combine(db.DataDirectory, "bin")
            Directory.CreateDirectory(viewer)
            Dim opened As String = Path.Combine(db.DataDirectory, "opened.txt")
            File.WriteAllText(Path.Combine(viewer, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & opened & """" & vbLf)
            Process.Start("chmod", "+x """ & Path.Combine(viewer, "xdg-open") & """").WaitForExit()
            Dim path0 As String = Environment.GetEnvironmentVariable("PATH")
            Environment.SetEnvironmentVariable("PATH", viewer & ":" & path0)
            Try
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Kassenbuch.sdshlp"), Path.Combine(db.DataDirectory, "Kassenbuch.sdshlp"))
                Dim main As Kasse = OpenMain()
                Dim dl As New dlgCashBoxList
                dl.Show()
                Application.DoEvents()
                Dim key As Message = Message.Create(dl.UltraGrid1.Handle, &H100, New IntPtr(Keys.F1), IntPtr.Zero)
                Assert.True(Kasse.HelpKey.PreFilterMessage(key))
                ShowMyHelp(5)
                Dim page As String = New Uri(Path.Combine(db.DataDirectory, "Kassenbuch.sdshlp")).AbsoluteUri
                For i As Integer = 1 To 100
                    If File.Exists(opened) AndAlso File.ReadAllLines(opened).Length = 2 Then Exit For
                    Threading.Thread.Sleep(50)
                Next
                Assert.Equal({page, page & "#5"}, File.ReadAllLines(opened).OrderBy(Function(l) l.Length).ToArray)
                Assert.Contains("id=""5""", File.ReadAllText(Path.Combine(db.DataDirectory, "Kassenbuch.sdshlp")))
                dl.Close()
                CloseMain(main)
            Finally
                Environment.SetEnvironmentVariable("PATH", path0)
            End Try
        End Using
    End Sub

End Class
