Partial Class Kasse
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kasse))
        Dim Appearance389 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim DatumTemplate1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Datum")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("add")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTemplate")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Hilfe")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTemplate")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("add")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showalpha")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showsk")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim Appearance415 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("add")
        Dim Appearance416 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DatumTemplate As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Datum")
        Dim Dtool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Hilfe")
        Dim Appearance417 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showsk")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showalpha")
        Dim ToolTipInfo12 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Buchungsdatum bei 1 zu 1 Übernahme von Vorlagen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance417x As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim FixMonatStatusPanel As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance418 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ToolTipInfo13 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Benutzeranmeldungen auf Null zurücksetzen und neu beginnen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab201 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab202 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab203 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim TabTabTemplateAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TabSelectedTabAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TabActiveTabAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("neu")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copy")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Beleg")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Monatsjournal")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tagesjournal")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim ribbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("ribbon1")
        Dim ribbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("neu")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copy")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ribbonGroup2 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup2")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Beleg")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tagesjournal")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Monatsjournal")
        Dim XLS As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("msXLS")
        Dim ribbonGroup4 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup4")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("fix")
        Dim ribbonGroup5 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup5")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("suchen")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("refresh")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("now")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a_row")
        Dim ribbonGroup3 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup3")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Einstellungen")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("neu")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copy")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("now")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim BC2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BC")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim popApplication As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popApplication")
        Dim menEdit As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menEdit")
        Dim menPrint As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menPrint")
        Dim menAnsicht As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menAnsicht")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Einstellungen")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("help")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim LabelDevider1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelDevider")
        Dim UserLog1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("UserLog")
        Dim BC4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BC")
        Dim UltraToolbar7 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copy")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim dbCon As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("dbCon")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DATEV")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("fix")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Beleg")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tagesjournal")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Monatsjournal")
        Dim popPrintTMPL As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popPrintTMPL")
        Dim msXLS As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("msXLS")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a_row")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("now")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("suchen")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("refresh")
        Dim UltraToolbar8 As Infragistics.Win.UltraWinToolbars.UltraTaskPaneToolbar = New Infragistics.Win.UltraWinToolbars.UltraTaskPaneToolbar("UltraToolbar3")
        Dim kinfo As Infragistics.Win.UltraWinToolbars.TaskPaneTool = New Infragistics.Win.UltraWinToolbars.TaskPaneTool("kinfo")
        Dim template As Infragistics.Win.UltraWinToolbars.TaskPaneTool = New Infragistics.Win.UltraWinToolbars.TaskPaneTool("template")
        '
        'UltraPanel2
        '
        Me.UltraPanel2.Size = New System.Drawing.Size(237, 336)
        Me.UltraPanel2.TabIndex = 35
        '
        'UltraGrid2
        '
        UltraToolbarsManager2.SetContextMenuUltra(Me.UltraGrid2, "menTemplate")
        Appearance389.BackColor = System.Drawing.Color.White
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance389
        Me.UltraGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid2.Location = New System.Drawing.Point(0, 27)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(237, 309)
        Me.UltraGrid2.TabIndex = 1
        Me.UltraGrid2.TabStop = False
        Me.UltraGrid2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_ClientArea_Toolbars_Dock_Area_Left
        '
        Me._ClientArea_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ClientArea_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._ClientArea_Toolbars_Dock_Area_Left.Name = "_ClientArea_Toolbars_Dock_Area_Left"
        Me._ClientArea_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 309)
        Me._ClientArea_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me.UltraPanel2.ClientArea
        Me.UltraToolbarsManager2.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        DatumTemplate1.ControlName = "DatumTemplate"
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {DatumTemplate1, ButtonTool23, PopupMenuTool2, PopupControlContainerTool1})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager2.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Off]
        Me.UltraToolbarsManager2.ToolbarSettings.PaddingLeft = 2
        PopupMenuTool1.SharedPropsInternal.Caption = "Bearbeiten"
        ButtonTool29.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool21, ButtonTool22, ButtonTool29, ButtonTool30})
        Appearance415.Image = CType(resources.GetObject("Appearance156.Image"), Object)
        ButtonTool19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance415
        ButtonTool19.SharedPropsInternal.Caption = "Vorlage löschen"
        Appearance416.Image = CType(resources.GetObject("Appearance157.Image"), Object)
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance416
        ButtonTool20.SharedPropsInternal.Caption = "1 zu 1 übernehmen"
        DatumTemplate.ControlName = "DatumTemplate"
        DatumTemplate.SharedPropsInternal.Caption = "Datum"
        DatumTemplate.SharedPropsInternal.ToolTipText = "Buchungsdatum bei 1 zu 1 Übernahme von Vorlagen."
        Dtool2.ControlName = "UltraFormattedLinkLabel1"
        Dtool2.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        Appearance417.ForeColor = System.Drawing.Color.Transparent
        Appearance417.Image = CType(resources.GetObject("Appearance158.Image"), Object)
        Dtool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance417
        Dtool2.SharedPropsInternal.Caption = "Hilfe"
        ButtonTool31.SharedPropsInternal.Caption = "Nach Sachkonto"
        ButtonTool32.SharedPropsInternal.Caption = "Alphabetisch"
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool19, ButtonTool20, DatumTemplate, Dtool2, ButtonTool31, ButtonTool32})
        '
        '_ClientArea_Toolbars_Dock_Area_Right
        '
        Me._ClientArea_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ClientArea_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(237, 27)
        Me._ClientArea_Toolbars_Dock_Area_Right.Name = "_ClientArea_Toolbars_Dock_Area_Right"
        Me._ClientArea_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 309)
        Me._ClientArea_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_ClientArea_Toolbars_Dock_Area_Bottom
        '
        Me._ClientArea_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 336)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Name = "_ClientArea_Toolbars_Dock_Area_Bottom"
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(237, 0)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_ClientArea_Toolbars_Dock_Area_Top
        '
        Me._ClientArea_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ClientArea_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ClientArea_Toolbars_Dock_Area_Top.Name = "_ClientArea_Toolbars_Dock_Area_Top"
        Me._ClientArea_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(237, 27)
        Me._ClientArea_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'DatumTemplate
        '
        Me.DatumTemplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.DatumTemplate.Location = New System.Drawing.Point(6, 54)
        Me.DatumTemplate.Name = "DatumTemplate"
        Me.DatumTemplate.Nullable = False
        Me.DatumTemplate.Size = New System.Drawing.Size(91, 19)
        Me.DatumTemplate.TabIndex = 1
        Me.DatumTemplate.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.DatumTemplate.TabStop = False
        ToolTipInfo12.ToolTipText = "Buchungsdatum bei 1 zu 1 Übernahme von Vorlagen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.DatumTemplate, ToolTipInfo12)
        Me.DatumTemplate.UseAppStyling = False
        Me.DatumTemplate.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.DatumTemplate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraStatusBar1
        '
        Me.UltraStatusBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraStatusBar1.BorderStylePanel = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraStatusBar1.Location = New System.Drawing.Point(0, 515)
        Me.UltraStatusBar1.Name = "UltraStatusBar1"
        Me.UltraStatusBar1.Padding = New Infragistics.Win.UltraWinStatusBar.UIElementMargins(0, 3, 0, 0)
        UltraStatusPanel2.Key = "Anzahl"
        UltraStatusPanel2.MinWidth = 80
        UltraStatusPanel2.Padding = New System.Drawing.Size(1, 2)
        UltraStatusPanel2.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        Appearance417x.Image = CType(resources.GetObject("Appearance227.Image"), Object)
        UltraStatusPanel3.Appearance = Appearance417x
        UltraStatusPanel3.Key = "DBCon"
        UltraStatusPanel3.Padding = New System.Drawing.Size(1, 2)
        UltraStatusPanel3.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel3.Text = "DB-Verbindung"
        UltraStatusPanel3.WrapText = Infragistics.Win.DefaultableBoolean.[False]
        Appearance418.Image = CType(resources.GetObject("Appearance228.Image"), Object)
        Appearance418.ImageHAlign = Infragistics.Win.HAlign.Right
        FixMonatStatusPanel.Appearance = Appearance418
        FixMonatStatusPanel.Key = "FixMonth"
        FixMonatStatusPanel.Padding = New System.Drawing.Size(5, 0)
        FixMonatStatusPanel.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        FixMonatStatusPanel.Text = "Letzter fixierter Monat: Dezember 2000"
        FixMonatStatusPanel.ToolTipText = "Buchungen fixiert bis Monat ..."
        FixMonatStatusPanel.Width = 260
        FixMonatStatusPanel.WrapText = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel2, UltraStatusPanel3, FixMonatStatusPanel})
        Me.UltraStatusBar1.Size = New System.Drawing.Size(835, 33)
        Me.UltraStatusBar1.TabIndex = 0
        Me.UltraStatusBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraStatusBar1.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.BalloonTip
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'cmdResetLogIn
        '
        Me.cmdResetLogIn.Location = New System.Drawing.Point(57, 93)
        Me.cmdResetLogIn.Name = "cmdResetLogIn"
        Me.cmdResetLogIn.Size = New System.Drawing.Size(132, 23)
        Me.cmdResetLogIn.TabIndex = 1
        Me.cmdResetLogIn.Text = "Zurücksetzen"
        ToolTipInfo13.ToolTipText = "Benutzeranmeldungen auf Null zurücksetzen und neu beginnen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdResetLogIn, ToolTipInfo13)
        '
        'Kasse_Fill_Panel
        '
        '
        'Kasse_Fill_Panel.ClientArea
        '
        Me.Kasse_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl2)
        Me.Kasse_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanel2)
        Me.Kasse_Fill_Panel.ClientArea.Controls.Add(Me.UltraExplorerBar1)
        Me.Kasse_Fill_Panel.ClientArea.Controls.Add(Me.DatumTemplate)
        Me.Kasse_Fill_Panel.ClientArea.Controls.Add(Me.UltraFormattedLinkLabel1)
        Me.Kasse_Fill_Panel.ClientArea.Controls.Add(Me.PanUserLogIn)
        Me.Kasse_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanel3)
        Me.Kasse_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Kasse_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Kasse_Fill_Panel.Location = New System.Drawing.Point(8, 326)
        Me.Kasse_Fill_Panel.Name = "Kasse_Fill_Panel"
        Me.Kasse_Fill_Panel.Size = New System.Drawing.Size(540, 189)
        Me.Kasse_Fill_Panel.TabIndex = 1
        '
        'UltraTabControl2
        '
        Appearance95.BackColor = System.Drawing.Color.White
        Me.UltraTabControl2.Appearance = Appearance95
        '
        'UltraTabControl2.Controls
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(540, 154)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010
        Me.UltraTabControl2.TabIndex = 34
        UltraTab201.TabPage = Me.UltraTabPageControl4
        UltraTab201.Text = "tab1"
        UltraTab202.TabPage = Me.UltraTabPageControl5
        UltraTab202.Text = "tab2"
        UltraTab203.TabPage = Me.UltraTabPageControl1
        UltraTab203.Text = "tab3"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab201, UltraTab202, UltraTab203})
        Me.UltraTabControl2.TabStop = False
        Me.UltraTabControl2.UseAppStyling = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(540, 154)
        '
        'UltraFormattedLinkLabel1
        '
        TabTabTemplateAppearance.BackColor = System.Drawing.Color.White
        TabTabTemplateAppearance.FontData.BoldAsString = "False"
        TabTabTemplateAppearance.FontData.ItalicAsString = "False"
        TabTabTemplateAppearance.FontData.Name = "Microsoft Sans Serif"
        TabTabTemplateAppearance.FontData.SizeInPoints = 8.25!
        TabTabTemplateAppearance.FontData.StrikeoutAsString = "False"
        TabTabTemplateAppearance.FontData.UnderlineAsString = "False"
        Me.UltraFormattedLinkLabel1.Appearance = TabTabTemplateAppearance
        Me.UltraFormattedLinkLabel1.AutoSize = True
        Me.UltraFormattedLinkLabel1.Location = New System.Drawing.Point(16, 115)
        Me.UltraFormattedLinkLabel1.Name = "UltraFormattedLinkLabel1"
        Me.UltraFormattedLinkLabel1.Padding = New System.Drawing.Size(5, 10)
        Me.UltraFormattedLinkLabel1.Size = New System.Drawing.Size(381, 99)
        Me.UltraFormattedLinkLabel1.TabIndex = 52
        Me.UltraFormattedLinkLabel1.TabStop = True
        Me.UltraFormattedLinkLabel1.Value = resources.GetString("UltraFormattedLinkLabel1.Value")
        '
        'PanUserLogIn
        '
        '
        'PanUserLogIn.ClientArea
        '
        Me.PanUserLogIn.ClientArea.Controls.Add(Me.cmdResetLogIn)
        Me.PanUserLogIn.ClientArea.Controls.Add(Me.LabelLogHelp)
        Me.PanUserLogIn.Location = New System.Drawing.Point(300, 57)
        Me.PanUserLogIn.Name = "PanUserLogIn"
        Me.PanUserLogIn.Size = New System.Drawing.Size(303, 130)
        Me.PanUserLogIn.TabIndex = 53
        '
        'LabelLogHelp
        '
        TabSelectedTabAppearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelLogHelp.Appearance = TabSelectedTabAppearance
        Me.LabelLogHelp.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelLogHelp.Location = New System.Drawing.Point(0, 0)
        Me.LabelLogHelp.Name = "LabelLogHelp"
        Me.LabelLogHelp.Padding = New System.Drawing.Size(5, 5)
        Me.LabelLogHelp.Size = New System.Drawing.Size(303, 83)
        Me.LabelLogHelp.TabIndex = 0
        '
        'UltraPanel3
        '
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.DrabetroDateRangeEditor1)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.Panel6)
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(540, 35)
        Me.UltraPanel3.TabIndex = 54
        '
        'DrabetroDateRangeEditor1
        '
        Me.DrabetroDateRangeEditor1.BackColor = System.Drawing.Color.Transparent
        Me.DrabetroDateRangeEditor1.CaptionFontSize = 12.0!
        Me.DrabetroDateRangeEditor1.CMDButtonNavImage = drabetroDateRangeEditor.TypeNavButton.Pfeil
        Me.DrabetroDateRangeEditor1.CMDButtonPadding = New System.Drawing.Size(1, 1)
        Me.DrabetroDateRangeEditor1.CMDButtonWidth = 40
        Me.DrabetroDateRangeEditor1.CMDWheelEnablead = True
        UltraToolbarsManager1.SetContextMenuUltra(Me.DrabetroDateRangeEditor1, "menDateRange")
        Me.DrabetroDateRangeEditor1.DateRangeType = drabetroDateRangeEditor.TypeDateRange.Monat
        Me.DrabetroDateRangeEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DrabetroDateRangeEditor1.Location = New System.Drawing.Point(0, 0)
        Me.DrabetroDateRangeEditor1.Margin = New System.Windows.Forms.Padding(4)
        Me.DrabetroDateRangeEditor1.Name = "DrabetroDateRangeEditor1"
        Me.DrabetroDateRangeEditor1.Padding = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.DrabetroDateRangeEditor1.Size = New System.Drawing.Size(350, 35)
        Me.DrabetroDateRangeEditor1.SupportFreeRange = False
        Me.DrabetroDateRangeEditor1.SupportMonth = True
        Me.DrabetroDateRangeEditor1.SupportQuarter = False
        Me.DrabetroDateRangeEditor1.SupportYear = False
        Me.DrabetroDateRangeEditor1.TabIndex = 7
        Me.DrabetroDateRangeEditor1.ToolBarUseDropDown = False
        Me.DrabetroDateRangeEditor1.UseStatisticSequence = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.cmdFix)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(350, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(190, 35)
        Me.Panel6.TabIndex = 6
        '
        'cmdFix
        '
        Me.cmdFix.AcceptsFocus = False
        TabActiveTabAppearance.Image = "folder.png"
        Me.cmdFix.Appearance = TabActiveTabAppearance
        Me.cmdFix.AutoSize = True
        Me.cmdFix.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdFix.ImageList = Me.ImageList1
        Me.cmdFix.Location = New System.Drawing.Point(154, 0)
        Me.cmdFix.Name = "cmdFix"
        Me.cmdFix.Padding = New System.Drawing.Size(8, 0)
        Me.cmdFix.Size = New System.Drawing.Size(36, 35)
        Me.cmdFix.TabIndex = 0
        Me.cmdFix.TabStop = False
        Me.cmdFix.UseAppStyling = False
        Me.cmdFix.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Kasse_Toolbars_Dock_Area_Left
        '
        Me._Kasse_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Kasse_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Kasse_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Kasse_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Kasse_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._Kasse_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 107)
        Me._Kasse_Toolbars_Dock_Area_Left.Name = "_Kasse_Toolbars_Dock_Area_Left"
        Me._Kasse_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 408)
        Me._Kasse_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardNoIcon
        Me.UltraToolbarsManager1.ImageListSmall = Me.ImageList1
        Me.UltraToolbarsManager1.ImageSizeLarge = New System.Drawing.Size(24, 24)
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6})
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.Ribbon.FileMenuButtonCaption = "Datei"
        ribbonTab1.Caption = "Kassenbuchungen"
        ribbonGroup1.Caption = "Bearbeiten"
        ButtonTool13.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool14.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.ImageOnly
        ButtonTool15.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.ImageOnly
        ButtonTool16.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.ImageOnly
        ribbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16})
        ribbonGroup2.Caption = "Drucken"
        ribbonGroup2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, XLS})
        ribbonGroup4.Caption = "Fixierung"
        ribbonGroup4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10})
        ribbonGroup5.Caption = "Liste"
        ButtonTool11.InstanceProps.ButtonGroup = "move"
        ButtonTool12.InstanceProps.ButtonGroup = "move"
        ButtonTool25.InstanceProps.ButtonGroup = "move"
        ribbonGroup5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, ButtonTool17, ButtonTool18, ButtonTool24, ButtonTool25})
        ribbonGroup3.Caption = "Einstellungen"
        ribbonGroup3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool26})
        ribbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {ribbonGroup1, ribbonGroup2, ribbonGroup4, ribbonGroup5, ribbonGroup3})
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {ribbonTab1})
        ButtonTool34.InstanceProps.IsFirstInGroup = True
        Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool27, ButtonTool28, ButtonTool33, ButtonTool34})
        Me.UltraToolbarsManager1.Ribbon.TabItemToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {BC2})
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.IsMainMenuBar = True
        ButtonTool37.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popApplication, menEdit, menPrint, menAnsicht, ButtonTool35, ButtonTool36, ButtonTool37, LabelDevider1, UserLog1, BC4})
        UltraToolbar2.Settings.PaddingBottom = 2
        UltraToolbar2.Settings.PaddingLeft = 5
        UltraToolbar2.Settings.PaddingRight = 12
        UltraToolbar2.Settings.PaddingTop = 8
        UltraToolbar2.ShowInToolbarList = False
        UltraToolbar2.Text = "UltraToolbar1"
        UltraToolbar7.DockedColumn = 0
        UltraToolbar7.DockedRow = 1
        dbCon.InstanceProps.Caption = "Datenbank"
        dbCon.InstanceProps.IsFirstInGroup = True
        ButtonTool42.InstanceProps.Caption = "Fixieren"
        ButtonTool43.InstanceProps.IsFirstInGroup = True
        ButtonTool44.InstanceProps.Caption = "Tag"
        ButtonTool45.InstanceProps.Caption = "Monat"
        popPrintTMPL.InstanceProps.Caption = "Vorlage ..."
        ButtonTool46.InstanceProps.IsFirstInGroup = True
        ButtonTool49.InstanceProps.IsFirstInGroup = True
        UltraToolbar7.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool38, ButtonTool39, ButtonTool40, dbCon, ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45, popPrintTMPL, msXLS, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51})
        UltraToolbar7.Settings.CaptionPlacement = Infragistics.Win.TextPlacement.RightOfImage
        UltraToolbar7.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar7.ShowInToolbarList = False
        UltraToolbar7.Text = "UltraToolbar2"
        UltraToolbar8.DockedColumn = 0
        UltraToolbar8.DockedContentExtent = 275
        UltraToolbar8.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        UltraToolbar8.DockedRow = 0
        UltraToolbar8.HomeTaskPaneToolKey = "kinfo"
        UltraToolbar8.NavigationButtonStyle = Infragistics.Win.UltraWinToolbars.NavigationButtonStyle.Text
        UltraToolbar8.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {kinfo, template})
        UltraToolbar8.SelectedTaskPaneToolKey = "template"
        UltraToolbar8.ShowHomeButton = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar8.ShowInToolbarList = False
        UltraToolbar8.Text = "UltraToolbar3"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2, UltraToolbar7, UltraToolbar8})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Off]
    End Sub

End Class
