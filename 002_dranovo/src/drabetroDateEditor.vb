Public Class drabetroDateEditor
    ''' <summary>
    ''' Tracks whether the editor's drop-down is open. It is set before the drop-down opens and
    ''' cleared after close-up, and the calendar and button handlers check it so they only write
    ''' into the editor while the drop-down is showing.
    ''' </summary>
    Private IsDropped As Boolean
    Private Sub UltraDateTimeEditor1_AfterEditorButtonCloseUp(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles UltraDateTimeEditor1.AfterEditorButtonCloseUp
        Try
            ' Clearing the flag here means later active-day changes in the calendar info no longer
            ' overwrite the editor's value once the drop-down has closed.
            Me.IsDropped = False
        Catch ex As Exception
            ' This handler reports errors through MsgBox, while the others pass them to
            ' modMainFunctions.msgDRABETRO.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UltraDateTimeEditor1_BeforeEditorButtonDropDown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.BeforeEditorButtonDropDownEventArgs) Handles UltraDateTimeEditor1.BeforeEditorButtonDropDown
        Try
            With Me.UltraDateTimeEditor1
                ' Only a value that IsDate accepts moves the calendar's active day, so the
                ' drop-down opens on the current date. An empty or null value leaves the active
                ' day as it was.
                If IsDate(.Value) Then
                    Me.UltraCalendarInfo1.GetDay(CDate(.Value), True).Activated = True
                End If
            End With
            ' Set only after the activation above. If activating raises AfterActiveDayChanged,
            ' that handler still sees the flag as False and does not write the same date back or
            ' move focus.
            Me.IsDropped = True
        Catch ex As Exception
            modMainFunctions.msgDRABETRO(ex.Message, , "Datum auswählen")
        End Try
    End Sub

    Private Sub UltraCalendarInfo1_AfterActiveDayChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AfterActiveDayChangedEventArgs) Handles UltraCalendarInfo1.AfterActiveDayChanged
        Try
            ' While the drop-down is open, choosing a day copies that day's date into the editor
            ' and returns focus to it. Active-day changes at other times are ignored.
            If Me.IsDropped Then
                With Me.UltraDateTimeEditor1
                    .Value = e.Day.Date
                    .Focus()
                End With
            End If
        Catch ex As Exception
            modMainFunctions.msgDRABETRO(ex.Message, , "Datum auswählen")
        End Try
    End Sub

    Private Sub UltraButton1_Click(sender As Object, e As EventArgs) Handles UltraButton1.Click
        Try
            ' The button writes today's date only while the drop-down is open. A click with it
            ' closed does nothing.
            If Me.IsDropped Then
                With Me.UltraDateTimeEditor1
                    .Value = Today
                    .Focus()
                End With
            End If
        Catch ex As Exception
            modMainFunctions.msgDRABETRO(ex.Message, , "Datum auswählen")
        End Try
    End Sub

    Public ReadOnly Property IsInEditMode As Boolean
        Get
            ' Passes through to the inner editor. If reading it throws, the error is reported and
            ' False is returned.
            Try
                Return Me.UltraDateTimeEditor1.IsInEditMode
            Catch ex As Exception
                modMainFunctions.msgDRABETRO(ex.Message, , "Datum auswählen")
                Return False
            End Try
        End Get
    End Property

    Public ReadOnly Property IsDateValid As Boolean
        Get
            Try
                Return Me.UltraDateTimeEditor1.IsDateValid
            Catch ex As Exception
                modMainFunctions.msgDRABETRO(ex.Message, , "Datum auswählen")
                Return False
            End Try
        End Get
    End Property

    Public Property Nullable As Boolean
        Get
            Try
                ' The getter returns False when reading fails. The setter reports a failure and
                ' leaves the editor's setting unchanged.
                Return Me.UltraDateTimeEditor1.Nullable
            Catch ex As Exception
                modMainFunctions.msgDRABETRO(ex.Message, , "Datum auswählen")
                Return False
            End Try
        End Get
        Set(value As Boolean)
            Try
                Me.UltraDateTimeEditor1.Nullable = value
            Catch ex As Exception
                modMainFunctions.msgDRABETRO(ex.Message, , "Datum auswählen")
            End Try
        End Set
    End Property


    Public Property Value As Object
        Get
            Try
                Return Me.UltraDateTimeEditor1.Value
            Catch ex As Exception
                modMainFunctions.msgDRABETRO(ex.Message, , "Datum auswählen")
                ' On failure the getter returns today's date rather than Nothing, so callers
                ' cannot tell a failed read from a real value of today.
                Return Today
            End Try
        End Get
        Set(value As Object)
            Try
                Me.UltraDateTimeEditor1.Value = value
            Catch ex As Exception
                modMainFunctions.msgDRABETRO(ex.Message, , "Datum auswählen")
            End Try
        End Set
    End Property

    Private Sub UltraDateTimeEditor1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraDateTimeEditor1.KeyDown
        Try
            ' Re-raises the inner editor's key events as this control's own shadowing events,
            ' keeping the inner editor as sender.
            RaiseEvent KeyDown(sender, e)
        Catch ex As Exception
            modMainFunctions.msgDRABETRO(ex.Message, , "Datum auswählen")
        End Try
    End Sub

    Private Sub UltraDateTimeEditor1_KeyUp(sender As Object, e As KeyEventArgs) Handles UltraDateTimeEditor1.KeyUp
        Try
            RaiseEvent KeyUp(sender, e)
        Catch ex As Exception
            modMainFunctions.msgDRABETRO(ex.Message, , "Datum auswählen")
        End Try
    End Sub

    Private Sub UltraDateTimeEditor1_ValueChanged(sender As Object, e As EventArgs) Handles UltraDateTimeEditor1.ValueChanged
        Try
            ' Fires for every change in the inner editor, including values written by the calendar
            ' handler and the Today button above.
            RaiseEvent ValueChanged(sender, e)
        Catch ex As Exception
            modMainFunctions.msgDRABETRO(ex.Message, , "Datum auswählen")
        End Try
    End Sub

    ''' <summary>
    ''' Subscribers receive the inner editor as sender, not this control.
    ''' </summary>
    Public Event ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' <para>Occurs when the user presses a key while the control has focus. </para>
    ''' </summary>
    ''' <remarks>
    ''' <seealso cref="Control.KeyDown"></seealso>
    ''' </remarks>
    Public Shadows Event KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    ''' <summary>
    ''' <para>Occurs when the user releases a key while the control has focus.</para>
    ''' </summary>
    ''' <remarks>
    ''' <seealso cref="Control.KeyUp"></seealso>
    ''' </remarks>
    Public Shadows Event KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
End Class
