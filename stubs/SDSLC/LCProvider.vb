' Stand-in for the licence library SDSLC (stubs/SDSLC): the licence provider that the program asks in
' STG.Main, StartOperations.checkAppLC and the activation dialog garroBex. It never reports a valid licence:
' GetCompareResult refuses whatever it gets, so the program's own trial rule (StartOperations.CheckRows) decides.
Imports System.IO
Imports System.Text

Namespace SDSLC

    ''' <summary>The applications a licence can be made out for (garroBex gets 3 for Kasse, 6 for ZalneTia).</summary>
    Public Enum TypDrabetroApplication
        Kasse = 3
        ZalneTia = 6
    End Enum

    ''' <summary>A version as its numbers, e.g. 1.2.3.4 as {1, 2, 3, 4}.</summary>
    Public Class drabetroIntArray
        Public Property Value As Integer()
    End Class

    Public NotInheritable Class LCProvider

        ''' <summary>Answer of a licence check. The stand-in's answer is always "not valid".</summary>
        Public Class drabetroLcResponseArgs
            Public Property IsValid As Boolean
            ''' <summary>Licensed features: 0 MultiConnect, 1 DATEV export, 2 server connection.</summary>
            Public Property Details As Boolean() = New Boolean(2) {}
            Public Property UnLimited As Boolean
            Public Property EndDate As Date
            Public Property RunDays As Integer
        End Class

        ''' <summary>Customer address read back from stored customer data.</summary>
        Public Class drabetroReadCustomerArgs
            Public Property keyCompany As Boolean
            Public Property SecondName As String = ""
            Public Property FirstName As String = ""
            Public Property Street As String = ""
            Public Property PLZ As String = ""
            Public Property Town As String = ""
            Public Property Phone As String = ""
            Public Property Mail As String = ""
        End Class

        Private Shared _Application As TypDrabetroApplication = TypDrabetroApplication.Kasse
        Private Shared _Mode As Integer

        Private Sub New()
        End Sub

        ''' <summary>Remembers for which application (and mode) the program asks.</summary>
        Public Shared Sub InitializeLC(ByVal Application As TypDrabetroApplication, ByVal Mode As Integer)
            _Application = Application
            _Mode = Mode
        End Sub

        ''' <summary>Turns "1.2.3.4" into {1, 2, 3, 4}; a part that is not a number counts as 0.</summary>
        Public Shared Function VersionToInt(ByVal Version As String) As Integer()
            If String.IsNullOrEmpty(Version) Then Return New Integer() {}
            Return Version.Split("."c).Select(Function(p)
                                                  Dim n As Integer
                                                  Integer.TryParse(p.Trim, n)
                                                  Return n
                                              End Function).ToArray()
        End Function

        ''' <summary>
        ''' Compares licence data with the running version. There is no licence server here, so the answer is
        ''' always "not valid": no bytes, key, setting, date or application lets it pass.
        ''' </summary>
        Public Shared Function GetCompareResult(ByVal LcData As Byte(), ByVal Version As drabetroIntArray) As drabetroLcResponseArgs
            Return New drabetroLcResponseArgs With {.IsValid = False, .UnLimited = False, .EndDate = Date.MinValue, .RunDays = 0}
        End Function

        ''' <summary>
        ''' Reads customer data in the stand-in's own format: UTF-8 text, one field a line as Name=Value, with the
        ''' names keyCompany (True/False), SecondName, FirstName, Street, PLZ, Town, Phone, Mail; line breaks inside
        ''' a value are written as \n and a backslash as \\. Unknown lines are skipped; when the data cannot be read
        ''' all fields stay empty.
        ''' </summary>
        Public Shared Function ReadCustomer(ByVal Data As Byte()) As drabetroReadCustomerArgs
            Dim c As New drabetroReadCustomerArgs
            If Data Is Nothing OrElse Data.Length = 0 Then Return c
            Try
                Using r As New StringReader(New UTF8Encoding(False, True).GetString(Data))
                    Dim line As String = r.ReadLine()
                    Do While line IsNot Nothing
                        Dim i As Integer = line.IndexOf("="c)
                        If i > 0 Then
                            Dim v As String = Unescape(line.Substring(i + 1))
                            Select Case line.Substring(0, i).Trim
                                Case "keyCompany" : c.keyCompany = String.Equals(v.Trim, "True", StringComparison.OrdinalIgnoreCase)
                                Case "SecondName" : c.SecondName = v
                                Case "FirstName" : c.FirstName = v
                                Case "Street" : c.Street = v
                                Case "PLZ" : c.PLZ = v
                                Case "Town" : c.Town = v
                                Case "Phone" : c.Phone = v
                                Case "Mail" : c.Mail = v
                            End Select
                        End If
                        line = r.ReadLine()
                    Loop
                End Using
            Catch ex As Exception
                Return New drabetroReadCustomerArgs
            End Try
            Return c
        End Function

        Private Shared Function Unescape(ByVal s As String) As String
            Dim sb As New StringBuilder
            Dim i As Integer = 0
            Do While i < s.Length
                If s(i) = "\"c AndAlso i + 1 < s.Length Then
                    i += 1
                    sb.Append(If(s(i) = "n"c, vbLf, s(i).ToString))
                Else
                    sb.Append(s(i))
                End If
                i += 1
            Loop
            Return sb.ToString
        End Function
    End Class

End Namespace
