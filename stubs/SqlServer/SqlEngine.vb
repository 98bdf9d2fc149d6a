' Stand-in for Microsoft SQL Server (stubs/SqlServer): the database side. Runs each T-SQL statement on SQLite
' (Mono.Data.Sqlite from Debian's Mono), keeps @@IDENTITY, FMTONLY and NO_BROWSETABLE per session, and does
' DBCC CHECKIDENT and BACKUP/RESTORE DATABASE as copies of the database file; a restore WITH NORECOVERY leaves the
' database restoring, refusing every statement but RESTORE, as the server does. Every result comes from SQLite.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

''' <summary>
''' SqlEngine holds one SQLite connection shared by all sessions and runs each batch under a single
''' lock. Execute tokenizes and splits a batch with TSql, and Run dispatches each statement on its
''' first word. SELECT goes through Query, which builds ColumnInfo from the reader's schema table
''' and takes each type from the declared type or from the values. INSERT, UPDATE, DELETE and DDL go
''' to SQLite as rewritten by TSql. DBCC, BACKUP and RESTORE work on sqlite_sequence or on copies of
''' the file. Per-connection options live in Session, and the cached TextColumns set is cleared
''' after each schema change and reloaded before the next statement.
''' </summary>
Public Enum ColType
    Int
    BigInt
    Float
    Bit
    DateTime
    NVarChar
    VarBinary
End Enum

Public Class ColumnInfo
    Public Name As String
    Public Type As ColType
    Public Nullable As Boolean = True
    Public Identity As Boolean
    Public IsKey As Boolean
    Public BaseTable As String = ""
    Public BaseColumn As String = ""
End Class

''' <summary>What one statement gives back: a result set (Columns), a row count, or an error.</summary>
Public Class StatementResult
    Public Columns As List(Of ColumnInfo)
    Public Rows As New List(Of Object())
    Public Count As Long = -1
    Public Command As Integer
    Public Browse As Boolean
End Class

Public Class Session
    Public Identity As Object = DBNull.Value
    Public FmtOnly As Boolean
    Public NoBrowseTable As Boolean
    Public Sub Reset()
        FmtOnly = False : NoBrowseTable = False
    End Sub
End Class

