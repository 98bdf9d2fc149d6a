' Captures the active data row of an UltraGrid when the object is built, so later code can ask
' whether there is a row to edit and reach it through EditRow. Each constructor that takes a grid
' accepts the active row only if it is a data row, optionally also in a given band. Otherwise
' EditRow stays Nothing and canEdit stays False. IsEmpy and both checkRow overloads only read that
' flag, so they reflect the grid at construction time, not later changes of selection.
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports dranovo.CFG

Namespace IGGrid
Public Class GridActiveEditRow
    ''' <summary>
    ''' Überprüft ob Grid ein Editable Row enthält
    ''' </summary>
    Private canEdit As Boolean = False
    Public EditRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing
    Public Sub New()

    End Sub
    Public Sub New(ByVal G As Infragistics.Win.UltraWinGrid.UltraGrid)
        Try
            If Not IsNothing(G.ActiveRow) Then
                If G.ActiveRow.IsDataRow Then
                    EditRow = G.ActiveRow
                    canEdit = True
                End If
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    Public Sub New(ByVal G As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal BandKey As String)
        Try
            If Not IsNothing(G.ActiveRow) Then
                ' Rows of any other band are rejected even when they are data rows, leaving the
                ' object empty.
                If G.ActiveRow.IsDataRow And G.ActiveRow.Band.Key = BandKey Then
                    EditRow = G.ActiveRow
                    canEdit = True
                End If
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub
    Public Sub New(ByVal G As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal BandIndex As Integer)
        Try
            If Not IsNothing(G.ActiveRow) Then
                If G.ActiveRow.IsDataRow And G.ActiveRow.Band.Index = BandIndex Then
                    EditRow = G.ActiveRow
                    canEdit = True
                End If
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub
    ''' <summary> Gibt zurück ob eine Row zum Editieren gefunden wurde </summary>
    Public ReadOnly Property IsEmpy As Boolean
        Get
            Try
                Return Not canEdit
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return True
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Returns the captured flag; when no row was captured and showMessage is True, it shows a
    ''' fixed prompt asking the user to select a row, so callers can simply exit when it returns
    ''' False.
    ''' </summary>
    Public Function checkRow(Optional ByVal showMessage As Boolean = True) As Boolean
        Try
            If canEdit Then
                Return True
            Else
                If showMessage Then msgDRABETRO("Bitte markieren Sie eine Zeile.", MsgBoxStyle.Exclamation)
                Return False
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same check, but when empty it always shows the caller's own text instead of the fixed
    ''' prompt.
    ''' </summary>
    Public Function checkRow(ByVal EmptyMessage As String) As Boolean
        Try
            If canEdit Then
                Return True
            Else
                msgDRABETRO(EmptyMessage, MsgBoxStyle.Exclamation)
                Return False
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return False
        End Try
    End Function
End Class
End Namespace
