''' <summary>
''' Keeps one shared DataSet whose tables are filled from, and written back to, either an Access
''' database through OleDb or a SQL Server database through SqlClient, with the branch chosen on
''' each call from Client.MainDB.DBSystem. Loads fill a named DataTable from a SELECT and may add a
''' computed column to it. Saves rebuild INSERT/UPDATE/DELETE commands with a command builder from a
''' SELECT on the target table, and the RowUpdated handlers copy each new identity value back into
''' the inserted row. Scalar helpers run one statement and convert its result into a typed value,
''' returning a default when the query yields no usable value. The multiOperation flag, or closeCon
''' for the typed scalar helpers, decides whether the connection stays open for the caller's next
''' call, and errors are shown through msgDRABETRO and turned into False or default results.
''' </summary>
Public Class clsDataOperator

    ''' <summary>
    ''' Result of getExecuteDate; when no date came back, IsValid stays False and DateVal keeps the
    ''' DateTime default.
    ''' </summary>
    Public Structure GetDateValArgs
        Public IsValid As Boolean
        Public DateVal As DateTime
    End Structure

    ''' <summary>
    ''' Result of getExecuteByte; when IsValid is False, ByteVal is left as Nothing.
    ''' </summary>
    Public Structure GetByteValArgs
        Public IsValid As Boolean
        Public ByteVal() As Byte
    End Structure

    ''' <summary>
    ''' Raised only after a save succeeded and the connection was handled, carrying the DataSet
    ''' table name (the alias name for speichernAliasTable).
    ''' </summary>
    Public Event DataStored(tablename As String)
   
    ''' <summary>
    ''' Column the RowUpdated handlers write a new identity value into; an empty value makes them
    ''' write to column 0 instead. It is set by the speichern overloads that take IDFeldName and
    ''' kept across calls when ResetIDField is False.
    ''' </summary>
    Private idFeld As String
    ''' <summary>
    ''' Backing value for AutoRefreshIndex; the class only stores it and reads it back.
    ''' </summary>
    Private iRefresh As Long = 0

    ''' <summary>
    ''' Holds every table this class loads or saves, keyed by the table name given to loadDaten, so
    ''' each member reads and changes the same tables.
    ''' </summary>
    Public DataSet1 As New DataSet("DataSet1")
    ''' <summary>
    ''' When True, the load, save, executeCommand and getExecuteVal paths skip closeConn so several
    ''' calls share one open connection, and the caller has to close it afterwards. The failure
    ''' paths of the save methods close it anyway.
    ''' </summary>
    Public multiOperation As Boolean = False

    ''' <summary>
    ''' Fills DataSet1.Tables(strTBL) from strSQL, or from the whole table when strSQL is empty.
    ''' With merge False the old rows go first; with merge True they stay and Fill adds the new rows
    ''' to them, matching rows by primary key where the table has one.
    ''' </summary>
    Public Function loadDaten(ByVal strTBL As String, Optional strSQL As String = "", Optional merge As Boolean = False) As Boolean
        Try
            ' A failed open ends the call with False and no message.
            If Not STG.openConn() Then
                Return False
            End If

            ' DataTable.Clear removes only rows, so columns added earlier, including computed
            ' ones, survive a reload.
            If Not merge Then
                With DataSet1
                    If .Tables.Contains(strTBL) Then
                        .Tables(strTBL).Clear()
                    End If
                End With
            End If

            ' For a DBSystem that is neither Access nor MSSQL nothing is filled, yet the call
            ' still returns True.
            If Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim OLEadp As OleDb.OleDbDataAdapter
                If strSQL = "" Then
                    OLEadp = New OleDb.OleDbDataAdapter("select * from " & strTBL, STG.oleCON)
                    OLEadp.Fill(DataSet1, strTBL)
                Else : OLEadp = New OleDb.OleDbDataAdapter(strSQL, STG.oleCON)
                    OLEadp.Fill(DataSet1, strTBL)
                End If

            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim MSSQLadp As SqlClient.SqlDataAdapter
                If strSQL = "" Then
                    MSSQLadp = New SqlClient.SqlDataAdapter("select * from " & strTBL, STG.msSQLCon)
                    MSSQLadp.Fill(DataSet1, strTBL)
                Else : MSSQLadp = New SqlClient.SqlDataAdapter(strSQL, STG.msSQLCon)
                    MSSQLadp.Fill(DataSet1, strTBL)
                End If
            End If

            If Not multiOperation Then
                STG.closeConn()
            End If
            Return True
        Catch Ex As Exception
            msgDRABETRO(Ex.Message, MsgBoxStyle.OkOnly, "Daten abfragen")
            If Not multiOperation Then
                STG.closeConn()
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Like loadDaten, but it always replaces the rows, never merges, and afterwards adds an
    ''' expression column named colName when the table lacks one. strColTyp is a .NET type name such
    ''' as "System.Double", resolved with Type.GetType.
    ''' </summary>
    Public Function loadDaten(ByVal strTBL As String, ByVal colExpression As String, ByVal colName As String, Optional strSQL As String = "", Optional ByVal strColTyp As String = "System.Double") As Boolean
        Try
            If Not STG.openConn() Then
                Return False
            End If

            With DataSet1
                If .Tables.Contains(strTBL) Then
                    .Tables(strTBL).Clear()
                End If
            End With

            If Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim OLEadp As OleDb.OleDbDataAdapter
                If strSQL = "" Then
                    OLEadp = New OleDb.OleDbDataAdapter("select * from " & strTBL, STG.oleCON)
                    OLEadp.Fill(DataSet1, strTBL)
                Else : OLEadp = New OleDb.OleDbDataAdapter(strSQL, STG.oleCON)
                    OLEadp.Fill(DataSet1, strTBL)
                End If
            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim MSSQLadp As SqlClient.SqlDataAdapter
                If strSQL = "" Then
                    MSSQLadp = New SqlClient.SqlDataAdapter("select * from " & strTBL, STG.msSQLCon)
                    MSSQLadp.Fill(DataSet1, strTBL)
                Else : MSSQLadp = New SqlClient.SqlDataAdapter(strSQL, STG.msSQLCon)
                    MSSQLadp.Fill(DataSet1, strTBL)
                End If
            End If

            If Not multiOperation Then
                STG.closeConn()
            End If

            ' The column is added after the fill, so its expression is computed locally by the
            ' DataTable from the loaded columns. Because Clear keeps columns, a second load finds
            ' colName already there and does not add it again.
            With DataSet1.Tables(strTBL)
                If Not .Columns.Contains(colName) Then
                    .Columns.Add(colName, Type.GetType(strColTyp), colExpression)
                End If
            End With

            Return True
        Catch Ex As Exception
            msgDRABETRO(Ex.Message, MsgBoxStyle.OkOnly, "Daten abfragen")
            If Not multiOperation Then
                STG.closeConn()
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the pending inserts, updates and deletes of DataSet1.Tables(strTBL) to the database
    ''' table of the same name. The command builder derives its commands from "Select * from
    ''' strTBL", so update and delete commands need a primary key in that table.
    ''' </summary>
    Public Function speichern(ByVal strTBL As String) As Boolean

        Dim OLEadp As OleDb.OleDbDataAdapter
        Dim MSSQLadp As SqlClient.SqlDataAdapter

        Try
            ' The result of openConn is not checked here; a connection that failed to open
            ' surfaces as an exception in Update and lands in the Catch.
            STG.openConn()

            If Client.MainDB.DBSystem = typDatenbank.Access Then

                OLEadp = New OleDb.OleDbDataAdapter("Select * from " & strTBL, STG.oleCON)
                ' The handler writes each new identity into the column named by idFeld; this
                ' overload does not set idFeld, so it uses whatever value a previous save left
                ' there (empty after a reset, which means column 0).
                AddHandler OLEadp.RowUpdated, AddressOf OLEadp_RowUpdated
                Dim OLEbuilder As New OleDb.OleDbCommandBuilder(OLEadp)
                ' OverwriteChanges makes the generated WHERE clauses match on the key only, so the
                ' row is written regardless of changes made by others since it was loaded.
                OLEbuilder.ConflictOption = ConflictOption.OverwriteChanges
                OLEadp.Update(DataSet1, strTBL)

            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                MSSQLadp = New SqlClient.SqlDataAdapter("Select * from " & strTBL, STG.msSQLCon)
                AddHandler MSSQLadp.RowUpdated, AddressOf SQLadp_RowUpdated
                Dim MSSQLbuilder As New SqlClient.SqlCommandBuilder(MSSQLadp)
                MSSQLbuilder.ConflictOption = ConflictOption.OverwriteChanges
                MSSQLadp.Update(DataSet1, strTBL)

            End If

            If Not multiOperation Then
                STG.closeConn()
            End If
            RaiseEvent DataStored(strTBL)
            Return True
        Catch Ex As Exception
            msgDRABETRO(Ex.Message & " (" & strTBL & ")", MsgBoxStyle.Exclamation, "Speichern")
            STG.closeConn()
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Same save as the one-argument overload, but the new identity values go into the column
    ''' IDFeldName.
    ''' </summary>
    Public Function speichern(ByVal strTBL As String, ByVal IDFeldName As String, Optional ResetIDField As Boolean = True) As Boolean

        Dim OLEadp As OleDb.OleDbDataAdapter
        Dim MSSQLadp As SqlClient.SqlDataAdapter

        Try
            STG.openConn()
            ' Set before Update because the RowUpdated handlers read it while Update runs.
            idFeld = IDFeldName

            If Client.MainDB.DBSystem = typDatenbank.Access Then

                OLEadp = New OleDb.OleDbDataAdapter("Select * from " & strTBL, STG.oleCON)
                AddHandler OLEadp.RowUpdated, AddressOf OLEadp_RowUpdated
                Dim OLEbuilder As New OleDb.OleDbCommandBuilder(OLEadp)
                OLEbuilder.ConflictOption = ConflictOption.OverwriteChanges
                OLEadp.Update(DataSet1, strTBL)

            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                MSSQLadp = New SqlClient.SqlDataAdapter("Select * from " & strTBL, STG.msSQLCon)
                AddHandler MSSQLadp.RowUpdated, AddressOf SQLadp_RowUpdated
                Dim MSSQLbuilder As New SqlClient.SqlCommandBuilder(MSSQLadp)
                MSSQLbuilder.ConflictOption = ConflictOption.OverwriteChanges
                MSSQLadp.Update(DataSet1, strTBL)

            End If


            If Not multiOperation Then
                STG.closeConn()
            End If
            ' Passing ResetIDField False keeps the column name, so later saves through the
            ' one-argument overload write identities into the same column.
            If ResetIDField Then
                idFeld = ""
            End If

            RaiseEvent DataStored(strTBL)
            Return True
        Catch Ex As Exception
            msgDRABETRO(Ex.Message & " (" & strTBL & ")", MsgBoxStyle.Exclamation, "Speichern")
            If ResetIDField Then
                idFeld = ""
            End If
            STG.closeConn()
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Save that builds its commands from strSQL instead of the whole table, while the rows still
    ''' come from DataSet1.Tables(strTBL). The command builder needs strSQL to select from one table
    ''' and include its key columns.
    ''' </summary>
    Public Function speichern(ByVal strTBL As String, ByVal strSQL As String, ByVal IDFeldName As String, Optional ResetIDField As Boolean = True) As Boolean

        Dim OLEadp As OleDb.OleDbDataAdapter
        Dim MSSQLadp As SqlClient.SqlDataAdapter

        Try
            STG.openConn()
            idFeld = IDFeldName

            If Client.MainDB.DBSystem = typDatenbank.Access Then

                OLEadp = New OleDb.OleDbDataAdapter(strSQL, STG.oleCON)
                AddHandler OLEadp.RowUpdated, AddressOf OLEadp_RowUpdated
                Dim OLEbuilder As New OleDb.OleDbCommandBuilder(OLEadp)
                OLEbuilder.ConflictOption = ConflictOption.OverwriteChanges
                OLEadp.Update(DataSet1, strTBL)

            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                MSSQLadp = New SqlClient.SqlDataAdapter(strSQL, STG.msSQLCon)
                AddHandler MSSQLadp.RowUpdated, AddressOf SQLadp_RowUpdated
                Dim MSSQLbuilder As New SqlClient.SqlCommandBuilder(MSSQLadp)
                MSSQLbuilder.ConflictOption = ConflictOption.OverwriteChanges
                MSSQLadp.Update(DataSet1, strTBL)

            End If

            If Not multiOperation Then
                STG.closeConn()
            End If
            If ResetIDField Then
                idFeld = ""
            End If
            RaiseEvent DataStored(strTBL)
            Return True
        Catch Ex As Exception
            msgDRABETRO(Ex.Message & " (" & strTBL & ")", MsgBoxStyle.Exclamation, "Speichern")
            If ResetIDField Then
                idFeld = ""
            End If
            STG.closeConn()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Saves a DataSet table that was loaded under a different name. For example, rows loaded with
    ''' loadDaten("Alt", "select * from Kunden") are written back to Kunden with
    ''' speichernAliasTable("Alt", "Kunden"). DataStored reports the alias name.
    ''' </summary>
    Public Function speichernAliasTable(ByVal AliasName As String, ByVal OriginName As String) As Boolean

        Dim OLEadp As OleDb.OleDbDataAdapter
        Dim MSSQLadp As SqlClient.SqlDataAdapter

        Try
            STG.openConn()

            If Client.MainDB.DBSystem = typDatenbank.Access Then

                OLEadp = New OleDb.OleDbDataAdapter("Select * from " & OriginName, STG.oleCON)
                AddHandler OLEadp.RowUpdated, AddressOf OLEadp_RowUpdated
                Dim OLEbuilder As New OleDb.OleDbCommandBuilder(OLEadp)
                OLEbuilder.ConflictOption = ConflictOption.OverwriteChanges
                OLEadp.Update(DataSet1, AliasName)

            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                MSSQLadp = New SqlClient.SqlDataAdapter("Select * from " & OriginName, STG.msSQLCon)
                AddHandler MSSQLadp.RowUpdated, AddressOf SQLadp_RowUpdated
                Dim MSSQLbuilder As New SqlClient.SqlCommandBuilder(MSSQLadp)
                MSSQLbuilder.ConflictOption = ConflictOption.OverwriteChanges
                MSSQLadp.Update(DataSet1, AliasName)

            End If

            If Not multiOperation Then
                STG.closeConn()
            End If

            RaiseEvent DataStored(AliasName)
            Return True
        Catch Ex As Exception
            msgDRABETRO(Ex.Message & " (" & AliasName & ")", MsgBoxStyle.Exclamation, "Speichern")
            STG.closeConn()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Runs one statement with ExecuteScalar and discards its result. Whether the connection is
    ''' closed afterwards depends on multiOperation.
    ''' </summary>
    Public Function executeCommand(ByVal strCommand As String, Optional closeCon As Boolean = True) As Boolean
        Try
            STG.openConn()

            If Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim cmd As New OleDb.OleDbCommand(strCommand, oleCON)
                cmd.ExecuteScalar()
            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim cmd As New SqlClient.SqlCommand(strCommand, msSQLCon)
                cmd.ExecuteScalar()
            End If

            If Not multiOperation Then
                STG.closeConn()
            End If

            Return True
        Catch Ex As Exception
            msgDRABETRO(Ex.Message)
            If Not multiOperation Then
                STG.closeConn()
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the raw first column of the first row. That is Nothing when there are no rows and
    ''' DBNull when the value is NULL. An error returns the Boolean False instead of a value, and
    ''' the initial 0 is returned for an unknown DBSystem.
    ''' </summary>
    Public Function getExecuteVal(ByVal strCommand As String, Optional closeCon As Boolean = True) As Object
        Try
            Dim objVal As Object = 0

            STG.openConn()

            If Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim cmd As New OleDb.OleDbCommand(strCommand, oleCON)
                objVal = cmd.ExecuteScalar
            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim cmd As New SqlClient.SqlCommand(strCommand, msSQLCon)
                objVal = cmd.ExecuteScalar
            End If

            If Not multiOperation Then
                STG.closeConn()
            End If

            Return objVal
        Catch Ex As Exception
            msgDRABETRO(Ex.Message)
            If Not multiOperation Then
                STG.closeConn()
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the scalar as Long, or DefaultLong when it is not numeric, including Nothing and
    ''' DBNull; on an exception it returns 0, not DefaultLong. Here closeCon, not multiOperation,
    ''' decides whether the connection is closed.
    ''' </summary>
    Public Function getExecuteLong(ByVal strCommand As String, Optional DefaultLong As Long = 0, Optional closeCon As Boolean = True) As Long
        Try
            Dim objVal As Object = 0

            STG.openConn()

            If Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim cmd As New OleDb.OleDbCommand(strCommand, oleCON)
                objVal = cmd.ExecuteScalar
            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim cmd As New SqlClient.SqlCommand(strCommand, msSQLCon)
                objVal = cmd.ExecuteScalar
            End If

            If closeCon Then
                STG.closeConn()
            End If

            ' The CType conversion rounds to even, so a result of 2.5 becomes 2 and 3.5 becomes 4;
            ' a numeric string such as "12" becomes 12.
            If IsNumeric(objVal) Then
                Return CType(objVal, Long)
            Else : Return DefaultLong
            End If

        Catch Ex As Exception
            msgDRABETRO(Ex.Message)
            If closeCon Then
                STG.closeConn()
            End If
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the scalar as text. "-Leer-", or the given default, means no row or NULL, and
    ''' "-Fehler-" means an exception, so callers can tell the two apart.
    ''' </summary>
    Public Function getExecuteString(ByVal strCommand As String, Optional DefaultString As String = "-Leer-", Optional closeCon As Boolean = True) As String
        Try
            Dim objVal As Object = Nothing

            STG.openConn()

            If Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim cmd As New OleDb.OleDbCommand(strCommand, oleCON)
                objVal = cmd.ExecuteScalar
            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim cmd As New SqlClient.SqlCommand(strCommand, msSQLCon)
                objVal = cmd.ExecuteScalar
            End If

            If closeCon Then
                STG.closeConn()
            End If

            ' Nothing comes back when the query returned no rows, and DBNull when the value was
            ' NULL; both map to DefaultString.
            If IsNothing(objVal) Then
                Return DefaultString
            ElseIf IsDBNull(objVal) Then
                Return DefaultString
            Else : Return objVal.ToString
            End If

        Catch Ex As Exception
            msgDRABETRO(Ex.Message)
            If closeCon Then
                STG.closeConn()
            End If
            Return "-Fehler-"
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as getExecuteLong, but the numeric result is converted to Double, with
    ''' DefaultDouble for non-numeric values and 0 after an exception.
    ''' </summary>
    Public Function getExecuteDouble(ByVal strCommand As String, Optional DefaultDouble As Double = 0, Optional closeCon As Boolean = True) As Double
        Try
            Dim objVal As Object = 0

            STG.openConn()

            If Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim cmd As New OleDb.OleDbCommand(strCommand, oleCON)
                objVal = cmd.ExecuteScalar
            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim cmd As New SqlClient.SqlCommand(strCommand, msSQLCon)
                objVal = cmd.ExecuteScalar
            End If

            If closeCon Then
                STG.closeConn()
            End If

            If IsNumeric(objVal) Then
                Return CType(objVal, Double)
            Else : Return DefaultDouble
            End If

        Catch Ex As Exception
            msgDRABETRO(Ex.Message)
            If closeCon Then
                STG.closeConn()
            End If
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' IsValid is True only when IsDate accepts the scalar, which also covers text that parses as a
    ''' date; the assignment to DateVal then converts it. No rows, NULL or an exception all give a
    ''' result with IsValid False.
    ''' </summary>
    Public Function getExecuteDate(ByVal strCommand As String, Optional closeCon As Boolean = True) As GetDateValArgs
        Try
            Dim objVal As Object = Nothing

            STG.openConn()

            If Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim cmd As New OleDb.OleDbCommand(strCommand, oleCON)
                objVal = cmd.ExecuteScalar
            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim cmd As New SqlClient.SqlCommand(strCommand, msSQLCon)
                objVal = cmd.ExecuteScalar
            End If

            If closeCon Then
                STG.closeConn()
            End If

            If IsDate(objVal) Then
                Dim ret As New GetDateValArgs
                ret.IsValid = True
                ret.DateVal = objVal
                Return ret
            Else
                Dim ret As New GetDateValArgs
                Return ret
            End If

        Catch Ex As Exception
            msgDRABETRO(Ex.Message)
            If closeCon Then
                STG.closeConn()
            End If
            Dim ret As New GetDateValArgs
            Return ret
        End Try
    End Function

    ''' <summary>
    ''' Meant for binary columns: the scalar is assigned to a Byte array. A value of any other type
    ''' makes that assignment throw, so the Catch shows a message and returns IsValid False.
    ''' </summary>
    Public Function getExecuteByte(ByVal strCommand As String, Optional closeCon As Boolean = True) As GetByteValArgs
        Try
            Dim objVal As Object = Nothing

            STG.openConn()

            If Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim cmd As New OleDb.OleDbCommand(strCommand, oleCON)
                objVal = cmd.ExecuteScalar
            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim cmd As New SqlClient.SqlCommand(strCommand, msSQLCon)
                objVal = cmd.ExecuteScalar
            End If

            If closeCon Then
                STG.closeConn()
            End If

            ' Declared without New, but as a structure its fields still start as False and
            ' Nothing.
            Dim ret As GetByteValArgs

            If IsNothing(objVal) Then
                ret.IsValid = False
            ElseIf IsDBNull(objVal) Then
                ret.IsValid = False
            Else
                ret.IsValid = True
                ret.ByteVal = objVal
            End If

            Return ret
        Catch Ex As Exception
            msgDRABETRO(Ex.Message)
            If closeCon Then
                STG.closeConn()
            End If
            Dim ret As New GetByteValArgs
            Return ret
        End Try
    End Function

    ''' <summary>
    ''' Counts rows by running "select count(ColCount) as M from TBL [where Condition]" through
    ''' loadDaten into the DataSet table "Anzahl", which is replaced on each call. For example, TBL
    ''' "Artikel", ColCount "*" and Condition "Preis &gt; 0" give "select count(*) as M from Artikel
    ''' where Preis &gt; 0".
    ''' </summary>
    Public Function getRowsCount(ByVal TBL As String, ByVal ColCount As String, Optional Condition As String = "") As Long
        Try
            Dim LngAnzahl As Long = 0
            Dim strSQL As String = "select count(" & ColCount & ") as M from " & TBL
            If Not Condition = "" Then
                strSQL &= " where " & Condition
            End If

            ' loadDaten handles its own errors. If it fails, either "Anzahl" does not exist and
            ' the lookup below throws into the Catch, or the table has no rows and 0 is returned.
            loadDaten("Anzahl", strSQL)

            If DataSet1.Tables("Anzahl").Rows.Count > 0 Then
                If Not DataSet1.Tables("Anzahl").Rows(0).IsNull("M") Then
                    LngAnzahl = DataSet1.Tables("Anzahl").Rows(0)("M")
                End If
            End If

            Return LngAnzahl
        Catch Ex As Exception
            msgDRABETRO(Ex.Message, MsgBoxStyle.OkOnly, "Anzahl Zeilen")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Sums column Col over the rows currently held in DataSet1, not in the database, and rounds
    ''' the total to rnd digits. Math.Round rounds to even, so 7.125 with rnd 2 gives 7.12. An empty
    ''' table yields DBNull, which is not numeric, so it returns 0.
    ''' </summary>
    Public Function get_TableSum(ByVal TBL As String, ByVal Col As String, Optional ByVal rnd As Integer = 2) As Double
        Try
            Dim db_Summe = DataSet1.Tables(TBL).Compute("sum(" & Col & ")", "")
            If IsNumeric(db_Summe) Then
                Return Math.Round(db_Summe, rnd)
            Else : Return 0
            End If
        Catch Ex As Exception
            msgDRABETRO(Ex.Message, MsgBoxStyle.OkOnly, "Summe " & Col)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Drops the whole DataTable, including added columns, so the next loadDaten rebuilds its
    ''' schema from the query.
    ''' </summary>
    Public Sub remove_TBL(ByVal TBLName As String)
        Try
            With DataSet1
                If .Tables.Contains(TBLName) Then
                    .Tables.Remove(TBLName)
                End If
            End With
        Catch Ex As Exception
            msgDRABETRO(Ex.Message)
        End Try
    End Sub

    Private Sub OLEadp_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs)
        Try
            Dim addedId As Long = 0
            Dim oSql As OleDb.OleDbCommand

            oSql = New OleDb.OleDbCommand("SELECT @@IDENTITY", STG.oleCON)

            If e.StatementType = StatementType.Insert Then
                addedId = CType(oSql.ExecuteScalar(), Long)

                If idFeld = "" Then
                    e.Row(0) = addedId
                Else : e.Row(idFeld) = addedId
                End If

            ElseIf e.RecordsAffected = 0 Then
                e.Status = UpdateStatus.Continue
            End If
        Catch Ex As Exception
            msgDRABETRO(Ex.Message, MsgBoxStyle.OkOnly, "Speichern neu")
        End Try
    End Sub

    ''' <summary>
    ''' SqlClient counterpart of OLEadp_RowUpdated, with the same identity write-back and the same
    ''' zero-rows handling.
    ''' </summary>
    Private Sub SQLadp_RowUpdated(ByVal sender As Object, ByVal e As System.Data.SqlClient.SqlRowUpdatedEventArgs)
        Try
            Dim addedId As Long = 0
            Dim oSql As SqlClient.SqlCommand

            oSql = New SqlClient.SqlCommand("SELECT @@IDENTITY", STG.msSQLCon)

            If e.StatementType = StatementType.Insert Then
                addedId = CType(oSql.ExecuteScalar(), Long)

                If idFeld = "" Then
                    e.Row(0) = addedId
                Else : e.Row(idFeld) = addedId
                End If

            ElseIf e.RecordsAffected = 0 Then
                e.Status = UpdateStatus.Continue
            End If
        Catch Ex As Exception
            msgDRABETRO(Ex.Message, MsgBoxStyle.OkOnly, "Speichern neu")
        End Try
    End Sub

    ''' <summary>
    ''' Reset removes all tables, relations and constraints, so IsEmpty is True afterwards and every
    ''' table has to be loaded again.
    ''' </summary>
    Public Sub clear_Tables()
        Try
            DataSet1.Reset()
        Catch Ex As Exception
            msgDRABETRO(Ex.Message, MsgBoxStyle.OkOnly, "Tabellen entfernen")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the rows but keeps the columns; a table name that does not exist is ignored.
    ''' </summary>
    Public Sub clear_TableRows(ByVal TBLName As String)
        Try
            With DataSet1
                If .Tables.Contains(TBLName) Then
                    .Tables(TBLName).Rows.Clear()
                End If
            End With
        Catch Ex As Exception
            msgDRABETRO(Ex.Message, MsgBoxStyle.OkOnly, "Tabelle bereinigen")
        End Try
    End Sub

    ''' <summary>
    ''' Adds ColName once. Without ColExpression it is an ordinary column that can hold values; with
    ''' one, the DataTable computes it from the other columns. A missing table makes the With
    ''' expression Nothing, and the resulting exception is shown as a message.
    ''' </summary>
    Public Sub addColumn(ByVal TblName As String, ByVal ColName As String, ByVal ColTyp As Type, Optional ByVal ColExpression As String = "")
        Try
            With DataSet1.Tables(TblName)
                If Not .Columns.Contains(ColName) Then
                    If ColExpression = "" Then
                        .Columns.Add(ColName, ColTyp)
                    Else : .Columns.Add(ColName, ColTyp, ColExpression)
                    End If
                End If
            End With
        Catch Ex As Exception
            msgDRABETRO(Ex.Message, MsgBoxStyle.OkOnly, "Berechnete Spalte anfügen")
        End Try
    End Sub

    ''' <summary>
    ''' Counts tables, not rows, so a loaded table with no rows still makes this False.
    ''' </summary>
    Public ReadOnly Property IsEmpty As Boolean
        Get
            Return (DataSet1.Tables.Count = 0)
        End Get
    End Property

    ''' <summary>
    ''' A stored number only; the class neither reads nor changes it.
    ''' </summary>
    Public Property AutoRefreshIndex As Long
        Get
            Try
                Return iRefresh
            Catch Ex As Exception
                msgDRABETRO(Ex.Message, MsgBoxStyle.OkOnly, "Auto-Aktualisierung")
                Return 0
            End Try
        End Get
        Set(value As Long)
            Try
                iRefresh = value
            Catch Ex As Exception
                msgDRABETRO(Ex.Message, MsgBoxStyle.OkOnly, "Auto-Aktualisierung")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Checks a table by loading all of its rows into DataSet1 under the same name, which replaces
    ''' any rows already there. Any exception returns False without a message, and the connection is
    ''' closed even when multiOperation is True.
    ''' </summary>
    Public Function checkTableExists(ByVal strTBL As String) As Boolean
        Try
            If Not STG.openConn() Then
                Return False
            End If

            With DataSet1
                If .Tables.Contains(strTBL) Then
                    .Tables(strTBL).Clear()
                End If
            End With

            If Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim OLEadp = New OleDb.OleDbDataAdapter("select * from " & strTBL, STG.oleCON)
                OLEadp.Fill(DataSet1, strTBL)
            ElseIf Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim MSSQLadp = New SqlClient.SqlDataAdapter("select * from " & strTBL, STG.msSQLCon)
                MSSQLadp.Fill(DataSet1, strTBL)
            End If

            STG.closeConn()
            Return True
        Catch Ex As Exception
            STG.closeConn()
            Return False
        End Try
    End Function

End Class
