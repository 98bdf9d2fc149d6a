Partial Public Class templateUltraChart
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Axis value format and caption; the caption matches the default inThousand scaling.
    ''' </summary>
    Dim XAxisText() As String = {"<DATA_VALUE:##,###,###>", "in tausend EUR"}
    Dim inThousand As Boolean = True
    Dim RotationCommand As Infragistics.Win.Misc.UltraButton

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base control is released even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
