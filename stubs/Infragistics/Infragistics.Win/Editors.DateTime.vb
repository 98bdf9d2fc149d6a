' Stand-in for Infragistics.Win.UltraWinEditors (stubs/Infragistics): UltraDateTimeEditor, a date text box with a
' drop-down button; the drop-down shows the Control of a DropDownEditorButton in ButtonsRight (raising
' BeforeEditorButtonDropDown / AfterEditorButtonCloseUp), else a month calendar. Value is a Date or Nothing.
Imports System.Globalization
Imports Infragistics.Win.UltraWinMaskedEdit

Namespace Infragistics.Win.UltraWinEditors

    ''' <summary>An editor button whose drop-down shows Control.</summary>
    Public Class DropDownEditorButton
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property Control As Control
        ''' <summary>
        ''' DropDownResizeHandleStyle is only stored here. The drop-down that DropDown opens has no
        ''' resize handle, unlike Infragistics, where this property decides whether the user can
        ''' resize the drop-down.
        ''' </summary>
        Public Property DropDownResizeHandleStyle As DropDownResizeHandleStyle
    End Class

    ''' <summary>The buttons on one side of an editor.</summary>
    Public Class EditorButtonsCollection
        Inherits System.Collections.ObjectModel.Collection(Of DropDownEditorButton)
    End Class

    Public Class EditorButtonEventArgs
        Inherits EventArgs
        Public Sub New(button As DropDownEditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As DropDownEditorButton
    End Class

    ''' <summary>Arguments of BeforeEditorButtonDropDown: Cancel keeps the drop-down closed.</summary>
    Public Class BeforeEditorButtonDropDownEventArgs
        Inherits CancelEventArgs
        Public Sub New(button As DropDownEditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As DropDownEditorButton
    End Class

    ''' <summary>A date editor: a text box for the date (short date format of the culture) and a drop-down button.</summary>
    Public Class UltraDateTimeEditor
        Inherits UserControl
        Implements ISupportInitialize

        Private WithEvents _text As New TextBox With {.BorderStyle = Windows.Forms.BorderStyle.None, .Dock = DockStyle.Fill}
        Private WithEvents _button As New Button With {.Dock = DockStyle.Right, .Width = 18, .TabStop = False, .FlatStyle = FlatStyle.Flat, .Text = ""}
        Private WithEvents _dropDown As ToolStripDropDown
        Private WithEvents _calendar As MonthCalendar
        Private _host As ToolStripControlHost
        Private _droppedButton As DropDownEditorButton
        Private _value As Object = Today
        Private _settingText As Boolean

        Public Event ValueChanged As EventHandler
        Public Event BeforeEditorButtonDropDown As EventHandler(Of BeforeEditorButtonDropDownEventArgs)
        Public Event AfterEditorButtonCloseUp As EventHandler(Of EditorButtonEventArgs)

        Public Sub New()
            BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            BackColor = SystemColors.Window
            _button.FlatAppearance.BorderSize = 0
            Padding = New Padding(2, 2, 0, 0)
            Controls.Add(_text)
            Controls.Add(_button)
            ShowValue()
        End Sub

        Public ReadOnly Property ButtonsRight As New EditorButtonsCollection
        Public Property Nullable As Boolean = True
        ''' <summary>
        ''' DisplayStyle, DropDownButtonDisplayStyle, TabNavigation, UseAppStyling, UseFlatMode and
        ''' UseOsThemes are only stored in this stub and change nothing on screen or in tabbing. In
        ''' Infragistics they set how the editor and its button are drawn, when the button shows and
        ''' how Tab moves through the date.
        ''' </summary>
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property DropDownButtonDisplayStyle As ButtonDisplayStyle
        Public Property TabNavigation As MaskedEditTabNavigation
        Public Property UseAppStyling As Boolean = True
        Public Property UseFlatMode As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean

        ''' <summary>The date (a Date without time), or Nothing when empty.</summary>
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                Dim d As Object = Nothing
                If v IsNot Nothing AndAlso TypeOf v IsNot DBNull AndAlso IsDate(v) Then d = CDate(v)
                If d Is Nothing AndAlso Not Nullable Then d = Today
                Dim changed As Boolean = Not Object.Equals(d, _value)
                _value = d
                ShowValue()
                If changed Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
                ' A date picked in the drop-down closes it.
                If _dropDown IsNot Nothing AndAlso _dropDown.Visible Then _dropDown.Close(ToolStripDropDownCloseReason.ItemClicked)
            End Set
        End Property
        Public Property DateTime As Date
            Get
                Return If(_value Is Nothing, Date.MinValue, CDate(_value))
            End Get
            Set(value As Date)
                Me.Value = value
            End Set
        End Property
        ''' <summary>True while the text is a date (or empty in a Nullable editor).</summary>
        Public ReadOnly Property IsDateValid As Boolean
            Get
                Dim s As String = _text.Text.Trim()
                If s = "" Then Return Nullable
                Return Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, Nothing)
            End Get
        End Property
        ''' <summary>True while the text box has the focus.</summary>
        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Return _text.Focused
            End Get
        End Property
        Public Overrides Property Text As String
            Get
                Return _text.Text
            End Get
            Set(value As String)
                _text.Text = value
            End Set
        End Property

        Public Shadows Function Focus() As Boolean
            Return _text.Focus()
        End Function

        Private Sub ShowValue()
            _settingText = True
            Try
                _text.Text = If(_value Is Nothing, "", CDate(_value).ToString("d", CultureInfo.CurrentCulture))
            Finally
                _settingText = False
            End Try
        End Sub

        Private Sub Text_TextChanged(sender As Object, e As EventArgs) Handles _text.TextChanged
            If _settingText Then Return
            Dim s As String = _text.Text.Trim()
            Dim d As Date
            Dim n As Object
            If s = "" Then
                If Not Nullable Then Return
                n = Nothing
            ElseIf Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then
                n = d.Date
            Else
                Return
            End If
            If Object.Equals(n, _value) Then Return
            _value = n
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Text_Leave(sender As Object, e As EventArgs) Handles _text.Leave
            ShowValue()
        End Sub

        Private Sub Text_KeyDown(sender As Object, e As KeyEventArgs) Handles _text.KeyDown
            OnKeyDown(e)
            If e.Handled Then Return
            If (e.Alt AndAlso e.KeyCode = Keys.Down) OrElse e.KeyCode = Keys.F4 Then DropDown() : e.Handled = True
        End Sub

        Private Sub Text_KeyUp(sender As Object, e As KeyEventArgs) Handles _text.KeyUp
            OnKeyUp(e)
        End Sub

        Private Sub Text_KeyPress(sender As Object, e As KeyPressEventArgs) Handles _text.KeyPress
            OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            _text.Focus()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Height = _text.PreferredHeight + Padding.Vertical + 4
        End Sub

        Private Sub Button_Click(sender As Object, e As EventArgs) Handles _button.Click
            If _dropDown IsNot Nothing AndAlso _dropDown.Visible Then _dropDown.Close() Else DropDown()
        End Sub

        Private Sub Button_Paint(sender As Object, e As PaintEventArgs) Handles _button.Paint
            Dim cx As Integer = _button.Width \ 2, cy As Integer = _button.Height \ 2
            e.Graphics.FillPolygon(If(Enabled, SystemBrushes.ControlText, SystemBrushes.GrayText),
                {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
        End Sub

        ''' <summary>Opens the drop-down under the editor.</summary>
        Public Sub DropDown()
            Dim btn As DropDownEditorButton = ButtonsRight.FirstOrDefault(Function(b) b.Control IsNot Nothing)
            Dim content As Control
            If btn IsNot Nothing Then
                Dim args As New BeforeEditorButtonDropDownEventArgs(btn)
                RaiseEvent BeforeEditorButtonDropDown(Me, args)
                If args.Cancel Then Return
                content = btn.Control
            Else
                If _calendar Is Nothing Then _calendar = New MonthCalendar With {.MaxSelectionCount = 1}
                If _value IsNot Nothing Then _calendar.SetDate(CDate(_value))
                content = _calendar
            End If
            If _host Is Nothing OrElse _host.Control IsNot content Then
                If _dropDown IsNot Nothing Then _dropDown.Dispose()
                content.Location = Point.Empty
                _host = New ToolStripControlHost(content) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False}
                _dropDown = New ToolStripDropDown With {.Padding = Padding.Empty}
                _dropDown.Items.Add(_host)
                AddHandler content.SizeChanged, Sub(s, a) If _host IsNot Nothing AndAlso _host.Control Is s Then _host.Size = DirectCast(s, Control).Size
            End If
            content.Visible = True
            _host.Size = content.Size
            _droppedButton = btn
            _dropDown.Show(Me, New Point(0, Height))
            content.Location = Point.Empty
        End Sub

        Private Sub DropDown_Closed(sender As Object, e As ToolStripDropDownClosedEventArgs) Handles _dropDown.Closed
            Dim btn As DropDownEditorButton = _droppedButton
            _droppedButton = Nothing
            If btn IsNot Nothing Then RaiseEvent AfterEditorButtonCloseUp(Me, New EditorButtonEventArgs(btn))
        End Sub

        Private Sub Calendar_DateSelected(sender As Object, e As DateRangeEventArgs) Handles _calendar.DateSelected
            Value = e.Start.Date
            _text.Focus()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _dropDown IsNot Nothing Then
                If _dropDown.Visible Then _dropDown.Close()
                _dropDown.Dispose()
                _dropDown = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowValue()
        End Sub
    End Class

End Namespace
