Imports System.Globalization.CultureInfo
Imports DRABETRO.CashBox.Datenbasis
Imports DRABETRO.FTPManager
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTabControl
Imports TXTextControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Drawing
Imports Infragistics.Win.UltraWinChart
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinStatusBar
Imports SDSLC
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Core.Data
Imports Infragistics.UltraChart.Data.Generic
Imports DRABETROPrinting
Imports Infragistics.Win.UltraWinPrintPreviewDialog
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Shared
Imports DRABETROSystemFunctions
Imports DRABETRO.cushbase.Form
Partial Public Class Kasse
    Inherits System.Windows.Forms.Form

#Region "DockingArea_Layout"
    <DebuggerStepThrough()> _
   Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kasse))


        '_KasseUnpinnedTabAreaLeft
        '
        Me._KasseUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._KasseUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 408)
        Me._KasseUnpinnedTabAreaLeft.TabIndex = 6

        '
        '_KasseUnpinnedTabAreaRight
        '
        Me._KasseUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._KasseUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._KasseUnpinnedTabAreaRight.Location = New System.Drawing.Point(548, 107)
        Me._KasseUnpinnedTabAreaRight.Name = "_KasseUnpinnedTabAreaRight"
        Me._KasseUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._KasseUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 408)
        Me._KasseUnpinnedTabAreaRight.TabIndex = 7
        '
        '_KasseUnpinnedTabAreaTop
        '
        Me._KasseUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._KasseUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._KasseUnpinnedTabAreaTop.Location = New System.Drawing.Point(8, 107)
        Me._KasseUnpinnedTabAreaTop.Name = "_KasseUnpinnedTabAreaTop"
        Me._KasseUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._KasseUnpinnedTabAreaTop.Size = New System.Drawing.Size(540, 0)
        Me._KasseUnpinnedTabAreaTop.TabIndex = 8
        '
        '_KasseUnpinnedTabAreaBottom
        '
        Me._KasseUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._KasseUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._KasseUnpinnedTabAreaBottom.Location = New System.Drawing.Point(8, 515)
        Me._KasseUnpinnedTabAreaBottom.Name = "_KasseUnpinnedTabAreaBottom"
        Me._KasseUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._KasseUnpinnedTabAreaBottom.Size = New System.Drawing.Size(540, 0)
        Me._KasseUnpinnedTabAreaBottom.TabIndex = 9
        '
        '_KasseAutoHideControl
        '
        Me._KasseAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._KasseAutoHideControl.Location = New System.Drawing.Point(8, 125)
        Me._KasseAutoHideControl.Name = "_KasseAutoHideControl"
        Me._KasseAutoHideControl.Owner = Me.UltraDockManager1
        Me._KasseAutoHideControl.Size = New System.Drawing.Size(495, 209)
        Me._KasseAutoHideControl.TabIndex = 10

        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.UltraPanel1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(540, 211)
        Me.DockableWindow1.TabIndex = 22
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Top
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(8, 107)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(540, 219)
        Me.WindowDockingArea1.TabIndex = 17
        '
        'Kasse
        '

        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(835, 548)
        Me.Controls.Add(Me._KasseAutoHideControl)
        Me.Controls.Add(Me.Kasse_Fill_Panel)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._KasseUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._KasseUnpinnedTabAreaTop)
        Me.Controls.Add(Me._KasseUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._KasseUnpinnedTabAreaRight)
        Me.Controls.Add(Me._Kasse_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Kasse_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Kasse_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.UltraStatusBar1)
        Me.Controls.Add(Me._Kasse_Toolbars_Dock_Area_Top)

        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Kasse"
        Me.Text = "Kasse"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GridTMPL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraCheckTMPL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        CType(Me.UltraGridCBX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl2.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl3.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.ComboMatchTMPLB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGridRowEditTemplate1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGridRowEditTemplate1.ResumeLayout(False)
        Me.UltraPanel4.ClientArea.ResumeLayout(False)
        Me.UltraPanel4.ResumeLayout(False)
        CType(Me.EditBuchungstext, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEditMWST.ResumeLayout(False)
        Me.PanelEditMWST.PerformLayout()
        CType(Me.EditMWST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditSteuer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.EditAusgabe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.EditEinnahme, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.EditSK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEditCostCenter.ResumeLayout(False)
        Me.PanelEditCostCenter.PerformLayout()
        CType(Me.EditCostCenter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.EditDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraTabControlTMPL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControlTMPL.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        Me.PanAppMenu.ClientArea.ResumeLayout(False)
        Me.PanAppMenu.ResumeLayout(False)
        Me.PanAppToolBar.ResumeLayout(False)
        CType(Me.UltraGroupApp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupApp2.ResumeLayout(False)
        Me.UltraPanel5.ClientArea.ResumeLayout(False)
        Me.UltraPanel5.ResumeLayout(False)
        CType(Me.UltraTabControlApp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControlApp.ResumeLayout(False)
        Me.PanAppFoot.ResumeLayout(False)
        Me.PanAppHead.ClientArea.ResumeLayout(False)
        Me.PanAppHead.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.PanelAddNew.ResumeLayout(False)
        Me.PanelAddNew.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.Buchungstext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Steuer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CostCenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ausgabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Einnahme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBar1.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatumTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Kasse_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Kasse_Fill_Panel.ClientArea.PerformLayout()
        Me.Kasse_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.PanUserLogIn.ClientArea.ResumeLayout(False)
        Me.PanUserLogIn.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
