Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' sIApp is created when this module is first used; the Handles clauses below bind to it only
''' because the field is declared WithEvents.
''' </summary>
Module singleInstance
#Region " Custom Single Instance creator Class "

    ''' <summary>
    ''' Represents a new "Single Instanced" Application.
    ''' </summary>
    Private WithEvents sIApp As New SingleInstance.SingleInstanceApplication

    ''' <summary>
    ''' Anwendung, die nur einmal läuft: ein zweiter Start meldet sich über StartupNextInstance
    ''' bei der ersten Instanz und endet.
    ''' </summary>
    Public Class SingleInstanceApplication
        Inherits WindowsFormsApplicationBase

        Public Sub New()
            MyBase.New(AuthenticationMode.Windows)
            Try
                Me.IsSingleInstance = True
                Me.EnableVisualStyles = True
                Me.ShutdownStyle = ShutdownMode.AfterMainFormCloses
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
    End Class

#End Region

#Region " Custom Single Instance Handlers "

    ''' <summary>
    ''' Override "OnStartup...", without creating a new Form instance.
    ''' This will fire in the first instance (the original instance).
    ''' </summary>
    Private Sub OnStartup() Handles sIApp.Startup
        Try
        Catch ex As NullReferenceException
            ' StartupNextInstance Is fired Then 'e Is one empty, no worries...
        End Try
    End Sub

    ''' <summary>
    ''' Open The New Form If All Files Are Selected, else close the forms if custom files are being opened
    ''' </summary>
    Private Sub OnStartupNextInstance(ByVal sender As Object, ByVal e As StartupNextInstanceEventArgs) Handles sIApp.StartupNextInstance
    End Sub

#End Region

#Region " Custom Single Instance Functions "


    ''' <summary>
    ''' Run the application as a "Single Instanced Application".
    ''' </summary>
    Public Sub StartApp()
        ' GetCommandLineArgs puts the program path first, ahead of any arguments.
        sIApp.Run(Environment.GetCommandLineArgs)
    End Sub


#End Region

End Module
