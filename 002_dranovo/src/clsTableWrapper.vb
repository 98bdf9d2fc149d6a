''' <summary>
''' Keeps one DataTable and hands out new DataViews over it, each optionally with a row filter, sort
''' order and edit/delete permissions. Save only raises SaveClicked, so saving is left to whatever
''' subscribes. Every member catches exceptions, passes the message to msgDRABETRO, and returns
''' Nothing where a value is expected.
''' </summary>
Public Class clsTableWrapper
    Private T As DataTable
    Public Sub New(ByVal e As DataTable)
        Try
            T = e
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    Public Property Table() As DataTable
        Get
            Try
                Return T
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return Nothing
            End Try
        End Get
        Set(ByVal Value As DataTable)
            Try
                T = Value
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property
    Public Function ToView() As DataView
        Try
            ' Each call builds a new view, so views returned earlier keep their own settings while
            ' sharing T's rows.
            Return New DataView(T)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' An invalid filter or sort expression throws; its message goes to msgDRABETRO and Nothing is
    ''' returned, so callers must check for Nothing.
    ''' </summary>
    Public Function ToView(ByVal Filter As String, ByVal Sorting As String) As DataView
        Try
            Dim TempView = New DataView(T)
            TempView.RowFilter = Filter
            TempView.Sort = Sorting
            Return TempView
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Only edit and delete are set; AllowNew keeps the DataView default.
    ''' </summary>
    Public Function ToView(ByVal CanDelete As Boolean, ByVal CanEdit As Boolean) As DataView
        Try
            Dim TempView = New DataView(T)
            TempView.AllowDelete = CanDelete
            TempView.AllowEdit = CanEdit
            Return TempView
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return Nothing
        End Try
    End Function
    Public Function ToView(ByVal CanDelete As Boolean, ByVal CanEdit As Boolean, ByVal Filter As String, ByVal Sorting As String) As DataView
        Try
            Dim TempView = New DataView(T)
            ' If Filter or Sorting is invalid, the permission lines below never run and Nothing is
            ' returned.
            TempView.RowFilter = Filter
            TempView.Sort = Sorting
            TempView.AllowDelete = CanDelete
            TempView.AllowEdit = CanEdit
            Return TempView
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return Nothing
        End Try
    End Function
    Public Sub Save()
        Try
            ' Handlers run synchronously inside this Try, so their exceptions are reported through
            ' msgDRABETRO; with no subscriber nothing happens.
            RaiseEvent SaveClicked(Me, New System.EventArgs)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    Public Event SaveClicked(ByVal sender As Object, ByVal e As System.EventArgs)
End Class
