' Stand-in for Infragistics.Win.Misc (stubs/Infragistics): UltraFlowLayoutManager (lays out the controls of its
' ContainerControl in rows) and UltraGridBagLayoutPanel (lays out its controls in cells by GridBagConstraint).
Imports Infragistics.Win.Layout

Namespace Infragistics.Win.Misc

    ''' <summary>Places the controls of ContainerControl one after another in rows (wrapping when WrapItems),
    ''' aligned as HorizontalAlignment/VerticalAlignment say, with the gaps and margins given.</summary>
    Public Class UltraFlowLayoutManager
        Inherits Component
        Implements ISupportInitialize

        Private WithEvents _container As Control
        Private WithEvents _margins As New Insets
        Private _initializing As Boolean
        Private _inLayout As Boolean
        Private _hAlign As DefaultableFlowLayoutAlignment
        Private _vAlign As DefaultableFlowLayoutAlignment
        Private _hGap As Integer = 5
        Private _vGap As Integer = 5
        Private _wrap As Boolean = True

        Public Sub New()
            _margins.Left = 5 : _margins.Top = 5 : _margins.Right = 5 : _margins.Bottom = 5
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ContainerControl As Control
            Get
                Return _container
            End Get
            Set(value As Control)
                _container = value
                Relayout()
            End Set
        End Property
        Public Property HorizontalAlignment As DefaultableFlowLayoutAlignment
            Get
                Return _hAlign
            End Get
            Set(value As DefaultableFlowLayoutAlignment)
                _hAlign = value : Relayout()
            End Set
        End Property
        Public Property VerticalAlignment As DefaultableFlowLayoutAlignment
            Get
                Return _vAlign
            End Get
            Set(value As DefaultableFlowLayoutAlignment)
                _vAlign = value : Relayout()
            End Set
        End Property
        Public Property HorizontalGap As Integer
            Get
                Return _hGap
            End Get
            Set(value As Integer)
                _hGap = value : Relayout()
            End Set
        End Property
        Public Property VerticalGap As Integer
            Get
                Return _vGap
            End Get
            Set(value As Integer)
                _vGap = value : Relayout()
            End Set
        End Property
        Public Property WrapItems As Boolean
            Get
                Return _wrap
            End Get
            Set(value As Boolean)
                _wrap = value : Relayout()
            End Set
        End Property
        Public ReadOnly Property Margins As Insets
            Get
                Return _margins
            End Get
        End Property

        Private Sub Margins_Changed(sender As Object, e As EventArgs) Handles _margins.Changed
            Relayout()
        End Sub

        Private Sub Container_Layout(sender As Object, e As LayoutEventArgs) Handles _container.Layout
            DoLayout()
        End Sub

        Private Sub Relayout()
            If _container IsNot Nothing AndAlso Not _initializing Then _container.PerformLayout()
        End Sub

        ''' <summary>Moves the visible, undocked controls of the container into rows.</summary>
        Private Sub DoLayout()
            If _initializing OrElse _inLayout OrElse _container Is Nothing Then Return
            _inLayout = True
            Try
                Dim pad As Padding = _container.Padding
                Dim area As Rectangle = _container.ClientRectangle
                area = New Rectangle(area.Left + pad.Left, area.Top + pad.Top, area.Width - pad.Horizontal, area.Height - pad.Vertical)
                area = New Rectangle(area.Left + _margins.Left, area.Top + _margins.Top,
                                     Math.Max(0, area.Width - _margins.Left - _margins.Right), Math.Max(0, area.Height - _margins.Top - _margins.Bottom))
                Dim lines As New List(Of List(Of Control))
                Dim widths As New List(Of Integer), heights As New List(Of Integer)
                Dim line As List(Of Control) = Nothing
                Dim w As Integer = 0, h As Integer = 0
                For Each c As Control In _container.Controls
                    If Not c.Visible OrElse c.Dock <> DockStyle.None Then Continue For
                    If line Is Nothing OrElse (_wrap AndAlso line.Count > 0 AndAlso w + _hGap + c.Width > area.Width) Then
                        If line IsNot Nothing Then widths.Add(w) : heights.Add(h)
                        line = New List(Of Control) : lines.Add(line) : w = 0 : h = 0
                    End If
                    If line.Count > 0 Then w += _hGap
                    line.Add(c) : w += c.Width : h = Math.Max(h, c.Height)
                Next
                If line Is Nothing Then Return
                widths.Add(w) : heights.Add(h)
                Dim total As Integer = heights.Sum() + _vGap * (lines.Count - 1)
                Dim y As Integer = area.Top + Offset(_vAlign, DefaultableFlowLayoutAlignment.Near, area.Height - total)
                For i As Integer = 0 To lines.Count - 1
                    Dim x As Integer = area.Left + Offset(_hAlign, DefaultableFlowLayoutAlignment.Center, area.Width - widths(i))
                    For Each c As Control In lines(i)
                        c.Location = New Point(x, y + (heights(i) - c.Height) \ 2)
                        x += c.Width + _hGap
                    Next
                    y += heights(i) + _vGap
                Next
            Finally
                _inLayout = False
            End Try
        End Sub

        Private Shared Function Offset(align As DefaultableFlowLayoutAlignment, def As DefaultableFlowLayoutAlignment, room As Integer) As Integer
            If align = DefaultableFlowLayoutAlignment.Default Then align = def
            Select Case align
                Case DefaultableFlowLayoutAlignment.Center : Return Math.Max(0, room \ 2)
                Case DefaultableFlowLayoutAlignment.Far : Return Math.Max(0, room)
                Case Else : Return 0
            End Select
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Relayout()
        End Sub
    End Class

    ''' <summary>A panel that lays out its controls in a grid: each control in the cell its GridBagConstraint names,
    ''' sized by its preferred size, filling the cell as the constraint says; the grid is centred in the panel.</summary>
    Public Class UltraGridBagLayoutPanel
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _constraints As New Dictionary(Of Control, GridBagConstraint)
        Private ReadOnly _preferred As New Dictionary(Of Control, Size)
        Private _initializing As Boolean
        Private _relayout As Boolean

        Public Sub SetGridBagConstraint(ctl As Control, constraint As GridBagConstraint)
            _constraints(ctl) = constraint
            If Not _initializing Then PerformLayout()
        End Sub

        Public Sub SetPreferredSize(ctl As Control, size As Size)
            _preferred(ctl) = size
            If Not _initializing Then PerformLayout()
        End Sub

        Private ReadOnly _refused As New Dictionary(Of Control, Size)

        Private Function PreferredOf(c As Control) As Size
            Dim s As Size
            If Not _preferred.TryGetValue(c, s) Then s = If(c.AutoSize, c.PreferredSize, c.Size)
            Dim least As Size
            If _refused.TryGetValue(c, least) Then s = New Size(Math.Max(s.Width, least.Width), Math.Max(s.Height, least.Height))
            Return s
        End Function

        ''' <summary>Column widths and row heights of the grid.</summary>
        Private Sub Measure(ByRef cols As Integer(), ByRef rows As Integer())
            Dim nc As Integer = 0, nr As Integer = 0
            For Each kv In _constraints
                nc = Math.Max(nc, kv.Value.OriginX + 1) : nr = Math.Max(nr, kv.Value.OriginY + 1)
            Next
            cols = New Integer(nc - 1) {} : rows = New Integer(nr - 1) {}
            ' In this stub each control takes only the one cell at OriginX, OriginY. The
            ' Infragistics grid-bag layout also honours SpanX and SpanY, but those are never read
            ' here, so a spanning control never widens its row or column across several cells.
            For Each kv In _constraints
                If Not Controls.Contains(kv.Key) OrElse Not kv.Key.Visible Then Continue For
                Dim s As Size = PreferredOf(kv.Key)
                Dim ins As Insets = kv.Value.Insets
                cols(kv.Value.OriginX) = Math.Max(cols(kv.Value.OriginX), s.Width + ins.Left + ins.Right)
                rows(kv.Value.OriginY) = Math.Max(rows(kv.Value.OriginY), s.Height + ins.Top + ins.Bottom)
            Next
        End Sub

        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Dim cols As Integer() = Nothing, rows As Integer() = Nothing
            Measure(cols, rows)
            Return New Size(cols.Sum() + Padding.Horizontal, rows.Sum() + Padding.Vertical)
        End Function

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If _initializing OrElse _constraints.Count = 0 Then Return
            Dim cols As Integer() = Nothing, rows As Integer() = Nothing
            Measure(cols, rows)
            Dim area As Rectangle = ClientRectangle
            area = New Rectangle(area.Left + Padding.Left, area.Top + Padding.Top, area.Width - Padding.Horizontal, area.Height - Padding.Vertical)
            Dim again As Boolean = False
            ' In this stub, leftover space in the panel only centres the whole grid. The
            ' Infragistics panel instead hands extra space to columns and rows by the WeightX and
            ' WeightY of their constraints.
            Dim x0 As Integer = area.Left + Math.Max(0, (area.Width - cols.Sum()) \ 2)
            Dim y0 As Integer = area.Top + Math.Max(0, (area.Height - rows.Sum()) \ 2)
            For Each kv In _constraints
                If Not Controls.Contains(kv.Key) Then Continue For
                Dim gc As GridBagConstraint = kv.Value, ins As Insets = kv.Value.Insets
                Dim cell As New Rectangle(x0 + cols.Take(gc.OriginX).Sum() + ins.Left, y0 + rows.Take(gc.OriginY).Sum() + ins.Top,
                                          cols(gc.OriginX) - ins.Left - ins.Right, rows(gc.OriginY) - ins.Top - ins.Bottom)
                Dim s As Size = PreferredOf(kv.Key)
                Dim fillH As Boolean = gc.Fill = FillType.Both OrElse gc.Fill = FillType.Horizontal
                Dim fillV As Boolean = gc.Fill = FillType.Both OrElse gc.Fill = FillType.Vertical
                Dim w As Integer = If(fillH, cell.Width, Math.Min(s.Width, cell.Width))
                Dim h As Integer = If(fillV, cell.Height, Math.Min(s.Height, cell.Height))
                ' In this stub, a control smaller than its cell is always centred in it, because
                ' the constraint's Anchor is never read. The library uses Anchor to place such a
                ' control at an edge or corner of its cell.
                kv.Key.Bounds = New Rectangle(cell.Left + (cell.Width - w) \ 2, cell.Top + (cell.Height - h) \ 2, w, h)
                ' A control that keeps a larger size than it was given gets a cell for that size next time.
                If kv.Key.Width > w OrElse kv.Key.Height > h Then _refused(kv.Key) = kv.Key.Size : again = True
            Next
            If again AndAlso Not _relayout Then
                _relayout = True
                Try
                    PerformLayout()
                    If AutoSize AndAlso Parent IsNot Nothing Then Parent.PerformLayout()
                Finally
                    _relayout = False
                End Try
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            PerformLayout()
        End Sub
    End Class

End Namespace
