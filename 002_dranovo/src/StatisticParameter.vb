''' <summary>
''' Holds the current selection of a statistics view and announces changes through ParameterChanged:
''' the subject (cash box, account or cost center), which cash box figure to show and the year
''' window. TypeData, SetDateRangeParameter, SelectAccount, SelectCostCenter and YearNavigate raise
''' the event, while the Subject and TypeDataRange setters change state silently. The selection
''' methods skip the event when the same item is already selected. The year window ends at
''' YearsRangeBase and spans YearsRangeCount years, starting at the current year with a count of 5.
''' </summary>
Public Class StatisticParameter

    Public Enum TypeStatisticSubject
        CashBoxData
        AccountData
        CostCenterData
    End Enum

    Public Enum TypeCashBoxData
        PayIn
        PayOut
        Saldo
    End Enum

    ''' <summary>
    ''' Subject and figure type are stored as integers and converted to and from their enums by the
    ''' properties.
    ''' </summary>
    Private iSubject As Integer = 0
    Private iData As Integer = 0
    ''' <summary>
    ''' ID holds the selected account, sValue the cost center number, and S the caption for both; S
    ''' keeps "Kasse" until an account or cost center is selected.
    ''' </summary>
    Private ID As Long
    Private sValue As String = ""
    Private S As String = "Kasse"

    Private YearBase As Integer
    Private YearRange As Integer = 5
    Private MyRange As StatisticDataTable.TypeStatisticRange

    Public RowCaptionColumn As Integer = 0

    Public Event ParameterChanged(sender As Object, e As System.EventArgs)

    Public Sub New()
        Try
            YearBase = Today.Year
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Public Property Subject() As TypeStatisticSubject
        Get
            Try
                Return iSubject
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return TypeStatisticSubject.CashBoxData
            End Try
        End Get
        Set(value As TypeStatisticSubject)
            Try
                iSubject = value
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    Public Property TypeData() As TypeCashBoxData
        Get
            Try
                Return iData
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return TypeCashBoxData.Saldo
            End Try
        End Get
        Set(value As TypeCashBoxData)
            Try
                ' Assigning the current value again raises no event, so listeners only rebuild on
                ' a real change.
                If value = iData Then Exit Property
                iData = value
                RaiseEvent ParameterChanged(Me, New System.EventArgs())
            Catch ex As Exception
                msgDRABETRO(ex.Message)
            End Try
        End Set
    End Property

    ReadOnly Property Value() As Long
        Get
            Return ID
        End Get
    End Property

    ReadOnly Property StringValue() As String
        Get
            Return sValue
        End Get
    End Property

    ReadOnly Property SubjectCaption() As String
        Get
            ' For cash box data the caption follows whatever cash box is selected in cdCashBox;
            ' the other subjects use the caption passed to SelectAccount or SelectCostCenter.
            Return If(Subject = TypeStatisticSubject.CashBoxData, cdCashBox.SelectedCashBoxCaption, S)
        End Get
    End Property

    Public Property TypeDataRange() As StatisticDataTable.TypeStatisticRange
        Get
            Return MyRange
        End Get
        Set(value As StatisticDataTable.TypeStatisticRange)
            MyRange = value
        End Set
    End Property

    ReadOnly Property YearsRangeCount() As Long
        Get
            Return YearRange
        End Get
    End Property

    ReadOnly Property YearsRangeBase() As Integer
        Get
            Return YearBase
        End Get
    End Property

    ''' <summary>
    ''' The month view shows only the base year; the year view shows the first and last year, so
    ''' base 10 with range 5 gives "6 - 10".
    ''' </summary>
    ReadOnly Property YearsRangeToString()
        Get
            If MyRange = StatisticDataTable.TypeStatisticRange.ShowMonths Then
                Return YearBase.ToString
            Else
                Return (YearBase + 1 - YearRange).ToString & " - " & YearBase.ToString
            End If
        End Get
    End Property

    ''' <summary>
    ''' "show12" switches to the month view, and "show5" or "show10" switch to the year view with
    ''' that many years. A request that changes nothing returns without an event.
    ''' </summary>
    Public Sub SetDateRangeParameter(value As String)
        Try

            If value = "show12" Then
                If MyRange = StatisticDataTable.TypeStatisticRange.ShowYears Then MyRange = StatisticDataTable.TypeStatisticRange.ShowMonths Else Exit Sub
            ElseIf value = "show5" Then
                ' Coming from the month view always switches to years, even with the same count;
                ' within the year view only a different count counts as a change.
                If MyRange = StatisticDataTable.TypeStatisticRange.ShowMonths Or YearRange <> 5 Then
                    MyRange = StatisticDataTable.TypeStatisticRange.ShowYears
                    YearRange = 5
                Else
                    Exit Sub
                End If
            ElseIf value = "show10" Then
                If MyRange = StatisticDataTable.TypeStatisticRange.ShowMonths Or YearRange <> 10 Then
                    MyRange = StatisticDataTable.TypeStatisticRange.ShowYears
                    YearRange = 10
                Else
                    Exit Sub
                End If
            End If
            ' Strings other than the three above reach this line with no state change and still
            ' raise the event.
            RaiseEvent ParameterChanged(Me, New System.EventArgs())

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Public Sub SelectAccount(AccountID As Long, Caption As String)
        Try
            ' Reselecting the same account returns early; selecting the same ID under another
            ' subject still switches.
            If Subject = TypeStatisticSubject.AccountData And ID = AccountID Then Exit Sub
            S = Caption
            ID = AccountID
            ' Subject is set through its property, which raises nothing, so this selection fires
            ' exactly one event.
            Subject = TypeStatisticSubject.AccountData
            RaiseEvent ParameterChanged(Me, New System.EventArgs())
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Public Sub SelectCostCenter(CostCenterNumber As String, Caption As String)
        Try
            ' Cost centers are matched by number string, not by ID, and the same early-exit rule
            ' applies.
            If Subject = TypeStatisticSubject.CostCenterData And sValue = CostCenterNumber Then Exit Sub
            S = Caption
            sValue = CostCenterNumber
            Subject = TypeStatisticSubject.CostCenterData
            RaiseEvent ParameterChanged(Me, New System.EventArgs())
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shifts the window by value years, so -1 with range 5 turns "6 - 10" into "5 - 9". Returns
    ''' "-Fehler-" if anything throws, including a ParameterChanged handler.
    ''' </summary>
    Public Function YearNavigate(value As Integer) As String
        Try
            YearBase += value
            RaiseEvent ParameterChanged(Me, New System.EventArgs())
            Return CStr(YearsRangeToString)
        Catch ex As Exception
            Return "-Fehler-"
        End Try
    End Function

    Public Function TypeDataToString() As String
        Try
            ' Captions follow the enum order PayIn, PayOut, Saldo, and an out-of-range iData
            ' yields "-Fehler-".
            Dim captions() As String = {"Einnahmen", "Ausgaben", "Saldo"}
            Return captions(iData)
        Catch ex As Exception
            Return "-Fehler-"
        End Try
    End Function


End Class
