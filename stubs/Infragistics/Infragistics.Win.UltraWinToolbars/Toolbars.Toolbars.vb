' Stand-in for Infragistics.Win.UltraWinToolbars (stubs/Infragistics): toolbars (UltraToolbar, the task-pane toolbar
' UltraTaskPaneToolbar), their settings, the dock areas (UltraToolbarsDockArea on Panel) that show them, the ribbon
' definitions (kept only; the stand-in shows no ribbon), the enums, the event args and Resources.Customizer.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolbars

    ''' <summary>
    ''' Defines the toolbar types the program builds its menus from: toolbars and task-pane toolbars
    ''' hold settings and pass their changes to an UltraToolbarsManager. A toolbar gets its manager
    ''' when it is added to a ToolbarsCollection. After that, changing Visible or IsMainMenuBar
    ''' calls the manager's OnToolbarChanged, with True only for IsMainMenuBar, and setting a task
    ''' pane's selected key calls ShowTaskPane. A dock area joins the manager's DockAreas when it is
    ''' assigned to a manager and maps its DockedPosition to the matching Dock edge. Its
    ''' UpdateExtent adds up the sizes of child controls whose Tag is a visible toolbar or is not a
    ''' toolbar, gives task panes their DockedContentExtent, and hides the area when the total is
    ''' zero. The ribbon classes only hold keyed tabs, groups and tool lists.
    ''' </summary>
    Public Enum DockedPosition
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
    End Enum

    Public Enum DropDownArrowStyle
        [Default] = 0
        Segmented = 1
        SegmentedStateButton = 2
        Standard = 3
    End Enum

    Public Enum FormDisplayStyle
        [Default] = 0
        Standard = 1
        RoundedSizable = 2
        StandardNoIcon = 3
        RoundedFixed = 4
        ApplicationMenu = 5
        CustomTitleBar = 6
        MDI = 7
    End Enum

    Public Enum GrabHandleStyle
        [Default] = 0
        Hidden = 1
        [Off] = 2
        Standard = 3
    End Enum

    Public Enum NavigationButtonStyle
        [Default] = 0
        Text = 1
    End Enum

    Public Enum RibbonToolSize
        [Default] = 0
        ImageOnly = 1
        Normal = 2
        Large = 3
    End Enum

    Public Enum ToolDisplayStyle
        [Default] = 0
        DefaultForToolType = 1
        ImageAndText = 2
        ImageOnlyOnToolbars = 3
        TextOnlyAlways = 4
        TextOnlyInMenus = 5
    End Enum

    Public Enum ToolbarStyle
        [Default] = 0
        Office2007 = 5
        Office2010 = 6
        Office2013 = 7
    End Enum

    ''' <summary>Resource strings of UltraWinToolbars that the program customises.</summary>
    Public NotInheritable Class Resources
        Private Sub New()
        End Sub
        Public Shared ReadOnly Property Customizer As New Infragistics.Shared.ResourceCustomizer
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
    End Class

    Public Class BeforeToolDropdownEventArgs
        Inherits EventArgs
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
    End Class

    ''' <summary>Raised before the toolbar list / customize menu opens; Cancel keeps it closed.</summary>
    Public Class BeforeDisplayCustomizeDialogEventArgs
        Inherits CancelEventArgs
    End Class

    ''' <summary>Settings of all toolbars (UltraToolbarsManager.ToolbarSettings) or of one (UltraToolbar.Settings).</summary>
    Public Class ToolbarSettings
        Public Property AllowCustomize As DefaultableBoolean
        Public Property AllowDockBottom As DefaultableBoolean
        Public Property AllowDockLeft As DefaultableBoolean
        Public Property AllowDockRight As DefaultableBoolean
        Public Property AllowFloating As DefaultableBoolean
        Public Property AllowHiding As DefaultableBoolean
        Public Property CaptionPlacement As TextPlacement
        Public Property FillEntireRow As DefaultableBoolean
        Public Property GrabHandleStyle As GrabHandleStyle
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property ToolDisplayStyle As ToolDisplayStyle
        Public Property UseLargeImages As DefaultableBoolean
    End Class

    ''' <summary>A toolbar (a ToolStrip, or a MenuStrip when it is the main menu bar) in a dock area.</summary>
    Public Class UltraToolbar
        Private _visible As Boolean = True
        Private _isMainMenuBar As Boolean
        Friend Manager As UltraToolbarsManager
        ''' <summary>The control that shows the toolbar (set when the manager builds it).</summary>
        Friend Strip As Control

        Public Sub New(key As String)
            Me.Key = key
            Text = key
        End Sub

        Public ReadOnly Property Key As String
        Public Property Text As String
        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property DockedPosition As DockedPosition = DockedPosition.Top
        Public Property ShowInToolbarList As Boolean = True
        Public ReadOnly Property NonInheritedTools As New ToolsCollection
        Public ReadOnly Property Settings As New ToolbarSettings

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                If Manager IsNot Nothing Then Manager.OnToolbarChanged(Me, False)
            End Set
        End Property

        Public Property IsMainMenuBar As Boolean
            Get
                Return _isMainMenuBar
            End Get
            Set(value As Boolean)
                If _isMainMenuBar = value Then Return
                _isMainMenuBar = value
                If Manager IsNot Nothing Then Manager.OnToolbarChanged(Me, True)
            End Set
        End Property
    End Class

    ''' <summary>A toolbar that shows the control of its selected task-pane tool, with a menu to switch tools.</summary>
    Public Class UltraTaskPaneToolbar
        Inherits UltraToolbar
        Private _selectedKey As String
        Friend Content As Panel
        Friend Header As ToolStripDropDownButton

        Public Sub New(key As String)
            MyBase.New(key)
            DockedPosition = DockedPosition.Right
        End Sub

        ''' <summary>Width (docked left/right) or height of the pane's content.</summary>
        Public Property DockedContentExtent As Integer = 250
        Public Property HomeTaskPaneToolKey As String
        Public Property NavigationButtonStyle As NavigationButtonStyle
        Public Property ShowHomeButton As DefaultableBoolean

        Public Property SelectedTaskPaneToolKey As String
            Get
                Return _selectedKey
            End Get
            Set(value As String)
                _selectedKey = value
                If Manager IsNot Nothing Then Manager.ShowTaskPane(Me)
            End Set
        End Property

        Public Property SelectedTaskPaneTool As ToolBase
            Get
                If Manager Is Nothing OrElse _selectedKey Is Nothing Then Return Nothing
                Return If(CType(Manager.Tools.Find(_selectedKey), ToolBase), NonInheritedTools.Find(_selectedKey))
            End Get
            Set(value As ToolBase)
                SelectedTaskPaneToolKey = If(value Is Nothing, Nothing, value.Key)
            End Set
        End Property
    End Class

    Public Class ToolbarsCollection
        Inherits KeyedList(Of UltraToolbar)
        Private ReadOnly _manager As UltraToolbarsManager

        Friend Sub New(manager As UltraToolbarsManager)
            _manager = manager
        End Sub

        Protected Overrides Function KeyOf(item As UltraToolbar) As String
            Return item.Key
        End Function

        Protected Overrides Sub OnAdded(item As UltraToolbar)
            item.Manager = _manager
        End Sub
    End Class

    ''' <summary>The strip of the container's edge where the manager shows the toolbars docked there.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Panel
        Private _position As DockedPosition
        Private _manager As UltraToolbarsManager

        Public Sub New()
            Dock = DockStyle.Top
            Height = 0
        End Sub

        Public Property InitialResizeAreaExtent As Integer

        Public Property DockedPosition As DockedPosition
            Get
                Return _position
            End Get
            Set(value As DockedPosition)
                _position = value
                Dock = Choose(CInt(value) + 1, DockStyle.Top, DockStyle.Bottom, DockStyle.Left, DockStyle.Right)
            End Set
        End Property

        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return _manager
            End Get
            Set(value As UltraToolbarsManager)
                If _manager IsNot Nothing Then _manager.DockAreas.Remove(Me)
                _manager = value
                If value IsNot Nothing AndAlso Not value.DockAreas.Contains(Me) Then value.DockAreas.Add(Me)
            End Set
        End Property

        ''' <summary>Sizes the area to the toolbars it shows (none visible: zero).</summary>
        Friend Sub UpdateExtent()
            Dim extent As Integer = 0
            For Each c As Control In Controls
                Dim tb As UltraToolbar = TryCast(c.Tag, UltraToolbar)
                If tb IsNot Nothing AndAlso Not tb.Visible Then Continue For
                Dim pane As UltraTaskPaneToolbar = TryCast(tb, UltraTaskPaneToolbar)
                Dim horizontal As Boolean = _position = DockedPosition.Top OrElse _position = DockedPosition.Bottom
                If pane IsNot Nothing Then
                    extent += pane.DockedContentExtent
                    If horizontal Then c.Height = pane.DockedContentExtent Else c.Width = pane.DockedContentExtent
                Else
                    extent += If(horizontal, Math.Max(c.Height, c.PreferredSize.Height), Math.Max(c.Width, c.PreferredSize.Width))
                End If
            Next
            If _position = DockedPosition.Top OrElse _position = DockedPosition.Bottom Then Height = extent Else Width = extent
            Visible = extent > 0
        End Sub
    End Class

    ''' <summary>Ribbon definitions of the manager (kept; the stand-in shows toolbars, not a ribbon).</summary>
    Public Class Ribbon
        Public ReadOnly Property ApplicationMenu As New RibbonApplicationMenu
        Public Property FileMenuButtonCaption As String
        Public ReadOnly Property NonInheritedRibbonTabs As New RibbonTabCollection
        Public ReadOnly Property QuickAccessToolbar As New RibbonToolArea
        Public ReadOnly Property TabItemToolbar As New RibbonToolArea
        Public Property Visible As Boolean
    End Class

    Public Class RibbonApplicationMenu
        Public ReadOnly Property ToolAreaLeft As New RibbonToolArea
    End Class

    Public Class RibbonToolArea
        Public ReadOnly Property NonInheritedTools As New ToolsCollection
        Public ReadOnly Property Settings As New ToolbarSettings
    End Class

    Public Class RibbonTab
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
        Public Property Caption As String
        Public ReadOnly Property Groups As New RibbonGroupCollection
    End Class

    Public Class RibbonGroup
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
        Public Property Caption As String
        Public ReadOnly Property Tools As New ToolsCollection
    End Class

    Public Class RibbonTabCollection
        Inherits KeyedList(Of RibbonTab)
        Protected Overrides Function KeyOf(item As RibbonTab) As String
            Return item.Key
        End Function
    End Class

    Public Class RibbonGroupCollection
        Inherits KeyedList(Of RibbonGroup)
        Protected Overrides Function KeyOf(item As RibbonGroup) As String
            Return item.Key
        End Function
    End Class

End Namespace
