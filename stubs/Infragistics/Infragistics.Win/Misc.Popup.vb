' Stand-in for Infragistics.Win.Misc (stubs/Infragistics): UltraPopupControlContainer, showing its PopupControl
' in a drop-down window (ToolStripDropDown) after its Opening event; PopupDropDowns, the stand-ins' plumbing that
' disposes such a drop-down with its controls.
Namespace Infragistics.Win

    ''' <summary>Stand-in plumbing: a drop-down that hosts controls is a window of its own, outside the form.</summary>
    Public Module PopupDropDowns
        ''' <summary>Disposes the drop-down with the controls it hosts.</summary>
        Public Sub DisposeWithControls(d As ToolStripDropDown)
            ' Mono's drop-down leaves its items, and their controls, undisposed.
            For Each host As ToolStripControlHost In d.Items.OfType(Of ToolStripControlHost)().ToArray()
                host.Control.Dispose()
                host.Dispose()
            Next
            d.Dispose()
        End Sub
    End Module

End Namespace

Namespace Infragistics.Win.Misc

    ''' <summary>Shows PopupControl in a drop-down window at a screen point; Opening may cancel it.</summary>
    Public Class UltraPopupControlContainer
        Inherits Component
        Implements IPopupItemProvider

        Private _dropDown As ToolStripDropDown
        Private _host As ToolStripControlHost

        ''' <summary>Raised before the popup opens; Cancel keeps it closed.</summary>
        Public Event Opening As CancelEventHandler

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property PopupControl As Control
        Public Property PreferredDropDownSize As Size
        Public Property DropDownResizeHandleStyle As DropDownResizeHandleStyle

        ''' <summary>True while the popup is open.</summary>
        Public ReadOnly Property IsDisplayed As Boolean
            Get
                Return _dropDown IsNot Nothing AndAlso _dropDown.Visible
            End Get
        End Property

        ''' <summary>Opens the popup at the mouse position.</summary>
        Public Sub Show()
            Show(Control.MousePosition)
        End Sub

        ''' <summary>Opens the popup with its top-left corner at the screen point.</summary>
        Public Sub Show(location As Point)
            ShowFor(Nothing, location)
        End Sub

        ''' <summary>Closes the popup.</summary>
        Public Sub Close()
            If _dropDown IsNot Nothing AndAlso _dropDown.Visible Then _dropDown.Close(ToolStripDropDownCloseReason.CloseCalled)
        End Sub

        Private Sub ShowPopupItem(key As String, owner As Control, screenLocation As Point) Implements IPopupItemProvider.ShowPopupItem
            ShowFor(owner, screenLocation)
        End Sub

        Private Sub ClosePopupItem(key As String) Implements IPopupItemProvider.ClosePopupItem
            Close()
        End Sub

        Friend Function ShowFor(owner As Control, location As Point) As Boolean
            Dim e As New CancelEventArgs
            RaiseEvent Opening(Me, e)
            If e.Cancel OrElse PopupControl Is Nothing Then Return False
            If _host Is Nothing OrElse _host.Control IsNot PopupControl Then
                If _dropDown IsNot Nothing Then _dropDown.Dispose()
                If PopupControl.FindForm() IsNot Nothing Then AddHandler PopupControl.FindForm().FormClosed, AddressOf DisposePopup
                PopupControl.Location = Point.Empty
                _host = New ToolStripControlHost(PopupControl) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False}
                _dropDown = New ToolStripDropDown With {.Padding = Padding.Empty}
                _dropDown.Items.Add(_host)
                AddHandler PopupControl.SizeChanged, Sub(s, a) If _host IsNot Nothing AndAlso _host.Control Is s Then _host.Size = DirectCast(s, Control).Size
            End If
            If Not PreferredDropDownSize.IsEmpty Then PopupControl.Size = PreferredDropDownSize
            PopupControl.Visible = True
            _host.Size = PopupControl.Size
            If owner IsNot Nothing Then _dropDown.Show(owner, owner.PointToClient(location)) Else _dropDown.Show(location)
            PopupControl.Location = Point.Empty
            Return True
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then DisposePopup(Me, EventArgs.Empty)
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>The drop-down and the popup control in it go with the container, or when the form closes (a form
        ''' need not dispose its components, and a dialog is often only closed).</summary>
        Private Sub DisposePopup(sender As Object, e As EventArgs)
            If _dropDown Is Nothing Then Return
            Close()
            DisposeWithControls(_dropDown)
            _dropDown = Nothing
            _host = Nothing
        End Sub
    End Class

End Namespace
