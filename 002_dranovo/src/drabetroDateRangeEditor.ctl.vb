' Models the date ranges used by a date-range control. The nested drabetroDateRange structure
' computes month blocks, quarters and year shifts from its DatumVon and DatumBis ends. It also
' turns the current range into filter text for Access, SQL Server, MySQL or DataView row filters.
' Every SQL builder reads the database kind from CFG.Client.MainDB at call time, so the same range
' yields different syntax per configured engine. RangeTypeOptions holds which range kinds are
' enabled and cycles through them, and a changed range reaches handlers by value inside
' drabetroDateRangeEventArgs.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Partial Public Class drabetroDateRangeEditor
    Inherits UserControl

#Region "standard appearance"
    ''' <summary>
    ''' Values are explicit and no member has the value 5. The RangeTypeOptions helpers below give
    ''' Jahr, Quartal and byDatum their own handling and treat every other member, including
    ''' rollMonat and rollJahr, like Monat.
    ''' </summary>
    Public Enum TypeDateRange
        Monat = 0
        Quartal = 1
        Jahr = 2
        byDatum = 3
        rollMonat = 4
        rollJahr = 6

    End Enum
    Public Enum TypeStatisticSequence
        YearMonths
        YearQuarters
        Quarters1
        Quarters2
        Quarters3
        Quarters4
    End Enum
    ''' <summary>
    ''' Bild der Navigationsschaltflächen (Index in ImageNavLeft32/ImageNavRight32, CMDButtonNavImage)
    ''' </summary>
    Public Enum TypeNavButton
        Pfeil = 0
    End Enum

