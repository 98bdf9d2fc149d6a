Option Explicit On
Option Strict On

Imports System.Text
Imports System.Security.Cryptography
Imports System.IO

''' <summary>
''' Wraps one DES instance whose Key and IV are shared by every method, so data only round-trips
''' when encryption and decryption use the same key and IV.
''' </summary>
Public Class drabetroCryptoProvider

    Public DES As New DESCryptoServiceProvider

#Region "Constructoren"

    ''' <summary>
    ''' Leaves DES with the key and IV the provider generates for itself, which can be read from DES
    ''' if the data must be decrypted elsewhere.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' DES needs an 8-byte key and an 8-byte IV; any other length throws, which is shown in a
    ''' message box and then rethrown to the caller.
    ''' </summary>
    Public Sub New(ByVal MyIV() As Byte, ByVal MyKey() As Byte)
        Try
            With DES
                .Key = MyKey
                .IV = MyIV
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each character becomes one ASCII byte, so both strings need exactly eight characters;
    ''' characters outside ASCII are encoded as '?'.
    ''' </summary>
    Public Sub New(ByVal MyIV As String, ByVal MyKey As String)
        Try
            With DES
                .Key = ASCIIEncoding.ASCII.GetBytes(MyKey)
                .IV = ASCIIEncoding.ASCII.GetBytes(MyIV)
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
            Throw
        End Try
    End Sub

#End Region

#Region "Methods"

    Public Sub setKeyFromString(ByVal MyKey As String)
        Try
            DES.Key = ASCIIEncoding.ASCII.GetBytes(MyKey)
        Catch ex As Exception
            MsgBox(ex.Message)
            Throw
        End Try
    End Sub

    Public Sub setIVFromString(ByVal MyIV As String)
        Try
            DES.IV = ASCIIEncoding.ASCII.GetBytes(MyIV)
        Catch ex As Exception
            MsgBox(ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes Value as raw bytes with no length prefix; closing the writer closes the CryptoStream,
    ''' which flushes the final padded block and closes the file. Returns False after showing any
    ''' error.
    ''' </summary>
    Public Function ByteToCyptedFile(ByVal Value() As Byte, ByVal ToFileName As String) As Boolean
        Dim br As BinaryWriter = Nothing

        Try
            Dim fs As FileStream = File.Open(ToFileName, FileMode.Create)
            Dim cs As New CryptoStream(fs, DES.CreateEncryptor, CryptoStreamMode.Write)
            Dim x As New StreamWriter(cs)
            br = New BinaryWriter(cs)
            br.Write(Value)

            br.Close()
            br = Nothing

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            If Not IsNothing(br) Then
                br.Close()
                br = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' Ciphertext is padded to whole 8-byte blocks, so the file length is an upper bound: a 10-byte
    ''' payload makes a 16-byte file, and ReadBytes(16) returns the 10 decrypted bytes. Returns
    ''' Nothing on failure, such as a wrong key.
    ''' </summary>
    Public Function DecryptFileToByte(ByVal FromFileName As String) As Byte()
        Dim br As BinaryReader = Nothing

        Try
            Dim fs As New FileStream(FromFileName, FileMode.Open)
            Dim cs As New CryptoStream(fs, DES.CreateDecryptor, CryptoStreamMode.Read)
            br = New BinaryReader(cs)
            Dim b() As Byte = br.ReadBytes(CInt(fs.Length))

            br.Close()
            br = Nothing

            Return b
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        Finally
            If Not IsNothing(br) Then
                br.Close()
                br = Nothing
            End If
        End Try
    End Function

    Public Function DecryptByte(ByVal FromValue() As Byte) As Byte()
        Dim br As BinaryReader = Nothing

        Try
            Dim x As New MemoryStream
            With x
                .Position = 0
                .Write(FromValue, 0, FromValue.Length)
                ' Position is reset after writing so the CryptoStream reads the ciphertext from
                ' its start.
                .Position = 0
            End With
            Dim cs As New CryptoStream(x, DES.CreateDecryptor, CryptoStreamMode.Read)
            br = New BinaryReader(cs)
            Dim b() As Byte = br.ReadBytes(CInt(x.Length))

            br.Close()
            br = Nothing

            Return b
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        Finally
            If Not IsNothing(br) Then
                br.Close()
                br = Nothing
            End If
        End Try
    End Function


#End Region

End Class
