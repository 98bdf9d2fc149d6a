''' <summary>
''' Statistik-Fenster (nur eine Instanz, STG.StatisticAnalyzer). Die Auswertungen selbst folgen
''' mit dem Statistik-Fenster; hier steht, was die Aufrufer schon brauchen.
''' </summary>
Public Class frmStatistic

    ''' <summary>Art der Statistik</summary>
    Public Enum TypeStatistic
        ''' <summary>Jahre im Vergleich</summary>
        Years
        ''' <summary>Kassenbücher im Vergleich</summary>
        CashBoxes
        ''' <summary>Sachkonten im Vergleich</summary>
        Account
        ''' <summary>Kostenstellen im Vergleich</summary>
        CostCenter
    End Enum

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Try
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub frmStatistic_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Beim nächsten Aufruf wird ein neues Fenster erzeugt.
            STG.StatisticAnalyzer = Nothing
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