#End Region

    Partial Public Structure drabetroDateRange

        ''' <summary>
        ''' Builds a span of Months whole calendar months ending with EndDate's month, without
        ''' reading this instance. DatumBis is the last day of EndDate's month: add a month, snap to
        ''' the 1st, then step back a day. Example: EndDate on 15 May with Months = 3 gives 1 March
        ''' to 31 May. On any exception the message is shown and a default range is returned.
        ''' </summary>
        Public Function getSpanFromDate(ByVal EndDate As Date, ByVal Months As Integer) As drabetroDateRange
            Try
                Dim retVal As New drabetroDateRange
                retVal.DatumBis = DateAdd(DateInterval.Month, 1, EndDate)
                retVal.DatumBis = New Date(retVal.DatumBis.Year, retVal.DatumBis.Month, 1)
                retVal.DatumBis = DateAdd(DateInterval.Day, -1, retVal.DatumBis)

                retVal.DatumVon = DateAdd(DateInterval.Month, -Months, EndDate)
                retVal.DatumVon = New Date(retVal.DatumVon.Year, retVal.DatumVon.Month, 1)
                ' The extra month makes EndDate's own month count toward Months: going back 3
                ' months from May lands in February, and this step moves the start to March.
                retVal.DatumVon = DateAdd(DateInterval.Month, 1, retVal.DatumVon)
                retVal.DatumVon = New Date(retVal.DatumVon.Year, retVal.DatumVon.Month, 1)

                Return retVal
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return New drabetroDateRange
            End Try
        End Function

        ''' <summary>
        ''' Returns the calendar quarter containing FromDate. DatePart yields the quarter 1 to 4,
        ''' and the If chain turns it into the quarter's first month (1 stays 1, 2 becomes 4, 3
        ''' becomes 7, 4 becomes 10). The end is that start plus three months minus one day, so a
        ''' FromDate in August gives 1 July to 30 September.
        ''' </summary>
        Public Function getQuarterSpan(ByVal FromDate As Date) As drabetroDateRange
            Try
                Dim retVal As New drabetroDateRange
                Dim m As Integer = DatePart(DateInterval.Quarter, FromDate)
                If m = 2 Then
                    m = 4
                ElseIf m = 3 Then
                    m = 7
                ElseIf m = 4 Then
                    m = 10
                End If
                retVal.DatumVon = New Date(FromDate.Year, m, 1)
                retVal.DatumBis = DateAdd(DateInterval.Month, 3, retVal.DatumVon)
                retVal.DatumBis = DateAdd(DateInterval.Day, -1, retVal.DatumBis)
                Return retVal

            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return New drabetroDateRange
            End Try
        End Function

        ''' <summary>
        ''' QuarterIndex is passed straight to New Date as the start month, in the year of this
        ''' instance's DatumBis, so 7 yields 1 July to 30 September. A value outside 1 to 12 throws,
        ''' and the catch returns a default range.
        ''' </summary>
        Public Function getQuarterSpan(ByVal QuarterIndex As Integer) As drabetroDateRange
            Try
                Dim retVal As New drabetroDateRange
                retVal.DatumVon = New Date(Me.DatumBis.Year, QuarterIndex, 1)
                retVal.DatumBis = DateAdd(DateInterval.Month, 3, retVal.DatumVon)
                retVal.DatumBis = DateAdd(DateInterval.Day, -1, retVal.DatumBis)
                Return retVal
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return New drabetroDateRange
            End Try
        End Function

        ''' <summary>
        ''' Same calculation as the overload above, but the year comes from NewYear instead of
        ''' DatumBis; QuarterIndex is again used as the start month.
        ''' </summary>
        Public Function getQuarterSpan(ByVal NewYear As Integer, ByVal QuarterIndex As Integer) As drabetroDateRange
            Try
                Dim retVal As New drabetroDateRange
                retVal.DatumVon = New Date(NewYear, QuarterIndex, 1)
                retVal.DatumBis = DateAdd(DateInterval.Month, 3, retVal.DatumVon)
                retVal.DatumBis = DateAdd(DateInterval.Day, -1, retVal.DatumBis)
                Return retVal
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return New drabetroDateRange
            End Try
        End Function

        ''' <summary>
        ''' Shifts both ends by Years whole years without changing this instance; a negative value
        ''' moves back. DateAdd clamps days that do not exist, so an end on 29 February shifted by
        ''' one year becomes 28 February.
        ''' </summary>
        Public Function getNextRollYearSpan(ByVal Years As Integer) As drabetroDateRange
            Try
                Dim retVal As New drabetroDateRange
                retVal.DatumVon = DateAdd(DateInterval.Year, Years, Me.DatumVon)
                retVal.DatumBis = DateAdd(DateInterval.Year, Years, Me.DatumBis)

                Return retVal
            Catch ex As Exception
                msgDRABETRO(ex.Message)

            End Try
        End Function

        ''' <summary>
        ''' Moves this range in place by whole months and reads only DatumBis; DatumVon is
        ''' recomputed, so the result always spans |Months| months. Example with DatumBis 31 May and
        ''' Months = 3: 1 June, then 1 September, giving DatumVon 1 June and DatumBis 31 August.
        ''' With Months = -3 the same steps give 1 March, DatumVon 1 December and DatumBis the end
        ''' of February.
        ''' </summary>
        Public Sub moveToNextSpan(ByVal Months As Integer)
            Try
                Me.DatumBis = DateAdd(DateInterval.Month, 1, Me.DatumBis)
                Me.DatumBis = New Date(Me.DatumBis.Year, Me.DatumBis.Month, 1)
                Me.DatumBis = DateAdd(DateInterval.Month, Months, Me.DatumBis)

                ' the open end is determined by the one month after the end date
                If Months > 0 Then
                    ' Both branches subtract |Months| months from the exclusive end, so the sign
                    ' of Months only matters for the earlier shift of DatumBis.
                    Me.DatumVon = DateAdd(DateInterval.Month, -Months, Me.DatumBis)
                Else
                    Me.DatumVon = DateAdd(DateInterval.Month, Months, Me.DatumBis)
                End If

                ' Turns the exclusive first-of-month end into the last day of the month before,
                ' e.g. 1 September becomes 31 August.
                Me.DatumBis = DateAdd(DateInterval.Day, -1, Me.DatumBis)
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Writes month/day/year without leading zeros, so 7 May becomes 5/7/ followed by the year.
        ''' That is the month-first order Access reads inside # delimiters; any time of day on Datum
        ''' is dropped.
        ''' </summary>
        Private Function convertDatumAccess(ByVal Datum As Date) As String
            Try
                Dim retval As String = Month(Datum) & "/" & DateAndTime.Day(Datum) & "/" & Year(Datum)
                Return retval
            Catch ex As Exception
                msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "SQL-Zeitraumkonvertierung")
                Return ""

            End Try
        End Function

        ''' <summary>
        ''' Returns a condition that strFeld lies within the range, both ends included. The upper
        ''' bound is always 23:59:59 on DatumBis, so records stamped later on the last day still
        ''' match. strFeld is inserted as written and must be a valid column expression for the
        ''' active engine.
        ''' </summary>
        Public Function sqlSelectZeitraum(ByVal strFeld As String) As String
            Dim strFilter As String = ""
            Try
                With CFG.Client.MainDB
                    If .DBSystem = typDatenbank.Access Then
                        ' Access date literals go between # signs; the end literal appends the
                        ' time to the month/day/year text from convertDatumAccess.
                        strFilter = strFeld & " >=#" & convertDatumAccess(Me.DatumVon) & "# and " & strFeld & " <=#" & convertDatumAccess(Me.DatumBis) & " 23:59:59#"
                    ElseIf .DBSystem = typDatenbank.MSSQL Then
                        ' The Date values are written as yyyy-MM-ddTHH:mm:ss, which the server reads the
                        ' same way under any language setting. If DBSystem matches none of the branches, the filter stays "".
                        strFilter = String.Concat(strFeld, " between '", modMainFunctions.DateToServerDataExpression(Me.DatumVon), "' and '", modMainFunctions.DateToServerDataExpression(New Date(Me.DatumBis.Year, Me.DatumBis.Month, Me.DatumBis.Day, 23, 59, 59)), "' ")
                    ElseIf .DBSystem = typDatenbank.MySQL Then
                        ' Format drops any time on DatumVon, so the MySQL lower bound is midnight
                        ' of that day.
                        strFilter = strFeld & " between '" & Format(Me.DatumVon, "yyyy-MM-dd") & "' and '" & Format(Me.DatumBis, "yyyy-MM-dd") & " 23:59:59'"
                    End If
                End With
                Return strFilter
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Two-column form: the start column must be on or after DatumVon and the end column on or
        ''' before 23:59:59 of DatumBis. A record therefore matches only when both of its columns
        ''' fall inside the range. The per-engine literals are built as in the one-column overload.
        ''' </summary>
        Public Function sqlSelectZeitraum(ByVal vonFeld As String, ByVal bisFeld As String) As String
            Dim strFilter As String = ""
            Try
                With CFG.Client.MainDB
                    If .DBSystem = typDatenbank.Access Then
                        strFilter = vonFeld & " >=#" & convertDatumAccess(Me.DatumVon) & "# and " & bisFeld & " <=#" & convertDatumAccess(Me.DatumBis) & " 23:59:59#"
                    ElseIf .DBSystem = typDatenbank.MSSQL Then
                        strFilter = String.Concat(vonFeld, " >= '", modMainFunctions.DateToServerDataExpression(Me.DatumVon), "' and ", bisFeld, "<='", modMainFunctions.DateToServerDataExpression(New Date(Me.DatumBis.Year, Me.DatumBis.Month, Me.DatumBis.Day, 23, 59, 59)), "'")
                    ElseIf .DBSystem = typDatenbank.MySQL Then
                        strFilter = vonFeld & " >='" & Format(Me.DatumVon, "yyyy-MM-dd") & "' and " & bisFeld & " <= '" & Format(Me.DatumBis, "yyyy-MM-dd") & " 23:59:59'"
                    End If
                End With
                Return strFilter
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' implements the sql filter syntax into a vb filter
        ''' </summary>
        ''' <param name="strFeld"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function RowFilterSelectZeitraum(ByVal strFeld As String) As String
            Try
                ' DataView-style filter text. String.Format converts the Date values with the
                ' current culture, so the literal's layout follows the machine's regional
                ' settings. The upper bound is 23:59:59 on DatumBis.
                Dim strFilter As String = String.Format("{0} >='{1}' and {0} <='{2}'", strFeld, Me.DatumVon, New Date(Me.DatumBis.Year, Me.DatumBis.Month, Me.DatumBis.Day, 23, 59, 59))
                Return strFilter
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' implements the sql filter syntax into a vb filter
        ''' </summary>
        ''' <param name="vonFeld"></param>
        ''' <param name="bisFeld"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function RowFilterSelectZeitraum(ByVal vonFeld As String, ByVal bisFeld As String) As String
            Try
                ' The upper bound is joined with &, so it is converted by Visual Basic's string
                ' conversion rather than by String.Format like the lower bound.
                Dim strFilter As String = String.Format("{0} >='{1}' and {2}", vonFeld, Me.DatumVon, bisFeld + " <='" & New Date(Me.DatumBis.Year, Me.DatumBis.Month, Me.DatumBis.Day, 23, 59, 59) & "'")
                Return strFilter
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Matches rows whose date column falls in calendar year iPart; unlike the quarter and
        ''' month builders it does not read this instance's dates. Access quotes the interval as
        ''' 'yyyy', SQL Server uses the bare datepart keyword, and MySQL calls year().
        ''' </summary>
        Public Function sqlDatePartYear(ByVal ColDatum As String, ByVal iPart As Integer) As String
            Try
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    Return "datepart('yyyy'," & ColDatum & ")=" & iPart.ToString
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                    Return "datepart(yyyy," & ColDatum & ")=" & iPart.ToString
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    Return "year(" & ColDatum & ")=" & iPart.ToString
                Else
                    ' For any engine outside the three, the user sees a notice and the function
                    ' falls through to return an empty string.
                    msgDRABETRO("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                End If
                Return ""
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return ""
            End Try
        End Function


        ''' <summary>
        ''' Matches quarter iPart of the year of DatumBis, not DatumVon, so for a range that crosses
        ''' a year boundary the later year is used. Example: iPart 2 matches April to June of that
        ''' year.
        ''' </summary>
        Public Function sqlDatePartQuartal(ByVal ColDatum As String, ByVal iPart As Integer) As String
            Try
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    Return "datepart('yyyy'," & ColDatum & ")=" & Me.DatumBis.Year.ToString & " and " & "datepart('q'," & ColDatum & ")=" & iPart.ToString
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                    Return "datepart(yyyy," & ColDatum & ")=" & Me.DatumBis.Year.ToString & " and " & "datepart(q," & ColDatum & ")=" & iPart.ToString
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    Return "year(" & ColDatum & ")=" & Me.DatumBis.Year.ToString & " and " & "quarter(" & ColDatum & ")=" & iPart.ToString
                Else
                    msgDRABETRO("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                End If
                Return ""
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Same pattern as the quarter builder, for month iPart of DatumBis's year.
        ''' </summary>
        Public Function sqlDatePartMonth(ByVal ColDatum As String, ByVal iPart As Integer) As String
            Try
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    Return "datepart('yyyy'," & ColDatum & ")=" & Me.DatumBis.Year.ToString & " and " & "datepart('m'," & ColDatum & ")=" & iPart.ToString
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                    Return "datepart(yyyy," & ColDatum & ")=" & Me.DatumBis.Year.ToString & " and " & "datepart(m," & ColDatum & ")=" & iPart.ToString
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    Return "year(" & ColDatum & ")=" & Me.DatumBis.Year.ToString & " and " & "month(" & ColDatum & ")=" & iPart.ToString
                Else
                    msgDRABETRO("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                End If
                Return ""
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Compares only the year part, so all of the calendar years from DatumVon's year to
        ''' DatumBis's year match, inclusive. A range from July to the following June therefore
        ''' covers both full years. The year numbers are written inside quotes.
        ''' </summary>
        Public Function sqlDateRangeYear(ByVal strFeld As String) As String

            Dim strFilter As String = ""
            Try
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    strFilter = "datepart('yyyy'," & strFeld & ") between '" & Me.DatumVon.Year.ToString & "' and '" & Me.DatumBis.Year.ToString & "'"
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                    strFilter = "datepart(yyyy," & strFeld & ") between '" & Me.DatumVon.Year.ToString & "' and '" & Me.DatumBis.Year.ToString & "'"
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    strFilter = "year(" & strFeld & ") between '" & Me.DatumVon.Year.ToString & "' and '" & Me.DatumBis.Year.ToString & "'"
                Else
                    msgDRABETRO("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                End If
                Return strFilter
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return ""
            End Try
        End Function

    End Structure

    ''' <summary>
    ''' Flags for which range kinds can be selected; by default only month is enabled. The fields
    ''' are public and read on every call, so changing them takes effect immediately for the helpers
    ''' below.
    ''' </summary>
    Public Class RangeTypeOptions

        Public SupportYear As Boolean = False
        Public SupportMonth As Boolean = True
        Public SupportQuarter As Boolean = False
        Public SupportFreeRange As Boolean = False


        ''' <summary>
        ''' Browsable(False) hides this from the designer's property grid. It is True only when at
        ''' least two kinds are enabled, since with one kind there is nothing to switch between.
        ''' </summary>
        <Browsable(False)>
        Public ReadOnly Property TypeSelectionVisible As Boolean
            Get
                Try
                    Dim x As Integer = 0
                    If SupportYear Then x += 1
                    If SupportQuarter Then x += 1
                    If SupportMonth Then x += 1
                    If SupportFreeRange Then x += 1

                    Return x > 1
                Catch ex As Exception
                    msgDRABETRO(ex.Message, MsgBoxStyle.Exclamation, "Zeitraumnavigator")
                    Return False
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Only Jahr, byDatum and Quartal get their own caption; Monat, rollMonat, rollJahr and any
        ''' other value all return "Monat".
        ''' </summary>
        Public Function RangeTypeToCaption(ByVal index As TypeDateRange) As String
            Try
                If index = TypeDateRange.Jahr Then Return "Jahr"
                If index = TypeDateRange.byDatum Then Return "Von ... bis"
                If index = TypeDateRange.Quartal Then Return "Quartal"
                '-->index = monat
                Return "Monat"
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Function

        ''' <summary>
        ''' Maps each kind to a selector tab: Monat 0, Quartal 1, byDatum 2, Jahr 3. Every other
        ''' value, including the rolling kinds, lands on tab 0; this tab order differs from the
        ''' cycling order used below.
        ''' </summary>
        Public Function RangeTypeToSelectorTabIndex(ByVal index As TypeDateRange) As Integer
            Try
                If index = TypeDateRange.Jahr Then Return 3
                If index = TypeDateRange.byDatum Then Return 2
                If index = TypeDateRange.Quartal Then Return 1
                '-->index = monat
                Return 0
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Function

        ''' <summary>
        ''' Cycles forward through the enabled kinds in the fixed order Jahr, Monat, Quartal,
        ''' byDatum, wrapping from the last to the first. Example: with year and quarter enabled the
        ''' list is Jahr, Quartal, so Quartal returns Jahr and Jahr returns Quartal. If e is not
        ''' enabled, IndexOf gives -1 and the first enabled kind comes back. With nothing enabled,
        ''' lst(0) throws and the catch returns Monat.
        ''' </summary>
        Public Function NextSupportedType(ByVal e As TypeDateRange) As TypeDateRange
            Try
                Dim lst As New Collection(Of TypeDateRange)
                If SupportYear Then lst.Add(TypeDateRange.Jahr)
                If SupportMonth Then lst.Add(TypeDateRange.Monat)
                If SupportQuarter Then lst.Add(TypeDateRange.Quartal)
                If SupportFreeRange Then lst.Add(TypeDateRange.byDatum)
                Dim index As Integer = lst.IndexOf(e)
                If index = lst.Count - 1 Then Return lst(0)

                Return lst(index + 1)
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return TypeDateRange.Monat
            End Try
        End Function

        ''' <summary>
        ''' Uses the same list, stepping backward and wrapping from the first to the last. An e that
        ''' is not enabled gives index -1, so lst(-2) throws and the catch shows the error and
        ''' returns Monat.
        ''' </summary>
        Public Function PreviousSupportedType(ByVal e As TypeDateRange) As TypeDateRange
            Try
                Dim lst As New Collection(Of TypeDateRange)
                If SupportYear Then lst.Add(TypeDateRange.Jahr)
                If SupportMonth Then lst.Add(TypeDateRange.Monat)
                If SupportQuarter Then lst.Add(TypeDateRange.Quartal)
                If SupportFreeRange Then lst.Add(TypeDateRange.byDatum)
                Dim index As Integer = lst.IndexOf(e)
                If index = 0 Then Return lst(lst.Count - 1)
                Return lst(index - 1)
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return TypeDateRange.Monat
            End Try
        End Function

    End Class

    ''' <summary>
    ''' Handlers receive only the event args, with no sender argument.
    ''' </summary>
    Public Delegate Sub DateRangeChangedEventHandler(ByVal e As drabetroDateRangeEventArgs)

    Public Structure drabetroDateRangeEventArgs
        ''' <summary>
        ''' drabetroDateRange is a Structure, so handlers receive a copy, and changing it does not touch
        ''' the sender's range.
        ''' </summary>
        Public DateSpan As drabetroDateRange
    End Structure


End Class
