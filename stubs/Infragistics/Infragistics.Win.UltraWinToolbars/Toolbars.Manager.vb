' Stand-in for Infragistics.Win.UltraWinToolbars (stubs/Infragistics): UltraToolbarsManager, a component that builds
' real Windows Forms menus and toolbars (MenuStrip/ToolStrip in its dock areas, a task pane, context menus) from the
' tools and toolbars of the designer code, and raises ToolClick, BeforeToolDropdown and BeforeDisplayCustomizeDialog.
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolbars

    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize, IPopupItemProvider

        Private _container As Control
        Private _initializing As Boolean
        Private _built As Boolean
        Private ReadOnly _controls As New Dictionary(Of String, Control)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _contextKeys As New Dictionary(Of Control, String)
        Private ReadOnly _contextMenus As New Dictionary(Of Control, ContextMenuStrip)
        Private _popupMenu As ContextMenuStrip
        Private _popupKey As String
        Private _openPopup As ToolStripDropDownItem
        Private _formsAtOpen As Form()
        Private ReadOnly _popupDropDowns As New List(Of ToolStripDropDown)

        ''' <summary>A tool was clicked (e.Tool is the root tool; a state button has already changed Checked).</summary>
        Public Event ToolClick As EventHandler(Of ToolClickEventArgs)
        ''' <summary>A popup menu or popup control container is about to open.</summary>
        Public Event BeforeToolDropdown As EventHandler(Of BeforeToolDropdownEventArgs)
        ''' <summary>The toolbar list (right click on a toolbar) is about to open.</summary>
        Public Event BeforeDisplayCustomizeDialog As EventHandler(Of BeforeDisplayCustomizeDialogEventArgs)

        Public Sub New()
            Tools = New RootToolsCollection(Me)
            Toolbars = New ToolbarsCollection(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Tools As RootToolsCollection
        Public ReadOnly Property Toolbars As ToolbarsCollection
        Public ReadOnly Property OptionSets As New OptionSetCollection
        ''' <summary>
        ''' The ribbon is only held as settings in this stub and nothing in it is ever built or
        ''' shown, whereas Infragistics draws the ribbon on the form when it is visible.
        ''' </summary>
        Public ReadOnly Property Ribbon As New Ribbon
        Public ReadOnly Property ToolbarSettings As New ToolbarSettings
        Public Property DesignerFlags As Integer
        Public Property DockWithinContainerBaseType As Type
        ''' <summary>
        ''' FormDisplayStyle, ImageSizeLarge, ShowFullMenusDelay, Style and UseOsThemes are only
        ''' stored in this stub and nothing here reads them, whereas Infragistics uses them to draw
        ''' its toolbars and menus and to decide when they show.
        ''' </summary>
        Public Property FormDisplayStyle As FormDisplayStyle
        Public Property ImageListSmall As ImageList
        Public Property ImageSizeLarge As Size
        Public Property ShowFullMenusDelay As Integer
        Public Property Style As ToolbarStyle
        Public Property UseOsThemes As DefaultableBoolean
        Friend ReadOnly Property DockAreas As New List(Of UltraToolbarsDockArea)

        ''' <summary>The form or container whose edges hold the toolbars.</summary>
        Public Property DockWithinContainer As Control
            Get
                Return _container
            End Get
            Set(value As Control)
                If _container IsNot Nothing Then RemoveHandler _container.HandleCreated, AddressOf Container_HandleCreated
                If _container IsNot Nothing Then RemoveHandler _container.Disposed, AddressOf DisposePopups
                _container = value
                If value IsNot Nothing Then AddHandler value.HandleCreated, AddressOf Container_HandleCreated
                If value IsNot Nothing Then AddHandler value.Disposed, AddressOf DisposePopups
            End Set
        End Property

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then DisposePopups(Me, EventArgs.Empty)
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>The drop-downs of popup controls are windows of their own, outside the form: they go with the
        ''' manager, or with the container (a form need not dispose its components).</summary>
        Private Sub DisposePopups(sender As Object, e As EventArgs)
            For Each d As ToolStripDropDown In _popupDropDowns
                DisposeWithControls(d)
            Next
            _popupDropDowns.Clear()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Build()
        End Sub

        Private Sub Container_HandleCreated(sender As Object, e As EventArgs)
            If Not _built AndAlso Not _initializing Then Build()
        End Sub

        ''' <summary>The root tools whose SharedProps.Category is the given category.</summary>
        Public Function GetCategoryTools(category As String) As ToolBase()
            Return Tools.Where(Function(t) String.Equals(t.SharedProps.Category, category, StringComparison.OrdinalIgnoreCase)).ToArray()
        End Function

        ''' <summary>Gives the control (and its child controls) the popup menu tool with the key as context menu.</summary>
        Public Sub SetContextMenuUltra(control As Control, key As String)
            If control Is Nothing Then Return
            _contextKeys(control) = key
            Dim menu As ContextMenuStrip = Nothing
            If Not _contextMenus.TryGetValue(control, menu) Then
                menu = New ContextMenuStrip
                AddHandler menu.Opening, Sub(s, e)
                                             FillPopup(menu, _contextKeys(control))
                                             e.Cancel = menu.Items.Count = 0
                                         End Sub
                _contextMenus(control) = menu
                AttachContextMenu(control, menu)
            End If
            If _built Then FillPopup(menu, key, False)
        End Sub

        Private Sub AttachContextMenu(control As Control, menu As ContextMenuStrip)
            control.ContextMenuStrip = menu
            For Each child As Control In control.Controls
                If child.ContextMenuStrip Is Nothing Then AttachContextMenu(child, menu)
            Next
        End Sub

        Private Sub ShowPopupItem(key As String, owner As Control, screenLocation As Point) Implements IPopupItemProvider.ShowPopupItem
            If _popupMenu Is Nothing Then _popupMenu = New ContextMenuStrip
            _popupKey = key
            FillPopup(_popupMenu, key)
            If _popupMenu.Items.Count = 0 Then Return
            If owner IsNot Nothing Then _popupMenu.Show(owner, owner.PointToClient(screenLocation)) Else _popupMenu.Show(screenLocation)
        End Sub

        Private Sub ClosePopupItem(key As String) Implements IPopupItemProvider.ClosePopupItem
            If _popupMenu IsNot Nothing AndAlso _popupKey = key Then _popupMenu.Close()
        End Sub

        ''' <summary>Fills a context menu with the tools of the popup menu tool (after BeforeToolDropdown).</summary>
        Private Sub FillPopup(menu As ToolStripDropDown, key As String, Optional raiseDropdown As Boolean = True)
            Forget(menu.Items)
            menu.Items.Clear()
            Dim popup As PopupMenuTool = TryCast(Tools.Find(key), PopupMenuTool)
            If popup Is Nothing Then Return
            If raiseDropdown Then RaiseEvent BeforeToolDropdown(Me, New BeforeToolDropdownEventArgs(popup))
            AddTools(menu.Items, popup.Tools, True, New HashSet(Of String)({popup.Key}))
        End Sub

#Region "Building"

        ''' <summary>Builds the toolbars in the dock areas (again), the task panes and the context menus.</summary>
        Friend Sub Build()
            If _container Is Nothing AndAlso DockAreas.Count = 0 Then Return
            _built = True
            For Each t As ToolBase In Tools
                t.Items.Clear()
            Next
            For Each area As UltraToolbarsDockArea In DockAreas
                For Each c As Control In area.Controls.Cast(Of Control).ToArray()
                    If TypeOf c.Tag Is UltraToolbar Then area.Controls.Remove(c)
                Next
            Next
            For Each pos As DockedPosition In [Enum].GetValues(GetType(DockedPosition))
                Dim bars As UltraToolbar() = Toolbars.Where(Function(b) b.DockedPosition = pos).
                    OrderBy(Function(b) b.DockedRow).ThenBy(Function(b) b.DockedColumn).ToArray()
                If bars.Length = 0 Then Continue For
                Dim area As UltraToolbarsDockArea = GetDockArea(pos)
                ' Docked controls stack from the end of the collection: add the last row first.
                For i As Integer = bars.Length - 1 To 0 Step -1
                    area.Controls.Add(CreateStrip(bars(i)))
                Next
            Next
            For Each area As UltraToolbarsDockArea In DockAreas.ToArray()
                area.UpdateExtent()
            Next
            For Each pair As KeyValuePair(Of Control, ContextMenuStrip) In _contextMenus
                FillPopup(pair.Value, _contextKeys(pair.Key), False)
            Next
        End Sub

        Private Function GetDockArea(pos As DockedPosition) As UltraToolbarsDockArea
            Dim area As UltraToolbarsDockArea = DockAreas.FirstOrDefault(Function(a) a.DockedPosition = pos)
            If area Is Nothing Then
                area = New UltraToolbarsDockArea With {.DockedPosition = pos, .ToolbarsManager = Me}
                If _container IsNot Nothing Then _container.Controls.Add(area)
            End If
            Return area
        End Function

        ''' <summary>A toolbar's visibility changed, or it became (or stopped being) the main menu bar.</summary>
        Friend Sub OnToolbarChanged(bar As UltraToolbar, rebuild As Boolean)
            If Not _built OrElse bar.Strip Is Nothing Then Return
            Dim area As UltraToolbarsDockArea = TryCast(bar.Strip.Parent, UltraToolbarsDockArea)
            If rebuild AndAlso area IsNot Nothing Then
                Dim index As Integer = area.Controls.GetChildIndex(bar.Strip)
                Forget(TryCast(bar.Strip, ToolStrip)?.Items)
                area.Controls.Remove(bar.Strip)
                area.Controls.Add(CreateStrip(bar))
                area.Controls.SetChildIndex(bar.Strip, index)
            End If
            bar.Strip.Visible = bar.Visible
            If area IsNot Nothing Then area.UpdateExtent()
        End Sub

        Private Function CreateStrip(bar As UltraToolbar) As Control
            Dim pane As UltraTaskPaneToolbar = TryCast(bar, UltraTaskPaneToolbar)
            If pane IsNot Nothing Then
                bar.Strip = CreateTaskPane(pane)
            Else
                Dim strip As ToolStrip = If(bar.IsMainMenuBar, New MenuStrip, New ToolStrip)
                ' Toolbars get no grip in this stub, so a user can neither drag nor float them,
                ' whereas Infragistics lets a user move docked toolbars and float them by default.
                strip.GripStyle = ToolStripGripStyle.Hidden
                strip.Dock = If(bar.DockedPosition = DockedPosition.Left OrElse bar.DockedPosition = DockedPosition.Right,
                                If(bar.DockedPosition = DockedPosition.Left, DockStyle.Left, DockStyle.Right), DockStyle.Top)
                If strip.Dock <> DockStyle.Top Then strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                AddTools(strip.Items, bar.NonInheritedTools, bar.IsMainMenuBar, New HashSet(Of String), True)
                AddHandler strip.MouseUp, AddressOf Strip_MouseUp
                ' The strip finds its height once it has a handle and font: the dock area follows it.
                AddHandler strip.SizeChanged, Sub(s, e) TryCast(strip.Parent, UltraToolbarsDockArea)?.UpdateExtent()
                ' Mono lays the tools that come back from the overflow out in the overflow once more after the strip
                ' placed them (then they are drawn over the first tools): the strip's layout places them again.
                AddHandler strip.LayoutCompleted, Sub(s, e) strip.LayoutEngine.Layout(strip, New LayoutEventArgs(strip, Nothing))
                bar.Strip = strip
            End If
            bar.Strip.Tag = bar
            bar.Strip.Visible = bar.Visible
            Return bar.Strip
        End Function

        ''' <summary>Adds items for the tool instances; a Spring label pushes the tools after it to the far end.</summary>
        Private Sub AddTools(items As ToolStripItemCollection, tools As ToolsCollection, asMenu As Boolean, path As HashSet(Of String), Optional onBar As Boolean = False)
            Dim farEnd As New List(Of ToolStripItem)
            For Each instance As ToolBase In tools
                Dim root As ToolBase = RootOf(instance)
                If path.Contains(root.Key) Then Continue For
                Dim list As New List(Of ToolStripItem)
                If instance.HasInstanceProps AndAlso instance.InstanceProps.IsFirstInGroup AndAlso (items.Count > 0 OrElse farEnd.Count > 0) Then list.Add(New ToolStripSeparator)
                list.Add(CreateItem(instance, asMenu, path))
                If farEnd.Count > 0 OrElse (onBar AndAlso TypeOf root Is LabelTool AndAlso root.SharedProps.Spring) Then
                    farEnd.AddRange(list)
                Else
                    items.AddRange(list.ToArray())
                End If
            Next
            ' Right-aligned items line up from the far edge, so they go in reverse order.
            For i As Integer = farEnd.Count - 1 To 0 Step -1
                farEnd(i).Alignment = ToolStripItemAlignment.Right
                items.Add(farEnd(i))
            Next
        End Sub

        ''' <summary>The root tool of an instance (the instance itself when the manager has no tool of its key).</summary>
        Private Function RootOf(instance As ToolBase) As ToolBase
            If instance.Manager Is Me Then Return instance
            Dim root As ToolBase = Tools.Find(instance.Key)
            If root IsNot Nothing AndAlso root IsNot instance AndAlso instance.Root Is Nothing Then
                instance.Root = root
                Dim sb As StateButtonTool = TryCast(instance, StateButtonTool), rsb As StateButtonTool = TryCast(root, StateButtonTool)
                If sb IsNot Nothing AndAlso rsb IsNot Nothing AndAlso sb.CheckedValue AndAlso Not rsb.CheckedValue Then rsb.Checked = True
            End If
            If instance.Root Is Nothing Then instance.Manager = Me
            Return instance.RootTool
        End Function

        ''' <summary>The menu or toolbar item that shows one tool instance.</summary>
        Private Function CreateItem(instance As ToolBase, asMenu As Boolean, path As HashSet(Of String)) As ToolStripItem
            Dim root As ToolBase = RootOf(instance)
            Dim item As ToolStripItem
            If TypeOf root Is PopupMenuTool OrElse TypeOf root Is PopupControlContainerTool Then
                Dim dd As ToolStripDropDownItem = If(asMenu, CType(New ToolStripMenuItem, ToolStripDropDownItem), New ToolStripDropDownButton)
                Dim popup As PopupMenuTool = TryCast(root, PopupMenuTool)
                If popup IsNot Nothing Then
                    Dim children As ToolsCollection = If(popup.Tools.Count > 0 OrElse TypeOf instance IsNot PopupMenuTool, popup.Tools, DirectCast(instance, PopupMenuTool).Tools)
                    path.Add(root.Key)
                    AddTools(dd.DropDownItems, children, True, path)
                    path.Remove(root.Key)
                Else
                    dd.DropDown = New ToolStripDropDown With {.Padding = Padding.Empty}
                    _popupDropDowns.Add(dd.DropDown)
                    dd.Tag = instance
                    HostPopupControl(dd)
                End If
                AddHandler dd.DropDownOpening, AddressOf Popup_Opening
                item = dd
            ElseIf TypeOf root Is ControlContainerTool Then
                Dim c As Control = FindControl(If(DirectCast(instance, ControlContainerTool).ControlName, DirectCast(root, ControlContainerTool).ControlName))
                If c IsNot Nothing Then
                    item = New ToolStripControlHost(c) With {.AutoSize = False, .Size = c.Size}
                Else
                    item = New ToolStripLabel
                End If
            ElseIf TypeOf root Is LabelTool Then
                item = New ToolStripLabel
            Else
                ' A state button on a bar (also a menu bar) stays a button, so that its checked state shows.
                Dim onBar As Boolean = path.Count = 0 AndAlso TypeOf root Is StateButtonTool
                item = If(asMenu AndAlso Not onBar, CType(New ToolStripMenuItem, ToolStripItem), New ToolStripButton)
                AddHandler item.Click, AddressOf Tool_Click
            End If
            item.Name = instance.Key
            item.Tag = instance
            root.Items.Add(item)
            ApplyLook(item)
            Return item
        End Function

        ''' <summary>Drops the items from their tools' lists (before the items are replaced).</summary>
        Private Sub Forget(items As ToolStripItemCollection)
            If items Is Nothing Then Return
            For Each item As ToolStripItem In items
                Dim instance As ToolBase = TryCast(item.Tag, ToolBase)
                If instance IsNot Nothing Then instance.RootTool.Items.Remove(item)
                Dim dd As ToolStripDropDownItem = TryCast(item, ToolStripDropDownItem)
                If dd IsNot Nothing AndAlso dd.HasDropDownItems Then Forget(dd.DropDownItems)
            Next
        End Sub

#End Region

#Region "Look"

        ''' <summary>Shows the tool's caption, image, tool tip, enabled/visible and checked state on the item.</summary>
        Friend Sub ApplyLook(item As ToolStripItem)
            Dim instance As ToolBase = TryCast(item.Tag, ToolBase)
            If instance Is Nothing Then Return
            Dim root As ToolBase = instance.RootTool
            Dim sp As SharedProps = root.SharedPropsInternal
            Dim caption As String = If(instance.HasInstanceProps AndAlso instance.InstanceProps.Caption IsNot Nothing, instance.InstanceProps.Caption, sp.Caption)
            Dim tip As String = If(String.IsNullOrEmpty(sp.ToolTipText), PlainText(sp.ToolTipTextFormatted), sp.ToolTipText)
            item.Enabled = sp.Enabled
            item.Visible = sp.Visible
            item.ToolTipText = If(String.IsNullOrEmpty(tip), caption, tip)
            If TypeOf item Is ToolStripControlHost Then Return
            Dim look As Appearance = If(sp.AppearancesSmall.Appearance, sp.AppearancesLarge.Appearance)
            Dim img As Image = ResolveImage(sp.AppearancesSmall.Appearance)
            ' A large appearance whose image is a key or index is looked up in ImageListSmall
            ' here, because this stub has no ImageListLarge, whereas Infragistics takes large
            ' images from its ImageListLarge.
            If img Is Nothing Then img = ResolveImage(sp.AppearancesLarge.Appearance)
            If caption Is Nothing AndAlso img Is Nothing AndAlso Not TypeOf root Is LabelTool Then caption = root.Key
            item.Text = caption
            item.Image = img
            Dim style As ToolDisplayStyle = sp.DisplayStyle
            If style = ToolDisplayStyle.Default Then style = ToolbarSettings.ToolDisplayStyle
            If TypeOf item Is ToolStripMenuItem OrElse TypeOf item Is ToolStripLabel Then
                item.DisplayStyle = If(style = ToolDisplayStyle.TextOnlyAlways OrElse style = ToolDisplayStyle.TextOnlyInMenus OrElse img Is Nothing,
                                       ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.ImageAndText)
            ElseIf img Is Nothing OrElse style = ToolDisplayStyle.TextOnlyAlways Then
                item.DisplayStyle = ToolStripItemDisplayStyle.Text
            ElseIf style = ToolDisplayStyle.ImageAndText OrElse String.IsNullOrEmpty(caption) Then
                item.DisplayStyle = If(String.IsNullOrEmpty(caption), ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.ImageAndText)
            Else
                item.DisplayStyle = ToolStripItemDisplayStyle.Image
            End If
            If look IsNot Nothing Then
                If look.FontData.Bold = DefaultableBoolean.True Then item.Font = New Font(item.Font, item.Font.Style Or FontStyle.Bold)
                If Not look.ForeColor.IsEmpty AndAlso look.ForeColor.A = 255 Then item.ForeColor = look.ForeColor
            End If
            Dim sb As StateButtonTool = TryCast(root, StateButtonTool)
            If sb IsNot Nothing Then
                If TypeOf item Is ToolStripMenuItem Then DirectCast(item, ToolStripMenuItem).Checked = sb.CheckedValue
                If TypeOf item Is ToolStripButton Then DirectCast(item, ToolStripButton).Checked = sb.CheckedValue
            End If
        End Sub

        ''' <summary>An appearance's image: an Image as it is, or a key or index into ImageListSmall.</summary>
        Private Function ResolveImage(look As Appearance) As Image
            If look Is Nothing OrElse look.Image Is Nothing Then Return Nothing
            Dim img As Object = look.Image
            If TypeOf img Is Image Then Return DirectCast(img, Image)
            If ImageListSmall Is Nothing Then Return Nothing
            If TypeOf img Is String AndAlso ImageListSmall.Images.ContainsKey(CStr(img)) Then Return ImageListSmall.Images(CStr(img))
            If TypeOf img Is Integer AndAlso CInt(img) >= 0 AndAlso CInt(img) < ImageListSmall.Images.Count Then Return ImageListSmall.Images(CInt(img))
            Return Nothing
        End Function

        Private Shared Function PlainText(markup As String) As String
            If String.IsNullOrEmpty(markup) Then Return markup
            Return System.Net.WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(markup, "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase), "<[^>]+>", ""))
        End Function

#End Region

#Region "Behaviour"

        Private Sub Tool_Click(sender As Object, e As EventArgs)
            Dim instance As ToolBase = TryCast(DirectCast(sender, ToolStripItem).Tag, ToolBase)
            If instance Is Nothing Then Return
            Dim root As ToolBase = instance.RootTool
            Dim sb As StateButtonTool = TryCast(root, StateButtonTool)
            If sb IsNot Nothing Then
                Dim optionSet As OptionSet = If(String.IsNullOrEmpty(sb.OptionSetKey), Nothing, OptionSets.Find(sb.OptionSetKey))
                Dim inSet As Boolean = Not String.IsNullOrEmpty(sb.OptionSetKey)
                If Not (sb.Checked AndAlso inSet AndAlso optionSet IsNot Nothing AndAlso Not optionSet.AllowAllUp) Then sb.Checked = Not sb.Checked
            End If
            If TypeOf root Is TaskPaneTool Then
                For Each pane As UltraTaskPaneToolbar In Toolbars.OfType(Of UltraTaskPaneToolbar)()
                    If pane.NonInheritedTools.Exists(root.Key) Then pane.SelectedTaskPaneToolKey = root.Key
                Next
            End If
            RaiseEvent ToolClick(Me, New ToolClickEventArgs(root))
        End Sub

        ''' <summary>Unchecks the other state buttons of the tool's option set.</summary>
        Friend Sub UncheckOptionSet(tool As StateButtonTool)
            If String.IsNullOrEmpty(tool.OptionSetKey) Then Return
            For Each other As StateButtonTool In Tools.OfType(Of StateButtonTool)()
                If other IsNot tool AndAlso other.CheckedValue AndAlso String.Equals(other.OptionSetKey, tool.OptionSetKey, StringComparison.OrdinalIgnoreCase) Then
                    other.CheckedValue = False
                    other.Refresh()
                End If
            Next
        End Sub

        Private Sub Popup_Opening(sender As Object, e As EventArgs)
            Dim dd As ToolStripDropDownItem = DirectCast(sender, ToolStripDropDownItem)
            Dim instance As ToolBase = TryCast(dd.Tag, ToolBase)
            If instance Is Nothing Then Return
            RaiseEvent BeforeToolDropdown(Me, New BeforeToolDropdownEventArgs(instance.RootTool))
            If TypeOf instance.RootTool Is PopupControlContainerTool Then
                HostPopupControl(dd)
                _openPopup = dd
                _formsAtOpen = Application.OpenForms.Cast(Of Form).ToArray()
                RemoveHandler Application.Idle, AddressOf Popup_Idle
                AddHandler Application.Idle, AddressOf Popup_Idle
            End If
        End Sub

        ''' <summary>A window that opens (from a button of the popup) takes the focus: the popup closes and gives up the
        ''' keyboard. Mono learns of that focus change from a window manager, which Xvfb lacks, so it is told here.</summary>
        Private Sub Popup_Idle(sender As Object, e As EventArgs)
            Dim opened As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso Not _formsAtOpen.Contains(f))
            If opened Is Nothing AndAlso _openPopup.DropDown.Visible Then Return
            RemoveHandler Application.Idle, AddressOf Popup_Idle
            If opened Is Nothing OrElse Not _openPopup.DropDown.Visible Then Return
            Dim focusChanged As MethodInfo = GetType(ToolStripManager).GetMethod("FireAppFocusChanged", BindingFlags.Static Or BindingFlags.NonPublic, Nothing, {GetType(Form)}, Nothing)
            If focusChanged IsNot Nothing Then focusChanged.Invoke(Nothing, {opened}) Else _openPopup.HideDropDown()
        End Sub

        ''' <summary>Puts the control of a popup control container tool into the item's drop-down.</summary>
        Private Sub HostPopupControl(dd As ToolStripDropDownItem)
            Dim instance As PopupControlContainerTool = TryCast(dd.Tag, PopupControlContainerTool)
            Dim root As PopupControlContainerTool = TryCast(instance?.RootTool, PopupControlContainerTool)
            If root Is Nothing Then Return
            Dim c As Control = FindControl(If(root.ControlName, instance.ControlName))
            If c Is Nothing Then Return
            Dim host As ToolStripControlHost = TryCast(If(dd.DropDown.Items.Count > 0, dd.DropDown.Items(0), Nothing), ToolStripControlHost)
            If host Is Nothing OrElse host.Control IsNot c OrElse c.Parent IsNot dd.DropDown Then
                dd.DropDown.Items.Clear()
                ' The drop-down is a window of its own: bound lists in the control need a binding context of it.
                If dd.DropDown.BindingContext Is Nothing Then dd.DropDown.BindingContext = New BindingContext
                ' The control keeps the font it has in the form; in the drop-down it would take the tool's (Mono's menu
                ' font, bold for "Start"), in which a caption beside a picture no longer fits.
                c.Font = c.Font
                If c.Parent IsNot Nothing Then c.Parent.Controls.Remove(c)
                host = New ToolStripControlHost(c) With {.AutoSize = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
                dd.DropDown.Items.Add(host)
            End If
            c.Visible = True
            ' The control fills the drop-down from its corner, not at its place in the form's designer.
            c.Location = Point.Empty
            host.Size = c.Size
        End Sub

        Private Sub Strip_MouseUp(sender As Object, e As MouseEventArgs)
            Dim strip As ToolStrip = DirectCast(sender, ToolStrip)
            If e.Button <> MouseButtons.Right OrElse strip.GetItemAt(e.Location) IsNot Nothing Then Return
            Dim args As New BeforeDisplayCustomizeDialogEventArgs
            RaiseEvent BeforeDisplayCustomizeDialog(Me, args)
            If args.Cancel Then Return
            ' The toolbar list: each listed toolbar with a check mark that shows or hides it.
            Dim menu As New ContextMenuStrip
            For Each bar As UltraToolbar In Toolbars.Where(Function(b) b.ShowInToolbarList)
                Dim b As UltraToolbar = bar
                menu.Items.Add(New ToolStripMenuItem(bar.Text, Nothing, Sub() b.Visible = Not b.Visible) With {.Checked = bar.Visible})
            Next
            If menu.Items.Count > 0 Then menu.Show(strip, e.Location)
        End Sub

#End Region

#Region "Task pane"

        Private Function CreateTaskPane(pane As UltraTaskPaneToolbar) As Control
            Dim panel As New Panel With {.Dock = If(pane.DockedPosition = DockedPosition.Left, DockStyle.Left,
                                                    If(pane.DockedPosition = DockedPosition.Right, DockStyle.Right, DockStyle.Top))}
            pane.Content = New Panel With {.Dock = DockStyle.Fill}
            Dim header As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top}
            pane.Header = New ToolStripDropDownButton
            AddTools(pane.Header.DropDownItems, pane.NonInheritedTools, True, New HashSet(Of String))
            header.Items.Add(pane.Header)
            panel.Controls.Add(pane.Content)
            panel.Controls.Add(header)
            ' The pages' controls leave their places in the form; the selected one shows in the pane.
            For Each instance As ToolBase In pane.NonInheritedTools
                Dim c As Control = TaskPaneControl(instance)
                If c IsNot Nothing AndAlso c.Parent IsNot Nothing Then c.Parent.Controls.Remove(c)
            Next
            If pane.SelectedTaskPaneToolKey Is Nothing Then pane.SelectedTaskPaneToolKey = pane.HomeTaskPaneToolKey
            ShowTaskPane(pane)
            Return panel
        End Function

        Private Function TaskPaneControl(instance As ToolBase) As Control
            Dim root As TaskPaneTool = TryCast(RootOf(instance), TaskPaneTool)
            If root Is Nothing Then Return Nothing
            Return FindControl(If(root.ControlName, TryCast(instance, TaskPaneTool)?.ControlName))
        End Function

        ''' <summary>Shows the control of the pane's selected task-pane tool.</summary>
        Friend Sub ShowTaskPane(pane As UltraTaskPaneToolbar)
            If pane.Content Is Nothing Then Return
            Dim instance As ToolBase = If(pane.NonInheritedTools.Find(pane.SelectedTaskPaneToolKey),
                                          If(pane.NonInheritedTools.Count > 0, pane.NonInheritedTools(0), Nothing))
            If instance Is Nothing Then Return
            Dim c As Control = TaskPaneControl(instance)
            pane.Content.Controls.Clear()
            If c IsNot Nothing Then
                c.Dock = DockStyle.Fill
                c.Visible = True
                pane.Content.Controls.Add(c)
            End If
            Dim sp As SharedProps = instance.RootTool.SharedPropsInternal
            pane.Header.Text = If(sp.Caption, instance.Key)
        End Sub

