' Builds SQL command strings for the cash book as plain text for other code to execute. Several
' builders read Client.MainDB.DBSystem and emit Access, MSSQL or MySQL syntax to match. Most take
' the table name from STG.cdCashBox.SelectedCashBoxTableName, so the currently selected cash box
' decides which table a query touches. Values are embedded directly, with single quotes doubled in
' text and dates rendered per database system.
Imports dranovo.CFG

Namespace SQLEngine
<HideModuleName()>
Public Module SQLStrings

    ''' <summary>
    ''' Doubles single quotes and wraps the text in wildcards and quotes, e.g. ab'c gives '%ab''c%',
    ''' ready to follow LIKE.
    ''' </summary>
    Public Function LikeOperator(ByVal SearchString As String) As String
        Try
            Return "'%" & Replace(SearchString, "'", "''") & "%'"
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Sums receipts minus expenses over all rows strictly before VorDatum, giving the balance
    ''' carried into that day; with no earlier rows SUM yields NULL, and if DBSystem matches none of
    ''' the three cases the empty string is returned.
    ''' </summary>
    Public Function KassenBestand(ByVal VorDatum As Date) As String
        Dim BestandSQL As String = ""
        If Client.MainDB.DBSystem = typDatenbank.Access Then
            ' Access reads date literals between # as month/day/year, hence the order of the
            ' parts.
            BestandSQL = "select (sum(Einnahme) - sum(Ausgabe)) as Betrag " &
                         "from " & STG.cdCashBox.SelectedCashBoxTableName & " where Datum" & "<" & "#" &
                         VorDatum.Month.ToString() & "/" & VorDatum.Day.ToString() & "/" & VorDatum.Year.ToString() & "#"
        ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
            BestandSQL = "select (sum(Einnahme) - sum(Ausgabe)) as Betrag " &
                         "from " & STG.cdCashBox.SelectedCashBoxTableName & " where Datum" & "<" & "'" & modMainFunctions.DateToServerDataExpression(VorDatum) & "'"

        ElseIf Client.MainDB.DBSystem = typDatenbank.MySQL Then
            BestandSQL = "select (sum(Einnahme) - sum(Ausgabe)) as Betrag " &
                         "from " & STG.cdCashBox.SelectedCashBoxTableName & " where Datum" & "<" & Format(VorDatum, "yyyy-MM-dd")

        End If
        Return BestandSQL
    End Function
    ''' <summary>
    ''' Lists each distinct booking date from AbDatum on, one row per day through GROUP BY; an
    ''' unmatched database system yields an empty string.
    ''' </summary>
    Public Function KasseBuchungsTage(ByVal AbDatum As Date) As String
        Dim TageSQL As String = ""
        If Client.MainDB.DBSystem = typDatenbank.Access Then
            TageSQL = "select Datum from " & STG.cdCashBox.SelectedCashBoxTableName & " where Datum" & ">=" & "#" &
                      modMainFunctions.DateToSystemDataExpression(AbDatum) & "#" & " group by Datum"
        ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
            TageSQL = "select Datum from " & STG.cdCashBox.SelectedCashBoxTableName & " where Datum" & ">=" & "'" & modMainFunctions.DateToServerDataExpression(AbDatum) & "'" & " group by Datum"
        ElseIf Client.MainDB.DBSystem = typDatenbank.MySQL Then
            TageSQL = "select Datum from " & STG.cdCashBox.SelectedCashBoxTableName & " where Datum" & ">=" & Format(AbDatum, "yyyy-MM-dd") & " group by Datum"
        End If
        Return TageSQL
    End Function
    ''' <summary>
    ''' Registers this computer as a user of the cash box by inserting its name and the ID;
    ''' KasseUserLogOut removes one such row again.
    ''' </summary>
    Public Function KasseUserLogin(ByVal CashBoxID As Long) As String
        Try
            Return "insert into KasseUser (uname, cbx) values('" & My.Computer.Name.Replace("'", "''") & "'," & CashBoxID.ToString & ")"
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Removes only one matching row, so if the same computer logged in twice, one entry remains
    ''' after a single logout.
    ''' </summary>
    Public Function KasseUserLogOut(ByVal CashBoxID As Long) As String
        Try
            If Client.MainDB.DBSystem = typDatenbank.Access Then
                ' Access has no DELETE TOP, so the row is limited through a TOP 1 subquery, and
                ' the method returns here before reaching the generic statement.
                Return "DELETE FROM (SELECT TOP 1 KasseUser.uname, KasseUser.cbx " &
        "FROM KasseUser WHERE uname='" & My.Computer.Name.Replace("'", "''") & "' and cbx=" & CashBoxID.ToString & ") as KasseTop "
            End If
            Return "DELETE top(1) from KasseUser where uname='" & My.Computer.Name.Replace("'", "''") & "' and cbx=" & CashBoxID.ToString

        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Selects all columns of the selected cash book for the calendar month and year of value,
    ''' adding the account name and cost centre text, ordered by Datum then Beleg; the day part of
    ''' value is ignored.
    ''' </summary>
    Public Function KasseMonatsBuchungen(ByVal value As Date) As String
        Dim Kassenbuch As String = STG.cdCashBox.SelectedCashBoxTableName
        Dim Startbestand As Double = STG.cdCashBox.Anfangsbestand
        Dim Buchungen As String = ""
        If Client.MainDB.DBSystem = typDatenbank.Access Then
            ' Access uses iif/isnull here, while the other branch uses CASE and ISNULL.
            ' A booking's Konto holds StmKasseSK.ID, as in the DATEV list and the statistics.
            Buchungen = "select " & Kassenbuch & ".*, KS.Bezeichnung as Sachkonto, iif(isnull(KS),'',KS + ' ' + iif(isnull(KS.Bezeichnung),'',KS.Bezeichnung)) as Kostenstelle, StmKasseSK.Bezeichnung as Kontoname from ((" & Kassenbuch &
          ") left join StmKasseSK on " & Kassenbuch & ".Konto=StmKasseSK.ID) left join KS on " & Kassenbuch & ".KS=KS.Nummer " &
          "where year(Datum)=" & value.Year & " and month(Datum)=" & value.Month & " order by Datum, Beleg"
        Else
            ' Kostenstelle is empty when the row has no KS, otherwise KS, a space and its
            ' description, or KS and a trailing space when no description exists.
            Buchungen = "select " & Kassenbuch & ".*, KS.Bezeichnung as Sachkonto, case when KS is null then '' else KS + ' ' + isnull(KS.Bezeichnung,'') end as Kostenstelle, StmKasseSK.Bezeichnung as Kontoname from ((" & Kassenbuch &
          ") left join StmKasseSK on " & Kassenbuch & ".Konto=StmKasseSK.ID) left join KS on " & Kassenbuch & ".KS=KS.Nummer " &
          "where year(Datum)=" & value.Year & " and month(Datum)=" & value.Month & " order by Datum, Beleg"
        End If
        Return Buchungen
    End Function


    ''' <summary>
    ''' DateRangeSQL is inserted verbatim after WHERE, so the caller must pass a complete condition
    ''' on this table's columns; the aliases U, GegenKto and Kost rename columns for the DATEV list.
    ''' </summary>
    Public Function DatevMonthList(ByVal DateRangeSQL As String) As String
        Try
            Dim Kassenbuch As String = STG.cdCashBox.SelectedCashBoxTableName
            Return "Select Einnahme, Ausgabe, StmKasseSK.keyauto As U, StmKasseSK.Konto As GegenKto, Beleg, Datum, KS As Kost, Buchungstext, " & Kassenbuch & ".MWST As MWST from " & Kassenbuch & " left join StmKasseSK On " & Kassenbuch & ".Konto=StmKasseSK.ID where " & DateRangeSQL & " order by Datum"
        Catch ex As Exception
            msgDRABETRO(ex.Message)
            Return String.Empty
        End Try
    End Function


    ''' <summary>
    ''' ToString follows the current culture, so a German decimal comma becomes the dot SQL expects,
    ''' e.g. 12,5 becomes 12.5.
    ''' </summary>
    Public Function DoubleToSQL(ByVal value As Double) As String
        Return value.ToString.Replace(",", ".")
    End Function

End Module
End Namespace
