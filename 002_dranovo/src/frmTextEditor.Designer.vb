<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTextEditor
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents frmTXT_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _frmTXT_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmTXT_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmTXT_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmTXT_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents RulerBar2 As TXTextControl.RulerBar
    Friend WithEvents RulerBar1 As TXTextControl.RulerBar
    Friend WithEvents ButtonBar1 As TXTextControl.ButtonBar
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents UltraTrackEditorZoom As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TextControl2 As TXTextControl.TextControl
    Friend WithEvents ImageList24 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList16 As System.Windows.Forms.ImageList
    Friend WithEvents _frmTextEditorAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _frmTextEditorUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmTextEditorUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmTextEditorUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmTextEditorUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents Sidebar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraExplorerBarContainerOBJ As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerPage As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerTBL As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents cmdFormatH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdFormatQ As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdFormatA4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPageDLG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTxHeader1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTxHeader As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraExplorerBarContainerTMPL As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents cmdTmplTable As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraFlowLayoutManager2 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents UltraFlowLayoutManager3 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents cmdFooter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdFooter1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraFlowLayoutManager4 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents cmdParagrapDLG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdAddImage As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdFormatImage As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdAddFrame As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdFormatFrame As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdRowDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdColAfter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdColBefore As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdColDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdRowAfter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdRowBefor As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTableAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTableSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTableDel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTableFormat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTableInfo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelTMPL3 As System.Windows.Forms.Panel
    Friend WithEvents PanelTMPL2 As System.Windows.Forms.Panel
    Friend WithEvents cmdFieldDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdFieldnfo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdDelHeaderFooter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelTemplateCFG As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdTemplateCFG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PanTemplateCFG As System.Windows.Forms.Panel
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTableColWidth As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelName As System.Windows.Forms.Panel
    Friend WithEvents UltraTextEditorName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraNumericZoom As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
