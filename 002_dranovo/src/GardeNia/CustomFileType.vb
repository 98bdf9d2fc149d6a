Namespace GardeNia
''' <summary>
''' Dateityp für die Filter der Datei-Dialoge: Bezeichnung und Endung mit Punkt, z.B. ("PNG-Bild", ".png").
''' </summary>
Public Class CustomFileType

    Private TypeName As String = String.Empty
    Private Extension As String = String.Empty

    Public Sub New(ByVal FileTypeName As String, ByVal FileExtension As String)
        Try
            TypeName = FileTypeName
            Extension = FileExtension
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public ReadOnly Property FileTypeName() As String
        Get
            Return TypeName
        End Get
    End Property

    Public ReadOnly Property FileExtension() As String
        Get
            Return Extension
        End Get
    End Property

End Class
End Namespace
