' Holds a time of day as separate integer hour, minute and second values, set from integers or
' from fixed-position text such as "HH:MM" or "HH:MM:SS". It returns the time as zero-padded text
' or compares it with another time. Each member catches its own exceptions, shows the message
' through msgDRABETRO and carries on, so a failed parse leaves the fields at their earlier values
' (zero when constructing).
Namespace drabetroMisc
Public Class clsDayTime
    Private H, M, S As Integer
#Region "Constructors"
    Public Sub New(ByVal atHour As Integer, ByVal atMinute As Integer, Optional ByVal atSecond As Integer = 0)
        Try
            H = atHour
            M = atMinute
            S = atSecond
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "Uhrzeit")
        End Try
    End Sub
    Public Sub New(ByVal DayTime As String)
        Try
            ' Positions are fixed: characters 0–1 are the hour and 3–4 the minute, and the
            ' separators at 2 and 5 are not checked; the text parts are converted to Integer
            ' implicitly, e.g. "07:45:30" gives 7, 45 and 30.
            H = DayTime.Substring(0, 2)
            M = DayTime.Substring(3, 2)
            If DayTime.Length > 5 Then
                ' Everything from index 6 onward becomes the second, so "07:45:3" gives 3.
                S = DayTime.Substring(6)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "Uhrzeit")
        End Try
    End Sub
#End Region
#Region "Properties"
    ''' <summary>
    ''' Zeit in Minuten
    ''' </summary>
    Public Property TimeAtMinuteString() As String
        Get
            Try
                ' "00" pads each part to at least two digits, e.g. 7 and 5 give "07:05"; values
                ' are not range-checked.
                Return Format(H, "00") & ":" & Format(M, "00")
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Uhrzeit")
                Return "00:00"
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                ' Only hour and minute change; the second keeps its value.
                H = Value.Substring(0, 2)
                M = Value.Substring(3, 2)
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Uhrzeit")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Zeit in Sekunden
    ''' </summary>
    Public Property TimeAtSecondeString() As String
        Get
            Try
                Return Format(H, "00") & ":" & Format(M, "00") & ":" & Format(S, "00")
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Uhrzeit")
                Return "00:00:00"
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                H = Value.Substring(0, 2)
                M = Value.Substring(3, 2)
                ' Hour and minute are assigned before the second is read, so "08:15" still updates
                ' them while the second stays unchanged.
                S = Value.Substring(6)
            Catch ex As Exception
                msgDRABETRO(ex.Message, , "Uhrzeit")
            End Try
        End Set
    End Property
#End Region
#Region "Functions"
    ''' <summary>
    ''' ist Zeit vor atTime
    ''' </summary>
    ''' <param name="atHour">Vergleichsstunde</param>
    ''' <param name="atMinute">Vergleichsminute</param>
    Public Function IsBefore(ByVal atHour As Integer, ByVal atMinute As Integer) As Boolean
        Try
            ' The hour decides first and the minute only breaks a tie; seconds are ignored and
            ' equal times give False, e.g. 09:30 against 9, 45 gives True.
            If H < atHour Then
                Return True
            ElseIf H = atHour Then
                Return M < atMinute
            Else : Return False
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "Uhrzeit (Vergleich)")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' ist Zeit vor atTime
    ''' </summary>
    ''' <param name="atHour">Vergleichsstunde</param>
    ''' <param name="atMinute">Vergleichsminute</param>
    ''' <param name="atSecond">Vergleichssekunde</param>
    Public Function IsBefore(ByVal atHour As Integer, ByVal atMinute As Integer, ByVal atSecond As Integer) As Boolean
        Try
            If H < atHour Then
                Return True
            ElseIf H = atHour Then
                If M < atMinute Then
                    Return True
                ElseIf M = atMinute Then
                    ' Seconds decide only when hour and minute match, e.g. 10:00:15 against 10, 0,
                    ' 20 gives True.
                    Return S < atSecond
                Else
                    Return False
                End If
            Else : Return False
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, , "Uhrzeit (Vergleich)")
            Return False
        End Try
    End Function
#End Region

End Class
End Namespace
