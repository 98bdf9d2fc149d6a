' Manages the cash-book data of one selected cash box on top of clsDataOperator. The constructor
' loads the cash-box list, configuration, accounts, templates, cost centers and DATEV tax keys
' into DataSet1, selects the user's default box and adds computed display columns. Each box has
' its own ledger table, named by CashBoxTableName; LoadTableCBX loads a date range of it, records
' Jahr/Monat and the month's starting value, and most sums, tax breakdowns and account views then
' read that loaded table through TableCBX. Opening amount, fix date and month lock live on the box
' row and are saved at once, while switching boxes through SelectedCashBoxID logs the user out,
' drops the old ledger and logs in again.
Imports DRABETRO
Imports dranovo.SQLEngine
Imports SDSLC
Imports DRABETRO.Components.Calculation.CalcFunctions

Public Class clsDataCashBox
    Inherits clsDataOperator

#Region "Initialization, Properties, Events, Handlers"

    ''' <summary>
    ''' Declared WithEvents so that Tables_SaveTable receives SaveTable. The constructor fills its
    ''' wrappers, and RefreshAcountData replaces StmKasseSK later.
    ''' </summary>
    Public WithEvents Tables As New clsCashBoxTables()

    ''' <summary>
    ''' Holds one wrapper per lookup table and turns each wrapper's SaveClicked into a single
    ''' SaveTable event that carries the DataSet1 table name. The outer class can then save any of
    ''' them by name through speichern.
    ''' </summary>
    Public Class clsCashBoxTables


        Public WithEvents Configuration As clsTableWrapper
        Public WithEvents StmKasseSK As clsTableWrapper
        Public WithEvents StmTemplates As clsTableWrapper
        Public WithEvents CashBoxes As clsTableWrapper
        Public WithEvents CostCenter As clsTableWrapper
        ''' <summary>
        ''' Typed as clsDatevTaxKeyTable rather than clsTableWrapper so that GetTaxKey is available
        ''' on it.
        ''' </summary>
        Public WithEvents DatevTaxKey As clsDatevTaxKeyTable

        Public Event SaveTable(ByVal sender As Object, ByVal e As drabetroTableSaveEventArgs)

        ''' <summary>
        ''' Carries only the name of the table to save. The parameterless constructor leaves
        ''' SavedTable as an empty string.
        ''' </summary>
        Public Class drabetroTableSaveEventArgs
            Inherits EventArgs

            Private s As String = ""

            Public ReadOnly Property SavedTable() As String
                Get
                    Return s
                End Get
            End Property

            Public Sub New()

            End Sub

            Public Sub New(ByVal MyTableName As String)
                s = MyTableName
            End Sub
        End Class

        ''' <summary>
        ''' The name raised here must equal the name the table was loaded under in the constructor
        ''' ("stmconf"), because Tables_SaveTable saves whatever name arrives. The same holds for
        ''' each handler below. Exceptions thrown by the outer handler are shown as a message here.
        ''' </summary>
        Private Sub Configuration_SaveClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles Configuration.SaveClicked
            Try
                RaiseEvent SaveTable(Configuration, New drabetroTableSaveEventArgs("stmconf"))
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

        Private Sub StmKasseSK_SaveClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles StmKasseSK.SaveClicked
            Try
                RaiseEvent SaveTable(Configuration, New drabetroTableSaveEventArgs("StmKasseSK"))
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

        Private Sub StmTemplates_SaveClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles StmTemplates.SaveClicked
            Try
                RaiseEvent SaveTable(Configuration, New drabetroTableSaveEventArgs("StmTemplates"))
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

        Private Sub CashBoxes_SaveClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles CashBoxes.SaveClicked
            Try
                RaiseEvent SaveTable(CashBoxes, New drabetroTableSaveEventArgs("vzcbx"))
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

        Private Sub CostCenter_SaveClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles CostCenter.SaveClicked
            Try
                RaiseEvent SaveTable(CashBoxes, New drabetroTableSaveEventArgs("KS"))
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

        Private Sub DatevTaxKey_SaveClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles DatevTaxKey.SaveClicked
            Try
                RaiseEvent SaveTable(CashBoxes, New drabetroTableSaveEventArgs("datevuss"))
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub


    End Class

    Public Class clsDatevTaxKeyTable
        Inherits clsTableWrapper

        Public Sub New(ByVal MyTable As DataTable)
            MyBase.New(MyTable)
        End Sub

        ''' <summary>
        ''' Picks the DATEV key by direction and rate: Ausgabe above 0 selects rows with k=1, and
        ''' any other value selects k=0. mwst must equal TaxPercent as rendered by
        ''' DoubleToFilterExpression. Example: Ausgabe 50 with a rate of 19 filters on k=1 and the
        ''' formatted 19, and the u column of the first match is returned. No match or an error
        ''' gives an empty string.
        ''' </summary>
        Public Function GetTaxKey(ByVal Einnahme As Double, ByVal Ausgabe As Double, ByVal TaxPercent As Double) As String
            Try
                Dim keyType As Integer = 0
                If Ausgabe > 0 Then keyType = 1
                Dim rws() As DataRow = Table.Select("k=" & keyType.ToString & " and mwst=" & DoubleToFilterExpression(TaxPercent))
                If rws.Length > 0 Then Return rws(0)("u").ToString
                Return String.Empty
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "DATEV Umsatzsteuerschlüssel")
                Return String.Empty
            End Try
        End Function
    End Class

    ''' <summary>
    ''' Load order matters. CashBoxes comes first because the default box is looked up in it, and
    ''' AddCalcedColsCashbox comes last because it needs StmTemplates, StmKasseSK and CostCenter. An
    ''' exception stops loading at that step, and the later tables stay Nothing.
    ''' </summary>
    Public Sub New()
        Try
            ' Load CashBoxes
            loadDaten("vzcbx", "", False)
            Tables.CashBoxes = New clsTableWrapper(DataSet1.Tables("vzcbx"))

            'Set default Cashbox
            Dim cbxID As Long = CFG.User.DefaultCashBoxID
            ' With no default ID (0 or less), no row is selected and ReadSelectedCasBoxData does
            ' not run. SelectedCasBox then stays "Kasse", and members that read the box row need a
            ' box set through SelectedCashBoxID first. An ID missing from vzcbx falls back to the
            ' first row, and an empty vzcbx table makes Rows(0) throw into the catch.
            If cbxID > 0 Then
                Dim rws() As DataRow = Tables.CashBoxes.Table.Select("id=" & cbxID.ToString)
                If rws.Length > 0 Then
                    SelectedCasBoxRow = rws(0)
                Else
                    SelectedCasBoxRow = Tables.CashBoxes.Table.Rows(0)
                End If
                ReadSelectedCasBoxData()
            End If

            'Configuration
            loadDaten("stmconf", "", False)
            Tables.Configuration = New clsTableWrapper(DataSet1.Tables("stmconf"))
            ' Hands the same DataTable object to CFG.App, so changes made through the wrapper and
            ' through CFG.App.TBL act on one table.
            CFG.App.TBL = Tables.Configuration.Table

            'Account
            loadDaten("StmKasseSK", "", False)
            Tables.StmKasseSK = New clsTableWrapper(DataSet1.Tables("StmKasseSK"))

            'Templates
            loadDaten("StmTemplates", "", False)
            Tables.StmTemplates = New clsTableWrapper(DataSet1.Tables("StmTemplates"))

            'Costcenter
            loadDaten("KS", "", False)
            Tables.CostCenter = New clsTableWrapper(DataSet1.Tables("KS"))

            'DatevTaxKeys
            loadDaten("datevuss", "", False)
            Tables.DatevTaxKey = New clsDatevTaxKeyTable(DataSet1.Tables("datevuss"))

            AddCalcedColsCashbox()

        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The only save path for the lookup wrappers: it saves the DataSet1 table named in the event
    ''' args.
    ''' </summary>
    Private Sub Tables_SaveTable(ByVal sender As Object, ByVal e As clsCashBoxTables.drabetroTableSaveEventArgs) Handles Tables.SaveTable
        Try
            speichern(e.SavedTable)
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Active period. It is set only by the three-argument LoadTableCBX; until then both values are
    ''' 0, and members that build a date from them fall into their catch.
    ''' </summary>
    Private Jahr, Monat As Integer
    ''' <summary>
    ''' SelectedCasBox is the name of the selected box's ledger table in DataSet1 and in the
    ''' database. It starts as "Kasse" and is replaced by ReadSelectedCasBoxData.
    ''' </summary>
    Private SelectedCasBoxRow As DataRow = Nothing, SelectedCasBox As String = "Kasse"
    ''' <summary>
    ''' cAnfangsBestand mirrors the box row's ivalue. AnfangsBestandMonat holds the KassenBestand
    ''' query result for the first of the active month and is set in LoadTableCBX.
    ''' </summary>
    Private cAnfangsBestand As Double = 0, AnfangsBestandMonat As Double = 0

    Public ReadOnly Property activeDateRangeCaption() As String
        Get
            Try
                ' Before LoadTableCBX has run, Jahr and Monat are 0, this constructor throws, and
                ' the caption becomes "-Fefehler-".
                Dim D As New Date(Jahr, Monat, 1)
                Return Format(D, "MMMM yyyy")
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Zeitraum anzeigen")
                Return "-Fehler-"
            End Try
        End Get
    End Property

    ''' <summary>
    ''' The getter reads the selected row directly, so it throws while no box is selected.
    ''' </summary>
    Public Property SelectedCashBoxID() As Long
        Get
            Return SelectedCasBoxRow("id")
        End Get
        Set(ByVal value As Long)
            ' The steps run in a fixed order. Logout uses the old ID, and DatasetRemoveTableCBX
            ' removes the old ledger under the old SelectedCasBox name before
            ' ReadSelectedCasBoxData replaces that name. Login then uses the new ID. An ID not
            ' found in vzcbx changes nothing and keeps the user logged in to the old box.
            Try
                Dim rws() As DataRow = Tables.CashBoxes.Table.Select("id=" & value.ToString)
                If rws.Length > 0 Then
                    LogOutUser()
                    SelectedCasBoxRow = rws(0)
                    DatasetRemoveTableCBX()
                    ReadSelectedCasBoxData()
                    LogInUser()
                End If
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    Public ReadOnly Property SelectedCashBoxCaption() As String
        Get
            Try
                Return SelectedCasBoxRow("Bezeichnung").ToString
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return "-Fehler-"
            End Try
        End Get
    End Property

    Public ReadOnly Property SelectedCashBoxTableName() As String
        Get
            Try
                Return SelectedCasBox
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return "-Fehler-"
            End Try
        End Get
    End Property

    Public ReadOnly Property SelectedCashBoxCostCenter() As String
        Get
            Try
                ' A box without a cost center gives an empty string rather than the text of
                ' DBNull.
                If SelectedCasBoxRow.IsNull("KS") Then Return String.Empty
                Return SelectedCasBoxRow("KS").ToString
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return "-Fehler-"
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Derives the ledger table name from the row's id and loads the opening amount, treating a
    ''' null ivalue as 0. Callers must set SelectedCasBoxRow first.
    ''' </summary>
    Private Sub ReadSelectedCasBoxData()
        Try
            SelectedCasBox = CashBoxTableName(SelectedCashBoxID)
            If SelectedCasBoxRow.IsNull("ivalue") Then
                cAnfangsBestand = 0
            Else
                cAnfangsBestand = SelectedCasBoxRow("ivalue")
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Loads one period of the selected ledger. DateRangeFilter is raw SQL appended after WHERE, so
    ''' it must be valid for the active database. Jahr and Monat come from StartDay alone. The
    ''' result is sorted newest first by Datum, then Beleg; on error it is Nothing.
    ''' </summary>
    Public Function LoadTableCBX(ByVal StartDay As Date, ByVal EndDay As Date, ByVal DateRangeFilter As String) As DataView
        Try
            Jahr = StartDay.Year
            Monat = StartDay.Month
            ' Starting value for the month: the KassenBestand query for the 1st of StartDay's
            ' month, with 0 as the fallback passed to getExecuteDouble. LoadTableCBX() and
            ' getMonatsBestand read it later.
            AnfangsBestandMonat = getExecuteDouble(SQLStrings.KassenBestand(New Date(Jahr, Monat, 1)), 0, True)

            loadDaten(SelectedCasBox, "select * from " & SelectedCasBox & " where " & DateRangeFilter, False)

            With DataSet1.Tables(SelectedCasBox)
                ' Adds a computed Long column that mirrors Konto. The Contains check stops
                ' repeated calls from adding it twice.
                If Not .Columns.Contains("SKCAPTION") Then .Columns.Add("SKCAPTION", GetType(Long), "Konto")
            End With

            Dim tblView As New DataView(DataSet1.Tables(SelectedCasBox))
            tblView.Sort = "Datum desc, Beleg desc"
            Return tblView
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a read-only month listing with a running balance. It relies on Jahr and Monat from
    ''' the three-argument overload, so that overload must run first.
    ''' </summary>
    Public Function LoadTableCBX() As DataView
        Try
            loadDaten("EXPORTMONAT", SQLStrings.KasseMonatsBuchungen(New Date(Jahr, Monat, 1)), False)
            With DataSet1.Tables("EXPORTMONAT")
                If Not .Columns.Contains("Bestand") Then .Columns.Add("Bestand", GetType(Double))

                Dim Bestand As Double, r As Integer

                ' The running balance starts from the stored opening amount plus the month's
                ' starting value and follows the row order of the KasseMonatsBuchungen result.
                ' Example: 100 + 50 = 150; a row with Einnahme 20 gives 170, and a next row with
                ' Ausgabe 30 gives 140. With no rows, nothing is computed.
                If .Rows.Count > 0 Then
                    Bestand = cAnfangsBestand + AnfangsBestandMonat
                    For r = 0 To .Rows.Count - 1
                        Bestand += ValueDouble(.Rows(r)("Einnahme")) - ValueDouble(.Rows(r)("Ausgabe"))
                        .Rows(r)("Bestand") = Bestand
                    Next
                End If
            End With


            ' The view forbids edits, inserts and deletes; the Bestand values exist only in memory
            ' here.
            Dim dv As New DataView(DataSet1.Tables("EXPORTMONAT"))
            With dv
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
            End With
            Return dv

        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' After removal, TableCBX returns Nothing until LoadTableCBX loads the ledger again.
    ''' </summary>
    Public Sub DatasetRemoveTableCBX()
        Try
            With DataSet1
                If .Tables.Contains(SelectedCasBox) Then .Tables.Remove(SelectedCasBox)
            End With
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub SaveSelectedCashBoxTable()
        Try
            ' Beleg is the auto-numbered primary key in the table layout that AddCasBoxTable
            ' creates.
            speichern(SelectedCasBox, "Beleg", True)
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Every sum and view below reads this in-memory ledger, so they see only the rows loaded by
    ''' the last LoadTableCBX filter. DataTableCollection returns Nothing for a name that is not
    ''' loaded, and callers then end in their catch blocks.
    ''' </summary>
    Private ReadOnly Property TableCBX() As DataTable
        Get
            Try
                Return DataSet1.Tables(SelectedCasBox)
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' The default sort, newest first, matches LoadTableCBX.
    ''' </summary>
    Public Function TableCBXToView(Optional ByVal SortString As String = "Datum desc, Beleg desc") As DataView
        Try
            Dim tbl As New DataView(TableCBX)
            tbl.Sort = SortString
            Return tbl
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The setter writes ivalue into the box row and saves the whole cash-box table at once. Every
    ''' balance and total method below adds this amount.
    ''' </summary>
    Public Property Anfangsbestand() As Double
        Get
            Try
                Return cAnfangsBestand
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Anfangsbestand")
                Return 0
            End Try
        End Get
        Set(ByVal value As Double)
            Try
                cAnfangsBestand = value
                SelectedCasBoxRow("ivalue") = value
                Tables.CashBoxes.Save()
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The opening amount counts as fixed whenever the box row has an idate, whatever its value.
    ''' </summary>
    Public ReadOnly Property AnfangsBestandFixed() As Boolean
        Get
            Try
                If SelectedCasBoxRow.IsNull("idate") Then Return False
                Return True
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Returns True when no idate is set, or when idate lies in the same calendar month and year as
    ''' ExportStarDate. DateDiff by month counts month boundaries crossed, so it is 0 only in that
    ''' case, regardless of the day.
    ''' </summary>
    Public Function AnfangsBestandExportDatev(ByVal ExportStarDate As Date) As Boolean
        Try
            If SelectedCasBoxRow.IsNull("idate") Then Return True
            If DateDiff(DateInterval.Month, ExportStarDate, CDate(STG.cdCashBox.SelectedCasBoxRow("idate"))) = 0 Then Return True
            Return False
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Both overloads save the cash-box table immediately. This one sets idate, and the
    ''' parameterless one clears it to DBNull, which makes AnfangsBestandFixed False again.
    ''' </summary>
    Public Sub AnfangsBestandSetFixDate(ByVal value As Date)
        Try
            SelectedCasBoxRow("idate") = value
            Tables.CashBoxes.Save()
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub AnfangsBestandSetFixDate()
        Try
            SelectedCasBoxRow("idate") = DBNull.Value
            Tables.CashBoxes.Save()
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A period is locked when it is at or before the FixM month. Example with FixM in March of
    ''' year Y: every month of Y-1 is locked, March Y is locked and April Y is open. Without FixM
    ''' nothing is locked. This overload tests the active Jahr/Monat.
    ''' </summary>
    Public Function CheckMonatsSperre() As Boolean
        Try
            If Not SelectedCasBoxRow.IsNull("FixM") Then
                Dim d As Date = SelectedCasBoxRow("FixM")
                If Me.Jahr < d.Year Then
                    Return True
                ElseIf d.Year = Me.Jahr Then
                    If Me.Monat <= d.Month Then Return True
                End If
            End If
            Return False
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Monatssperre")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Applies the same rule to CompareDate. Only its year and month count, not its day.
    ''' </summary>
    Public Function CheckMonatsSperre(ByVal CompareDate As Date) As Boolean
        Try
            If Not SelectedCasBoxRow.IsNull("FixM") Then
                Dim d As Date = SelectedCasBoxRow("FixM")
                If CompareDate.Year < d.Year Then
                    Return True
                ElseIf d.Year = CompareDate.Year Then
                    If CompareDate.Month <= d.Month Then Return True
                End If
            End If
            Return False
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Monatssperre")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True only when both month and year match the active period. And evaluates both sides, which
    ''' is harmless for integers.
    ''' </summary>
    Public Function IsActiveZeitraum(ByVal CompareMonth As Integer, ByVal CompareYear As Integer) As Boolean
        Try
            If CompareMonth = Me.Monat And CompareYear = Me.Jahr Then Return True
            Return False
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Zeitraum vergleichen")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Earliest Datum of the selected ledger, queried from the database rather than from the loaded
    ''' rows.
    ''' </summary>
    Public Function FirstBookingDate() As GetDateValArgs
        Try
            Return getExecuteDate("Select min(Datum) as Datum from " & SelectedCasBox, True)
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Asks for confirmation first. On OK it stores StartDate as FixM and saves the cash-box table,
    ''' which locks that month and all earlier ones for CheckMonatsSperre. The returned caption is
    ''' built from the active Jahr/Monat, not from StartDate; Cancel returns an empty string.
    ''' </summary>
    Public Function SetFixMonth(ByVal StartDate As Date) As String
        Try
            Dim d As String = Format(StartDate, "MMMM yyyy")
            Dim msg As String = "Wollen Sie die Kasse bis zum Ende des Monats " & d & _
                " endgültig abschließen? Änderungen an allen Buchungen bis einschließlich " & d & _
                " sind danach nicht mehr möglich. Der Vorgang kann nicht rückgängig gemacht werden."

            If MsgDRABETRO(msg, MsgBoxStyle.OkCancel, "Monat schliessen") = DialogResult.OK Then
                SelectedCasBoxRow("FixM") = StartDate
                Tables.CashBoxes.Save()
                Return Format(New Date(Jahr, Monat, 1), "MMMM yyyy")
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return "-Fehler-"
        End Try
    End Function

    ''' <summary>
    ''' Empty when no lock month is stored. Otherwise FixM is shown as month name and year.
    ''' </summary>
    Public Function FixMonthString() As String
        Try
            If Not SelectedCasBoxRow.IsNull("FixM") Then Return Format(SelectedCasBoxRow("FixM"), "MMMM yyyy")
            Return String.Empty
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Monatssperre")
            Return "-Fehler-"
        End Try
    End Function

#Region "Account"

    ''' <summary>
    ''' Returns every StmKasseSK row with that ID: an empty array when none match, Nothing on error.
    ''' </summary>
    Public Function AccountFromID(ByVal ID As Long) As DataRow()
        Try
            Return Tables.StmKasseSK.Table.Select("ID=" & ID.ToString)
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' For an unknown ID the result holds empty text, so its KontoBezeichnung and KontoNummer
    ''' report "-Fehler-".
    ''' </summary>
    Public Function AccountDataFromID(ByVal ID As Long) As AccountSearchArgs
        Try
            Dim rws() As DataRow = Tables.StmKasseSK.Table.Select("ID=" & ID.ToString)
            If rws.Length > 0 Then
                Return New AccountSearchArgs(rws(0))
            Else
                Return New AccountSearchArgs
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return New AccountSearchArgs
        End Try
    End Function

    ''' <summary>
    ''' NumberString is placed between single quotes exactly as given. An unknown number still keeps
    ''' the number, so ToPrintString then returns the number alone.
    ''' </summary>
    Public Function CostCenterDataFromNumber(ByVal NumberString As String) As AccountSearchArgs
        Try
            Dim rws() As DataRow = Tables.CostCenter.Table.Select("Nummer='" & NumberString & "'")
            If rws.Length > 0 Then
                Return New AccountSearchArgs(rws(0), NumberString)
            Else
                Return New AccountSearchArgs(NumberString)
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return New AccountSearchArgs
        End Try
    End Function

    ''' <summary>
    ''' Drops and reloads the account table, then reruns AddCalcedColsCashbox because the fresh
    ''' table lacks the added SK column.
    ''' </summary>
    Public Sub RefreshAcountData()
        Try
            DataSet1.Tables.Remove("StmKasseSK")
            Tables.StmKasseSK = Nothing
            loadDaten("StmKasseSK", "", False)
            Tables.StmKasseSK = New clsTableWrapper(DataSet1.Tables("StmKasseSK"))
            AddCalcedColsCashbox()
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Adds each display column only once. STM is 1 when KEDIT is negative and 0 otherwise, with a
    ''' null KEDIT counted as 0. SK and KS start as plain columns and get their expressions from the
    ''' two setters below.
    ''' </summary>
    Private Sub AddCalcedColsCashbox()
        Try
            With Tables.StmTemplates.Table
                If Not .Columns.Contains("STM") Then .Columns.Add("STM", GetType(Integer), "iif(isnull(KEDIT,0)<0,1,0)")
            End With
            With Tables.StmKasseSK.Table
                If Not .Columns.Contains("SK") Then .Columns.Add("SK")
            End With
            With Tables.CostCenter.Table
                If Not .Columns.Contains("KS") Then .Columns.Add("KS")
            End With
            SetSachkontoExpression()
            SetCostcenterExpression()
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the SK text from CFG.User.AccountEditorFormat: 0 gives number, space, name; 1 gives
    ''' number, dash, name; 2 gives name, space, number; any other value gives name, dash, number.
    ''' Example for 1: Konto 1200 and Bezeichnung Bank give "1200 - Bank". Call it again to follow a
    ''' changed setting.
    ''' </summary>
    Public Sub SetSachkontoExpression()
        Try
            With Tables.StmKasseSK.Table.Columns("SK")
                If CFG.User.AccountEditorFormat = 0 Then
                    .Expression = "Konto + ' ' + Bezeichnung"
                ElseIf CFG.User.AccountEditorFormat = 1 Then
                    .Expression = "Konto + ' - ' + Bezeichnung"
                ElseIf CFG.User.AccountEditorFormat = 2 Then
                    .Expression = "Bezeichnung + ' ' + Konto"
                Else
                    .Expression = "Bezeichnung + ' - ' + Konto"
                End If
            End With
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same four layouts as the account text, with Nummer as the number and
    ''' CFG.User.CostCenterEditorFormat choosing the layout.
    ''' </summary>
    Public Sub SetCostcenterExpression()
        Try
            With Tables.CostCenter.Table.Columns("KS")
                If CFG.User.CostCenterEditorFormat = 0 Then
                    .Expression = "Nummer + ' ' + Bezeichnung"
                ElseIf CFG.User.CostCenterEditorFormat = 1 Then
                    .Expression = "Nummer + ' - ' + Bezeichnung"
                ElseIf CFG.User.CostCenterEditorFormat = 2 Then
                    .Expression = "Bezeichnung + ' ' + Nummer"
                Else
                    .Expression = "Bezeichnung + ' - ' + Nummer"
                End If
            End With
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Holds a name (B) and a number (K) for an account or a cost center. Each constructor first
    ''' sets both to empty strings, so neither is ever Nothing.
    ''' </summary>
    Public Class AccountSearchArgs

        Private B, K As String
        Public Sub New()
            B = String.Empty
            K = String.Empty
        End Sub

        ''' <summary>
        ''' Reads Bezeichnung, then Konto. If a read fails, the message is shown and any field not
        ''' yet read stays empty.
        ''' </summary>
        Public Sub New(ByVal rwAccount As DataRow)
            B = String.Empty
            K = String.Empty

            Try
                B = rwAccount("Bezeichnung").ToString
                K = rwAccount("Konto").ToString
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' The name comes from the cost-center row and the number from the argument, so the number
        ''' is kept even if the row lacks Bezeichnung.
        ''' </summary>
        Public Sub New(ByVal rw As DataRow, ByVal CostcenterNumber As String)
            B = String.Empty
            K = String.Empty

            Try
                B = rw("Bezeichnung").ToString
                K = CostcenterNumber
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

        Public Sub New(ByVal CostcenterNumber As String)
            B = String.Empty
            K = String.Empty

            Try
                K = CostcenterNumber
            Catch ex As Exception
                MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

        ''' <summary>
        ''' Returns "-Fehler-" in place of an empty name. KontoNummer does the same for the number.
        ''' </summary>
        Public ReadOnly Property KontoBezeichnung() As String
            Get
                Try
                    If String.IsNullOrEmpty(B) Then Return "-Fehler-"
                    Return B
                Catch ex As Exception
                    MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    Return "-Fehler-"
                End Try
            End Get
        End Property

        Public ReadOnly Property KontoNummer() As String
            Get
                Try
                    If String.IsNullOrEmpty(K) Then Return "-Fehler-"
                    Return K
                Catch ex As Exception
                    MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    Return "-Fehler-"
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Returns an empty string when both parts are empty and the number alone when there is no
        ''' name. Otherwise PrintStructure picks the layout; for K "1200" and B "Bank": 0 gives
        ''' "1200 Bank", 1 "1200 - Bank", 2 "Bank 1200", 3 "Bank (1200)", 4 "Bank - 1200", 5 "Bank",
        ''' and any other value "1200".
        ''' </summary>
        Public Function ToPrintString(ByVal PrintStructure As Integer) As String
            Try

                If String.IsNullOrEmpty(K) And String.IsNullOrEmpty(B) Then Return (String.Empty)
                If String.IsNullOrEmpty(B) Then Return K

                If PrintStructure = 0 Then
                    Return K & " " & B
                ElseIf PrintStructure = 1 Then
                    Return K & " - " & B
                ElseIf PrintStructure = 2 Then
                    Return B & " " & K
                ElseIf PrintStructure = 3 Then
                    Return B & " (" & K & ")"
                ElseIf PrintStructure = 4 Then
                    Return B & " - " & K
                ElseIf PrintStructure = 5 Then
                    Return B
                Else
                    Return K
                End If

            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Function

    End Class

