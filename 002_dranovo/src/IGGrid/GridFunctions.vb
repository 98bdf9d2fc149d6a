' Shared helpers that configure Infragistics UltraGrid layouts, columns and filters, find and
' activate rows, build a filtered-row status text, export grids to Excel files, and convert
' between cell values and strings. Each routine works only on the grid, layout, band, column or
' row passed in and keeps no state of its own. The column helpers act only on columns that already
' exist in the layout. Most routines catch their own exceptions and show the message through
' msgDRABETRO or MsgBox instead of rethrowing.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win
Imports Infragistics.Documents.Excel

Namespace IGGrid
''' <summary>
''' Grid-Funktionen-Modul
''' </summary>
<HideModuleName()>
Public Module GridFunctions

    ''' <summary>
    ''' Row-select on click, single selection, free column sizing and single-column header sorting
    ''' go to the layout-wide override. The filter settings go only to the first band's override.
    ''' With showFilterRow False that band falls back to the default filter UI and has filtering
    ''' switched off.
    ''' </summary>
    Public Sub StandardGridLayout(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout, Optional autofit As AutoFitStyle = AutoFitStyle.ExtendLastColumn, Optional showFilterRow As Boolean = True)
        Try
            e.AutoFitStyle = autofit

            With e.Override
                .CellClickAction = CellClickAction.RowSelect
                .SelectTypeRow = UltraWinGrid.SelectType.Single
                .ColumnSizingArea = ColumnSizingArea.EntireColumn
                .RowSelectors = DefaultableBoolean.True
                .AllowColSizing = AllowColSizing.Free
                .HeaderClickAction = HeaderClickAction.SortSingle
            End With
            With e.Bands(0).Override
                If showFilterRow Then
                    .AllowRowFiltering = DefaultableBoolean.True
                    .FilterUIType = FilterUIType.FilterRow
                    .FilterOperandStyle = FilterOperandStyle.Edit
                    .FilterClearButtonAppearance.Image = My.Resources.FilterDelete2
                Else
                    .FilterUIType = FilterUIType.Default
                    .AllowRowFiltering = DefaultableBoolean.False
                End If
            End With
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

#Region "Formatierung"

#Region "UltraGrid-Spalten"
    ''' <summary>
    ''' Formatting is chosen by data type, and columns of any other type, such as String, are left
    ''' untouched. With HideZero the custom format has a positive section, an empty negative section
    ''' and an empty-literal zero section. So 1234.5 shows as 1,234.50 (separators per culture), -3
    ''' as -3.00 and 0 as blank.
    ''' </summary>
    Public Sub standardCellFormat(ByVal col As Infragistics.Win.UltraWinGrid.UltraGridColumn, Optional ByVal dateCombo As Boolean = True, Optional ByVal HideZero As Boolean = False)
        Try
            If col.DataType Is GetType(Integer) Or col.DataType Is GetType(Long) Then
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Double) Then
                If HideZero = True Then
                    col.Format = "##,##0.00;;''"    'Hide Zero
                Else
                    col.Format = "N"
                End If
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Decimal) Then
                If HideZero = True Then
                    col.Format = "##,##0.00;;''"    'Hide Zero
                Else
                    col.Format = "N"
                End If
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Date) Then
                col.Format = "d"
                col.AutoSizeMode = ColumnAutoSizeMode.AllRowsInBand
                col.CellAppearance.TextHAlign = HAlign.Right
                col.MinWidth = 65
                col.MaxWidth = 100
                ' Unless dateCombo is False, each call creates its own calendar drop-down as the
                ' cell editor.
                If dateCombo Then
                    Dim ucc As New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
                    col.EditorComponent = ucc
                End If
            End If
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, , "Standard- Zellformat")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same type rules without the zero-hiding option and without auto-sizing for
    ''' dates. It then sets width limits on every column regardless of type: WidthRange(0) is the
    ''' minimum and WidthRange(1) the maximum. An array with fewer than two entries ends in the
    ''' catch after the format has already been applied.
    ''' </summary>
    Public Sub standardCellFormat(ByVal col As Infragistics.Win.UltraWinGrid.UltraGridColumn, WidthRange As Integer(), Optional ByVal dateCombo As Boolean = True)
        Try
            If col.DataType Is GetType(Integer) Or col.DataType Is GetType(Long) Then
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Double) Then
                col.Format = "N"
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Decimal) Then
                col.Format = "N"
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Date) Then
                col.Format = "d"
                col.CellAppearance.TextHAlign = HAlign.Right
                If dateCombo Then
                    Dim ucc As New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
                    col.EditorComponent = ucc
                End If
            End If

            col.MinWidth = WidthRange(0)
            col.MaxWidth = WidthRange(1)
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, , "Standard- Zellformat")
        End Try
    End Sub

#End Region

#Region "UltraGrid-Filter"

    ''' <summary>
    ''' Only String columns get an editable operand, an operator list limited to starts with,
    ''' contains and does not contain, and contains preselected. Other columns keep their filter
    ''' settings.
    ''' </summary>
    Public Sub standardColFilter(ByVal col As Infragistics.Win.UltraWinGrid.UltraGridColumn)
        Try
            If col.DataType Is GetType(String) Then
                col.FilterOperandStyle = FilterOperandStyle.Edit
                col.FilterOperatorDropDownItems = FilterOperatorDropDownItems.StartsWith Or FilterOperatorDropDownItems.Contains Or FilterOperatorDropDownItems.DoesNotContain
                col.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
            End If
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, , "Standard- Zellfilter")
        End Try
    End Sub


    ''' <summary>
    ''' Same operators and default as standardColFilter, but on any column regardless of type and
    ''' without changing the operand style.
    ''' </summary>
    Public Sub standardColFilterStringComboEditor(ByVal col As Infragistics.Win.UltraWinGrid.UltraGridColumn)
        Try
            col.FilterOperatorDropDownItems = FilterOperatorDropDownItems.StartsWith Or FilterOperatorDropDownItems.Contains Or FilterOperatorDropDownItems.DoesNotContain
            col.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, , "Standard- Spaltenfilter")
        End Try
    End Sub


    ''' <summary>
    ''' The filter cell becomes a value drop-down with the operator selector hidden and the
    ''' comparison fixed to equals, so the user filters by picking one exact value.
    ''' </summary>
    Public Sub standardColFilterComboEditor(ByVal col As Infragistics.Win.UltraWinGrid.UltraGridColumn)
        Try
            col.FilterOperandStyle = FilterOperandStyle.Combo
            col.FilterOperatorLocation = FilterOperatorLocation.Hidden
            col.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Equals

        Catch ex As System.Exception
            msgDRABETRO(ex.Message, , "Standard- Zellfilter")
        End Try
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Compares displayed text including literals and prompts, so strWert must match the formatted
    ''' text rather than the raw value. Only the first row and its following siblings are searched,
    ''' and child rows are not entered. An empty strWert or an empty grid does nothing.
    ''' </summary>
    Public Sub FindRow(ByVal Grid As UltraGrid, ByVal strCell As String, ByVal strWert As String, _
                              Optional ByVal blSelected As Boolean = False, Optional showAtTop As Boolean = True)
        'zeile suchen
        Try
            Dim finRow As UltraGridRow
            finRow = Grid.GetRow(0)

            If Not String.IsNullOrEmpty(strWert) And Not IsNothing(finRow) Then

                'Evtl. kein Datarow (z.B. Grouprow)
                If finRow.IsDataRow Then

                    ' A match on the first row returns at once without scrolling, so showAtTop
                    ' only matters for later rows.
                    If finRow.Cells(strCell).GetText(MaskMode.IncludeBoth) = strWert Then
                        Grid.ActiveRow = finRow
                        finRow.Selected = blSelected
                        Exit Sub
                    End If

                End If

                While finRow.HasNextSibling

                    'Sibling-Row suchen
                    finRow = finRow.GetSibling(SiblingRow.Next)


                    If finRow.Cells(strCell).GetText(MaskMode.IncludeBoth) = strWert Then
                        Grid.ActiveRow = finRow
                        finRow.Selected = blSelected
                        If showAtTop Then
                            ' The scroll region is looked up by the row's band index.
                            Grid.DisplayLayout.RowScrollRegions(finRow.Band.Index).FirstRow = finRow
                        End If
                        Exit While
                    End If
                End While

            End If
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, , "Zeile aktivieren")
        End Try
    End Sub

    ''' <summary>
    ''' Event-handler signature for sort changes. After a sort in the first band, the scroll tip
    ''' shows the first sorted column. With no sorted column, the previous tip field stays.
    ''' </summary>
    Public Sub UltraGrid_AfterSortChange(ByVal sender As Object, ByVal e As BandEventArgs)
        Try
            If e.Band.Index = 0 Then
                If e.Band.SortedColumns.Count > 0 Then
                    e.Band.ScrollTipField = e.Band.SortedColumns(0).Key
                End If
            End If
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    Public Sub activateFistLast(ByVal G As UltraGrid, ByVal First As Boolean, Optional setSelected As Boolean = False)
        Try

            ' If the row activated first is the filter row, NextRow is performed once. setSelected
            ' only affects the last-row branch.
            If First Then
                G.PerformAction(UltraGridAction.FirstRowInGrid)
                With G
                    If Not IsNothing(.ActiveRow) Then

                        If .ActiveRow.IsFilterRow Then
                            .PerformAction(UltraGridAction.NextRow)
                        End If
                    End If
                End With

            Else
                ' setSelected is passed as both the shift and the control flag of the action.
                G.PerformAction(UltraGridAction.LastRowInGrid, setSelected, setSelected)
            End If

        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the active row at the top of the first scroll region and can expand all its
    ''' descendants. Without an active row nothing happens.
    ''' </summary>
    Public Sub GridRowBringToView(ByVal G As UltraGrid, Optional ByVal DoExpand As Boolean = False)
        Try
            If Not G.ActiveRow Is Nothing Then
                G.DisplayLayout.RowScrollRegions(0).FirstRow = G.ActiveRow
                If DoExpand Then
                    G.ActiveRow.ExpandAll()
                End If
            End If

        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With 4 of 10 rows filtered in and iMax 10 the result is "Zeilen: 4 von 10". With no row
    ''' filtered out it is "Zeilen: 10", and with none left it is empty. iMax is shown as given, and
    ''' on error the exception message itself is returned.
    ''' </summary>
    Public Function countGridFilteredRows(ByVal G As UltraGrid, ByVal iMax As Integer, Optional ByVal strZ As String = "Zeilen: ") As String
        Try
            Dim i As Integer

            'Anzahl der gefilterten Datenzeilen
            i = G.Rows.FilteredInRowCount

            If i > 0 And i < G.Rows.Count Then
                countGridFilteredRows = strZ + i.ToString + " von " + iMax.ToString
            Else
                If i > 0 Then
                    countGridFilteredRows = strZ + iMax.ToString
                Else
                    countGridFilteredRows = ""
                End If
            End If

        Catch ex As System.Exception
            countGridFilteredRows = ex.Message
        End Try
    End Function

