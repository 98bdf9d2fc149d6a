''' <summary>
''' F1 under Mono and the maintenance of an Access database when the main window closes.
''' </summary>
Partial Public Class Kasse

    ''' <summary>The one F1 filter of the program (Mono only; Windows raises HelpRequested itself).</summary>
    Friend Shared HelpKey As HelpKeyFilter

    Private Sub Kasse_LoadHelpKey(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            If IsNothing(HelpKey) AndAlso Environment.OSVersion.Platform <> PlatformID.Win32NT Then
                HelpKey = New HelpKeyFilter
                Application.AddMessageFilter(HelpKey)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Access: when no other user is logged in to the cash box any more, the connection is closed
    ''' and dlgBackup maintains the database file (compacted copy as .bak).
    ''' </summary>
    Private Sub MaintainAccessDatabase()
        Try
            If cdCashBox.LogInUserCount() = 0 Then
                STG.clearCon()
                Dim dl As New dlgBackup
                dl.Initialize_MSACCESS()
                dl.ShowDialog()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