#End Region

#Region "Umsatz"


    ''' <summary>
    ''' The first entry is the opening amount. The second is the opening amount plus the ledger's
    ''' total income minus total expense across all its rows in the database. Example: opening 100,
    ''' income 500, expense 450 gives "100.00" and "150.00" in the current culture's "N" format.
    ''' </summary>
    Public Function getKasseBestand() As String()
        Try
            Dim inBestand As Double = getExecuteDouble("select (sum(Einnahme) - sum(Ausgabe)) as Betrag from " & SelectedCasBox, 0, True)
            Dim ret() As String = {Format(Anfangsbestand, "N"), Format(inBestand + Anfangsbestand, "N")}
            Return ret
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Kassenbestand")
            Dim ret() As String = {"-Fehler-", "-Fehler-"}
            Return ret
        End Try
    End Function

    Public Function getMonatsBestand() As String()
        Try
            ' The end bound is the 1st of the next month; DateAdd rolls December into January of
            ' the next year.
            Dim dtmStart As New Date(Jahr, Monat, 1)
            Dim dtmEnd As Date = DateAdd(DateInterval.Month, 1, dtmStart)
            Dim inBestand As Double = getExecuteDouble(SQLStrings.KassenBestand(dtmEnd), 0, True)
            ' The opening value reuses AnfangsBestandMonat from LoadTableCBX, and the closing
            ' value queries the 1st of the next month. Both add the stored opening amount.
            Dim ret() As String = {Format(AnfangsBestandMonat + Anfangsbestand, "N"), Format(inBestand + Anfangsbestand, "N")}
            Return ret
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Monatsbestand")
            Dim ret() As String = {"-Fehler-", "-Fehler-"}
            Return ret
        End Try
    End Function

    ''' <summary>
    ''' Returns the balance at Datum and at the following day, each plus the opening amount.
    ''' </summary>
    Public Function getTagesBestand(ByVal Datum As Date) As String()
        Try
            Dim inBestand As Double = getExecuteDouble(SQLStrings.KassenBestand(Datum), 0, True)
            Dim dtmEnd As Date = DateAdd(DateInterval.Day, 1, Datum)
            Dim nBestand As Double = getExecuteDouble(SQLStrings.KassenBestand(dtmEnd), 0, True)
            Dim ret() As String = {Format(inBestand + Anfangsbestand, "N"), Format(nBestand + Anfangsbestand, "N")}
            Return ret
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Tagesbestand")
            Dim ret() As String = {"-Fehler-", "-Fehler-"}
            Return ret
        End Try
    End Function

    ''' <summary>
    ''' With checking set to keine, the result is always OK and no query runs. Otherwise, for each
    ''' day row from KasseBuchungsTage(Datum), it takes the next day's KassenBestand plus the
    ''' opening amount minus the planned Ausgabe. The first negative value stops the loop. Example:
    ''' opening 100, query -30, Ausgabe 50 gives 20 and passes; Ausgabe 80 gives -10. Enforcing mode
    ''' warns and returns No; the other mode returns the user's OK or Cancel. An error returns
    ''' Cancel.
    ''' </summary>
    Public Function checkBestand(ByVal Datum As Date, ByVal Ausgabe As Double) As DialogResult
        Try
            Dim ret As DialogResult = Windows.Forms.DialogResult.OK

            ' The day list loads into a separate clsDataOperator, so this instance's DataSet1
            ' keeps its tables.
            Dim s As New clsDataOperator
            If CFG.App.KasseBestandschecking = typBestandsprüfung.keine Then GoTo nextObj

            s.loadDaten("KasseA", SQLStrings.KasseBuchungsTage(Datum), False)
            With s.DataSet1.Tables("KasseA")
                If .Rows.Count > 0 Then
                    Dim inBestand As Double, r As Integer
                    For r = 0 To .Rows.Count - 1
                        ' CDate must accept each Datum value; a null there throws and leads to
                        ' Cancel through the catch.
                        inBestand = s.getExecuteDouble(SQLStrings.KassenBestand(DateAdd(DateInterval.Day, 1, CDate(.Rows(r)("Datum")))), 0, True)
                        Dim nextBestand As Double = inBestand + Anfangsbestand - Ausgabe

                        If nextBestand < 0 Then
                            Dim outMsg As String = "Negativer Kassenbestand: " & Format(nextBestand, "##,##0.00") & " € am " & Format(.Rows(r)("Datum"), "d") & "."
                            If CFG.App.KasseBestandschecking = typBestandsprüfung.erzwingen Then
                                ret = Windows.Forms.DialogResult.No
                                MsgDRABETRO(outMsg & " Die Buchung kann nicht vorgenommen werden.", MsgBoxStyle.Exclamation, "Bestandsprüfung")
                            Else
                                ret = MsgDRABETRO(outMsg & " Wollen Sie die Buchung wirklich dennoch speichern?", MsgBoxStyle.OkCancel, "Bestandsprüfung")
                            End If
                            Exit For
                        End If
                    Next
                End If
            End With