Public Class SqlEngine
    Public ReadOnly DbFile As String
    Private Con As SqliteConnection
    Private ReadOnly Gate As New Object
    Private ReadOnly Tr As New TSql
    Private Restoring As Boolean
    Private Shared ReadOnly IsoDate As New Regex("^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}(\.\d+)?$")

    Public Sub New(dbFile As String, schemaScript As String)
        Me.DbFile = Path.GetFullPath(dbFile)
        Dim isNew = Not File.Exists(Me.DbFile)
        OpenDb()
        If isNew Then
            Try
                Dim err As SqlError = Nothing
                Execute(File.ReadAllText(schemaScript), Nothing, New Session, err)
                If err IsNot Nothing Then Throw err
            Catch
                Con.Dispose() : File.Delete(Me.DbFile)
                Throw
            End Try
        End If
    End Sub

    Private Sub OpenDb()
        Con = New SqliteConnection("Data Source=" & DbFile)
        Con.Open()
        Tr.TextColumns = Nothing
    End Sub

    ''' <summary>Runs a batch. The results of the statements before an error come back; the first error ends
    ''' the batch and comes back in err.</summary>
    Public Function Execute(sql As String, params As Dictionary(Of String, Object), s As Session,
                            ByRef err As SqlError) As List(Of StatementResult)
        Dim res As New List(Of StatementResult)
        err = Nothing
        SyncLock Gate
            ' Here every error ends the batch, while SQL Server goes on with the next statement
            ' after many statement-level errors, such as a constraint violation.
            Try
                For Each st In TSql.Split(TSql.Tokenize(sql))
                    Dim r = Run(st, params, s)
                    If r IsNot Nothing Then res.Add(r)
                Next
            Catch ex As SqlError
                err = ex
            Catch ex As SqliteException
                err = Translate(ex.Message)
            Catch ex As Exception
                err = New SqlError(ex.Message)
            End Try
            ' After any error the session's FMTONLY and NO_BROWSETABLE are switched off. SQL
            ' Server keeps SET options after an error.
            If err IsNot Nothing Then s.Reset()
        End SyncLock
        Return res
    End Function

    Private Shared Function Translate(msg As String) As SqlError
        msg = msg.Trim.Split(ControlChars.Lf).Last.Trim
        Dim m = Regex.Match(msg, "no such table: (?:\w+\.)?(.+)$")
        If m.Success Then Return New SqlError("Invalid object name '" & m.Groups(1).Value & "'.", 208)
        m = Regex.Match(msg, "no such column: (.+)$")
        If m.Success Then Return New SqlError("Invalid column name '" & m.Groups(1).Value & "'.", 207)
        ' Any other SQLite message reaches the client in SQLite's own wording, not in SQL Server's
        ' text.
        Return New SqlError(msg)
    End Function

    Private Function Run(t As List(Of Tok), params As Dictionary(Of String, Object), s As Session) As StatementResult
        Dim first = t(0).Text.ToLowerInvariant
        If s.FmtOnly AndAlso first <> "select" AndAlso first <> "set" Then Return Nothing
        If Restoring AndAlso first <> "restore" Then Throw New SqlError("Database cannot be opened. It is in the middle of a restore.", 927)
        If Tr.TextColumns Is Nothing Then LoadTextColumns()
        Tr.IdentityText = If(IsDBNull(s.Identity), "NULL", CLng(s.Identity).ToString(CultureInfo.InvariantCulture))
        Select Case first
            Case "set"
                If t.Count > 2 Then
                    Dim onOff = t(2).IsWord("on")
                    If t(1).IsWord("fmtonly") Then s.FmtOnly = onOff
                    If t(1).IsWord("no_browsetable") Then s.NoBrowseTable = onOff
                End If
                Return Nothing ' other SET options (NOCOUNT, IDENTITY_INSERT, DATEFORMAT ...) change nothing here
            Case "select"
                Dim browse = s.NoBrowseTable
                If t.Count > 2 AndAlso t(t.Count - 2).IsWord("for") AndAlso t(t.Count - 1).IsWord("browse") Then
                    browse = True : t.RemoveRange(t.Count - 2, 2)
                End If
                Dim r = Query(Tr.Statement(t), params, s.FmtOnly)
                r.Browse = browse
                Return r
            Case "insert", "update", "delete"
                Dim sql As String
                If first = "delete" AndAlso t.Count > 2 AndAlso t(1).IsWord("top") Then
                    sql = DeleteTop(t)
                Else
                    sql = Tr.Statement(t)
                End If
                Dim n = NonQuery(sql, params)
                If first = "insert" Then
                    Dim tbl = t(If(t(1).IsWord("into"), 2, 1)).Text
                    s.Identity = If(n > 0 AndAlso HasIdentity(tbl), CObj(Scalar("select last_insert_rowid()")), DBNull.Value)
                End If
                Return New StatementResult With {.Count = n, .Command = If(first = "insert", &HC3, If(first = "delete", &HC4, &HC5))}
            Case "create"
                If t.Count > 3 AndAlso t(1).IsWord("table") Then CreateTable(t) Else NonQuery(Tr.Statement(t), params)
                Tr.TextColumns = Nothing
            Case "alter"
                If t.Count > 1 AndAlso t(1).IsWord("database") Then Return New StatementResult ' SET RECOVERY: nothing to do
                If t.Count > 4 AndAlso t(1).IsWord("table") AndAlso t(3).IsWord("add") Then
                    Dim seed As Long = 1, d = t.GetRange(4, t.Count - 4)
                    If d(0).IsWord("column") Then d.RemoveAt(0)
                    NonQuery("ALTER TABLE " & TSql.QuoteName(t(2).Text) & " ADD COLUMN " & Tr.ColumnDef(d, seed), Nothing)
                Else
                    NonQuery(Tr.Statement(t), params)
                End If
                Tr.TextColumns = Nothing
            Case "drop"
                NonQuery(Tr.Statement(t), params)
                Tr.TextColumns = Nothing
            Case "dbcc"
                CheckIdent(t)
            Case "backup"
                Backup(t)
            Case "restore"
                Restore(t)
            Case Else
                ' Other statements, such as EXEC, DECLARE, IF or BEGIN TRANSACTION, are refused
                ' with error 102, while SQL Server runs them.
                Throw New SqlError("Incorrect syntax near '" & t(0).Text & "'.", 102)
        End Select
        Return New StatementResult
    End Function

    Private Function NewCommand(sql As String, params As Dictionary(Of String, Object)) As SqliteCommand
        Dim cmd = New SqliteCommand(sql, Con)
        If params IsNot Nothing Then
            For Each p In params
                If sql.IndexOf(p.Key, StringComparison.OrdinalIgnoreCase) >= 0 Then cmd.Parameters.Add(New SqliteParameter(p.Key, ToSqlite(p.Value)))
            Next
        End If
        Return cmd
    End Function

    Private Shared Function ToSqlite(v As Object) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return TSql.FormatDate(CDate(v))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v)
        If TypeOf v Is Byte OrElse TypeOf v Is Short Then Return Convert.ToInt64(v)
        If TypeOf v Is Guid OrElse TypeOf v Is TimeSpan Then Return v.ToString
        Return v
    End Function

    Private Function NonQuery(sql As String, params As Dictionary(Of String, Object)) As Integer
        Using cmd = NewCommand(sql, params)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Function Scalar(sql As String, ParamArray p As Object()) As Object
        Using cmd = NewCommand(sql, Nothing)
            For i = 0 To p.Length - 1 : cmd.Parameters.Add(New SqliteParameter("@a" & i, p(i))) : Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Function HasIdentity(table As String) As Boolean
        Dim sql = Scalar("select sql from sqlite_master where type='table' and name=@a0 collate nocase", table)
        Return sql IsNot Nothing AndAlso Not IsDBNull(sql) AndAlso CStr(sql).IndexOf("AUTOINCREMENT", StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    Private Function Query(sql As String, params As Dictionary(Of String, Object), schemaOnly As Boolean) As StatementResult
        Dim r As New StatementResult With {.Columns = New List(Of ColumnInfo), .Command = &HC1}
        Using cmd = NewCommand(sql, params)
            Using rd = cmd.ExecuteReader(If(schemaOnly, CommandBehavior.SchemaOnly, CommandBehavior.Default))
                Dim declared As New List(Of ColType?)
                For Each row As DataRow In rd.GetSchemaTable().Rows
                    Dim c As New ColumnInfo With {.Name = CStr(row("ColumnName")),
                        .BaseTable = If(IsDBNull(row("BaseTableName")), "", CStr(row("BaseTableName"))),
                        .BaseColumn = If(IsDBNull(row("BaseColumnName")), "", CStr(row("BaseColumnName"))),
                        .IsKey = row("IsKey").Equals(True), .Identity = row("IsAutoIncrement").Equals(True),
                        .Nullable = Not row("AllowDBNull").Equals(False)}
                    r.Columns.Add(c)
                    declared.Add(MapDeclared(If(IsDBNull(row("DataTypeName")), "", CStr(row("DataTypeName")))))
                Next
                If Not schemaOnly Then
                    While rd.Read()
                        Dim v(rd.FieldCount - 1) As Object
                        For i = 0 To rd.FieldCount - 1 : v(i) = GetValue(rd, i) : Next
                        r.Rows.Add(v)
                    End While
                End If
                For i = 0 To r.Columns.Count - 1
                    r.Columns(i).Type = If(declared(i), Infer(r.Rows, i))
                    ' SQL Server gives a computed column without alias no name
                    If r.Columns(i).BaseTable = "" AndAlso Not Regex.IsMatch(r.Columns(i).Name, "^[\p{L}_][\p{L}\d_]*$") Then r.Columns(i).Name = ""
                    If r.Columns(i).Identity OrElse r.Columns(i).IsKey Then r.Columns(i).Nullable = False
                    Dim col = i
                    If r.Rows.Any(Function(row) IsDBNull(row(col))) Then r.Columns(i).Nullable = True ' e.g. the key of an outer-joined table
                Next
            End Using
        End Using
        r.Count = r.Rows.Count
        Return r
    End Function

    Private Shared Function GetValue(rd As SqliteDataReader, i As Integer) As Object
        Try
            Return rd.GetValue(i)
        Catch ex As Exception
            Try
                Return rd.GetString(i)
            Catch ex2 As Exception
                Return DBNull.Value
            End Try
        End Try
    End Function

    Private Shared Function MapDeclared(decl As String) As ColType?
        Dim d = decl.ToLowerInvariant, p = d.IndexOf("("c)
        If p >= 0 Then d = d.Substring(0, p)
        Select Case d.Trim
            Case "" : Return Nothing
            Case "integer", "bigint" : Return ColType.BigInt
            Case "int", "smallint", "tinyint" : Return ColType.Int
            Case "bit", "boolean" : Return ColType.Bit
            ' Decimal, numeric and money columns come back as float, so the client reads Double
            ' where SQL Server would give Decimal.
            Case "float", "real", "double", "decimal", "numeric", "money", "smallmoney" : Return ColType.Float
            Case "datetime", "date", "smalldatetime", "datetime2" : Return ColType.DateTime
            Case "varbinary", "binary", "image", "blob" : Return ColType.VarBinary
            Case Else : Return ColType.NVarChar
        End Select
    End Function

    ''' <summary>Type of a computed column from its values (SQLite knows no declared type for it).</summary>
    Private Shared Function Infer(rows As List(Of Object()), i As Integer) As ColType
        Dim lng = False, big = False, dbl = False, txt = False, dat = False, bin = False
        For Each row In rows
            Dim v = row(i)
            If TypeOf v Is Long Then
                lng = True : If CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue Then big = True
            ElseIf TypeOf v Is Double Then
                dbl = True
            ElseIf TypeOf v Is String Then
                If IsoDate.IsMatch(CStr(v)) Then dat = True Else txt = True
            ElseIf TypeOf v Is Byte() Then
                bin = True
            ElseIf TypeOf v Is DateTime Then
                dat = True
            End If
        Next
        If txt Then Return ColType.NVarChar
        If dat Then Return If(lng OrElse dbl, ColType.NVarChar, ColType.DateTime)
        If bin Then Return ColType.VarBinary
        If dbl Then Return ColType.Float
        If lng Then Return If(big, ColType.BigInt, ColType.Int)
        Return ColType.Float
    End Function

    ''' <summary>Column names that are text in every table that has them.</summary>
    Private Sub LoadTextColumns()
        Dim txt As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase), other As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Dim tables As New List(Of String)
        Using cmd = NewCommand("select name from sqlite_master where type='table'", Nothing)
            Using rd = cmd.ExecuteReader()
                While rd.Read() : tables.Add(rd.GetString(0)) : End While
            End Using
        End Using
        For Each tb In tables
            Using cmd = NewCommand("PRAGMA table_info(" & TSql.QuoteName(tb) & ")", Nothing)
                Using rd = cmd.ExecuteReader()
                    While rd.Read()
                        If TSql.IsTextType(rd.GetString(2).ToLowerInvariant) Then txt.Add(rd.GetString(1)) Else other.Add(rd.GetString(1))
                    End While
                End Using
            End Using
        Next
        txt.ExceptWith(other)
        Tr.TextColumns = txt
    End Sub

    Private Sub CreateTable(t As List(Of Tok))
        Dim p = 2
        While p < t.Count AndAlso Not t(p).IsOp("(") : p += 1 : End While
        Dim name = t(p - 1).Text, close = TSql.Matching(t, p, t.Count), seed As Long = 1
        Dim defs As New List(Of String)
        For Each a In TSql.Args(t, p + 1, close)
            defs.Add(Tr.ColumnDef(t.GetRange(a(0), a(1) - a(0)), seed))
        Next
        NonQuery("CREATE TABLE " & TSql.QuoteName(name) & " (" & String.Join(", ", defs) & ")", Nothing)
        If seed <> 1 Then NonQuery("INSERT INTO sqlite_sequence (name, seq) VALUES (" & TSql.StrLit(name) & ", " & (seed - 1) & ")", Nothing)
    End Sub

    ''' <summary>DELETE TOP(n) FROM T WHERE ... deletes n of the matching rows.</summary>
    Private Function DeleteTop(t As List(Of Tok)) As String
        Dim p = 2, n As String
        If t(p).IsOp("(") Then
            Dim close = TSql.Matching(t, p, t.Count)
            n = Tr.Render(t, p + 1, close) : p = close + 1
        Else
            n = t(p).Text : p += 1
        End If
        If t(p).IsWord("from") Then p += 1
        Dim tbl = Tr.Render(t, p, p + 1)
        Dim cond = Tr.Render(t, p + 1, t.Count)
        Return "DELETE FROM " & tbl & " WHERE rowid IN (SELECT rowid FROM " & tbl & " " & cond & " LIMIT " & n & ")"
    End Function

    ''' <summary>DBCC CHECKIDENT('T', RESEED, n): the next identity is n + 1 once the table has had rows, else n.</summary>
    Private Sub CheckIdent(t As List(Of Tok))
        Dim tbl = t.FirstOrDefault(Function(x) x.Kind = "S"c OrElse x.Kind = "Q"c)
        If tbl Is Nothing OrElse Not t.Any(Function(x) x.IsWord("checkident")) Then Throw New SqlError("DBCC: unsupported command.", 2526)
        If Not HasIdentity(tbl.Text) Then Throw New SqlError("Cannot find a table or object with the name """ & tbl.Text & """. Check the system catalog.", 2501)
        Dim reseed = t.FindIndex(Function(x) x.IsWord("reseed"))
        If reseed < 0 OrElse reseed + 2 >= t.Count Then Return
        Dim neg = t(reseed + 2).IsOp("-"), num = t(reseed + If(neg, 3, 2))
        Dim n = CLng(num.Text) * If(neg, -1, 1)
        Dim had = Scalar("select count(*) from sqlite_sequence where name=@a0 collate nocase", tbl.Text)
        If CLng(had) > 0 Then
            Scalar("update sqlite_sequence set seq=@a1 where name=@a0 collate nocase", tbl.Text, n)
        Else
            Scalar("insert into sqlite_sequence (name, seq) values (@a0, @a1)", tbl.Text, n - 1)
        End If
    End Sub

    Private Shared Function DiskPath(t As List(Of Tok)) As String
        Dim p = t.FirstOrDefault(Function(x) x.Kind = "S"c)
        If p Is Nothing Then Throw New SqlError("Incorrect syntax: DISK = '<file>' is missing.", 102)
        Return p.Text.Replace("\"c, "/"c)
    End Function

    ''' <summary>BACKUP DATABASE [x] TO DISK = 'file' WITH INIT: a copy of the database file.</summary>
    Private Sub Backup(t As List(Of Tok))
        Dim target = DiskPath(t)
        If Not Directory.Exists(Path.GetDirectoryName(Path.GetFullPath(target))) Then
            Throw New SqlError("Cannot open backup device '" & target & "'. Operating system error 3(The system cannot find the path specified.).", 3201)
        End If
        File.Copy(DbFile, target, True)
    End Sub

    ''' <summary>RESTORE DATABASE [x] FROM DISK = 'file': the backup copy replaces the database file. WITH NORECOVERY
    ''' leaves the database restoring.</summary>
    Private Sub Restore(t As List(Of Tok))
        Dim source = DiskPath(t)
        If Not File.Exists(source) Then
            Throw New SqlError("Cannot open backup device '" & source & "'. Operating system error 2(The system cannot find the file specified.).", 3201)
        End If
        Dim head(15) As Byte
        Using fs = File.OpenRead(source)
            fs.Read(head, 0, 16)
        End Using
        ' Only a SQLite database file is accepted as a backup. A backup written by SQL Server
        ' itself is refused with error 3241.
        If Text.Encoding.ASCII.GetString(head, 0, 15) <> "SQLite format 3" Then
            Throw New SqlError("The media family on device '" & source & "' is incorrectly formed. SQL Server cannot process this media family.", 3241)
        End If
        Restoring = t.Any(Function(x) x.IsWord("norecovery"))
        Con.Dispose()
        Try
            File.Copy(source, DbFile, True)
        Finally
            OpenDb()
        End Try
    End Sub
End Class
