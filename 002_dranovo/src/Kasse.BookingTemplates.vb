Imports Infragistics.Win.UltraWinGrid
Imports DRABETRO.Components.Calculation.CalcFunctions

''' <summary>
''' Booking templates (table TemplateKasse, cdTemplates) in the "Buchungsvorlagen" task pane and in the
''' match-code combo of the new-booking pane.
''' </summary>
Partial Public Class Kasse

    ''' <summary>
    ''' Each access reads the table from cdTemplates' data set, so binding, adding and saving all
    ''' work on the table that SaveTemplates passes on by name.
    ''' </summary>
    Private ReadOnly Property TemplateTable As DataTable
        Get
            Return cdTemplates.DataSet1.Tables("TemplateKasse")
        End Get
    End Property

    ''' <summary>Binds the template list (sorted by account or alphabetically) and the match-code combo.</summary>
    Private Sub BindTemplates(Optional ByVal Sorting As String = "Buchungstext")
        Try
            ' The sort expression comes from the toolbar: "Konto, Buchungstext" orders by account,
            ' then by text; the empty filter keeps all current rows.
            UltraGrid2.DataSource = New DataView(TemplateTable, "", Sorting, DataViewRowState.CurrentRows)
            ' The combo lists only templates that have a match code, sorted by it, and carries the
            ' row's ID as its value.
            ComboMatchTMPLB.DataSource = New DataView(TemplateTable, "mcode is not null", "mcode", DataViewRowState.CurrentRows)
            ComboMatchTMPLB.ValueMember = "ID"
            ComboMatchTMPLB.DisplayMember = "mcode"
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SaveTemplates()
        cdTemplates.speichern("TemplateKasse", "ID")
    End Sub

    ''' <summary>"Vorlage": the input of the new-booking pane becomes a template with a match code.</summary>
    Private Sub cmdTemplate_Click(sender As Object, e As System.EventArgs) Handles cmdTemplate.Click
        Try
            ' The input dialog is set to require text; if it is cancelled, nothing is written.
            Dim di As New dlgInput("", "Matchcode der Vorlage:", dlgInput.TypeInputDialog.TextSingleLine)
            di.EnableValidation("Bitte geben Sie einen Matchcode ein.")
            If di.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Dim row As DataRow = TemplateTable.NewRow
            ' WriteBooking fills the same columns as a real booking, including the tax parts. For
            ' example, Einnahme 119 at MWST 19 stores UST 19. The template gets no Datum; the date
            ' is set only when it is booked.
            WriteBooking(row, Buchungstext.Text, ValueDouble(Einnahme.Value), ValueDouble(Ausgabe.Value), ValueDouble(MWST.Value), SK.Value, CostCenter.Value)
            ' Only the first 20 characters of the match code are kept; a shorter code is stored
            ' whole.
            row("mcode") = Strings.Left(di.UltraTextEditor1.Text, 20)
            TemplateTable.Rows.Add(row)
            SaveTemplates()
            ' Rebinding makes the new code appear in the combo, but it also resets the list to the
            ' default alphabetical sort.
            BindTemplates()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid2_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
        Try
            e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
            e.Layout.Override.SelectTypeRow = SelectType.Single
            For Each col As UltraGridColumn In e.Layout.Bands(0).Columns
                ' Buchungstext has an empty case so that it stays visible. Any column not named
                ' here, such as ID, is hidden.
                Select Case col.Key
                    Case "mcode"
                        col.Header.Caption = "Matchcode"
                    Case "Konto"
                        col.Header.Caption = "Sachkonto"
                        col.EditorComponent = drabetroEditorCombos.GetEditorCombo.SachKonten()
                    Case "Einnahme", "Ausgabe"
                        IGGrid.GridFunctions.standardCellFormat(col, False, True)
                    Case "Buchungstext"
                    Case Else
                        col.Hidden = True
                End Select
            Next
            ' Sets the display order of the visible columns.
            IGGrid.GridFunctions.ColumnsVisiblePositionIfExist(e.Layout.Bands(0), "Buchungstext", "Konto", "Einnahme", "Ausgabe", "mcode")
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid2_AfterRowUpdate(sender As Object, e As RowEventArgs) Handles UltraGrid2.AfterRowUpdate
        Try
            ' Edits in the template grid are stored as soon as a row is left.
            SaveTemplates()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid2_AfterRowsDeleted(sender As Object, e As System.EventArgs) Handles UltraGrid2.AfterRowsDeleted
        Try
            SaveTemplates()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraToolbarsManager2_BeforeDisplayCustomizeDialog(sender As Object, e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager2.BeforeDisplayCustomizeDialog
        ' Cancelling this event keeps users from customizing the template toolbar.
        e.Cancel = True
    End Sub

    Private Sub UltraToolbarsManager2_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Try
            Select Case e.Tool.Key
                Case "add"
                    BookTemplate()
                Case "del"
                    Dim act As New IGGrid.GridActiveEditRow(UltraGrid2)
                    If act.checkRow("Es ist keine Vorlage aktiviert.") Then
                        ' DeleteRows acts on the selected rows, so the active row is selected
                        ' first. The delete then reaches AfterRowsDeleted, which stores the
                        ' change.
                        UltraGrid2.ActiveRow.Selected = True
                        UltraGrid2.PerformAction(UltraGridAction.DeleteRows)
                    End If
                Case "showsk"
                    BindTemplates("Konto, Buchungstext")
                Case "showalpha"
                    BindTemplates("Buchungstext")
            End Select
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>"1 zu 1 übernehmen": books the active template as it stands, dated DatumTemplate.</summary>
    Private Sub BookTemplate()
        Dim act As New IGGrid.GridActiveEditRow(UltraGrid2)
        If Not act.checkRow("Es ist keine Vorlage aktiviert.") Then Exit Sub
        Dim tmpl As DataRow = CType(UltraGrid2.ActiveRow.ListObject, DataRowView).Row
        ' The booking date comes from DatumTemplate with its time part dropped.
        Dim d As Date = CDate(DatumTemplate.Value).Date
        ' These are the same checks AddBooking uses. A template with Ausgabe 50 must pass the
        ' stock check for 50 on that date; a template with no amount is refused.
        If Not AmountGiven(ValueDouble(tmpl("Einnahme")), ValueDouble(tmpl("Ausgabe"))) OrElse Not BookingAllowed(d, ValueDouble(tmpl("Ausgabe"))) Then Exit Sub
        With cdCashBox.DataSet1.Tables(cdCashBox.SelectedCashBoxTableName)
            Dim row As DataRow = .NewRow
            row("Datum") = d
            ' The template row is only read. Konto is stored as DBNull if it is not numeric, and
            ' KS is stored as DBNull if it is empty.
            WriteBooking(row, tmpl("Buchungstext").ToString, ValueDouble(tmpl("Einnahme")), ValueDouble(tmpl("Ausgabe")), ValueDouble(tmpl("MWST")), tmpl("Konto"), tmpl("KS"))
            .Rows.Add(row)
        End With
        cdCashBox.SaveSelectedCashBoxTable()
        ' Unlike AddBooking, the new-booking pane is not cleared here.
        BookingsChanged()
    End Sub

    Private Sub ComboMatchTMPLB_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles ComboMatchTMPLB.InitializeLayout
        Try
            For Each col As UltraGridColumn In e.Layout.Bands(0).Columns
                ' The dropdown shows only the match code and the booking text.
                col.Hidden = col.Key <> "mcode" AndAlso col.Key <> "Buchungstext"
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Enter takes the template of the chosen match code into the new-booking pane.</summary>
    Private Sub ComboMatchTMPLB_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboMatchTMPLB.KeyDown
        Try
            If e.KeyCode <> Keys.Enter Then Exit Sub
            ' Apostrophes are doubled so that a code containing one still forms a valid filter. If
            ' codes repeat, only the first match is used.
            Dim found As DataRow() = TemplateTable.Select("mcode='" & ComboMatchTMPLB.Text.Replace("'", "''") & "'")
            If found.Length = 0 Then Exit Sub
            ' The key press is suppressed only when a template is found; otherwise Enter behaves
            ' normally.
            e.SuppressKeyPress = True
            ' FillInput only fills the pane; the user still has to book the entry with AddBooking.
            FillInput(found(0))
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
