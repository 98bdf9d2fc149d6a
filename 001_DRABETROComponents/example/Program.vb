Imports System
Imports System.IO
Imports System.Text
Imports DRABETRO.Components

' Example for library 001: encrypts a text into a file, decrypts it again, and checks a value
' against a value list.
Module Program
    Sub Main(args As String())
        Dim text As String = If(args.Length > 0, args(0), "Kassenbuch 1")
        Dim fileName As String = Path.Combine(Path.GetTempPath, "drabetro-example.bin")
        Dim crypto As New drabetroCryptoProvider("12345678", "drabetro")

        crypto.ByteToCyptedFile(Encoding.UTF8.GetBytes(text), fileName)
        Dim back As String = Encoding.UTF8.GetString(crypto.DecryptFileToByte(fileName)).TrimEnd(ChrW(0))
        Console.WriteLine("encrypted into " & fileName & ", decrypted: " & back)

        Dim tables As New StringOperating.StringFunctions.StringComparer("Kasse", "StmKasseSK", "KS")
        Console.WriteLine("""kasse"" in (Kasse, StmKasseSK, KS), ignoring case: " & tables.isInValueList("kasse", False))
        File.Delete(fileName)
    End Sub
End Module
