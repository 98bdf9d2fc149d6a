''' <summary>
''' Holds backup settings (directory, time, last backup date and interval) as string-keyed entries
''' in a drabetroHashTableSerializer. The byte-array constructor and ToByte let the settings be
''' rebuilt from and written back to bytes. Each accessor catches exceptions, shows them with
''' msgDRABETRO and returns a fixed fallback instead of passing the exception on.
''' </summary>
Public Class BackupParameterMSSQL
    ''' <summary>
    ''' The only state of the class; every property reads and writes it through its own key ("bdir",
    ''' "btime", "LastBU", "intervall").
    ''' </summary>
    Private HD As drabetroMisc.drabetroHashTableSerializer

    Public Sub New()
        Try
            HD = New drabetroMisc.drabetroHashTableSerializer()

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' If the bytes cannot be turned into a serializer, the message is shown and an empty
    ''' serializer is used, so every property then returns its fallback instead of failing.
    ''' </summary>
    Public Sub New(ByteValue() As Byte)
        Try
            HD = New drabetroMisc.drabetroHashTableSerializer(ByteValue, True)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            HD = New drabetroMisc.drabetroHashTableSerializer()
        End Try
    End Sub

    Public Property BackupDir As String
        Get
            Try
                ' Passes the same empty-string fallback that the catch branch returns.
                Return HD.getStringValue("bdir", "")
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Get
        Set(value As String)
            Try
                HD.setValueString("bdir", value)
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    Public Property BackupTime As String
        Get
            Try
                ' The time is kept as plain text with "16:00" as fallback; nothing here parses it,
                ' so the setter accepts any string.
                Return HD.getStringValue("btime", "16:00")
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return "16:00"
            End Try
        End Get
        Set(value As String)
            Try
                HD.setValueString("btime", value)
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    Public Property LastBackup As Date
        Get
            Try
                ' Date.MinValue is both the read fallback and the error result, so callers use
                ' LastBackupDateExists to tell a stored date apart from a missing one.
                Return HD.getDateValue("LastBU", Date.MinValue)
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Date.MinValue
            End Try
        End Get
        Set(value As Date)
            Try
                HD.setValue("LastBU", value)
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    Public ReadOnly Property LastBackupDateExists As Boolean
        Get
            Try
                Return HD.keyExitsts("LastBU")
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property

    Public Property Intervall As Long
        Get
            Try
                ' Falls back to 1 whether the key is absent or reading fails.
                Return HD.getLongValue("intervall", 1L)
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 1L
            End Try
        End Get
        Set(value As Long)
            Try
                HD.setValue("intervall", value)
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing when serializing fails, so a caller storing the result has to check it; the
    ''' returned bytes are what New(ByteValue) expects to restore these settings.
    ''' </summary>
    Public Function ToByte() As Byte()
        Try
            Return HD.ToByte()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function

End Class
