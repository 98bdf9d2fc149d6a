' Holds one serialized grid layout in a memory stream so it can be restored onto a grid later.
' saveBuffer fills the stream, loadBufferToGrid restores it, SetBuffer installs an outside stream,
' reset drops it, and BufferToByte passes it to BinaryHandler. The isWriting flag is raised while
' saving, and loadBufferToGrid will not load while it is set.
Imports System.IO
Imports DRABETRO.FTPManager

Namespace IGGrid
Public Class GridLayoutBuffer

    Dim m As MemoryStream = Nothing
    Public isWriting As Boolean = False
    Sub saveBuffer(ByVal D As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            Me.isWriting = True
            ' Each save replaces the previous layout, and rewinding lets the next load read from
            ' the start.
            m = New MemoryStream
            D.Save(m)
            m.Position = 0

            Me.isWriting = False
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Layout puffern 1")
        End Try
    End Sub

    Function loadBufferToGrid(ByVal D As Infragistics.Win.UltraWinGrid.UltraGridLayout) As Boolean
        Try

            ' Returns False when nothing is buffered, while isWriting is set, or when loading
            ' fails.
            If Not m Is Nothing Then
                If Me.isWriting = False Then
                    m.Position = 0
                    D.Load(m)
                    loadBufferToGrid = True
                Else
                    loadBufferToGrid = False
                End If
            End If

        Catch ex As Exception
            loadBufferToGrid = False
        End Try
    End Function

    Function SetBuffer(ByVal value As MemoryStream) As Boolean
        Try
            Me.m = value
            SetBuffer = True

        Catch ex As Exception
            SetBuffer = False
        End Try
    End Function

    ''' <summary>
    ''' Reads the caller's stream without touching the buffer and returns False when none is given.
    ''' </summary>
    Function loadExternBufferToGrid(ByVal D As Infragistics.Win.UltraWinGrid.UltraGridLayout, Optional ByVal loadm As MemoryStream = Nothing) As Boolean
        Try

            If Not loadm Is Nothing Then
                loadm.Position = 0
                D.Load(loadm)
                loadExternBufferToGrid = True
            Else
                loadExternBufferToGrid = False
            End If

        Catch ex As Exception
            loadExternBufferToGrid = False
        End Try
    End Function

    Sub reset()
        Try
            m = Nothing
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Layout puffern 3")
        End Try
    End Sub

    ReadOnly Property isEmpty As Boolean
        Get
            Try
                isEmpty = IsNothing(m)
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Layout puffern 4")
                isEmpty = True
            End Try
        End Get
    End Property

    Function BufferToByte() As Byte()
        Try
            Dim ByH As New BinaryHandler

            Return ByH.StreamToByte(m)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Layout puffern 5")
            Return Nothing
        End Try
    End Function
End Class
End Namespace
