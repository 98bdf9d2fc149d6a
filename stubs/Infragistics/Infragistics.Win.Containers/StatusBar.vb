' Stand-in for Infragistics.Win.UltraWinStatusBar (stubs/Infragistics): UltraStatusBar as a bar docked at the bottom
' that shows each UltraStatusPanel as a label (or hosts the panel's control), sized fixed, to its text or springing.
Namespace Infragistics.Win.UltraWinStatusBar

    Public Enum PanelSizingMode
        [Fixed] = 0
        Automatic = 1
        Spring = 2
    End Enum

    ''' <summary>
    ''' Only text and control panels can be built in this stub; Infragistics also has panel styles
    ''' that show things such as the date, the time or a progress bar.
    ''' </summary>
    Public Enum PanelStyle
        [Text] = 0
        [Control] = 1
    End Enum

    Public Enum ViewStyle
        [Default] = 0
        Office2007 = 1
    End Enum

    ''' <summary>Space kept free around the panels, in pixels.</summary>
    Public Class UIElementMargins
        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class

    ''' <summary>One panel of the status bar; its label shows Text.</summary>
    Public Class UltraStatusPanel
        Friend Owner As UltraStatusBar
        Friend ReadOnly Label As New Label With {.AutoSize = False, .AutoEllipsis = True, .TextAlign = ContentAlignment.MiddleLeft}
        Private _appearance As Appearance
        Private _control As Control
        Private _style As PanelStyle

        Public Property Key As String
        Public Property MinWidth As Integer
        Public Property Padding As Size
        Public Property SizingMode As PanelSizingMode
        Public Property Width As Integer = 100
        Public Property WrapText As DefaultableBoolean

        Public Property Text As String
            Get
                Return Label.Text
            End Get
            Set(value As String)
                Label.Text = value
                Owner?.PerformLayout()
            End Set
        End Property

        Public Property ToolTipText As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
                Owner?.ToolTip.SetToolTip(Label, value)
            End Set
        End Property
        Friend _toolTip As String

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                ShowAppearance(value, Label)
            End Set
        End Property

        Public Property Style As PanelStyle
            Get
                Return _style
            End Get
            Set(value As PanelStyle)
                _style = value
                Owner?.BuildPanels()
            End Set
        End Property

        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                _control = value
                Owner?.BuildPanels()
            End Set
        End Property

        ''' <summary>The control that shows this panel in the bar.</summary>
        Friend ReadOnly Property View As Control
            Get
                If _style = PanelStyle.Control AndAlso _control IsNot Nothing Then Return _control
                Return Label
            End Get
        End Property
    End Class

    ''' <summary>The panels of a status bar, found by key or index.</summary>
    Public Class UltraStatusPanelsCollection
        Implements IEnumerable(Of UltraStatusPanel)
        Private ReadOnly _owner As UltraStatusBar
        Private ReadOnly _list As New List(Of UltraStatusPanel)

        Friend Sub New(owner As UltraStatusBar)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraStatusPanel
            Get
                Return _list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraStatusPanel
            Get
                For Each p As UltraStatusPanel In _list
                    If String.Equals(p.Key, key, StringComparison.OrdinalIgnoreCase) Then Return p
                Next
                Throw New ArgumentException("Kein Statusfeld mit dem Schlüssel '" & key & "'.", "key")
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Sub AddRange(panels As UltraStatusPanel())
            For Each p As UltraStatusPanel In panels
                p.Owner = _owner
                _list.Add(p)
            Next
            _owner.BuildPanels()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of UltraStatusPanel) Implements IEnumerable(Of UltraStatusPanel).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class UltraStatusBar
        Inherits Panel
        Implements ISupportInitialize

        Private _margins As New UIElementMargins(0, 0, 0, 0)
        Private _panelBorder As UIElementBorderStyle
        Friend ReadOnly ToolTip As New ToolTip

        Public Sub New()
            Panels = New UltraStatusPanelsCollection(Me)
            Dock = DockStyle.Bottom
            Height = 23
        End Sub

        Public ReadOnly Property Panels As UltraStatusPanelsCollection
        ''' <summary>
        ''' The bar's own border style is only stored and no border is drawn from it in this stub,
        ''' unlike Infragistics, which draws the bar's border in this style.
        ''' </summary>
        Public Shadows Property BorderStyle As UIElementBorderStyle
        ''' <summary>
        ''' UseOsThemes and ViewStyle are only stored and never read here, so the bar looks the same
        ''' for every value, whereas Infragistics changes how it draws the bar with them.
        ''' </summary>
        Public Property UseOsThemes As DefaultableBoolean
        Public Property ViewStyle As ViewStyle

        Public Property BorderStylePanel As UIElementBorderStyle
            Get
                Return _panelBorder
            End Get
            Set(value As UIElementBorderStyle)
                _panelBorder = value
                BuildPanels()
            End Set
        End Property

        Public Shadows Property Padding As UIElementMargins
            Get
                Return _margins
            End Get
            Set(value As UIElementMargins)
                _margins = If(value, New UIElementMargins(0, 0, 0, 0))
                PerformLayout()
            End Set
        End Property

        ''' <summary>Puts the panels' controls into the bar, in panel order.</summary>
        Friend Sub BuildPanels()
            SuspendLayout()
            For Each p As UltraStatusPanel In Panels
                ' Every border style other than None and Solid falls back to the 3D label border
                ' here, while Infragistics draws styles such as Dotted, Dashed or Rounded as they
                ' are named.
                p.Label.BorderStyle = If(_panelBorder = UIElementBorderStyle.None, System.Windows.Forms.BorderStyle.None,
                                         If(_panelBorder = UIElementBorderStyle.Solid, System.Windows.Forms.BorderStyle.FixedSingle, System.Windows.Forms.BorderStyle.Fixed3D))
                If p.View IsNot p.Label AndAlso p.Label.Parent Is Me Then Controls.Remove(p.Label)
                If p.View.Parent IsNot Me Then Controls.Add(p.View)
                ToolTip.SetToolTip(p.Label, p._toolTip)
            Next
            ResumeLayout(True)
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If Panels Is Nothing Then Return
            Dim area As Rectangle = ClientRectangle
            area = New Rectangle(area.X + _margins.Left, area.Y + _margins.Top,
                                 Math.Max(0, area.Width - _margins.Left - _margins.Right), Math.Max(0, area.Height - _margins.Top - _margins.Bottom))
            Dim widths As New List(Of Integer)
            Dim used As Integer = 0, springs As Integer = 0
            For Each p As UltraStatusPanel In Panels
                Dim w As Integer = p.Width
                If p.SizingMode = PanelSizingMode.Automatic AndAlso p.View Is p.Label Then
                    w = TextRenderer.MeasureText(p.Label.Text, p.Label.Font).Width + 2 * p.Padding.Width + 8
                ElseIf p.SizingMode = PanelSizingMode.Spring Then
                    w = 0
                    springs += 1
                End If
                w = Math.Max(w, p.MinWidth)
                widths.Add(w)
                used += w + 2
            Next
            Dim rest As Integer = Math.Max(0, area.Width - used)
            Dim x As Integer = area.X
            For i As Integer = 0 To Panels.Count - 1
                Dim p As UltraStatusPanel = Panels(i)
                Dim w As Integer = widths(i)
                If p.SizingMode = PanelSizingMode.Spring Then w += rest \ springs
                p.Label.Padding = New System.Windows.Forms.Padding(p.Padding.Width, p.Padding.Height, p.Padding.Width, p.Padding.Height)
                p.View.SetBounds(x, area.Y, w, area.Height)
                x += w + 2
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            BuildPanels()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then ToolTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
