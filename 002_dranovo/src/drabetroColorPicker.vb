' A color-picker control where the chosen color is whatever back color the UltraPanelSelectedColor
' panel holds. The user can click a swatch panel in PanelPalette, which sets that color at once
' and raises SelectedColorChanged. Or the user can move the A, R, G and B track bars, which only
' update the UltraPanelUserColor preview until cmdOK copies it to the selected panel. Load must
' run before swatch clicks do anything, because it is where their click handlers are attached.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color

Partial Public Class drabetroColorPicker
    Inherits System.Windows.Forms.UserControl

    Public Delegate Sub SelectedColorChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' The getter reads only the black panel, while the setter shows or hides both panels together.
    ''' </summary>
    Public Property UseBlackAndWhite() As Boolean
        Get
            Return UltraPanelBlack.Visible
        End Get
        Set(ByVal Value As Boolean)
            Try
                UltraPanelWhite.Visible = Value
                UltraPanelBlack.Visible = Value
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    Public Property SelectedColor() As Color
        Get
            Return UltraPanelSelectedColor.Appearance.BackColor
        End Get
        Set(ByVal value As Color)
            ' Setting this does not raise SelectedColorChanged. Each track-bar assignment fires
            ' UltraTrack_ValueChanged, so the preview is rebuilt four times. If one assignment
            ' throws, the bars after it keep their old values.
            Try
                UltraPanelSelectedColor.Appearance.BackColor = value
                UltraTrackA.Value = value.A
                UltraTrackB.Value = value.B
                UltraTrackG.Value = value.G
                UltraTrackR.Value = value.R
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property


    Private Sub drabetroColorPicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Each child is converted to UltraPanel. A child of any other type throws, and the
            ' panels after it get no handler.
            For Each UPanel As Infragistics.Win.Misc.UltraPanel In PanelPalette.Controls
                AddHandler UPanel.ClickClient, AddressOf SourceColor_ClickClient
            Next

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SourceColor_ClickClient(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim SColor As Infragistics.Win.Misc.UltraPanel = DirectCast(sender, Infragistics.Win.Misc.UltraPanel)
            Dim newColor As Drawing.Color = SColor.Appearance.BackColor

            ' The preview passes through mixed colors. For a swatch ARGB(255,10,20,30), setting A
            ' first gives 255 with the old R, G and B until the last bar is set.
            UltraTrackA.Value = newColor.A
            UltraTrackB.Value = newColor.B
            UltraTrackG.Value = newColor.G
            UltraTrackR.Value = newColor.R
            newColor = Nothing

            ' The swatch's own back color is used here, not the track-bar result, so the selection
            ' does not depend on the bar updates succeeding.
            UltraPanelSelectedColor.Appearance.BackColor = SColor.Appearance.BackColor
            RaiseEvent SelectedColorChanged(Me, New EventArgs)

        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            ' This only commits the preview; dragging the bars alone never changes SelectedColor
            ' or raises the event.
            UltraPanelSelectedColor.Appearance.BackColor = UltraPanelUserColor.Appearance.BackColor
            UltraDropDownButton1.CloseUp()
            RaiseEvent SelectedColorChanged(Me, New EventArgs)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub
    Private Sub cmdPalette_Click(sender As Object, e As EventArgs) Handles cmdPalette.Click
        Try
            ' The tab action is given as a raw number converted to the enum.
            Me.UltraTabControl1.PerformAction(CType(14, Infragistics.Win.UltraWinTabControl.UltraTabControlAction))
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdDefine_Click(sender As Object, e As EventArgs) Handles cmdDefine.Click
        Try
            Me.UltraTabControl1.PerformAction(CType(13, Infragistics.Win.UltraWinTabControl.UltraTabControlAction))
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraTrack_ValueChanged(sender As Object, e As EventArgs) Handles UltraTrackA.ValueChanged, UltraTrackB.ValueChanged, UltraTrackG.ValueChanged, UltraTrackR.ValueChanged
        Try

            ' FromArgb takes alpha first, then red, green and blue. A value outside 0 to 255
            ' throws, and the message box reports it.
            UltraPanelUserColor.Appearance.BackColor = Color.FromArgb(Me.UltraTrackA.Value,
                                                                      Me.UltraTrackR.Value,
                                                                      Me.UltraTrackG.Value,
                                                                      Me.UltraTrackB.Value)
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub


    Private Sub UltraPopupControlContainer1_Opening(sender As Object, e As CancelEventArgs) Handles UltraPopupControlContainer1.Opening
        Try
            ' Every time the popup opens, the tab control gets this same action before it is
            ' shown.
            Me.UltraTabControl1.PerformAction(CType(11, Infragistics.Win.UltraWinTabControl.UltraTabControlAction))
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