#Region "Excel"
    ''' <summary>
    ''' Exportiert ein Grid nach Excel
    ''' </summary>
    Public Sub exportExcel(ByVal G As UltraGrid, Optional ByVal SheetName As String = "Mappe1", Optional ByVal UseFormulas As Boolean = False, Optional ByVal UseBandSpacing As Boolean = False)
        ' Nothing is written if the dialog is cancelled. AddExtension with the .xls filter appends
        ' .xls to a name typed without one. A sheet named SheetName is added before the whole grid
        ' is exported into the workbook and saved.
        Try
            Dim sfd As New SaveFileDialog
            With sfd
                .AddExtension = True
                .Filter = "MS Excel-Dokument (*.xls)|*.xls"


                If .ShowDialog = DialogResult.OK Then
                    Dim UItmp As New UltraGridExcelExporter
                    Dim WBtmp As New Workbook
                    Dim WStmp As Worksheet
                    'Einzelnes Arbeitsblatt
                    WStmp = WBtmp.Worksheets.Add(SheetName)
                    UItmp.ExportFormulas = UseFormulas
                    If UseBandSpacing Then
                        UItmp.BandSpacing = BandSpacing.Multi
                    Else
                        UItmp.BandSpacing = BandSpacing.None
                    End If
                    UItmp.Export(G, WBtmp)
                    WBtmp.Save(.FileName)
                End If
            End With

        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the caller's exporter, so its own settings and handlers apply. ExportFormulas and
    ''' BandSpacing are overwritten on it and stay changed after the call.
    ''' </summary>
    Public Sub exportExcel(ByVal G As UltraGrid, ByVal Exporter As UltraGridExcelExporter, Optional ByVal SheetName As String = "Mappe1", Optional ByVal UseFormulas As Boolean = False, Optional ByVal UseBandSpacing As Boolean = False)
        Try
            Dim sfd As New SaveFileDialog
            With sfd
                .AddExtension = True
                .Filter = "MS Excel-Dokument (*.xls)|*.xls"


                If .ShowDialog = DialogResult.OK Then
                    Dim WBtmp As New Workbook
                    Dim WStmp As Worksheet
                    'Einzelnes Arbeitsblatt
                    WStmp = WBtmp.Worksheets.Add(SheetName)
                    Exporter.ExportFormulas = UseFormulas
                    If UseBandSpacing Then
                        Exporter.BandSpacing = BandSpacing.Multi
                    Else
                        Exporter.BandSpacing = BandSpacing.None
                    End If
                    Exporter.Export(G, WBtmp)
                    WBtmp.Save(.FileName)
                End If
            End With

        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' DBNull gives "", String columns give the display text under mask, and other types give CStr
    ''' of the raw value, which follows the current culture rather than the column Format. Any
    ''' failure, such as an unknown key, returns "Fehler: " plus the key.
    ''' </summary>
    Public Function CellValueToString(ByVal rw As UltraGridRow, ByVal cellKey As String, Optional mask As MaskMode = MaskMode.IncludeBoth) As String
        Try

            If rw.Cells(cellKey).Value Is System.DBNull.Value Then
                Return ""
            End If

            'Strings
            If rw.Cells(cellKey).Column.DataType.ToString = "System.String" Then
                Return rw.Cells(cellKey).GetText(mask)
                'Sonstige
            Else
                Return CStr(rw.Cells(cellKey).Value)
            End If
        Catch
            Return "Fehler: " + cellKey
        End Try
    End Function

    ''' <summary>
    ''' A Nothing string also equals "" in VB, so it is stored as DBNull too.
    ''' </summary>
    Public Sub SetCellValueMemo(ByVal rw As UltraGridRow, ByVal cellKey As String, ByVal strT As String)
        Try
            If strT = "" Then
                rw.Cells(cellKey).Value = DBNull.Value
            Else
                rw.Cells(cellKey).Value = strT
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, , cellKey)
        End Try
    End Sub

    ''' <summary>
    ''' Maps -1, the VB value of True, to TrueString and 0 to FalseString. If the key already exists
    ''' nothing changes, so later calls with other texts keep the first ones. The list is only
    ''' registered in the layout; no column is bound here.
    ''' </summary>
    Public Sub ValueListAddBoolean(ByVal e As UltraGridDisplayLayout, Optional ByVal ValueListKey As String = "aktiv", _
                                               Optional ByVal TrueString As String = "aktiv", _
                                               Optional ByVal FalseString As String = "inaktiv", Optional ByVal ShowAsImage As Boolean = False)
        Try
            With e
                If .ValueLists.Exists(ValueListKey) = False Then
                    Dim vl As New Infragistics.Win.ValueList
                    vl.Key = ValueListKey
                    vl.ValueListItems.Add(-1, TrueString)
                    vl.ValueListItems.Add(0, FalseString)
                    If ShowAsImage Then
                        ' Items keep insertion order: index 0 is the true entry and index 1 the
                        ' false entry.
                        vl.ValueListItems(0).Appearance.Image = My.Resources.PT_Ok_1
                        vl.ValueListItems(1).Appearance.Image = My.Resources.PT_Cancel_16
                        vl.DisplayStyle = ValueListDisplayStyle.Picture
                    End If
                    .ValueLists.Add(vl)
                End If
            End With
        Catch ex As System.Exception
            msgDRABETRO(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The first key goes to position 0, the next to 1, and so on. An unknown key stops the loop
    ''' with a message box after the earlier columns have already moved.
    ''' </summary>
    Public Sub ColumnsVisiblePosition(ByVal BND As UltraGridBand, ByVal ParamArray Cols() As String)
        Try
            Dim iC As Integer

            For iC = 0 To Cols.Length - 1
                BND.Columns(Cols(iC)).Header.VisiblePosition = iC
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub ColumnsVisiblePosition(ByVal BND As UltraGridBand, ByVal Cols As Collections.ObjectModel.Collection(Of String))
        Try
            Dim iC As Integer

            For iC = 0 To Cols.Count - 1
                BND.Columns(Cols(iC)).Header.VisiblePosition = iC
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Missing keys are skipped and only found columns are counted, so positions stay contiguous.
    ''' For A, X, B with X absent, A gets 0 and B gets 1.
    ''' </summary>
    Public Sub ColumnsVisiblePositionIfExist(ByVal BND As UltraGridBand, ByVal ParamArray Cols() As String)
        Try
            Dim iC As Integer
            Dim CT As Integer
            For iC = 0 To Cols.Length - 1
                If BND.Columns.Exists(Cols(iC)) Then
                    BND.Columns(Cols(iC)).Header.VisiblePosition = CT
                    CT += 1
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Module
End Namespace
