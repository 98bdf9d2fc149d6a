' Stand-in for Infragistics.Win.UltraWinGrid.ExcelExport (stubs/Infragistics): writes what a grid shows - the visible
' columns in their order with their captions, the rows that pass the filter, values as numbers, dates or texts - into
' a worksheet of an Infragistics.Documents.Excel workbook (NPOI underneath), with a caption row above each group of a
' grouped grid.
Imports Infragistics.Documents.Excel

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    Public Class UltraGridExcelExporter
        Inherits Component

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property BandSpacing As BandSpacing
        Public Property ExportFormulas As Boolean

        ''' <summary>Exports into the first worksheet of the workbook (adds one if it has none).</summary>
        Public Function Export(grid As UltraGrid, workbook As Workbook) As Workbook
            Dim ws As Worksheet = If(workbook.Worksheets.Count > 0, workbook.Worksheets(0), workbook.Worksheets.Add("Sheet1"))
            Export(grid, ws)
            Return workbook
        End Function

        Public Function Export(grid As UltraGrid, worksheet As Worksheet) As Workbook
            Dim cols As List(Of UltraGridColumn) = grid.DisplayLayout.Bands(0).Columns.
                Where(Function(c) Not c.Hidden AndAlso c.DataType IsNot GetType(Byte())).
                OrderBy(Function(c) If(c.ViewColumn Is Nothing, c.Header.VisiblePosition, c.ViewColumn.DisplayIndex)).ToList()
            For j As Integer = 0 To cols.Count - 1
                worksheet.Rows(0).Cells(j).Value = cols(j).Header.Caption
                worksheet.SetColumnWidthPixels(j, If(cols(j).Width > 0, cols(j).Width, 100))
            Next
            Dim groups As Dictionary(Of Integer, String) = grid.GroupCaptions()
            Dim i As Integer = 1, n As Integer = 0
            For Each r As UltraGridRow In grid.Rows
                ' A grouped grid gets the caption of each group above its rows.
                If groups.ContainsKey(n) Then worksheet.Rows(i).Cells(0).Value = groups(n) : i += 1
                n += 1
                For j As Integer = 0 To cols.Count - 1
                    Dim v As Object = r.Cells(cols(j)).Value
                    If cols(j).Lookup IsNot Nothing AndAlso v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then v = cols(j).FormatValue(v)
                    worksheet.Rows(i).Cells(j).Value = v
                Next
                i += 1
            Next
            Return worksheet.Workbook
        End Function

        ''' <summary>Exports into a new workbook and saves it as the file.</summary>
        Public Function Export(grid As UltraGrid, fileName As String) As Workbook
            Dim wb As New Workbook
            wb.Worksheets.Add("Sheet1")
            Export(grid, wb)
            wb.Save(fileName)
            Return wb
        End Function
    End Class

End Namespace
