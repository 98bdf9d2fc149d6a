Imports DRABETRO.Components
Imports DRABETRO.Components.StringOperating.StringFunctions

''' <summary>The jobs of library 001: encrypted files and value lists.</summary>
Public Class LibraryTests

    ''' <summary>
    ''' Checks two library pieces apart from the program's windows. drabetroCryptoProvider writes
    ''' encrypted bytes to a temp file and reads them back, both from the file path and from the raw
    ''' file bytes; a second key must not give the data back. StringComparer takes a list of values:
    ''' matching is exact by default and ignores case when False is passed.
    ''' </summary>
    Private Shared ReadOnly Key As Byte() = {1, 2, 3, 4, 5, 6, 7, 8}
    Private Shared ReadOnly IV As Byte() = {8, 7, 6, 5, 4, 3, 2, 1}

    <Fact>
    Public Sub EncryptedFileDecryptsToTheSameBytesOnlyWithTheRightKey()
        Dim data As Byte() = Text.Encoding.UTF8.GetBytes("Kassenbuch 1: Anfangsbestand 100,00 €")
        Dim fileName As String = Path.GetTempFileName
        Try
            ' ByteToCyptedFile reports success as a Boolean; the next assert compares only the
            ' first data.Length bytes of the file with the plain data.
            Assert.True(New drabetroCryptoProvider(IV, Key).ByteToCyptedFile(data, fileName))
            Assert.NotEqual(data, File.ReadAllBytes(fileName).Take(data.Length).ToArray)

            Dim fromFile As Byte() = New drabetroCryptoProvider(IV, Key).DecryptFileToByte(fileName)
            Assert.Equal(data, fromFile)
            Dim fromBytes As Byte() = New drabetroCryptoProvider(IV, Key).DecryptByte(File.ReadAllBytes(fileName))
            Assert.Equal(data, fromBytes)

            ' A wrong key shows the library's message; under Mono the reader's second Close in
            ' Finally throws the padding error again.
            Using answerer As New MessageBoxAnswerer
                Dim wrongKey As Byte() = Nothing
                Try
                    ' A CryptographicException leaves wrongKey as Nothing; without the exception,
                    ' the returned bytes are checked below instead.
                    wrongKey = New drabetroCryptoProvider("87654321", "wrongkey").DecryptByte(File.ReadAllBytes(fileName))
                Catch ex As Security.Cryptography.CryptographicException
                End Try
                ' Passes when decryption failed or when its first data.Length bytes differ from
                ' the plain data.
                Assert.False(wrongKey IsNot Nothing AndAlso data.SequenceEqual(wrongKey.Take(data.Length)))
                Assert.NotEmpty(answerer.Messages)
            End Using
        Finally
            File.Delete(fileName)
        End Try
    End Sub

    <Fact>
    Public Sub ValueListComparesOrdinalOrIgnoringCase()
        Assert.True(New StringComparer("Kasse", "StmKasseSK").isInValueList("Kasse"))
        Assert.False(New StringComparer("Kasse", "StmKasseSK").isInValueList("kasse"))
        Assert.True(New StringComparer("Kasse", "StmKasseSK").isInValueList("STMKASSESK", False))
        ' Even ignoring case, a value must equal a whole list entry: 'KS' matches nothing in a
        ' list holding only 'Kasse'.
        Assert.False(New StringComparer("Kasse").isInValueList("KS", False))
        Dim tables As New StringComparer("Kasse", "StmKasseSK")
        Assert.True(tables.isInValueList("stmkassesk", False))
        Assert.True(tables.isInValueList("StmKasseSK"))
    End Sub

End Class
