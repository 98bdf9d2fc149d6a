' Builds the in-memory tables behind the cash statistics and fills them from database queries.
' StatisticDataTable owns a DataTable with an id column, a Bezeichnung column, a block of Double
' value columns for either months or a number of years, and a computed Gesamt column that adds up
' that block. It can switch between the two layouts in place. StatisticOperator loads the SK and
' KS lookup tables when it is built. Its Refresh methods take such a table, run one aggregate
' query for each row and value column, and write each result by column index starting at index 2.
' Errors are caught inside each member and their message text is passed to msgDRABETRO.
Imports System.Data.OleDb
Imports System.Data
Imports DRABETRO.Components
Public Class StatisticDataTable
    '------------------------------------------------------------------------------
#Region " Fields "
    ''' <summary>
    ''' The table handed out through Table. Columns 0 and 1 are id and Bezeichnung, the value
    ''' columns follow from index 2, and Gesamt is always rebuilt as the last column.
    ''' </summary>
    Private T As System.Data.DataTable
    ''' <summary>
    ''' Records which value-column layout T currently has, so SetRangeMonths and SetRangeYears can
    ''' tell whether a rebuild is needed.
    ''' </summary>
    Private MyRange As StatisticDataTable.TypeStatisticRange
#End Region
#Region " Construction "
    ''' <summary>
    ''' Erzeugt eine neue Instanz der StatisticDataTable-Klasse. Die Tabelle wird
    ''' als Jahresbereich aufgebaut
    ''' </summary>
    Public Sub New(ByVal IdValueType As System.Type, ByVal YearsCount As Integer)
        ' Year layout: for YearsCount 3 the columns are id, Bezeichnung, V1, V2, V3 and then
        ' Gesamt, which is 3 + 3 = 6 columns. SetRangeYears relies on that count.
        T = New DataTable()
        Try
            With T.Columns
                .Add("id", IdValueType)
                .Add("Bezeichnung")
                For i As Integer = 1 To YearsCount
                    .Add("V" & i.ToString, GetType(Double))
                Next

            End With
            ' Gesamt must be added after the value columns, because its expression is built from
            ' the names of the columns already present.
            AddRowSum()
            MyRange = TypeStatisticRange.ShowYears

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Erzeugt eine neue Instanz der StatisticDataTable-Klasse. Die Tabelle wird
    ''' als Monatsbereich aufgebaut
    ''' </summary>
    Public Sub New(ByVal IdValueType As System.Type)
        ' Month layout: one Double column is added for each caption in MonthShortCaption, in that
        ' order, with Gesamt last.
        T = New DataTable()
        Try
            With T.Columns
                .Add("id", IdValueType)
                .Add("Bezeichnung")
                For Each s As String In StringResources.StringConstants.MonthShortCaption
                    .Add(s, GetType(Double))
                Next
            End With
            AddRowSum()
            MyRange = TypeStatisticRange.ShowMonths

        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region
