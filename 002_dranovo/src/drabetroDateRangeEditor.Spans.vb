' Keeps the span logic of a date range picker control. A structure holds a from and a to date, can
' format itself, and can compute the adjacent span. The control members keep the current span,
' show it as caption text, and turn it into SQL or row filter conditions. The displayed span lives
' in ZRSpan, and FreeSpan is used instead when the range type is byDatum; resetDateRange copies
' ZRSpan into FreeSpan. Every member that changes ZRSpan ends with readDateRange to refresh the
' caption, and moveDateRange, refreshDateRange and gotoDateRange then raise DateRangeChanged,
' while resetDateRange does not. refreshDateRange does nothing until initializeDateRangeEditor has
' cleared isLoading.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolTip
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports System.Windows.Forms
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinChart
Imports TXTextControl
Imports VB = Microsoft.VisualBasic


Partial Public Class drabetroDateRangeEditor
    Inherits System.Windows.Forms.UserControl



    Partial Public Structure drabetroDateRange
        ''' <summary>
        ''' First day of the span; the Monat and Jahr captions, quartRangeYearString and the Jahr
        ''' branch of sqlDatePart read only this date.
        ''' </summary>
        Public DatumVon As Date
        ''' <summary>
        ''' Last day of the span; getNextSpan and refreshDateRange derive the new span from this
        ''' date alone, ignoring DatumVon.
        ''' </summary>
        Public DatumBis As Date

        ''' <summary>
        ''' Abbreviated month names come from the current culture, so the text differs between
        ''' locales.
        ''' </summary>
        ReadOnly Property shortRangeString As String
            Get
                Try
                    Return (Format(DatumVon, "MMM yyyy") & " - " & Format(DatumBis, "MMM yyyy"))
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return ""
                End Try
            End Get
        End Property
        ReadOnly Property longRangeString As String
            Get
                Try
                    Return (Format(DatumVon, "MMMM yyyy") & " - " & Format(DatumBis, "MMMM yyyy"))
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return ""
                End Try
            End Get
        End Property
        ReadOnly Property dateRangeString As String
            Get
                Try
                    ' For 1 Apr 2023 to 30 Jun 2023 this gives "04 2023 - 06 2023".
                    Return (Format(DatumVon, "MM yyyy") & " - " & Format(DatumBis, "MM yyyy"))
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return ""
                End Try
            End Get
        End Property
        ReadOnly Property completeRangeString As String
            Get
                Try
                    ' Day and month are joined by a dot but the year follows a space, for example
                    ' "01.04 2023 - 30.06 2023".
                    Return (Format(DatumVon, "dd.MM yyyy") & " - " & Format(DatumBis, "dd.MM yyyy"))
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return ""
                End Try
            End Get
        End Property
        ReadOnly Property yearRangeYearString As String
            Get
                Try
                    Return (DatumVon.Year.ToString & " - " & DatumBis.Year.ToString)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return ""
                End Try
            End Get
        End Property
        ReadOnly Property quartRangeYearString As String
            Get
                Try
                    ' Only DatumVon is used; DatePart returns 1 to 4, so 1 Apr 2023 gives "2.
                    ' Quartal 2023" whatever DatumBis holds.
                    Return (DatePart(DateInterval.Quarter, DatumVon) & ". Quartal " & DatumVon.Year.ToString)
                Catch ex As Exception
                    msgDRABETRO(ex.Message)
                    Return ""
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Returns the span of Months whole months that follows the current DatumBis, or precedes
        ''' it when Months is negative. For DatumBis 31 Mar 2023 and Months 3 the result is 1 Apr to
        ''' 30 Jun 2023; for Months -3 it is 1 Oct to 31 Dec 2022.
        ''' </summary>
        Public Function getNextSpan(ByVal Months As Integer) As drabetroDateRange
            Try
                Dim tmpDateRange As New drabetroDateRange

                ' Moving one month on and then snapping to day 1 gives the first day after the
                ' current span when DatumBis is a month end, for example 31 Mar becomes 30 Apr and
                ' then 1 Apr.
                tmpDateRange.DatumBis = DateAdd(DateInterval.Month, 1, Me.DatumBis)
                tmpDateRange.DatumBis = New Date(tmpDateRange.DatumBis.Year, tmpDateRange.DatumBis.Month, 1)
                ' DatumBis now temporarily holds the first day after the new span.
                tmpDateRange.DatumBis = DateAdd(DateInterval.Month, Months, tmpDateRange.DatumBis)
                ' Forward, the start lies Months before that exclusive end (1 Jul minus 3 gives 1
                ' Apr). Backward, the end already moved back to 1 Jan, so adding the negative
                ' Months again gives the start of 1 Oct.
                If Months > 0 Then
                    tmpDateRange.DatumVon = DateAdd(DateInterval.Month, 0 - Months, tmpDateRange.DatumBis)
                Else
                    tmpDateRange.DatumVon = DateAdd(DateInterval.Month, Months, tmpDateRange.DatumBis)
                End If

                ' Turns the exclusive end into the last day of the span, for example 1 Jul becomes
                ' 30 Jun.
                tmpDateRange.DatumBis = DateAdd(DateInterval.Day, -1, tmpDateRange.DatumBis)

                Return tmpDateRange
            Catch ex As Exception
                msgDRABETRO(ex.Message)

                ' For a structure, Nothing yields the default value, so both dates come back as
                ' Date.MinValue.
                Return Nothing
            End Try
        End Function

    End Structure


    ''' <summary>
    ''' The getter reads only nextRange, but the setter writes both buttons, so they stay equal as
    ''' long as padding is set through this property.
    ''' </summary>
    Public Property CMDButtonPadding As Size
        Get
            Try
                Return nextRange.Padding
            Catch ex As Exception
                ' Returns an empty Size without showing a message.
                Return Nothing
            End Try
        End Get
        Set(value As Size)
            Try
                nextRange.Padding = value
                prevRange.Padding = value

            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' The flag is stored before the tooltip is rebuilt, so it keeps the new value even if the
    ''' tooltip call fails.
    ''' </summary>
    Public Property CMDWheelEnablead As Boolean
        Get
            Return isMouseWheelEnabled
        End Get
        Set(value As Boolean)
            Try
                isMouseWheelEnabled = value
                Dim cmdTooltip As New UltraToolTipInfo
                If value Then
                    cmdTooltip.ToolTipTitle = "Zeitraumwahl per Mausrad:"
                    cmdTooltip.ToolTipTextFormatted = "Klicken Sie auf den Zeitraumtext, um ihn zu aktivieren und drehen Sie dann das Mausrad.<br/>Sie können den gewünschten Zeitraum mit der OK-Schaltfläche übernehmen, oder indem Sie die ENTER-Taste drücken."
                Else
                    ' Blank title and text leave the caption with an empty tooltip rather than
                    ' removing it.
                    cmdTooltip.ToolTipTitle = ""
                    cmdTooltip.ToolTipText = ""
                End If
                ' Each set replaces the caption's tooltip with a newly built one.
                Me.UltraToolTipManager1.SetUltraToolTip(Me.DateRangeCaption, cmdTooltip)
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Returns FreeSpan for the byDatum type and ZRSpan for every other type.
    ''' </summary>
    Public ReadOnly Property activeDateSpan As drabetroDateRange
        Get
            Try
                If typZR = TypeDateRange.byDatum Then
                    Return Me.FreeSpan
                End If
                Return Me.ZRSpan
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Re-centres the span on today with the new month count via resetDateRange, so no
    ''' DateRangeChanged event is raised.
    ''' </summary>
    Public Sub setRangeValue(ByVal Months As Integer)
        Try
            Me.RangeValue = Months
            resetDateRange()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Steps the span one unit in the direction given by goForward. Rolling years move by one year
    ''' through getNextRollYearSpan; all other types move by RangeValue months through getNextSpan.
    ''' </summary>
    Private Sub moveDateRange()
        Try
            Dim tmpDateRange As New drabetroDateRange

            If goForward Then
                If typZR = TypeDateRange.rollJahr Then
                    tmpDateRange = ZRSpan.getNextRollYearSpan(1)
                Else
                    tmpDateRange = ZRSpan.getNextSpan(Me.RangeValue)
                End If
                ' A step whose end year passes mYear.MaxValue is dropped silently, leaving ZRSpan
                ' and the caption unchanged.
                If tmpDateRange.DatumBis.Year <= mYear.MaxValue Then
                    ZRSpan = tmpDateRange
                    readDateRange()
                    ' The caption is updated on every step, but the event fires only while
                    ' doScroll is zero.
                    If doScroll = 0 Then
                        Dim e As New drabetroDateRangeEventArgs
                        e.DateSpan = ZRSpan
                        RaiseEvent DateRangeChanged(e)
                    End If
                End If
            Else
                If typZR = TypeDateRange.rollJahr Then
                    tmpDateRange = ZRSpan.getNextRollYearSpan(-1)
                Else
                    tmpDateRange = ZRSpan.getNextSpan(-Me.RangeValue)
                End If
                ' Backward steps are checked against the start year instead, using mYear.MinValue.
                If tmpDateRange.DatumVon.Year >= mYear.MinValue Then
                    ZRSpan = tmpDateRange
                    readDateRange()
                    If doScroll = 0 Then
                        Dim e As New drabetroDateRangeEventArgs
                        e.DateSpan = ZRSpan
                        RaiseEvent DateRangeChanged(e)
                    End If
                End If

            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the span around the current DatumBis after a type or length change and raises
    ''' DateRangeChanged unless a suppression was requested.
    ''' </summary>
    Public Sub refreshDateRange()
        Try
            ' Before initializeDateRangeEditor clears isLoading, calls are ignored entirely.
            If isLoading Then Return

            If typZR = TypeDateRange.Jahr Or typZR = TypeDateRange.rollJahr Then
                ' Year types anchor on 31 Dec of the current end year, so an end of 30 Jun 2023 is
                ' re-anchored on 31 Dec 2023.
                Me.ZRSpan = Me.ZRSpan.getSpanFromDate(New Date(Me.ZRSpan.DatumBis.Year, 12, 31), Me.RangeValue)
            ElseIf typZR = TypeDateRange.Quartal Then
                Me.ZRSpan = Me.ZRSpan.getQuarterSpan(Me.ZRSpan.DatumBis)
            Else
                Me.ZRSpan = Me.ZRSpan.getSpanFromDate(Me.ZRSpan.DatumBis, Me.RangeValue)
            End If
            readDateRange()
            ' isDisabled is a one-shot flag from disableForTypeReset: it suppresses exactly one
            ' event and is then cleared.
            If Me.isDisabled Then
                Me.isDisabled = False
                Return
            End If
            Dim evt As New drabetroDateRangeEventArgs
            evt.DateSpan = ZRSpan
            RaiseEvent DateRangeChanged(evt)
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the span around today with the same type rules as refreshDateRange and mirrors it
    ''' into FreeSpan, without raising an event.
    ''' </summary>
    Public Sub resetDateRange()
        Try
            If typZR = TypeDateRange.Jahr Or typZR = TypeDateRange.rollJahr Then
                Me.ZRSpan = Me.ZRSpan.getSpanFromDate(New Date(Today.Year, 12, 31), Me.RangeValue)
            ElseIf typZR = TypeDateRange.Quartal Then
                Me.ZRSpan = Me.ZRSpan.getQuarterSpan(Today)
            Else
                ' Now carries the time of day, which is why FreeSpan below is rebuilt from date
                ' parts.
                Me.ZRSpan = Me.ZRSpan.getSpanFromDate(Now, Me.RangeValue)
            End If

            With Me.ZRSpan
                ' Rebuilding from year, month and day drops any time component, so FreeSpan holds
                ' pure dates.
                Me.FreeSpan.DatumVon = New Date(.DatumVon.Year, .DatumVon.Month, .DatumVon.Day)
                Me.FreeSpan.DatumBis = New Date(.DatumBis.Year, .DatumBis.Month, .DatumBis.Day)
            End With

            readDateRange()
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves to the span ending at EndDate and always raises the event, ignoring doScroll and
    ''' isDisabled. Dates outside the mYear range are ignored.
    ''' </summary>
    Public Sub gotoDateRange(ByVal EndDate As Date)
        Try
            If EndDate.Year >= mYear.MinValue And EndDate.Year <= mYear.MaxValue Then
                ' getSpanFromDate is used for every type here, unlike the Jahr and Quartal special
                ' cases in refreshDateRange.
                Me.ZRSpan = Me.ZRSpan.getSpanFromDate(EndDate, Me.RangeValue)
                readDateRange()
                Dim e As New drabetroDateRangeEventArgs
                e.DateSpan = ZRSpan
                RaiseEvent DateRangeChanged(e)
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Arms the one-shot suppression checked by refreshDateRange.
    ''' </summary>
    Public Sub disableForTypeReset()
        Try
            Me.isDisabled = True
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Private ReadOnly Property StatisticSequenceString As String
        Get
            Try
                If StatisticSequence = TypeStatisticSequence.YearMonths Then
                    Return " (Monate)"
                ElseIf StatisticSequence = TypeStatisticSequence.YearQuarters Then
                    Return " (Quartale)"
                ElseIf StatisticSequence = TypeStatisticSequence.Quarters1 Then
                    Return " (1. Quartal)"
                ElseIf StatisticSequence = TypeStatisticSequence.Quarters2 Then
                    Return " (2. Quartal)"
                ElseIf StatisticSequence = TypeStatisticSequence.Quarters3 Then
                    Return " (3. Quartal)"
                Else
                    ' Any sequence not matched above, Quarters4 included, falls through to the
                    ' fourth quarter text.
                    Return " (4. Quartal)"
                End If
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Builds one condition on column ColDatum for part iPart of the span. For Jahr, iPart is a
    ''' year offset from DatumVon. For Quartal and Monat, it is the quarter or month number within
    ''' the year of DatumBis. For MSSQL with Jahr, a start year of 2021 and iPart 2, the result is
    ''' "datepart(yyyy,Col)=2023". ColDatum is concatenated as given.
    ''' </summary>
    Public Function sqlDatePart(ByVal ColDatum As String, ByVal iPart As Integer) As String
        Try
            ' The dialects differ only in syntax: Access quotes the interval code, MSSQL leaves it
            ' bare, and MySQL uses year(), quarter() and month().
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                If DateRangeType = TypeDateRange.Jahr Then
                    Return "datepart('yyyy'," & ColDatum & ")=" & (Me.ZRSpan.DatumVon.Year + iPart).ToString
                ElseIf DateRangeType = TypeDateRange.Quartal Then
                    Return "datepart('yyyy'," & ColDatum & ")=" & Me.ZRSpan.DatumBis.Year.ToString & " and datepart('q'," & ColDatum & ")=" & iPart.ToString
                ElseIf DateRangeType = TypeDateRange.Monat Then
                    Return "datepart('yyyy'," & ColDatum & ")=" & Me.ZRSpan.DatumBis.Year.ToString & " and datepart('m'," & ColDatum & ")=" & iPart.ToString
                Else
                    Return ""
                End If
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                If DateRangeType = TypeDateRange.Jahr Then
                    Return "datepart(yyyy," & ColDatum & ")=" & (Me.ZRSpan.DatumVon.Year + iPart).ToString
                ElseIf DateRangeType = TypeDateRange.Quartal Then
                    Return "datepart(yyyy," & ColDatum & ")=" & Me.ZRSpan.DatumBis.Year.ToString & " and datepart(q," & ColDatum & ")=" & iPart.ToString
                ElseIf DateRangeType = TypeDateRange.Monat Then
                    Return "datepart(yyyy," & ColDatum & ")=" & Me.ZRSpan.DatumBis.Year.ToString & " and datepart(m," & ColDatum & ")=" & iPart.ToString
                Else
                    Return ""
                End If
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                If DateRangeType = TypeDateRange.Jahr Then
                    Return "year(" & ColDatum & ")=" & (Me.ZRSpan.DatumVon.Year + iPart).ToString
                ElseIf DateRangeType = TypeDateRange.Quartal Then
                    Return "year(" & ColDatum & ")=" & Me.ZRSpan.DatumBis.Year.ToString & " and quarter(" & ColDatum & ")=" & iPart.ToString
                ElseIf DateRangeType = TypeDateRange.Monat Then
                    Return "year(" & ColDatum & ")=" & Me.ZRSpan.DatumBis.Year.ToString & " and month(" & ColDatum & ")=" & iPart.ToString
                Else
                    Return ""
                End If
            Else
                ' For an unlisted database system the user is told and an empty condition is
                ' returned.
                msgDRABETRO("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                Return ""
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Builds an inclusive range condition on strFeld for the active span, choosing FreeSpan for
    ''' byDatum exactly as activeDateSpan does.
    ''' </summary>
    Public Function sqlZeitraum(ByVal strFeld As String, Optional ByVal ForRowFilter As Boolean = False) As String
        Try
            Dim tmpspan As drabetroDateRange
            If Me.DateRangeType = TypeDateRange.byDatum Then
                tmpspan = Me.FreeSpan
            Else
                tmpspan = Me.ZRSpan
            End If

            Dim strReturn As String = ""
            If ForRowFilter Then
                ' For a DataView row filter the dates are turned into text by Visual Basic's
                ' implicit conversion, which follows the current culture.
                strReturn = strFeld & " >='" & tmpspan.DatumVon & "' and " & strFeld & " <='" & tmpspan.DatumBis & "'"
            Else
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ' Access date literals sit between # signs in month/day/year order, for
                    ' example "#4/1/2023#".
                    strReturn = strFeld & " >=#" & ConvertDatumToSQL(tmpspan.DatumVon) & "# and " & strFeld & " <=#" & ConvertDatumToSQL(tmpspan.DatumBis) & "#"
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    ' TO_DAYS compares whole days, so any time of day on the last date still falls
                    ' inside the range.
                    strReturn = " TO_DAYS(" + strFeld + ") between TO_DAYS('" & Format(tmpspan.DatumVon, "yyyy-MM-dd") & "') and TO_DAYS('" & Format(tmpspan.DatumBis, "yyyy-MM-dd") & " 23:59:59')"
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                    ' The upper bound is moved to 23:59:59 on the last day so that rows timed
                    ' later that day are included.
                    strReturn = strFeld & " between '" & modMainFunctions.DateToServerDataExpression(tmpspan.DatumVon) & "' and '" & modMainFunctions.DateToServerDataExpression(New Date(tmpspan.DatumBis.Year, tmpspan.DatumBis.Month, tmpspan.DatumBis.Day, 23, 59, 59)) & "' "
                End If
            End If

            Return strReturn
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return ""
        End Try

    End Function


    ''' <summary>
    ''' Sets the navigation tooltips, builds the initial span around today and can raise one change
    ''' event.
    ''' </summary>
    Public Sub initializeDateRangeEditor(Optional ByVal RaiseChangeEvent As Boolean = False)
        Try
            Dim cmdTooltip As UltraToolTipInfo

            cmdTooltip = New UltraToolTipInfo
            cmdTooltip.ToolTipText = "Zeitraum: vorwärts blättern."
            Me.UltraToolTipManager1.SetUltraToolTip(Me.nextRange, cmdTooltip)

            cmdTooltip = New UltraToolTipInfo
            cmdTooltip.ToolTipText = "Zeitraum: zurück blättern."
            Me.UltraToolTipManager1.SetUltraToolTip(Me.prevRange, cmdTooltip)

            cmdTooltip = New UltraToolTipInfo
            cmdTooltip.ToolTipText = "Zeitraum: Auswahlliste anzeigen."
            Me.UltraToolTipManager1.SetUltraToolTip(Me.dropDownSelector, cmdTooltip)

            resetDateRange()

            If RaiseChangeEvent Then
                Dim e As New drabetroDateRangeEventArgs
                e.DateSpan = ZRSpan
                RaiseEvent DateRangeChanged(e)
            End If
            ' isLoading is cleared only at the end, so an exception earlier leaves
            ' refreshDateRange disabled.
            isLoading = False

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the initialisation only while isLoading is still set, so a control initialised
    ''' explicitly beforehand is not reset again.
    ''' </summary>
    Private Sub drabetroDateRangeEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If isLoading Then
                initializeDateRangeEditor()
            End If

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the caption text for the current type. Types without a branch, such as byDatum, leave
    ''' the previous caption unchanged.
    ''' </summary>
    Private Sub readDateRange()
        Try

            ' With a statistic sequence only Jahr and rollJahr are captioned; Jahr appends the
            ' sequence text, for example "2023 (Quartale)".
            If Me.UseStatisticSequence Then
                If typZR = TypeDateRange.Jahr Then
                    Me.DateRangeCaption.Text = Me.ZRSpan.DatumVon.Year.ToString & Me.StatisticSequenceString
                ElseIf typZR = TypeDateRange.rollJahr Then
                    Me.DateRangeCaption.Text = Me.ZRSpan.yearRangeYearString
                End If
            Else
                If typZR = TypeDateRange.Monat Then
                    ' Shows the full month name of the start date, for example "April 2023" under
                    ' a German culture.
                    Me.DateRangeCaption.Text = Format(Me.ZRSpan.DatumVon, "MMMM yyyy")
                ElseIf typZR = TypeDateRange.rollMonat Then
                    Me.DateRangeCaption.Text = Me.ZRSpan.shortRangeString
                ElseIf typZR = TypeDateRange.Jahr Then
                    Me.DateRangeCaption.Text = Me.ZRSpan.DatumVon.Year.ToString
                ElseIf typZR = TypeDateRange.rollJahr Then
                    Me.DateRangeCaption.Text = Me.ZRSpan.yearRangeYearString
                ElseIf typZR = TypeDateRange.Quartal Then
                    Me.DateRangeCaption.Text = Me.ZRSpan.quartRangeYearString
                End If
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Produces month/day/year without zero padding, for example 5 Mar 2023 becomes "3/5/2023", for
    ''' use inside Access # literals.
    ''' </summary>
    Private Function ConvertDatumToSQL(ByVal Datum As DateTime) As String
        Try
            Return Datum.Month & "/" & Datum.Day & "/" & Datum.Year
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Datumsumwandlung")
            Return ""
        End Try
    End Function

End Class
