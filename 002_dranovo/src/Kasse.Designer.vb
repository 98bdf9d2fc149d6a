Imports System.ComponentModel
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Class Kasse
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kasse))
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook12 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Tagesjournal", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Monatsjournal", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridTMPL = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdPrintSelectTmplD = New Infragistics.Win.Misc.UltraButton()
        Me.cmdPrintSelectTmplM = New Infragistics.Win.Misc.UltraButton()
        Me.UltraCheckTMPL = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LabelActivation = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelVersionNR = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel()
        Me.appActivation = New Infragistics.Win.Misc.UltraButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.LabelVersion = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraFormattedLinkLabel2 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGridCBX = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.appManageCBX = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel34 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.appSK = New Infragistics.Win.Misc.UltraButton()
        Me.appCostCenter = New Infragistics.Win.Misc.UltraButton()
        Me.appPrintTemplates = New Infragistics.Win.Misc.UltraButton()
        Me.appDatevKeys = New Infragistics.Win.Misc.UltraButton()
        Me.appBookingTemplates = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraPictureBox4 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.appResetTestData = New Infragistics.Win.Misc.UltraButton()
        Me.appCFG = New Infragistics.Win.Misc.UltraButton()
        Me.appDB = New Infragistics.Win.Misc.UltraButton()
        Me.appAnfangsBestand = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel33 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraPictureBox3 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel()
        Me.appStatistic = New Infragistics.Win.Misc.UltraButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel()
        Me.appAnalyse = New Infragistics.Win.Misc.UltraButton()
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti()
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.TGes = New Infragistics.Win.Misc.UltraLabel()
        Me.TAnfang = New Infragistics.Win.Misc.UltraLabel()
        Me.TEnd = New Infragistics.Win.Misc.UltraLabel()
        Me.TEin = New Infragistics.Win.Misc.UltraLabel()
        Me.TAus = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.MGes = New Infragistics.Win.Misc.UltraLabel()
        Me.MEnd = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.MAus = New Infragistics.Win.Misc.UltraLabel()
        Me.MEin = New Infragistics.Win.Misc.UltraLabel()
        Me.MAnfang = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraExplorerBarContainerControl4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.KEnd = New Infragistics.Win.Misc.UltraLabel()
        Me.KGes = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.KAus = New Infragistics.Win.Misc.UltraLabel()
        Me.KEin = New Infragistics.Win.Misc.UltraLabel()
        Me.KAnfang = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ComboMatchTMPLB = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraGridRowEditTemplate1 = New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate()
        Me.UltraPanel4 = New Infragistics.Win.Misc.UltraPanel()
        Me.EditBuchungstext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.PanelEditMWST = New System.Windows.Forms.Panel()
        Me.EditMWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.EditSteuer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LabelMWST1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.EditAusgabe = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.EditEinnahme = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.EditSK = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.PanelEditCostCenter = New System.Windows.Forms.Panel()
        Me.EditCostCenter = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.EditDatum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        Me.LabelEditDatum = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelBelegNr = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabControlTMPL = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.PanAppMenu = New Infragistics.Win.Misc.UltraPanel()
        Me.PanAppToolBar = New System.Windows.Forms.Panel()
        Me.modTXT = New Infragistics.Win.Misc.UltraButton()
        Me.modCBX = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupApp2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.modSystem = New Infragistics.Win.Misc.UltraButton()
        Me.modMasterData = New Infragistics.Win.Misc.UltraButton()
        Me.modStatistic = New Infragistics.Win.Misc.UltraButton()
        Me.modAllgemein = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanel5 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabControlApp = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.PanAppFoot = New Infragistics.Win.Misc.UltraPanel()
        Me.PanAppHead = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.appAnalyse1 = New Infragistics.Win.Misc.UltraButton()
        Me.appStatistic1 = New Infragistics.Win.Misc.UltraButton()
        Me.modTXT1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelAddNew = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.Buchungstext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cmdTemplate = New Infragistics.Win.Misc.UltraButton()
        Me.cmdAdd = New Infragistics.Win.Misc.UltraButton()
        Me.Steuer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel()
        Me.Datum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.CostCenter = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.MWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.SK = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.LabelMWST = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.Ausgabe = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Einnahme = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me._ClientArea_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._ClientArea_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.DatumTemplate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.cmdResetLogIn = New Infragistics.Win.Misc.UltraButton()
        Me.Kasse_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraFormattedLinkLabel1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel()
        Me.PanUserLogIn = New Infragistics.Win.Misc.UltraPanel()
        Me.LabelLogHelp = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel()
        Me.DrabetroDateRangeEditor1 = New drabetroDateRangeEditor()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmdFix = New Infragistics.Win.Misc.UltraButton()
        Me._Kasse_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Kasse_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Kasse_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Kasse_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._KasseUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._KasseUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._KasseUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._KasseUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._KasseAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        CType(Me.GridTMPL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraCheckTMPL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.UltraGridCBX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl2.SuspendLayout()
        Me.UltraExplorerBarContainerControl3.SuspendLayout()
        Me.UltraExplorerBarContainerControl4.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.ComboMatchTMPLB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGridRowEditTemplate1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGridRowEditTemplate1.SuspendLayout()
        Me.UltraPanel4.ClientArea.SuspendLayout()
        Me.UltraPanel4.SuspendLayout()
        CType(Me.EditBuchungstext, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEditMWST.SuspendLayout()
        CType(Me.EditMWST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditSteuer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.EditAusgabe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.EditEinnahme, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.EditSK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEditCostCenter.SuspendLayout()
        CType(Me.EditCostCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.EditDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraTabControlTMPL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControlTMPL.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        Me.PanAppMenu.ClientArea.SuspendLayout()
        Me.PanAppMenu.SuspendLayout()
        Me.PanAppToolBar.SuspendLayout()
        CType(Me.UltraGroupApp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupApp2.SuspendLayout()
        Me.UltraPanel5.ClientArea.SuspendLayout()
        Me.UltraPanel5.SuspendLayout()
        CType(Me.UltraTabControlApp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControlApp.SuspendLayout()
        Me.PanAppFoot.SuspendLayout()
        Me.PanAppHead.ClientArea.SuspendLayout()
        Me.PanAppHead.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.PanelAddNew.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Buchungstext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Steuer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CostCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ausgabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Einnahme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBar1.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatumTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Kasse_Fill_Panel.ClientArea.SuspendLayout()
        Me.Kasse_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.PanUserLogIn.ClientArea.SuspendLayout()
        Me.PanUserLogIn.SuspendLayout()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.GridTMPL)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 51)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(418, 243)
        '
        'GridTMPL
        '
        Appearance127.BackColor = System.Drawing.Color.White
        Appearance127.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.GridTMPL.DisplayLayout.AddNewBox.Appearance = Appearance127
        Me.GridTMPL.DisplayLayout.AddNewBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance128.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer))
        Appearance128.ImageBackground = CType(resources.GetObject("Appearance2.ImageBackground"), System.Drawing.Image)
        Appearance128.ImageBackgroundAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance128.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(6, 3, 6, 3)
        Appearance128.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.GridTMPL.DisplayLayout.AddNewBox.ButtonAppearance = Appearance128
        Me.GridTMPL.DisplayLayout.AddNewBox.ButtonConnectorColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.GridTMPL.DisplayLayout.AddNewBox.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance134.BackColor = System.Drawing.Color.White
        Me.GridTMPL.DisplayLayout.Appearance = Appearance134
        Appearance135.BackColor = System.Drawing.Color.White
        Appearance135.FontData.SizeInPoints = 10.0!
        Appearance135.ForeColor = System.Drawing.Color.DimGray
        Me.GridTMPL.DisplayLayout.CaptionAppearance = Appearance135
        Me.GridTMPL.DisplayLayout.FixedHeaderOffImage = CType(resources.GetObject("GridTMPL.DisplayLayout.FixedHeaderOffImage"), System.Drawing.Image)
        Me.GridTMPL.DisplayLayout.FixedHeaderOnImage = CType(resources.GetObject("GridTMPL.DisplayLayout.FixedHeaderOnImage"), System.Drawing.Image)
        Me.GridTMPL.DisplayLayout.FixedRowOffImage = CType(resources.GetObject("GridTMPL.DisplayLayout.FixedRowOffImage"), System.Drawing.Image)
        Me.GridTMPL.DisplayLayout.FixedRowOnImage = CType(resources.GetObject("GridTMPL.DisplayLayout.FixedRowOnImage"), System.Drawing.Image)
        Appearance136.FontData.BoldAsString = "True"
        Appearance136.FontData.Name = "Trebuchet MS"
        Appearance136.FontData.SizeInPoints = 10.0!
        Appearance136.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(177, Byte), Integer))
        Appearance136.ImageBackground = CType(resources.GetObject("Appearance5.ImageBackground"), System.Drawing.Image)
        Appearance136.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(0, 2, 0, 3)
        Appearance136.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.GridTMPL.DisplayLayout.GroupByBox.Appearance = Appearance136
        Me.GridTMPL.DisplayLayout.GroupByBox.ButtonBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GridTMPL.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.GridTMPL.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.GridTMPL.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.GridTMPL.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance137.BackColor = System.Drawing.Color.Transparent
        Me.GridTMPL.DisplayLayout.Override.CardAreaAppearance = Appearance137
        Appearance138.BorderColor = System.Drawing.Color.Transparent
        Appearance138.FontData.Name = "Verdana"
        Me.GridTMPL.DisplayLayout.Override.CellAppearance = Appearance138
        Appearance139.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer))
        Appearance139.ImageBackground = CType(resources.GetObject("Appearance8.ImageBackground"), System.Drawing.Image)
        Appearance139.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(6, 3, 6, 3)
        Appearance139.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.GridTMPL.DisplayLayout.Override.CellButtonAppearance = Appearance139
        Appearance140.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridTMPL.DisplayLayout.Override.FilterCellAppearance = Appearance140
        Appearance141.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer))
        Appearance141.ImageBackground = CType(resources.GetObject("Appearance10.ImageBackground"), System.Drawing.Image)
        Appearance141.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(6, 3, 6, 3)
        Me.GridTMPL.DisplayLayout.Override.FilterClearButtonAppearance = Appearance141
        Appearance146.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Appearance146.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.GridTMPL.DisplayLayout.Override.FilterRowPromptAppearance = Appearance146
        Appearance147.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance147.FontData.BoldAsString = "True"
        Appearance147.FontData.Name = "Trebuchet MS"
        Appearance147.FontData.SizeInPoints = 10.0!
        Appearance147.ForeColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        Appearance147.ImageBackground = CType(resources.GetObject("Appearance12.ImageBackground"), System.Drawing.Image)
        Appearance147.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Tiled
        Appearance147.TextHAlignAsString = "Left"
        Appearance147.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridTMPL.DisplayLayout.Override.HeaderAppearance = Appearance147
        Me.GridTMPL.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance148.BackColor = System.Drawing.Color.AliceBlue
        Me.GridTMPL.DisplayLayout.Override.HotTrackRowAppearance = Appearance148
        Appearance150.BorderColor = System.Drawing.Color.Transparent
        Me.GridTMPL.DisplayLayout.Override.RowAppearance = Appearance150
        Appearance151.BackColor = System.Drawing.Color.White
        Me.GridTMPL.DisplayLayout.Override.RowSelectorAppearance = Appearance151
        Appearance54.BorderColor = System.Drawing.Color.Transparent
        Appearance54.ForeColor = System.Drawing.Color.Black
        Me.GridTMPL.DisplayLayout.Override.SelectedCellAppearance = Appearance54
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer))
        Appearance9.ImageBackground = CType(resources.GetObject("Appearance17.ImageBackground"), System.Drawing.Image)
        Appearance9.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(1, 1, 1, 4)
        Appearance9.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.GridTMPL.DisplayLayout.Override.SelectedRowAppearance = Appearance9
        Appearance37.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(2, 4, 2, 4)
        Appearance37.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        ScrollBarLook12.Appearance = Appearance37
        Appearance39.ImageBackground = CType(resources.GetObject("Appearance19.ImageBackground"), System.Drawing.Image)
        Appearance39.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(3, 2, 3, 2)
        ScrollBarLook12.AppearanceHorizontal = Appearance39
        Appearance40.ImageBackground = CType(resources.GetObject("Appearance20.ImageBackground"), System.Drawing.Image)
        Appearance40.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(2, 3, 2, 3)
        Appearance40.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        ScrollBarLook12.AppearanceVertical = Appearance40
        Appearance38.ImageBackground = CType(resources.GetObject("Appearance21.ImageBackground"), System.Drawing.Image)
        Appearance38.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(0, 2, 0, 1)
        ScrollBarLook12.TrackAppearanceHorizontal = Appearance38
        Appearance41.ImageBackground = CType(resources.GetObject("Appearance22.ImageBackground"), System.Drawing.Image)
        Appearance41.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(2, 0, 1, 0)
        Appearance41.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        ScrollBarLook12.TrackAppearanceVertical = Appearance41
        Me.GridTMPL.DisplayLayout.ScrollBarLook = ScrollBarLook12
        Me.GridTMPL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTMPL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridTMPL.Location = New System.Drawing.Point(0, 0)
        Me.GridTMPL.Name = "GridTMPL"
        Me.GridTMPL.Size = New System.Drawing.Size(418, 173)
        Me.GridTMPL.TabIndex = 1
        Me.GridTMPL.UseAppStyling = False
        Me.GridTMPL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.cmdPrintSelectTmplD)
        Me.Panel3.Controls.Add(Me.cmdPrintSelectTmplM)
        Me.Panel3.Controls.Add(Me.UltraCheckTMPL)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 173)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10, 10, 10, 3)
        Me.Panel3.Size = New System.Drawing.Size(418, 70)
        Me.Panel3.TabIndex = 0
        '
        'cmdPrintSelectTmplD
        '
        Me.cmdPrintSelectTmplD.AcceptsFocus = False
        Me.cmdPrintSelectTmplD.Location = New System.Drawing.Point(208, 40)
        Me.cmdPrintSelectTmplD.Name = "cmdPrintSelectTmplD"
        Me.cmdPrintSelectTmplD.Size = New System.Drawing.Size(95, 23)
        Me.cmdPrintSelectTmplD.TabIndex = 2
        Me.cmdPrintSelectTmplD.TabStop = False
        Me.cmdPrintSelectTmplD.Text = "Tag"
        UltraToolTipInfo1.ToolTipText = "Tagesjournal"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdPrintSelectTmplD, UltraToolTipInfo1)
        Me.cmdPrintSelectTmplD.WrapText = False
        '
        'cmdPrintSelectTmplM
        '
        Me.cmdPrintSelectTmplM.AcceptsFocus = False
        Me.cmdPrintSelectTmplM.Location = New System.Drawing.Point(309, 40)
        Me.cmdPrintSelectTmplM.Name = "cmdPrintSelectTmplM"
        Me.cmdPrintSelectTmplM.Size = New System.Drawing.Size(105, 23)
        Me.cmdPrintSelectTmplM.TabIndex = 1
        Me.cmdPrintSelectTmplM.TabStop = False
        Me.cmdPrintSelectTmplM.Text = "Monat"
        UltraToolTipInfo2.ToolTipText = "Monatsjournal"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdPrintSelectTmplM, UltraToolTipInfo2)
        Me.cmdPrintSelectTmplM.WrapText = False
        '
        'UltraCheckTMPL
        '
        Appearance60.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraCheckTMPL.Appearance = Appearance60
        Me.UltraCheckTMPL.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckTMPL.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckTMPL.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraCheckTMPL.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.UltraCheckTMPL.Location = New System.Drawing.Point(10, 10)
        Me.UltraCheckTMPL.Name = "UltraCheckTMPL"
        Me.UltraCheckTMPL.Size = New System.Drawing.Size(398, 20)
        Me.UltraCheckTMPL.TabIndex = 0
        Me.UltraCheckTMPL.TabStop = False
        Me.UltraCheckTMPL.Text = "immer diese Vorlage verwenden"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(418, 243)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(418, 243)
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(418, 243)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.LabelActivation)
        Me.UltraTabPageControl8.Controls.Add(Me.LabelVersionNR)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel31)
        Me.UltraTabPageControl8.Controls.Add(Me.appActivation)
        Me.UltraTabPageControl8.Controls.Add(Me.LabelVersion)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraFormattedLinkLabel2)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Padding = New System.Windows.Forms.Padding(10)
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(291, 293)
        '
        'LabelActivation
        '
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Appearance43.ForeColor = System.Drawing.Color.Black
        Appearance43.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance43.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Appearance43.TextHAlignAsString = "Center"
        Appearance43.TextVAlignAsString = "Middle"
        Me.LabelActivation.Appearance = Appearance43
        Me.LabelActivation.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelActivation.Location = New System.Drawing.Point(10, 110)
        Me.LabelActivation.Name = "LabelActivation"
        Me.LabelActivation.Padding = New System.Drawing.Size(25, 0)
        Me.LabelActivation.Size = New System.Drawing.Size(271, 45)
        Me.LabelActivation.TabIndex = 1
        Me.LabelActivation.Text = "Das Programm ist nicht aktiviert"
        Me.LabelActivation.UseAppStyling = False
        Me.LabelActivation.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelVersionNR
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.ForeColor = System.Drawing.Color.DimGray
        Appearance44.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance44.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Appearance44.TextHAlignAsString = "Center"
        Appearance44.TextVAlignAsString = "Middle"
        Me.LabelVersionNR.Appearance = Appearance44
        Me.LabelVersionNR.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelVersionNR.Location = New System.Drawing.Point(10, 83)
        Me.LabelVersionNR.Name = "LabelVersionNR"
        Me.LabelVersionNR.Padding = New System.Drawing.Size(25, 0)
        Me.LabelVersionNR.Size = New System.Drawing.Size(271, 27)
        Me.LabelVersionNR.TabIndex = 17
        Me.LabelVersionNR.Text = "N"
        Me.LabelVersionNR.UseAppStyling = False
        Me.LabelVersionNR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel31
        '
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Appearance45.FontData.SizeInPoints = 7.5!
        Appearance45.ForeColor = System.Drawing.Color.DimGray
        Appearance45.Image = CType(resources.GetObject("Appearance75.Image"), Object)
        Appearance45.TextHAlignAsString = "Center"
        Appearance45.TextVAlignAsString = "Middle"
        Me.UltraLabel31.Appearance = Appearance45
        Me.UltraLabel31.AutoSize = True
        Me.UltraLabel31.ImageSize = New System.Drawing.Size(12, 12)
        Me.UltraLabel31.Location = New System.Drawing.Point(104, 247)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(78, 13)
        Me.UltraLabel31.TabIndex = 15
        Me.UltraLabel31.Text = "Max Mustermann"
        Me.UltraLabel31.UseAppStyling = False
        Me.UltraLabel31.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'appActivation
        '
        Appearance46.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance46.ForeColor = System.Drawing.Color.Black
        Appearance46.Image = CType(resources.GetObject("Appearance76.Image"), Object)
        Appearance46.TextHAlignAsString = "Center"
        Me.appActivation.Appearance = Appearance46
        Me.appActivation.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Appearance52.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appActivation.HotTrackAppearance = Appearance52
        Me.appActivation.ImageList = Me.ImageList1
        Me.appActivation.Location = New System.Drawing.Point(62, 164)
        Me.appActivation.Name = "appActivation"
        Appearance42.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appActivation.PressedAppearance = Appearance42
        Me.appActivation.Size = New System.Drawing.Size(157, 25)
        Me.appActivation.TabIndex = 14
        Me.appActivation.Text = "Programmaktivierung"
        Me.appActivation.UseAppStyling = False
        Me.appActivation.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "lock.png")
        Me.ImageList1.Images.SetKeyName(1, "folder.png")
        Me.ImageList1.Images.SetKeyName(2, "Ok 2.png")
        Me.ImageList1.Images.SetKeyName(3, "cancel.png")
        Me.ImageList1.Images.SetKeyName(4, "Print.png")
        Me.ImageList1.Images.SetKeyName(5, "Document Calculus.png")
        Me.ImageList1.Images.SetKeyName(6, "SmallGrayLeft.png")
        Me.ImageList1.Images.SetKeyName(7, "SmallGrayRight.png")
        Me.ImageList1.Images.SetKeyName(8, "SmallWhiteLeft.png")
        Me.ImageList1.Images.SetKeyName(9, "SmallWhiteRight.png")
        '
        'LabelVersion
        '
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Appearance47.FontData.SizeInPoints = 12.0!
        Appearance47.ForeColor = System.Drawing.Color.DimGray
        Appearance47.Image = CType(resources.GetObject("Appearance79.Image"), Object)
        Appearance47.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance47.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance47.TextHAlignAsString = "Center"
        Appearance47.TextVAlignAsString = "Bottom"
        Me.LabelVersion.Appearance = Appearance47
        Me.LabelVersion.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelVersion.ImageSize = New System.Drawing.Size(32, 32)
        Me.LabelVersion.Location = New System.Drawing.Point(10, 10)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Padding = New System.Drawing.Size(0, 5)
        Me.LabelVersion.Size = New System.Drawing.Size(271, 73)
        Me.LabelVersion.TabIndex = 0
        Me.LabelVersion.Text = "Version"
        Me.LabelVersion.UseAppStyling = False
        Me.LabelVersion.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFormattedLinkLabel2
        '
        Appearance48.ForeColor = System.Drawing.Color.Gray
        Me.UltraFormattedLinkLabel2.ActiveLinkAppearance = Appearance48
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Appearance50.FontData.SizeInPoints = 7.5!
        Appearance50.TextHAlignAsString = "Center"
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel2.Appearance = Appearance50
        Me.UltraFormattedLinkLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance49.ForeColor = System.Drawing.Color.DimGray
        Me.UltraFormattedLinkLabel2.LinkAppearance = Appearance49
        Me.UltraFormattedLinkLabel2.Location = New System.Drawing.Point(10, 264)
        Me.UltraFormattedLinkLabel2.Name = "UltraFormattedLinkLabel2"
        Me.UltraFormattedLinkLabel2.Size = New System.Drawing.Size(271, 19)
        Me.UltraFormattedLinkLabel2.TabIndex = 16
        Me.UltraFormattedLinkLabel2.TabStop = True
        Me.UltraFormattedLinkLabel2.TreatValueAs = Infragistics.Win.FormattedLinkLabel.TreatValueAs.Text
        Me.UltraFormattedLinkLabel2.UseAppStyling = False
        Me.UltraFormattedLinkLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraFormattedLinkLabel2.Value = "www.kassenbuch-software.example"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.UltraGridCBX)
        Me.UltraTabPageControl9.Controls.Add(Me.Panel12)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel34)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Padding = New System.Windows.Forms.Padding(10)
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(291, 293)
        '
        'UltraGridCBX
        '
        Appearance62.BackColor = System.Drawing.Color.White
        Appearance62.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.UltraGridCBX.DisplayLayout.AddNewBox.Appearance = Appearance62
        Me.UltraGridCBX.DisplayLayout.AddNewBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer))
        Appearance51.ImageBackground = CType(resources.GetObject("Appearance84.ImageBackground"), System.Drawing.Image)
        Appearance51.ImageBackgroundAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance51.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(6, 3, 6, 3)
        Appearance51.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.UltraGridCBX.DisplayLayout.AddNewBox.ButtonAppearance = Appearance51
        Me.UltraGridCBX.DisplayLayout.AddNewBox.ButtonConnectorColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.UltraGridCBX.DisplayLayout.AddNewBox.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance63.BackColor = System.Drawing.Color.White
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.UltraGridCBX.DisplayLayout.Appearance = Appearance63
        Me.UltraGridCBX.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance59.BackColor = System.Drawing.Color.White
        Appearance59.FontData.SizeInPoints = 10.0!
        Appearance59.ForeColor = System.Drawing.Color.DimGray
        Me.UltraGridCBX.DisplayLayout.CaptionAppearance = Appearance59
        Me.UltraGridCBX.DisplayLayout.FixedHeaderOffImage = CType(resources.GetObject("UltraGridCBX.DisplayLayout.FixedHeaderOffImage"), System.Drawing.Image)
        Me.UltraGridCBX.DisplayLayout.FixedHeaderOnImage = CType(resources.GetObject("UltraGridCBX.DisplayLayout.FixedHeaderOnImage"), System.Drawing.Image)
        Me.UltraGridCBX.DisplayLayout.FixedRowOffImage = CType(resources.GetObject("UltraGridCBX.DisplayLayout.FixedRowOffImage"), System.Drawing.Image)
        Me.UltraGridCBX.DisplayLayout.FixedRowOnImage = CType(resources.GetObject("UltraGridCBX.DisplayLayout.FixedRowOnImage"), System.Drawing.Image)
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.FontData.Name = "Trebuchet MS"
        Appearance55.FontData.SizeInPoints = 10.0!
        Appearance55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(177, Byte), Integer))
        Appearance55.ImageBackground = CType(resources.GetObject("Appearance87.ImageBackground"), System.Drawing.Image)
        Appearance55.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(0, 2, 0, 3)
        Appearance55.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.UltraGridCBX.DisplayLayout.GroupByBox.Appearance = Appearance55
        Me.UltraGridCBX.DisplayLayout.GroupByBox.ButtonBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridCBX.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridCBX.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridCBX.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridCBX.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance56.BackColor = System.Drawing.Color.Transparent
        Me.UltraGridCBX.DisplayLayout.Override.CardAreaAppearance = Appearance56
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
