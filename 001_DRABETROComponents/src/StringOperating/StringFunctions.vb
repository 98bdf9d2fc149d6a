Option Explicit On
Option Strict On

Imports System.Security.Cryptography

Namespace StringOperating
Public Module StringFunctions
    ''' <summary>
    ''' Holds a fixed list of strings captured at construction and answers membership queries
    ''' against it.
    ''' </summary>
    Public Class StringComparer
        Private sarr As New ObjectModel.Collection(Of String)
        ''' <summary>
        ''' Values are kept in the order given, including duplicates, which do not change any lookup
        ''' result.
        ''' </summary>
        Public Sub New(ByVal ParamArray values As String())
            Try
                Dim tmpstr As String
                For Each tmpstr In values
                    sarr.Add(tmpstr)
                Next
            Catch ex As Exception
                MsgBox(ex.Message, vbOKOnly, "DRABETRO String Compare")
            End Try
        End Sub

        ''' <summary>
        ''' By default the comparison is exact; with CompareOrdinal False both sides are lowercased,
        ''' so for a list holding "Abc" the input "aBC" gives True, but False under the default. On
        ''' an exception it shows a message and the function returns False.
        ''' </summary>
        Public Function isInValueList(ByVal StringVal As String, Optional ByVal CompareOrdinal As Boolean = True) As Boolean
            Try
                If CompareOrdinal = False Then
                    Dim i As Integer
                    Dim lowarr As New ObjectModel.Collection(Of String)
                    For i = 0 To sarr.Count - 1
                        lowarr.Add(sarr(i).ToLower)
                    Next
                    Return lowarr.Contains(StringVal.ToLower)
                Else
                    Return sarr.Contains(StringVal)
                End If

            Catch ex As Exception
                MsgBox(ex.Message, vbOKOnly, "DRABETRO String Compare")
            End Try
        End Function

    End Class

End Module
End Namespace
