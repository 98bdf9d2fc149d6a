Option Explicit On
Option Strict On

Imports System.Runtime.CompilerServices

Namespace DesignManager
''' <summary>
''' Wendet eine Gestaltung (DesignStyleType) zur Laufzeit auf die Fenster des Programms an. Mit
''' Windows Forms allein bestimmt der Stil die Hintergrund- und Schriftfarbe der Fenster; die
''' Steuerelemente ohne eigene Farbe übernehmen sie. Fenster, die später geöffnet werden, erhalten
''' den Stil beim nächsten Leerlauf der Anwendung.
''' </summary>
Public Module RuntimeDesigner

    ' Hintergrundfarben je DesignStyleType (Index = Wert der Enumeration)
    Private ReadOnly StyleBackColors As Color() = {
        Color.FromArgb(233, 238, 245), Color.FromArgb(235, 241, 222), Color.FromArgb(224, 219, 208), Color.FromArgb(229, 234, 243),
        Color.FromArgb(214, 208, 197), Color.FromArgb(64, 64, 72), Color.FromArgb(83, 83, 83), Color.FromArgb(191, 219, 255),
        Color.FromArgb(208, 212, 221), Color.FromArgb(207, 221, 238), Color.FromArgb(45, 45, 45), Color.FromArgb(240, 240, 240),
        Color.FromArgb(30, 30, 30), Color.FromArgb(28, 32, 40), Color.FromArgb(72, 80, 92), Color.White,
        Color.FromArgb(236, 233, 216), Color.FromArgb(214, 219, 233), Color.FromArgb(233, 239, 247), Color.FromArgb(20, 20, 20)}

    ' Dunkle Stile erhalten helle Schrift
    Private ReadOnly DarkStyles As DesignStyleType() = {DesignStyleType.IG2011Dark, DesignStyleType.Office2007Black,
        DesignStyleType.RubberBlack, DesignStyleType.DRABETROMoodyBlack, DesignStyleType.DRABETROMoodyCoolBlack,
        DesignStyleType.DRABETROMoody, DesignStyleType.NoirModerne}

    Private ActiveStyle As Integer = -1
    ' Fenster, die den aktiven Stil schon tragen (schwache Verweise, geschlossene Fenster fallen weg)
    Private StyledForms As New ConditionalWeakTable(Of Form, Object)
    Private IdleHooked As Boolean = False

    ''' <summary>
    ''' Setzt den Stil Style (Wert von DesignStyleType; Werte ausserhalb ergeben die Systemfarben).
    ''' ApplyToOpenForms = True gestaltet die offenen Fenster sofort um, sonst nur die später geöffneten.
    ''' </summary>
    Public Function setStyle(ByVal Style As Integer, ByVal ApplyToOpenForms As Boolean) As Boolean
        Try
            ActiveStyle = Style
            StyledForms = New ConditionalWeakTable(Of Form, Object)
            If ApplyToOpenForms Then
                StyleOpenForms()
            Else
                For Each f As Form In Application.OpenForms
                    StyledForms.Add(f, Nothing)
                Next
            End If
            If Not IdleHooked Then
                AddHandler Application.Idle, AddressOf Application_Idle
                IdleHooked = True
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "DRABETRO Design")
            Return False
        End Try
    End Function

    Private Sub Application_Idle(ByVal sender As Object, ByVal e As EventArgs)
        Try
            StyleOpenForms()
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "DRABETRO Design")
        End Try
    End Sub

    ' Gestaltet jedes offene Fenster, das den aktiven Stil noch nicht trägt
    Private Sub StyleOpenForms()
        Try
            Dim back As Color = SystemColors.Control
            Dim fore As Color = SystemColors.ControlText
            If ActiveStyle >= 0 And ActiveStyle < StyleBackColors.Length Then
                back = StyleBackColors(ActiveStyle)
                If Array.IndexOf(DarkStyles, CType(ActiveStyle, DesignStyleType)) >= 0 Then
                    fore = Color.Gainsboro
                Else
                    fore = Color.Black
                End If
            End If
            Dim dummy As Object = Nothing
            For Each f As Form In Application.OpenForms
                If Not StyledForms.TryGetValue(f, dummy) Then
                    f.BackColor = back
                    f.ForeColor = fore
                    StyledForms.Add(f, Nothing)
                End If
            Next
        Catch ex As Exception
            ' Ein Fehler meldet sich nur einmal, nicht bei jedem Leerlauf
            RemoveHandler Application.Idle, AddressOf Application_Idle
            IdleHooked = False
            MsgBox(ex.Message, vbOKOnly, "DRABETRO Design")
        End Try
    End Sub

End Module
End Namespace
