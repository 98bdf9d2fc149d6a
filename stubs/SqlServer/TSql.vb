' Stand-in for Microsoft SQL Server (stubs/SqlServer): reads the T-SQL that dranovo sends and writes the SQLite
' statement that does the same (bracketed names, TOP, ISNULL, CONVERT, YEAR/MONTH/DAY/DATEPART, + on text,
' culture-formatted date literals). Only the dialect the program uses is covered.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>One token of a T-SQL text. Kind: W word, Q quoted name, S string, N number, V variable, O operator.</summary>
Public Class Tok
    Public Kind As Char
    Public Text As String
    Public Sub New(k As Char, t As String)
        Kind = k : Text = t
    End Sub
    Public Function IsWord(w As String) As Boolean
        Return Kind = "W"c AndAlso String.Equals(Text, w, StringComparison.OrdinalIgnoreCase)
    End Function
    Public Function IsOp(o As String) As Boolean
        Return Kind = "O"c AndAlso Text = o
    End Function
End Class

Public Class TSql
    Private Shared ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "select", "distinct", "from", "where", "and", "or", "not", "on", "as", "case", "when", "then", "else", "end",
        "join", "left", "right", "inner", "outer", "cross", "full", "group", "order", "by", "having", "between", "is",
        "null", "in", "like", "top", "asc", "desc", "set", "values", "into", "insert", "update", "delete", "union",
        "all", "exists", "default", "collate", "escape", "primary", "key", "references", "with"}

    ''' <summary>Text columns that are text in every table (decide whether + joins strings).</summary>
    Public TextColumns As HashSet(Of String)
    ''' <summary>Text written for @@IDENTITY / SCOPE_IDENTITY() (the session's last identity or NULL).</summary>
    Public IdentityText As String = "NULL"

    Public Shared Function Tokenize(sql As String) As List(Of Tok)
        Dim l As New List(Of Tok), i = 0, n = sql.Length
        While i < n
            Dim c = sql(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim e = sql.IndexOf("*/", i + 2)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder : i += 1
                While i < n
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then sb.Append("'"c) : i += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(sql(i)) : i += 1
                End While
                i += 1 : l.Add(New Tok("S"c, sb.ToString))
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c), sb As New StringBuilder : i += 1
                While i < n
                    If sql(i) = close Then
                        If i + 1 < n AndAlso sql(i + 1) = close Then sb.Append(close) : i += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(sql(i)) : i += 1
                End While
                i += 1 : l.Add(New Tok("Q"c, sb.ToString))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim s = i
                While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) Then
                    i += 1
                    If i < n AndAlso (sql(i) = "+"c OrElse sql(i) = "-"c) Then i += 1
                    While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                End If
                l.Add(New Tok("N"c, sql.Substring(s, i - s)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                Dim s = i
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse "_@#$".IndexOf(sql(i)) >= 0) : i += 1 : End While
                l.Add(New Tok(If(c = "@"c, "V"c, "W"c), sql.Substring(s, i - s)))
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "||" Then
                    l.Add(New Tok("O"c, two)) : i += 2
                Else
                    l.Add(New Tok("O"c, c.ToString)) : i += 1
                End If
            End If
        End While
        Return l
    End Function

    ''' <summary>Splits a batch into statements: at ';', at GO, and before a SET that starts a new statement
    ''' (SqlClient sends "...;Select * from T SET FMTONLY OFF; ...").</summary>
    Public Shared Function Split(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok)), cur As New List(Of Tok)
        For Each t In toks
            Dim newStmt = t.IsOp(";") OrElse t.IsWord("go") OrElse
                (t.IsWord("set") AndAlso cur.Count > 0 AndAlso Not cur(0).IsWord("update") AndAlso Not cur(0).IsWord("alter"))
            If newStmt AndAlso cur.Count > 0 Then res.Add(cur) : cur = New List(Of Tok)
            If Not (t.IsOp(";") OrElse t.IsWord("go")) Then cur.Add(t)
        Next
        If cur.Count > 0 Then res.Add(cur)
        Return res
    End Function

    Public Shared Function Matching(t As List(Of Tok), open As Integer, b As Integer) As Integer
        Dim depth = 0
        For i = open To b - 1
            If t(i).IsOp("(") Then depth += 1
            If t(i).IsOp(")") Then depth -= 1 : If depth = 0 Then Return i
        Next
        Throw New SqlError("Incorrect syntax near '('.", 102)
    End Function

    ''' <summary>Splits tokens [a,b) at commas outside parentheses.</summary>
    Public Shared Function Args(t As List(Of Tok), a As Integer, b As Integer) As List(Of Integer())
        Dim res As New List(Of Integer()), depth = 0, s = a
        For i = a To b - 1
            If t(i).IsOp("(") Then depth += 1
            If t(i).IsOp(")") Then depth -= 1
            If depth = 0 AndAlso t(i).IsOp(",") Then res.Add({s, i}) : s = i + 1
        Next
        If b > a Then res.Add({s, b})
        Return res
    End Function

    Public Shared Function QuoteName(n As String) As String
        Return """" & n.Replace("""", """""") & """"
    End Function

    Public Shared Function StrLit(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    Private Shared ReadOnly DateDmy As New Regex("^(\d{1,2})\.(\d{1,2})\.(\d{4})(?: (\d{1,2}):(\d{2})(?::(\d{2}))?)?$")
    Private Shared ReadOnly DateMdy As New Regex("^(\d{1,2})/(\d{1,2})/(\d{4})(?: (\d{1,2}):(\d{2})(?::(\d{2}))?(?: ?([AaPp])[Mm])?)?$")
    Private Shared ReadOnly DateIso As New Regex("^(\d{4})-(\d{2})-(\d{2})(?:[ T](\d{2}):(\d{2})(?::(\d{2})(\.\d+)?)?)?$")

    ''' <summary>A date literal in the formats the program writes (d.M.yyyy German, M/d/yyyy, ISO) becomes
    ''' the stored form yyyy-MM-dd HH:mm:ss; any other text stays as it is.</summary>
    Public Shared Function DateLiteral(s As String) As String
        Dim m = DateDmy.Match(s), d As Integer, mo As Integer, y As Integer
        If Not m.Success Then m = DateMdy.Match(s)
        If Not m.Success Then m = DateIso.Match(s)
        If Not m.Success Then Return Nothing
        If m.Groups(1).Length = 4 Then
            y = CInt(m.Groups(1).Value) : mo = CInt(m.Groups(2).Value) : d = CInt(m.Groups(3).Value)
        ElseIf s.Contains(".") Then
            ' The order is chosen by separator alone, dots as day.month.year and slashes as
            ' month/day/year; SQL Server instead reads such strings by the session's DATEFORMAT
            ' and language setting, so the same literal can name a different day there.
            d = CInt(m.Groups(1).Value) : mo = CInt(m.Groups(2).Value) : y = CInt(m.Groups(3).Value)
        Else
            mo = CInt(m.Groups(1).Value) : d = CInt(m.Groups(2).Value) : y = CInt(m.Groups(3).Value)
        End If
        Dim h = If(m.Groups(4).Success, CInt(m.Groups(4).Value), 0)
        Dim mi = If(m.Groups(5).Success, CInt(m.Groups(5).Value), 0)
        Dim sec = If(m.Groups(6).Success, CInt(m.Groups(6).Value), 0)
        If m.Groups.Count > 7 AndAlso m.Groups(7).Success AndAlso m.Groups(7).Value.StartsWith(".") Then
            Return Nothing ' ISO with fractions is already in stored form
        ElseIf m.Groups.Count > 7 AndAlso m.Groups(7).Success Then
            Dim pm = m.Groups(7).Value.ToUpper = "P"
            If h = 12 Then h = 0
            If pm Then h += 12
        End If
        Try
            Return FormatDate(New DateTime(y, mo, d, h, mi, sec))
        Catch ex As ArgumentOutOfRangeException
            Throw New SqlError("Conversion failed when converting date and/or time from character string.", 241)
        End Try
    End Function

    Public Shared Function FormatDate(d As DateTime) As String
        Return d.ToString(If(d.Millisecond = 0, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff"), CultureInfo.InvariantCulture)
    End Function

    Private Function IsTextColumn(name As String) As Boolean
        Return TextColumns IsNot Nothing AndAlso TextColumns.Contains(name)
    End Function

    ''' <summary>Writes tokens [a,b) as SQLite text. isText tells whether the result is a text operand
    ''' (then a '+' chain around it joins strings with ||).</summary>
    Public Function Render(t As List(Of Tok), a As Integer, b As Integer, Optional ByRef isText As Boolean = False) As String
        Dim items As New List(Of String), kinds As New List(Of Integer) ' 0 operand, 1 text operand, 2 '+', 3 other
        Dim i = a
        While i < b
            Dim k = t(i), txt = False
            If (k.Kind = "W"c OrElse k.Kind = "Q"c) AndAlso i + 1 < b AndAlso t(i + 1).IsOp("(") AndAlso Not Keywords.Contains(k.Text) Then
                Dim close = Matching(t, i + 1, b)
                items.Add(FunctionCall(k, t, i + 2, close, txt)) : kinds.Add(If(txt, 1, 0)) : i = close + 1
            ElseIf k.IsOp("(") Then
                Dim close = Matching(t, i, b)
                items.Add("(" & Render(t, i + 1, close, txt) & ")") : kinds.Add(If(txt, 1, 0)) : i = close + 1
            ElseIf (k.Kind = "W"c AndAlso Not Keywords.Contains(k.Text)) OrElse k.Kind = "Q"c Then
                Dim sb As New StringBuilder(If(k.Kind = "Q"c, QuoteName(k.Text), k.Text)), last = k.Text
                While i + 2 < b AndAlso t(i + 1).IsOp(".") AndAlso (t(i + 2).Kind = "W"c OrElse t(i + 2).Kind = "Q"c OrElse t(i + 2).IsOp("*"))
                    last = t(i + 2).Text
                    sb.Append(".").Append(If(t(i + 2).Kind = "Q"c, QuoteName(last), last)) : i += 2
                End While
                items.Add(sb.ToString) : kinds.Add(If(IsTextColumn(last), 1, 0)) : i += 1
            ElseIf k.Kind = "S"c Then
                Dim d = DateLiteral(k.Text)
                items.Add(StrLit(If(d, k.Text))) : kinds.Add(1) : i += 1
            ElseIf k.Kind = "V"c Then
                Dim v = k.Text.ToLowerInvariant
                items.Add(If(v = "@@identity", "(" & IdentityText & ")", k.Text)) : kinds.Add(0) : i += 1
            ElseIf k.Kind = "N"c Then
                items.Add(k.Text) : kinds.Add(0) : i += 1
            ElseIf k.IsOp("+") Then
                items.Add("+") : kinds.Add(2) : i += 1
            Else
                items.Add(If(k.Kind = "W"c, k.Text.ToUpperInvariant, k.Text)) : kinds.Add(3) : i += 1
            End If
        End While
        ' a chain operand (+ operand)... with a text operand joins strings
        Dim j = 0
        isText = items.Count > 0 AndAlso Not kinds.Contains(3)
        While j < items.Count
            If kinds(j) <= 1 Then
                Dim e = j, anyText = kinds(j) = 1
                While e + 2 < items.Count AndAlso kinds(e + 1) = 2 AndAlso kinds(e + 2) <= 1
                    e += 2 : If kinds(e) = 1 Then anyText = True
                End While
                If anyText Then
                    For x = j + 1 To e - 1 Step 2 : items(x) = "||" : Next
                Else
                    isText = False
                End If
                j = e + 1
            Else
                j += 1
            End If
        End While
        Return String.Join(" ", items)
    End Function

    Private Function FunctionCall(name As Tok, t As List(Of Tok), a As Integer, b As Integer, ByRef isText As Boolean) As String
        Dim ar = Args(t, a, b), r As New List(Of String), txt As New List(Of Boolean)
        For Each x In ar
            Dim tx = False
            r.Add(Render(t, x(0), x(1), tx)) : txt.Add(tx)
        Next
        Dim f = name.Text.ToLowerInvariant
        Select Case f
            Case "isnull"
                If r.Count <> 2 Then Throw New SqlError("The isnull function requires 2 argument(s).", 174)
                isText = txt(0) OrElse txt(1)
                ' SQLite's ifnull keeps the replacement value as it is, while SQL Server's ISNULL
                ' converts the replacement to the type of the first argument, which can truncate
                ' or fail.
                Return "ifnull(" & r(0) & ", " & r(1) & ")"
            Case "year" : Return DatePart("%Y", r(0))
            Case "month" : Return DatePart("%m", r(0))
            Case "day" : Return DatePart("%d", r(0))
            Case "datepart"
                If r.Count <> 2 Then Throw New SqlError("The datepart function requires 2 argument(s).", 174)
                Dim p = t(ar(0)(0)).Text.ToLowerInvariant
                Select Case p
                    Case "yyyy", "yy", "year" : Return DatePart("%Y", r(1))
                    Case "q", "qq", "quarter" : Return "CAST((CAST(strftime('%m', " & r(1) & ") AS INTEGER) + 2) / 3 AS INTEGER)"
                    Case "m", "mm", "month" : Return DatePart("%m", r(1))
                    Case "d", "dd", "day" : Return DatePart("%d", r(1))
                    Case "dy", "y", "dayofyear" : Return DatePart("%j", r(1))
                    ' The result always counts Sunday as 1 here, while SQL Server's weekday number
                    ' follows the session's DATEFIRST setting.
                    Case "dw", "weekday" : Return "CAST(strftime('%w', " & r(1) & ") AS INTEGER) + 1"
                    Case "hh", "hour" : Return DatePart("%H", r(1))
                    Case "mi", "n", "minute" : Return DatePart("%M", r(1))
                    Case "ss", "s", "second" : Return DatePart("%S", r(1))
                    Case Else : Throw New SqlError("'" & p & "' is not a recognized datepart option.", 155)
                End Select
            Case "convert"
                ' A third style argument is rendered but never used, whereas SQL Server's CONVERT
                ' uses the style to choose date and number formats.
                If r.Count < 2 Then Throw New SqlError("Incorrect syntax near 'convert'.", 102)
                Dim ty = t(ar(0)(0)).Text.ToLowerInvariant
                Select Case ty
                    Case "bigint", "int", "smallint", "tinyint", "bit" : Return "CAST(" & r(1) & " AS INTEGER)"
                    Case "float", "real", "decimal", "numeric", "money" : Return "CAST(" & r(1) & " AS REAL)"
                    ' The operand passes through unchanged, with no parsing or range check,
                    ' whereas SQL Server converts the value and raises a conversion error for text
                    ' that is not a valid date.
                    Case "datetime", "date", "smalldatetime", "datetime2" : Return r(1)
                    Case Else : isText = True : Return "CAST(" & r(1) & " AS TEXT)"
                End Select
            ' The value is local time as text to whole seconds, while SQL Server's GETDATE returns
            ' a datetime with fractional seconds and SYSDATETIME a datetime2 with finer precision.
            Case "getdate", "sysdatetime" : Return "strftime('%Y-%m-%d %H:%M:%S', 'now', 'localtime')"
            ' IDENT_CURRENT's table argument is ignored and it gives the same session value as
            ' SCOPE_IDENTITY, whereas SQL Server returns the last identity generated for the named
            ' table in any session.
            Case "scope_identity", "ident_current" : Return IdentityText
            Case "len" : Return "length(rtrim(" & r(0) & "))"
            Case Else
                Return If(name.Kind = "Q"c, QuoteName(name.Text), name.Text) & "(" & String.Join(", ", r) & ")"
        End Select
    End Function

    Private Shared Function DatePart(fmt As String, x As String) As String
        Return "CAST(strftime('" & fmt & "', " & x & ") AS INTEGER)"
    End Function

    ''' <summary>A whole SELECT/INSERT/UPDATE/DELETE statement; SELECT TOP n becomes LIMIT n.</summary>
    Public Function Statement(t As List(Of Tok)) As String
        Dim limit As String = Nothing
        If t(0).IsWord("select") Then
            Dim p = If(t.Count > 1 AndAlso t(1).IsWord("distinct"), 2, 1)
            If t.Count > p + 1 AndAlso t(p).IsWord("top") Then
                Dim cnt = p + 1
                If t(cnt).IsOp("(") Then
                    Dim close = Matching(t, cnt, t.Count)
                    limit = Render(t, cnt + 1, close) : t.RemoveRange(p, close - p + 1)
                Else
                    limit = t(cnt).Text : t.RemoveRange(p, 2)
                End If
            End If
        End If
        Dim sql = Render(t, 0, t.Count)
        Return If(limit Is Nothing, sql, sql & " LIMIT " & limit)
    End Function

    Public Shared Function IsTextType(ty As String) As Boolean
        Return ty.Contains("char") OrElse ty.Contains("text")
    End Function

    ''' <summary>Column definition of CREATE TABLE / ALTER TABLE ADD: IDENTITY becomes INTEGER PRIMARY KEY
    ''' AUTOINCREMENT, (max) is dropped, text columns compare without case (SQL Server CI collation).</summary>
    Public Function ColumnDef(d As List(Of Tok), ByRef seed As Long) As String
        If d(0).IsWord("constraint") OrElse d(0).IsWord("primary") OrElse d(0).IsWord("unique") OrElse d(0).IsWord("foreign") OrElse d(0).IsWord("check") Then
            Return Render(d, 0, d.Count)
        End If
        Dim name = QuoteName(d(0).Text), j = 1, ty = "", identity = False, pk = False, rest As New List(Of String)
        If d.Count > 1 Then ty = d(1).Text.ToLowerInvariant : j = 2
        If j < d.Count AndAlso d(j).IsOp("(") Then
            Dim close = Matching(d, j, d.Count)
            If Not d(j + 1).IsWord("max") Then ty &= "(" & Render(d, j + 1, close) & ")"
            j = close + 1
        End If
        While j < d.Count
            If d(j).IsWord("identity") Then
                identity = True
                If j + 1 < d.Count AndAlso d(j + 1).IsOp("(") Then
                    Dim close = Matching(d, j + 1, d.Count)
                    ' Only the seed of IDENTITY(seed, increment) is read; the increment is ignored
                    ' and SQLite AUTOINCREMENT always steps by one.
                    If d(j + 2).Kind = "N"c Then seed = CLng(d(j + 2).Text)
                    j = close
                End If
            ElseIf d(j).IsWord("primary") AndAlso j + 1 < d.Count AndAlso d(j + 1).IsWord("key") Then
                pk = True : j += 1
            ElseIf d(j).IsWord("with") AndAlso j + 1 < d.Count AndAlso d(j + 1).IsWord("compression") Then
                j += 1 ' Access only
            ElseIf d(j).IsWord("clustered") OrElse d(j).IsWord("nonclustered") Then
            Else
                rest.Add(Render(d, j, j + 1))
            End If
            j += 1
        End While
        ' The column always becomes the table's primary key and drops any other clauses, while an
        ' IDENTITY column in SQL Server need not be a primary key and keeps its NOT NULL or
        ' default clauses.
        If identity Then Return name & " INTEGER PRIMARY KEY AUTOINCREMENT"
        ' SQLite's NOCASE folds only ASCII letters, so letters such as umlauts still compare by
        ' case here, unlike SQL Server's case-insensitive collations.
        Return (name & " " & ty & If(IsTextType(ty), " COLLATE NOCASE", "") & If(pk, " PRIMARY KEY", "") & " " & String.Join(" ", rest)).Trim
    End Function
End Class

''' <summary>An error that goes to the client as an ERROR token.</summary>
Public Class SqlError
    Inherits Exception
    Public ReadOnly Number As Integer
    Public Sub New(message As String, Optional number As Integer = 50000)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class
