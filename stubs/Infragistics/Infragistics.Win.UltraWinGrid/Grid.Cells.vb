' Stand-in for Infragistics.Win.UltraWinGrid (stubs/Infragistics): the cells of the grid's DataGridView. A typed text
' becomes the column's value (the value of the item with that text where the column has a value list or drop-down
' editor, else the text parsed in the current culture); such a column's cells drop down the texts of the items.
Namespace Infragistics.Win.UltraWinGrid

    Friend Module GridCells
        ''' <summary>The value the cell's column gives for a typed text (DataGridView calls the cell; Mono raises no CellParsing).</summary>
        Function Parse(cell As DataGridViewCell, formattedValue As Object, ByRef value As Object) As Boolean
            Dim col As UltraGridColumn = If(cell.OwningColumn Is Nothing, Nothing, TryCast(cell.OwningColumn.Tag, UltraGridColumn))
            If col Is Nothing OrElse TypeOf formattedValue IsNot String Then Return False
            value = col.ParseValue(CStr(formattedValue))
            Return True
        End Function
    End Module

    ''' <summary>A text cell: the column parses the typed text.</summary>
    Friend Class GridTextCell
        Inherits DataGridViewTextBoxCell
        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Dim value As Object = Nothing
            If GridCells.Parse(Me, formattedValue, value) Then Return value
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function
    End Class

    ''' <summary>A cell of a column with a value list or drop-down editor: it drops down the items' texts, shows the text
    ''' of the stored value and stores the value of the chosen or typed text.</summary>
    Friend Class GridLookupCell
        Inherits DataGridViewComboBoxCell
        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
            Dim value As Object = Nothing
            If GridCells.Parse(Me, formattedValue, value) Then Return value
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function

        Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, dataGridViewCellStyle As DataGridViewCellStyle)
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            Dim cb As ComboBox = TryCast(DataGridView.EditingControl, ComboBox)
            Dim col As UltraGridColumn = TryCast(OwningColumn.Tag, UltraGridColumn)
            If cb Is Nothing OrElse col Is Nothing Then Return
            cb.DropDownStyle = ComboBoxStyle.DropDown
            cb.Items.Clear()
            cb.Items.AddRange(GridData.LookupItems(col.Lookup).Select(Function(it) CObj(it.Value)).ToArray())
            cb.Text = Convert.ToString(initialFormattedValue)
        End Sub

        ''' <summary>A click on the button drops the list down at once (Mono's cell does so only when it is being edited).</summary>
        Protected Overrides Sub OnMouseDown(e As DataGridViewCellMouseEventArgs)
            If Not [ReadOnly] AndAlso Not IsInEditMode AndAlso e.X >= Size.Width - 20 AndAlso DataGridView.CurrentCellAddress = New Point(ColumnIndex, RowIndex) AndAlso
                DataGridView.BeginEdit(False) AndAlso TypeOf DataGridView.EditingControl Is ComboBox Then
                DirectCast(DataGridView.EditingControl, ComboBox).DroppedDown = True
            Else
                MyBase.OnMouseDown(e)
            End If
        End Sub
    End Class

End Namespace
