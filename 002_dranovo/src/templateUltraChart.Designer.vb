Partial Class templateUltraChart
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(templateUltraChart))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Z- Achse: +", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("X- Achse: -", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Z- Achse: -", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("X- Achse: +", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Y- Achse: -", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Y- Achse: +", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim _GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDiagramm")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("swapax")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("saveIMG")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copy")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printM")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("swapax")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("zoombar", "")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("office2007", "")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDiagramm")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("swapax")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printM")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("zoombar", "")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("office2007", "")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("saveIMG")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copy")
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane3 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, New System.Guid("ab3dd1cd-f683-455e-bf67-81b45ebe54b1"))
        Dim DockableControlPane5 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("50994d04-a49e-4f69-a265-ea600c164891"), New System.Guid("58d400c6-8c57-4a86-89f7-b1c0e162dccf"), -1, New System.Guid("ab3dd1cd-f683-455e-bf67-81b45ebe54b1"), 1)
        Dim DockableControlPane6 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("028f7494-28b1-46e6-b1de-6c9dd5509ce9"), New System.Guid("58d400c6-8c57-4a86-89f7-b1c0e162dccf"), -1, New System.Guid("ab3dd1cd-f683-455e-bf67-81b45ebe54b1"), 0)
        Dim DockableControlPane7 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("0f75039b-99ff-4177-b4a4-b5ae7c6cd2a5"), New System.Guid("368fe902-ef22-43fc-8fb3-a7cc663be362"), -1, New System.Guid("ab3dd1cd-f683-455e-bf67-81b45ebe54b1"), 0)
        Dim DockAreaPane4 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("368fe902-ef22-43fc-8fb3-a7cc663be362"))
        Dim DockAreaPane5 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("58d400c6-8c57-4a86-89f7-b1c0e162dccf"))
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton3 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton7 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton6 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton8 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton5 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton4 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraButton12 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton10 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton14 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton9 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton15 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton16 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton19 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton17 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraButton50 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton49 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton43 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton48 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton44 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton47 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton45 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton46 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraButton31 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton27 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton29 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton28 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton30 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraButton25 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton26 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton23 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton22 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton21 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton18 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraButton39 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton38 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton41 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton40 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton42 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel4 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdReset3D = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTrackPerspective = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTrackScale = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.cmdRotZPlus = New Infragistics.Win.Misc.UltraButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdRotBottom = New Infragistics.Win.Misc.UltraButton()
        Me.cmdRotZMinus = New Infragistics.Win.Misc.UltraButton()
        Me.cmdRotTop = New Infragistics.Win.Misc.UltraButton()
        Me.cmdRotLeft = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdRotRight = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanColorPicker = New Infragistics.Win.Misc.UltraPanel()
        Me.DrabetroColorPicker1 = New dranovo.drabetroColorPicker()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdCustomColors = New Infragistics.Win.Misc.UltraButton()
        Me.cmdChartTitel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraOptionColor = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTrackTitelExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraCheckTitleTOP = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTrackLabelLength = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.UltraComboLegend = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraButton33 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton32 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton36 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton34 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton37 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton20 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton24 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton35 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton11 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton13 = New Infragistics.Win.Misc.UltraButton()
        Me.templateUltraChart_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraButton51 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me._templateUltraChart_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._templateUltraChart_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._templateUltraChart_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.F1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._templateUltraChartUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._templateUltraChartUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._templateUltraChartUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._templateUltraChartUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._templateUltraChartAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.F2 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.F3 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.F4 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.F5 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.F6 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.WindowDockingArea4 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl3.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.UltraPanel4.ClientArea.SuspendLayout()
        Me.UltraPanel4.SuspendLayout()
        CType(Me.UltraTrackPerspective, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTrackScale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.UltraPanColorPicker.ClientArea.SuspendLayout()
        Me.UltraPanColorPicker.SuspendLayout()
        CType(Me.UltraOptionColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTrackTitelExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckTitleTOP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTrackLabelLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.templateUltraChart_Fill_Panel.SuspendLayout()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea4.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.AutoScroll = True
        Me.UltraTabPageControl8.Controls.Add(Me.UltraButton2)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraButton3)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraButton7)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraButton6)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraButton8)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraButton5)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraButton4)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(30, 1)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(255, 293)
        '
        'UltraButton2
        '
        Me.UltraButton2.AcceptsFocus = False
        Appearance1.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Me.UltraButton2.Appearance = Appearance1
        Me.UltraButton2.AutoSize = True
        Me.UltraButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton2.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton2.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton2.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton2.TabIndex = 1
        Me.UltraButton2.TabStop = False
        Me.UltraButton2.Tag = "47"
        Me.UltraButton2.UseAppStyling = False
        Me.UltraButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton3
        '
        Me.UltraButton3.AcceptsFocus = False
        Appearance2.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Me.UltraButton3.Appearance = Appearance2
        Me.UltraButton3.AutoSize = True
        Me.UltraButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton3.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton3.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton3.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton3.TabIndex = 2
        Me.UltraButton3.TabStop = False
        Me.UltraButton3.Tag = "45"
        Me.UltraButton3.UseAppStyling = False
        Me.UltraButton3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton7
        '
        Me.UltraButton7.AcceptsFocus = False
        Appearance3.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Me.UltraButton7.Appearance = Appearance3
        Me.UltraButton7.AutoSize = True
        Me.UltraButton7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton7.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton7.Location = New System.Drawing.Point(5, 98)
        Me.UltraButton7.Name = "UltraButton7"
        Me.UltraButton7.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton7.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton7.TabIndex = 7
        Me.UltraButton7.TabStop = False
        Me.UltraButton7.Tag = "50"
        Me.UltraButton7.UseAppStyling = False
        Me.UltraButton7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton6
        '
        Me.UltraButton6.AcceptsFocus = False
        Appearance4.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        Me.UltraButton6.Appearance = Appearance4
        Me.UltraButton6.AutoSize = True
        Me.UltraButton6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton6.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton6.Location = New System.Drawing.Point(104, 98)
        Me.UltraButton6.Name = "UltraButton6"
        Me.UltraButton6.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton6.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton6.TabIndex = 3
        Me.UltraButton6.TabStop = False
        Me.UltraButton6.Tag = "48"
        Me.UltraButton6.UseAppStyling = False
        Me.UltraButton6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton8
        '
        Me.UltraButton8.AcceptsFocus = False
        Appearance5.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Me.UltraButton8.Appearance = Appearance5
        Me.UltraButton8.AutoSize = True
        Me.UltraButton8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton8.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton8.Location = New System.Drawing.Point(5, 191)
        Me.UltraButton8.Name = "UltraButton8"
        Me.UltraButton8.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton8.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton8.TabIndex = 6
        Me.UltraButton8.TabStop = False
        Me.UltraButton8.Tag = "35"
        Me.UltraButton8.UseAppStyling = False
        Me.UltraButton8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton5
        '
        Me.UltraButton5.AcceptsFocus = False
        Appearance6.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Me.UltraButton5.Appearance = Appearance6
        Me.UltraButton5.AutoSize = True
        Me.UltraButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton5.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton5.Location = New System.Drawing.Point(104, 191)
        Me.UltraButton5.Name = "UltraButton5"
        Me.UltraButton5.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton5.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton5.TabIndex = 4
        Me.UltraButton5.TabStop = False
        Me.UltraButton5.Tag = "13"
        Me.UltraButton5.UseAppStyling = False
        Me.UltraButton5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton4
        '
        Me.UltraButton4.AcceptsFocus = False
        Appearance7.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Me.UltraButton4.Appearance = Appearance7
        Me.UltraButton4.AutoSize = True
        Me.UltraButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton4.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton4.Location = New System.Drawing.Point(5, 284)
        Me.UltraButton4.Name = "UltraButton4"
        Me.UltraButton4.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton4.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton4.TabIndex = 5
        Me.UltraButton4.TabStop = False
        Me.UltraButton4.Tag = "10"
        Me.UltraButton4.UseAppStyling = False
        Me.UltraButton4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.AutoScroll = True
        Me.UltraTabPageControl9.Controls.Add(Me.UltraButton12)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraButton10)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraButton14)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraButton9)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraButton15)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraButton1)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraButton16)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraButton19)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraButton17)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(255, 293)
        '
        'UltraButton12
        '
        Me.UltraButton12.AcceptsFocus = False
        Appearance8.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Me.UltraButton12.Appearance = Appearance8
        Me.UltraButton12.AutoSize = True
        Me.UltraButton12.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton12.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton12.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton12.Name = "UltraButton12"
        Me.UltraButton12.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton12.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton12.TabIndex = 9
        Me.UltraButton12.TabStop = False
        Me.UltraButton12.Tag = "15"
        Me.UltraButton12.UseAppStyling = False
        Me.UltraButton12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton10
        '
        Me.UltraButton10.AcceptsFocus = False
        Appearance9.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Me.UltraButton10.Appearance = Appearance9
        Me.UltraButton10.AutoSize = True
        Me.UltraButton10.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton10.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton10.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton10.Name = "UltraButton10"
        Me.UltraButton10.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton10.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton10.TabIndex = 11
        Me.UltraButton10.TabStop = False
        Me.UltraButton10.Tag = "33"
        Me.UltraButton10.UseAppStyling = False
        Me.UltraButton10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton14
        '
        Me.UltraButton14.AcceptsFocus = False
        Appearance10.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.UltraButton14.Appearance = Appearance10
        Me.UltraButton14.AutoSize = True
        Me.UltraButton14.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton14.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton14.Location = New System.Drawing.Point(5, 98)
        Me.UltraButton14.Name = "UltraButton14"
        Me.UltraButton14.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton14.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton14.TabIndex = 19
        Me.UltraButton14.TabStop = False
        Me.UltraButton14.Tag = "2"
        Me.UltraButton14.UseAppStyling = False
        Me.UltraButton14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton9
        '
        Me.UltraButton9.AcceptsFocus = False
        Appearance11.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Me.UltraButton9.Appearance = Appearance11
        Me.UltraButton9.AutoSize = True
        Me.UltraButton9.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton9.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton9.Location = New System.Drawing.Point(104, 98)
        Me.UltraButton9.Name = "UltraButton9"
        Me.UltraButton9.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton9.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton9.TabIndex = 12
        Me.UltraButton9.TabStop = False
        Me.UltraButton9.Tag = "30"
        Me.UltraButton9.UseAppStyling = False
        Me.UltraButton9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton15
        '
        Me.UltraButton15.AcceptsFocus = False
        Appearance12.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.UltraButton15.Appearance = Appearance12
        Me.UltraButton15.AutoSize = True
        Me.UltraButton15.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton15.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton15.Location = New System.Drawing.Point(5, 191)
        Me.UltraButton15.Name = "UltraButton15"
        Me.UltraButton15.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton15.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton15.TabIndex = 18
        Me.UltraButton15.TabStop = False
        Me.UltraButton15.Tag = "22"
        Me.UltraButton15.UseAppStyling = False
        Me.UltraButton15.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton1
        '
        Me.UltraButton1.AcceptsFocus = False
        Appearance13.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.UltraButton1.Appearance = Appearance13
        Me.UltraButton1.AutoSize = True
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton1.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton1.Location = New System.Drawing.Point(104, 191)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton1.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton1.TabIndex = 13
        Me.UltraButton1.TabStop = False
        Me.UltraButton1.Tag = "46"
        Me.UltraButton1.UseAppStyling = False
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton16
        '
        Me.UltraButton16.AcceptsFocus = False
        Appearance14.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.UltraButton16.Appearance = Appearance14
        Me.UltraButton16.AutoSize = True
        Me.UltraButton16.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton16.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton16.Location = New System.Drawing.Point(5, 284)
        Me.UltraButton16.Name = "UltraButton16"
        Me.UltraButton16.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton16.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton16.TabIndex = 17
        Me.UltraButton16.TabStop = False
        Me.UltraButton16.Tag = "20"
        Me.UltraButton16.UseAppStyling = False
        Me.UltraButton16.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton19
        '
        Me.UltraButton19.AcceptsFocus = False
        Appearance15.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.UltraButton19.Appearance = Appearance15
        Me.UltraButton19.AutoSize = True
        Me.UltraButton19.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton19.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton19.Location = New System.Drawing.Point(104, 284)
        Me.UltraButton19.Name = "UltraButton19"
        Me.UltraButton19.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton19.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton19.TabIndex = 14
        Me.UltraButton19.TabStop = False
        Me.UltraButton19.Tag = "44"
        Me.UltraButton19.UseAppStyling = False
        Me.UltraButton19.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton17
        '
        Me.UltraButton17.AcceptsFocus = False
        Appearance16.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.UltraButton17.Appearance = Appearance16
        Me.UltraButton17.AutoSize = True
        Me.UltraButton17.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton17.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton17.Location = New System.Drawing.Point(5, 377)
        Me.UltraButton17.Name = "UltraButton17"
        Me.UltraButton17.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton17.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton17.TabIndex = 16
        Me.UltraButton17.TabStop = False
        Me.UltraButton17.Tag = "4"
        Me.UltraButton17.UseAppStyling = False
        Me.UltraButton17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.AutoScroll = True
        Me.UltraTabPageControl6.Controls.Add(Me.UltraButton50)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraButton49)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraButton43)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraButton48)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraButton44)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraButton47)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraButton45)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraButton46)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 22)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(284, 272)
        '
        'UltraButton50
        '
        Me.UltraButton50.AcceptsFocus = False
        Appearance17.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        Me.UltraButton50.Appearance = Appearance17
        Me.UltraButton50.AutoSize = True
        Me.UltraButton50.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton50.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton50.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton50.Name = "UltraButton50"
        Me.UltraButton50.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton50.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton50.TabIndex = 42
        Me.UltraButton50.TabStop = False
        Me.UltraButton50.Tag = "36"
        Me.UltraButton50.UseAppStyling = False
        Me.UltraButton50.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton49
        '
        Me.UltraButton49.AcceptsFocus = False
        Appearance18.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        Me.UltraButton49.Appearance = Appearance18
        Me.UltraButton49.AutoSize = True
        Me.UltraButton49.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton49.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton49.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton49.Name = "UltraButton49"
        Me.UltraButton49.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton49.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton49.TabIndex = 43
        Me.UltraButton49.TabStop = False
        Me.UltraButton49.Tag = "37"
        Me.UltraButton49.UseAppStyling = False
        Me.UltraButton49.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton43
        '
        Me.UltraButton43.AcceptsFocus = False
        Appearance19.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        Me.UltraButton43.Appearance = Appearance19
        Me.UltraButton43.AutoSize = True
        Me.UltraButton43.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton43.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton43.Location = New System.Drawing.Point(5, 98)
        Me.UltraButton43.Name = "UltraButton43"
        Me.UltraButton43.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton43.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton43.TabIndex = 49
        Me.UltraButton43.TabStop = False
        Me.UltraButton43.Tag = "8"
        Me.UltraButton43.UseAppStyling = False
        Me.UltraButton43.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton48
        '
        Me.UltraButton48.AcceptsFocus = False
        Appearance20.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Me.UltraButton48.Appearance = Appearance20
        Me.UltraButton48.AutoSize = True
        Me.UltraButton48.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton48.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton48.Location = New System.Drawing.Point(104, 98)
        Me.UltraButton48.Name = "UltraButton48"
        Me.UltraButton48.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton48.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton48.TabIndex = 44
        Me.UltraButton48.TabStop = False
        Me.UltraButton48.Tag = "17"
        Me.UltraButton48.UseAppStyling = False
        Me.UltraButton48.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton44
        '
        Me.UltraButton44.AcceptsFocus = False
        Appearance21.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        Me.UltraButton44.Appearance = Appearance21
        Me.UltraButton44.AutoSize = True
        Me.UltraButton44.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton44.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton44.Location = New System.Drawing.Point(5, 191)
        Me.UltraButton44.Name = "UltraButton44"
        Me.UltraButton44.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton44.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton44.TabIndex = 48
        Me.UltraButton44.TabStop = False
        Me.UltraButton44.Tag = "9"
        Me.UltraButton44.UseAppStyling = False
        Me.UltraButton44.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton47
        '
        Me.UltraButton47.AcceptsFocus = False
        Appearance22.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Me.UltraButton47.Appearance = Appearance22
        Me.UltraButton47.AutoSize = True
        Me.UltraButton47.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton47.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton47.Location = New System.Drawing.Point(104, 191)
        Me.UltraButton47.Name = "UltraButton47"
        Me.UltraButton47.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton47.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton47.TabIndex = 45
        Me.UltraButton47.TabStop = False
        Me.UltraButton47.Tag = "18"
        Me.UltraButton47.UseAppStyling = False
        Me.UltraButton47.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton45
        '
        Me.UltraButton45.AcceptsFocus = False
        Appearance23.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        Me.UltraButton45.Appearance = Appearance23
        Me.UltraButton45.AutoSize = True
        Me.UltraButton45.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton45.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton45.Location = New System.Drawing.Point(5, 284)
        Me.UltraButton45.Name = "UltraButton45"
        Me.UltraButton45.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton45.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton45.TabIndex = 47
        Me.UltraButton45.TabStop = False
        Me.UltraButton45.Tag = "39"
        Me.UltraButton45.UseAppStyling = False
        Me.UltraButton45.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton46
        '
        Me.UltraButton46.AcceptsFocus = False
        Appearance24.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.UltraButton46.Appearance = Appearance24
        Me.UltraButton46.AutoSize = True
        Me.UltraButton46.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton46.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton46.Location = New System.Drawing.Point(104, 284)
        Me.UltraButton46.Name = "UltraButton46"
        Me.UltraButton46.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton46.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton46.TabIndex = 46
        Me.UltraButton46.TabStop = False
        Me.UltraButton46.Tag = "38"
        Me.UltraButton46.UseAppStyling = False
        Me.UltraButton46.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.AutoScroll = True
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton31)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton27)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton29)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton28)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton30)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(284, 272)
        '
        'UltraButton31
        '
        Me.UltraButton31.AcceptsFocus = False
        Appearance25.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Me.UltraButton31.Appearance = Appearance25
        Me.UltraButton31.AutoSize = True
        Me.UltraButton31.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton31.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton31.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton31.Name = "UltraButton31"
        Me.UltraButton31.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton31.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton31.TabIndex = 27
        Me.UltraButton31.TabStop = False
        Me.UltraButton31.Tag = "16"
        Me.UltraButton31.UseAppStyling = False
        Me.UltraButton31.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton27
        '
        Me.UltraButton27.AcceptsFocus = False
        Appearance26.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        Me.UltraButton27.Appearance = Appearance26
        Me.UltraButton27.AutoSize = True
        Me.UltraButton27.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton27.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton27.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton27.Name = "UltraButton27"
        Me.UltraButton27.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton27.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton27.TabIndex = 31
        Me.UltraButton27.TabStop = False
        Me.UltraButton27.Tag = "1"
        Me.UltraButton27.UseAppStyling = False
        Me.UltraButton27.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton29
        '
        Me.UltraButton29.AcceptsFocus = False
        Appearance27.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        Me.UltraButton29.Appearance = Appearance27
        Me.UltraButton29.AutoSize = True
        Me.UltraButton29.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton29.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton29.Location = New System.Drawing.Point(5, 98)
        Me.UltraButton29.Name = "UltraButton29"
        Me.UltraButton29.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton29.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton29.TabIndex = 29
        Me.UltraButton29.TabStop = False
        Me.UltraButton29.Tag = "23"
        Me.UltraButton29.UseAppStyling = False
        Me.UltraButton29.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton28
        '
        Me.UltraButton28.AcceptsFocus = False
        Appearance28.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        Me.UltraButton28.Appearance = Appearance28
        Me.UltraButton28.AutoSize = True
        Me.UltraButton28.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton28.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton28.Location = New System.Drawing.Point(104, 98)
        Me.UltraButton28.Name = "UltraButton28"
        Me.UltraButton28.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton28.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton28.TabIndex = 30
        Me.UltraButton28.TabStop = False
        Me.UltraButton28.Tag = "0"
        Me.UltraButton28.UseAppStyling = False
        Me.UltraButton28.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton30
        '
        Me.UltraButton30.AcceptsFocus = False
        Appearance29.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        Me.UltraButton30.Appearance = Appearance29
        Me.UltraButton30.AutoSize = True
        Me.UltraButton30.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton30.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton30.Location = New System.Drawing.Point(5, 191)
        Me.UltraButton30.Name = "UltraButton30"
        Me.UltraButton30.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton30.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton30.TabIndex = 28
        Me.UltraButton30.TabStop = False
        Me.UltraButton30.Tag = "29"
        Me.UltraButton30.UseAppStyling = False
        Me.UltraButton30.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraTabControl3)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 55)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(286, 295)
        '
        'UltraTabControl3
        '
        Me.UltraTabControl3.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl3.Name = "UltraTabControl3"
        Me.UltraTabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl3.Size = New System.Drawing.Size(286, 295)
        Me.UltraTabControl3.TabIndex = 8
        Me.UltraTabControl3.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "3-D"
        UltraTab2.TabPage = Me.UltraTabPageControl9
        UltraTab2.Text = "2-D"
        Me.UltraTabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl3.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.UltraTabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(255, 293)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.AutoScroll = True
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton25)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton26)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton23)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton22)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton21)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton18)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(286, 295)
        '
        'UltraButton25
        '
        Me.UltraButton25.AcceptsFocus = False
        Appearance30.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Me.UltraButton25.Appearance = Appearance30
        Me.UltraButton25.AutoSize = True
        Me.UltraButton25.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton25.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton25.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton25.Name = "UltraButton25"
        Me.UltraButton25.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton25.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton25.TabIndex = 27
        Me.UltraButton25.TabStop = False
        Me.UltraButton25.Tag = "49"
        Me.UltraButton25.UseAppStyling = False
        Me.UltraButton25.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton26
        '
        Me.UltraButton26.AcceptsFocus = False
        Appearance31.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Me.UltraButton26.Appearance = Appearance31
        Me.UltraButton26.AutoSize = True
        Me.UltraButton26.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton26.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton26.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton26.Name = "UltraButton26"
        Me.UltraButton26.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton26.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton26.TabIndex = 26
        Me.UltraButton26.TabStop = False
        Me.UltraButton26.Tag = "11"
        Me.UltraButton26.UseAppStyling = False
        Me.UltraButton26.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton23
        '
        Me.UltraButton23.AcceptsFocus = False
        Appearance32.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Me.UltraButton23.Appearance = Appearance32
        Me.UltraButton23.AutoSize = True
        Me.UltraButton23.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton23.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton23.Location = New System.Drawing.Point(5, 98)
        Me.UltraButton23.Name = "UltraButton23"
        Me.UltraButton23.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton23.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton23.TabIndex = 21
        Me.UltraButton23.TabStop = False
        Me.UltraButton23.Tag = "32"
        Me.UltraButton23.UseAppStyling = False
        Me.UltraButton23.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton22
        '
        Me.UltraButton22.AcceptsFocus = False
        Appearance33.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        Me.UltraButton22.Appearance = Appearance33
        Me.UltraButton22.AutoSize = True
        Me.UltraButton22.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton22.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton22.Location = New System.Drawing.Point(104, 98)
        Me.UltraButton22.Name = "UltraButton22"
        Me.UltraButton22.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton22.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton22.TabIndex = 22
        Me.UltraButton22.TabStop = False
        Me.UltraButton22.Tag = "31"
        Me.UltraButton22.UseAppStyling = False
        Me.UltraButton22.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton21
        '
        Me.UltraButton21.AcceptsFocus = False
        Appearance34.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Me.UltraButton21.Appearance = Appearance34
        Me.UltraButton21.AutoSize = True
        Me.UltraButton21.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton21.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton21.Location = New System.Drawing.Point(5, 191)
        Me.UltraButton21.Name = "UltraButton21"
        Me.UltraButton21.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton21.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton21.TabIndex = 23
        Me.UltraButton21.TabStop = False
        Me.UltraButton21.Tag = "21"
        Me.UltraButton21.UseAppStyling = False
        Me.UltraButton21.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton18
        '
        Me.UltraButton18.AcceptsFocus = False
        Appearance35.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.UltraButton18.Appearance = Appearance35
        Me.UltraButton18.AutoSize = True
        Me.UltraButton18.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton18.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton18.Location = New System.Drawing.Point(104, 191)
        Me.UltraButton18.Name = "UltraButton18"
        Me.UltraButton18.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton18.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton18.TabIndex = 25
        Me.UltraButton18.TabStop = False
        Me.UltraButton18.Tag = "3"
        Me.UltraButton18.UseAppStyling = False
        Me.UltraButton18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraTabControl2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(286, 295)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(286, 295)
        Me.UltraTabControl2.TabIndex = 7
        Me.UltraTabControl2.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowFixed
        UltraTab3.TabPage = Me.UltraTabPageControl6
        UltraTab3.Text = "3-D"
        UltraTab4.TabPage = Me.UltraTabPageControl7
        UltraTab4.Text = "2-D"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(284, 272)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.AutoScroll = True
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton39)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton38)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton41)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton40)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton42)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(286, 295)
        '
        'UltraButton39
        '
        Me.UltraButton39.AcceptsFocus = False
        Appearance36.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        Me.UltraButton39.Appearance = Appearance36
        Me.UltraButton39.AutoSize = True
        Me.UltraButton39.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton39.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton39.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton39.Name = "UltraButton39"
        Me.UltraButton39.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton39.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton39.TabIndex = 40
        Me.UltraButton39.TabStop = False
        Me.UltraButton39.Tag = "5"
        Me.UltraButton39.UseAppStyling = False
        Me.UltraButton39.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton38
        '
        Me.UltraButton38.AcceptsFocus = False
        Appearance37.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        Me.UltraButton38.Appearance = Appearance37
        Me.UltraButton38.AutoSize = True
        Me.UltraButton38.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton38.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton38.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton38.Name = "UltraButton38"
        Me.UltraButton38.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton38.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton38.TabIndex = 41
        Me.UltraButton38.TabStop = False
        Me.UltraButton38.Tag = "40"
        Me.UltraButton38.UseAppStyling = False
        Me.UltraButton38.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton41
        '
        Me.UltraButton41.AcceptsFocus = False
        Appearance38.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Me.UltraButton41.Appearance = Appearance38
        Me.UltraButton41.AutoSize = True
        Me.UltraButton41.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton41.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton41.Location = New System.Drawing.Point(5, 98)
        Me.UltraButton41.Name = "UltraButton41"
        Me.UltraButton41.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton41.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton41.TabIndex = 35
        Me.UltraButton41.TabStop = False
        Me.UltraButton41.Tag = "12"
        Me.UltraButton41.UseAppStyling = False
        Me.UltraButton41.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton40
        '
        Me.UltraButton40.AcceptsFocus = False
        Appearance39.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Me.UltraButton40.Appearance = Appearance39
        Me.UltraButton40.AutoSize = True
        Me.UltraButton40.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton40.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton40.Location = New System.Drawing.Point(104, 98)
        Me.UltraButton40.Name = "UltraButton40"
        Me.UltraButton40.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton40.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton40.TabIndex = 36
        Me.UltraButton40.TabStop = False
        Me.UltraButton40.Tag = "43"
        Me.UltraButton40.UseAppStyling = False
        Me.UltraButton40.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton42
        '
        Me.UltraButton42.AcceptsFocus = False
        Appearance40.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.UltraButton42.Appearance = Appearance40
        Me.UltraButton42.AutoSize = True
        Me.UltraButton42.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton42.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton42.Location = New System.Drawing.Point(5, 191)
        Me.UltraButton42.Name = "UltraButton42"
        Me.UltraButton42.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton42.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton42.TabIndex = 34
        Me.UltraButton42.TabStop = False
        Me.UltraButton42.Tag = "42"
        Me.UltraButton42.UseAppStyling = False
        Me.UltraButton42.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraPanel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(286, 295)
        '
        'UltraPanel1
        '
        Me.UltraPanel1.AutoScroll = True
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(286, 295)
        Me.UltraPanel1.TabIndex = 0
        '
        'UltraPanel4
        '
        Me.UltraPanel4.AutoScroll = True
        '
        'UltraPanel4.ClientArea
        '
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel14)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel13)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.cmdReset3D)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel11)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel6)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel10)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraTrackPerspective)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel9)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraTrackScale)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.cmdRotZPlus)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.cmdRotBottom)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.cmdRotZMinus)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.cmdRotTop)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.cmdRotLeft)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel7)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel8)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.cmdRotRight)
        Me.UltraPanel4.Location = New System.Drawing.Point(0, 19)
        Me.UltraPanel4.Name = "UltraPanel4"
        Me.UltraPanel4.Size = New System.Drawing.Size(288, 0)
        Me.UltraPanel4.TabIndex = 9
        '
        'UltraLabel14
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.Image = My.Resources.Resources.OP10_Info_24
        Me.UltraLabel14.Appearance = Appearance41
        Me.UltraLabel14.AutoSize = True
        Me.UltraLabel14.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel14.Location = New System.Drawing.Point(26, 228)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(24, 24)
        Me.UltraLabel14.TabIndex = 33
        '
        'UltraLabel13
        '
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Appearance42.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance42.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel13.Appearance = Appearance42
        Me.UltraLabel13.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel13.Location = New System.Drawing.Point(59, 228)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(208, 69)
        Me.UltraLabel13.TabIndex = 31
        Me.UltraLabel13.Text = "Sie können die Grafik dreidimensional bewegen indem Sie die Maus über dem Diagram" & _
    "mbereich bewegen und gleichzeitig die ALT- und STRG- Tasten gedrückt halten."
        Me.UltraLabel13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdReset3D
        '
        Me.cmdReset3D.AcceptsFocus = False
        Me.cmdReset3D.AutoSize = True
        Me.cmdReset3D.Location = New System.Drawing.Point(42, 16)
        Me.cmdReset3D.Name = "cmdReset3D"
        Me.cmdReset3D.Padding = New System.Drawing.Size(2, 0)
        Me.cmdReset3D.Size = New System.Drawing.Size(82, 20)
        Me.cmdReset3D.TabIndex = 21
        Me.cmdReset3D.TabStop = False
        Me.cmdReset3D.Text = "Zurücksetzen"
        Me.cmdReset3D.WrapText = False
        '
        'UltraLabel11
        '
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel11.Appearance = Appearance43
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.Location = New System.Drawing.Point(86, 179)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(52, 14)
        Me.UltraLabel11.TabIndex = 30
        Me.UltraLabel11.Text = "Z_Achse:"
        '
        'UltraLabel6
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel6.Appearance = Appearance44
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(15, 55)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(39, 14)
        Me.UltraLabel6.TabIndex = 24
        Me.UltraLabel6.Text = "Größe:"
        '
        'UltraLabel10
        '
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel10.Appearance = Appearance45
        Me.UltraLabel10.AutoSize = True
        Me.UltraLabel10.Location = New System.Drawing.Point(86, 155)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(50, 14)
        Me.UltraLabel10.TabIndex = 29
        Me.UltraLabel10.Text = "Y-Achse:"
        '
        'UltraTrackPerspective
        '
        Appearance46.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraTrackPerspective.Appearance = Appearance46
        Me.UltraTrackPerspective.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackPerspective.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackPerspective.Location = New System.Drawing.Point(84, 84)
        Me.UltraTrackPerspective.MaxValue = 100
        Me.UltraTrackPerspective.Name = "UltraTrackPerspective"
        Me.UltraTrackPerspective.Size = New System.Drawing.Size(129, 23)
        Me.UltraTrackPerspective.TabIndex = 22
        Me.UltraTrackPerspective.UseAppStyling = False
        Me.UltraTrackPerspective.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackPerspective.Value = 50
        Me.UltraTrackPerspective.ValueObject = 50
        Me.UltraTrackPerspective.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Office2007
        '
        'UltraLabel9
        '
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel9.Appearance = Appearance47
        Me.UltraLabel9.AutoSize = True
        Me.UltraLabel9.Location = New System.Drawing.Point(86, 129)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(50, 14)
        Me.UltraLabel9.TabIndex = 28
        Me.UltraLabel9.Text = "X-Achse:"
        '
        'UltraTrackScale
        '
        Appearance48.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraTrackScale.Appearance = Appearance48
        Me.UltraTrackScale.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackScale.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackScale.Location = New System.Drawing.Point(83, 55)
        Me.UltraTrackScale.MaxValue = 100
        Me.UltraTrackScale.Name = "UltraTrackScale"
        Me.UltraTrackScale.Size = New System.Drawing.Size(129, 23)
        Me.UltraTrackScale.TabIndex = 23
        Me.UltraTrackScale.UseAppStyling = False
        Me.UltraTrackScale.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackScale.Value = 65
        Me.UltraTrackScale.ValueObject = 65
        Me.UltraTrackScale.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Office2007
        '
        'cmdRotZPlus
        '
        Me.cmdRotZPlus.AcceptsFocus = False
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Appearance49.Image = "Add.png"
        Me.cmdRotZPlus.Appearance = Appearance49
        Me.cmdRotZPlus.AutoSize = True
        Me.cmdRotZPlus.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdRotZPlus.ImageList = Me.ImageList1
        Me.cmdRotZPlus.ImageSize = New System.Drawing.Size(12, 12)
        Me.cmdRotZPlus.Location = New System.Drawing.Point(192, 179)
        Me.cmdRotZPlus.Name = "cmdRotZPlus"
        Me.cmdRotZPlus.Size = New System.Drawing.Size(16, 16)
        Me.cmdRotZPlus.TabIndex = 5
        Me.cmdRotZPlus.TabStop = False
        UltraToolTipInfo1.ToolTipText = "Z- Achse: +"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdRotZPlus, UltraToolTipInfo1)
        Me.cmdRotZPlus.UseAppStyling = False
        Me.cmdRotZPlus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Add.png")
        Me.ImageList1.Images.SetKeyName(1, "MinusGreen.png")
        '
        'cmdRotBottom
        '
        Me.cmdRotBottom.AcceptsFocus = False
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Appearance50.Image = "MinusGreen.png"
        Me.cmdRotBottom.Appearance = Appearance50
        Me.cmdRotBottom.AutoSize = True
        Me.cmdRotBottom.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdRotBottom.ImageList = Me.ImageList1
        Me.cmdRotBottom.ImageSize = New System.Drawing.Size(12, 12)
        Me.cmdRotBottom.Location = New System.Drawing.Point(160, 131)
        Me.cmdRotBottom.Name = "cmdRotBottom"
        Me.cmdRotBottom.Size = New System.Drawing.Size(16, 16)
        Me.cmdRotBottom.TabIndex = 3
        Me.cmdRotBottom.TabStop = False
        UltraToolTipInfo2.ToolTipText = "X- Achse: -"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdRotBottom, UltraToolTipInfo2)
        Me.cmdRotBottom.UseAppStyling = False
        Me.cmdRotBottom.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdRotZMinus
        '
        Me.cmdRotZMinus.AcceptsFocus = False
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Appearance51.Image = "MinusGreen.png"
        Me.cmdRotZMinus.Appearance = Appearance51
        Me.cmdRotZMinus.AutoSize = True
        Me.cmdRotZMinus.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdRotZMinus.ImageList = Me.ImageList1
        Me.cmdRotZMinus.ImageSize = New System.Drawing.Size(12, 12)
        Me.cmdRotZMinus.Location = New System.Drawing.Point(160, 179)
        Me.cmdRotZMinus.Name = "cmdRotZMinus"
        Me.cmdRotZMinus.Size = New System.Drawing.Size(16, 16)
        Me.cmdRotZMinus.TabIndex = 4
        Me.cmdRotZMinus.TabStop = False
        UltraToolTipInfo3.ToolTipText = "Z- Achse: -"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdRotZMinus, UltraToolTipInfo3)
        Me.cmdRotZMinus.UseAppStyling = False
        Me.cmdRotZMinus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdRotTop
        '
        Me.cmdRotTop.AcceptsFocus = False
        Appearance52.BackColor = System.Drawing.Color.Transparent
        Appearance52.Image = "Add.png"
        Me.cmdRotTop.Appearance = Appearance52
        Me.cmdRotTop.AutoSize = True
        Me.cmdRotTop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdRotTop.ImageList = Me.ImageList1
        Me.cmdRotTop.ImageSize = New System.Drawing.Size(12, 12)
        Me.cmdRotTop.Location = New System.Drawing.Point(192, 129)
        Me.cmdRotTop.Name = "cmdRotTop"
        Me.cmdRotTop.Size = New System.Drawing.Size(16, 16)
        Me.cmdRotTop.TabIndex = 2
        Me.cmdRotTop.TabStop = False
        UltraToolTipInfo4.ToolTipText = "X- Achse: +"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdRotTop, UltraToolTipInfo4)
        Me.cmdRotTop.UseAppStyling = False
        Me.cmdRotTop.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdRotLeft
        '
        Me.cmdRotLeft.AcceptsFocus = False
        Appearance53.BackColor = System.Drawing.Color.Transparent
        Appearance53.Image = "MinusGreen.png"
        Me.cmdRotLeft.Appearance = Appearance53
        Me.cmdRotLeft.AutoSize = True
        Me.cmdRotLeft.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdRotLeft.ImageList = Me.ImageList1
        Me.cmdRotLeft.ImageSize = New System.Drawing.Size(12, 12)
        Me.cmdRotLeft.Location = New System.Drawing.Point(160, 155)
        Me.cmdRotLeft.Name = "cmdRotLeft"
        Me.cmdRotLeft.Size = New System.Drawing.Size(16, 16)
        Me.cmdRotLeft.TabIndex = 0
        Me.cmdRotLeft.TabStop = False
        UltraToolTipInfo5.ToolTipText = "Y- Achse: -"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdRotLeft, UltraToolTipInfo5)
        Me.cmdRotLeft.UseAppStyling = False
        Me.cmdRotLeft.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel7.Appearance = Appearance54
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.Location = New System.Drawing.Point(16, 84)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(67, 14)
        Me.UltraLabel7.TabIndex = 25
        Me.UltraLabel7.Text = "Perspektive:"
        '
        'UltraLabel8
        '
        Appearance55.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel8.Appearance = Appearance55
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.Location = New System.Drawing.Point(16, 113)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(50, 14)
        Me.UltraLabel8.TabIndex = 27
        Me.UltraLabel8.Text = "Rotieren:"
        '
        'cmdRotRight
        '
        Me.cmdRotRight.AcceptsFocus = False
        Appearance56.BackColor = System.Drawing.Color.Transparent
        Appearance56.Image = "Add.png"
        Me.cmdRotRight.Appearance = Appearance56
        Me.cmdRotRight.AutoSize = True
        Me.cmdRotRight.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdRotRight.ImageList = Me.ImageList1
        Me.cmdRotRight.ImageSize = New System.Drawing.Size(12, 12)
        Me.cmdRotRight.Location = New System.Drawing.Point(192, 155)
        Me.cmdRotRight.Name = "cmdRotRight"
        Me.cmdRotRight.Size = New System.Drawing.Size(16, 16)
        Me.cmdRotRight.TabIndex = 1
        Me.cmdRotRight.TabStop = False
        UltraToolTipInfo6.ToolTipText = "Y- Achse: +"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdRotRight, UltraToolTipInfo6)
        Me.cmdRotRight.UseAppStyling = False
        Me.cmdRotRight.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel2
        '
        Me.UltraPanel2.AutoScroll = True
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraPanColorPicker)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel12)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.cmdCustomColors)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.cmdChartTitel)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraOptionColor)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel5)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraNumericEditor1)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraTrackTitelExtent)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraCheckTitleTOP)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraTrackLabelLength)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraComboLegend)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.UltraPanel2.Location = New System.Drawing.Point(0, 19)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(288, 0)
        Me.UltraPanel2.TabIndex = 8
        '
        'UltraPanColorPicker
        '
        Appearance57.BackColor = System.Drawing.Color.Transparent
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanColorPicker.Appearance = Appearance57
        Me.UltraPanColorPicker.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanColorPicker.ClientArea
        '
        Me.UltraPanColorPicker.ClientArea.Controls.Add(Me.DrabetroColorPicker1)
        Me.UltraPanColorPicker.Location = New System.Drawing.Point(159, 244)
        Me.UltraPanColorPicker.Name = "UltraPanColorPicker"
        Me.UltraPanColorPicker.Size = New System.Drawing.Size(86, 21)
        Me.UltraPanColorPicker.TabIndex = 4
        Me.UltraPanColorPicker.UseAppStyling = False
        Me.UltraPanColorPicker.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraPanColorPicker.Visible = False
        '
        'DrabetroColorPicker1
        '
        Me.DrabetroColorPicker1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DrabetroColorPicker1.Location = New System.Drawing.Point(0, 0)
        Me.DrabetroColorPicker1.Name = "DrabetroColorPicker1"
        Me.DrabetroColorPicker1.SelectedColor = System.Drawing.Color.Red
        Me.DrabetroColorPicker1.Size = New System.Drawing.Size(84, 19)
        Me.DrabetroColorPicker1.TabIndex = 3
        Me.DrabetroColorPicker1.UseBlackAndWhite = False
        '
        'UltraLabel12
        '
        Appearance58.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel12.Appearance = Appearance58
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.Location = New System.Drawing.Point(18, 198)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(70, 14)
        Me.UltraLabel12.TabIndex = 21
        Me.UltraLabel12.Text = "Farbschema:"
        '
        'cmdCustomColors
        '
        Me.cmdCustomColors.Location = New System.Drawing.Point(159, 260)
        Me.cmdCustomColors.Name = "cmdCustomColors"
        Me.cmdCustomColors.Size = New System.Drawing.Size(88, 23)
        Me.cmdCustomColors.TabIndex = 1
        Me.cmdCustomColors.Text = "Auswahl"
        Me.cmdCustomColors.Visible = False
        '
        'cmdChartTitel
        '
        Me.cmdChartTitel.AcceptsFocus = False
        Me.cmdChartTitel.AutoSize = True
        Me.cmdChartTitel.Location = New System.Drawing.Point(172, 156)
        Me.cmdChartTitel.Name = "cmdChartTitel"
        Me.cmdChartTitel.Padding = New System.Drawing.Size(2, 0)
        Me.cmdChartTitel.Size = New System.Drawing.Size(74, 20)
        Me.cmdChartTitel.TabIndex = 20
        Me.cmdChartTitel.TabStop = False
        Me.cmdChartTitel.Text = "Text ändern"
        Me.cmdChartTitel.WrapText = False
        '
        'UltraOptionColor
        '
        Appearance59.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraOptionColor.Appearance = Appearance59
        Me.UltraOptionColor.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionColor.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionColor.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionColor.CheckedIndex = 0
        Me.UltraOptionColor.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010RadioButtonGlyphInfo
        ValueListItem1.DataValue = CType(0, Short)
        ValueListItem1.DisplayText = "zufällig"
        ValueListItem2.DataValue = CType(1, Short)
        ValueListItem2.DisplayText = "Uni abgestuft"
        ValueListItem3.DataValue = CType(2, Short)
        ValueListItem3.DisplayText = "Farben festlegen"
        Me.UltraOptionColor.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.UltraOptionColor.ItemSpacingVertical = 5
        Me.UltraOptionColor.Location = New System.Drawing.Point(26, 222)
        Me.UltraOptionColor.Name = "UltraOptionColor"
        Me.UltraOptionColor.Size = New System.Drawing.Size(115, 61)
        Me.UltraOptionColor.TabIndex = 0
        Me.UltraOptionColor.Text = "zufällig"
        Me.UltraOptionColor.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance60.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance60
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(15, 12)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(104, 14)
        Me.UltraLabel2.TabIndex = 13
        Me.UltraLabel2.Text = "Beschrfitungslänge:"
        '
        'UltraLabel5
        '
        Appearance61.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance61
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(77, 127)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(34, 14)
        Me.UltraLabel5.TabIndex = 19
        Me.UltraLabel5.Text = "Höhe:"
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(161, 32)
        Me.UltraNumericEditor1.MaskInput = "nn"
        Me.UltraNumericEditor1.MaxValue = 60
        Me.UltraNumericEditor1.MinValue = 3
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(55, 21)
        Me.UltraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.UltraNumericEditor1.TabIndex = 11
        Me.UltraNumericEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraNumericEditor1.Value = 40
        '
        'UltraTrackTitelExtent
        '
        Appearance62.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraTrackTitelExtent.Appearance = Appearance62
        Me.UltraTrackTitelExtent.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackTitelExtent.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackTitelExtent.Location = New System.Drawing.Point(117, 127)
        Me.UltraTrackTitelExtent.MaxValue = 80
        Me.UltraTrackTitelExtent.MinValue = 20
        Me.UltraTrackTitelExtent.Name = "UltraTrackTitelExtent"
        Me.UltraTrackTitelExtent.Size = New System.Drawing.Size(129, 23)
        Me.UltraTrackTitelExtent.TabIndex = 0
        Me.UltraTrackTitelExtent.UseAppStyling = False
        Me.UltraTrackTitelExtent.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackTitelExtent.Value = 33
        Me.UltraTrackTitelExtent.ValueObject = 33
        Me.UltraTrackTitelExtent.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Office2007
        '
        'UltraLabel1
        '
        Appearance63.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance63
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(222, 36)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(45, 14)
        Me.UltraLabel1.TabIndex = 12
        Me.UltraLabel1.Text = "Zeichen"
        '
        'UltraCheckTitleTOP
        '
        Appearance64.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraCheckTitleTOP.Appearance = Appearance64
        Me.UltraCheckTitleTOP.AutoSize = True
        Me.UltraCheckTitleTOP.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckTitleTOP.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckTitleTOP.Checked = True
        Me.UltraCheckTitleTOP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UltraCheckTitleTOP.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.UltraCheckTitleTOP.Location = New System.Drawing.Point(102, 96)
        Me.UltraCheckTitleTOP.Name = "UltraCheckTitleTOP"
        Me.UltraCheckTitleTOP.Size = New System.Drawing.Size(67, 17)
        Me.UltraCheckTitleTOP.TabIndex = 18
        Me.UltraCheckTitleTOP.Text = "anzeigen"
        '
        'UltraTrackLabelLength
        '
        Appearance65.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraTrackLabelLength.Appearance = Appearance65
        Me.UltraTrackLabelLength.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackLabelLength.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackLabelLength.Location = New System.Drawing.Point(39, 32)
        Me.UltraTrackLabelLength.MaxValue = 60
        Me.UltraTrackLabelLength.MinValue = 3
        Me.UltraTrackLabelLength.Name = "UltraTrackLabelLength"
        Me.UltraTrackLabelLength.Size = New System.Drawing.Size(116, 23)
        Me.UltraTrackLabelLength.TabIndex = 14
        Me.UltraTrackLabelLength.UseAppStyling = False
        Me.UltraTrackLabelLength.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackLabelLength.Value = 40
        Me.UltraTrackLabelLength.ValueObject = 40
        Me.UltraTrackLabelLength.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Office2007
        '
        'UltraComboLegend
        '
        Me.UltraComboLegend.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem4.DataValue = "LegNo"
        ValueListItem4.DisplayText = "Keine Legende"
        ValueListItem5.DataValue = "LegL"
        ValueListItem5.DisplayText = "Links"
        ValueListItem6.DataValue = "LegR"
        ValueListItem6.DisplayText = "Rechts"
        ValueListItem7.DataValue = "LegT"
        ValueListItem7.DisplayText = "Oben"
        ValueListItem8.DataValue = "LegB"
        ValueListItem8.DisplayText = "Unten"
        Me.UltraComboLegend.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
        Me.UltraComboLegend.Location = New System.Drawing.Point(102, 65)
        Me.UltraComboLegend.Name = "UltraComboLegend"
        Me.UltraComboLegend.Size = New System.Drawing.Size(144, 21)
        Me.UltraComboLegend.TabIndex = 17
        Me.UltraComboLegend.Text = "Keine Legende"
        '
        'UltraLabel3
        '
        Appearance66.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance66
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(15, 69)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(51, 14)
        Me.UltraLabel3.TabIndex = 15
        Me.UltraLabel3.Text = "Legende:"
        '
        'UltraLabel4
        '
        Appearance67.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance67
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(15, 99)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(62, 14)
        Me.UltraLabel4.TabIndex = 16
        Me.UltraLabel4.Text = "Überschrift:"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 19)
        Me.UltraTabControl1.MaxVisibleTabRows = 5
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(288, 351)
        Me.UltraTabControl1.TabIndex = 5
        Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowSizeToFit
        Me.UltraTabControl1.TabPadding = New System.Drawing.Size(2, 4)
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Flächen"
        UltraTab6.TabPage = Me.UltraTabPageControl2
        UltraTab6.Text = "Linien"
        UltraTab7.TabPage = Me.UltraTabPageControl3
        UltraTab7.Text = "Säulen"
        UltraTab8.TabPage = Me.UltraTabPageControl4
        UltraTab8.Text = "Sonstige"
        UltraTab9.Key = "favorits"
        UltraTab9.TabPage = Me.UltraTabPageControl1
        UltraTab9.Text = "Favoriten"
        UltraTab9.Visible = False
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(286, 295)
        '
        'UltraButton33
        '
        Me.UltraButton33.AcceptsFocus = False
        Appearance68.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        Me.UltraButton33.Appearance = Appearance68
        Me.UltraButton33.AutoSize = True
        Me.UltraButton33.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton33.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton33.Location = New System.Drawing.Point(10, 13)
        Me.UltraButton33.Name = "UltraButton33"
        Me.UltraButton33.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton33.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton33.TabIndex = 38
        Me.UltraButton33.TabStop = False
        Me.UltraButton33.Tag = "27"
        Me.UltraButton33.UseAppStyling = False
        Me.UltraButton33.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton32
        '
        Me.UltraButton32.AcceptsFocus = False
        Appearance69.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        Me.UltraButton32.Appearance = Appearance69
        Me.UltraButton32.AutoSize = True
        Me.UltraButton32.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton32.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton32.Location = New System.Drawing.Point(10, 201)
        Me.UltraButton32.Name = "UltraButton32"
        Me.UltraButton32.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton32.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton32.TabIndex = 39
        Me.UltraButton32.TabStop = False
        Me.UltraButton32.Tag = "14"
        Me.UltraButton32.UseAppStyling = False
        Me.UltraButton32.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton36
        '
        Me.UltraButton36.AcceptsFocus = False
        Appearance70.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        Me.UltraButton36.Appearance = Appearance70
        Me.UltraButton36.AutoSize = True
        Me.UltraButton36.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton36.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton36.Location = New System.Drawing.Point(10, 295)
        Me.UltraButton36.Name = "UltraButton36"
        Me.UltraButton36.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton36.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton36.TabIndex = 35
        Me.UltraButton36.TabStop = False
        Me.UltraButton36.Tag = "19"
        Me.UltraButton36.UseAppStyling = False
        Me.UltraButton36.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton34
        '
        Me.UltraButton34.AcceptsFocus = False
        Appearance71.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        Me.UltraButton34.Appearance = Appearance71
        Me.UltraButton34.AutoSize = True
        Me.UltraButton34.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton34.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton34.Location = New System.Drawing.Point(110, 201)
        Me.UltraButton34.Name = "UltraButton34"
        Me.UltraButton34.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton34.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton34.TabIndex = 37
        Me.UltraButton34.TabStop = False
        Me.UltraButton34.Tag = "28"
        Me.UltraButton34.UseAppStyling = False
        Me.UltraButton34.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton37
        '
        Me.UltraButton37.AcceptsFocus = False
        Appearance72.Image = CType(resources.GetObject("Appearance54.Image"), Object)
        Me.UltraButton37.Appearance = Appearance72
        Me.UltraButton37.AutoSize = True
        Me.UltraButton37.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton37.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton37.Location = New System.Drawing.Point(210, 201)
        Me.UltraButton37.Name = "UltraButton37"
        Me.UltraButton37.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton37.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton37.TabIndex = 34
        Me.UltraButton37.TabStop = False
        Me.UltraButton37.Tag = "6"
        Me.UltraButton37.UseAppStyling = False
        Me.UltraButton37.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton20
        '
        Me.UltraButton20.AcceptsFocus = False
        Appearance73.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Me.UltraButton20.Appearance = Appearance73
        Me.UltraButton20.AutoSize = True
        Me.UltraButton20.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton20.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton20.Location = New System.Drawing.Point(10, 107)
        Me.UltraButton20.Name = "UltraButton20"
        Me.UltraButton20.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton20.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton20.TabIndex = 24
        Me.UltraButton20.TabStop = False
        Me.UltraButton20.Tag = "24"
        Me.UltraButton20.UseAppStyling = False
        Me.UltraButton20.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton24
        '
        Me.UltraButton24.AcceptsFocus = False
        Appearance74.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        Me.UltraButton24.Appearance = Appearance74
        Me.UltraButton24.AutoSize = True
        Me.UltraButton24.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton24.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton24.Location = New System.Drawing.Point(110, 10)
        Me.UltraButton24.Name = "UltraButton24"
        Me.UltraButton24.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton24.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton24.TabIndex = 20
        Me.UltraButton24.TabStop = False
        Me.UltraButton24.Tag = "25"
        Me.UltraButton24.UseAppStyling = False
        Me.UltraButton24.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton35
        '
        Me.UltraButton35.AcceptsFocus = False
        Appearance75.Image = CType(resources.GetObject("Appearance52.Image"), Object)
        Me.UltraButton35.Appearance = Appearance75
        Me.UltraButton35.AutoSize = True
        Me.UltraButton35.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton35.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton35.Location = New System.Drawing.Point(210, 10)
        Me.UltraButton35.Name = "UltraButton35"
        Me.UltraButton35.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton35.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton35.TabIndex = 36
        Me.UltraButton35.TabStop = False
        Me.UltraButton35.Tag = "41"
        Me.UltraButton35.UseAppStyling = False
        Me.UltraButton35.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton11
        '
        Me.UltraButton11.AcceptsFocus = False
        Appearance76.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Me.UltraButton11.Appearance = Appearance76
        Me.UltraButton11.AutoSize = True
        Me.UltraButton11.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton11.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton11.Location = New System.Drawing.Point(210, 107)
        Me.UltraButton11.Name = "UltraButton11"
        Me.UltraButton11.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton11.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton11.TabIndex = 10
        Me.UltraButton11.TabStop = False
        Me.UltraButton11.Tag = "7"
        Me.UltraButton11.UseAppStyling = False
        Me.UltraButton11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton13
        '
        Me.UltraButton13.AcceptsFocus = False
        Appearance77.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Me.UltraButton13.Appearance = Appearance77
        Me.UltraButton13.AutoSize = True
        Me.UltraButton13.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton13.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton13.Location = New System.Drawing.Point(110, 107)
        Me.UltraButton13.Name = "UltraButton13"
        Me.UltraButton13.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton13.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton13.TabIndex = 8
        Me.UltraButton13.TabStop = False
        Me.UltraButton13.Tag = "26"
        Me.UltraButton13.UseAppStyling = False
        Me.UltraButton13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'templateUltraChart_Fill_Panel
        '
        Me.templateUltraChart_Fill_Panel.BackColor = System.Drawing.Color.Transparent
        Me.templateUltraChart_Fill_Panel.Controls.Add(Me.UltraChart1)
        Me.templateUltraChart_Fill_Panel.Controls.Add(Me.UltraPanel3)
        Me.templateUltraChart_Fill_Panel.Controls.Add(Me.Panel2)
        Me.templateUltraChart_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.templateUltraChart_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.templateUltraChart_Fill_Panel.Location = New System.Drawing.Point(0, 28)
        Me.templateUltraChart_Fill_Panel.Name = "templateUltraChart_Fill_Panel"
        Me.templateUltraChart_Fill_Panel.Size = New System.Drawing.Size(507, 426)
        Me.templateUltraChart_Fill_Panel.TabIndex = 0
        '
        'UltraChart1
        '
        Me.UltraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart3D
        Me.UltraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        _PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        _PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart1.Axis.PE = _PaintElement1
        Me.UltraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.Visible = False
        Me.UltraChart1.Axis.X.LineThickness = 1
        Me.UltraChart1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X.Visible = True
        Me.UltraChart1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.[Auto]
        Me.UltraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.[Auto]
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.Visible = False
        Me.UltraChart1.Axis.X2.LineThickness = 1
        Me.UltraChart1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X2.Visible = False
        Me.UltraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.[Auto]
        Me.UltraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.[Auto]
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.Visible = False
        Me.UltraChart1.Axis.Y.LineThickness = 1
        Me.UltraChart1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y.TickmarkInterval = 40.0R
        Me.UltraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y.Visible = True
        Me.UltraChart1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.[Auto]
        Me.UltraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.[Auto]
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.Visible = False
        Me.UltraChart1.Axis.Y2.LineThickness = 1
        Me.UltraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y2.TickmarkInterval = 40.0R
        Me.UltraChart1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y2.Visible = False
        Me.UltraChart1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.[Auto]
        Me.UltraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.[Auto]
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.Labels.Visible = False
        Me.UltraChart1.Axis.Z.LineThickness = 1
        Me.UltraChart1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Z.Visible = True
        Me.UltraChart1.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.[Auto]
        Me.UltraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.[Auto]
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.Visible = False
        Me.UltraChart1.Axis.Z2.LineThickness = 1
        Me.UltraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Z2.Visible = False
        Me.UltraChart1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart1.Border.Color = System.Drawing.Color.Silver
        Me.UltraChart1.Border.Thickness = 0
        Me.UltraChart1.ColorModel.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.ColorModel.ColorBegin = System.Drawing.Color.Red
        Me.UltraChart1.ColorModel.ColorEnd = System.Drawing.Color.Yellow
        Me.UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UltraChart1, "menDiagramm")
        Me.UltraChart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraChart1.Effects.Effects.Add(_GradientEffect1)
        Me.UltraChart1.EmptyChartText = "Keine Diagrammdaten ausgewählt."
        Me.UltraChart1.Location = New System.Drawing.Point(0, 37)
        Me.UltraChart1.Name = "UltraChart1"
        Me.UltraChart1.Padding = New System.Windows.Forms.Padding(10)
        Me.UltraChart1.Size = New System.Drawing.Size(507, 389)
        Me.UltraChart1.TabIndex = 3
        Me.UltraChart1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'UltraPanel3
        '
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.UltraButton51)
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(507, 37)
        Me.UltraPanel3.TabIndex = 6
        Me.UltraPanel3.Visible = False
        '
        'UltraButton51
        '
        Me.UltraButton51.Location = New System.Drawing.Point(26, 8)
        Me.UltraButton51.Name = "UltraButton51"
        Me.UltraButton51.Size = New System.Drawing.Size(142, 23)
        Me.UltraButton51.TabIndex = 1
        Me.UltraButton51.Text = "Chart-Typ?"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraButton33)
        Me.Panel2.Controls.Add(Me.UltraButton24)
        Me.Panel2.Controls.Add(Me.UltraButton20)
        Me.Panel2.Controls.Add(Me.UltraButton35)
        Me.Panel2.Controls.Add(Me.UltraButton32)
        Me.Panel2.Controls.Add(Me.UltraButton13)
        Me.Panel2.Controls.Add(Me.UltraButton36)
        Me.Panel2.Controls.Add(Me.UltraButton11)
        Me.Panel2.Controls.Add(Me.UltraButton34)
        Me.Panel2.Controls.Add(Me.UltraButton37)
        Me.Panel2.Location = New System.Drawing.Point(3, 43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(110, 95)
        Me.Panel2.TabIndex = 7
        Me.Panel2.Visible = False
        '
        '_templateUltraChart_Toolbars_Dock_Area_Left
        '
        Me._templateUltraChart_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateUltraChart_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._templateUltraChart_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._templateUltraChart_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateUltraChart_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._templateUltraChart_Toolbars_Dock_Area_Left.Name = "_templateUltraChart_Toolbars_Dock_Area_Left"
        Me._templateUltraChart_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 426)
        Me._templateUltraChart_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ImageSizeLarge = New System.Drawing.Size(48, 48)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2013
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool10, ButtonTool11, ButtonTool12})
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        UltraToolbar1.Settings.PaddingBottom = 2
        UltraToolbar1.Settings.PaddingLeft = 2
        UltraToolbar1.Settings.PaddingTop = 3
        UltraToolbar1.Text = "Diagramm"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance78.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance78
        ButtonTool6.SharedPropsInternal.Caption = "Drucken mit ..."
        Appearance79.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance79
        ButtonTool2.SharedPropsInternal.Caption = "Achsen tauschen"
        StateButtonTool2.SharedPropsInternal.Caption = "Zoomleisten"
        StateButtonTool2.SharedPropsInternal.ToolTipTextFormatted = resources.GetString("resource.ToolTipTextFormatted")
        StateButtonTool1.Checked = True
        StateButtonTool1.SharedPropsInternal.Caption = "Mehrere Farben verwenden"
        PopupMenuTool2.SharedPropsInternal.Caption = "Diagramm"
        StateButtonTool3.Checked = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, ButtonTool5, StateButtonTool4, StateButtonTool3})
        Appearance80.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance80
        ButtonTool7.SharedPropsInternal.Caption = "Drucken"
        Appearance81.Image = CType(resources.GetObject("Appearance92.Image"), Object)
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance81
        ButtonTool8.SharedPropsInternal.Caption = "Speichern"
        ButtonTool8.SharedPropsInternal.ToolTipText = "Diagramm als Grafikdatei exportieren und speichern"
        Appearance82.Image = CType(resources.GetObject("Appearance89.Image"), Object)
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance82
        ButtonTool9.SharedPropsInternal.Caption = "Kopieren"
        ButtonTool9.SharedPropsInternal.ToolTipText = "Diagramm als Grafik in die Zwischenablage kopieren."
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool2, StateButtonTool2, StateButtonTool1, PopupMenuTool2, ButtonTool7, ButtonTool8, ButtonTool9})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_templateUltraChart_Toolbars_Dock_Area_Right
        '
        Me._templateUltraChart_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateUltraChart_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._templateUltraChart_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._templateUltraChart_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateUltraChart_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(800, 28)
        Me._templateUltraChart_Toolbars_Dock_Area_Right.Name = "_templateUltraChart_Toolbars_Dock_Area_Right"
        Me._templateUltraChart_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 426)
        Me._templateUltraChart_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_templateUltraChart_Toolbars_Dock_Area_Top
        '
        Me._templateUltraChart_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateUltraChart_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._templateUltraChart_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._templateUltraChart_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateUltraChart_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._templateUltraChart_Toolbars_Dock_Area_Top.Name = "_templateUltraChart_Toolbars_Dock_Area_Top"
        Me._templateUltraChart_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(800, 28)
        Me._templateUltraChart_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_templateUltraChart_Toolbars_Dock_Area_Bottom
        '
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 454)
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.Name = "_templateUltraChart_Toolbars_Dock_Area_Bottom"
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(800, 0)
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'F1
        '
        Me.F1.ContainerControl = Me.UltraTabPageControl8
        Me.F1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.CompressUnpinnedTabs = False
        Me.UltraDockManager1.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraDockManager1.DefaultPaneSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraDockManager1.DefaultPaneSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        DockAreaPane3.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.SlidingGroup
        DockAreaPane3.DockedBefore = New System.Guid("368fe902-ef22-43fc-8fb3-a7cc663be362")
        DockableControlPane5.Control = Me.UltraPanel4
        DockableControlPane5.FlyoutSize = New System.Drawing.Size(286, -1)
        DockableControlPane5.OriginalControlBounds = New System.Drawing.Rectangle(174, 223, 200, 251)
        DockableControlPane5.Size = New System.Drawing.Size(100, 100)
        DockableControlPane5.Text = "3D- Diagramm"
        DockableControlPane5.ToolTipCaption = "3D - diagramm: Größe, Perspektive, Rotation"
        DockableControlPane6.Control = Me.UltraPanel2
        DockableControlPane6.FlyoutSize = New System.Drawing.Size(286, -1)
        DockableControlPane6.OriginalControlBounds = New System.Drawing.Rectangle(190, 56, 200, 360)
        DockableControlPane6.Size = New System.Drawing.Size(100, 100)
        DockableControlPane6.Text = "Beschriftung und Farbe"
        DockableControlPane7.Control = Me.UltraTabControl1
        DockableControlPane7.FlyoutSize = New System.Drawing.Size(286, -1)
        DockableControlPane7.OriginalControlBounds = New System.Drawing.Rectangle(455, 62, 155, 330)
        DockableControlPane7.Size = New System.Drawing.Size(100, 100)
        DockableControlPane7.Text = "Diagrammtyp"
        DockableControlPane7.ToolTipCaption = "Diagrammtyp auswählen"
        DockableControlPane7.ToolTipTab = ""
        DockAreaPane3.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane5, DockableControlPane6, DockableControlPane7})
        DockAreaPane3.SelectedTabIndex = 2
        DockAreaPane3.Size = New System.Drawing.Size(288, 426)
        DockAreaPane4.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.SlidingGroup
        DockAreaPane4.DockedBefore = New System.Guid("58d400c6-8c57-4a86-89f7-b1c0e162dccf")
        DockAreaPane4.FloatingLocation = New System.Drawing.Point(886, 371)
        DockAreaPane4.Size = New System.Drawing.Size(278, 349)
        DockAreaPane5.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.SlidingGroup
        DockAreaPane5.FloatingLocation = New System.Drawing.Point(870, 393)
        DockAreaPane5.Size = New System.Drawing.Size(278, 19)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane3, DockAreaPane4, DockAreaPane5})
        Me.UltraDockManager1.DragWindowStyle = Infragistics.Win.UltraWinDock.DragWindowStyle.Office2013
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.ShowCloseButton = False
        '
        '_templateUltraChartUnpinnedTabAreaLeft
        '
        Me._templateUltraChartUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._templateUltraChartUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._templateUltraChartUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 28)
        Me._templateUltraChartUnpinnedTabAreaLeft.Name = "_templateUltraChartUnpinnedTabAreaLeft"
        Me._templateUltraChartUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._templateUltraChartUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 426)
        Me._templateUltraChartUnpinnedTabAreaLeft.TabIndex = 5
        '
        '_templateUltraChartUnpinnedTabAreaRight
        '
        Me._templateUltraChartUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._templateUltraChartUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._templateUltraChartUnpinnedTabAreaRight.Location = New System.Drawing.Point(800, 28)
        Me._templateUltraChartUnpinnedTabAreaRight.Name = "_templateUltraChartUnpinnedTabAreaRight"
        Me._templateUltraChartUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._templateUltraChartUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 426)
        Me._templateUltraChartUnpinnedTabAreaRight.TabIndex = 6
        '
        '_templateUltraChartUnpinnedTabAreaTop
        '
        Me._templateUltraChartUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._templateUltraChartUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._templateUltraChartUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 28)
        Me._templateUltraChartUnpinnedTabAreaTop.Name = "_templateUltraChartUnpinnedTabAreaTop"
        Me._templateUltraChartUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._templateUltraChartUnpinnedTabAreaTop.Size = New System.Drawing.Size(800, 0)
        Me._templateUltraChartUnpinnedTabAreaTop.TabIndex = 7
        '
        '_templateUltraChartUnpinnedTabAreaBottom
        '
        Me._templateUltraChartUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._templateUltraChartUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._templateUltraChartUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 454)
        Me._templateUltraChartUnpinnedTabAreaBottom.Name = "_templateUltraChartUnpinnedTabAreaBottom"
        Me._templateUltraChartUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._templateUltraChartUnpinnedTabAreaBottom.Size = New System.Drawing.Size(800, 0)
        Me._templateUltraChartUnpinnedTabAreaBottom.TabIndex = 8
        '
        '_templateUltraChartAutoHideControl
        '
        Me._templateUltraChartAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._templateUltraChartAutoHideControl.Location = New System.Drawing.Point(591, 28)
        Me._templateUltraChartAutoHideControl.Name = "_templateUltraChartAutoHideControl"
        Me._templateUltraChartAutoHideControl.Owner = Me.UltraDockManager1
        Me._templateUltraChartAutoHideControl.Size = New System.Drawing.Size(188, 426)
        Me._templateUltraChartAutoHideControl.TabIndex = 9
        '
        'F2
        '
        Me.F2.ContainerControl = Me.UltraTabPageControl9
        Me.F2.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'F3
        '
        Me.F3.ContainerControl = Me.UltraTabPageControl2
        Me.F3.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'F4
        '
        Me.F4.ContainerControl = Me.UltraTabPageControl6
        Me.F4.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'F5
        '
        Me.F5.ContainerControl = Me.UltraTabPageControl7
        Me.F5.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'F6
        '
        Me.F6.ContainerControl = Me.UltraTabPageControl4
        Me.F6.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'WindowDockingArea4
        '
        Me.WindowDockingArea4.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea4.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea4.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea4.Dock = System.Windows.Forms.DockStyle.Right
        Me.WindowDockingArea4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea4.Location = New System.Drawing.Point(507, 28)
        Me.WindowDockingArea4.Name = "WindowDockingArea4"
        Me.WindowDockingArea4.Owner = Me.UltraDockManager1
        Me.WindowDockingArea4.Size = New System.Drawing.Size(293, 426)
        Me.WindowDockingArea4.TabIndex = 0
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.UltraPanel4)
        Me.DockableWindow3.Location = New System.Drawing.Point(5, 18)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.UltraDockManager1
        Me.DockableWindow3.Size = New System.Drawing.Size(288, 19)
        Me.DockableWindow3.TabIndex = 14
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.UltraPanel2)
        Me.DockableWindow2.Location = New System.Drawing.Point(5, 37)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(288, 19)
        Me.DockableWindow2.TabIndex = 15
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.UltraTabControl1)
        Me.DockableWindow1.Location = New System.Drawing.Point(5, 56)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(288, 370)
        Me.DockableWindow1.TabIndex = 16
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(8, 8)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.UltraDockManager1
        Me.WindowDockingArea2.Size = New System.Drawing.Size(278, 349)
        Me.WindowDockingArea2.TabIndex = 0
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(8, 8)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(278, 19)
        Me.WindowDockingArea1.TabIndex = 14
        '
        'templateUltraChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Controls.Add(Me._templateUltraChartAutoHideControl)
        Me.Controls.Add(Me.templateUltraChart_Fill_Panel)
        Me.Controls.Add(Me.WindowDockingArea4)
        Me.Controls.Add(Me._templateUltraChartUnpinnedTabAreaTop)
        Me.Controls.Add(Me._templateUltraChartUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._templateUltraChartUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._templateUltraChartUnpinnedTabAreaRight)
        Me.Controls.Add(Me._templateUltraChart_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._templateUltraChart_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._templateUltraChart_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._templateUltraChart_Toolbars_Dock_Area_Top)
        Me.Name = "templateUltraChart"
        Me.Size = New System.Drawing.Size(800, 454)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl3.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.UltraPanel4.ClientArea.ResumeLayout(False)
        Me.UltraPanel4.ClientArea.PerformLayout()
        Me.UltraPanel4.ResumeLayout(False)
        CType(Me.UltraTrackPerspective, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTrackScale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.PerformLayout()
        Me.UltraPanel2.ResumeLayout(False)
        Me.UltraPanColorPicker.ClientArea.ResumeLayout(False)
        Me.UltraPanColorPicker.ResumeLayout(False)
        CType(Me.UltraOptionColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTrackTitelExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckTitleTOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTrackLabelLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.templateUltraChart_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea4.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