nextObj:
            s = Nothing

            Return ret
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Kassenbestand prüfen")
            Return DialogResult.Cancel
        End Try
    End Function

    ''' <summary>
    ''' Runs the same check without a planned amount, testing only the balances already booked.
    ''' </summary>
    Public Function checkBestand(ByVal Datum As Date) As DialogResult
        Try
            Dim ret As DialogResult = Windows.Forms.DialogResult.OK

            Dim s As New clsDataOperator
            If CFG.App.KasseBestandschecking = typBestandsprüfung.keine Then GoTo nextObj

            s.loadDaten("KasseA", SQLStrings.KasseBuchungsTage(Datum), False)
            With s.DataSet1.Tables("KasseA")
                If .Rows.Count > 0 Then
                    Dim inBestand As Double, r As Integer
                    For r = 0 To .Rows.Count - 1
                        inBestand = s.getExecuteDouble(SQLStrings.KassenBestand(DateAdd(DateInterval.Day, 1, CDate(.Rows(r)("Datum")))), 0, True)
                        Dim nextBestand As Double = inBestand + Anfangsbestand

                        If nextBestand < 0 Then
                            Dim outMsg As String = "Negativer Kassenbestand: " & Format(nextBestand, "##,##0.00") & " € am " & Format(.Rows(r)("Datum"), "d") & "."
                            If CFG.App.KasseBestandschecking = typBestandsprüfung.erzwingen Then
                                ret = Windows.Forms.DialogResult.No
                                MsgDRABETRO(outMsg & " Die Buchung kann nicht vorgenommen werden.", MsgBoxStyle.Exclamation, "Bestandsprüfung")
                            Else
                                ret = MsgDRABETRO(outMsg & " Wollen Sie die Buchung wirklich dennoch speichern?", MsgBoxStyle.OkCancel, "Bestandsprüfung")
                            End If
                            Exit For
                        End If
                    Next
                End If
            End With
nextObj:
            s = Nothing

            Return ret
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, "Kassenbestand prüfen")
            Return DialogResult.Cancel
        End Try
    End Function

    ''' <summary>
    ''' Datum is placed between # marks as given, so it must be a form the DataTable expression
    ''' parser reads as a date. Compute returns DBNull when no row matches; IsNumeric rejects it and
    ''' the sum stays 0. The result holds income, expense and their difference; on error it holds
    ''' only two empty strings.
    ''' </summary>
    Public Function getTagesUmsatz(ByVal Datum As String) As String()
        Try
            Dim vEin, vAus As Double
            Dim v As Object = TableCBX.Compute("sum(Einnahme)", "Datum=#" & Datum & "#")
            If IsNumeric(v) Then vEin = v

            v = TableCBX.Compute("sum(Ausgabe)", "Datum=#" & Datum & "#")
            If IsNumeric(v) Then vAus = v

            Dim s As Double = vEin - vAus
            Dim ret() As String = {Format(vEin, "N"), Format(vAus, "N"), Format(vEin - vAus, "N")}
            Return ret
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Dim ret() As String = {"", ""}
            Return ret
        End Try
    End Function

    ''' <summary>
    ''' Sums every loaded row, so the totals cover exactly the period last loaded by LoadTableCBX.
    ''' </summary>
    Public Function getMonatsUmsatz() As String()
        Try
            Dim vEin, vAus As Double
            Dim v As Object = TableCBX.Compute("sum(Einnahme)", "")
            If IsNumeric(v) Then vEin = v

            v = TableCBX.Compute("sum(Ausgabe)", "")
            If IsNumeric(v) Then vAus = v

            Dim ret() As String = {Format(vEin, "N"), Format(vAus, "N"), Format(vEin - vAus, "N")}
            Return ret
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Dim ret() As String = {"", ""}
            Return ret
        End Try
    End Function

    ''' <summary>
    ''' The income total includes the opening amount, so the third entry is the overall balance of
    ''' the box across all its booked rows.
    ''' </summary>
    Public Function getKasseUmsatz() As String()
        Try
            Dim vEin As Double = getExecuteDouble("select sum(Einnahme) as Ein from " & SelectedCasBox, 0, True)
            Dim vAus As Double = getExecuteDouble("select sum(Ausgabe) as Ein from " & SelectedCasBox, 0, True)

            Dim ret() As String = {Format(vEin + Anfangsbestand, "N"), Format(vAus, "N"), Format(vEin + Anfangsbestand - vAus, "N")}
            Return ret
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Dim ret() As String = {"", ""}
            Return ret
        End Try
    End Function

    ''' <summary>
    ''' The member names serve as column names in the filters and sums below and match columns
    ''' created by AddCasBoxTable. Renaming a member changes the column that is queried.
    ''' </summary>
    Public Enum TypeValueCol
        Einnahme
        Ausgabe
        UST
        VST
        MWST
    End Enum

