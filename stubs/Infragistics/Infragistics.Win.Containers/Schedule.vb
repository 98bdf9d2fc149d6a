' Stand-in for Infragistics.Win.UltraWinSchedule and its CalendarCombo namespace (stubs/Infragistics): UltraCalendarInfo
' keeps the active day and raises AfterActiveDayChanged; UltraMonthViewMulti is a MonthCalendar that shows and sets
' that day; UltraCalendarCombo is a DateTimePicker.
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

    Public Class UltraMonthViewMulti
        Inherits MonthCalendar
        Implements ISupportInitialize

        Private _info As UltraCalendarInfo
        Private _showing As Boolean

        Public Sub New()
            MaxSelectionCount = 1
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
            Get
                Return ShowWeekNumbers
            End Get
            Set(value As Boolean)
                ShowWeekNumbers = value
            End Set
        End Property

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
            If _info.ActiveDay Is Nothing Then Return
            _showing = True
            Try
                SetDate(_info.ActiveDay.Date)
            Finally
                _showing = False
            End Try
        End Sub

        ''' <summary>A day the user clicks becomes the calendar info's active day.</summary>
        Protected Overrides Sub OnDateSelected(drevent As DateRangeEventArgs)
            MyBase.OnDateSelected(drevent)
            If Not _showing AndAlso _info IsNot Nothing Then _info.GetDay(drevent.Start, True).Activated = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Appearance IsNot Nothing AndAlso Not Appearance.BackColor.IsEmpty Then BackColor = Color.FromArgb(255, Appearance.BackColor)
            Dim header As Appearance = CalendarLook?.MonthHeaderAppearance
            If header IsNot Nothing Then
                If Not header.BackColor.IsEmpty Then TitleBackColor = Color.FromArgb(255, header.BackColor)
                If Not header.ForeColor.IsEmpty Then TitleForeColor = header.ForeColor
            End If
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
