''' <summary>
''' Lets the user choose and confirm the data directory. On load it explains the purpose and
''' prefills the path. The path can be typed in or picked with a folder browser. OK creates the
''' folder if needed and saves its full path in My.Settings.ClientDataDirectory. Close asks for
''' confirmation and then shuts the dialog without saving. Any exception is shown through
''' msgDRABETRO, and the dialog stays open.
''' </summary>
Public Class dlgDataDIR

    Private Sub dlgDataDIR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            UltraLabel1.Text = "Bitte legen Sie das Datenverzeichnis fest, in dem die Datenbank mit den Buchungen sowie wichtige Programmparameter gespeichert werden." + vbNewLine + vbNewLine +
                                "Das Verzeichnis sollte sich unbedingt auf Ihrem lokalen Rechner befinden, damit die erforderlichen Arbeitstsplatzeinstellungen wirklich immer zur Verfügung stehen." + vbNewLine +
                                "Nehmen Sie dieses Verzeichnis bitte in Ihre regelmäßige Datensicherung auf."
            ' Prefills the default from STG.DirectoryApplicationData, so the user can accept it
            ' unchanged.
            DRABETRODataPath.Text = STG.DirectoryApplicationData()
        Catch ex As Exception
            msgDRABETRO(ex.Message, vbOKOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdDIR_Click(sender As Object, e As EventArgs) Handles cmdDIR.Click
        Try

            Dim fd = New System.Windows.Forms.FolderBrowserDialog
            ' Cancelling the browser leaves the typed or prefilled path untouched.
            If fd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                DRABETRODataPath.Text = fd.SelectedPath
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, vbOKOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            Dim z As System.IO.DirectoryInfo
            ' A relative path resolves against the current working directory, and FullName stores
            ' it in absolute form.
            z = New System.IO.DirectoryInfo(DRABETRODataPath.Text)
            ' An invalid or inaccessible path throws here, so nothing is saved and the dialog
            ' stays open.
            If z.Exists = False Then z.Create()

            My.Settings.ClientDataDirectory = z.FullName
            My.Settings.Save()

            ' On a modal form, setting DialogResult closes it and returns OK to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            msgDRABETRO(ex.Message, vbOKOnly, Nothing)
        End Try

    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Try
            ' The dialog closes only if the user confirms the warning, and it then returns Cancel,
            ' so no directory is stored.
            If msgDRABETRO("Wenn Sie ohne Angabe eines gültigen Datenverzeichnisses fortfahren kann das Programm nicht gestartet werden.", vbOKCancel, Nothing) = Windows.Forms.DialogResult.OK Then
                Close()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, vbOKOnly, Nothing)
        End Try
    End Sub
End Class
