''' <summary>
''' Confirmation dialog for deleting test bookings from the standard cash book. Loading it sets the
''' explanatory text and shows a warning panel only when there are more than 45 bookings. OK runs
''' the reset and returns OK, and Cancel just closes. Any errors are shown through msgDRABETRO.
''' </summary>
Public Class dlgResetMainTable

  Private Sub dlgResetMainTable_Load(sender As Object, e As EventArgs) Handles Me.Load
    Try
      Dim i As Long
      UltraLabel1.Text = "Sie können Buchungsdaten die Sie beim Testen des Programms eingegeben haben, aus dem Standard- Kassenbuch entfernen. " &
                         "Die Belegnummerierung beginnt wieder neu (bei 1)." & vbNewLine & vbNewLine &
                         "Der Vorgang kann nicht rückgängig gemacht werden!"
      i = cdCashBox.CashBoxRowsCount(1)
      ' With exactly 45 rows the warning panel stays hidden; it appears only from 46 rows up.
      If i > 45 Then
        UltraLabel2.Text = "Achtung: die Tabelle beinhaltet bereits " & i.ToString & " Buchungen. " &
                                 "Wenn Sie fortfahren, werden alle Einträge gelöscht!"
        Panel1.Visible = True
      End If
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub

  Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
    Try
      ' If the reset throws, DialogResult is never set, so the dialog stays open.
      cdCashBox.ResetTestData()
      Me.DialogResult = Windows.Forms.DialogResult.OK
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub

  Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
    Try
      Me.Close()
    Catch ex As Exception
      msgDRABETRO(ex.Message)
    End Try
  End Sub

End Class
