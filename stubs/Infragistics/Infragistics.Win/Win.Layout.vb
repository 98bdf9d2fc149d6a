' Stand-in for Infragistics.Win.Layout (stubs/Infragistics): the flow alignment, fill type and grid-bag constraint
' that UltraFlowLayoutManager and UltraGridBagLayoutPanel lay out by, and the Insets helper for margins.
Namespace Infragistics.Win.Layout

    Public Enum DefaultableFlowLayoutAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum FillType
        None = 0
        Horizontal = 1
        Vertical = 2
        Both = 3
    End Enum

    ''' <summary>Spacing on the four sides (margins, paddings, insets).</summary>
    Public Class Insets
        Private _left, _top, _right, _bottom As Integer
        Public Event Changed As EventHandler

        Private Sub SetSide(ByRef side As Integer, value As Integer)
            If side = value Then Return
            side = value
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Left As Integer
            Get
                Return _left
            End Get
            Set(value As Integer)
                SetSide(_left, value)
            End Set
        End Property
        Public Property Top As Integer
            Get
                Return _top
            End Get
            Set(value As Integer)
                SetSide(_top, value)
            End Set
        End Property
        Public Property Right As Integer
            Get
                Return _right
            End Get
            Set(value As Integer)
                SetSide(_right, value)
            End Set
        End Property
        Public Property Bottom As Integer
            Get
                Return _bottom
            End Get
            Set(value As Integer)
                SetSide(_bottom, value)
            End Set
        End Property

        Friend Function ToPadding() As Padding
            Return New Padding(_left, _top, _right, _bottom)
        End Function
    End Class

    ''' <summary>Where a control sits in a grid-bag layout: its cell, how it fills it and the space around it.</summary>
    Public Class GridBagConstraint
        Public Property OriginX As Integer
        Public Property OriginY As Integer
        Public Property Fill As FillType
        Public ReadOnly Property Insets As New Insets
    End Class

End Namespace
