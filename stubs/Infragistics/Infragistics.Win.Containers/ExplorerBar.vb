' Stand-in for Infragistics.Win.UltraWinExplorerBar (stubs/Infragistics): UltraExplorerBar as a scrolling panel that
' stacks its groups, each a clickable caption (expands/collapses) above its container control.
Namespace Infragistics.Win.UltraWinExplorerBar

    Public Enum GroupStyle
        [Default] = 0
        ControlContainer = 6
    End Enum

    Public Enum UltraExplorerBarStyle
        [Default] = 0
        VisualStudio2005Toolbox = 1
    End Enum

    Public Enum UltraExplorerBarViewStyle
        [Default] = 0
        Office2003 = 1
    End Enum

    ''' <summary>Appearances of the group parts.</summary>
    Public Class GroupAppearances
        ''' <summary>
        ''' HeaderAppearance is only stored in this stub; OnLayout never reads it and colours every
        ''' caption with system colours, unlike Infragistics, which draws group headers with this
        ''' appearance.
        ''' </summary>
        Public Property HeaderAppearance As Appearance
    End Class

    ''' <summary>Group settings: of the whole bar (Style, AppearancesSmall) or of one group (ContainerHeight).</summary>
    Public Class GroupSettings
        Friend Owner As UltraExplorerBar
        Private _height As Integer = -1
        Public Property Style As GroupStyle
        Public ReadOnly Property AppearancesSmall As New GroupAppearances
        ''' <summary>Height of the group's container; -1 keeps the container's own height.</summary>
        Public Property ContainerHeight As Integer
            Get
                Return _height
            End Get
            Set(value As Integer)
                _height = value
                Owner?.PerformLayout()
            End Set
        End Property
    End Class

    ''' <summary>The control a group shows below its caption.</summary>
    Public Class UltraExplorerBarContainerControl
        Inherits Panel
    End Class

    ''' <summary>One group: a caption and its container.</summary>
    Public Class UltraExplorerBarGroup
        Private _owner As UltraExplorerBar
        Private _expanded As Boolean = True
        Private _visible As Boolean = True
        Friend ReadOnly Header As New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft, .AutoEllipsis = True,
                                                  .BackColor = SystemColors.ControlLight, .BorderStyle = BorderStyle.FixedSingle}

        Public Sub New()
            AddHandler Header.Click, Sub() Expanded = Not Expanded
        End Sub

        Public Property Key As String
        Public Property Container As UltraExplorerBarContainerControl
        Public ReadOnly Property Settings As New GroupSettings

        Friend Property Owner As UltraExplorerBar
            Get
                Return _owner
            End Get
            Set(value As UltraExplorerBar)
                _owner = value
                Settings.Owner = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return CStr(Header.Tag)
            End Get
            Set(value As String)
                Header.Tag = value
                ShowCaption()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value
                ShowCaption()
                _owner?.PerformLayout()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                _owner?.PerformLayout()
            End Set
        End Property

        ''' <summary>The selected group is expanded, highlighted and scrolled into view.</summary>
        Public Property Selected As Boolean
            Get
                Return _owner IsNot Nothing AndAlso _owner.SelectedGroup Is Me
            End Get
            Set(value As Boolean)
                If _owner Is Nothing Then Return
                If value Then
                    _owner.SelectedGroup = Me
                    Expanded = True
                    _owner.ScrollControlIntoView(Header)
                ElseIf _owner.SelectedGroup Is Me Then
                    _owner.SelectedGroup = Nothing
                End If
            End Set
        End Property

        Private Sub ShowCaption()
            Header.Text = If(_expanded, ChrW(&H25BC), ChrW(&H25BA)) & " " & CStr(Header.Tag)
        End Sub
    End Class

    ''' <summary>The groups of an explorer bar, found by key or index.</summary>
    Public Class UltraExplorerBarGroupsCollection
        Implements IEnumerable(Of UltraExplorerBarGroup)
        Private ReadOnly _owner As UltraExplorerBar
        Private ReadOnly _list As New List(Of UltraExplorerBarGroup)

        Friend Sub New(owner As UltraExplorerBar)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraExplorerBarGroup
            Get
                Return _list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraExplorerBarGroup
            Get
                For Each g As UltraExplorerBarGroup In _list
                    If String.Equals(g.Key, key, StringComparison.OrdinalIgnoreCase) Then Return g
                Next
                Throw New ArgumentException("Keine Gruppe mit dem Schlüssel '" & key & "'.", "key")
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Sub AddRange(groups As UltraExplorerBarGroup())
            For Each g As UltraExplorerBarGroup In groups
                g.Owner = _owner
                _list.Add(g)
                _owner.Controls.Add(g.Header)
            Next
            _owner.PerformLayout()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of UltraExplorerBarGroup) Implements IEnumerable(Of UltraExplorerBarGroup).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class UltraExplorerBar
        Inherits Panel
        Implements ISupportInitialize

        Private _appearance As Appearance
        Private _border As UIElementBorderStyle
        Private _selected As UltraExplorerBarGroup
        Private _bold As Font

        Public Sub New()
            Groups = New UltraExplorerBarGroupsCollection(Me)
            AutoScroll = True
        End Sub

        Public ReadOnly Property Groups As UltraExplorerBarGroupsCollection
        Public ReadOnly Property GroupSettings As New GroupSettings
        Public Property ScrollBarLook As Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        ''' <summary>
        ''' Style, ViewStyle, UseAppStyling, UseOsThemes and ScrollBarLook are only stored in this
        ''' stub and change neither layout nor look, unlike Infragistics, where Style and ViewStyle
        ''' choose how the bar draws its groups.
        ''' </summary>
        Public Property Style As UltraExplorerBarStyle
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property ViewStyle As UltraExplorerBarViewStyle

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                ShowAppearance(value, Me)
            End Set
        End Property

        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return _border
            End Get
            Set(value As UIElementBorderStyle)
                _border = value
                MyBase.BorderStyle = If(value = UIElementBorderStyle.None OrElse value = UIElementBorderStyle.Default,
                                        System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Friend Property SelectedGroup As UltraExplorerBarGroup
            Get
                Return _selected
            End Get
            Set(value As UltraExplorerBarGroup)
                _selected = value
                PerformLayout()
            End Set
        End Property

        ''' <summary>Stacks the visible groups: caption, then (when expanded) the container.</summary>
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If Groups Is Nothing Then Return
            If _bold Is Nothing OrElse _bold.Size <> Font.Size Then _bold = New Font(Font, FontStyle.Bold)
            Dim w As Integer = ClientSize.Width
            Dim top As Integer = AutoScrollPosition.Y
            Dim y As Integer = 0
            Dim hh As Integer = Font.Height + 10
            For Each g As UltraExplorerBarGroup In Groups
                g.Header.Visible = g.Visible
                If g.Container IsNot Nothing Then g.Container.Visible = g.Visible AndAlso g.Expanded
                If Not g.Visible Then Continue For
                g.Header.Font = _bold
                g.Header.BackColor = If(g Is _selected, SystemColors.GradientActiveCaption, SystemColors.ControlLight)
                g.Header.SetBounds(0, top + y, w, hh)
                y += hh
                If g.Container IsNot Nothing AndAlso g.Expanded Then
                    Dim h As Integer = If(g.Settings.ContainerHeight >= 0, g.Settings.ContainerHeight, g.Container.Height)
                    g.Container.SetBounds(0, top + y, w, h)
                    y += h
                End If
            Next
            If AutoScrollMinSize.Height <> y Then AutoScrollMinSize = New Size(0, y)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

End Namespace
