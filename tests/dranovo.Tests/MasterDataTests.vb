Imports System.Windows.Forms
Imports dranovo

''' <summary>The master-data window as the start menu opens it (Kasse.OpenMasterData), on the stand-in SQL Server.</summary>
Public Class MasterDataTests

    <Fact>
    Public Sub AccountsAddedChangedAndDeletedShowInTheBookingCombo()
        Using db As New ProgramDatabase
            STG.MainForm = New Kasse
            STG.MainForm.Show()
            Application.DoEvents()
            STG.MainForm.OpenMasterData("SK")
            Dim grid = STG.MasterData.UltraGrid1
            For Each konto In {"4910", "4930"}
                Dim row = grid.DisplayLayout.Bands(0).AddNew()
                row.Cells("Klasse").Value = "4"
                row.Cells("Konto").Value = konto
                row.Cells("Bezeichnung").Value = "Konto " & konto
                row.Cells("aktiv").Value = True
                row.Update()
            Next
            Assert.Equal(2, CInt(STG.cdCashBox.getExecuteVal("select count(*) from StmKasseSK")))
            Assert.Equal(2, CType(STG.MainForm.SK.DataSource, DataView).Count)

            IGGrid.GridFunctions.FindRow(grid, "Konto", "4930", True, True)
            grid.ActiveRow.Cells("Bezeichnung").Value = "Bürobedarf"
            grid.ActiveRow.Update()
            Assert.Equal("Bürobedarf", STG.cdCashBox.getExecuteString("select Bezeichnung from StmKasseSK where Konto='4930'"))

            IGGrid.GridFunctions.FindRow(grid, "Konto", "4910", True, True)
            grid.ActiveRow.Selected = True
            db.Answerer.Answer = DialogResult.Yes
            MessageBoxAnswerer.ClickTool(STG.MasterData, "Löschen")
            Assert.Equal(1, CInt(STG.cdCashBox.getExecuteVal("select count(*) from StmKasseSK")))
            Assert.Equal(1, CType(STG.MainForm.SK.DataSource, DataView).Count)
            STG.MasterData.Close()
            Assert.Null(STG.MasterData)
            STG.MainForm.Close()
        End Using
    End Sub

End Class
