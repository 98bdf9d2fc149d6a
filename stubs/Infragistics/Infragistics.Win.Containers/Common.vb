' Stand-in helper for the container controls of Infragistics (stubs/Infragistics): shows an Appearance's colours,
' bold setting and text alignment on the Windows Forms control that stands for an element.
Namespace Infragistics.Win

    Friend Module ContainerAppearance

        Friend Sub ShowAppearance(app As Appearance, ctl As Control)
            If app Is Nothing OrElse ctl Is Nothing Then Return
            If Not app.BackColor.IsEmpty Then
                Try
                    ctl.BackColor = app.BackColor
                Catch ex As ArgumentException
                    ctl.BackColor = Color.FromArgb(255, app.BackColor)
                End Try
            End If
            If Not app.ForeColor.IsEmpty Then ctl.ForeColor = app.ForeColor
            ' Only Bold is taken from FontData; this stub ignores the italic, underline, name and
            ' size that an Infragistics appearance can also carry.
            If app.FontData.Bold <> DefaultableBoolean.Default Then
                ctl.Font = New Font(ctl.Font, If(app.FontData.Bold = DefaultableBoolean.True, ctl.Font.Style Or FontStyle.Bold, ctl.Font.Style And Not FontStyle.Bold))
            End If
            Dim lbl As Label = TryCast(ctl, Label)
            If lbl IsNot Nothing Then
                If app.TextHAlign = HAlign.Center Then
                    lbl.TextAlign = ContentAlignment.MiddleCenter
                ElseIf app.TextHAlign = HAlign.Right Then
                    lbl.TextAlign = ContentAlignment.MiddleRight
                End If
                If TypeOf app.Image Is Image Then
                    lbl.Image = DirectCast(app.Image, Image)
                    lbl.ImageAlign = ContentAlignment.MiddleLeft
                End If
            End If
        End Sub

    End Module

End Namespace
