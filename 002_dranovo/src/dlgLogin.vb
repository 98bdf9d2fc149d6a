Imports System.ComponentModel
Imports DRABETRO.Components

Public Class dlgLogin

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            With LabelDRABETRO
                ' This replaces the Lime colour set in InitializeComponent, so it must stay after
                ' that call.
                .ForeColor = Color.FromArgb(134, 235, 88)
            End With
            LabelDRABETRO.Refresh()
            LabelUpdate.Text = "Version " + Application.ProductVersion
            LabelUpdate.Refresh()


        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

End Class
