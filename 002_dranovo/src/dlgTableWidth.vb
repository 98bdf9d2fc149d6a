' Lets the user view and edit the column widths of a text-control table in millimetres through a
' grid, then writes them back to the table. On load, each column's width is converted from twips
' and copied into an in-memory DataTable bound to the grid, and their sum is stored as the
' starting total. Each row update and each bulk assignment recomputes the current total and its
' difference from that start. Widths reach the table only when OK is clicked.
Imports Infragistics.Win.UltraWinGrid
Imports TXTextControl
Public Class dlgTableWidth
    Dim TBL As TXTextControl.Table
    ''' <summary>
    ''' Sum of all widths in mm at load time, the fixed baseline that CalcDiff compares against.
    ''' </summary>
    Dim StartWidth As Integer = 0
    Dim WTB As DataTable

    Public Sub New(ByVal p_Tbl As TXTextControl.Table)
        InitializeComponent()
        Try
            TBL = p_Tbl
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub dlgTableWidth_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            WTB = New DataTable
            With WTB
                .Columns.Add("Spalte", GetType(Int64))
                .Columns.Add("Breite", GetType(Int64))
            End With
            With TBL
                ' Columns are fetched by 1-based index here, so row number i in the DataTable also
                ' records the table column it came from.
                For i As Integer = 1 To .Columns.Count
                    WTB.Rows.Add(i, TXT.TXTFunctions.convertTwipsToMM(.Columns.GetItem(i).Width))
                Next
            End With
            UltraGrid1.DataSource = WTB
            'Startbreite berechnen
            StartWidth = WTB.Compute("sum(Breite)", "")
            LabelTableWidth.Text = "Gesamtbreite: " & StartWidth.ToString & " mm"
        Catch ex As System.Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraGrid1_AfterRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            CalcDiff()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Sums the Breite column of the DataTable, not the grid, so it only sees edits already
    ''' committed to the rows.
    ''' </summary>
    Private Sub CalcDiff()
        Try
            Dim curWidth As Integer = WTB.Compute("sum(Breite)", "")
            ' Example: three 50 mm columns start at 150; widening one to 60 gives a difference of
            ' 10, which shows "10 mm" and the picture box, while narrowing gives a negative value
            ' and hides it.
            Dim DIFF As Integer = curWidth - StartWidth
            With LabelDiff
                .Text = DIFF.ToString & " mm"
                UltraPictureBox1.Visible = (DIFF > 0)
            End With
            LabelTableWidth.Text = "Gesamtbreite: " & curWidth.ToString & " mm"
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            With e.Layout.Override
                .AllowDelete = Infragistics.Win.DefaultableBoolean.False
                .AllowAddNew = AllowAddNew.No
                .SelectTypeRow = SelectType.Extended
            End With
            Dim Col As UltraGridColumn
            For Each Col In e.Layout.Bands(0).Columns
                If Col.Key = "Spalte" Then
                    Col.CellClickAction = CellClickAction.RowSelect
                ElseIf Col.Key = "Breite" Then
                    With Col
                        .Header.Caption = "Breite (mm)"
                        ' Together with the four-digit mask below, this limits an entered width to
                        ' a whole number of at least 3 and at most 9999 mm.
                        .MinValue = 3
                        .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.MaskedEdit
                        .MaskInput = "nnnn"
                        .PromptChar = Chr(0)
                    End With
                End If
            Next
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            With TBL
                ' Row i maps to table column i+1, so this relies on the DataTable rows staying in
                ' the order they were added at load.
                For i As Integer = 0 To .Columns.Count - 1
                    .Columns.GetItem(i + 1).Width = TXT.TXTFunctions.convertMMToTwips(CInt(WTB.Rows(i).Item("Breite")))
                Next
            End With
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraButton1_Click(sender As Object, e As EventArgs) Handles UltraButton1.Click
        Try
            Dim Sel As Infragistics.Win.UltraWinGrid.Selected = UltraGrid1.Selected
            ' With several rows selected, only those get the new width, and UpdateData commits the
            ' grid edits into the DataTable. Otherwise every row is set directly in the DataTable,
            ' bypassing the grid, so CalcDiff must be called by hand.
            If Sel.Rows.Count > 1 Then
                For Each R As Infragistics.Win.UltraWinGrid.UltraGridRow In Sel.Rows
                    R.Cells("Breite").Value = UltraNumericEditor1.Value
                Next
                UltraGrid1.UpdateData()
            Else
                With WTB
                    For i As Integer = 0 To .Rows.Count - 1
                        .Rows(i)("Breite") = UltraNumericEditor1.Value
                    Next
                End With
                CalcDiff()
            End If
        Catch ex As Exception
            msgDRABETRO(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