#Region " Helper Methods "
    ''' <summary>
    ''' Adds the computed Gesamt column as the sum of every column from index 2 to the current last
    ''' one. It must run only after all value columns exist and after any old Gesamt has been
    ''' removed. Otherwise the old Gesamt would become part of the sum.
    ''' </summary>
    Private Sub AddRowSum()
        Try
            With T
                ' With columns id, Bezeichnung, V1, V2, V3, the loop produces the expression
                ' "V1+V2+V3". If there are no value columns, Columns(2) does not exist, the
                ' exception is reported, and no Gesamt column is added.
                Dim sValue As String = .Columns(2).ColumnName
                For i As Integer = 3 To .Columns.Count - 1
                    sValue &= "+" & .Columns(i).ColumnName
                Next
                ' An expression column is computed by the DataTable itself, so callers only write
                ' the value columns and Gesamt follows on its own.
                .Columns.Add("Gesamt", GetType(Double), sValue)
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region
#Region " Interface "
#Region " Properties "
    Public ReadOnly Property Table() As System.Data.DataTable
        Get
            Try
                Return T
            Catch ex As Exception
                msgDRABETRO(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
#End Region
#Region " Methods "
    ''' <summary>
    ''' Switches a year-layout table to the month layout. If the table already has the month layout,
    ''' nothing is changed.
    ''' </summary>
    Public Sub SetRangeMonths()
        Try
            If MyRange = TypeStatisticRange.ShowYears Then
                MyRange = TypeStatisticRange.ShowMonths
                With T.Columns
                    ' Gesamt is removed first. A DataTable refuses to remove a column that an
                    ' expression still references, so removing the value columns first would
                    ' throw.
                    .Remove(.Item(.Count - 1))
                    ' Repeatedly removes whatever column sits at index 2 until only id and
                    ' Bezeichnung remain. Existing rows keep their id and Bezeichnung values.
                    Do Until .Count <= 2
                        .Remove(.Item(2))
                    Loop
                    For Each str As String In StringResources.StringConstants.MonthShortCaption
                        .Add(str, GetType(Double))
                    Next
                End With
                AddRowSum()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the year layout when the table has the month layout or when the number of year
    ''' columns differs. Either way, the current value columns and all their data are dropped.
    ''' </summary>
    Public Sub SetRangeYears(ByVal YearsCount As Integer)
        Try
            ' The id, Bezeichnung and Gesamt columns make up the 3 in the count. A table with 5
            ' year columns has 8 columns, so a request for 5 years keeps it unchanged, while a
            ' request for 3 rebuilds it.
            If MyRange = TypeStatisticRange.ShowMonths Or T.Columns.Count <> YearsCount + 3 Then
                MyRange = TypeStatisticRange.ShowYears
                With T.Columns
                    .Remove(.Item(.Count - 1))
                    Do Until .Count <= 2
                        .Remove(.Item(2))
                    Loop
                    For i As Integer = 1 To YearsCount
                        .Add("V" & i.ToString, GetType(Double))
                    Next
                End With
                AddRowSum()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region
#Region " Enums "
    ''' <summary>
    ''' ShowMonths has the value 0 and ShowYears has the value 1. StatisticParameter.TypeDataRange
    ''' also uses this enum to choose a Refresh branch.
    ''' </summary>
    Enum TypeStatisticRange As Integer
        ShowMonths
        ShowYears
    End Enum
#End Region
#End Region
End Class
''' <summary>
''' Runs the statistic queries against the selected cash box table, or against the table of each
''' listed cash box. It writes the results into a StatisticDataTable-shaped table. DataSet1 and
''' loadDaten are inherited from clsDataOperator.
''' </summary>
Public Class StatisticOperator
    Inherits clsDataOperator

    '------------------------------------------------------------------------------
