''' <summary>
''' DATEV- Export des gewählten Kassenbuchs (STG.ExportDatev). Der Export folgt mit dem DATEV- Dialog.
''' </summary>
Public Class dlgDATEV

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Try
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

End Class
