' Stand-in for Infragistics.Win.UltraWinTabControl and Infragistics.Win.UltraWinTabs (stubs/Infragistics): UltraTabControl
' as a panel with a drawn tab strip that swaps its UltraTabPageControls; the shared controls page's controls move onto
' the page shown, so they appear on every tab. Style Wizard (8) shows no strip; the code switches the pages. Nor
' does a control whose pages the designer made as large as itself (no room was left for a strip).
Imports Infragistics.Win.UltraWinTabs

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabLayoutStyle
        [Default] = 0
        SingleRowFixed = 1
        MultiRowSizeToFit = 2
    End Enum

    Public Enum TabOrientation
        [Default] = 0
        LeftTop = 1
    End Enum

    Public Enum TextOrientation
        [Default] = 0
        Horizontal = 1
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum UltraTabControlStyle
        [Default] = 0
        Office2010 = 1
        HotTrack = 2
        Excel2007 = 3
        Office2007Ribbon = 4
        Wizard = 8
    End Enum

    Public Enum UltraTabControlAction
        SelectFirstTab = 11
        SelectLastTab = 12
        SelectNextTab = 13
        SelectPreviousTab = 14
    End Enum

    Public Enum ViewStyle
        [Default] = 0
        Office2007 = 1
    End Enum

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
        Public Sub New(tab As UltraTab)
            Me.Tab = tab
        End Sub
        Public ReadOnly Property Tab As UltraTab
    End Class

    ''' <summary>One tab: its key, caption and the page it shows.</summary>
    Public Class UltraTab
        Friend Owner As UltraTabControl
        Private _text As String = ""
        Private _page As UltraTabPageControl
        Private _visible As Boolean = True
        Private _enabled As Boolean = True

        Public Property Key As String
        Public Property Tag As Object

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Owner?.LayoutStrip()
            End Set
        End Property

        Public Property TabPage As UltraTabPageControl
            Get
                Return _page
            End Get
            Set(value As UltraTabPageControl)
                _page = value
                If value IsNot Nothing Then value.Tab = Me
                Owner?.ShowSelectedPage()
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.Tabs.IndexOf(Me))
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Owner IsNot Nothing Then Owner.SelectTab(Me)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Owner?.LayoutStrip()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Owner?.LayoutStrip()
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return _text
        End Function
    End Class

    ''' <summary>The tabs of an UltraTabControl, found by index or key.</summary>
    Public Class UltraTabsCollection
        Implements IEnumerable(Of UltraTab)
        Private ReadOnly _owner As UltraTabControl
        Private ReadOnly _list As New List(Of UltraTab)

        Friend Sub New(owner As UltraTabControl)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraTab
            Get
                Return _list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraTab
            Get
                For Each t As UltraTab In _list
                    If String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase) Then Return t
                Next
                Throw New ArgumentException("Kein Tab mit dem Schlüssel '" & key & "'.", "key")
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        ''' <summary>
        ''' Tabs can only be added in bulk in this stub; the Infragistics collection also has Add,
        ''' Remove and Clear.
        ''' </summary>
        Public Sub AddRange(tabs As UltraTab())
            For Each t As UltraTab In tabs
                t.Owner = _owner
                _list.Add(t)
            Next
            _owner.OnTabsChanged()
        End Sub

        Friend Function IndexOf(tab As UltraTab) As Integer
            Return _list.IndexOf(tab)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of UltraTab) Implements IEnumerable(Of UltraTab).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>The controls shown on every tab (they move onto the page shown).</summary>
    Public Class SharedControlsCollection
        Implements IEnumerable(Of Control)
        Private ReadOnly _owner As UltraTabControl
        Private ReadOnly _list As New List(Of Control)

        Friend Sub New(owner As UltraTabControl)
            _owner = owner
        End Sub

        Public Sub AddRange(controls As Control())
            _list.AddRange(controls)
            _owner.ShowSelectedPage()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Control) Implements IEnumerable(Of Control).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>The page of one tab.</summary>
    Public Class UltraTabPageControl
        Inherits Panel
        Friend Tab As UltraTab
    End Class

    ''' <summary>Holds the shared controls at design time; it stays hidden.</summary>
    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class UltraTabControl
        Inherits Panel
        Implements ISupportInitialize

        Private _initializing As Boolean
        Private ReadOnly _designedPages As New List(Of Size)
        Private _noStrip As Boolean
        Private _selected As UltraTab
        Private _style As UltraTabControlStyle
        Private _orientation As TabOrientation
        Private _sharedPage As UltraTabSharedControlsPage
        Private ReadOnly _tabRects As New Dictionary(Of UltraTab, Rectangle)
        Private _boldFont As Font
        Private _appearance As Infragistics.Win.Appearance

        ''' <summary>
        ''' Only the after-change event exists in this stub; Infragistics also raises
        ''' SelectedTabChanging before the switch, and a handler can cancel it there.
        ''' </summary>
        Public Event SelectedTabChanged As EventHandler(Of SelectedTabChangedEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
            Tabs = New UltraTabsCollection(Me)
            SharedControls = New SharedControlsCollection(Me)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public ReadOnly Property SharedControls As SharedControlsCollection
        ''' <summary>
        ''' MaxVisibleTabRows, TabLayoutStyle, TabPadding, SpaceAfterTabs, TextOrientation,
        ''' UseAppStyling, UseOsThemes and ViewStyle are only stored and never read by this stub,
        ''' whereas in Infragistics they shape how the tabs are laid out and drawn.
        ''' </summary>
        Public Property MaxVisibleTabRows As Integer
        Public Property MinTabWidth As Integer
        Public Property SpaceAfterTabs As Infragistics.Win.DefaultableInteger
        Public Property TabLayoutStyle As TabLayoutStyle
        Public Property TabPadding As Size
        Public Property TextOrientation As TextOrientation
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As Infragistics.Win.DefaultableBoolean
        Public Property ViewStyle As ViewStyle

        Public Property Appearance As Infragistics.Win.Appearance
            Get
                Return _appearance
            End Get
            Set(value As Infragistics.Win.Appearance)
                _appearance = value
                ShowAppearance(value, Me)
            End Set
        End Property

        Public Property Style As UltraTabControlStyle
            Get
                Return _style
            End Get
            Set(value As UltraTabControlStyle)
                ' Every style other than Wizard draws the same plain rectangular tabs in this
                ' stub, with no hot tracking; Infragistics gives each style, such as Office2010,
                ' Excel2007 or HotTrack, its own look.
                _style = value
                LayoutStrip()
            End Set
        End Property

        Public Property TabOrientation As TabOrientation
            Get
                Return _orientation
            End Get
            Set(value As TabOrientation)
                _orientation = value
                LayoutStrip()
            End Set
        End Property

        Public Property SharedControlsPage As UltraTabSharedControlsPage
            Get
                Return _sharedPage
            End Get
            Set(value As UltraTabSharedControlsPage)
                _sharedPage = value
                If value IsNot Nothing Then value.Visible = False
            End Set
        End Property

        ''' <summary>
        ''' Read-only in this stub, so code can only select through UltraTab.Selected, PerformAction
        ''' or a click; in Infragistics SelectedTab can also be set directly.
        ''' </summary>
        Public ReadOnly Property SelectedTab As UltraTab
            Get
                Return _selected
            End Get
        End Property

        Public Function PerformAction(action As UltraTabControlAction) As Boolean
            Dim usable As List(Of UltraTab) = Tabs.Where(Function(t) t.Visible AndAlso t.Enabled).ToList()
            If usable.Count = 0 Then Return False
            Dim i As Integer = usable.IndexOf(_selected)
            Dim target As UltraTab = Nothing
            Select Case action
                Case UltraTabControlAction.SelectFirstTab : target = usable(0)
                Case UltraTabControlAction.SelectLastTab : target = usable(usable.Count - 1)
                Case UltraTabControlAction.SelectNextTab : If i + 1 < usable.Count Then target = usable(i + 1)
                Case UltraTabControlAction.SelectPreviousTab : If i > 0 Then target = usable(i - 1)
            End Select
            If target Is Nothing Then Return False
            SelectTab(target)
            Return True
        End Function

        Friend Sub SelectTab(tab As UltraTab)
            If tab Is _selected Then Return
            _selected = tab
            ShowSelectedPage()
            Invalidate()
            If Not _initializing Then RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(tab))
        End Sub

        Friend Sub OnTabsChanged()
            If _selected Is Nothing Then
                _selected = Tabs.FirstOrDefault(Function(t) t.Visible)
                ShowSelectedPage()
            End If
            LayoutStrip()
        End Sub

        ''' <summary>Shows the selected tab's page (with the shared controls on it) and hides the other pages.</summary>
        Friend Sub ShowSelectedPage()
            Dim page As UltraTabPageControl = _selected?.TabPage
            If page IsNot Nothing Then
                For Each c As Control In SharedControls
                    If c.Parent IsNot page Then
                        page.Controls.Add(c)
                        If c.Dock = DockStyle.None Then c.BringToFront()
                    End If
                Next
            End If
            For Each c As Control In Controls
                If TypeOf c Is UltraTabPageControl Then
                    c.Dock = DockStyle.Fill
                    c.Visible = c Is page
                ElseIf TypeOf c Is UltraTabSharedControlsPage Then
                    c.Visible = False
                End If
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is UltraTabPageControl Then
                If _initializing Then _designedPages.Add(e.Control.Size)
                e.Control.Dock = DockStyle.Fill
                e.Control.Visible = _selected IsNot Nothing AndAlso e.Control Is _selected.TabPage
            ElseIf TypeOf e.Control Is UltraTabSharedControlsPage Then
                e.Control.Visible = False
            End If
        End Sub

        ''' <summary>Places the tab headers and keeps the room for them free through Padding.</summary>
        Friend Sub LayoutStrip()
            If Tabs Is Nothing Then Return
            _tabRects.Clear()
            Dim pad As Padding = Padding.Empty
            Dim shown As List(Of UltraTab) = Tabs.Where(Function(t) t.Visible).ToList()
            If _style <> UltraTabControlStyle.Wizard AndAlso Not _noStrip AndAlso shown.Count > 0 Then
                Dim h As Integer = Font.Height + 8
                If _orientation = TabOrientation.LeftTop Then
                    Dim w As Integer = Math.Max(MinTabWidth, 40)
                    For Each t As UltraTab In shown
                        w = Math.Max(w, TextRenderer.MeasureText(t.Text, Font).Width + 16)
                    Next
                    For i As Integer = 0 To shown.Count - 1
                        _tabRects(shown(i)) = New Rectangle(2, 2 + i * h, w, h)
                    Next
                    pad = New Padding(w + 3, 0, 0, 0)
                Else
                    ' Tabs wrap onto a new row whenever the next one would pass the right edge,
                    ' whatever TabLayoutStyle or MaxVisibleTabRows say; in Infragistics,
                    ' SingleRowFixed keeps all tabs in one row.
                    Dim x As Integer = 2, y As Integer = 2
                    For Each t As UltraTab In shown
                        Dim w As Integer = Math.Max(MinTabWidth, TextRenderer.MeasureText(t.Text, Font).Width + 16)
                        If x > 2 AndAlso x + w > ClientSize.Width - 2 Then
                            x = 2
                            y += h
                        End If
                        _tabRects(t) = New Rectangle(x, y, w, h)
                        x += w
                    Next
                    pad = New Padding(0, y + h + 1, 0, 0)
                End If
            End If
            If Padding <> pad Then Padding = pad
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _tabRects.Count > 0 AndAlso _orientation <> TabOrientation.LeftTop Then LayoutStrip()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            LayoutStrip()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each kv As KeyValuePair(Of UltraTab, Rectangle) In _tabRects
                Dim r As Rectangle = kv.Value
                Dim sel As Boolean = kv.Key Is _selected
                Using b As New SolidBrush(If(sel, SystemColors.Window, SystemColors.Control))
                    e.Graphics.FillRectangle(b, r)
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                If sel AndAlso (_boldFont Is Nothing OrElse _boldFont.Size <> Font.Size) Then _boldFont = New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, kv.Key.Text, If(sel, _boldFont, Font), r,
                                      If(kv.Key.Enabled, ForeColor, SystemColors.GrayText),
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each kv As KeyValuePair(Of UltraTab, Rectangle) In _tabRects
                If kv.Value.Contains(e.Location) AndAlso kv.Key.Enabled Then
                    SelectTab(kv.Key)
                    Exit For
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        ''' <summary>Pages that the designer made as large as the control leave no room for a strip: it shows none.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            _noStrip = _designedPages.Count > 0 AndAlso _designedPages.All(Function(s) s = Size)
            _designedPages.Clear()
            If _selected Is Nothing Then _selected = Tabs.FirstOrDefault(Function(t) t.Visible)
            ShowSelectedPage()
            LayoutStrip()
        End Sub
    End Class

End Namespace
