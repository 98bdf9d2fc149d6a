' Stand-in for JRO (stubs/JRO), the COM "Jet and Replication Objects" engine: JetEngine.CompactDatabase
' takes the Data Source file of each Jet/ACE connection string and writes the compacted copy, which here
' means copying the source file to the destination file.
Imports System.Data.Common

Namespace JRO

    Public Class JetEngine

        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim source As String = DataSourceOf(SourceConnection)
            Dim destination As String = DataSourceOf(Destconnection)
            If IO.File.Exists(destination) Then Throw New IO.IOException("Die Datei " & destination & " existiert bereits.")
            IO.File.Copy(source, destination)
        End Sub

        Private Shared Function DataSourceOf(ByVal Connection As String) As String
            Dim b As New DbConnectionStringBuilder
            b.ConnectionString = Connection
            Dim v As Object = Nothing
            If Not b.TryGetValue("Data Source", v) OrElse String.IsNullOrEmpty(CStr(v)) Then
                Throw New ArgumentException("Die Verbindungszeichenfolge nennt keine Data Source.")
            End If
            Return CStr(v)
        End Function
    End Class

End Namespace
