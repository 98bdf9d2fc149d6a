' Stand-in for Infragistics.Win.UltraWinDock (stubs/Infragistics): UltraDockManager docks each docked area of panes as a
' WindowDockingArea at its side of the host control; every pane shows its control under a caption in a DockableWindow
' (a sliding group shows one pane open, the others as captions). The inner edge of an area resizes it. The layout
' (sides, sizes, open pane, panes per area) is saved and loaded through a stream in a small binary format of its own.
Imports System.IO

Namespace Infragistics.Win.UltraWinDock

    Public Enum ChildPaneStyle
        [Default] = 0
        SlidingGroup = 1
    End Enum

    Public Enum DockedLocation
        Floating = 0
        DockedLeft = 1
        DockedRight = 2
        DockedTop = 3
        DockedBottom = 4
    End Enum

    Public Enum DragWindowStyle
        [Default] = 0
        LayeredWindowWithIndicators = 1
        Office2013 = 2
    End Enum

    ''' <summary>Settings of a pane, an area or the manager's defaults.</summary>
    Public Class PaneSettings
        ''' <summary>
        ''' This stub reads only AllowResize (through CanResize) and CaptionAppearance from these
        ''' settings; the close, dock-side and TabWidth settings are stored but have no effect,
        ''' unlike Infragistics, where they limit closing, docking sides and tab width.
        ''' </summary>
        Public Property AllowClose As DefaultableBoolean
        Public Property AllowDockBottom As DefaultableBoolean
        Public Property AllowDockLeft As DefaultableBoolean
        Public Property AllowDockRight As DefaultableBoolean
        Public Property AllowDockTop As DefaultableBoolean
        Public Property AllowResize As DefaultableBoolean
        Public Property CaptionAppearance As Appearance
        Public Property TabWidth As Integer
    End Class

    Public MustInherit Class DockablePaneBase
        Public Property Key As Guid
        Public Property Size As Size
        Public ReadOnly Property Settings As New PaneSettings
    End Class

    ''' <summary>A pane that shows one control.</summary>
    Public Class DockableControlPane
        Inherits DockablePaneBase

        Friend Area As DockAreaPane
        Friend Window As DockableWindow
        Private _text As String = ""

        ''' <summary>
        ''' Only paneId is kept here; the floating and docked parent ids and indexes are ignored,
        ''' whereas Infragistics uses them to place the pane in its floating and docked groups.
        ''' </summary>
        Public Sub New(paneId As Guid, floatingParentId As Guid, floatingIndex As Integer, dockedParentId As Guid, dockedIndex As Integer)
            Key = paneId
        End Sub

        Public Property Control As Control
        Public Property FlyoutSize As Size
        Public Property OriginalControlBounds As Rectangle
        Public Property ToolTipCaption As String
        Public Property ToolTipTab As String

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                If Window IsNot Nothing Then Window.Caption.Text = value
            End Set
        End Property

        ''' <summary>Shows the pane docked (panes here are never unpinned, so it only makes sure it is shown).</summary>
        Public Sub Pin()
            If Window IsNot Nothing Then Window.Visible = True
            If Area?.View IsNot Nothing Then Area.View.Visible = True
        End Sub
    End Class

    Public Class DockablePanesCollection
        Implements IEnumerable(Of DockablePaneBase)
        Private ReadOnly _owner As DockAreaPane
        Private ReadOnly _list As New List(Of DockablePaneBase)

        Friend Sub New(owner As DockAreaPane)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As DockablePaneBase
            Get
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Sub AddRange(panes As DockablePaneBase())
            For Each p As DockablePaneBase In panes
                Add(p)
            Next
        End Sub

        Friend Sub Add(p As DockablePaneBase)
            Dim cp As DockableControlPane = TryCast(p, DockableControlPane)
            If cp IsNot Nothing Then
                If cp.Area IsNot Nothing Then cp.Area.Panes._list.Remove(cp)
                cp.Area = _owner
            End If
            _list.Add(p)
        End Sub

        Friend Sub Clear()
            _list.Clear()
        End Sub

        Friend Function ControlPanes() As List(Of DockableControlPane)
            Return _list.OfType(Of DockableControlPane)().ToList()
        End Function

        Public Function GetEnumerator() As IEnumerator(Of DockablePaneBase) Implements IEnumerable(Of DockablePaneBase).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>An area at one side of the host (or floating) that holds panes.</summary>
    Public Class DockAreaPane
        Friend View As WindowDockingArea

        Public Sub New(location As DockedLocation, id As Guid)
            DockedLocation = location
            Key = id
            Panes = New DockablePanesCollection(Me)
        End Sub

        Public Property Key As Guid
        Public Property DockedLocation As DockedLocation
        Public Property ChildPaneStyle As ChildPaneStyle
        Public Property DockedBefore As Guid
        Public Property FloatingLocation As Point
        Public ReadOnly Property Panes As DockablePanesCollection
        Public Property SelectedTabIndex As Integer
        Public ReadOnly Property Settings As New PaneSettings
        Public Property Size As Size
    End Class

    Public Class DockAreasCollection
        Implements IEnumerable(Of DockAreaPane)
        Private ReadOnly _list As New List(Of DockAreaPane)

        Default Public ReadOnly Property Item(index As Integer) As DockAreaPane
            Get
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Sub AddRange(areas As DockAreaPane())
            _list.AddRange(areas)
        End Sub

        Friend Sub Add(area As DockAreaPane)
            _list.Add(area)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of DockAreaPane) Implements IEnumerable(Of DockAreaPane).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class UltraDockManager
        Inherits Component
        Implements ISupportInitialize

        Private Const LayoutMark As String = "DRDOCK1"

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        ''' <summary>
        ''' This is never read; the splitter edge is always filled with the ControlDark brush,
        ''' unlike Infragistics, which uses this border style for its splitter bars.
        ''' </summary>
        Public Property BorderStyleSplitterBars As UIElementBorderStyle
        Public Property CompressUnpinnedTabs As Boolean = True
        Public ReadOnly Property DefaultPaneSettings As New PaneSettings
        Public ReadOnly Property DockAreas As New DockAreasCollection
        ''' <summary>
        ''' This is never read; panes in this stub cannot be dragged to another side or floated,
        ''' whereas Infragistics lets the user drag them and shows this kind of drag window.
        ''' </summary>
        Public Property DragWindowStyle As DragWindowStyle
        Private _host As Control
        Private _initializing As Boolean

        ''' <summary>The form or user control the areas dock in.</summary>
        Public Property HostControl As Control
            Get
                Return _host
            End Get
            Set(value As Control)
                _host = value
                If Not _initializing Then Arrange()
            End Set
        End Property
        ''' <summary>
        ''' This is never read, so captions here get no close button, unlike Infragistics, where
        ''' True shows one on the pane captions.
        ''' </summary>
        Public Property ShowCloseButton As Boolean = True
        Public Property SplitterBarWidth As Integer = 5
        Public Property UseOsThemes As DefaultableBoolean

        Public Function PaneFromControl(control As Control) As DockableControlPane
            For Each area As DockAreaPane In DockAreas
                For Each p As DockableControlPane In area.Panes.ControlPanes()
                    If p.Control Is control Then Return p
                Next
            Next
            Return Nothing
        End Function

        ''' <summary>True unless the pane, its area or the defaults forbid resizing.</summary>
        Friend Function CanResize(area As DockAreaPane) As Boolean
            If area.Settings.AllowResize = DefaultableBoolean.False Then Return False
            If area.Settings.AllowResize = DefaultableBoolean.Default AndAlso DefaultPaneSettings.AllowResize = DefaultableBoolean.False Then Return False
            Return True
        End Function

        ''' <summary>Puts every docked area with panes at its side of the host, each pane in its window.</summary>
        Friend Sub Arrange()
            If HostControl Is Nothing Then Return
            HostControl.SuspendLayout()
            For Each area As DockAreaPane In DockAreas
                Dim panes As List(Of DockableControlPane) = area.Panes.ControlPanes()
                ' A floating area is just hidden in this stub, while Infragistics shows it in a
                ' floating window of its own.
                If area.DockedLocation = DockedLocation.Floating OrElse panes.Count = 0 Then
                    If area.View IsNot Nothing Then area.View.Visible = False
                    Continue For
                End If
                If area.View Is Nothing Then
                    For Each p As DockableControlPane In panes
                        Dim win As DockableWindow = If(p.Window, TryCast(p.Control?.Parent, DockableWindow))
                        If TypeOf win?.Parent Is WindowDockingArea Then area.View = DirectCast(win.Parent, WindowDockingArea) : Exit For
                    Next
                End If
                If area.View Is Nothing Then
                    area.View = New WindowDockingArea With {.Owner = Me}
                    HostControl.Controls.Add(area.View)
                    ' Docked just before the filling control, so it sits inside the bars docked earlier.
                    Dim fill As Control = HostControl.Controls.Cast(Of Control)().FirstOrDefault(Function(c) c.Dock = DockStyle.Fill)
                    If fill IsNot Nothing Then HostControl.Controls.SetChildIndex(area.View, HostControl.Controls.GetChildIndex(fill) + 1)
                End If
                Dim view As WindowDockingArea = area.View
                view.Area = area
                view.Visible = True
                Select Case area.DockedLocation
                    Case DockedLocation.DockedLeft : view.Dock = DockStyle.Left : view.Width = area.Size.Width + SplitterBarWidth
                    Case DockedLocation.DockedRight : view.Dock = DockStyle.Right : view.Width = area.Size.Width + SplitterBarWidth
                    Case DockedLocation.DockedTop : view.Dock = DockStyle.Top : view.Height = area.Size.Height + SplitterBarWidth
                    Case Else : view.Dock = DockStyle.Bottom : view.Height = area.Size.Height + SplitterBarWidth
                End Select
                For Each p As DockableControlPane In panes
                    Dim win As DockableWindow = If(p.Window, TryCast(p.Control?.Parent, DockableWindow))
                    If win Is Nothing Then win = New DockableWindow With {.Owner = Me}
                    p.Window = win
                    win.Pane = p
                    If win.Parent IsNot view Then view.Controls.Add(win)
                    If p.Control IsNot Nothing Then
                        If p.Control.Parent IsNot win Then win.Controls.Add(p.Control)
                        p.Control.Dock = DockStyle.Fill
                        p.Control.Visible = True
                    End If
                    win.ShowPane()
                Next
                For Each c As Control In view.Controls
                    If TypeOf c Is DockableWindow AndAlso Not panes.Contains(DirectCast(c, DockableWindow).Pane) Then c.Visible = False
                Next
                view.PerformLayout()
            Next
            HostControl.ResumeLayout(True)
        End Sub

        ''' <summary>Writes the dock layout to the stream.</summary>
        Public Sub SaveAsBinary(stream As Stream)
            Using w As New BinaryWriter(stream, System.Text.Encoding.UTF8, True)
                w.Write(LayoutMark)
                w.Write(DockAreas.Count)
                For Each area As DockAreaPane In DockAreas
                    w.Write(area.Key.ToByteArray())
                    w.Write(CInt(area.DockedLocation))
                    w.Write(area.Size.Width) : w.Write(area.Size.Height)
                    w.Write(area.FloatingLocation.X) : w.Write(area.FloatingLocation.Y)
                    w.Write(area.SelectedTabIndex)
                    Dim panes As List(Of DockableControlPane) = area.Panes.ControlPanes()
                    w.Write(panes.Count)
                    For Each p As DockableControlPane In panes
                        w.Write(p.Key.ToByteArray())
                    Next
                Next
            End Using
        End Sub

        ''' <summary>Reads a dock layout written by SaveAsBinary and shows it; areas and panes are matched by key.</summary>
        Public Sub LoadFromBinary(stream As Stream)
            If stream Is Nothing Then Throw New ArgumentNullException("stream")
            Dim known As New Dictionary(Of Guid, DockableControlPane)
            For Each area As DockAreaPane In DockAreas
                For Each p As DockableControlPane In area.Panes.ControlPanes()
                    known(p.Key) = p
                Next
            Next
            Dim layout As New List(Of KeyValuePair(Of DockAreaPane, List(Of Guid)))
            Using r As New BinaryReader(stream, System.Text.Encoding.UTF8, True)
                ' Only streams written by this stub's SaveAsBinary pass this check; layouts saved
                ' by Infragistics use another format and are rejected here.
                If r.ReadString() <> LayoutMark Then Throw New InvalidDataException("Die Daten enthalten kein Fensterlayout.")
                Dim n As Integer = r.ReadInt32()
                For i As Integer = 1 To n
                    Dim key As New Guid(r.ReadBytes(16))
                    Dim area As DockAreaPane = DockAreas.FirstOrDefault(Function(a) a.Key = key)
                    Dim loc As DockedLocation = CType(r.ReadInt32(), DockedLocation)
                    If area Is Nothing Then
                        area = New DockAreaPane(loc, key)
                        DockAreas.Add(area)
                    End If
                    area.DockedLocation = loc
                    area.Size = New Size(r.ReadInt32(), r.ReadInt32())
                    area.FloatingLocation = New Point(r.ReadInt32(), r.ReadInt32())
                    area.SelectedTabIndex = r.ReadInt32()
                    Dim ids As New List(Of Guid)
                    Dim m As Integer = r.ReadInt32()
                    For j As Integer = 1 To m
                        ids.Add(New Guid(r.ReadBytes(16)))
                    Next
                    layout.Add(New KeyValuePair(Of DockAreaPane, List(Of Guid))(area, ids))
                Next
            End Using
            For Each entry As KeyValuePair(Of DockAreaPane, List(Of Guid)) In layout
                For Each id As Guid In entry.Value
                    If known.ContainsKey(id) Then entry.Key.Panes.Add(known(id))
                Next
            Next
            Arrange()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Arrange()
        End Sub
    End Class

    ''' <summary>The docked area at one side of the host; lays out its pane windows and resizes from its inner edge.</summary>
    Public Class WindowDockingArea
        Inherits Panel

        Friend Area As DockAreaPane
        Private _dragging As Boolean
        Private _dragStart As Point
        Private _startSize As Size

        Public Property Owner As UltraDockManager

        Private ReadOnly Property EdgeWidth As Integer
            Get
                Return If(Owner Is Nothing, 5, Owner.SplitterBarWidth)
            End Get
        End Property

        ''' <summary>The strip on the side that faces the host's content.</summary>
        Private Function EdgeRect() As Rectangle
            If Area Is Nothing Then Return Rectangle.Empty
            Dim r As Rectangle = ClientRectangle, e As Integer = EdgeWidth
            Select Case Area.DockedLocation
                Case DockedLocation.DockedLeft : Return New Rectangle(r.Right - e, 0, e, r.Height)
                Case DockedLocation.DockedRight : Return New Rectangle(0, 0, e, r.Height)
                Case DockedLocation.DockedTop : Return New Rectangle(0, r.Bottom - e, r.Width, e)
                Case DockedLocation.DockedBottom : Return New Rectangle(0, 0, r.Width, e)
            End Select
            Return Rectangle.Empty
        End Function

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If Area Is Nothing Then Return
            Dim r As Rectangle = ClientRectangle, e As Integer = EdgeWidth
            Select Case Area.DockedLocation
                Case DockedLocation.DockedLeft : r.Width -= e
                Case DockedLocation.DockedRight : r.X += e : r.Width -= e
                Case DockedLocation.DockedTop : r.Height -= e
                Case DockedLocation.DockedBottom : r.Y += e : r.Height -= e
            End Select
            Dim wins As List(Of DockableWindow) = Area.Panes.ControlPanes().Where(Function(p) p.Window IsNot Nothing AndAlso p.Window.Parent Is Me AndAlso p.Window.Visible).Select(Function(p) p.Window).ToList()
            If wins.Count = 0 Then Return
            If Area.ChildPaneStyle = ChildPaneStyle.SlidingGroup Then
                Dim open As Integer = Math.Max(0, Math.Min(Area.SelectedTabIndex, wins.Count - 1))
                Dim ch As Integer = wins(0).Caption.Height
                Dim y As Integer = r.Y
                For i As Integer = 0 To wins.Count - 1
                    Dim h As Integer = If(i = open, Math.Max(ch, r.Height - ch * (wins.Count - 1)), ch)
                    wins(i).SetBounds(r.X, y, r.Width, h)
                    y += h
                Next
            ElseIf Area.DockedLocation = DockedLocation.DockedTop OrElse Area.DockedLocation = DockedLocation.DockedBottom Then
                For i As Integer = 0 To wins.Count - 1
                    wins(i).SetBounds(r.X + r.Width * i \ wins.Count, r.Y, r.Width \ wins.Count, r.Height)
                Next
            Else
                For i As Integer = 0 To wins.Count - 1
                    wins(i).SetBounds(r.X, r.Y + r.Height * i \ wins.Count, r.Width, r.Height \ wins.Count)
                Next
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim edge As Rectangle = EdgeRect()
            If Not edge.IsEmpty Then e.Graphics.FillRectangle(SystemBrushes.ControlDark, edge)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If Owner IsNot Nothing AndAlso Area IsNot Nothing AndAlso Owner.CanResize(Area) AndAlso EdgeRect().Contains(e.Location) Then
                _dragging = True
                _dragStart = System.Windows.Forms.Cursor.Position
                _startSize = Size
                Capture = True
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If Area Is Nothing Then Return
            Dim vertical As Boolean = Area.DockedLocation = DockedLocation.DockedTop OrElse Area.DockedLocation = DockedLocation.DockedBottom
            If Not _dragging Then
                Cursor = If(EdgeRect().Contains(e.Location), If(vertical, Cursors.HSplit, Cursors.VSplit), Cursors.Default)
                Return
            End If
            Dim dx As Integer = System.Windows.Forms.Cursor.Position.X - _dragStart.X, dy As Integer = System.Windows.Forms.Cursor.Position.Y - _dragStart.Y
            Dim min As Integer = EdgeWidth + 20
            Select Case Area.DockedLocation
                Case DockedLocation.DockedLeft : Width = Math.Max(min, _startSize.Width + dx)
                Case DockedLocation.DockedRight : Width = Math.Max(min, _startSize.Width - dx)
                Case DockedLocation.DockedTop : Height = Math.Max(min, _startSize.Height + dy)
                Case DockedLocation.DockedBottom : Height = Math.Max(min, _startSize.Height - dy)
            End Select
            Area.Size = If(vertical, New Size(Area.Size.Width, Height - EdgeWidth), New Size(Width - EdgeWidth, Area.Size.Height))
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _dragging = False
            Capture = False
        End Sub
    End Class

    ''' <summary>Shows one pane: its caption above its control.</summary>
    Public Class DockableWindow
        Inherits Panel

        Friend Pane As DockableControlPane
        Friend ReadOnly Caption As New Label With {.Dock = DockStyle.Top, .AutoEllipsis = True, .TextAlign = ContentAlignment.MiddleLeft,
                                                   .BackColor = SystemColors.ActiveCaption, .ForeColor = SystemColors.ActiveCaptionText}
        Private ReadOnly _toolTip As New ToolTip

        Public Sub New()
            Caption.Height = Caption.Font.Height + 6
            Controls.Add(Caption)
            AddHandler Caption.Click, AddressOf Caption_Click
        End Sub

        Public Property Owner As UltraDockManager

        Friend Sub ShowPane()
            Caption.Text = Pane.Text
            Caption.SendToBack()
            If Pane.Settings.CaptionAppearance IsNot Nothing Then ShowAppearance(Pane.Settings.CaptionAppearance, Caption)
            _toolTip.SetToolTip(Caption, Pane.ToolTipCaption)
            Visible = True
        End Sub

        ''' <summary>In a sliding group a click on the caption opens this pane.</summary>
        Private Sub Caption_Click(sender As Object, e As EventArgs)
            Dim area As DockAreaPane = Pane?.Area
            If area Is Nothing OrElse area.ChildPaneStyle <> ChildPaneStyle.SlidingGroup Then Return
            area.SelectedTabIndex = area.Panes.ControlPanes().IndexOf(Pane)
            Parent?.PerformLayout()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _toolTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Holds the tabs of unpinned panes on one side; panes here stay pinned, so it stays empty.</summary>
    Public Class UnpinnedTabArea
        Inherits Panel
        Public Property Owner As UltraDockManager
    End Class

    ''' <summary>The fly-out of an unpinned pane; panes here stay pinned, so it stays hidden.</summary>
    Public Class AutoHideControl
        Inherits Panel
        Public Sub New()
            Visible = False
        End Sub
        Public Property Owner As UltraDockManager
    End Class

End Namespace
