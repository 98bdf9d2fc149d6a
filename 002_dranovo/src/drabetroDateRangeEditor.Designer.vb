Partial Class drabetroDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(drabetroDateRangeEditor))
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab21 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab22 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("RNG")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("year", "RNG")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("month", "RNG")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("quarter", "RNG")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("range", "RNG")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("year", "RNG")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("month", "RNG")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("quarter", "RNG")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("range", "RNG")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popRangeType")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pyear")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pquarter")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pmonth")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prange")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pyear")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pquarter")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pmonth")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prange")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim OptionSet2 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("opt1")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim StateButtonTool9 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Monate", "opt1")
        Dim StateButtonTool10 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Quartale", "opt1")
        Dim StateButtonTool11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Years", "opt1")
        Dim StateButtonTool12 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Monate", "opt1")
        Dim StateButtonTool13 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Quartale", "opt1")
        Dim StateButtonTool14 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Years", "opt1")
        Me.UltraTabPageMonth = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.m1 = New Infragistics.Win.Misc.UltraButton()
        Me.m2 = New Infragistics.Win.Misc.UltraButton()
        Me.m3 = New Infragistics.Win.Misc.UltraButton()
        Me.m4 = New Infragistics.Win.Misc.UltraButton()
        Me.m5 = New Infragistics.Win.Misc.UltraButton()
        Me.m6 = New Infragistics.Win.Misc.UltraButton()
        Me.m7 = New Infragistics.Win.Misc.UltraButton()
        Me.m8 = New Infragistics.Win.Misc.UltraButton()
        Me.m9 = New Infragistics.Win.Misc.UltraButton()
        Me.m10 = New Infragistics.Win.Misc.UltraButton()
        Me.m11 = New Infragistics.Win.Misc.UltraButton()
        Me.m12 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdMenuPrev = New Infragistics.Win.Misc.UltraButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cmdMenuNext = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageQuarter = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Q1 = New Infragistics.Win.Misc.UltraButton()
        Me.Q2 = New Infragistics.Win.Misc.UltraButton()
        Me.Q3 = New Infragistics.Win.Misc.UltraButton()
        Me.Q4 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageFreeRange = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraDateTimeBis = New drabetroDateEditor()
        Me.UltraDateTimeVon = New drabetroDateEditor()
        Me.cmdFreeOK = New Infragistics.Win.Misc.UltraButton()
        Me.LabelFreeRange = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdYearSelect = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PanelYear = New Infragistics.Win.Misc.UltraGroupBox()
        Me.mYNext = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.mYPrev = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.cmdYearOK = New Infragistics.Win.Misc.UltraButton()
        Me.mYear = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.statisticYear = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.statisticRange = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cmdStatisticOK = New Infragistics.Win.Misc.UltraButton()
        Me.statisticNext = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.statisticPrev = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ImageListDropDown = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageNavLeft32 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageNavRight32 = New System.Windows.Forms.ImageList(Me.components)
        Me.Image16 = New System.Windows.Forms.ImageList(Me.components)
        Me.EditorTimer = New System.Windows.Forms.Timer(Me.components)
        Me.mRangeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.mYearTimer = New System.Windows.Forms.Timer(Me.components)
        Me.UltraPanelSelector = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.PanelMenu = New Infragistics.Win.Misc.UltraGroupBox()
        Me.DropDownRangeType = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._ClientArea_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraPanelRange = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmdRangeNow = New Infragistics.Win.Misc.UltraButton()
        Me.rangeDown = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.r0 = New Infragistics.Win.Misc.UltraLabel()
        Me.r1 = New Infragistics.Win.Misc.UltraLabel()
        Me.r2 = New Infragistics.Win.Misc.UltraLabel()
        Me.r3 = New Infragistics.Win.Misc.UltraLabel()
        Me.r4 = New Infragistics.Win.Misc.UltraLabel()
        Me.r5 = New Infragistics.Win.Misc.UltraLabel()
        Me.r6 = New Infragistics.Win.Misc.UltraLabel()
        Me.rangeUp = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanelWheel = New Infragistics.Win.Misc.UltraPanel()
        Me.cmdWheelExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdWheelOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdWheel = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraPopupControlWheel = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraPopupControlSelector = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.PanelSelectorContainer = New System.Windows.Forms.Panel()
        Me.UltraPopupControlRange = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraFlowLayoutManager2 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DateRangeCaption = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dropDownSelector = New Infragistics.Win.Misc.UltraButton()
        Me.nextRange = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.prevRange = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraFlowLayoutManager3 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraPanelStatistic = New Infragistics.Win.Misc.UltraPanel()
        Me.ClientArea_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabStatisticSelector = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me._ClientArea_Toolbars_Dock_Area_1_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._ClientArea_Toolbars_Dock_Area_1_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_1_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraPopupControlStatistic = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.statisticTimer = New System.Windows.Forms.Timer(Me.components)
        Me.UltraTabPageMonth.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.UltraTabPageQuarter.SuspendLayout()
        Me.UltraTabPageFreeRange.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.PanelYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelYear.SuspendLayout()
        CType(Me.mYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.statisticYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.statisticRange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanelSelector.ClientArea.SuspendLayout()
        Me.UltraPanelSelector.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.PanelMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMenu.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanelRange.ClientArea.SuspendLayout()
        Me.UltraPanelRange.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.UltraPanelWheel.ClientArea.SuspendLayout()
        Me.UltraPanelWheel.SuspendLayout()
        CType(Me.cmdWheel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSelectorContainer.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFlowLayoutManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraFlowLayoutManager3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanelStatistic.ClientArea.SuspendLayout()
        Me.UltraPanelStatistic.SuspendLayout()
        Me.ClientArea_Fill_Panel.ClientArea.SuspendLayout()
        Me.ClientArea_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabStatisticSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabStatisticSelector.SuspendLayout()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageMonth
        '
        Me.UltraTabPageMonth.Controls.Add(Me.m1)
        Me.UltraTabPageMonth.Controls.Add(Me.m2)
        Me.UltraTabPageMonth.Controls.Add(Me.m3)
        Me.UltraTabPageMonth.Controls.Add(Me.m4)
        Me.UltraTabPageMonth.Controls.Add(Me.m5)
        Me.UltraTabPageMonth.Controls.Add(Me.m6)
        Me.UltraTabPageMonth.Controls.Add(Me.m7)
        Me.UltraTabPageMonth.Controls.Add(Me.m8)
        Me.UltraTabPageMonth.Controls.Add(Me.m9)
        Me.UltraTabPageMonth.Controls.Add(Me.m10)
        Me.UltraTabPageMonth.Controls.Add(Me.m11)
        Me.UltraTabPageMonth.Controls.Add(Me.m12)
        Me.UltraTabPageMonth.Controls.Add(Me.Panel3)
        Me.UltraTabPageMonth.Controls.Add(Me.Panel5)
        Me.UltraTabPageMonth.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageMonth.Name = "UltraTabPageMonth"
        Me.UltraTabPageMonth.Size = New System.Drawing.Size(353, 112)
        '
        'm1
        '
        Appearance93.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance93.ForeColor = System.Drawing.Color.DimGray
        Me.m1.Appearance = Appearance93
        Me.m1.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m1.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m1.HotTrackAppearance = Appearance5
        Me.m1.Location = New System.Drawing.Point(61, 3)
        Me.m1.Name = "m1"
        Appearance40.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m1.PressedAppearance = Appearance40
        Me.m1.Size = New System.Drawing.Size(75, 21)
        Me.m1.TabIndex = 0
        Me.m1.Tag = "1"
        Me.m1.Text = "Jan"
        Me.m1.UseAppStyling = False
        Me.m1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm2
        '
        Appearance41.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance41.ForeColor = System.Drawing.Color.DimGray
        Me.m2.Appearance = Appearance41
        Me.m2.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m2.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance42.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m2.HotTrackAppearance = Appearance42
        Me.m2.Location = New System.Drawing.Point(139, 3)
        Me.m2.Name = "m2"
        Appearance44.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m2.PressedAppearance = Appearance44
        Me.m2.Size = New System.Drawing.Size(75, 21)
        Me.m2.TabIndex = 1
        Me.m2.Tag = "2"
        Me.m2.Text = "Feb"
        Me.m2.UseAppStyling = False
        Me.m2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm3
        '
        Appearance45.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance45.ForeColor = System.Drawing.Color.DimGray
        Me.m3.Appearance = Appearance45
        Me.m3.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m3.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance46.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m3.HotTrackAppearance = Appearance46
        Me.m3.Location = New System.Drawing.Point(217, 3)
        Me.m3.Name = "m3"
        Appearance47.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m3.PressedAppearance = Appearance47
        Me.m3.Size = New System.Drawing.Size(75, 21)
        Me.m3.TabIndex = 2
        Me.m3.Tag = "3"
        Me.m3.Text = "Mrz"
        Me.m3.UseAppStyling = False
        Me.m3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm4
        '
        Appearance48.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance48.ForeColor = System.Drawing.Color.DimGray
        Me.m4.Appearance = Appearance48
        Me.m4.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m4.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance49.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m4.HotTrackAppearance = Appearance49
        Me.m4.Location = New System.Drawing.Point(61, 27)
        Me.m4.Name = "m4"
        Appearance50.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m4.PressedAppearance = Appearance50
        Me.m4.Size = New System.Drawing.Size(75, 21)
        Me.m4.TabIndex = 3
        Me.m4.Tag = "4"
        Me.m4.Text = "Apr"
        Me.m4.UseAppStyling = False
        Me.m4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm5
        '
        Appearance51.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance51.ForeColor = System.Drawing.Color.DimGray
        Me.m5.Appearance = Appearance51
        Me.m5.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m5.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance52.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m5.HotTrackAppearance = Appearance52
        Me.m5.Location = New System.Drawing.Point(139, 27)
        Me.m5.Name = "m5"
        Appearance53.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m5.PressedAppearance = Appearance53
        Me.m5.Size = New System.Drawing.Size(75, 21)
        Me.m5.TabIndex = 4
        Me.m5.Tag = "5"
        Me.m5.Text = "Mai"
        Me.m5.UseAppStyling = False
        Me.m5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm6
        '
        Appearance54.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance54.ForeColor = System.Drawing.Color.DimGray
        Me.m6.Appearance = Appearance54
        Me.m6.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m6.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance55.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m6.HotTrackAppearance = Appearance55
        Me.m6.Location = New System.Drawing.Point(217, 27)
        Me.m6.Name = "m6"
        Appearance56.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m6.PressedAppearance = Appearance56
        Me.m6.Size = New System.Drawing.Size(75, 21)
        Me.m6.TabIndex = 5
        Me.m6.Tag = "6"
        Me.m6.Text = "Jun"
        Me.m6.UseAppStyling = False
        Me.m6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm7
        '
        Appearance62.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance62.ForeColor = System.Drawing.Color.DimGray
        Me.m7.Appearance = Appearance62
        Me.m7.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m7.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance58.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m7.HotTrackAppearance = Appearance58
        Me.m7.Location = New System.Drawing.Point(61, 51)
        Me.m7.Name = "m7"
        Appearance57.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m7.PressedAppearance = Appearance57
        Me.m7.Size = New System.Drawing.Size(75, 21)
        Me.m7.TabIndex = 6
        Me.m7.Tag = "7"
        Me.m7.Text = "Jul"
        Me.m7.UseAppStyling = False
        Me.m7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm8
        '
        Appearance59.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance59.ForeColor = System.Drawing.Color.DimGray
        Me.m8.Appearance = Appearance59
        Me.m8.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m8.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance60.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m8.HotTrackAppearance = Appearance60
        Me.m8.Location = New System.Drawing.Point(139, 51)
        Me.m8.Name = "m8"
        Appearance61.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m8.PressedAppearance = Appearance61
        Me.m8.Size = New System.Drawing.Size(75, 21)
        Me.m8.TabIndex = 7
        Me.m8.Tag = "8"
        Me.m8.Text = "Aug"
        Me.m8.UseAppStyling = False
        Me.m8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm9
        '
        Appearance63.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance63.ForeColor = System.Drawing.Color.DimGray
        Me.m9.Appearance = Appearance63
        Me.m9.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m9.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance64.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m9.HotTrackAppearance = Appearance64
        Me.m9.Location = New System.Drawing.Point(217, 51)
        Me.m9.Name = "m9"
        Appearance65.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m9.PressedAppearance = Appearance65
        Me.m9.Size = New System.Drawing.Size(75, 21)
        Me.m9.TabIndex = 8
        Me.m9.Tag = "9"
        Me.m9.Text = "Sep"
        Me.m9.UseAppStyling = False
        Me.m9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm10
        '
        Appearance43.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance43.ForeColor = System.Drawing.Color.DimGray
        Me.m10.Appearance = Appearance43
        Me.m10.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m10.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance66.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m10.HotTrackAppearance = Appearance66
        Me.m10.Location = New System.Drawing.Point(61, 75)
        Me.m10.Name = "m10"
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m10.PressedAppearance = Appearance6
        Me.m10.Size = New System.Drawing.Size(75, 21)
        Me.m10.TabIndex = 9
        Me.m10.Tag = "10"
        Me.m10.Text = "Okt"
        Me.m10.UseAppStyling = False
        Me.m10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm11
        '
        Appearance67.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance67.ForeColor = System.Drawing.Color.DimGray
        Me.m11.Appearance = Appearance67
        Me.m11.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m11.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance68.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m11.HotTrackAppearance = Appearance68
        Me.m11.Location = New System.Drawing.Point(139, 75)
        Me.m11.Name = "m11"
        Appearance69.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m11.PressedAppearance = Appearance69
        Me.m11.Size = New System.Drawing.Size(75, 21)
        Me.m11.TabIndex = 10
        Me.m11.Tag = "11"
        Me.m11.Text = "Nov"
        Me.m11.UseAppStyling = False
        Me.m11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm12
        '
        Appearance70.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance70.ForeColor = System.Drawing.Color.DimGray
        Me.m12.Appearance = Appearance70
        Me.m12.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m12.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance71.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m12.HotTrackAppearance = Appearance71
        Me.m12.Location = New System.Drawing.Point(217, 75)
        Me.m12.Name = "m12"
        Appearance72.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m12.PressedAppearance = Appearance72
        Me.m12.Size = New System.Drawing.Size(75, 21)
        Me.m12.TabIndex = 11
        Me.m12.Tag = "12"
        Me.m12.Text = "Dez"
        Me.m12.UseAppStyling = False
        Me.m12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.cmdMenuPrev)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(33, 112)
        Me.Panel3.TabIndex = 3
        '
        'cmdMenuPrev
        '
        Me.cmdMenuPrev.AcceptsFocus = False
        Appearance73.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance73.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance73.Image = resources.GetObject("Appearance43.Image")
        Appearance73.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance73.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdMenuPrev.Appearance = Appearance73
        Me.cmdMenuPrev.AutoSize = True
        Me.cmdMenuPrev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdMenuPrev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMenuPrev.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance74.Image = resources.GetObject("Appearance6.Image")
        Me.cmdMenuPrev.HotTrackAppearance = Appearance74
        Me.cmdMenuPrev.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdMenuPrev.Location = New System.Drawing.Point(0, 0)
        Me.cmdMenuPrev.Name = "cmdMenuPrev"
        Me.cmdMenuPrev.Size = New System.Drawing.Size(33, 112)
        Me.cmdMenuPrev.TabIndex = 2
        Me.cmdMenuPrev.TabStop = False
        Me.cmdMenuPrev.UseAppStyling = False
        Me.cmdMenuPrev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.cmdMenuNext)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(320, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(33, 112)
        Me.Panel5.TabIndex = 4
        '
        'cmdMenuNext
        '
        Me.cmdMenuNext.AcceptsFocus = False
        Appearance75.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance75.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance75.Image = resources.GetObject("Appearance44.Image")
        Appearance75.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance75.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdMenuNext.Appearance = Appearance75
        Me.cmdMenuNext.AutoSize = True
        Me.cmdMenuNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdMenuNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMenuNext.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance76.Image = resources.GetObject("Appearance12.Image")
        Me.cmdMenuNext.HotTrackAppearance = Appearance76
        Me.cmdMenuNext.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdMenuNext.Location = New System.Drawing.Point(0, 0)
        Me.cmdMenuNext.Name = "cmdMenuNext"
        Me.cmdMenuNext.Size = New System.Drawing.Size(33, 112)
        Me.cmdMenuNext.TabIndex = 0
        Me.cmdMenuNext.TabStop = False
        Me.cmdMenuNext.UseAppStyling = False
        Me.cmdMenuNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageQuarter
        '
        Me.UltraTabPageQuarter.Controls.Add(Me.Q1)
        Me.UltraTabPageQuarter.Controls.Add(Me.Q2)
        Me.UltraTabPageQuarter.Controls.Add(Me.Q3)
        Me.UltraTabPageQuarter.Controls.Add(Me.Q4)
        Me.UltraTabPageQuarter.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageQuarter.Name = "UltraTabPageQuarter"
        Me.UltraTabPageQuarter.Size = New System.Drawing.Size(353, 112)
        '
        'Q1
        '
        Appearance124.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance124.ForeColor = System.Drawing.Color.DimGray
        Me.Q1.Appearance = Appearance124
        Me.Q1.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.Q1.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance125.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.Q1.HotTrackAppearance = Appearance125
        Me.Q1.Location = New System.Drawing.Point(82, 20)
        Me.Q1.Name = "Q1"
        Me.Q1.Padding = New System.Drawing.Size(5, 0)
        Appearance77.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.Q1.PressedAppearance = Appearance77
        Me.Q1.Size = New System.Drawing.Size(90, 28)
        Me.Q1.TabIndex = 1
        Me.Q1.Tag = "1"
        Me.Q1.Text = "1. Quartal"
        Me.Q1.UseAppStyling = False
        Me.Q1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Q2
        '
        Appearance118.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance118.ForeColor = System.Drawing.Color.DimGray
        Me.Q2.Appearance = Appearance118
        Me.Q2.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.Q2.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance84.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.Q2.HotTrackAppearance = Appearance84
        Me.Q2.Location = New System.Drawing.Point(180, 20)
        Me.Q2.Name = "Q2"
        Me.Q2.Padding = New System.Drawing.Size(5, 0)
        Appearance95.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.Q2.PressedAppearance = Appearance95
        Me.Q2.Size = New System.Drawing.Size(90, 28)
        Me.Q2.TabIndex = 2
        Me.Q2.Tag = "4"
        Me.Q2.Text = "2. Quartal"
        Me.Q2.UseAppStyling = False
        Me.Q2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Q3
        '
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance1.ForeColor = System.Drawing.Color.DimGray
        Me.Q3.Appearance = Appearance1
        Me.Q3.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.Q3.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.Q3.HotTrackAppearance = Appearance2
        Me.Q3.Location = New System.Drawing.Point(82, 58)
        Me.Q3.Name = "Q3"
        Me.Q3.Padding = New System.Drawing.Size(5, 0)
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.Q3.PressedAppearance = Appearance3
        Me.Q3.Size = New System.Drawing.Size(90, 28)
        Me.Q3.TabIndex = 3
        Me.Q3.Tag = "7"
        Me.Q3.Text = "3. Quartal"
        Me.Q3.UseAppStyling = False
        Me.Q3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Q4
        '
        Appearance34.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance34.ForeColor = System.Drawing.Color.DimGray
        Me.Q4.Appearance = Appearance34
        Me.Q4.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.Q4.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.Q4.HotTrackAppearance = Appearance10
        Me.Q4.Location = New System.Drawing.Point(180, 58)
        Me.Q4.Name = "Q4"
        Me.Q4.Padding = New System.Drawing.Size(5, 0)
        Appearance11.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.Q4.PressedAppearance = Appearance11
        Me.Q4.Size = New System.Drawing.Size(90, 28)
        Me.Q4.TabIndex = 4
        Me.Q4.Tag = "10"
        Me.Q4.Text = "4. Quartal"
        Me.Q4.UseAppStyling = False
        Me.Q4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageFreeRange
        '
        Me.UltraTabPageFreeRange.Controls.Add(Me.UltraDateTimeBis)
        Me.UltraTabPageFreeRange.Controls.Add(Me.UltraDateTimeVon)
        Me.UltraTabPageFreeRange.Controls.Add(Me.cmdFreeOK)
        Me.UltraTabPageFreeRange.Controls.Add(Me.LabelFreeRange)
        Me.UltraTabPageFreeRange.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageFreeRange.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageFreeRange.Name = "UltraTabPageFreeRange"
        Me.UltraTabPageFreeRange.Size = New System.Drawing.Size(353, 112)
        '
        'UltraDateTimeBis
        '
        Me.UltraDateTimeBis.AutoSize = True
        Me.UltraDateTimeBis.BackColor = System.Drawing.Color.Transparent
        Me.UltraDateTimeBis.Location = New System.Drawing.Point(194, 0)
        Me.UltraDateTimeBis.Name = "UltraDateTimeBis"
        Me.UltraDateTimeBis.Nullable = True
        Me.UltraDateTimeBis.Size = New System.Drawing.Size(113, 24)
        Me.UltraDateTimeBis.TabIndex = 20
        Me.UltraDateTimeBis.Value = New Date(2012, 6, 21, 0, 0, 0, 0)
        '
        'UltraDateTimeVon
        '
        Me.UltraDateTimeVon.AutoSize = True
        Me.UltraDateTimeVon.BackColor = System.Drawing.Color.Transparent
        Me.UltraDateTimeVon.Location = New System.Drawing.Point(51, 0)
        Me.UltraDateTimeVon.Name = "UltraDateTimeVon"
        Me.UltraDateTimeVon.Nullable = True
        Me.UltraDateTimeVon.Size = New System.Drawing.Size(113, 24)
        Me.UltraDateTimeVon.TabIndex = 19
        Me.UltraDateTimeVon.Value = New Date(2012, 6, 21, 0, 0, 0, 0)
        '
        'cmdFreeOK
        '
        Me.cmdFreeOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdFreeOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFreeOK.Location = New System.Drawing.Point(221, 72)
        Me.cmdFreeOK.Name = "cmdFreeOK"
        Me.cmdFreeOK.Padding = New System.Drawing.Size(5, 0)
        Me.cmdFreeOK.Size = New System.Drawing.Size(83, 21)
        Me.cmdFreeOK.TabIndex = 2
        Me.cmdFreeOK.Text = "OK"
        Me.cmdFreeOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelFreeRange
        '
        Appearance130.AlphaLevel = CType(175, Short)
        Appearance130.BackColor = System.Drawing.Color.Transparent
        Appearance130.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance130.BorderColor = System.Drawing.Color.LightGray
        Appearance130.FontData.SizeInPoints = 7.0!
        Appearance130.TextHAlignAsString = "Center"
        Appearance130.TextVAlignAsString = "Top"
        Me.LabelFreeRange.Appearance = Appearance130
        Me.LabelFreeRange.Location = New System.Drawing.Point(47, 30)
        Me.LabelFreeRange.Name = "LabelFreeRange"
        Me.LabelFreeRange.Size = New System.Drawing.Size(257, 20)
        Me.LabelFreeRange.TabIndex = 14
        Me.LabelFreeRange.Text = "von:"
        '
        'UltraLabel2
        '
        Appearance126.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance126
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(174, 4)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(8, 14)
        Me.UltraLabel2.TabIndex = 18
        Me.UltraLabel2.Text = "-"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.cmdYearSelect)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(353, 112)
        '
        'cmdYearSelect
        '
        Appearance127.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance127.FontData.SizeInPoints = 14.0!
        Appearance127.ForeColor = System.Drawing.Color.Gray
        Appearance127.TextVAlignAsString = "Bottom"
        Me.cmdYearSelect.Appearance = Appearance127
        Me.cmdYearSelect.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdYearSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdYearSelect.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance128.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.cmdYearSelect.HotTrackAppearance = Appearance128
        Me.cmdYearSelect.Location = New System.Drawing.Point(0, 12)
        Me.cmdYearSelect.Name = "cmdYearSelect"
        Me.cmdYearSelect.Padding = New System.Drawing.Size(5, 5)
        Appearance129.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.cmdYearSelect.PressedAppearance = Appearance129
        Me.cmdYearSelect.Size = New System.Drawing.Size(353, 47)
        Me.cmdYearSelect.TabIndex = 6
        Me.cmdYearSelect.TabStop = False
        Me.cmdYearSelect.Tag = "4"
        Me.cmdYearSelect.Text = "Jahr"
        Me.cmdYearSelect.UseAppStyling = False
        Me.cmdYearSelect.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance133.BackColor = System.Drawing.Color.Transparent
        Appearance133.ForeColor = System.Drawing.Color.Gray
        Appearance133.TextHAlignAsString = "Center"
        Appearance133.TextVAlignAsString = "Top"
        Me.UltraLabel4.Appearance = Appearance133
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 59)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(0, 2)
        Me.UltraLabel4.Size = New System.Drawing.Size(353, 53)
        Me.UltraLabel4.TabIndex = 5
        Me.UltraLabel4.Text = "01. Januar bis 31. Dezember"
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.PanelYear)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(353, 65)
        '
        'PanelYear
        '
        Appearance139.BackColor = System.Drawing.Color.Transparent
        Me.PanelYear.Appearance = Appearance139
        Me.PanelYear.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
        Appearance97.BorderColor = System.Drawing.Color.LightGray
        Me.PanelYear.ContentAreaAppearance = Appearance97
        Me.PanelYear.Controls.Add(Me.mYNext)
        Me.PanelYear.Controls.Add(Me.mYPrev)
        Me.PanelYear.Controls.Add(Me.cmdYearOK)
        Me.PanelYear.Controls.Add(Me.mYear)
        Me.PanelYear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelYear.Location = New System.Drawing.Point(0, 0)
        Me.PanelYear.Name = "PanelYear"
        Me.PanelYear.Size = New System.Drawing.Size(353, 65)
        Me.PanelYear.TabIndex = 24
        Me.PanelYear.UseAppStyling = False
        '
        'mYNext
        '
        Appearance137.BackColor = System.Drawing.Color.Transparent
        Me.mYNext.Appearance = Appearance137
        Me.mYNext.AutoSize = True
        Me.mYNext.BorderShadowColor = System.Drawing.Color.Empty
        Me.mYNext.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.mYNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mYNext.Image = resources.GetObject("mYNext.Image")
        Me.mYNext.Location = New System.Drawing.Point(146, 25)
        Me.mYNext.Name = "mYNext"
        Me.mYNext.Padding = New System.Drawing.Size(1, 1)
        Me.mYNext.Size = New System.Drawing.Size(18, 18)
        Me.mYNext.TabIndex = 10
        Me.mYNext.UseAppStyling = False
        Me.mYNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'mYPrev
        '
        Appearance134.BackColor = System.Drawing.Color.Transparent
        Me.mYPrev.Appearance = Appearance134
        Me.mYPrev.AutoSize = True
        Me.mYPrev.BorderShadowColor = System.Drawing.Color.Empty
        Me.mYPrev.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.mYPrev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mYPrev.Image = resources.GetObject("mYPrev.Image")
        Me.mYPrev.Location = New System.Drawing.Point(35, 25)
        Me.mYPrev.Name = "mYPrev"
        Me.mYPrev.Padding = New System.Drawing.Size(1, 1)
        Me.mYPrev.Size = New System.Drawing.Size(18, 18)
        Me.mYPrev.TabIndex = 11
        Me.mYPrev.UseAppStyling = False
        Me.mYPrev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdYearOK
        '
        Appearance140.BorderColor = System.Drawing.Color.Silver
        Appearance140.ForeColor = System.Drawing.Color.DimGray
        Me.cmdYearOK.Appearance = Appearance140
        Me.cmdYearOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdYearOK.Location = New System.Drawing.Point(259, 22)
        Me.cmdYearOK.Name = "cmdYearOK"
        Me.cmdYearOK.Size = New System.Drawing.Size(61, 21)
        Me.cmdYearOK.TabIndex = 9
        Me.cmdYearOK.Text = "OK"
        Me.cmdYearOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'mYear
        '
        Appearance141.BackColor = System.Drawing.Color.Transparent
        Appearance141.FontData.BoldAsString = "True"
        Appearance141.FontData.SizeInPoints = 10.0!
        Appearance141.TextHAlignAsString = "Center"
        Appearance141.TextVAlignAsString = "Middle"
        Me.mYear.Appearance = Appearance141
        Me.mYear.BackColor = System.Drawing.Color.Transparent
        Me.mYear.Location = New System.Drawing.Point(59, 22)
        Me.mYear.MaskInput = "nnnn"
        Me.mYear.MaxValue = 9999
        Me.mYear.MinValue = 1
        Me.mYear.Name = "mYear"
        Me.mYear.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mYear.Size = New System.Drawing.Size(81, 24)
        Me.mYear.TabIndex = 0
        Me.mYear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.mYear.Value = 2000
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraPictureBox1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Padding = New System.Windows.Forms.Padding(10, 0, 0, 20)
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(353, 65)
        '
        'UltraLabel1
        '
        Appearance131.BackColor = System.Drawing.Color.Transparent
        Appearance131.FontData.SizeInPoints = 10.5!
        Appearance131.ForeColor = System.Drawing.Color.Gray
        Appearance131.TextHAlignAsString = "Left"
        Appearance131.TextVAlignAsString = "Bottom"
        Me.UltraLabel1.Appearance = Appearance131
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(63, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(0, 2)
        Me.UltraLabel1.Size = New System.Drawing.Size(290, 37)
        Me.UltraLabel1.TabIndex = 6
        Me.UltraLabel1.Text = "Frei definerte Zeitspanne"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPictureBox1
        '
        Appearance132.AlphaLevel = CType(100, Short)
        Appearance132.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.Appearance = Appearance132
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraPictureBox1.Image = resources.GetObject("UltraPictureBox1.Image")
        Me.UltraPictureBox1.Location = New System.Drawing.Point(10, 0)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Padding = New System.Drawing.Size(10, 0)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(53, 45)
        Me.UltraPictureBox1.TabIndex = 0
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.statisticYear)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(316, 73)
        '
        'statisticYear
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.FontData.SizeInPoints = 10.0!
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.statisticYear.Appearance = Appearance13
        Me.statisticYear.BackColor = System.Drawing.Color.Transparent
        Me.statisticYear.Location = New System.Drawing.Point(59, 26)
        Me.statisticYear.MaskInput = "nnnn"
        Me.statisticYear.MaxValue = 9999
        Me.statisticYear.MinValue = 1
        Me.statisticYear.Name = "statisticYear"
        Me.statisticYear.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.statisticYear.Size = New System.Drawing.Size(130, 24)
        Me.statisticYear.TabIndex = 1
        Me.statisticYear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.statisticYear.Value = 2000
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.statisticRange)
        Me.UltraTabPageControl4.Controls.Add(Me.cmdStatisticOK)
        Me.UltraTabPageControl4.Controls.Add(Me.statisticNext)
        Me.UltraTabPageControl4.Controls.Add(Me.statisticPrev)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(316, 73)
        '
        'statisticRange
        '
        Appearance18.FontData.SizeInPoints = 10.0!
        Appearance18.TextHAlignAsString = "Center"
        Appearance18.TextVAlignAsString = "Middle"
        Me.statisticRange.Appearance = Appearance18
        Me.statisticRange.AutoSize = False
        Me.statisticRange.Location = New System.Drawing.Point(62, 27)
        Me.statisticRange.Name = "statisticRange"
        Me.statisticRange.Size = New System.Drawing.Size(120, 25)
        Me.statisticRange.TabIndex = 0
        Me.statisticRange.Text = "1999 - 2012"
        Me.statisticRange.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.statisticRange.WordWrap = False
        '
        'cmdStatisticOK
        '
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.ForeColor = System.Drawing.Color.DimGray
        Me.cmdStatisticOK.Appearance = Appearance22
        Me.cmdStatisticOK.Location = New System.Drawing.Point(247, 27)
        Me.cmdStatisticOK.Name = "cmdStatisticOK"
        Me.cmdStatisticOK.Size = New System.Drawing.Size(41, 21)
        Me.cmdStatisticOK.TabIndex = 12
        Me.cmdStatisticOK.Text = "OK"
        Me.cmdStatisticOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'statisticNext
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Me.statisticNext.Appearance = Appearance26
        Me.statisticNext.AutoSize = True
        Me.statisticNext.BorderShadowColor = System.Drawing.Color.Empty
        Me.statisticNext.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.statisticNext.Image = resources.GetObject("statisticNext.Image")
        Me.statisticNext.Location = New System.Drawing.Point(188, 30)
        Me.statisticNext.Name = "statisticNext"
        Me.statisticNext.Padding = New System.Drawing.Size(1, 1)
        Me.statisticNext.Size = New System.Drawing.Size(18, 18)
        Me.statisticNext.TabIndex = 13
        Me.statisticNext.UseAppStyling = False
        Me.statisticNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'statisticPrev
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Me.statisticPrev.Appearance = Appearance27
        Me.statisticPrev.AutoSize = True
        Me.statisticPrev.BorderShadowColor = System.Drawing.Color.Empty
        Me.statisticPrev.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.statisticPrev.Image = resources.GetObject("statisticPrev.Image")
        Me.statisticPrev.Location = New System.Drawing.Point(25, 30)
        Me.statisticPrev.Name = "statisticPrev"
        Me.statisticPrev.Padding = New System.Drawing.Size(1, 1)
        Me.statisticPrev.Size = New System.Drawing.Size(18, 18)
        Me.statisticPrev.TabIndex = 14
        Me.statisticPrev.UseAppStyling = False
        Me.statisticPrev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.AutoPopDelay = 15000
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = CType(3, Infragistics.Win.ToolTipDisplayStyle)
        Me.UltraToolTipManager1.InitialDelay = 1000
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'ImageListDropDown
        '
        Me.ImageListDropDown.ImageStream = CType(resources.GetObject("ImageListDropDown.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListDropDown.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListDropDown.Images.SetKeyName(0, "adobe_down_white_small.png")
        '
        'ImageNavLeft32
        '
        Me.ImageNavLeft32.ImageStream = CType(resources.GetObject("ImageNavLeft32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageNavLeft32.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageNavLeft32.Images.SetKeyName(0, "Arrow Left.png")
        Me.ImageNavLeft32.Images.SetKeyName(1, "Arrow Left Prof Black.png")
        Me.ImageNavLeft32.Images.SetKeyName(2, "Arrow Left Prof DarkBlue.png")
        Me.ImageNavLeft32.Images.SetKeyName(3, "Arrow Left Prof DarkGreen.png")
        Me.ImageNavLeft32.Images.SetKeyName(4, "Arrow Left Prof Green.png")
        Me.ImageNavLeft32.Images.SetKeyName(5, "Glossy1LeftGreen.png")
        Me.ImageNavLeft32.Images.SetKeyName(6, "MixerPrev.png")
        Me.ImageNavLeft32.Images.SetKeyName(7, "MooreLeft.png")
        Me.ImageNavLeft32.Images.SetKeyName(8, "nav arrow left glossy black.png")
        Me.ImageNavLeft32.Images.SetKeyName(9, "nav GlossyLeftBlue.png")
        Me.ImageNavLeft32.Images.SetKeyName(10, "nav go left milky blue.png")
        Me.ImageNavLeft32.Images.SetKeyName(11, "nav left milky blue.png")
        Me.ImageNavLeft32.Images.SetKeyName(12, "nav left version1 black.png")
        Me.ImageNavLeft32.Images.SetKeyName(13, "prev.png")
        Me.ImageNavLeft32.Images.SetKeyName(14, "VistaLeft.png")
        Me.ImageNavLeft32.Images.SetKeyName(15, "OxygenBlueLeft.png")
        Me.ImageNavLeft32.Images.SetKeyName(16, "OxygenGreenLeft.png")
        Me.ImageNavLeft32.Images.SetKeyName(17, "OxygenLeft.png")
        Me.ImageNavLeft32.Images.SetKeyName(18, "PT Black.png")
        Me.ImageNavLeft32.Images.SetKeyName(19, "PT Grey.png")
        '
        'ImageNavRight32
        '
        Me.ImageNavRight32.ImageStream = CType(resources.GetObject("ImageNavRight32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageNavRight32.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageNavRight32.Images.SetKeyName(0, "Arrow Right.png")
        Me.ImageNavRight32.Images.SetKeyName(1, "Arrow Right Prof Black.png")
        Me.ImageNavRight32.Images.SetKeyName(2, "Arrow Right Prof DarkBlue.png")
        Me.ImageNavRight32.Images.SetKeyName(3, "Arrow Right Prof DarkGreen.png")
        Me.ImageNavRight32.Images.SetKeyName(4, "Arrow Right Prof Green.png")
        Me.ImageNavRight32.Images.SetKeyName(5, "Glossy1RightGreen.png")
        Me.ImageNavRight32.Images.SetKeyName(6, "MixerNext.png")
        Me.ImageNavRight32.Images.SetKeyName(7, "MooreRight.png")
        Me.ImageNavRight32.Images.SetKeyName(8, "nav arrow right glossy black.png")
        Me.ImageNavRight32.Images.SetKeyName(9, "nav GlossyRightBlue.png")
        Me.ImageNavRight32.Images.SetKeyName(10, "nav go right milky blue.png")
        Me.ImageNavRight32.Images.SetKeyName(11, "nav right milky blue.png")
        Me.ImageNavRight32.Images.SetKeyName(12, "nav right version1 black.png")
        Me.ImageNavRight32.Images.SetKeyName(13, "next.png")
        Me.ImageNavRight32.Images.SetKeyName(14, "VistaRight.png")
        Me.ImageNavRight32.Images.SetKeyName(15, "OxygenBlueRight.png")
        Me.ImageNavRight32.Images.SetKeyName(16, "OxygenGreenRight.png")
        Me.ImageNavRight32.Images.SetKeyName(17, "OxygenRight.png")
        Me.ImageNavRight32.Images.SetKeyName(18, "PT Black.png")
        Me.ImageNavRight32.Images.SetKeyName(19, "PT Grey.png")
        '
        'Image16
        '
        Me.Image16.ImageStream = CType(resources.GetObject("Image16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Image16.TransparentColor = System.Drawing.Color.Transparent
        Me.Image16.Images.SetKeyName(0, "left.ico")
        Me.Image16.Images.SetKeyName(1, "right.ico")
        Me.Image16.Images.SetKeyName(2, "white_left.ico")
        Me.Image16.Images.SetKeyName(3, "white_right.ico")
        Me.Image16.Images.SetKeyName(4, "butt_up_red.ico")
        Me.Image16.Images.SetKeyName(5, "butt_down_red.ico")
        Me.Image16.Images.SetKeyName(6, "white_up.ico")
        Me.Image16.Images.SetKeyName(7, "white_down.ico")
        Me.Image16.Images.SetKeyName(8, "vista connector black left.ico")
        Me.Image16.Images.SetKeyName(9, "vista connector black right.ico")
        '
        'EditorTimer
        '
        Me.EditorTimer.Interval = 250
        Me.EditorTimer.Tag = "0"
        '
        'mRangeTimer
        '
        Me.mRangeTimer.Interval = 200
        Me.mRangeTimer.Tag = "0"
        '
        'mYearTimer
        '
        Me.mYearTimer.Interval = 180
        Me.mYearTimer.Tag = "0"
        '
        'UltraPanelSelector
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelSelector.Appearance = Appearance7
        Me.UltraPanelSelector.AutoSize = True
        Me.UltraPanelSelector.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPanelSelector.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        '
        'UltraPanelSelector.ClientArea
        '
        Me.UltraPanelSelector.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.UltraPanelSelector.ClientArea.Controls.Add(Me.UltraTabControl2)
        Me.UltraPanelSelector.ClientArea.Controls.Add(Me.PanelMenu)
        Me.UltraPanelSelector.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Left)
        Me.UltraPanelSelector.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Right)
        Me.UltraPanelSelector.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Bottom)
        Me.UltraPanelSelector.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Top)
        Me.UltraPanelSelector.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanelSelector.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanelSelector.MinimumSize = New System.Drawing.Size(342, 0)
        Me.UltraPanelSelector.Name = "UltraPanelSelector"
        Me.UltraPanelSelector.Size = New System.Drawing.Size(355, 196)
        Me.UltraPanelSelector.TabIndex = 10
        Me.UltraPanelSelector.UseAppStyling = False
        Me.UltraPanelSelector.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl1
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Me.UltraTabControl1.Appearance = Appearance8
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageMonth)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageQuarter)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageFreeRange)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 84)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.Panel3, Me.Panel5})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(353, 112)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 25
        TabPage1.Key = "M"
        TabPage1.TabPage = Me.UltraTabPageMonth
        TabPage1.Text = "tab1"
        UltraTab1.Key = "Q"
        UltraTab1.TabPage = Me.UltraTabPageQuarter
        UltraTab1.Text = "tab2"
        UltraTab4.Key = "F"
        UltraTab4.TabPage = Me.UltraTabPageFreeRange
        UltraTab4.Text = "tab3"
        UltraTab11.Key = "Y"
        UltraTab11.TabPage = Me.UltraTabPageControl2
        UltraTab11.Text = "tab4"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {TabPage1, UltraTab1, UltraTab4, UltraTab11})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.Panel3)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.Panel5)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(353, 112)
        '
        'UltraTabControl2
        '
        Appearance9.BackColor = System.Drawing.Color.White
        Me.UltraTabControl2.Appearance = Appearance9
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 19)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl2.Size = New System.Drawing.Size(353, 65)
        Me.UltraTabControl2.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl2.TabIndex = 30
        UltraTab21.TabPage = Me.UltraTabPageControl3
        UltraTab21.Text = "tab1"
        UltraTab22.TabPage = Me.UltraTabPageControl5
        UltraTab22.Text = "tab2"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab21, UltraTab22})
        Me.UltraTabControl2.UseAppStyling = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(353, 65)
        '
        'PanelMenu
        '
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelMenu.Appearance = Appearance17
        Me.PanelMenu.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.PanelMenu.Controls.Add(Me.DropDownRangeType)
        Me.PanelMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMenu.Location = New System.Drawing.Point(0, 0)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(353, 19)
        Me.PanelMenu.TabIndex = 23
        Me.PanelMenu.UseAppStyling = False
        Me.PanelMenu.Visible = False
        '
        'DropDownRangeType
        '
        Me.DropDownRangeType.AcceptsFocus = False
        Appearance96.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance96.ForeColor = System.Drawing.Color.DimGray
        Me.DropDownRangeType.Appearance = Appearance96
        Me.DropDownRangeType.AutoSize = True
        Me.DropDownRangeType.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.DropDownRangeType.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DropDownRangeType.Dock = System.Windows.Forms.DockStyle.Right
        Appearance23.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.DropDownRangeType.HotTrackAppearance = Appearance23
        Me.DropDownRangeType.Location = New System.Drawing.Point(293, 0)
        Me.DropDownRangeType.Name = "DropDownRangeType"
        Me.DropDownRangeType.Padding = New System.Drawing.Size(8, 0)
        Me.DropDownRangeType.PopupItemKey = "popRangeType"
        Me.DropDownRangeType.PopupItemProvider = Me.UltraToolbarsManager1
        Appearance14.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.DropDownRangeType.PressedAppearance = Appearance14
        Me.DropDownRangeType.Size = New System.Drawing.Size(59, 18)
        Me.DropDownRangeType.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.DropDownRangeType.TabIndex = 1
        Me.DropDownRangeType.TabStop = False
        Me.DropDownRangeType.Text = "Jahr"
        Me.DropDownRangeType.UseAppStyling = False
        Me.DropDownRangeType.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.UltraPanelSelector.ClientArea
        OptionSet1.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        StateButtonTool1.Checked = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool1, StateButtonTool1, StateButtonTool2, StateButtonTool3, StateButtonTool4})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "UltraToolbar1"
        UltraToolbar1.Visible = False
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        StateButtonTool5.Checked = True
        StateButtonTool5.OptionSetKey = "RNG"
        StateButtonTool5.SharedPropsInternal.Caption = "Jahr"
        StateButtonTool5.SharedPropsInternal.Category = "select"
        StateButtonTool5.SharedPropsInternal.Tag = CType(2, Short)
        StateButtonTool6.OptionSetKey = "RNG"
        StateButtonTool6.SharedPropsInternal.Caption = "Monat"
        StateButtonTool6.SharedPropsInternal.Category = "select"
        StateButtonTool6.SharedPropsInternal.Tag = CType(0, Short)
        StateButtonTool7.OptionSetKey = "RNG"
        StateButtonTool7.SharedPropsInternal.Caption = "Quartal"
        StateButtonTool7.SharedPropsInternal.Category = "select"
        StateButtonTool7.SharedPropsInternal.Tag = CType(1, Short)
        StateButtonTool8.OptionSetKey = "RNG"
        StateButtonTool8.SharedPropsInternal.Caption = "Von ... bis"
        StateButtonTool8.SharedPropsInternal.Category = "select"
        StateButtonTool8.SharedPropsInternal.Tag = CType(3, Short)
        LabelTool2.SharedPropsInternal.Spring = True
        PopupMenuTool1.SharedPropsInternal.Caption = "Jahr"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool1})
        ButtonTool6.SharedPropsInternal.Caption = "Jahr"
        ButtonTool6.SharedPropsInternal.Category = "selectp"
        ButtonTool6.SharedPropsInternal.Tag = CType(2, Short)
        ButtonTool7.SharedPropsInternal.Caption = "Quartal"
        ButtonTool7.SharedPropsInternal.Category = "selectp"
        ButtonTool7.SharedPropsInternal.Tag = CType(1, Short)
        ButtonTool10.SharedPropsInternal.Caption = "Monat"
        ButtonTool10.SharedPropsInternal.Category = "selectp"
        ButtonTool10.SharedPropsInternal.Tag = CType(0, Short)
        ButtonTool9.SharedPropsInternal.Caption = "Von ... bis"
        ButtonTool9.SharedPropsInternal.Category = "selectp"
        ButtonTool9.SharedPropsInternal.Tag = CType(3, Short)
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool5, StateButtonTool6, StateButtonTool7, StateButtonTool8, LabelTool2, PopupMenuTool1, ButtonTool6, ButtonTool7, ButtonTool10, ButtonTool9})
        '
        '_ClientArea_Toolbars_Dock_Area_Left
        '
        Me._ClientArea_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.White
        Me._ClientArea_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ClientArea_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._ClientArea_Toolbars_Dock_Area_Left.Name = "_ClientArea_Toolbars_Dock_Area_Left"
        Me._ClientArea_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 194)
        Me._ClientArea_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Right
        '
        Me._ClientArea_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.White
        Me._ClientArea_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ClientArea_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(353, 0)
        Me._ClientArea_Toolbars_Dock_Area_Right.Name = "_ClientArea_Toolbars_Dock_Area_Right"
        Me._ClientArea_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 194)
        Me._ClientArea_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Bottom
        '
        Me._ClientArea_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.White
        Me._ClientArea_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 194)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Name = "_ClientArea_Toolbars_Dock_Area_Bottom"
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(353, 0)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Top
        '
        Me._ClientArea_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.White
        Me._ClientArea_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ClientArea_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ClientArea_Toolbars_Dock_Area_Top.Name = "_ClientArea_Toolbars_Dock_Area_Top"
        Me._ClientArea_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(353, 0)
        Me._ClientArea_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraPanelRange
        '
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelRange.Appearance = Appearance32
        Me.UltraPanelRange.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        '
        'UltraPanelRange.ClientArea
        '
        Me.UltraPanelRange.ClientArea.Controls.Add(Me.Panel4)
        Me.UltraPanelRange.ClientArea.Controls.Add(Me.rangeDown)
        Me.UltraPanelRange.ClientArea.Controls.Add(Me.UltraGroupBox3)
        Me.UltraPanelRange.ClientArea.Controls.Add(Me.rangeUp)
        Me.UltraPanelRange.Location = New System.Drawing.Point(447, 105)
        Me.UltraPanelRange.Name = "UltraPanelRange"
        Me.UltraPanelRange.Size = New System.Drawing.Size(247, 253)
        Me.UltraPanelRange.TabIndex = 13
        Me.UltraPanelRange.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.cmdRangeNow)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 210)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Panel4.Size = New System.Drawing.Size(245, 41)
        Me.Panel4.TabIndex = 3
        '
        'cmdRangeNow
        '
        Me.cmdRangeNow.AutoSize = True
        Me.cmdRangeNow.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdRangeNow.Location = New System.Drawing.Point(91, 8)
        Me.cmdRangeNow.Name = "cmdRangeNow"
        Me.cmdRangeNow.Padding = New System.Drawing.Size(10, 0)
        Me.cmdRangeNow.Size = New System.Drawing.Size(62, 22)
        Me.cmdRangeNow.StyleSetName = "Special"
        Me.cmdRangeNow.TabIndex = 9
        Me.cmdRangeNow.Text = "Heute"
        Me.cmdRangeNow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'rangeDown
        '
        Appearance78.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(233, Byte), Integer))
        Appearance78.BorderColor = System.Drawing.Color.Silver
        Appearance78.Image = "butt_down_red.ico"
        Appearance78.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance78.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.rangeDown.Appearance = Appearance78
        Me.rangeDown.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.rangeDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rangeDown.Dock = System.Windows.Forms.DockStyle.Top
        Me.rangeDown.ImageList = Me.Image16
        Me.rangeDown.Location = New System.Drawing.Point(0, 188)
        Me.rangeDown.Name = "rangeDown"
        Me.rangeDown.ShowFocusRect = False
        Me.rangeDown.Size = New System.Drawing.Size(245, 22)
        Me.rangeDown.TabIndex = 2
        Me.rangeDown.TabStop = False
        Me.rangeDown.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox3
        '
        Appearance103.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.Appearance = Appearance103
        Me.UltraGroupBox3.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance15
        Me.UltraGroupBox3.Controls.Add(Me.r0)
        Me.UltraGroupBox3.Controls.Add(Me.r1)
        Me.UltraGroupBox3.Controls.Add(Me.r2)
        Me.UltraGroupBox3.Controls.Add(Me.r3)
        Me.UltraGroupBox3.Controls.Add(Me.r4)
        Me.UltraGroupBox3.Controls.Add(Me.r5)
        Me.UltraGroupBox3.Controls.Add(Me.r6)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 22)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(245, 166)
        Me.UltraGroupBox3.TabIndex = 2
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'r0
        '
        Appearance79.BackColor = System.Drawing.Color.Transparent
        Appearance79.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance79.FontData.SizeInPoints = 9.0!
        Appearance79.ForeColor = System.Drawing.Color.DimGray
        Appearance79.TextHAlignAsString = "Left"
        Appearance79.TextVAlignAsString = "Middle"
        Me.r0.Appearance = Appearance79
        Me.r0.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r0.Dock = System.Windows.Forms.DockStyle.Top
        Appearance24.BackColor = System.Drawing.Color.Azure
        Appearance24.BackColor2 = System.Drawing.Color.LightCyan
        Appearance24.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance24.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance24.BorderColor = System.Drawing.Color.PowderBlue
        Me.r0.HotTrackAppearance = Appearance24
        Me.r0.Location = New System.Drawing.Point(2, 138)
        Me.r0.Name = "r0"
        Me.r0.Padding = New System.Drawing.Size(12, 0)
        Me.r0.Size = New System.Drawing.Size(241, 23)
        Me.r0.TabIndex = 9
        Me.r0.Tag = "0"
        Me.r0.Text = "0"
        Me.r0.UseAppStyling = False
        Me.r0.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r0.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'r1
        '
        Appearance80.BackColor = System.Drawing.Color.Transparent
        Appearance80.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance80.FontData.SizeInPoints = 9.0!
        Appearance80.ForeColor = System.Drawing.Color.DimGray
        Appearance80.TextHAlignAsString = "Left"
        Appearance80.TextVAlignAsString = "Middle"
        Me.r1.Appearance = Appearance80
        Me.r1.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance25.BackColor = System.Drawing.Color.Azure
        Appearance25.BackColor2 = System.Drawing.Color.LightCyan
        Appearance25.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance25.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance25.BorderColor = System.Drawing.Color.PowderBlue
        Me.r1.HotTrackAppearance = Appearance25
        Me.r1.Location = New System.Drawing.Point(2, 115)
        Me.r1.Name = "r1"
        Me.r1.Padding = New System.Drawing.Size(12, 0)
        Me.r1.Size = New System.Drawing.Size(241, 23)
        Me.r1.TabIndex = 8
        Me.r1.Tag = "1"
        Me.r1.Text = "1"
        Me.r1.UseAppStyling = False
        Me.r1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'r2
        '
        Appearance81.BackColor = System.Drawing.Color.Transparent
        Appearance81.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance81.FontData.SizeInPoints = 9.0!
        Appearance81.ForeColor = System.Drawing.Color.DimGray
        Appearance81.TextHAlignAsString = "Left"
        Appearance81.TextVAlignAsString = "Middle"
        Me.r2.Appearance = Appearance81
        Me.r2.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r2.Dock = System.Windows.Forms.DockStyle.Top
        Appearance82.BackColor = System.Drawing.Color.Azure
        Appearance82.BackColor2 = System.Drawing.Color.LightCyan
        Appearance82.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance82.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance82.BorderColor = System.Drawing.Color.PowderBlue
        Me.r2.HotTrackAppearance = Appearance82
        Me.r2.Location = New System.Drawing.Point(2, 92)
        Me.r2.Name = "r2"
        Me.r2.Padding = New System.Drawing.Size(12, 0)
        Me.r2.Size = New System.Drawing.Size(241, 23)
        Me.r2.TabIndex = 7
        Me.r2.Tag = "2"
        Me.r2.Text = "2"
        Me.r2.UseAppStyling = False
        Me.r2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'r3
        '
        Appearance83.BackColor = System.Drawing.Color.Transparent
        Appearance83.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance83.FontData.SizeInPoints = 9.0!
        Appearance83.ForeColor = System.Drawing.Color.DimGray
        Appearance83.TextHAlignAsString = "Left"
        Appearance83.TextVAlignAsString = "Middle"
        Me.r3.Appearance = Appearance83
        Me.r3.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r3.Dock = System.Windows.Forms.DockStyle.Top
        Appearance85.BackColor = System.Drawing.Color.Azure
        Appearance85.BackColor2 = System.Drawing.Color.LightCyan
        Appearance85.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance85.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance85.BorderColor = System.Drawing.Color.PowderBlue
        Me.r3.HotTrackAppearance = Appearance85
        Me.r3.Location = New System.Drawing.Point(2, 69)
        Me.r3.Name = "r3"
        Me.r3.Padding = New System.Drawing.Size(12, 0)
        Me.r3.Size = New System.Drawing.Size(241, 23)
        Me.r3.TabIndex = 6
        Me.r3.Tag = "3"
        Me.r3.Text = "3"
        Me.r3.UseAppStyling = False
        Me.r3.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'r4
        '
        Appearance86.BackColor = System.Drawing.Color.Transparent
        Appearance86.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance86.FontData.SizeInPoints = 9.0!
        Appearance86.ForeColor = System.Drawing.Color.DimGray
        Appearance86.TextHAlignAsString = "Left"
        Appearance86.TextVAlignAsString = "Middle"
        Me.r4.Appearance = Appearance86
        Me.r4.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r4.Dock = System.Windows.Forms.DockStyle.Top
        Appearance87.BackColor = System.Drawing.Color.Azure
        Appearance87.BackColor2 = System.Drawing.Color.LightCyan
        Appearance87.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance87.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance87.BorderColor = System.Drawing.Color.PowderBlue
        Me.r4.HotTrackAppearance = Appearance87
        Me.r4.Location = New System.Drawing.Point(2, 46)
        Me.r4.Name = "r4"
        Me.r4.Padding = New System.Drawing.Size(12, 0)
        Me.r4.Size = New System.Drawing.Size(241, 23)
        Me.r4.TabIndex = 5
        Me.r4.Tag = "4"
        Me.r4.Text = "4"
        Me.r4.UseAppStyling = False
        Me.r4.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'r5
        '
        Appearance88.BackColor = System.Drawing.Color.Transparent
        Appearance88.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance88.FontData.SizeInPoints = 9.0!
        Appearance88.ForeColor = System.Drawing.Color.DimGray
        Appearance88.TextHAlignAsString = "Left"
        Appearance88.TextVAlignAsString = "Middle"
        Me.r5.Appearance = Appearance88
        Me.r5.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r5.Dock = System.Windows.Forms.DockStyle.Top
        Appearance89.BackColor = System.Drawing.Color.Azure
        Appearance89.BackColor2 = System.Drawing.Color.LightCyan
        Appearance89.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance89.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance89.BorderColor = System.Drawing.Color.PowderBlue
        Me.r5.HotTrackAppearance = Appearance89
        Me.r5.Location = New System.Drawing.Point(2, 23)
        Me.r5.Name = "r5"
        Me.r5.Padding = New System.Drawing.Size(12, 0)
        Me.r5.Size = New System.Drawing.Size(241, 23)
        Me.r5.TabIndex = 4
        Me.r5.Tag = "5"
        Me.r5.Text = "5"
        Me.r5.UseAppStyling = False
        Me.r5.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'r6
        '
        Appearance90.BackColor = System.Drawing.Color.Azure
        Appearance90.BackColor2 = System.Drawing.Color.LightCyan
        Appearance90.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance90.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance90.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance90.BorderColor = System.Drawing.Color.PowderBlue
        Appearance90.FontData.SizeInPoints = 9.0!
        Appearance90.ForeColor = System.Drawing.Color.DimGray
        Appearance90.TextHAlignAsString = "Left"
        Appearance90.TextVAlignAsString = "Middle"
        Me.r6.Appearance = Appearance90
        Me.r6.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r6.Dock = System.Windows.Forms.DockStyle.Top
        Appearance91.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance91.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.r6.HotTrackAppearance = Appearance91
        Me.r6.Location = New System.Drawing.Point(2, 0)
        Me.r6.Name = "r6"
        Me.r6.Padding = New System.Drawing.Size(12, 0)
        Me.r6.Size = New System.Drawing.Size(241, 23)
        Me.r6.TabIndex = 3
        Me.r6.Tag = "6"
        Me.r6.Text = "Dezember 2999 - Dezember 2999"
        Me.r6.UseAppStyling = False
        Me.r6.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'rangeUp
        '
        Appearance92.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(233, Byte), Integer))
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Appearance92.Image = "butt_up_red.ico"
        Appearance92.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance92.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.rangeUp.Appearance = Appearance92
        Me.rangeUp.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.rangeUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rangeUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.rangeUp.ImageList = Me.Image16
        Me.rangeUp.Location = New System.Drawing.Point(0, 0)
        Me.rangeUp.Name = "rangeUp"
        Me.rangeUp.ShowFocusRect = False
        Me.rangeUp.Size = New System.Drawing.Size(245, 22)
        Me.rangeUp.TabIndex = 1
        Me.rangeUp.TabStop = False
        Me.rangeUp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanelWheel
        '
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelWheel.Appearance = Appearance16
        Me.UltraPanelWheel.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        '
        'UltraPanelWheel.ClientArea
        '
        Me.UltraPanelWheel.ClientArea.Controls.Add(Me.cmdWheelExit)
        Me.UltraPanelWheel.ClientArea.Controls.Add(Me.cmdWheelOK)
        Me.UltraPanelWheel.ClientArea.Controls.Add(Me.cmdWheel)
        Me.UltraPanelWheel.Location = New System.Drawing.Point(447, 8)
        Me.UltraPanelWheel.Name = "UltraPanelWheel"
        Me.UltraPanelWheel.Size = New System.Drawing.Size(338, 91)
        Me.UltraPanelWheel.TabIndex = 12
        Me.UltraPanelWheel.Visible = False
        '
        'cmdWheelExit
        '
        Appearance4.FontData.SizeInPoints = 9.0!
        Appearance4.ForeColor = System.Drawing.Color.DimGray
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Bottom"
        Me.cmdWheelExit.Appearance = Appearance4
        Me.cmdWheelExit.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.cmdWheelExit.Location = New System.Drawing.Point(315, 2)
        Me.cmdWheelExit.Name = "cmdWheelExit"
        Me.cmdWheelExit.Size = New System.Drawing.Size(19, 19)
        Me.cmdWheelExit.TabIndex = 9
        Me.cmdWheelExit.TabStop = False
        Me.cmdWheelExit.Text = "x"
        Me.cmdWheelExit.UseAppStyling = False
        Me.cmdWheelExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdWheelOK
        '
        Me.cmdWheelOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdWheelOK.Location = New System.Drawing.Point(234, 58)
        Me.cmdWheelOK.Name = "cmdWheelOK"
        Me.cmdWheelOK.Size = New System.Drawing.Size(80, 21)
        Me.cmdWheelOK.TabIndex = 8
        Me.cmdWheelOK.Text = "Übernehmen"
        Me.cmdWheelOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdWheel
        '
        Appearance107.FontData.SizeInPoints = 12.0!
        Appearance107.TextHAlignAsString = "Center"
        Appearance107.TextVAlignAsString = "Middle"
        Me.cmdWheel.Appearance = Appearance107
        Me.cmdWheel.Location = New System.Drawing.Point(32, 23)
        Me.cmdWheel.Name = "cmdWheel"
        Me.cmdWheel.ReadOnly = True
        Me.cmdWheel.Size = New System.Drawing.Size(282, 28)
        Me.cmdWheel.TabIndex = 7
        Me.cmdWheel.TabStop = False
        Me.cmdWheel.Text = "Dezember 2999 - Dezember 2999"
        Me.cmdWheel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdWheel.WordWrap = False
        '
        'UltraPopupControlWheel
        '
        Me.UltraPopupControlWheel.DropDownResizeHandleStyle = CType(1, Infragistics.Win.DropDownResizeHandleStyle)
        Me.UltraPopupControlWheel.PopupControl = Me.UltraPanelWheel
        '
        'UltraPopupControlSelector
        '
        Me.UltraPopupControlSelector.DropDownResizeHandleStyle = CType(1, Infragistics.Win.DropDownResizeHandleStyle)
        Me.UltraPopupControlSelector.PopupControl = Me.PanelSelectorContainer
        '
        'PanelSelectorContainer
        '
        Me.PanelSelectorContainer.Controls.Add(Me.UltraPanelSelector)
        Me.PanelSelectorContainer.Location = New System.Drawing.Point(21, 51)
        Me.PanelSelectorContainer.Name = "PanelSelectorContainer"
        Me.PanelSelectorContainer.Size = New System.Drawing.Size(355, 215)
        Me.PanelSelectorContainer.TabIndex = 16
        Me.PanelSelectorContainer.Visible = False
        '
        'UltraPopupControlRange
        '
        Me.UltraPopupControlRange.DropDownResizeHandleStyle = CType(1, Infragistics.Win.DropDownResizeHandleStyle)
        Me.UltraPopupControlRange.PopupControl = Me.UltraPanelRange
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.UltraTabPageQuarter
        Me.UltraFlowLayoutManager1.HorizontalAlignment = CType(2, Infragistics.Win.Layout.DefaultableFlowLayoutAlignment)
        Me.UltraFlowLayoutManager1.HorizontalGap = 8
        Me.UltraFlowLayoutManager1.Margins.Left = 40
        Me.UltraFlowLayoutManager1.Margins.Right = 40
        Me.UltraFlowLayoutManager1.Margins.Top = 10
        Me.UltraFlowLayoutManager1.VerticalGap = 10
        '
        'UltraFlowLayoutManager2
        '
        Me.UltraFlowLayoutManager2.ContainerControl = Me.UltraTabPageMonth
        Me.UltraFlowLayoutManager2.HorizontalGap = 3
        Me.UltraFlowLayoutManager2.Margins.Left = 30
        Me.UltraFlowLayoutManager2.Margins.Right = 30
        Me.UltraFlowLayoutManager2.VerticalAlignment = CType(2, Infragistics.Win.Layout.DefaultableFlowLayoutAlignment)
        Me.UltraFlowLayoutManager2.VerticalGap = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.DateRangeCaption)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.nextRange)
        Me.Panel1.Controls.Add(Me.prevRange)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(218, 27)
        Me.Panel1.TabIndex = 14
        '
        'DateRangeCaption
        '
        Appearance108.AlphaLevel = CType(200, Short)
        Appearance108.BackColor = System.Drawing.Color.Transparent
        Appearance108.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance108.FontData.SizeInPoints = 12.0!
        Appearance108.TextVAlignAsString = "Middle"
        Me.DateRangeCaption.Appearance = Appearance108
        Me.DateRangeCaption.AutoSize = True
        Me.DateRangeCaption.Dock = System.Windows.Forms.DockStyle.Left
        Appearance102.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.DateRangeCaption.HotTrackAppearance = Appearance102
        Me.DateRangeCaption.Location = New System.Drawing.Point(112, 0)
        Me.DateRangeCaption.Name = "DateRangeCaption"
        Me.DateRangeCaption.Padding = New System.Drawing.Size(5, 0)
        Me.DateRangeCaption.Size = New System.Drawing.Size(81, 27)
        Me.DateRangeCaption.TabIndex = 0
        Me.DateRangeCaption.Text = "Zeitraum"
        Me.DateRangeCaption.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DateRangeCaption.WrapText = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.dropDownSelector)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(92, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 8, 0, 0)
        Me.Panel2.Size = New System.Drawing.Size(20, 27)
        Me.Panel2.TabIndex = 6
        '
        'dropDownSelector
        '
        Appearance121.Image = "adobe_down_white_small.png"
        Appearance121.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance121.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.dropDownSelector.Appearance = Appearance121
        Me.dropDownSelector.AutoSize = True
        Me.dropDownSelector.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dropDownSelector.Dock = System.Windows.Forms.DockStyle.Left
        Me.dropDownSelector.ImageList = Me.ImageListDropDown
        Me.dropDownSelector.Location = New System.Drawing.Point(0, 8)
        Me.dropDownSelector.Name = "dropDownSelector"
        Me.dropDownSelector.ShowFocusRect = False
        Me.dropDownSelector.ShowOutline = False
        Me.dropDownSelector.Size = New System.Drawing.Size(18, 19)
        Me.dropDownSelector.TabIndex = 4
        Me.dropDownSelector.TabStop = False
        Me.dropDownSelector.UseAppStyling = False
        Me.dropDownSelector.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nextRange
        '
        Appearance135.BackColor = System.Drawing.Color.Transparent
        Me.nextRange.Appearance = Appearance135
        Me.nextRange.BorderShadowColor = System.Drawing.Color.Empty
        Me.nextRange.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.nextRange.Dock = System.Windows.Forms.DockStyle.Left
        Me.nextRange.Image = resources.GetObject("nextRange.Image")
        Me.nextRange.Location = New System.Drawing.Point(45, 0)
        Me.nextRange.Name = "nextRange"
        Me.nextRange.Padding = New System.Drawing.Size(1, 1)
        Me.nextRange.Size = New System.Drawing.Size(47, 27)
        Me.nextRange.TabIndex = 7
        Me.nextRange.UseAppStyling = False
        Me.nextRange.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'prevRange
        '
        Appearance136.BackColor = System.Drawing.Color.Transparent
        Me.prevRange.Appearance = Appearance136
        Me.prevRange.BorderShadowColor = System.Drawing.Color.Empty
        Me.prevRange.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.prevRange.Dock = System.Windows.Forms.DockStyle.Left
        Me.prevRange.Image = resources.GetObject("prevRange.Image")
        Me.prevRange.Location = New System.Drawing.Point(0, 0)
        Me.prevRange.Name = "prevRange"
        Me.prevRange.Padding = New System.Drawing.Size(1, 1)
        Me.prevRange.Size = New System.Drawing.Size(45, 27)
        Me.prevRange.TabIndex = 8
        Me.prevRange.UseAppStyling = False
        Me.prevRange.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFlowLayoutManager3
        '
        Me.UltraFlowLayoutManager3.ContainerControl = Me.Panel4
        Me.UltraFlowLayoutManager3.WrapItems = False
        '
        'UltraPanelStatistic
        '
        Appearance119.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelStatistic.Appearance = Appearance119
        Me.UltraPanelStatistic.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        '
        'UltraPanelStatistic.ClientArea
        '
        Me.UltraPanelStatistic.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel)
        Me.UltraPanelStatistic.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_1_Left)
        Me.UltraPanelStatistic.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_1_Right)
        Me.UltraPanelStatistic.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_1_Bottom)
        Me.UltraPanelStatistic.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_1_Top)
        Me.UltraPanelStatistic.Location = New System.Drawing.Point(112, 321)
        Me.UltraPanelStatistic.Name = "UltraPanelStatistic"
        Me.UltraPanelStatistic.Size = New System.Drawing.Size(318, 98)
        Me.UltraPanelStatistic.TabIndex = 15
        Me.UltraPanelStatistic.Visible = False
        '
        'ClientArea_Fill_Panel
        '
        '
        'ClientArea_Fill_Panel.ClientArea
        '
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabStatisticSelector)
        Me.ClientArea_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel.Location = New System.Drawing.Point(0, 23)
        Me.ClientArea_Fill_Panel.Name = "ClientArea_Fill_Panel"
        Me.ClientArea_Fill_Panel.Size = New System.Drawing.Size(316, 73)
        Me.ClientArea_Fill_Panel.TabIndex = 0
        '
        'UltraTabStatisticSelector
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabStatisticSelector.Appearance = Appearance20
        Me.UltraTabStatisticSelector.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabStatisticSelector.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabStatisticSelector.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabStatisticSelector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabStatisticSelector.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabStatisticSelector.Name = "UltraTabStatisticSelector"
        Me.UltraTabStatisticSelector.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabStatisticSelector.Size = New System.Drawing.Size(316, 73)
        Me.UltraTabStatisticSelector.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabStatisticSelector.TabIndex = 1
        UltraTab13.TabPage = Me.UltraTabPageControl1
        UltraTab13.Text = "tab1"
        UltraTab14.TabPage = Me.UltraTabPageControl4
        UltraTab14.Text = "tab2"
        Me.UltraTabStatisticSelector.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab13, UltraTab14})
        Me.UltraTabStatisticSelector.UseAppStyling = False
        Me.UltraTabStatisticSelector.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(316, 73)
        '
        '_ClientArea_Toolbars_Dock_Area_1_Left
        '
        Me._ClientArea_Toolbars_Dock_Area_1_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_1_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ClientArea_Toolbars_Dock_Area_1_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ClientArea_Toolbars_Dock_Area_1_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_1_Left.Location = New System.Drawing.Point(0, 23)
        Me._ClientArea_Toolbars_Dock_Area_1_Left.Name = "_ClientArea_Toolbars_Dock_Area_1_Left"
        Me._ClientArea_Toolbars_Dock_Area_1_Left.Size = New System.Drawing.Size(0, 73)
        Me._ClientArea_Toolbars_Dock_Area_1_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me.UltraPanelStatistic.ClientArea
        OptionSet2.AllowAllUp = False
        Me.UltraToolbarsManager2.OptionSets.Add(OptionSet2)
        Me.UltraToolbarsManager2.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager2.Style = CType(8, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.IsMainMenuBar = True
        StateButtonTool9.Checked = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool9, StateButtonTool10, StateButtonTool11})
        UltraToolbar2.Text = "UltraToolbar1"
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.UltraToolbarsManager2.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager2.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager2.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Me.UltraToolbarsManager2.ToolbarSettings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        StateButtonTool12.Checked = True
        StateButtonTool12.OptionSetKey = "opt1"
        StateButtonTool12.SharedPropsInternal.Caption = "Monate"
        StateButtonTool12.SharedPropsInternal.Category = "opt1"
        StateButtonTool12.SharedPropsInternal.Tag = CType(0, Short)
        StateButtonTool13.OptionSetKey = "opt1"
        StateButtonTool13.SharedPropsInternal.Caption = "Quartale"
        StateButtonTool13.SharedPropsInternal.Category = "opt1"
        StateButtonTool13.SharedPropsInternal.Tag = CType(1, Short)
        StateButtonTool14.OptionSetKey = "opt1"
        StateButtonTool14.SharedPropsInternal.Caption = "5 Jahre"
        StateButtonTool14.SharedPropsInternal.Category = "opt1"
        StateButtonTool14.SharedPropsInternal.Tag = CType(2, Short)
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool12, StateButtonTool13, StateButtonTool14})
        Me.UltraToolbarsManager2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_ClientArea_Toolbars_Dock_Area_1_Right
        '
        Me._ClientArea_Toolbars_Dock_Area_1_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_1_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ClientArea_Toolbars_Dock_Area_1_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ClientArea_Toolbars_Dock_Area_1_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_1_Right.Location = New System.Drawing.Point(316, 23)
        Me._ClientArea_Toolbars_Dock_Area_1_Right.Name = "_ClientArea_Toolbars_Dock_Area_1_Right"
        Me._ClientArea_Toolbars_Dock_Area_1_Right.Size = New System.Drawing.Size(0, 73)
        Me._ClientArea_Toolbars_Dock_Area_1_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_ClientArea_Toolbars_Dock_Area_1_Bottom
        '
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.Location = New System.Drawing.Point(0, 96)
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.Name = "_ClientArea_Toolbars_Dock_Area_1_Bottom"
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.Size = New System.Drawing.Size(316, 0)
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_ClientArea_Toolbars_Dock_Area_1_Top
        '
        Me._ClientArea_Toolbars_Dock_Area_1_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_1_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ClientArea_Toolbars_Dock_Area_1_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ClientArea_Toolbars_Dock_Area_1_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_1_Top.Location = New System.Drawing.Point(0, 0)
        Me._ClientArea_Toolbars_Dock_Area_1_Top.Name = "_ClientArea_Toolbars_Dock_Area_1_Top"
        Me._ClientArea_Toolbars_Dock_Area_1_Top.Size = New System.Drawing.Size(316, 23)
        Me._ClientArea_Toolbars_Dock_Area_1_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraPopupControlStatistic
        '
        Me.UltraPopupControlStatistic.DropDownResizeHandleStyle = CType(1, Infragistics.Win.DropDownResizeHandleStyle)
        Me.UltraPopupControlStatistic.PopupControl = Me.UltraPanelStatistic
        '
        'statisticTimer
        '
        Me.statisticTimer.Interval = 220
        Me.statisticTimer.Tag = "0"
        '
        'drabetroDateRangeEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.PanelSelectorContainer)
        Me.Controls.Add(Me.UltraPanelStatistic)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraPanelRange)
        Me.Controls.Add(Me.UltraPanelWheel)
        Me.Name = "drabetroDateRangeEditor"
        Me.Size = New System.Drawing.Size(218, 27)
        Me.UltraTabPageMonth.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.UltraTabPageQuarter.ResumeLayout(False)
        Me.UltraTabPageFreeRange.ResumeLayout(False)
        Me.UltraTabPageFreeRange.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.PanelYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelYear.ResumeLayout(False)
        Me.PanelYear.PerformLayout()
        CType(Me.mYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.statisticYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.statisticRange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanelSelector.ClientArea.ResumeLayout(False)
        Me.UltraPanelSelector.ResumeLayout(False)
        Me.UltraPanelSelector.PerformLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.PanelMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMenu.ResumeLayout(False)
        Me.PanelMenu.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanelRange.ClientArea.ResumeLayout(False)
        Me.UltraPanelRange.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraPanelWheel.ClientArea.ResumeLayout(False)
        Me.UltraPanelWheel.ClientArea.PerformLayout()
        Me.UltraPanelWheel.ResumeLayout(False)
        CType(Me.cmdWheel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSelectorContainer.ResumeLayout(False)
        Me.PanelSelectorContainer.PerformLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFlowLayoutManager2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.UltraFlowLayoutManager3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanelStatistic.ClientArea.ResumeLayout(False)
        Me.UltraPanelStatistic.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabStatisticSelector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabStatisticSelector.ResumeLayout(False)
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
