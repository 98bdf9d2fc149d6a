''' <summary>
''' Derives the edition, its display name and module switches from a Boolean flag array. A Nothing
''' array means the test version. Otherwise index 0 chooses MultiConnect or SinglePlace, index 1
''' holds the DATEV flag and index 2 the server connection flag. Most getters catch errors, show
''' them through msgDRABETRO and return a fallback value.
''' </summary>
Public Class dranoVoModule

#Region "F I E L D S"
    ''' <summary>
    ''' Flag array where each index is a separate switch. Indexes past its end read as False in
    ''' DATEV, ServerConnection and GetModulValue.
    ''' </summary>
    Dim B() As Boolean
#End Region

#Region "N E S T E D   C L A S S E S"
    Public Enum TypeDranoVo
        MultiConnect
        SinglePlace
        TestVersion
    End Enum
#End Region
    Public Sub New()
        Try
            B = Nothing

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Sub New(ByVal value() As Boolean)
        Try
            ' Keeps the reference as passed, so passing Nothing gives the same state as the
            ' parameterless constructor.
            B = value

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#Region "P U B L I C   P R O P E R T I E S"
    Public ReadOnly Property ApplicationType() As TypeDranoVo
        Get
            ' On an empty but non-Nothing array, B(0) throws; the catch reports the error and
            ' falls back to TestVersion.
            Try
                'Entscheidende Version suchen
                If IsNothing(B) Then
                    'Testversion
                    Return TypeDranoVo.TestVersion
                Else
                    'Erster Wert True ist MultiConnect
                    If B(0) Then
                        Return TypeDranoVo.MultiConnect
                    Else
                        Return TypeDranoVo.SinglePlace
                    End If
                End If

            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return TypeDranoVo.TestVersion
            End Try

        End Get
    End Property
    Public ReadOnly Property VersionName As String
        Get
            Try
                ' ApplicationType is evaluated again for each comparison, so an empty array shows
                ' its error message several times before "Testversion" is returned.
                If ApplicationType = TypeDranoVo.MultiConnect Then Return "Business Edition"
                If ApplicationType = TypeDranoVo.SinglePlace Then Return "Single Edition"
                If ApplicationType = TypeDranoVo.TestVersion Then Return "Testversion"

                Return ApplicationType.ToString
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Gibt an ob DATEV Module markiert sind
    ''' </summary>
    Public ReadOnly Property DATEV() As Boolean
        Get
            Try
                ' The test version always enables DATEV, and returning here also avoids reading
                ' B.Length when B is Nothing. Example: {False, True} gives SinglePlace, and length
                ' 2 > 1 returns True.
                If ApplicationType = TypeDranoVo.TestVersion Then Return True

                If B.Length > 1 Then
                    Return B(1)
                Else
                    Return False
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try

        End Get
    End Property

    Public ReadOnly Property ServerConnection() As Boolean
        Get
            Try
                ' The test version reports no server connection. Example: {True} has length 1,
                ' which is not > 2, so the result is False.
                If IsNothing(B) Then Return False
                If B.Length > 2 Then
                    Return B(2)
                Else
                    Return False
                End If
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try

        End Get
    End Property
    Private Function GetModulValue(ByVal index As Integer) As Boolean
        Try
            ' If B is Nothing, reading its length throws, and the catch returns False. A negative
            ' index passes the length test, but B(index) then throws and is caught the same way.
            If B.Length > index Then
                Return B(index)
            Else
                Return False
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function
    Public ReadOnly Property IsTestVersion() As Boolean
        Get
            Try
                ' Checks only for Nothing, so an empty array counts as not a test version here,
                ' even though ApplicationType falls back to TestVersion for it.
                Return IsNothing(B)

            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return True
            End Try
        End Get
    End Property
    Public ReadOnly Property EditionComputerBILD() As Boolean
        Get
            ' Constant False, whatever the flags hold.
            Return False
        End Get
    End Property
    Public ReadOnly Property EditionZalneTia() As Boolean
        Get
            Return False
        End Get
    End Property

#End Region

End Class
