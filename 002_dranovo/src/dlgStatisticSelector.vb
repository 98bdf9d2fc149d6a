' Dialog for choosing the rows (years, cash boxes, or a view passed in by the caller) that a
' statistic should compare. The constructor binds the grid according to the statistic type and
' keeps that type in TP. The Load and InitializeLayout handlers use TP to set the title and shape
' the columns. The OK and All buttons close the dialog with DialogResult.OK, and AllRowsSelected
' reports which of the two was used. The first row activation is undone once, so the grid opens
' with nothing chosen.
Option Explicit On

Imports Infragistics.Win.UltraWinGrid

Public Class dlgStatisticSelector
    ''' <summary>
    ''' cd loads query results into a table named by TBL, and SetDataSource reads that table back
    ''' under the same name.
    ''' </summary>
    Private cd As New clsDataOperator, TBL As String = "Auswahl"
    ''' <summary>
    ''' Starts False and is set True by the first AfterRowActivate, so the row reset there happens
    ''' only once.
    ''' </summary>
    Private IsLoaded As Boolean = False
    ''' <summary>
    ''' Set True only by cmdAll_Click and False only by cmdOK_Click, and read through
    ''' AllRowsSelected.
    ''' </summary>
    Private SelcectAll As Boolean = False
    ''' <summary>
    ''' Kept after construction because the Load and InitializeLayout handlers branch on it.
    ''' </summary>
    Dim TP As frmStatistic.TypeStatistic

    ''' <summary>
    ''' For Years, the distinct years of the selected cash box table are loaded and sorted newest
    ''' first, so data from 2021 to 2023 lists 2023, 2022, 2021. For CashBoxes, the grid binds to a
    ''' view ordered by Bezeichnung. Any other type leaves the grid unbound. Errors are shown in a
    ''' message instead of thrown, so the dialog still opens.
    ''' </summary>
    Public Sub New(ByVal SelectorType As frmStatistic.TypeStatistic)
        ' This call is required by the designer.
        InitializeComponent()
        Try
            TP = SelectorType
            If SelectorType = frmStatistic.TypeStatistic.Years Then
                cd.loadDaten(TBL, "select distinct year(Datum) as Jahr from " & cdCashBox.SelectedCashBoxTableName, False)
                SetDataSource("Jahr desc")
            ElseIf SelectorType = frmStatistic.TypeStatistic.CashBoxes Then
                UltraGrid1.DataSource = cdCashBox.Tables.CashBoxes.ToView(False, False, "", "Bezeichnung")
            End If
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the caller's view as given; the type only steers the title and column layout.
    ''' </summary>
    Public Sub New(ByVal SelectorType As frmStatistic.TypeStatistic, ByVal SourceView As DataView)
        ' This call is required by the designer.
        InitializeComponent()
        Try
            TP = SelectorType
            UltraGrid1.DataSource = SourceView
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps the loaded table in a view with delete, edit and new all disabled, so the grid cannot
    ''' change the data. The default empty sort keeps the table's own order.
    ''' </summary>
    Private Sub SetDataSource(Optional ByVal DataSort As String = "")
        Try

            Dim Daten As New DataView(cd.DataSet1.Tables(TBL))
            With Daten
                .Sort = DataSort
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
            End With
            UltraGrid1.DataSource = Daten
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub dlgStatisticSelector_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            ShowMyHelp()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub dlgStatisticSelector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With TextControl1
                .Text = "Markieren Sie alle Zeilen, die Sie in der Auswertung vergleichen möchten." & vbNewLine & vbNewLine &
                        "Bereich markieren:" & vbNewLine &
                        "klicken Sie auf die erste gewünschte Zeile, halten Sie die GROSSCHREIB- Taste gedrückt und klicken Sie dann auf die letzte gewünschte Zeile." & vbNewLine & vbNewLine &
                        "Zeilen einzeln markieren:" & vbNewLine &
                            "halten Sie die STRG- Taste gedrückt und klicken Sie die Zeilen in der Reihenfolge an, wie Sie sie übernehmen möchten"
                .Refresh()
            End With
            ' The title comes from the statistic type, so it is set here rather than in the
            ' designer.
            Me.Text = "Statistik: " & modMainFunctions.StatisticName(TP)

        Catch ex As System.Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public ReadOnly Property AllRowsSelected() As Boolean
        Get
            AllRowsSelected = SelcectAll
        End Get
    End Property

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            With UltraGrid1
                ' Either an explicit selection or an active row counts as a choice. With no rows
                ' at all the dialog cancels; with rows but no choice it stays open.
                If .Selected.Rows.Count = 0 And IsNothing(.ActiveRow) Then
                    If .Rows.Count = 0 Then
                        msgDRABETRO("Es sind keine Werte vorhanden.", MsgBoxStyle.Exclamation, Nothing)
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        msgDRABETRO("Es sind keine Zeilen ausgewählt.", MsgBoxStyle.Exclamation, Nothing)
                    End If
                Else
                    ' Clears any earlier All choice so the caller uses the grid selection.
                    SelcectAll = False
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End With
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAll.Click
        Try
            With UltraGrid1
                ' An empty grid cancels instead of returning an empty "all" result.
                If .Rows.Count = 0 Then
                    msgDRABETRO("Es sind keine Werte vorhanden.", MsgBoxStyle.Exclamation, Nothing)
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Else
                    SelcectAll = True
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End With
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            Me.Close()
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub LabelInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The grid activates a row on its own when first shown, and cmdOK_Click would accept an active
    ''' row as a choice. Deactivating that first row once means the user must pick rows explicitly.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            If Not IsLoaded Then
                UltraGrid1.ActiveRow.Activated = False
                IsLoaded = True
            End If
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            ' Every type gets whole-row selection on click and a last column stretched to the grid
            ' width.
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            Dim Col As UltraGridColumn
            With e.Layout.Override
                .RowAppearance.FontData.SizeInPoints = 10
                .CellClickAction = CellClickAction.RowSelect
            End With
            ' CashBoxes shows only Bezeichnung, captioned Kasse, and hides every other column.
            If TP = frmStatistic.TypeStatistic.CashBoxes Then
                For Each Col In e.Layout.Bands(0).Columns
                    If Col.Key = "Bezeichnung" Then
                        Col.Header.Caption = "Kasse"
                    Else
                        Col.Hidden = True
                    End If
                Next
            ElseIf TP = frmStatistic.TypeStatistic.Account Then
                e.Layout.Override.HeaderClickAction = HeaderClickAction.SortSingle
                For Each Col In e.Layout.Bands(0).Columns
                    If Col.Key = "Bezeichnung" Then
                        Col.Header.Caption = "Konto"
                    ElseIf Col.Key = "Nummer" Then
                        Col.Width = 70
                        Col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    Else
                        Col.Hidden = True
                    End If
                Next
            ElseIf TP = frmStatistic.TypeStatistic.CostCenter Then
                e.Layout.Override.HeaderClickAction = HeaderClickAction.SortSingle
                For Each Col In e.Layout.Bands(0).Columns
                    If Col.Key = "Bezeichnung" Then
                        Col.Header.Caption = "Kostenstelle"
                    ElseIf Col.Key = "Nummer" Then
                        Col.Width = 70
                        Col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    End If
                Next


            End If

        Catch ex As System.Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            Dim PopupLocation As New System.Drawing.Point(Panel2.Location)
            ' Shifts the point right by Panel2's width less UltraPanel1's width, and down by
            ' Panel2's height. For example, Location (10,300), width 400, height 40 and a popup
            ' width of 250 give (160,340) before PointToScreen converts it.
            PopupLocation.Offset(Panel2.Width - UltraPanel1.Width, Panel2.Height)
            UltraPopupControlContainer1.Show(Panel2.PointToScreen(PopupLocation))
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

End Class