#Region " Construction "
    Public Sub New()
        Try
            'wir permanent verfügbare Tabellen füllen
            '-----------------------------------------------------------------------
            'Tabelle 1 - Erzeugt die Tabelle der in der Kassa verwendeten SK in der Tabellenversion (SK)
            loadDaten("SK", "select distinct " & STG.cdCashBox.SelectedCashBoxTableName & ".Konto as id, StmKasseSK.Konto as Nummer, StmKasseSK.Bezeichnung as Bezeichnung " & _
                            "from " & STG.cdCashBox.SelectedCashBoxTableName & " left join StmKasseSK on " & _
                            STG.cdCashBox.SelectedCashBoxTableName & ".Konto=StmKasseSK.ID where " & _
                            STG.cdCashBox.SelectedCashBoxTableName & ".Konto is not null group by StmKasseSK.Konto, Bezeichnung, " & _
                            STG.cdCashBox.SelectedCashBoxTableName & ".Konto", False)
            'Tabelle 2 - Erzeugt die Tabelle der in der Kassa verwendeten Kostenstellen in der Tabellenversion (KS)
            loadDaten("KS", "select distinct " & STG.cdCashBox.SelectedCashBoxTableName & ".KS as Nummer, KS.Bezeichnung as Bezeichnung " & _
                            "from " & STG.cdCashBox.SelectedCashBoxTableName & " left join KS on " & _
                            STG.cdCashBox.SelectedCashBoxTableName & ".KS=KS.Nummer where " & _
                            STG.cdCashBox.SelectedCashBoxTableName & ".KS is not null group by Bezeichnung, " & _
                            STG.cdCashBox.SelectedCashBoxTableName & ".KS", False)
            ' Select returns an array of matching rows. Only the first KS row whose Nummer equals
            ' '' is deleted, and any further matches stay in the table.
            With DataSet1.Tables("KS").Select("Nummer=''")
                If .Length > 0 Then .ElementAt(0).Delete()
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region
#Region " Interface "
#Region " Methods "
    ''' <summary>
    ''' Fills a table whose rows are years: row(0) holds the year and is put into each query as
    ''' text. The code writes columns 2 to 13 for the months 1 to 12, so FillTable must have the
    ''' month layout. The Subject decides which rows of the selected cash box table are summed.
    ''' </summary>
    Public Sub RefreshYearsData(ByVal FillTable As DataTable, _
                                ByVal Brutto As Boolean, _
                                ByVal LoadParameter As StatisticParameter)
        Try
            With LoadParameter
                If .Subject = StatisticParameter.TypeStatisticSubject.CashBoxData Then
                    For Each row As DataRow In FillTable.Rows
                        For i As Integer = 1 To 12
                            ' For the first row and i = 1, this writes column 2 with the sum for
                            ' January of that row's year. The third argument to getExecuteDouble
                            ' is True only on the twelfth query of each row.
                            row(i + 1) = getExecuteDouble("select " & StatisticValueExpression(.TypeData, Brutto) & _
                                                          " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                          " where year(Datum)=" & row(0).ToString & _
                                                          " and month(Datum)=" & i.ToString, 0, i = 12)
                        Next
                    Next
                ElseIf .Subject = StatisticParameter.TypeStatisticSubject.AccountData Then
                    For Each row As DataRow In FillTable.Rows
                        For i As Integer = 1 To 12
                            ' Account statistics always use Saldo, whatever TypeData says, and
                            ' filter on Konto = .Value.
                            row(i + 1) = getExecuteDouble("select " & StatisticValueExpression(StatisticParameter.TypeCashBoxData.Saldo, Brutto) & _
                                                          " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                          " where year(Datum)=" & row(0).ToString & _
                                                          " and month(Datum)=" & i.ToString & _
                                                          " and Konto=" & .Value.ToString, 0, i = 12)
                        Next
                    Next
                ElseIf .Subject = StatisticParameter.TypeStatisticSubject.CostCenterData Then
                    For Each row As DataRow In FillTable.Rows
                        For i As Integer = 1 To 12
                            ' Cost center values are compared as text. Any single quote in
                            ' StringValue is doubled so that it stays inside the SQL string
                            ' literal.
                            row(i + 1) = getExecuteDouble("select " & StatisticValueExpression(.TypeData, Brutto) & _
                                                          " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                          " where year(Datum)=" & row(0).ToString & _
                                                          " and month(Datum)=" & i.ToString & _
                                                          " and KS='" & Replace(.StringValue, "'", "''") & "'", 0, i = 12)
                        Next
                    Next
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills a table whose rows are cash boxes. Each row's id, converted to Long, is passed to
    ''' CashBoxTableName, and the returned table is the one queried for that row.
    ''' </summary>
    Public Sub RefreshCashBoxesData(ByVal FillTable As DataTable, _
                                    ByVal Brutto As Boolean, _
                                    ByVal LoadParameter As StatisticParameter)
        Try
            With LoadParameter
                ' Month layout: all rows use the single year YearsRangeBase, and the months 1 to
                ' 12 go into columns 2 to 13.
                If .TypeDataRange = StatisticDataTable.TypeStatisticRange.ShowMonths Then
                    For Each row As DataRow In FillTable.Rows
                        For i As Integer = 1 To 12
                            row(i + 1) = getExecuteDouble("select " & StatisticValueExpression(.TypeData, Brutto) & _
                                                          " from " & CashBoxTableName(CLng(row(0))) & _
                                                          " where year(Datum)=" & .YearsRangeBase.ToString & _
                                                          " and month(Datum)=" & i.ToString, 0, i = 12)
                        Next
                    Next
                Else
                    ' The value columns go back to V1..Vn before they get year names again. For
                    ' example, if the columns are already named Y-2, Y-1, Y and the new base is
                    ' Y+1, renaming column 2 to Y-1 straight away would clash with column 3.
                    ResetColumnNames(FillTable, .YearsRangeCount)
                    For Each row As DataRow In FillTable.Rows
                        For i As Integer = 1 To .YearsRangeCount
                            ' Column i covers the year YearsRangeBase - (YearsRangeCount - i).
                            ' With base Y and count 3, columns 2, 3 and 4 receive Y-2, Y-1 and Y,
                            ' so the last column is the base year.
                            row(i + 1) = getExecuteDouble("select " & StatisticValueExpression(.TypeData, Brutto) & _
                                                          " from " & CashBoxTableName(CLng(row(0))) & _
                                                          " where year(Datum)=" & (.YearsRangeBase - (.YearsRangeCount - i)).ToString, 0, i = .YearsRangeCount)
                        Next
                    Next
                    ' Renaming happens only after filling, because the loop writes by index and
                    ' does not depend on the names.
                    SetColumnNames(FillTable, .YearsRangeBase, .YearsRangeCount)
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Like RefreshCashBoxesData, but rows are accounts. Each row's id is used as the Konto filter
    ''' inside the selected cash box table, and the value is always Saldo.
    ''' </summary>
    Public Sub RefreshAccountData(ByVal FillTable As DataTable, _
                                 ByVal Brutto As Boolean, _
                                 ByVal LoadParameter As StatisticParameter)
        Try
            With LoadParameter
                If .TypeDataRange = StatisticDataTable.TypeStatisticRange.ShowMonths Then
                    For Each row As DataRow In FillTable.Rows
                        For i As Integer = 1 To 12
                            row(i + 1) = getExecuteDouble("select " & StatisticValueExpression(StatisticParameter.TypeCashBoxData.Saldo, Brutto) & _
                                                          " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                          " where year(Datum)=" & .YearsRangeBase.ToString & _
                                                          " and month(Datum)=" & i.ToString & _
                                                          " and Konto=" & row(0).ToString, 0, i = 12)
                        Next
                    Next
                Else
                    ResetColumnNames(FillTable, .YearsRangeCount)
                    For Each row As DataRow In FillTable.Rows
                        For i As Integer = 1 To .YearsRangeCount
                            row(i + 1) = getExecuteDouble("select " & StatisticValueExpression(StatisticParameter.TypeCashBoxData.Saldo, Brutto) & _
                                                          " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                          " where year(Datum)=" & (.YearsRangeBase - (.YearsRangeCount - i)).ToString & _
                                                          " and Konto=" & row(0).ToString, 0, i = .YearsRangeCount)
                        Next
                    Next
                    SetColumnNames(FillTable, .YearsRangeBase, .YearsRangeCount)
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Like RefreshAccountData, but each row's id is a KS value compared as quoted text, and the
    ''' value type comes from TypeData.
    ''' </summary>
    Public Sub RefreshCostCenterData(ByVal FillTable As DataTable, _
                                     ByVal Brutto As Boolean, _
                                     ByVal LoadParameter As StatisticParameter)
        Try
            With LoadParameter
                If .TypeDataRange = StatisticDataTable.TypeStatisticRange.ShowMonths Then
                    For Each row As DataRow In FillTable.Rows
                        For i As Integer = 1 To 12
                            row(i + 1) = getExecuteDouble("select " & StatisticValueExpression(.TypeData, Brutto) & _
                                                          " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                          " where year(Datum)=" & .YearsRangeBase.ToString & _
                                                          " and month(Datum)=" & i.ToString & _
                                                          " and KS='" & Replace(row(0).ToString, "'", "''") & "'", 0, i = 12)
                        Next
                    Next
                Else
                    ResetColumnNames(FillTable, .YearsRangeCount)
                    For Each row As DataRow In FillTable.Rows
                        For i As Integer = 1 To .YearsRangeCount
                            row(i + 1) = getExecuteDouble("select " & StatisticValueExpression(.TypeData, Brutto) & _
                                                          " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                          " where year(Datum)=" & (.YearsRangeBase - (.YearsRangeCount - i)).ToString & _
                                                          " and KS='" & Replace(row(0).ToString, "'", "''") & "'", 0, i = .YearsRangeCount)
                        Next
                    Next
                    SetColumnNames(FillTable, .YearsRangeBase, .YearsRangeCount)
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Expects a table with at least three rows in a fixed order: row 0 receives PayIn, row 1
    ''' PayOut, and row 2 Saldo. All three rows use the same year and month ranges as the other
    ''' Refresh methods. Fewer rows make the index fail, and the exception is reported through
    ''' msgDRABETRO.
    ''' </summary>
    Public Sub RefreshBookingData(ByVal FillTable As DataTable, _
                                  ByVal Brutto As Boolean, _
                                  ByVal LoadParameter As StatisticParameter)
        Try
            With LoadParameter
                If .TypeDataRange = StatisticDataTable.TypeStatisticRange.ShowMonths Then
                    For i As Integer = 1 To 12
                        FillTable.Rows(0).Item(i + 1) = getExecuteDouble("select " & StatisticValueExpression(StatisticParameter.TypeCashBoxData.PayIn, Brutto) & _
                                                                         " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                                         " where year(Datum)=" & .YearsRangeBase.ToString & _
                                                                         " and month(Datum)=" & i.ToString, 0, i = 12)

                        FillTable.Rows(1).Item(i + 1) = getExecuteDouble("select " & StatisticValueExpression(StatisticParameter.TypeCashBoxData.PayOut, Brutto) & _
                                                                         " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                                         " where year(Datum)=" & .YearsRangeBase.ToString & _
                                                                         " and month(Datum)=" & i.ToString, 0, i = 12)

                        FillTable.Rows(2).Item(i + 1) = getExecuteDouble("select " & StatisticValueExpression(StatisticParameter.TypeCashBoxData.Saldo, Brutto) & _
                                                                         " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                                         " where year(Datum)=" & .YearsRangeBase.ToString & _
                                                                         " and month(Datum)=" & i.ToString, 0, i = 12)
                    Next
                Else
                    ResetColumnNames(FillTable, .YearsRangeCount)
                    For i As Integer = 1 To .YearsRangeCount
                        FillTable.Rows(0).Item(i + 1) = getExecuteDouble("select " & StatisticValueExpression(StatisticParameter.TypeCashBoxData.PayIn, Brutto) & _
                                                                         " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                                         " where year(Datum)=" & (.YearsRangeBase - (.YearsRangeCount - i)).ToString, 0, i = .YearsRangeCount)

                        FillTable.Rows(1).Item(i + 1) = getExecuteDouble("select " & StatisticValueExpression(StatisticParameter.TypeCashBoxData.PayOut, Brutto) & _
                                                                         " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                                         " where year(Datum)=" & (.YearsRangeBase - (.YearsRangeCount - i)).ToString, 0, i = .YearsRangeCount)

                        FillTable.Rows(2).Item(i + 1) = getExecuteDouble("select " & StatisticValueExpression(StatisticParameter.TypeCashBoxData.Saldo, Brutto) & _
                                                                         " from " & STG.cdCashBox.SelectedCashBoxTableName & _
                                                                         " where year(Datum)=" & (.YearsRangeBase - (.YearsRangeCount - i)).ToString, 0, i = .YearsRangeCount)
                    Next
                    SetColumnNames(FillTable, .YearsRangeBase, .YearsRangeCount)
                End If
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region
#Region " Properties "
    ''' <summary>
    ''' Each call wraps the SK table in a new DataView whose flags reject adding, editing and
    ''' deleting through the view.
    ''' </summary>
    Public ReadOnly Property TableDistinctAccounts() As DataView
        Get
            Dim dv As New DataView(DataSet1.Tables("SK"))
            With dv
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
            End With
            Return dv
        End Get
    End Property
    ''' <summary>
    ''' Each call returns a new read-only DataView over the KS table, which has already lost its
    ''' first empty Nummer row in the constructor.
    ''' </summary>
    Public ReadOnly Property TableDistinctCostCenter() As DataView
        Get
            Dim dv As New DataView(DataSet1.Tables("KS"))
            With dv
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
            End With
            Return dv
        End Get
    End Property
#End Region
#Region " Helper Methods "
    ''' <summary>
    ''' Returns the SQL aggregate placed after "select" in every query. The net variant subtracts
    ''' UST from each Einnahme and VST from each Ausgabe before summing. Saldo is the income sum
    ''' minus the expense sum in the matching variant. Any other value, or an exception, gives an
    ''' empty string.
    ''' </summary>
    Private Function StatisticValueExpression(ByVal e As StatisticParameter.TypeCashBoxData, _
                                              ByVal UseBrutto As Boolean) As String
        Try
            Select Case e
                Case StatisticParameter.TypeCashBoxData.PayIn
                    If UseBrutto Then
                        Return "sum(Einnahme)"
                    Else : Return "sum(Einnahme-UST)"
                    End If
                Case StatisticParameter.TypeCashBoxData.PayOut
                    If UseBrutto Then
                        Return "sum(Ausgabe)"
                    Else : Return "sum(Ausgabe-VST)"
                    End If
                Case StatisticParameter.TypeCashBoxData.Saldo
                    If UseBrutto Then
                        Return "sum(Einnahme)-sum(Ausgabe)"
                    Else : Return "sum(Einnahme-UST)-sum(Ausgabe-VST)"
                    End If
                Case Else
                    Return ""
            End Select
        Catch
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Renames columns 2 through nYears + 1 to V1..Vn, so that the next SetColumnNames never meets
    ''' a year name that is already taken.
    ''' </summary>
    Private Sub ResetColumnNames(ByVal TBL As DataTable, ByVal nYears As Integer)
        Try
            For i As Integer = 1 To nYears
                TBL.Columns(i + 1).ColumnName = "V" & i.ToString
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Renames the same column range to year numbers, counting back from BaseYear. With base Y and
    ''' nYears 2, column 2 becomes Y-1 and column 3 becomes Y.
    ''' </summary>
    Private Sub SetColumnNames(ByVal TBL As DataTable, ByVal BaseYear As Integer, ByVal nYears As Integer)
        Try
            For i As Integer = 1 To nYears
                TBL.Columns(i + 1).ColumnName = (BaseYear - (nYears - i)).ToString
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region
#End Region
End Class
