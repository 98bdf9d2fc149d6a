' Stand-in for Infragistics.Win.UltraWinForm (stubs/Infragistics): UltraFormManager keeps the form's style settings;
' the window keeps its own frame here, so when the form loads the manager hides its dock areas (which would draw
' the styled frame) and takes their room off the client size. The client size the designer gives stays when a title bar
' comes with the form's Text.
Namespace Infragistics.Win.UltraWinForm

    Public Enum DockedPosition
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
    End Enum

    Public Enum UltraFormStyle
        [Default] = 0
        Standard = 1
        Office2007 = 2
        Office2010 = 3
        Excel2007 = 4
        Flat = 5
    End Enum

    ''' <summary>The style settings of a form manager.</summary>
    Public Class FormStyleSettings
        ''' <summary>An Infragistics.Win.UltraWinToolbars.FormDisplayStyle (kept as given).</summary>
        Public Property FormDisplayStyle As Object
        Public Property Style As UltraFormStyle
    End Class

    Public Class UltraFormManager
        Inherits Component
        Implements ISupportInitialize

        Private _form As Form
        Private _clientSize As Size

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public ReadOnly Property FormStyleSettings As New FormStyleSettings
        Public Property UseOsThemes As DefaultableBoolean

        Public Property Form As Form
            Get
                Return _form
            End Get
            Set(value As Form)
                If _form IsNot Nothing Then
                    RemoveHandler _form.Load, AddressOf Form_Load
                    RemoveHandler _form.ClientSizeChanged, AddressOf Form_ClientSizeChanged
                    RemoveHandler _form.TextChanged, AddressOf Form_TextChanged
                End If
                _form = value
                If _form IsNot Nothing Then
                    AddHandler _form.Load, AddressOf Form_Load
                    AddHandler _form.ClientSizeChanged, AddressOf Form_ClientSizeChanged
                    AddHandler _form.TextChanged, AddressOf Form_TextChanged
                End If
            End Set
        End Property

        Private Sub Form_ClientSizeChanged(sender As Object, e As EventArgs)
            _clientSize = _form.ClientSize
        End Sub

        ''' <summary>A form without control box gets its title bar with its Text: Mono then keeps the form's outer size and
        ''' later takes the bar off the client size; giving the client size again keeps the size its designer gave it.</summary>
        Private Sub Form_TextChanged(sender As Object, e As EventArgs)
            If Not _form.IsHandleCreated AndAlso Not _clientSize.IsEmpty Then _form.ClientSize = _clientSize
        End Sub

        Private Sub Form_Load(sender As Object, e As EventArgs)
            Dim w As Integer = 0, h As Integer = 0
            For Each c As Control In _form.Controls
                Dim area As UltraFormDockArea = TryCast(c, UltraFormDockArea)
                If area Is Nothing OrElse area.FormManager IsNot Me Then Continue For
                If area.Dock = DockStyle.Left OrElse area.Dock = DockStyle.Right Then w += area.Width Else h += area.Height
                area.Visible = False
            Next
            If w > 0 OrElse h > 0 Then _form.ClientSize = New Size(Math.Max(0, _form.ClientSize.Width - w), Math.Max(0, _form.ClientSize.Height - h))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Form = Nothing
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>One side of the styled frame of a managed form; docked at its side.</summary>
    Public Class UltraFormDockArea
        Inherits Panel

        Private _position As DockedPosition

        Public Sub New()
            Dock = DockStyle.Top
        End Sub

        Public Property FormManager As UltraFormManager
        Public Property InitialResizeAreaExtent As Integer

        Public Property DockedPosition As DockedPosition
            Get
                Return _position
            End Get
            Set(value As DockedPosition)
                _position = value
                Select Case value
                    Case DockedPosition.Bottom : Dock = DockStyle.Bottom
                    Case DockedPosition.Left : Dock = DockStyle.Left
                    Case DockedPosition.Right : Dock = DockStyle.Right
                    Case Else : Dock = DockStyle.Top
                End Select
            End Set
        End Property
    End Class

End Namespace
