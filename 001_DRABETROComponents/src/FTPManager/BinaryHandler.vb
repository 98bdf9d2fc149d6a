Option Explicit On
Option Strict On

Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Namespace Global.DRABETRO.FTPManager
''' <summary>
''' Wandelt Objekte in Bytes und zurück (BinaryFormatter), liest und schreibt Dateien und Streams.
''' </summary>
Public Class BinaryHandler

    ''' <summary>
    ''' Serialisiert ein Objekt (z.B. DataTable, Color()) zu Bytes; Nothing bei Fehler.
    ''' </summary>
    Public Function BinaryObjectToByte(ByVal Value As Object) As Byte()
        Try
            Using ms As New MemoryStream
                Dim bf As New BinaryFormatter
                bf.Serialize(ms, Value)
                Return ms.ToArray
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "DRABETRO Objekt speichern")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Stellt ein Objekt aus Bytes wieder her. Bytes, die sich nicht lesen lassen (leer, beschädigt,
    ''' fremdes Format), ergeben ohne Meldung Nothing: der Aufrufer entscheidet, was dann geschieht.
    ''' </summary>
    Public Function BinaryObjectFromByte(ByVal Value As Byte()) As Object
        Try
            If Value Is Nothing OrElse Value.Length = 0 Then Return Nothing
            Using ms As New MemoryStream(Value)
                Dim bf As New BinaryFormatter
                Return bf.Deserialize(ms)
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Liest eine ganze Datei; Nothing wenn sie fehlt oder nicht lesbar ist.
    ''' </summary>
    Public Function BinaryFileToByte(ByVal FileName As String) As Byte()
        Try
            Return File.ReadAllBytes(FileName)
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "DRABETRO Datei lesen")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Schreibt Bytes in eine Datei. Eine vorhandene Datei wird nur mit Overwrite = True ersetzt.
    ''' </summary>
    Public Function BinaryFileFromByte(ByVal FileName As String, ByVal Value As Byte(), ByVal Overwrite As Boolean) As Boolean
        Try
            If File.Exists(FileName) And Not Overwrite Then Return False
            File.WriteAllBytes(FileName, If(Value, New Byte() {}))
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "DRABETRO Datei schreiben")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Liefert den ganzen Inhalt eines Streams, unabhängig von seiner Position.
    ''' </summary>
    Public Function StreamToByte(ByVal Value As Stream) As Byte()
        Try
            If TypeOf Value Is MemoryStream Then Return DirectCast(Value, MemoryStream).ToArray
            If Value.CanSeek Then Value.Position = 0
            Using ms As New MemoryStream
                Value.CopyTo(ms)
                Return ms.ToArray
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "DRABETRO Stream lesen")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Stellt Bytes als lesbaren Stream an Position 0 bereit.
    ''' </summary>
    Public Function MemoryStreamFromByte(ByVal Value As Byte()) As MemoryStream
        Try
            Return New MemoryStream(Value)
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "DRABETRO Stream erstellen")
            Return Nothing
        End Try
    End Function

End Class
End Namespace