#End Region

        ''' <summary>The control that a tool names (ControlName): a control of the form, or a popup container's control.</summary>
        Friend Function FindControl(name As String) As Control
            If String.IsNullOrEmpty(name) Then Return Nothing
            Dim found As Control = Nothing
            If _controls.TryGetValue(name, found) AndAlso Not found.IsDisposed Then Return found
            Dim start As Control = If(_container, DockAreas.FirstOrDefault()?.Parent)
            Dim top As Control = start
            Do While top IsNot Nothing AndAlso top.Parent IsNot Nothing
                top = top.Parent
            Loop
            If top IsNot Nothing Then found = top.Controls.Find(name, True).FirstOrDefault()
            Dim level As Control = start
            Do While found Is Nothing AndAlso level IsNot Nothing
                found = MemberControl(level, name)
                level = level.Parent
            Loop
            If found IsNot Nothing Then _controls(name) = found
            Return found
        End Function

        ''' <summary>A control held by a field or property of the given name (a popup container gives its control).</summary>
        Private Shared Function MemberControl(owner As Control, name As String) As Control
            Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase
            Dim value As Object = Nothing
            Dim p As PropertyInfo = owner.GetType().GetProperty(name, flags)
            If p IsNot Nothing AndAlso p.GetIndexParameters().Length = 0 Then
                value = p.GetValue(owner)
            Else
                Dim f As FieldInfo = If(owner.GetType().GetField(name, flags), owner.GetType().GetField("_" & name, flags))
                If f IsNot Nothing Then value = f.GetValue(owner)
            End If
            Dim popup As Infragistics.Win.Misc.UltraPopupControlContainer = TryCast(value, Infragistics.Win.Misc.UltraPopupControlContainer)
            If popup IsNot Nothing Then Return popup.PopupControl
            Return TryCast(value, Control)
        End Function

    End Class

End Namespace
