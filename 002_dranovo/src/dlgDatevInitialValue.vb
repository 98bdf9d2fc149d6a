''' <summary>
''' Dialog that shows the booking date and preloads the cash box starting balance from
''' STG.cdCashBox.Anfangsbestand. OK only sets DialogResult, Cancel closes the form, and F1 opens
''' help topic 5. Each handler reports exceptions through msgDRABETRO.
''' </summary>
Public Class dlgDatevInitialValue

    Private Sub dlgDatevInitialValue_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            ShowMyHelp(5)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Public Sub New(ByVal BookingDate As Date)
        InitializeComponent()

        Try

            ' Shown day first with dots and a four-digit year.
            Me.LabelDate.Text = Format(BookingDate, "dd.MM.yyyy")
            Me.numAnfangsbestand.Value = STG.cdCashBox.Anfangsbestand

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try

            ' Setting DialogResult ends a modal ShowDialog; the edited balance is not saved here.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            ' Closing a modal dialog this way returns DialogResult.Cancel.
            Me.Close()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
