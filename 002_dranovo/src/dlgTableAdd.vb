''' <summary>
''' Dialog whose OK button reports DialogResult.OK to the caller, while Cancel just closes it.
''' </summary>
Public Class dlgTableAdd

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' When the dialog is shown with ShowDialog, closing it this way leaves DialogResult as
        ' Cancel.
        Me.Close()
    End Sub
End Class
