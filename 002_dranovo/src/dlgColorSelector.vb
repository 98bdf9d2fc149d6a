' A color-picking dialog in which the user builds a list of colors, shown as small buttons in
' FlowLayoutPanel1. A color is added by double-clicking a swatch panel inside UltraPanelSource, or
' by adding the ARGB color set on the four trackbars. Clicking a swatch copies its channels into
' the trackbars, and their ValueChanged handler repaints the preview panel. Delete on a focused
' button removes it, and OK closes the dialog only when at least one color is listed. The caller
' then reads SelectedColors, and each handler with code reports exceptions through msgDRABETRO.
Imports Infragistics.Win

Partial Public Class dlgColorSelector
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passing False hides the black and white panels. The default True leaves them as the designer
    ''' set them.
    ''' </summary>
    Public Sub New(Optional UseBlackAndWhite As Boolean = True)
        InitializeComponent()


        Try
            If UseBlackAndWhite = False Then
                UltraPanelBlack.Visible = False
                UltraPanelWhite.Visible = False
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub dlgColorSelector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Only panels already in the source area when the form loads get these handlers. A
            ' control there that is not an UltraPanel makes the loop throw, and the error is
            ' reported.
            For Each p As Infragistics.Win.Misc.UltraPanel In UltraPanelSource.ClientArea.Controls
                AddHandler p.ClickClient, AddressOf SourceColor_ClickClient
                AddHandler p.DoubleClickClient, AddressOf SourceColor_DoubleClickClient
            Next
            ' Color.FromArgb throws if any trackbar value lies outside 0 to 255.
            UltraPanelUserColor.Appearance.BackColor = Color.FromArgb(UltraTrackA.Value, UltraTrackR.Value, UltraTrackG.Value, UltraTrackB.Value)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub CreateColor(value As Color)
        Try
            Dim p As New Infragistics.Win.Misc.UltraPanel
            With p
                ' Styling is switched off so the panel shows its own BackColor as a 20×20 swatch.
                .Size = New System.Drawing.Size(20, 20)
                .UseAppStyling = False
                .UseOsThemes = DefaultableBoolean.False
                .Appearance.BackColor = value
            End With
            UltraPanelSource.ClientArea.Controls.Add(p)

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub AddSelectedColor(value As Color)
        Try


            Dim b As New Infragistics.Win.Misc.UltraButton
            With b
                .SuspendLayout()
                .Text = ""
                .UseAppStyling = False
                .UseOsThemes = DefaultableBoolean.False
                ' The button has no text. Its BackColor is the only place the chosen color is
                ' kept, and SelectedColors reads it back from there.
                .Size = New System.Drawing.Size(18, 14)
                .TabStop = False
                .ButtonStyle = UIElementButtonStyle.FlatBorderless
                .Appearance.BorderColor = Color.DimGray
                .Appearance.BackColor = value
            End With
            FlowLayoutPanel1.Controls.Add(b)
            ' Delete only reaches this button while it has focus. Because TabStop is off, a click
            ' gives it focus.
            AddHandler b.KeyDown, AddressOf SelectedColor_KeyDown

            ' This keeps the newest entry visible when the list grows past the panel.
            UltraPanelSelection.ClientArea.ScrollControlIntoView(b)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraTrack_ValueChanged(sender As Object, e As EventArgs) Handles UltraTrackA.ValueChanged, UltraTrackR.ValueChanged, UltraTrackG.ValueChanged, UltraTrackB.ValueChanged
        Try
            UltraPanelUserColor.Appearance.BackColor = Color.FromArgb(UltraTrackA.Value, UltraTrackR.Value, UltraTrackG.Value, UltraTrackB.Value)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SourceColor_ClickClient(sender As Object, e As EventArgs)
        Try
            Dim p As Infragistics.Win.Misc.UltraPanel = DirectCast(sender, Infragistics.Win.Misc.UltraPanel)
            With p.Appearance.BackColor
                ' Each assignment raises ValueChanged on its own, so the preview repaints up to
                ' four times, briefly showing partial mixes.
                UltraTrackA.Value = .A
                UltraTrackB.Value = .B
                UltraTrackG.Value = .G
                UltraTrackR.Value = .R
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SourceColor_DoubleClickClient(sender As Object, e As EventArgs)
        Try
            Dim p As Infragistics.Win.Misc.UltraPanel = DirectCast(sender, Infragistics.Win.Misc.UltraPanel)
            ' Nothing checks for duplicates, so double-clicking the same swatch twice adds two
            ' buttons.
            AddSelectedColor(p.Appearance.BackColor)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SelectedColor_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Delete Then
                Dim c As Windows.Forms.Control = DirectCast(sender, Windows.Forms.Control)
                FlowLayoutPanel1.Controls.Remove(c)
                ' Dispose is queued to run after this handler returns, so the button is not
                ' disposed while its own KeyDown event is still running.
                Me.BeginInvoke(New MethodInvoker(AddressOf c.Dispose))
                UltraPanelSelection.Refresh()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdAddUserColor_Click(sender As Object, e As EventArgs) Handles cmdAddUserColor.Click
        Try
            ' A color with alpha 0 is fully transparent and is skipped. For example, A=0 with
            ' R=255 adds nothing.
            If UltraTrackA.Value > 0 Then AddSelectedColor(Color.FromArgb(UltraTrackA.Value, UltraTrackR.Value, UltraTrackG.Value, UltraTrackB.Value))
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            With FlowLayoutPanel1
                ' Setting DialogResult closes a modal dialog. With an empty list the dialog stays
                ' open and shows a warning instead.
                If .Controls.Count > 0 Then
                    Me.DialogResult = DialogResult.OK
                Else
                    msgDRABETRO("Sie haben noch keine Farben ausgewählt.", MsgBoxStyle.Exclamation, Nothing)
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public ReadOnly Property SelectedColors() As Color()
        Get
            ' The array is sized to the current button count, so an empty list gives a zero-length
            ' array rather than Nothing. With three buttons the result holds three colors, in the
            ' order they were added. If the cast fails partway, the rest of the array keeps the
            ' default Color.Empty.
            Dim v As Color() = CType(Array.CreateInstance(GetType(Color), FlowLayoutPanel1.Controls.Count), Color())
            Try
                With FlowLayoutPanel1
                    If .Controls.Count > 0 Then

                        For i As Integer = 0 To .Controls.Count - 1
                            Dim y As Infragistics.Win.Misc.UltraButton = DirectCast(.Controls(i), Infragistics.Win.Misc.UltraButton)
                            v(i) = y.Appearance.BackColor
                        Next
                    End If
                End With
                Return v
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return v
            End Try
        End Get
    End Property

    Private Sub UltraLabel5_Click(sender As Object, e As EventArgs) Handles UltraLabel5.Click

    End Sub
End Class
