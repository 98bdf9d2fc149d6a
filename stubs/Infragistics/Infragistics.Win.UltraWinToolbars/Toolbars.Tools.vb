' Stand-in for Infragistics.Win.UltraWinToolbars (stubs/Infragistics): the tools on ToolBase (ButtonTool,
' StateButtonTool, PopupMenuTool, PopupControlContainerTool, ControlContainerTool, LabelTool, TaskPaneTool), their
' SharedProps and InstanceProps, option sets and the tool collections. A tool placed on a toolbar or in a menu is an
' instance: it shares SharedProps, Checked and ControlName with the manager's root tool of the same key.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolbars

    ''' <summary>A tool: a root tool in UltraToolbarsManager.Tools, or an instance of it on a toolbar or menu.</summary>
    Public MustInherit Class ToolBase
        Private ReadOnly _shared As SharedProps
        Private _instanceProps As InstanceProps
        ''' <summary>The root tool of the same key (set by the manager); Nothing for a root tool.</summary>
        Friend Root As ToolBase
        ''' <summary>The manager whose Tools collection holds this root tool.</summary>
        Friend Manager As UltraToolbarsManager
        ''' <summary>On a root tool: the menu and toolbar items that show it.</summary>
        Friend ReadOnly Items As New List(Of ToolStripItem)

        Protected Sub New(key As String)
            Me.Key = key
            _shared = New SharedProps(Me)
        End Sub

        Public ReadOnly Property Key As String

        ''' <summary>The settings shared by all instances of the tool (those of the root tool).</summary>
        Public ReadOnly Property SharedProps As SharedProps
            Get
                Return RootTool._shared
            End Get
        End Property

        ''' <summary>This tool's own shared settings (what the designer code fills).</summary>
        Public ReadOnly Property SharedPropsInternal As SharedProps
            Get
                Return _shared
            End Get
        End Property

        ''' <summary>Settings of this one instance (caption, group start).</summary>
        Public ReadOnly Property InstanceProps As InstanceProps
            Get
                If _instanceProps Is Nothing Then _instanceProps = New InstanceProps
                Return _instanceProps
            End Get
        End Property

        Friend ReadOnly Property HasInstanceProps As Boolean
            Get
                Return _instanceProps IsNot Nothing
            End Get
        End Property

        Friend ReadOnly Property RootTool As ToolBase
            Get
                Return If(Root, Me)
            End Get
        End Property

        ''' <summary>Shows the current settings on every item of the tool.</summary>
        Friend Sub Refresh()
            Dim r As ToolBase = RootTool
            If r.Manager Is Nothing Then Return
            For Each item As ToolStripItem In r.Items.ToArray()
                r.Manager.ApplyLook(item)
            Next
        End Sub

        Public Overrides Function ToString() As String
            Return Key
        End Function
    End Class

    Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    ''' <summary>A button that keeps its Checked state; tools of one option set are checked one at a time.</summary>
    Public Class StateButtonTool
        Inherits ToolBase
        Friend CheckedValue As Boolean

        Public Sub New(key As String)
            Me.New(key, "")
        End Sub
        Public Sub New(key As String, optionSetKey As String)
            MyBase.New(key)
            Me.OptionSetKey = optionSetKey
        End Sub

        Public Property OptionSetKey As String

        Public Property Checked As Boolean
            Get
                Dim r As StateButtonTool = TryCast(RootTool, StateButtonTool)
                Return If(r, Me).CheckedValue
            End Get
            Set(value As Boolean)
                Dim r As StateButtonTool = If(TryCast(RootTool, StateButtonTool), Me)
                CheckedValue = value
                r.CheckedValue = value
                If value AndAlso r.Manager IsNot Nothing Then r.Manager.UncheckOptionSet(r)
                r.Refresh()
            End Set
        End Property
    End Class

    ''' <summary>A menu of tools, opened from a toolbar, a menu or as a context menu.</summary>
    Public Class PopupMenuTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public ReadOnly Property Tools As New ToolsCollection
        Public Property DropDownArrowStyle As DropDownArrowStyle
    End Class

    ''' <summary>Opens a drop-down that shows the control (or popup container) named by ControlName.</summary>
    Public Class PopupControlContainerTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property ControlName As String
        Public Property DropDownArrowStyle As DropDownArrowStyle
    End Class

    ''' <summary>Shows the control named by ControlName on the toolbar.</summary>
    Public Class ControlContainerTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property ControlName As String
    End Class

    Public Class LabelTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    ''' <summary>A page of a task-pane toolbar: the control named by ControlName.</summary>
    Public Class TaskPaneTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property ControlName As String
    End Class

    ''' <summary>Settings shared by all instances of a tool; a change shows at once on its items.</summary>
    Public Class SharedProps
        Private ReadOnly _owner As ToolBase
        Private _caption As String
        Private _enabled As Boolean = True
        Private _visible As Boolean = True
        Private _toolTipText As String
        Private _toolTipTextFormatted As String
        Private _displayStyle As ToolDisplayStyle

        Friend Sub New(owner As ToolBase)
            _owner = owner
            AppearancesSmall = New ToolAppearances(owner)
            AppearancesLarge = New ToolAppearances(owner)
        End Sub

        Public ReadOnly Property AppearancesSmall As ToolAppearances
        Public ReadOnly Property AppearancesLarge As ToolAppearances
        Public Property Category As String
        Public Property Tag As Object
        Public Property Spring As Boolean

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                _owner.Refresh()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                _owner.Refresh()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                _owner.Refresh()
            End Set
        End Property

        Public Property ToolTipText As String
            Get
                Return _toolTipText
            End Get
            Set(value As String)
                _toolTipText = value
                _owner.Refresh()
            End Set
        End Property

        ''' <summary>Formatted (markup) tool tip; shown as plain text where ToolTipText is empty.</summary>
        Public Property ToolTipTextFormatted As String
            Get
                Return _toolTipTextFormatted
            End Get
            Set(value As String)
                _toolTipTextFormatted = value
                _owner.Refresh()
            End Set
        End Property

        Public Property DisplayStyle As ToolDisplayStyle
            Get
                Return _displayStyle
            End Get
            Set(value As ToolDisplayStyle)
                _displayStyle = value
                _owner.Refresh()
            End Set
        End Property
    End Class

    ''' <summary>The appearance (image, font, colour) of a tool at one image size.</summary>
    Public Class ToolAppearances
        Private ReadOnly _owner As ToolBase
        Private _appearance As Appearance

        Friend Sub New(owner As ToolBase)
            _owner = owner
        End Sub

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(value As Appearance)
                If _appearance IsNot Nothing Then RemoveHandler _appearance.Changed, AddressOf Appearance_Changed
                _appearance = value
                If value IsNot Nothing Then AddHandler value.Changed, AddressOf Appearance_Changed
                _owner.Refresh()
            End Set
        End Property

        Private Sub Appearance_Changed(sender As Object, e As EventArgs)
            _owner.Refresh()
        End Sub
    End Class

    ''' <summary>Settings of one tool instance.</summary>
    Public Class InstanceProps
        ''' <summary>Caption of this instance (Nothing: the shared caption).</summary>
        Public Property Caption As String
        ''' <summary>A separator goes before this instance.</summary>
        Public Property IsFirstInGroup As Boolean
        Public Property ButtonGroup As String
        Public Property PreferredSizeOnRibbon As RibbonToolSize
    End Class

    ''' <summary>A group of state buttons (StateButtonTool.OptionSetKey) of which one at a time is checked.</summary>
    Public Class OptionSet
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
        ''' <summary>False: a checked button of the set stays checked when clicked again.</summary>
        Public Property AllowAllUp As Boolean = True
    End Class

    Public Class OptionSetCollection
        Inherits KeyedList(Of OptionSet)
        Protected Overrides Function KeyOf(item As OptionSet) As String
            Return item.Key
        End Function
    End Class

    ''' <summary>Tools in order, found by key (case-insensitive where no exact key matches) or by index.</summary>
    Public Class ToolsCollection
        Inherits KeyedList(Of ToolBase)
        Protected Overrides Function KeyOf(item As ToolBase) As String
            Return item.Key
        End Function
    End Class

    ''' <summary>The manager's root tools.</summary>
    Public Class RootToolsCollection
        Inherits ToolsCollection
        Private ReadOnly _manager As UltraToolbarsManager

        Friend Sub New(manager As UltraToolbarsManager)
            _manager = manager
        End Sub

        Protected Overrides Sub OnAdded(item As ToolBase)
            item.Manager = _manager
            item.Root = Nothing
        End Sub
    End Class

    ''' <summary>A list whose items are found by key or index (base of the stand-in's collections).</summary>
    Public MustInherit Class KeyedList(Of T As Class)
        Implements IEnumerable(Of T)
        Private ReadOnly _items As New List(Of T)

        Protected MustOverride Function KeyOf(item As T) As String
        Protected Overridable Sub OnAdded(item As T)
        End Sub

        Public Function Add(item As T) As T
            _items.Add(item)
            OnAdded(item)
            Return item
        End Function

        Public Sub AddRange(items As T())
            For Each item As T In items
                Add(item)
            Next
        End Sub

        Public Sub Remove(item As T)
            _items.Remove(item)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                Return _items(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As T
            Get
                Dim found As T = Find(key)
                If found Is Nothing Then Throw New ArgumentException("Key not found: " & key, NameOf(key))
                Return found
            End Get
        End Property

        Public Function Exists(key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function

        Friend Function Find(key As String) As T
            If key Is Nothing Then Return Nothing
            Dim match As T = _items.FirstOrDefault(Function(i) String.Equals(KeyOf(i), key, StringComparison.Ordinal))
            If match Is Nothing Then match = _items.FirstOrDefault(Function(i) String.Equals(KeyOf(i), key, StringComparison.OrdinalIgnoreCase))
            Return match
        End Function

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return _items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

End Namespace
