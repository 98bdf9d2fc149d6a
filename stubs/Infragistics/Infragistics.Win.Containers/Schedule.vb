' Stand-in for Infragistics.Win.UltraWinSchedule and its CalendarCombo namespace (stubs/Infragistics): UltraCalendarInfo
' keeps the active day and raises AfterActiveDayChanged; UltraMonthViewMulti is a month drawn on Control that shows and
' sets that day; UltraCalendarCombo is a DateTimePicker.
Namespace Infragistics.Win.UltraWinSchedule.CalendarCombo

    ''' <summary>A button of the combo's drop-down (the picker's own "today" stands for it).</summary>
    Public Class DateButton
        Public Property Caption As String
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinSchedule

    Public Enum DayDisplayStyle
        [Default] = 0
        Extended = 2
    End Enum

    Public Enum SelectType
        None = 0
        [Single] = 1
    End Enum

    Public Enum ViewStyle
        [Default] = 0
        Excel = 1
        Office2010 = 2
    End Enum

    ''' <summary>Resource strings of UltraWinSchedule that the program customises.</summary>
    Public NotInheritable Class Resources
        Private Sub New()
        End Sub
        Public Shared ReadOnly Property Customizer As New Infragistics.Shared.ResourceCustomizer
    End Class

    ''' <summary>A day of the calendar; setting Activated makes it the active day.</summary>
    Public Class Day
        Private ReadOnly _info As UltraCalendarInfo

        Friend Sub New(info As UltraCalendarInfo, d As Date)
            _info = info
            Me.Date = d.Date
        End Sub

        Public ReadOnly Property [Date] As Date

        Public Property Activated As Boolean
            Get
                Return _info.ActiveDay Is Me
            End Get
            Set(value As Boolean)
                If value Then _info.ActiveDay = Me
            End Set
        End Property
    End Class

    Public Class AfterActiveDayChangedEventArgs
        Inherits EventArgs
        Public Sub New(day As Day)
            Me.Day = day
        End Sub
        Public ReadOnly Property Day As Day
    End Class

    ''' <summary>The calendar data the views share: its days and the active day.</summary>
    Public Class UltraCalendarInfo
        Inherits Component

        Private ReadOnly _days As New Dictionary(Of Date, Day)
        Private _active As Day

        Public Event AfterActiveDayChanged As EventHandler(Of AfterActiveDayChangedEventArgs)
        Friend Event ActiveDayShown As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property SelectTypeDay As SelectType

        ''' <summary>The day of the given date; without create, Nothing when the day was never asked for.</summary>
        Public Function GetDay(d As Date, create As Boolean) As Day
            Dim day As Day = Nothing
            If Not _days.TryGetValue(d.Date, day) AndAlso create Then
                day = New Day(Me, d)
                _days(d.Date) = day
            End If
            Return day
        End Function

        Friend Property ActiveDay As Day
            Get
                Return _active
            End Get
            Set(value As Day)
                If value Is _active Then Return
                _active = value
                RaiseEvent ActiveDayShown(Me, EventArgs.Empty)
                RaiseEvent AfterActiveDayChanged(Me, New AfterActiveDayChangedEventArgs(value))
            End Set
        End Property
    End Class

    ''' <summary>The look the month views take.</summary>
    Public Class UltraCalendarLook
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property ActiveDayAppearance As Appearance
        Public Property MonthHeaderAppearance As Appearance
        Public Property ViewStyle As ViewStyle
    End Class

    ''' <summary>
    ''' A month view drawn here (Mono's MonthCalendar draws no day numbers in cells as high as its font): the month
    ''' title with arrows to the months before and after, the day names and six weeks (with week numbers when asked),
    ''' the active day marked. A day clicked raises DateSelected and becomes the calendar info's active day.
    ''' </summary>
    Public Class UltraMonthViewMulti
        Inherits Control
        Implements ISupportInitialize

        Private _info As UltraCalendarInfo
        Private _month As Date = New Date(Today.Year, Today.Month, 1)
        Private _day As Date = Today

        Public Event DateSelected As DateRangeEventHandler

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            BackColor = SystemColors.Window
        End Sub

        Public Property AllowMonthPopup As Boolean = True
        Public Property Appearance As Appearance
        Public Property BorderStyleMonthHeader As UIElementBorderStyle
        Public Property CalendarLook As UltraCalendarLook
        Public Property DayDisplayStyle As DayDisplayStyle
        Public Property MinimumDaySize As Size
        Public Property MonthHeaderPadding As Size
        Public Property MonthPadding As Size
        Public Property UseFlatMode As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property WeekNumbersVisible As Boolean

        Public Property CalendarInfo As UltraCalendarInfo
            Get
                Return _info
            End Get
            Set(value As UltraCalendarInfo)
                If _info IsNot Nothing Then RemoveHandler _info.ActiveDayShown, AddressOf Info_ActiveDayShown
                _info = value
                If _info IsNot Nothing Then AddHandler _info.ActiveDayShown, AddressOf Info_ActiveDayShown
            End Set
        End Property

        Private Sub Info_ActiveDayShown(sender As Object, e As EventArgs)
            If _info.ActiveDay IsNot Nothing Then ShowDay(_info.ActiveDay.Date)
        End Sub

        ''' <summary>Shows the month of the day and marks the day.</summary>
        Private Sub ShowDay(d As Date)
            _day = d.Date
            _month = New Date(d.Year, d.Month, 1)
            Invalidate()
        End Sub

        Private ReadOnly Property Columns As Integer
            Get
                Return If(WeekNumbersVisible, 8, 7)
            End Get
        End Property

        ''' <summary>One cell of the eight rows (title, day names, six weeks) and the columns.</summary>
        Private Function Cell() As Size
            Return New Size(Math.Max(1, ClientSize.Width \ Columns), Math.Max(1, ClientSize.Height \ 8))
        End Function

        ''' <summary>The first day shown: the first day of the week that holds the 1st of the month.</summary>
        Private Function FirstShown() As Date
            Dim first As Integer = CInt(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek)
            Return _month.AddDays(-((7 + CInt(_month.DayOfWeek) - first) Mod 7))
        End Function

        ''' <summary>Stand-in plumbing: where a day of the weeks shown is drawn (empty when it is not shown).</summary>
        Public Function GetDayRectangle(d As Date) As Rectangle
            Dim i As Integer = (d.Date - FirstShown()).Days
            If i < 0 OrElse i >= 42 Then Return Rectangle.Empty
            Dim c As Size = Cell()
            Return New Rectangle((Columns - 7 + i Mod 7) * c.Width, (2 + i \ 7) * c.Height, c.Width, c.Height)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics, c As Size = Cell(), fmt As Globalization.DateTimeFormatInfo = Globalization.CultureInfo.CurrentCulture.DateTimeFormat
            Dim center As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding
            Dim header As Appearance = CalendarLook?.MonthHeaderAppearance
            Dim titleBack As Color = If(header Is Nothing OrElse header.BackColor.IsEmpty, SystemColors.ActiveCaption, Color.FromArgb(255, header.BackColor))
            Dim titleFore As Color = If(header Is Nothing OrElse header.ForeColor.IsEmpty, SystemColors.ActiveCaptionText, header.ForeColor)
            Dim title As New Rectangle(0, 0, ClientSize.Width, c.Height)
            Using b As New SolidBrush(titleBack)
                g.FillRectangle(b, title)
            End Using
            TextRenderer.DrawText(g, _month.ToString("MMMM yyyy"), Font, title, titleFore, center)
            TextRenderer.DrawText(g, "<", Font, New Rectangle(0, 0, c.Width, c.Height), titleFore, center)
            TextRenderer.DrawText(g, ">", Font, New Rectangle(ClientSize.Width - c.Width, 0, c.Width, c.Height), titleFore, center)
            Dim first As Date = FirstShown()
            For i As Integer = 0 To 6
                Dim r As Rectangle = GetDayRectangle(first.AddDays(i))
                TextRenderer.DrawText(g, fmt.AbbreviatedDayNames(CInt(first.AddDays(i).DayOfWeek)), Font, New Rectangle(r.X, c.Height, r.Width, c.Height), SystemColors.GrayText, center)
            Next
            g.DrawLine(SystemPens.GrayText, 0, 2 * c.Height - 1, ClientSize.Width, 2 * c.Height - 1)
            Dim active As Appearance = CalendarLook?.ActiveDayAppearance
            Using bold As New Font(Font, FontStyle.Bold)
                For i As Integer = 0 To 41
                    Dim d As Date = first.AddDays(i), r As Rectangle = GetDayRectangle(d)
                    If WeekNumbersVisible AndAlso i Mod 7 = 0 Then
                        Dim week As Integer = fmt.Calendar.GetWeekOfYear(d, fmt.CalendarWeekRule, fmt.FirstDayOfWeek)
                        TextRenderer.DrawText(g, week.ToString, Font, New Rectangle(0, r.Y, c.Width, c.Height), SystemColors.GrayText, center)
                    End If
                    If d = _day Then
                        Using b As New SolidBrush(If(active Is Nothing OrElse active.BackColor.IsEmpty, SystemColors.Highlight, Color.FromArgb(255, active.BackColor)))
                            g.FillRectangle(b, r)
                        End Using
                        g.DrawRectangle(SystemPens.Highlight, r.X, r.Y, r.Width - 1, r.Height - 1)
                    End If
                    TextRenderer.DrawText(g, d.Day.ToString, If(d = Today, bold, Font), r, If(d.Month = _month.Month, ForeColor, SystemColors.GrayText), center)
                Next
            End Using
        End Sub

        ''' <summary>The arrows of the title show the month before or after; a click on a day selects it.</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim c As Size = Cell()
            If e.Y < c.Height Then
                If e.X < c.Width Then
                    _month = _month.AddMonths(-1)
                ElseIf e.X >= ClientSize.Width - c.Width Then
                    _month = _month.AddMonths(1)
                End If
                Invalidate()
                Return
            End If
            Dim first As Date = FirstShown()
            For i As Integer = 0 To 41
                If GetDayRectangle(first.AddDays(i)).Contains(e.Location) Then
                    ShowDay(first.AddDays(i))
                    OnDateSelected(New DateRangeEventArgs(_day, _day))
                    Return
                End If
            Next
        End Sub

        ''' <summary>Raises DateSelected; the day becomes the calendar info's active day.</summary>
        Protected Overridable Sub OnDateSelected(drevent As DateRangeEventArgs)
            RaiseEvent DateSelected(Me, drevent)
            If _info IsNot Nothing Then _info.GetDay(drevent.Start, True).Activated = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Appearance IsNot Nothing AndAlso Not Appearance.BackColor.IsEmpty Then BackColor = Color.FromArgb(255, Appearance.BackColor)
        End Sub
    End Class

    ''' <summary>The buttons of a calendar combo's drop-down.</summary>
    Public Class DateButtonsCollection
        Inherits List(Of CalendarCombo.DateButton)
    End Class

    Public Class UltraCalendarCombo
        Inherits DateTimePicker
        Implements ISupportInitialize

        Public Property Appearance As Appearance
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property DateButtonAppearance As Appearance
        Public ReadOnly Property DateButtons As New DateButtonsCollection
        Public Property MinimumDaySize As Size
        Public Property NonAutoSizeHeight As Integer
        Public Property UseOsThemes As DefaultableBoolean

        ''' <summary>The display format, e.g. "dd.MM.yyyy".</summary>
        Public Shadows Property Format As String
            Get
                Return CustomFormat
            End Get
            Set(value As String)
                CustomFormat = value
                MyBase.Format = If(String.IsNullOrEmpty(value), DateTimePickerFormat.Short, DateTimePickerFormat.Custom)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
