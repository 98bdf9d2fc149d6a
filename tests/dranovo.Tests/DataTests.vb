Imports dranovo

''' <summary>The program's data classes against the stand-in SQL Server, connected as the program connects.</summary>
Public Class DataTests

    <Fact>
    Public Sub DataOperatorLoadsSavesWithIdentityUpdatesAndDeletes()
        Using db As New ProgramDatabase
            Dim op As New clsDataOperator
            ' New rows get Nothing for ID. speichern with "ID" writes the server's identity values
            ' back into the DataTable, so the two rows end up with distinct IDs.
            Assert.True(op.loadDaten("KS"))
            op.DataSet1.Tables("KS").Rows.Add(Nothing, "100", "Verwaltung")
            op.DataSet1.Tables("KS").Rows.Add(Nothing, "200", "Vertrieb")
            Assert.True(op.speichern("KS", "ID"))
            Dim ids = op.DataSet1.Tables("KS").Rows.Cast(Of DataRow).Select(Function(r) CLng(r("ID"))).ToList
            Assert.Equal(2, ids.Distinct.Count)

            ' One change and one delete go through a second speichern, without naming an identity
            ' column.
            op.DataSet1.Tables("KS").Rows(0)("Bezeichnung") = "Verwaltung Nord"
            op.DataSet1.Tables("KS").Rows(1).Delete()
            Assert.True(op.speichern("KS"))

            Assert.Equal(1L, op.getExecuteLong("select count(*) from KS"))
            Assert.Equal("Verwaltung Nord", op.getExecuteString("select Bezeichnung from KS where ID=" & ids(0)))
            ' Each typed helper returns the scalar of its query in its own type.
            Assert.Equal(-1.5, op.getExecuteDouble("select -1.5"))
            Assert.Equal(ids(0), CLng(op.getExecuteVal("select max(ID) from KS")))
            Assert.True(op.getExecuteDate("select convert(datetime, '24.12.2026')").IsValid)
            Assert.True(op.executeCommand("update KS set Nummer='101'"))
            Assert.Equal("101", op.getExecuteString("select Nummer from KS"))
        End Using
    End Sub

    <Fact>
    Public Sub CashBoxLoadsMonthBalancesAndJournal()
        Using db As New ProgramDatabase
            ' Bookings: 100 in on 27 February, 50 in on 2 March, 30 out on 5 March, 10 in on 1
            ' April. March gives opening 100, closing 120, and in/out/net of 50/30/20.
            ProgramDatabase.Book(#2/27/2026#, 100, 0)
            ProgramDatabase.Book(#3/2/2026#, 50, 0)
            ProgramDatabase.Book(#3/5/2026#, 0, 30)
            ProgramDatabase.Book(#4/1/2026#, 10, 0)
            With STG.cdCashBox
                Assert.Equal("Kasse", .SelectedCashBoxTableName)
                Dim month = .LoadTableCBX(#3/1/2026#, #3/31/2026#, "Datum>='01.03.2026' and Datum<'01.04.2026'")
                Assert.Equal(2, month.Count)
                Assert.Equal({"100,00", "120,00"}, .getMonatsBestand)
                Assert.Equal({"50,00", "30,00", "20,00"}, .getMonatsUmsatz)
                ' Day 5 March opens at 100+50=150 and closes at 120. The balance to 30 April is
                ' 100+50−30+10=130.
                Assert.Equal({"150,00", "120,00"}, .getTagesBestand(#3/5/2026#))
                Assert.Equal(130.0, .getExecuteDouble(SQLEngine.SQLStrings.KassenBestand(#4/30/2026#)))
                Dim journal = .LoadTableCBX()
                ' The returned journal holds the two March rows, with running balances 150 and
                ' 120; the February amount is carried in.
                Assert.Equal({150.0, 120.0}, journal.Cast(Of DataRowView).Select(Function(r) CDbl(r("Bestand"))).ToArray)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub CashBoxTablesAndUserLogIns()
        Using db As New ProgramDatabase
            With STG.cdCashBox
                ' A second box table is created, gets one row, and is dropped; checkTableExists
                ' confirms it is gone.
                .AddCasBoxTable(2)
                ProgramDatabase.Book(Today, 5, 0, modMainFunctions.CashBoxTableName(2))
                Assert.Equal(1L, .CashBoxRowsCount(2))
                .RemoveCasBoxTable(2)
                Assert.False(.checkTableExists(modMainFunctions.CashBoxTableName(2)))

                ' Each LogInUser adds one login and LogOutUser removes one: 2, then 1.
                .LogInUser()
                .LogInUser()
                Assert.Equal(2, .LogInUserCount)
                .LogOutUser()
                Assert.Equal(1, .LogInUserCount)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub BackupAndRestoreBringTheSavedBookingsBack()
        Using db As New ProgramDatabase
            ProgramDatabase.Book(Today, 10, 0)
            Dim dir As String = Path.Combine(db.DataDirectory, "sicherung")
            Directory.CreateDirectory(dir)
            ' The backup holds one booking. After a second booking, the restore brings the count
            ' back to 1.
            Assert.True(CFG.Client.MainDB.BackupSQLDatabase(dir))
            ProgramDatabase.Book(Today, 20, 0)
            Assert.Equal(2L, STG.cdCashBox.CashBoxRowsCount(1))
            Assert.True(CFG.Client.MainDB.RestoreSQLDatabase(dir))
            Assert.Equal(1L, STG.cdCashBox.CashBoxRowsCount(1))
            ' Restoring from a missing folder returns False.
            Assert.False(CFG.Client.MainDB.RestoreSQLDatabase(Path.Combine(db.DataDirectory, "fehlt")))
            ' The backup dialog's restore: a chosen file that is no backup fails, and the database stays usable.
            Dim notABackup As String = Path.Combine(db.DataDirectory, "konten.bak")
            File.WriteAllText(notABackup, "keine Sicherung")
            ' A text file given as a backup makes the restore return False, and the table still
            ' answers with its one row afterwards.
            Assert.False(CFG.Client.MainDB.RestoreSQLDatabase(CFG.Client.MainDB.ServerDatenbank, notABackup))
            Assert.Equal(1L, STG.cdCashBox.CashBoxRowsCount(1))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateCheckLeavesTheShippedSchemaAtLevelThree()
        Using db As New ProgramDatabase
            ' After the check, stmconf holds exactly one K=0 row, with level 3.
            DataBaseUpdateService.DataBaseUpdate.CheckUpdateIndex()
            Assert.Equal(3L, STG.cdCashBox.getExecuteLong("select IVal from stmconf where K=0"))
            Assert.Equal(1L, STG.cdCashBox.getExecuteLong("select count(*) from stmconf where K=0"))
        End Using
    End Sub

End Class
