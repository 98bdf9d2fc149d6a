' Drives a dialog with two modes, chosen by calling an initialiser before it is shown.
' Initialize_MSBACKUP prepares the SQL Server page, where the user picks a backup folder, writes
' '<database>.bak', restores from a chosen .bak file and edits the interval and time settings.
' Initialize_MSACCESS prepares Access maintenance, which then runs by itself in the Shown handler.
' Each settings change reads CFG.App.DataBaseServiceMSQL, alters one field and assigns it back.
' checkMS_BackupDIR is the shared folder check that also refreshes the status icons and the file
' label.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Data.SqlClient
Public Class dlgBackup

    ''' <summary>
    ''' Starts True so that ValueChanged events raised while the form is built, and while
    ''' Initialize_MSBACKUP fills the controls, do not write the loaded values back into the
    ''' settings. Only the end of Initialize_MSBACKUP sets it to False.
    ''' </summary>
    Dim IsLoadingMSSQL As Boolean = True

    Private Sub dlgBackup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Builds the info text as three paragraphs separated by blank lines. They say where
            ' the backup is written, that an older file with the same name is replaced, and that
            ' restoring overwrites all current data.
            With LabelInfoMSSQL
                .Text = "Die gesicherten Daten der aktuellen Datenbank werden als Kopie in eine Sicherungsdatei mit der Bezeichnung '<Datenbankname>.bak' gespeichert."
                .Text = .Text & ControlChars.NewLine & ControlChars.NewLine _
                    & "Befindet sich in dem Verzeichnis bereits eine ältere Sicherungsdatei mit derselben Bezeichnung, wird diese automatisch zuerst gelöscht."
                .Text = .Text & ControlChars.NewLine & ControlChars.NewLine & "Beachten Sie, dass beim Zurücksichern (= Wiederherstellen einer Sicherung) alle aktuellen Daten endgültig überschrieben werden. Sie sollten daher eine intakte Datenbank zuerst in ein anderes Verzeichnis sichern, bevor Sie einen älteren Stand einlesen!"
            End With

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    Private Sub cmdHelpMSSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelpMSSQL.Click
        Try
            UltraPopupControlContainer2.Show()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Public Sub Initialize_MSBACKUP()
        Try

            ' Set again before the fields below are filled, because filling them raises the
            ' ValueChanged handlers, which must not save during loading.
            IsLoadingMSSQL = True

            Me.Text = "Datensicherung: " & CFG.Client.MainDB.ServerDatenbank
            UltraTabControl1.Tabs("msbackup").Selected = True

            With CFG.App.DataBaseServiceMSQL
                msBackupDIR.Text = .BackupDir
                If .LastBackupDateExists Then
                    ' Shows the weekday name, day.month.year, a slash, then the 24-hour time.
                    ' Without a stored date the label keeps its existing text.
                    msBackupDate.Text = "Letzte Sicherung: " & Format(.LastBackup, "dddd dd.MM.yyyy '/' HH:mm")
                End If
                msBackupIntervall.Value = .Intervall
                msBackupTime.Text = .BackupTime
            End With

            ' Checks the loaded folder so that the icons and the file label match the stored
            ' directory before the user does anything.
            checkMS_BackupDIR()

            IsLoadingMSSQL = False

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For an Access database: shows the "backupacces" page; once the dialog is shown the database
    ''' file is maintained (AccessDatabaseCompacter: compacted copy as .bak) and the dialog closes.
    ''' </summary>
    Public Sub Initialize_MSACCESS()
        Try
            Me.Text = "Datenbank - Wartung: " & CFG.Client.MainDB.DatabaseDirectory
            UltraTabControl1.Tabs("backupacces").Selected = True
            MaintainAccess = True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Set only by Initialize_MSACCESS. While it is False (SQL Server mode, or no initialiser
    ''' called), the Shown handler does nothing.
    ''' </summary>
    Private MaintainAccess As Boolean = False

    ''' <summary>
    ''' Shown fires after the form is first displayed, so the maintenance starts only once the
    ''' Access tab is on screen.
    ''' </summary>
    Private Sub dlgBackup_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            If Not MaintainAccess Then Exit Sub
            ' Repaints first so the dialog is fully drawn before the maintenance call runs on this
            ' thread.
            Me.Refresh()
            Dim compacter As New AccessDatabaseCompacter
            If compacter.WartungMSAccess(CFG.Client.MainDB.DatabaseDirectory, CFG.Client.MainDB.UseAce12) Then
                ' Setting DialogResult on a form opened with ShowDialog closes it and returns OK
                ' to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                ' Shows the compacter's error text. Closing without setting a result makes
                ' ShowDialog return Cancel.
                msgDRABETRO("Die Datenbank - Wartung war nicht erfolgreich. " & compacter.errtext, MsgBoxStyle.Exclamation)
                Me.Close()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the text box holds a non-blank path to an existing directory. For a
    ''' blank path both icons are hidden; for a missing directory the NO icon is shown. In every
    ''' branch the label shows '&lt;ServerDatenbank&gt;.bak'. When the folder exists and that file
    ''' is in it, the label also shows the file's last write time. Example: folder D:\Sich and
    ''' database Kunden check for D:\Sich\Kunden.bak. An exception returns False.
    ''' </summary>
    Private Function checkMS_BackupDIR() As Boolean

        Try

            With msBackupDIR
                If Trim(.Text) <> "" Then
                    Dim MsBackupDIR1 As New DirectoryInfo(.Text)
                    If MsBackupDIR1.Exists Then
                        UltraPictureBoxOK.Visible = True
                        UltraPictureBoxNO.Visible = False
                        Dim file As New IO.FileInfo(.Text & "\" & CFG.Client.MainDB.ServerDatenbank & ".bak")
                        If file.Exists Then
                            msBackupDBName.Text = CFG.Client.MainDB.ServerDatenbank & ".bak (" & file.LastWriteTime & ")"
                        Else
                            msBackupDBName.Text = CFG.Client.MainDB.ServerDatenbank & ".bak"
                        End If
                        Return True
                    Else
                        msBackupDBName.Text = CFG.Client.MainDB.ServerDatenbank & ".bak"
                        UltraPictureBoxNO.Visible = True
                        UltraPictureBoxOK.Visible = False
                    End If
                Else
                    msBackupDBName.Text = CFG.Client.MainDB.ServerDatenbank & ".bak"
                    UltraPictureBoxNO.Visible = False
                    UltraPictureBoxOK.Visible = False
                End If
            End With

            Return False

        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return False
        End Try

    End Function

    Private Sub cmdCloseMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseMS.Click

        Try
            Me.Close()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    Private Sub cmdBackupMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackupMS.Click

        Try
            Cursor.Current = Cursors.WaitCursor

            ' The backup runs only after the folder is confirmed to exist. Otherwise only the
            ' icons and label are updated.
            If checkMS_BackupDIR() Then
                If CFG.Client.MainDB.BackupSQLDatabase(msBackupDIR.Text) Then
                    Cursor.Current = Cursors.Default
                    ' After a successful backup, the folder and the current time are stored.
                    ' Initialize_MSBACKUP later shows this time as the last backup.
                    Dim BackupParameter As BackupParameterMSSQL = CFG.App.DataBaseServiceMSQL
                    BackupParameter.BackupDir = msBackupDIR.Text
                    BackupParameter.LastBackup = Now()
                    CFG.App.DataBaseServiceMSQL = BackupParameter
                    ' Closes the modal dialog with OK.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End If
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    Private Sub cmdRecoveryMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRecoveryMS.Click

        Try
            ' Nothing happens unless the user confirms the overwrite warning with OK.
            If msgDRABETRO("Wenn Sie fortfahren wird die aktuelle Datenbank endgültig überschrieben. Alle Daten werden mit denen der Sicherungsdatei ersetzt! Der Vorgang kann nicht rückgängig gemacht werden.", MsgBoxStyle.OkCancel, "Achtung!") = Windows.Forms.DialogResult.OK Then

                ' open archive/backupfile
                Dim Dialog As New OpenFileDialog()
                Dialog.Filter = "Datenbank-Datei (*.bak)|*.bak"
                Dialog.FileName = CFG.Client.MainDB.ServerDatenbank & ".bak"
                ' The folder is used as the start directory only if it exists. Otherwise the file
                ' dialog chooses its own default.
                If checkMS_BackupDIR() Then Dialog.InitialDirectory = msBackupDIR.Text
                If Dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Cursor.Current = Cursors.WaitCursor
                    ' Restores into the database named by ServerDatenbank, whatever name the
                    ' chosen file has.
                    If CFG.Client.MainDB.RestoreSQLDatabase(CFG.Client.MainDB.ServerDatenbank, Dialog.FileName) Then
                        Cursor.Current = Cursors.Default
                        msgDRABETRO("Die Rücksicherung wurde durchgeführt.", MsgBoxStyle.Exclamation)
                    Else
                        Cursor.Current = Cursors.Default
                        msgDRABETRO("Die Rücksicherung war nicht erfolgreich.", MsgBoxStyle.Critical)
                    End If

                End If
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private Sub cmdGetMSDIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetMSDIR.Click
        Try
            Dim fdl As New FolderBrowserDialog

            If fdl.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Cursor.Current = Cursors.WaitCursor
                msBackupDIR.Text = fdl.SelectedPath
                ' The return value is ignored: the chosen path is saved to the settings even if
                ' the check marks it as invalid.
                checkMS_BackupDIR()

                Dim BackupParameter As BackupParameterMSSQL = CFG.App.DataBaseServiceMSQL
                BackupParameter.BackupDir = fdl.SelectedPath
                CFG.App.DataBaseServiceMSQL = BackupParameter
                Cursor.Current = Cursors.Default
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user re-check a path typed by hand, because editing the text box alone does not
    ''' update the icons.
    ''' </summary>
    Private Sub cmdCheckMSDIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckMSDIR.Click

        Try

            checkMS_BackupDIR()

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    Private Sub msBackupTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles msBackupTime.ValueChanged

        Try

            ' Skipped while loading, so filling the control from the settings does not save them
            ' again.
            If Not IsLoadingMSSQL Then
                Dim BackupParameter As BackupParameterMSSQL = CFG.App.DataBaseServiceMSQL
                ' Stores the control's displayed text, not a parsed time value.
                BackupParameter.BackupTime = msBackupTime.Text
                CFG.App.DataBaseServiceMSQL = BackupParameter
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub

    Private Sub msBackupIntervall_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles msBackupIntervall.ValueChanged

        Try

            If Not IsLoadingMSSQL Then
                Dim BackupParameter As BackupParameterMSSQL = CFG.App.DataBaseServiceMSQL
                ' CLng rounds a fractional editor value to a whole number before it is stored.
                BackupParameter.Intervall = CLng(msBackupIntervall.Value)
                CFG.App.DataBaseServiceMSQL = BackupParameter
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub


    Private Sub msBackupDIR_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles msBackupDIR.Resize
        Try
            ' Keeps the file-name label 5 pixels below the folder text box whenever the text box
            ' changes height.
            msBackupDBName.Location = New System.Drawing.Point(msBackupDBName.Location.X, msBackupDIR.Location.Y + msBackupDIR.Height + 5)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub


End Class
