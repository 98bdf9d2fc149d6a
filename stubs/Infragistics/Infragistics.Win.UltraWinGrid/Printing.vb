' Stand-in for Infragistics.Win.Printing (stubs/Infragistics): only the resource customizer the program fills.
Namespace Infragistics.Win.Printing

    ''' <summary>Resource strings of the print dialogs that the program customises (kept only).</summary>
    Public NotInheritable Class Resources
        Private Sub New()
        End Sub
        Public Shared ReadOnly Property Customizer As New Infragistics.Shared.ResourceCustomizer
    End Class

End Namespace
