Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Test helper: while it lives, every message box that the code under test opens on this thread
''' is read and closed with Answer, so that a test runs without a user and can check the message.
''' Other dialogs of Windows Forms itself (file and printer dialogs) are cancelled.
''' </summary>
Public NotInheritable Class MessageBoxAnswerer
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private WithEvents Watch As New Timer With {.Interval = 50, .Enabled = True}

    Public Sub New(Optional answer As DialogResult = DialogResult.OK)
        Me.Answer = answer
    End Sub

    Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim text = f.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Messages.Add(CStr(text?.GetValue(f)))
                f.DialogResult = Answer
            ElseIf f.Visible AndAlso f.Modal AndAlso f.GetType.Assembly Is GetType(Form).Assembly Then
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Dispose()
    End Sub
End Class