#Region "Kontenansicht"

    ''' <summary>
    ''' Returns the distinct MWST values of rows whose chosen column is above 0, for example the tax
    ''' rates that occur in income rows.
    ''' </summary>
    Public Function TaxToDistinctTable(ByVal index As TypeValueCol) As DataTable
        Try
            Dim tv As New DataView(TableCBX)
            tv.RowFilter = index.ToString & ">0"
            Return tv.ToTable(True, "MWST")
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same as above, limited to rows on ReferenceDay as rendered by DateToSystemDataExpression.
    ''' </summary>
    Public Function TaxToDistinctTable(ByVal index As TypeValueCol, ByVal ReferenceDay As Date) As DataTable
        Try
            Dim tv As New DataView(TableCBX)
            tv.RowFilter = index.ToString & ">0 and Datum=#" & DateToSystemDataExpression(ReferenceDay) & "#"
            Return tv.ToTable(True, "MWST")
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sum of the chosen column over rows with the given tax rate. No match returns 0.
    ''' </summary>
    Public Function ColumnSumFromTax(ByVal index As TypeValueCol, ByVal MWST As Double) As Double
        Try

            Dim v As Object = TableCBX.Compute("sum(" & index.ToString & ")", "MWST=" & DoubleToFilterExpression(MWST))
            If IsNumeric(v) Then
                Return v
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return 0
        End Try
    End Function

    Public Function ColumnSumFromTax(ByVal index As TypeValueCol, ByVal MWST As Double, ByVal ReferenceDay As Date) As Double
        Try

            Dim v As Object = TableCBX.Compute("sum(" & index.ToString & ")", "Datum=#" & DateToSystemDataExpression(ReferenceDay) & "# and MWST=" & DoubleToFilterExpression(MWST))
            If IsNumeric(v) Then
                Return v
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Sum of the chosen column over all loaded rows; an empty ledger gives 0.
    ''' </summary>
    Public Function ColumnSum(ByVal index As TypeValueCol) As Double
        Try
            Dim v As Object = TableCBX.Compute("sum(" & index.ToString & ")", "")
            If IsNumeric(v) Then
                Return v
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return 0
        End Try
    End Function

    Public Function ColumnSum(ByVal index As TypeValueCol, ByVal ReferenceDay As Date) As Double
        Try
            Dim v As Object = TableCBX.Compute("sum(" & index.ToString & ")", "Datum=#" & DateToSystemDataExpression(ReferenceDay) & "#")
            If IsNumeric(v) Then
                Return v
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns one row per distinct Konto ID in the loaded ledger, filled with knr, kname and an
    ''' optional tax suffix from StmKasseSK. A null Konto gets a fixed label, and IDs missing from
    ''' StmKasseSK keep empty fields. The added columns are strings, so the knr sort compares text:
    ''' "10" comes before "9".
    ''' </summary>
    Public Function AccountToDistinctView() As DataView
        Try
            Dim tv As New DataView(TableCBX)
            Dim tbl As DataTable = tv.ToTable(True, "Konto")
            With tbl
                .Columns.Add("knr")
                .Columns.Add("kname")
                .Columns.Add("mwst")

                If .Rows.Count > 0 Then
                    Dim r As Integer
                    For r = 0 To .Rows.Count - 1
                        If .Rows(r).IsNull("Konto") Then
                            tbl.Rows(r)("kname") = "Buchungen ohne Kontenangabe"
                        Else
                            Dim rws() As DataRow = AccountFromID(CLng(.Rows(r)("Konto")))
                            If rws.Length > 0 Then
                                tbl.Rows(r)("knr") = rws(0)("Konto")
                                tbl.Rows(r)("kname") = rws(0)("Bezeichnung")
                                If Not rws(0).IsNull("MWST") Then tbl.Rows(r)("mwst") = " (" & Format(rws(0)("MWST"), "N") & "% MwSt)"
                            End If
                        End If
                    Next
                End If
            End With
            Dim tvNew As New DataView(tbl)
            tvNew.Sort = "knr"
            Return tvNew
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same as above, limited to rows dated ReferenceDay.
    ''' </summary>
    Public Function AccountToDistinctView(ByVal ReferenceDay As Date) As DataView
        Try
            Dim tv As New DataView(TableCBX)
            tv.RowFilter = "Datum=#" & DateToSystemDataExpression(ReferenceDay) & "#"
            Dim tbl As DataTable = tv.ToTable(True, "Konto")
            With tbl
                .Columns.Add("knr")
                .Columns.Add("kname")
                .Columns.Add("mwst")

                If .Rows.Count > 0 Then
                    Dim r As Integer
                    For r = 0 To .Rows.Count - 1
                        If .Rows(r).IsNull("Konto") Then
                            tbl.Rows(r)("kname") = "Buchungen ohne Kontenangabe"
                        Else
                            Dim rws() As DataRow = AccountFromID(CLng(.Rows(r)("Konto")))
                            If rws.Length > 0 Then
                                tbl.Rows(r)("knr") = rws(0)("Konto")
                                tbl.Rows(r)("kname") = rws(0)("Bezeichnung")
                                If Not rws(0).IsNull("MWST") Then tbl.Rows(r)("mwst") = " (" & Format(rws(0)("MWST"), "N") & "% MwSt)"
                            End If
                        End If
                    Next
                End If
            End With
            Dim tvNew As New DataView(tbl)
            tvNew.Sort = "knr"
            Return tvNew
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' An Account that IsNumeric accepts filters on that Konto. Anything else, such as DBNull from
    ''' the unlabelled row of AccountToDistinctView, sums the rows without an account.
    ''' </summary>
    Public Function ColumnSumFromAccount(ByVal index As TypeValueCol, ByVal Account As Object) As Double
        Try
            Dim whereBy As String = String.Empty
            If IsNumeric(Account) Then
                whereBy = "Konto=" & Account.ToString
            Else
                whereBy = "Konto is null"
            End If

            Dim v As Object = TableCBX.Compute("sum(" & index.ToString & ")", whereBy)
            If IsNumeric(v) Then
                Return v
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Applies the same account rule as above, combined with a ReferenceDay filter.
    ''' </summary>
    Public Function ColumnSumFromAccount(ByVal index As TypeValueCol, ByVal Account As Object, ByVal ReferenceDay As Date) As Double
        Try
            Dim whereBy As String = String.Empty
            If IsNumeric(Account) Then
                whereBy = "Datum=#" & DateToSystemDataExpression(ReferenceDay) & "# and Konto=" & Account.ToString
            Else
                whereBy = "Datum=#" & DateToSystemDataExpression(ReferenceDay) & "# and Konto is null"
            End If

            Dim v As Object = TableCBX.Compute("sum(" & index.ToString & ")", whereBy)
            If IsNumeric(v) Then
                Return v
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return 0
        End Try
    End Function


#End Region

#End Region

#Region "Nutzergruppen Steuerung"

    ''' <summary>
    ''' Meldet den aktuellen Nutzer der aktuellen Registerkasse an
    ''' </summary>
    Public Sub LogInUser()
        Try
            ' The SQL comes from SQLStrings for the current box ID, so a box must be selected
            ' first.
            executeCommand(SQLStrings.KasseUserLogin(SelectedCashBoxID), True)
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Meldet den aktuellen Nutzer der aktuellen Registerkasse ab
    ''' </summary>
    Public Sub LogOutUser()
        Try
            executeCommand(SQLStrings.KasseUserLogOut(SelectedCashBoxID), True)
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Anzahl der eingetragenden Benutzer der aktuellen Kasse
    ''' </summary>
    Public Function LogInUserCount() As Integer
        Try
            ' Counts the KasseUser rows of the current box; returns 0 on error.
            Return CInt(getExecuteLong("select count(uname) as val from KasseUser where cbx=" & SelectedCashBoxID.ToString, 0, True))
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Alle Keyuser entfernen
    ''' </summary>
    Public Sub LogResetAllUsers()
        Try
            ' Removes every KasseUser entry of the current box, not only the current user's.
            executeCommand("delete from KasseUser where cbx=" & SelectedCashBoxID.ToString, True)
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Kassenverwaltung (Menus)"

    ''' <summary>
    ''' Counts ledger rows of any box by its ID, read from the database and independent of the
    ''' selected box.
    ''' </summary>
    Public Function CashBoxRowsCount(ByVal ID As Long) As Long
        Try
            Return getExecuteLong("select count(Beleg) from " & CashBoxTableName(ID), 0, True)
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return 0
        End Try
    End Function

    Public Sub RemoveCasBoxTable(ByVal ID As Long)
        Try
            ' For IDs of 1 or lower, no table is dropped.
            If ID > 1 Then
                executeCommand("drop table " & CashBoxTableName(ID), True)
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub AddCasBoxTable(ByVal ID As Long)
        Try
            ' Access and SQL Server get the same columns in each dialect's types, and Beleg is
            ' numbered automatically (counter, or IDENTITY starting at 1). These column names must
            ' stay in line with TypeValueCol and the filters in this class.
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                executeCommand("CREATE TABLE " & CashBoxTableName(ID) & "  (Datum date null, Beleg counter primary key, Buchungstext memo with compression null, " & _
                                     "Einnahme double null, Ausgabe double null, ID long null, MWST double null, UST double null, VST double null, Konto long null, KS varchar(25))", True)
            Else
                executeCommand("CREATE TABLE " & CashBoxTableName(ID) & "  (Datum datetime null, Beleg bigint IDENTITY(1,1) primary key, Buchungstext ntext null, " & _
                                    "Einnahme float null, Ausgabe float null, ID bigint null, MWST float null, UST float null, VST float null, Konto bigint null, KS varchar(25))", True)
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the Kasse table and restarts numbering so that the next Beleg is 1: Access resets
    ''' the counter, and SQL Server reseeds the identity to 0. Other cash-box tables are not
    ''' touched.
    ''' </summary>
    Public Sub ResetTestData()
        Try
            executeCommand("delete from Kasse", True)
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                executeCommand("Alter Table Kasse Alter column Beleg counter(1)", True)
            Else
                executeCommand("DBCC CHECKIDENT('Kasse', RESEED, 0) ", True)
            End If
        Catch ex As Exception
            MsgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

End Class
