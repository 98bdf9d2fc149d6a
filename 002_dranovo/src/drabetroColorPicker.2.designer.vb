Partial Class drabetroColorPicker
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraPanel59_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanelBlack_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel60_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanelWhite_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel61_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel11_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel62_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel12_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel63_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel13_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel64_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel14_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel65_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel15_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel66_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel16_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel67_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel17_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel68_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel18_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel69_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel19_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel70_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel20_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel71_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel21_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel72_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel22_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel73_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel23_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel74_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel24_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel75_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel25_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel76_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel26_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel77_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel27_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel78_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel28_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel79_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel58_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel80_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel57_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel81_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel56_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel82_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel55_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel83_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel54_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel84_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel53_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel85_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel52_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel86_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel51_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel87_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel50_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel88_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel49_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel29_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel48_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel30_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel47_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel31_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel46_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel32_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel45_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel33_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel44_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel34_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel43_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel35_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel42_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel36_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel41_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel37_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel40_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel38_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanel39_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanelUserColor_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel4_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTrackB_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTrackG_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTrackR_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTrackA_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTabControl1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraPanelDropDown_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPanelSelectedColor_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PanelPalette = New System.Windows.Forms.Panel()
        Me.cmdDefine = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanel59 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanelBlack = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel60 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanelWhite = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel61 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel11 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel62 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel12 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel63 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel13 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel64 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel14 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel65 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel15 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel66 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel16 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel67 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel17 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel68 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel18 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel69 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel19 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel70 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel20 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel71 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel21 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel72 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel22 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel73 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel23 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel74 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel24 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel75 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel25 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel76 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel26 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel77 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel27 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel78 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel28 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel79 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel58 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel80 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel57 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel81 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel56 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel82 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel55 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel83 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel54 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel84 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel53 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel85 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel52 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel86 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel51 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel87 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel50 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel88 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel49 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel29 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel48 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel30 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel47 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel31 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel46 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel32 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel45 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel33 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel44 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel34 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel43 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel35 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel42 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel36 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel41 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel37 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel40 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel38 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel39 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdPalette = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanelUserColor = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTrackB = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.UltraTrackG = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.UltraTrackR = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.UltraTrackA = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraPanelDropDown = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraDropDownButton1 = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraPanelSelectedColor = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelPalette.SuspendLayout()
        Me.UltraPanel59.SuspendLayout()
        Me.UltraPanelBlack.SuspendLayout()
        Me.UltraPanel60.SuspendLayout()
        Me.UltraPanelWhite.SuspendLayout()
        Me.UltraPanel61.SuspendLayout()
        Me.UltraPanel11.SuspendLayout()
        Me.UltraPanel62.SuspendLayout()
        Me.UltraPanel12.SuspendLayout()
        Me.UltraPanel63.SuspendLayout()
        Me.UltraPanel13.SuspendLayout()
        Me.UltraPanel64.SuspendLayout()
        Me.UltraPanel14.SuspendLayout()
        Me.UltraPanel65.SuspendLayout()
        Me.UltraPanel15.SuspendLayout()
        Me.UltraPanel66.SuspendLayout()
        Me.UltraPanel16.SuspendLayout()
        Me.UltraPanel67.SuspendLayout()
        Me.UltraPanel17.SuspendLayout()
        Me.UltraPanel68.SuspendLayout()
        Me.UltraPanel18.SuspendLayout()
        Me.UltraPanel69.SuspendLayout()
        Me.UltraPanel19.SuspendLayout()
        Me.UltraPanel70.SuspendLayout()
        Me.UltraPanel20.SuspendLayout()
        Me.UltraPanel71.SuspendLayout()
        Me.UltraPanel21.SuspendLayout()
        Me.UltraPanel72.SuspendLayout()
        Me.UltraPanel22.SuspendLayout()
        Me.UltraPanel73.SuspendLayout()
        Me.UltraPanel23.SuspendLayout()
        Me.UltraPanel74.SuspendLayout()
        Me.UltraPanel24.SuspendLayout()
        Me.UltraPanel75.SuspendLayout()
        Me.UltraPanel25.SuspendLayout()
        Me.UltraPanel76.SuspendLayout()
        Me.UltraPanel26.SuspendLayout()
        Me.UltraPanel77.SuspendLayout()
        Me.UltraPanel27.SuspendLayout()
        Me.UltraPanel78.SuspendLayout()
        Me.UltraPanel28.SuspendLayout()
        Me.UltraPanel79.SuspendLayout()
        Me.UltraPanel58.SuspendLayout()
        Me.UltraPanel80.SuspendLayout()
        Me.UltraPanel57.SuspendLayout()
        Me.UltraPanel81.SuspendLayout()
        Me.UltraPanel56.SuspendLayout()
        Me.UltraPanel82.SuspendLayout()
        Me.UltraPanel55.SuspendLayout()
        Me.UltraPanel83.SuspendLayout()
        Me.UltraPanel54.SuspendLayout()
        Me.UltraPanel84.SuspendLayout()
        Me.UltraPanel53.SuspendLayout()
        Me.UltraPanel85.SuspendLayout()
        Me.UltraPanel52.SuspendLayout()
        Me.UltraPanel86.SuspendLayout()
        Me.UltraPanel51.SuspendLayout()
        Me.UltraPanel87.SuspendLayout()
        Me.UltraPanel50.SuspendLayout()
        Me.UltraPanel88.SuspendLayout()
        Me.UltraPanel49.SuspendLayout()
        Me.UltraPanel29.SuspendLayout()
        Me.UltraPanel48.SuspendLayout()
        Me.UltraPanel30.SuspendLayout()
        Me.UltraPanel47.SuspendLayout()
        Me.UltraPanel31.SuspendLayout()
        Me.UltraPanel46.SuspendLayout()
        Me.UltraPanel32.SuspendLayout()
        Me.UltraPanel45.SuspendLayout()
        Me.UltraPanel33.SuspendLayout()
        Me.UltraPanel44.SuspendLayout()
        Me.UltraPanel34.SuspendLayout()
        Me.UltraPanel43.SuspendLayout()
        Me.UltraPanel35.SuspendLayout()
        Me.UltraPanel42.SuspendLayout()
        Me.UltraPanel36.SuspendLayout()
        Me.UltraPanel41.SuspendLayout()
        Me.UltraPanel37.SuspendLayout()
        Me.UltraPanel40.SuspendLayout()
        Me.UltraPanel38.SuspendLayout()
        Me.UltraPanel39.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraPanelUserColor.SuspendLayout()
        CType(Me.UltraTrackB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTrackG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTrackR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTrackA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraPanelDropDown.ClientArea.SuspendLayout()
        Me.UltraPanelDropDown.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.UltraPanelSelectedColor.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.cmdDefine)
        Me.UltraTabPageControl1.Controls.Add(Me.PanelPalette)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(358, 143)
        '
        'PanelPalette
        '
        Me.PanelPalette.BackColor = System.Drawing.Color.Transparent
        Me.PanelPalette.Controls.Add(Me.UltraPanel59)
        Me.PanelPalette.Controls.Add(Me.UltraPanelBlack)
        Me.PanelPalette.Controls.Add(Me.UltraPanel60)
        Me.PanelPalette.Controls.Add(Me.UltraPanelWhite)
        Me.PanelPalette.Controls.Add(Me.UltraPanel61)
        Me.PanelPalette.Controls.Add(Me.UltraPanel11)
        Me.PanelPalette.Controls.Add(Me.UltraPanel62)
        Me.PanelPalette.Controls.Add(Me.UltraPanel12)
        Me.PanelPalette.Controls.Add(Me.UltraPanel63)
        Me.PanelPalette.Controls.Add(Me.UltraPanel13)
        Me.PanelPalette.Controls.Add(Me.UltraPanel64)
        Me.PanelPalette.Controls.Add(Me.UltraPanel14)
        Me.PanelPalette.Controls.Add(Me.UltraPanel65)
        Me.PanelPalette.Controls.Add(Me.UltraPanel15)
        Me.PanelPalette.Controls.Add(Me.UltraPanel66)
        Me.PanelPalette.Controls.Add(Me.UltraPanel16)
        Me.PanelPalette.Controls.Add(Me.UltraPanel67)
        Me.PanelPalette.Controls.Add(Me.UltraPanel17)
        Me.PanelPalette.Controls.Add(Me.UltraPanel68)
        Me.PanelPalette.Controls.Add(Me.UltraPanel18)
        Me.PanelPalette.Controls.Add(Me.UltraPanel69)
        Me.PanelPalette.Controls.Add(Me.UltraPanel19)
        Me.PanelPalette.Controls.Add(Me.UltraPanel70)
        Me.PanelPalette.Controls.Add(Me.UltraPanel20)
        Me.PanelPalette.Controls.Add(Me.UltraPanel71)
        Me.PanelPalette.Controls.Add(Me.UltraPanel21)
        Me.PanelPalette.Controls.Add(Me.UltraPanel72)
        Me.PanelPalette.Controls.Add(Me.UltraPanel22)
        Me.PanelPalette.Controls.Add(Me.UltraPanel73)
        Me.PanelPalette.Controls.Add(Me.UltraPanel23)
        Me.PanelPalette.Controls.Add(Me.UltraPanel74)
        Me.PanelPalette.Controls.Add(Me.UltraPanel24)
        Me.PanelPalette.Controls.Add(Me.UltraPanel75)
        Me.PanelPalette.Controls.Add(Me.UltraPanel25)
        Me.PanelPalette.Controls.Add(Me.UltraPanel76)
        Me.PanelPalette.Controls.Add(Me.UltraPanel26)
        Me.PanelPalette.Controls.Add(Me.UltraPanel77)
        Me.PanelPalette.Controls.Add(Me.UltraPanel27)
        Me.PanelPalette.Controls.Add(Me.UltraPanel78)
        Me.PanelPalette.Controls.Add(Me.UltraPanel28)
        Me.PanelPalette.Controls.Add(Me.UltraPanel79)
        Me.PanelPalette.Controls.Add(Me.UltraPanel58)
        Me.PanelPalette.Controls.Add(Me.UltraPanel80)
        Me.PanelPalette.Controls.Add(Me.UltraPanel57)
        Me.PanelPalette.Controls.Add(Me.UltraPanel81)
        Me.PanelPalette.Controls.Add(Me.UltraPanel56)
        Me.PanelPalette.Controls.Add(Me.UltraPanel82)
        Me.PanelPalette.Controls.Add(Me.UltraPanel55)
        Me.PanelPalette.Controls.Add(Me.UltraPanel83)
        Me.PanelPalette.Controls.Add(Me.UltraPanel54)
        Me.PanelPalette.Controls.Add(Me.UltraPanel84)
        Me.PanelPalette.Controls.Add(Me.UltraPanel53)
        Me.PanelPalette.Controls.Add(Me.UltraPanel85)
        Me.PanelPalette.Controls.Add(Me.UltraPanel52)
        Me.PanelPalette.Controls.Add(Me.UltraPanel86)
        Me.PanelPalette.Controls.Add(Me.UltraPanel51)
        Me.PanelPalette.Controls.Add(Me.UltraPanel87)
        Me.PanelPalette.Controls.Add(Me.UltraPanel50)
        Me.PanelPalette.Controls.Add(Me.UltraPanel88)
        Me.PanelPalette.Controls.Add(Me.UltraPanel49)
        Me.PanelPalette.Controls.Add(Me.UltraPanel29)
        Me.PanelPalette.Controls.Add(Me.UltraPanel48)
        Me.PanelPalette.Controls.Add(Me.UltraPanel30)
        Me.PanelPalette.Controls.Add(Me.UltraPanel47)
        Me.PanelPalette.Controls.Add(Me.UltraPanel31)
        Me.PanelPalette.Controls.Add(Me.UltraPanel46)
        Me.PanelPalette.Controls.Add(Me.UltraPanel32)
        Me.PanelPalette.Controls.Add(Me.UltraPanel45)
        Me.PanelPalette.Controls.Add(Me.UltraPanel33)
        Me.PanelPalette.Controls.Add(Me.UltraPanel44)
        Me.PanelPalette.Controls.Add(Me.UltraPanel34)
        Me.PanelPalette.Controls.Add(Me.UltraPanel43)
        Me.PanelPalette.Controls.Add(Me.UltraPanel35)
        Me.PanelPalette.Controls.Add(Me.UltraPanel42)
        Me.PanelPalette.Controls.Add(Me.UltraPanel36)
        Me.PanelPalette.Controls.Add(Me.UltraPanel41)
        Me.PanelPalette.Controls.Add(Me.UltraPanel37)
        Me.PanelPalette.Controls.Add(Me.UltraPanel40)
        Me.PanelPalette.Controls.Add(Me.UltraPanel38)
        Me.PanelPalette.Controls.Add(Me.UltraPanel39)
        Me.PanelPalette.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPalette.Location = New System.Drawing.Point(0, 0)
        Me.PanelPalette.Name = "PanelPalette"
        Me.PanelPalette.Size = New System.Drawing.Size(358, 106)
        Me.PanelPalette.TabIndex = 5
        '
        'cmdDefine
        '
        Me.cmdDefine.AcceptsFocus = False
        Me.cmdDefine.AutoSize = True
        Me.cmdDefine.Location = New System.Drawing.Point(232, 112)
        Me.cmdDefine.Name = "cmdDefine"
        Me.cmdDefine.Padding = New System.Drawing.Size(8, 0)
        Me.cmdDefine.Size = New System.Drawing.Size(109, 20)
        Me.cmdDefine.TabIndex = 0
        Me.cmdDefine.Text = "Farbe defineiren"
        '
        'UltraPanel59
        '
        UltraPanel59_Appearance.BackColor = System.Drawing.Color.DimGray
        UltraPanel59_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel59.Appearance = UltraPanel59_Appearance
        Me.UltraPanel59.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel59.Location = New System.Drawing.Point(13, 13)
        Me.UltraPanel59.Name = "UltraPanel59"
        Me.UltraPanel59.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel59.TabIndex = 169
        Me.UltraPanel59.UseAppStyling = False
        Me.UltraPanel59.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanelBlack
        '
        UltraPanelBlack_Appearance.BackColor = System.Drawing.Color.Black
        UltraPanelBlack_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanelBlack.Appearance = UltraPanelBlack_Appearance
        Me.UltraPanelBlack.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanelBlack.Location = New System.Drawing.Point(328, 81)
        Me.UltraPanelBlack.Name = "UltraPanelBlack"
        Me.UltraPanelBlack.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanelBlack.TabIndex = 90
        Me.UltraPanelBlack.UseAppStyling = False
        Me.UltraPanelBlack.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel60
        '
        UltraPanel60_Appearance.BackColor = System.Drawing.Color.DarkGray
        UltraPanel60_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel60.Appearance = UltraPanel60_Appearance
        Me.UltraPanel60.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel60.Location = New System.Drawing.Point(34, 13)
        Me.UltraPanel60.Name = "UltraPanel60"
        Me.UltraPanel60.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel60.TabIndex = 168
        Me.UltraPanel60.UseAppStyling = False
        Me.UltraPanel60.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanelWhite
        '
        UltraPanelWhite_Appearance.BackColor = System.Drawing.Color.White
        UltraPanelWhite_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanelWhite.Appearance = UltraPanelWhite_Appearance
        Me.UltraPanelWhite.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanelWhite.Location = New System.Drawing.Point(307, 81)
        Me.UltraPanelWhite.Name = "UltraPanelWhite"
        Me.UltraPanelWhite.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanelWhite.TabIndex = 91
        Me.UltraPanelWhite.UseAppStyling = False
        Me.UltraPanelWhite.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel61
        '
        UltraPanel61_Appearance.BackColor = System.Drawing.Color.Silver
        UltraPanel61_Appearance.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel61.Appearance = UltraPanel61_Appearance
        Me.UltraPanel61.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel61.Location = New System.Drawing.Point(55, 13)
        Me.UltraPanel61.Name = "UltraPanel61"
        Me.UltraPanel61.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel61.TabIndex = 167
        Me.UltraPanel61.UseAppStyling = False
        Me.UltraPanel61.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel11
        '
        UltraPanel11_Appearance.BackColor = System.Drawing.Color.Crimson
        UltraPanel11_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel11.Appearance = UltraPanel11_Appearance
        Me.UltraPanel11.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel11.Location = New System.Drawing.Point(286, 81)
        Me.UltraPanel11.Name = "UltraPanel11"
        Me.UltraPanel11.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel11.TabIndex = 92
        Me.UltraPanel11.UseAppStyling = False
        Me.UltraPanel11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel62
        '
        UltraPanel62_Appearance.BackColor = System.Drawing.Color.LightGray
        UltraPanel62_Appearance.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel62.Appearance = UltraPanel62_Appearance
        Me.UltraPanel62.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel62.Location = New System.Drawing.Point(76, 13)
        Me.UltraPanel62.Name = "UltraPanel62"
        Me.UltraPanel62.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel62.TabIndex = 166
        Me.UltraPanel62.UseAppStyling = False
        Me.UltraPanel62.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel12
        '
        UltraPanel12_Appearance.BackColor = System.Drawing.Color.DeepPink
        UltraPanel12_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel12.Appearance = UltraPanel12_Appearance
        Me.UltraPanel12.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel12.Location = New System.Drawing.Point(265, 81)
        Me.UltraPanel12.Name = "UltraPanel12"
        Me.UltraPanel12.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel12.TabIndex = 93
        Me.UltraPanel12.UseAppStyling = False
        Me.UltraPanel12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel63
        '
        UltraPanel63_Appearance.BackColor = System.Drawing.Color.Gainsboro
        UltraPanel63_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel63.Appearance = UltraPanel63_Appearance
        Me.UltraPanel63.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel63.Location = New System.Drawing.Point(97, 13)
        Me.UltraPanel63.Name = "UltraPanel63"
        Me.UltraPanel63.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel63.TabIndex = 165
        Me.UltraPanel63.UseAppStyling = False
        Me.UltraPanel63.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel13
        '
        UltraPanel13_Appearance.BackColor = System.Drawing.Color.Magenta
        UltraPanel13_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel13.Appearance = UltraPanel13_Appearance
        Me.UltraPanel13.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel13.Location = New System.Drawing.Point(244, 81)
        Me.UltraPanel13.Name = "UltraPanel13"
        Me.UltraPanel13.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel13.TabIndex = 94
        Me.UltraPanel13.UseAppStyling = False
        Me.UltraPanel13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel64
        '
        UltraPanel64_Appearance.BackColor = System.Drawing.Color.Maroon
        UltraPanel64_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel64.Appearance = UltraPanel64_Appearance
        Me.UltraPanel64.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel64.Location = New System.Drawing.Point(118, 13)
        Me.UltraPanel64.Name = "UltraPanel64"
        Me.UltraPanel64.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel64.TabIndex = 164
        Me.UltraPanel64.UseAppStyling = False
        Me.UltraPanel64.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel14
        '
        UltraPanel14_Appearance.BackColor = System.Drawing.Color.DarkMagenta
        UltraPanel14_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel14.Appearance = UltraPanel14_Appearance
        Me.UltraPanel14.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel14.Location = New System.Drawing.Point(223, 81)
        Me.UltraPanel14.Name = "UltraPanel14"
        Me.UltraPanel14.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel14.TabIndex = 95
        Me.UltraPanel14.UseAppStyling = False
        Me.UltraPanel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel65
        '
        UltraPanel65_Appearance.BackColor = System.Drawing.Color.DarkRed
        UltraPanel65_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel65.Appearance = UltraPanel65_Appearance
        Me.UltraPanel65.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel65.Location = New System.Drawing.Point(139, 13)
        Me.UltraPanel65.Name = "UltraPanel65"
        Me.UltraPanel65.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel65.TabIndex = 163
        Me.UltraPanel65.UseAppStyling = False
        Me.UltraPanel65.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel15
        '
        UltraPanel15_Appearance.BackColor = System.Drawing.Color.Violet
        UltraPanel15_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel15.Appearance = UltraPanel15_Appearance
        Me.UltraPanel15.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel15.Location = New System.Drawing.Point(202, 81)
        Me.UltraPanel15.Name = "UltraPanel15"
        Me.UltraPanel15.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel15.TabIndex = 96
        Me.UltraPanel15.UseAppStyling = False
        Me.UltraPanel15.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel66
        '
        UltraPanel66_Appearance.BackColor = System.Drawing.Color.Red
        UltraPanel66_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel66.Appearance = UltraPanel66_Appearance
        Me.UltraPanel66.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel66.Location = New System.Drawing.Point(160, 13)
        Me.UltraPanel66.Name = "UltraPanel66"
        Me.UltraPanel66.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel66.TabIndex = 162
        Me.UltraPanel66.UseAppStyling = False
        Me.UltraPanel66.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel16
        '
        UltraPanel16_Appearance.BackColor = System.Drawing.Color.Thistle
        UltraPanel16_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel16.Appearance = UltraPanel16_Appearance
        Me.UltraPanel16.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel16.Location = New System.Drawing.Point(181, 81)
        Me.UltraPanel16.Name = "UltraPanel16"
        Me.UltraPanel16.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel16.TabIndex = 97
        Me.UltraPanel16.UseAppStyling = False
        Me.UltraPanel16.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel67
        '
        UltraPanel67_Appearance.BackColor = System.Drawing.Color.Brown
        UltraPanel67_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel67.Appearance = UltraPanel67_Appearance
        Me.UltraPanel67.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel67.Location = New System.Drawing.Point(181, 13)
        Me.UltraPanel67.Name = "UltraPanel67"
        Me.UltraPanel67.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel67.TabIndex = 161
        Me.UltraPanel67.UseAppStyling = False
        Me.UltraPanel67.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel17
        '
        UltraPanel17_Appearance.BackColor = System.Drawing.Color.DarkOrchid
        UltraPanel17_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel17.Appearance = UltraPanel17_Appearance
        Me.UltraPanel17.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel17.Location = New System.Drawing.Point(160, 81)
        Me.UltraPanel17.Name = "UltraPanel17"
        Me.UltraPanel17.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel17.TabIndex = 98
        Me.UltraPanel17.UseAppStyling = False
        Me.UltraPanel17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel68
        '
        UltraPanel68_Appearance.BackColor = System.Drawing.Color.Firebrick
        UltraPanel68_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel68.Appearance = UltraPanel68_Appearance
        Me.UltraPanel68.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel68.Location = New System.Drawing.Point(202, 13)
        Me.UltraPanel68.Name = "UltraPanel68"
        Me.UltraPanel68.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel68.TabIndex = 160
        Me.UltraPanel68.UseAppStyling = False
        Me.UltraPanel68.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel18
        '
        UltraPanel18_Appearance.BackColor = System.Drawing.Color.BlueViolet
        UltraPanel18_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel18.Appearance = UltraPanel18_Appearance
        Me.UltraPanel18.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel18.Location = New System.Drawing.Point(139, 81)
        Me.UltraPanel18.Name = "UltraPanel18"
        Me.UltraPanel18.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel18.TabIndex = 99
        Me.UltraPanel18.UseAppStyling = False
        Me.UltraPanel18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel69
        '
        UltraPanel69_Appearance.BackColor = System.Drawing.Color.Red
        UltraPanel69_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel69.Appearance = UltraPanel69_Appearance
        Me.UltraPanel69.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel69.Location = New System.Drawing.Point(223, 13)
        Me.UltraPanel69.Name = "UltraPanel69"
        Me.UltraPanel69.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel69.TabIndex = 159
        Me.UltraPanel69.UseAppStyling = False
        Me.UltraPanel69.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel19
        '
        UltraPanel19_Appearance.BackColor = System.Drawing.Color.MediumPurple
        UltraPanel19_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel19.Appearance = UltraPanel19_Appearance
        Me.UltraPanel19.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel19.Location = New System.Drawing.Point(118, 81)
        Me.UltraPanel19.Name = "UltraPanel19"
        Me.UltraPanel19.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel19.TabIndex = 100
        Me.UltraPanel19.UseAppStyling = False
        Me.UltraPanel19.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel70
        '
        UltraPanel70_Appearance.BackColor = System.Drawing.Color.Firebrick
        UltraPanel70_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel70.Appearance = UltraPanel70_Appearance
        Me.UltraPanel70.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel70.Location = New System.Drawing.Point(244, 13)
        Me.UltraPanel70.Name = "UltraPanel70"
        Me.UltraPanel70.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel70.TabIndex = 158
        Me.UltraPanel70.UseAppStyling = False
        Me.UltraPanel70.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel20
        '
        UltraPanel20_Appearance.BackColor = System.Drawing.Color.MediumSlateBlue
        UltraPanel20_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel20.Appearance = UltraPanel20_Appearance
        Me.UltraPanel20.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel20.Location = New System.Drawing.Point(97, 81)
        Me.UltraPanel20.Name = "UltraPanel20"
        Me.UltraPanel20.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel20.TabIndex = 101
        Me.UltraPanel20.UseAppStyling = False
        Me.UltraPanel20.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel71
        '
        UltraPanel71_Appearance.BackColor = System.Drawing.Color.LightCoral
        UltraPanel71_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel71.Appearance = UltraPanel71_Appearance
        Me.UltraPanel71.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel71.Location = New System.Drawing.Point(265, 13)
        Me.UltraPanel71.Name = "UltraPanel71"
        Me.UltraPanel71.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel71.TabIndex = 157
        Me.UltraPanel71.UseAppStyling = False
        Me.UltraPanel71.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel21
        '
        UltraPanel21_Appearance.BackColor = System.Drawing.Color.DarkSlateBlue
        UltraPanel21_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel21.Appearance = UltraPanel21_Appearance
        Me.UltraPanel21.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel21.Location = New System.Drawing.Point(76, 81)
        Me.UltraPanel21.Name = "UltraPanel21"
        Me.UltraPanel21.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel21.TabIndex = 102
        Me.UltraPanel21.UseAppStyling = False
        Me.UltraPanel21.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel72
        '
        UltraPanel72_Appearance.BackColor = System.Drawing.Color.Salmon
        UltraPanel72_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel72.Appearance = UltraPanel72_Appearance
        Me.UltraPanel72.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel72.Location = New System.Drawing.Point(286, 13)
        Me.UltraPanel72.Name = "UltraPanel72"
        Me.UltraPanel72.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel72.TabIndex = 156
        Me.UltraPanel72.UseAppStyling = False
        Me.UltraPanel72.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel22
        '
        UltraPanel22_Appearance.BackColor = System.Drawing.Color.DarkSlateBlue
        UltraPanel22_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel22.Appearance = UltraPanel22_Appearance
        Me.UltraPanel22.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel22.Location = New System.Drawing.Point(55, 81)
        Me.UltraPanel22.Name = "UltraPanel22"
        Me.UltraPanel22.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel22.TabIndex = 103
        Me.UltraPanel22.UseAppStyling = False
        Me.UltraPanel22.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel73
        '
        UltraPanel73_Appearance.BackColor = System.Drawing.Color.Tomato
        UltraPanel73_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel73.Appearance = UltraPanel73_Appearance
        Me.UltraPanel73.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel73.Location = New System.Drawing.Point(307, 13)
        Me.UltraPanel73.Name = "UltraPanel73"
        Me.UltraPanel73.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel73.TabIndex = 155
        Me.UltraPanel73.UseAppStyling = False
        Me.UltraPanel73.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel23
        '
        UltraPanel23_Appearance.BackColor = System.Drawing.Color.SlateBlue
        UltraPanel23_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel23.Appearance = UltraPanel23_Appearance
        Me.UltraPanel23.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel23.Location = New System.Drawing.Point(34, 81)
        Me.UltraPanel23.Name = "UltraPanel23"
        Me.UltraPanel23.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel23.TabIndex = 104
        Me.UltraPanel23.UseAppStyling = False
        Me.UltraPanel23.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel74
        '
        UltraPanel74_Appearance.BackColor = System.Drawing.Color.OrangeRed
        UltraPanel74_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel74.Appearance = UltraPanel74_Appearance
        Me.UltraPanel74.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel74.Location = New System.Drawing.Point(328, 13)
        Me.UltraPanel74.Name = "UltraPanel74"
        Me.UltraPanel74.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel74.TabIndex = 154
        Me.UltraPanel74.UseAppStyling = False
        Me.UltraPanel74.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel24
        '
        UltraPanel24_Appearance.BackColor = System.Drawing.Color.Blue
        UltraPanel24_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel24.Appearance = UltraPanel24_Appearance
        Me.UltraPanel24.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel24.Location = New System.Drawing.Point(13, 81)
        Me.UltraPanel24.Name = "UltraPanel24"
        Me.UltraPanel24.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel24.TabIndex = 105
        Me.UltraPanel24.UseAppStyling = False
        Me.UltraPanel24.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel75
        '
        UltraPanel75_Appearance.BackColor = System.Drawing.Color.Sienna
        UltraPanel75_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel75.Appearance = UltraPanel75_Appearance
        Me.UltraPanel75.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel75.Location = New System.Drawing.Point(13, 30)
        Me.UltraPanel75.Name = "UltraPanel75"
        Me.UltraPanel75.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel75.TabIndex = 153
        Me.UltraPanel75.UseAppStyling = False
        Me.UltraPanel75.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel25
        '
        UltraPanel25_Appearance.BackColor = System.Drawing.Color.MediumBlue
        UltraPanel25_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel25.Appearance = UltraPanel25_Appearance
        Me.UltraPanel25.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel25.Location = New System.Drawing.Point(328, 64)
        Me.UltraPanel25.Name = "UltraPanel25"
        Me.UltraPanel25.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel25.TabIndex = 106
        Me.UltraPanel25.UseAppStyling = False
        Me.UltraPanel25.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel76
        '
        UltraPanel76_Appearance.BackColor = System.Drawing.Color.Chocolate
        UltraPanel76_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel76.Appearance = UltraPanel76_Appearance
        Me.UltraPanel76.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel76.Location = New System.Drawing.Point(34, 30)
        Me.UltraPanel76.Name = "UltraPanel76"
        Me.UltraPanel76.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel76.TabIndex = 152
        Me.UltraPanel76.UseAppStyling = False
        Me.UltraPanel76.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel26
        '
        UltraPanel26_Appearance.BackColor = System.Drawing.Color.DarkBlue
        UltraPanel26_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel26.Appearance = UltraPanel26_Appearance
        Me.UltraPanel26.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel26.Location = New System.Drawing.Point(307, 64)
        Me.UltraPanel26.Name = "UltraPanel26"
        Me.UltraPanel26.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel26.TabIndex = 107
        Me.UltraPanel26.UseAppStyling = False
        Me.UltraPanel26.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel77
        '
        UltraPanel77_Appearance.BackColor = System.Drawing.Color.SaddleBrown
        UltraPanel77_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel77.Appearance = UltraPanel77_Appearance
        Me.UltraPanel77.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel77.Location = New System.Drawing.Point(55, 30)
        Me.UltraPanel77.Name = "UltraPanel77"
        Me.UltraPanel77.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel77.TabIndex = 151
        Me.UltraPanel77.UseAppStyling = False
        Me.UltraPanel77.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel27
        '
        UltraPanel27_Appearance.BackColor = System.Drawing.Color.Navy
        UltraPanel27_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel27.Appearance = UltraPanel27_Appearance
        Me.UltraPanel27.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel27.Location = New System.Drawing.Point(286, 64)
        Me.UltraPanel27.Name = "UltraPanel27"
        Me.UltraPanel27.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel27.TabIndex = 108
        Me.UltraPanel27.UseAppStyling = False
        Me.UltraPanel27.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel78
        '
        UltraPanel78_Appearance.BackColor = System.Drawing.Color.Peru
        UltraPanel78_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel78.Appearance = UltraPanel78_Appearance
        Me.UltraPanel78.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel78.Location = New System.Drawing.Point(76, 30)
        Me.UltraPanel78.Name = "UltraPanel78"
        Me.UltraPanel78.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel78.TabIndex = 150
        Me.UltraPanel78.UseAppStyling = False
        Me.UltraPanel78.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel28
        '
        UltraPanel28_Appearance.BackColor = System.Drawing.Color.Lavender
        UltraPanel28_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel28.Appearance = UltraPanel28_Appearance
        Me.UltraPanel28.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel28.Location = New System.Drawing.Point(265, 64)
        Me.UltraPanel28.Name = "UltraPanel28"
        Me.UltraPanel28.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel28.TabIndex = 109
        Me.UltraPanel28.UseAppStyling = False
        Me.UltraPanel28.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel79
        '
        UltraPanel79_Appearance.BackColor = System.Drawing.Color.DarkOrange
        UltraPanel79_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel79.Appearance = UltraPanel79_Appearance
        Me.UltraPanel79.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel79.Location = New System.Drawing.Point(97, 30)
        Me.UltraPanel79.Name = "UltraPanel79"
        Me.UltraPanel79.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel79.TabIndex = 149
        Me.UltraPanel79.UseAppStyling = False
        Me.UltraPanel79.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel58
        '
        UltraPanel58_Appearance.BackColor = System.Drawing.Color.MidnightBlue
        UltraPanel58_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel58.Appearance = UltraPanel58_Appearance
        Me.UltraPanel58.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel58.Location = New System.Drawing.Point(244, 64)
        Me.UltraPanel58.Name = "UltraPanel58"
        Me.UltraPanel58.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel58.TabIndex = 110
        Me.UltraPanel58.UseAppStyling = False
        Me.UltraPanel58.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel80
        '
        UltraPanel80_Appearance.BackColor = System.Drawing.Color.Tan
        UltraPanel80_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel80.Appearance = UltraPanel80_Appearance
        Me.UltraPanel80.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel80.Location = New System.Drawing.Point(118, 30)
        Me.UltraPanel80.Name = "UltraPanel80"
        Me.UltraPanel80.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel80.TabIndex = 148
        Me.UltraPanel80.UseAppStyling = False
        Me.UltraPanel80.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel57
        '
        UltraPanel57_Appearance.BackColor = System.Drawing.Color.RoyalBlue
        UltraPanel57_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel57.Appearance = UltraPanel57_Appearance
        Me.UltraPanel57.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel57.Location = New System.Drawing.Point(223, 64)
        Me.UltraPanel57.Name = "UltraPanel57"
        Me.UltraPanel57.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel57.TabIndex = 111
        Me.UltraPanel57.UseAppStyling = False
        Me.UltraPanel57.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel81
        '
        UltraPanel81_Appearance.BackColor = System.Drawing.Color.Goldenrod
        UltraPanel81_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel81.Appearance = UltraPanel81_Appearance
        Me.UltraPanel81.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel81.Location = New System.Drawing.Point(139, 30)
        Me.UltraPanel81.Name = "UltraPanel81"
        Me.UltraPanel81.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel81.TabIndex = 147
        Me.UltraPanel81.UseAppStyling = False
        Me.UltraPanel81.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel56
        '
        UltraPanel56_Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        UltraPanel56_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel56.Appearance = UltraPanel56_Appearance
        Me.UltraPanel56.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel56.Location = New System.Drawing.Point(202, 64)
        Me.UltraPanel56.Name = "UltraPanel56"
        Me.UltraPanel56.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel56.TabIndex = 112
        Me.UltraPanel56.UseAppStyling = False
        Me.UltraPanel56.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel82
        '
        UltraPanel82_Appearance.BackColor = System.Drawing.Color.Gold
        UltraPanel82_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel82.Appearance = UltraPanel82_Appearance
        Me.UltraPanel82.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel82.Location = New System.Drawing.Point(160, 30)
        Me.UltraPanel82.Name = "UltraPanel82"
        Me.UltraPanel82.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel82.TabIndex = 146
        Me.UltraPanel82.UseAppStyling = False
        Me.UltraPanel82.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel55
        '
        UltraPanel55_Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        UltraPanel55_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel55.Appearance = UltraPanel55_Appearance
        Me.UltraPanel55.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel55.Location = New System.Drawing.Point(181, 64)
        Me.UltraPanel55.Name = "UltraPanel55"
        Me.UltraPanel55.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel55.TabIndex = 113
        Me.UltraPanel55.UseAppStyling = False
        Me.UltraPanel55.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel83
        '
        UltraPanel83_Appearance.BackColor = System.Drawing.Color.Khaki
        UltraPanel83_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel83.Appearance = UltraPanel83_Appearance
        Me.UltraPanel83.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel83.Location = New System.Drawing.Point(181, 30)
        Me.UltraPanel83.Name = "UltraPanel83"
        Me.UltraPanel83.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel83.TabIndex = 145
        Me.UltraPanel83.UseAppStyling = False
        Me.UltraPanel83.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel54
        '
        UltraPanel54_Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        UltraPanel54_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel54.Appearance = UltraPanel54_Appearance
        Me.UltraPanel54.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel54.Location = New System.Drawing.Point(160, 64)
        Me.UltraPanel54.Name = "UltraPanel54"
        Me.UltraPanel54.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel54.TabIndex = 114
        Me.UltraPanel54.UseAppStyling = False
        Me.UltraPanel54.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel84
        '
        UltraPanel84_Appearance.BackColor = System.Drawing.Color.DarkKhaki
        UltraPanel84_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel84.Appearance = UltraPanel84_Appearance
        Me.UltraPanel84.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel84.Location = New System.Drawing.Point(202, 30)
        Me.UltraPanel84.Name = "UltraPanel84"
        Me.UltraPanel84.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel84.TabIndex = 144
        Me.UltraPanel84.UseAppStyling = False
        Me.UltraPanel84.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel53
        '
        UltraPanel53_Appearance.BackColor = System.Drawing.Color.SlateGray
        UltraPanel53_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel53.Appearance = UltraPanel53_Appearance
        Me.UltraPanel53.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel53.Location = New System.Drawing.Point(139, 64)
        Me.UltraPanel53.Name = "UltraPanel53"
        Me.UltraPanel53.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel53.TabIndex = 115
        Me.UltraPanel53.UseAppStyling = False
        Me.UltraPanel53.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel85
        '
        UltraPanel85_Appearance.BackColor = System.Drawing.Color.Olive
        UltraPanel85_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel85.Appearance = UltraPanel85_Appearance
        Me.UltraPanel85.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel85.Location = New System.Drawing.Point(223, 30)
        Me.UltraPanel85.Name = "UltraPanel85"
        Me.UltraPanel85.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel85.TabIndex = 143
        Me.UltraPanel85.UseAppStyling = False
        Me.UltraPanel85.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel52
        '
        UltraPanel52_Appearance.BackColor = System.Drawing.Color.DodgerBlue
        UltraPanel52_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel52.Appearance = UltraPanel52_Appearance
        Me.UltraPanel52.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel52.Location = New System.Drawing.Point(118, 64)
        Me.UltraPanel52.Name = "UltraPanel52"
        Me.UltraPanel52.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel52.TabIndex = 116
        Me.UltraPanel52.UseAppStyling = False
        Me.UltraPanel52.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel86
        '
        UltraPanel86_Appearance.BackColor = System.Drawing.Color.Yellow
        UltraPanel86_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel86.Appearance = UltraPanel86_Appearance
        Me.UltraPanel86.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel86.Location = New System.Drawing.Point(244, 30)
        Me.UltraPanel86.Name = "UltraPanel86"
        Me.UltraPanel86.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel86.TabIndex = 142
        Me.UltraPanel86.UseAppStyling = False
        Me.UltraPanel86.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel51
        '
        UltraPanel51_Appearance.BackColor = System.Drawing.Color.SteelBlue
        UltraPanel51_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel51.Appearance = UltraPanel51_Appearance
        Me.UltraPanel51.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel51.Location = New System.Drawing.Point(97, 64)
        Me.UltraPanel51.Name = "UltraPanel51"
        Me.UltraPanel51.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel51.TabIndex = 117
        Me.UltraPanel51.UseAppStyling = False
        Me.UltraPanel51.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel87
        '
        UltraPanel87_Appearance.BackColor = System.Drawing.Color.OliveDrab
        UltraPanel87_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel87.Appearance = UltraPanel87_Appearance
        Me.UltraPanel87.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel87.Location = New System.Drawing.Point(265, 30)
        Me.UltraPanel87.Name = "UltraPanel87"
        Me.UltraPanel87.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel87.TabIndex = 141
        Me.UltraPanel87.UseAppStyling = False
        Me.UltraPanel87.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel50
        '
        UltraPanel50_Appearance.BackColor = System.Drawing.Color.LightBlue
        UltraPanel50_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel50.Appearance = UltraPanel50_Appearance
        Me.UltraPanel50.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel50.Location = New System.Drawing.Point(76, 64)
        Me.UltraPanel50.Name = "UltraPanel50"
        Me.UltraPanel50.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel50.TabIndex = 118
        Me.UltraPanel50.UseAppStyling = False
        Me.UltraPanel50.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel88
        '
        UltraPanel88_Appearance.BackColor = System.Drawing.Color.YellowGreen
        UltraPanel88_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel88.Appearance = UltraPanel88_Appearance
        Me.UltraPanel88.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel88.Location = New System.Drawing.Point(286, 30)
        Me.UltraPanel88.Name = "UltraPanel88"
        Me.UltraPanel88.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel88.TabIndex = 140
        Me.UltraPanel88.UseAppStyling = False
        Me.UltraPanel88.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel49
        '
        UltraPanel49_Appearance.BackColor = System.Drawing.Color.CadetBlue
        UltraPanel49_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel49.Appearance = UltraPanel49_Appearance
        Me.UltraPanel49.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel49.Location = New System.Drawing.Point(55, 64)
        Me.UltraPanel49.Name = "UltraPanel49"
        Me.UltraPanel49.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel49.TabIndex = 119
        Me.UltraPanel49.UseAppStyling = False
        Me.UltraPanel49.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel29
        '
        UltraPanel29_Appearance.BackColor = System.Drawing.Color.DarkOliveGreen
        UltraPanel29_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel29.Appearance = UltraPanel29_Appearance
        Me.UltraPanel29.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel29.Location = New System.Drawing.Point(307, 30)
        Me.UltraPanel29.Name = "UltraPanel29"
        Me.UltraPanel29.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel29.TabIndex = 139
        Me.UltraPanel29.UseAppStyling = False
        Me.UltraPanel29.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel48
        '
        UltraPanel48_Appearance.BackColor = System.Drawing.Color.LightCyan
        UltraPanel48_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel48.Appearance = UltraPanel48_Appearance
        Me.UltraPanel48.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel48.Location = New System.Drawing.Point(34, 64)
        Me.UltraPanel48.Name = "UltraPanel48"
        Me.UltraPanel48.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel48.TabIndex = 120
        Me.UltraPanel48.UseAppStyling = False
        Me.UltraPanel48.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel30
        '
        UltraPanel30_Appearance.BackColor = System.Drawing.Color.GreenYellow
        UltraPanel30_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel30.Appearance = UltraPanel30_Appearance
        Me.UltraPanel30.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel30.Location = New System.Drawing.Point(328, 30)
        Me.UltraPanel30.Name = "UltraPanel30"
        Me.UltraPanel30.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel30.TabIndex = 138
        Me.UltraPanel30.UseAppStyling = False
        Me.UltraPanel30.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel47
        '
        UltraPanel47_Appearance.BackColor = System.Drawing.Color.Aqua
        UltraPanel47_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel47.Appearance = UltraPanel47_Appearance
        Me.UltraPanel47.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel47.Location = New System.Drawing.Point(13, 64)
        Me.UltraPanel47.Name = "UltraPanel47"
        Me.UltraPanel47.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel47.TabIndex = 121
        Me.UltraPanel47.UseAppStyling = False
        Me.UltraPanel47.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel31
        '
        UltraPanel31_Appearance.BackColor = System.Drawing.Color.Chartreuse
        UltraPanel31_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel31.Appearance = UltraPanel31_Appearance
        Me.UltraPanel31.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel31.Location = New System.Drawing.Point(13, 47)
        Me.UltraPanel31.Name = "UltraPanel31"
        Me.UltraPanel31.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel31.TabIndex = 137
        Me.UltraPanel31.UseAppStyling = False
        Me.UltraPanel31.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel46
        '
        UltraPanel46_Appearance.BackColor = System.Drawing.Color.DarkCyan
        UltraPanel46_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel46.Appearance = UltraPanel46_Appearance
        Me.UltraPanel46.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel46.Location = New System.Drawing.Point(328, 47)
        Me.UltraPanel46.Name = "UltraPanel46"
        Me.UltraPanel46.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel46.TabIndex = 122
        Me.UltraPanel46.UseAppStyling = False
        Me.UltraPanel46.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel32
        '
        UltraPanel32_Appearance.BackColor = System.Drawing.Color.LawnGreen
        UltraPanel32_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel32.Appearance = UltraPanel32_Appearance
        Me.UltraPanel32.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel32.Location = New System.Drawing.Point(34, 47)
        Me.UltraPanel32.Name = "UltraPanel32"
        Me.UltraPanel32.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel32.TabIndex = 136
        Me.UltraPanel32.UseAppStyling = False
        Me.UltraPanel32.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel45
        '
        UltraPanel45_Appearance.BackColor = System.Drawing.Color.MediumTurquoise
        UltraPanel45_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel45.Appearance = UltraPanel45_Appearance
        Me.UltraPanel45.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel45.Location = New System.Drawing.Point(307, 47)
        Me.UltraPanel45.Name = "UltraPanel45"
        Me.UltraPanel45.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel45.TabIndex = 123
        Me.UltraPanel45.UseAppStyling = False
        Me.UltraPanel45.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel33
        '
        UltraPanel33_Appearance.BackColor = System.Drawing.Color.DarkSeaGreen
        UltraPanel33_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel33.Appearance = UltraPanel33_Appearance
        Me.UltraPanel33.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel33.Location = New System.Drawing.Point(55, 47)
        Me.UltraPanel33.Name = "UltraPanel33"
        Me.UltraPanel33.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel33.TabIndex = 135
        Me.UltraPanel33.UseAppStyling = False
        Me.UltraPanel33.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel44
        '
        UltraPanel44_Appearance.BackColor = System.Drawing.Color.LightSeaGreen
        UltraPanel44_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel44.Appearance = UltraPanel44_Appearance
        Me.UltraPanel44.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel44.Location = New System.Drawing.Point(286, 47)
        Me.UltraPanel44.Name = "UltraPanel44"
        Me.UltraPanel44.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel44.TabIndex = 124
        Me.UltraPanel44.UseAppStyling = False
        Me.UltraPanel44.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel34
        '
        UltraPanel34_Appearance.BackColor = System.Drawing.Color.LightGreen
        UltraPanel34_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel34.Appearance = UltraPanel34_Appearance
        Me.UltraPanel34.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel34.Location = New System.Drawing.Point(76, 47)
        Me.UltraPanel34.Name = "UltraPanel34"
        Me.UltraPanel34.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel34.TabIndex = 134
        Me.UltraPanel34.UseAppStyling = False
        Me.UltraPanel34.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel43
        '
        UltraPanel43_Appearance.BackColor = System.Drawing.Color.Turquoise
        UltraPanel43_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel43.Appearance = UltraPanel43_Appearance
        Me.UltraPanel43.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel43.Location = New System.Drawing.Point(265, 47)
        Me.UltraPanel43.Name = "UltraPanel43"
        Me.UltraPanel43.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel43.TabIndex = 125
        Me.UltraPanel43.UseAppStyling = False
        Me.UltraPanel43.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel35
        '
        UltraPanel35_Appearance.BackColor = System.Drawing.Color.ForestGreen
        UltraPanel35_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel35.Appearance = UltraPanel35_Appearance
        Me.UltraPanel35.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel35.Location = New System.Drawing.Point(97, 47)
        Me.UltraPanel35.Name = "UltraPanel35"
        Me.UltraPanel35.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel35.TabIndex = 133
        Me.UltraPanel35.UseAppStyling = False
        Me.UltraPanel35.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel42
        '
        UltraPanel42_Appearance.BackColor = System.Drawing.Color.Aquamarine
        UltraPanel42_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel42.Appearance = UltraPanel42_Appearance
        Me.UltraPanel42.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel42.Location = New System.Drawing.Point(244, 47)
        Me.UltraPanel42.Name = "UltraPanel42"
        Me.UltraPanel42.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel42.TabIndex = 126
        Me.UltraPanel42.UseAppStyling = False
        Me.UltraPanel42.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel36
        '
        UltraPanel36_Appearance.BackColor = System.Drawing.Color.LimeGreen
        UltraPanel36_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel36.Appearance = UltraPanel36_Appearance
        Me.UltraPanel36.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel36.Location = New System.Drawing.Point(118, 47)
        Me.UltraPanel36.Name = "UltraPanel36"
        Me.UltraPanel36.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel36.TabIndex = 132
        Me.UltraPanel36.UseAppStyling = False
        Me.UltraPanel36.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel41
        '
        UltraPanel41_Appearance.BackColor = System.Drawing.Color.MediumAquamarine
        UltraPanel41_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel41.Appearance = UltraPanel41_Appearance
        Me.UltraPanel41.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel41.Location = New System.Drawing.Point(223, 47)
        Me.UltraPanel41.Name = "UltraPanel41"
        Me.UltraPanel41.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel41.TabIndex = 127
        Me.UltraPanel41.UseAppStyling = False
        Me.UltraPanel41.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel37
        '
        UltraPanel37_Appearance.BackColor = System.Drawing.Color.PaleGreen
        UltraPanel37_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel37.Appearance = UltraPanel37_Appearance
        Me.UltraPanel37.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel37.Location = New System.Drawing.Point(139, 47)
        Me.UltraPanel37.Name = "UltraPanel37"
        Me.UltraPanel37.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel37.TabIndex = 131
        Me.UltraPanel37.UseAppStyling = False
        Me.UltraPanel37.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel40
        '
        UltraPanel40_Appearance.BackColor = System.Drawing.Color.Lime
        UltraPanel40_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel40.Appearance = UltraPanel40_Appearance
        Me.UltraPanel40.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel40.Location = New System.Drawing.Point(202, 47)
        Me.UltraPanel40.Name = "UltraPanel40"
        Me.UltraPanel40.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel40.TabIndex = 128
        Me.UltraPanel40.UseAppStyling = False
        Me.UltraPanel40.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel38
        '
        UltraPanel38_Appearance.BackColor = System.Drawing.Color.DarkGreen
        UltraPanel38_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel38.Appearance = UltraPanel38_Appearance
        Me.UltraPanel38.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel38.Location = New System.Drawing.Point(160, 47)
        Me.UltraPanel38.Name = "UltraPanel38"
        Me.UltraPanel38.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel38.TabIndex = 130
        Me.UltraPanel38.UseAppStyling = False
        Me.UltraPanel38.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel39
        '
        UltraPanel39_Appearance.BackColor = System.Drawing.Color.Green
        UltraPanel39_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel39.Appearance = UltraPanel39_Appearance
        Me.UltraPanel39.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel39.Location = New System.Drawing.Point(181, 47)
        Me.UltraPanel39.Name = "UltraPanel39"
        Me.UltraPanel39.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel39.TabIndex = 129
        Me.UltraPanel39.UseAppStyling = False
        Me.UltraPanel39.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.cmdOK)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdPalette)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraPanelUserColor)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraTrackB)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraTrackG)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraTrackR)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraTrackA)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(358, 143)
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(229, 112)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(56, 20)
        Me.cmdOK.TabIndex = 36
        Me.cmdOK.Text = "OK"
        '
        'cmdPalette
        '
        Me.cmdPalette.Location = New System.Drawing.Point(291, 112)
        Me.cmdPalette.Name = "cmdPalette"
        Me.cmdPalette.Size = New System.Drawing.Size(56, 20)
        Me.cmdPalette.TabIndex = 0
        Me.cmdPalette.Text = "Zurück"
        '
        'UltraPanelUserColor
        '
        UltraPanelUserColor_Appearance.BackColor = System.Drawing.Color.Red
        UltraPanelUserColor_Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanelUserColor.Appearance = UltraPanelUserColor_Appearance
        Me.UltraPanelUserColor.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanelUserColor.Location = New System.Drawing.Point(269, 15)
        Me.UltraPanelUserColor.Name = "UltraPanelUserColor"
        Me.UltraPanelUserColor.Size = New System.Drawing.Size(51, 32)
        Me.UltraPanelUserColor.TabIndex = 35
        Me.UltraPanelUserColor.UseAppStyling = False
        Me.UltraPanelUserColor.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        UltraLabel4_Appearance.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = UltraLabel4_Appearance
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(169, 100)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(27, 14)
        Me.UltraLabel4.TabIndex = 34
        Me.UltraLabel4.Text = "Blau"
        '
        'UltraLabel3
        '
        UltraLabel3_Appearance.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = UltraLabel3_Appearance
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(169, 71)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(29, 14)
        Me.UltraLabel3.TabIndex = 33
        Me.UltraLabel3.Text = "Grün"
        '
        'UltraLabel2
        '
        UltraLabel2_Appearance.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = UltraLabel2_Appearance
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(169, 44)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(22, 14)
        Me.UltraLabel2.TabIndex = 32
        Me.UltraLabel2.Text = "Rot"
        '
        'UltraLabel1
        '
        UltraLabel1_Appearance.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = UltraLabel1_Appearance
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(169, 15)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(52, 14)
        Me.UltraLabel1.TabIndex = 31
        Me.UltraLabel1.Text = "Deckkraft"
        '
        'UltraTrackB
        '
        UltraTrackB_Appearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraTrackB.Appearance = UltraTrackB_Appearance
        Me.UltraTrackB.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackB.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackB.Location = New System.Drawing.Point(29, 100)
        Me.UltraTrackB.MaxValue = 255
        Me.UltraTrackB.Name = "UltraTrackB"
        Me.UltraTrackB.Size = New System.Drawing.Size(137, 23)
        Me.UltraTrackB.TabIndex = 30
        Me.UltraTrackB.TabStop = False
        Me.UltraTrackB.UseAppStyling = False
        Me.UltraTrackB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackB.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Theme
        '
        'UltraTrackG
        '
        UltraTrackG_Appearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraTrackG.Appearance = UltraTrackG_Appearance
        Me.UltraTrackG.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackG.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackG.Location = New System.Drawing.Point(29, 71)
        Me.UltraTrackG.MaxValue = 255
        Me.UltraTrackG.Name = "UltraTrackG"
        Me.UltraTrackG.Size = New System.Drawing.Size(137, 23)
        Me.UltraTrackG.TabIndex = 29
        Me.UltraTrackG.TabStop = False
        Me.UltraTrackG.UseAppStyling = False
        Me.UltraTrackG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackG.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Theme
        '
        'UltraTrackR
        '
        UltraTrackR_Appearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraTrackR.Appearance = UltraTrackR_Appearance
        Me.UltraTrackR.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackR.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackR.Location = New System.Drawing.Point(29, 42)
        Me.UltraTrackR.MaxValue = 255
        Me.UltraTrackR.Name = "UltraTrackR"
        Me.UltraTrackR.Size = New System.Drawing.Size(137, 23)
        Me.UltraTrackR.TabIndex = 28
        Me.UltraTrackR.TabStop = False
        Me.UltraTrackR.UseAppStyling = False
        Me.UltraTrackR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackR.Value = 255
        Me.UltraTrackR.ValueObject = 255
        Me.UltraTrackR.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Theme
        '
        'UltraTrackA
        '
        UltraTrackA_Appearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraTrackA.Appearance = UltraTrackA_Appearance
        Me.UltraTrackA.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackA.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackA.Location = New System.Drawing.Point(29, 13)
        Me.UltraTrackA.MaxValue = 255
        Me.UltraTrackA.Name = "UltraTrackA"
        Me.UltraTrackA.Size = New System.Drawing.Size(137, 23)
        Me.UltraTrackA.TabIndex = 27
        Me.UltraTrackA.TabStop = False
        Me.UltraTrackA.UseAppStyling = False
        Me.UltraTrackA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackA.Value = 255
        Me.UltraTrackA.ValueObject = 255
        Me.UltraTrackA.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Theme
        '
        'UltraTabControl1
        '
        UltraTabControl1_Appearance.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl1.Appearance = UltraTabControl1_Appearance
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(358, 143)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl1.TabIndex = 2
        Tab1.TabPage = Me.UltraTabPageControl1
        Tab1.Text = "tab1"
        Tab2.TabPage = Me.UltraTabPageControl2
        Tab2.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab1, Tab2})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(358, 143)
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.PopupControl = Me.UltraPanelDropDown
        '
        'UltraPanelDropDown
        '
        UltraPanelDropDown_Appearance.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelDropDown.Appearance = UltraPanelDropDown_Appearance
        Me.UltraPanelDropDown.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanelDropDown.ClientArea
        '
        Me.UltraPanelDropDown.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.UltraPanelDropDown.Location = New System.Drawing.Point(35, 62)
        Me.UltraPanelDropDown.Name = "UltraPanelDropDown"
        Me.UltraPanelDropDown.Size = New System.Drawing.Size(360, 145)
        Me.UltraPanelDropDown.TabIndex = 5
        Me.UltraPanelDropDown.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraPanelDropDown.Visible = False
        '
        'UltraDropDownButton1
        '
        Me.UltraDropDownButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraDropDownButton1.Location = New System.Drawing.Point(81, 0)
        Me.UltraDropDownButton1.Name = "UltraDropDownButton1"
        Me.UltraDropDownButton1.PopupItemKey = "UltraTabControl1"
        Me.UltraDropDownButton1.PopupItemProvider = Me.UltraPopupControlContainer1
        Me.UltraDropDownButton1.Size = New System.Drawing.Size(19, 21)
        Me.UltraDropDownButton1.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.UltraDropDownButton1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.UltraPanelSelectedColor)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(6, 3, 10, 3)
        Me.Panel2.Size = New System.Drawing.Size(81, 21)
        Me.Panel2.TabIndex = 4
        '
        'UltraPanelSelectedColor
        '
        UltraPanelSelectedColor_Appearance.BackColor = System.Drawing.Color.Red
        UltraPanelSelectedColor_Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraPanelSelectedColor.Appearance = UltraPanelSelectedColor_Appearance
        Me.UltraPanelSelectedColor.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanelSelectedColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanelSelectedColor.Location = New System.Drawing.Point(6, 3)
        Me.UltraPanelSelectedColor.Name = "UltraPanelSelectedColor"
        Me.UltraPanelSelectedColor.Size = New System.Drawing.Size(65, 15)
        Me.UltraPanelSelectedColor.TabIndex = 5
        Me.UltraPanelSelectedColor.UseAppStyling = False
        Me.UltraPanelSelectedColor.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'drabetroColorPicker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraPanelDropDown)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.UltraDropDownButton1)
        Me.Name = "drabetroColorPicker"
        Me.Size = New System.Drawing.Size(100, 21)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.PanelPalette.ResumeLayout(False)
        Me.UltraPanel59.ResumeLayout(False)
        Me.UltraPanelBlack.ResumeLayout(False)
        Me.UltraPanel60.ResumeLayout(False)
        Me.UltraPanelWhite.ResumeLayout(False)
        Me.UltraPanel61.ResumeLayout(False)
        Me.UltraPanel11.ResumeLayout(False)
        Me.UltraPanel62.ResumeLayout(False)
        Me.UltraPanel12.ResumeLayout(False)
        Me.UltraPanel63.ResumeLayout(False)
        Me.UltraPanel13.ResumeLayout(False)
        Me.UltraPanel64.ResumeLayout(False)
        Me.UltraPanel14.ResumeLayout(False)
        Me.UltraPanel65.ResumeLayout(False)
        Me.UltraPanel15.ResumeLayout(False)
        Me.UltraPanel66.ResumeLayout(False)
        Me.UltraPanel16.ResumeLayout(False)
        Me.UltraPanel67.ResumeLayout(False)
        Me.UltraPanel17.ResumeLayout(False)
        Me.UltraPanel68.ResumeLayout(False)
        Me.UltraPanel18.ResumeLayout(False)
        Me.UltraPanel69.ResumeLayout(False)
        Me.UltraPanel19.ResumeLayout(False)
        Me.UltraPanel70.ResumeLayout(False)
        Me.UltraPanel20.ResumeLayout(False)
        Me.UltraPanel71.ResumeLayout(False)
        Me.UltraPanel21.ResumeLayout(False)
        Me.UltraPanel72.ResumeLayout(False)
        Me.UltraPanel22.ResumeLayout(False)
        Me.UltraPanel73.ResumeLayout(False)
        Me.UltraPanel23.ResumeLayout(False)
        Me.UltraPanel74.ResumeLayout(False)
        Me.UltraPanel24.ResumeLayout(False)
        Me.UltraPanel75.ResumeLayout(False)
        Me.UltraPanel25.ResumeLayout(False)
        Me.UltraPanel76.ResumeLayout(False)
        Me.UltraPanel26.ResumeLayout(False)
        Me.UltraPanel77.ResumeLayout(False)
        Me.UltraPanel27.ResumeLayout(False)
        Me.UltraPanel78.ResumeLayout(False)
        Me.UltraPanel28.ResumeLayout(False)
        Me.UltraPanel79.ResumeLayout(False)
        Me.UltraPanel58.ResumeLayout(False)
        Me.UltraPanel80.ResumeLayout(False)
        Me.UltraPanel57.ResumeLayout(False)
        Me.UltraPanel81.ResumeLayout(False)
        Me.UltraPanel56.ResumeLayout(False)
        Me.UltraPanel82.ResumeLayout(False)
        Me.UltraPanel55.ResumeLayout(False)
        Me.UltraPanel83.ResumeLayout(False)
        Me.UltraPanel54.ResumeLayout(False)
        Me.UltraPanel84.ResumeLayout(False)
        Me.UltraPanel53.ResumeLayout(False)
        Me.UltraPanel85.ResumeLayout(False)
        Me.UltraPanel52.ResumeLayout(False)
        Me.UltraPanel86.ResumeLayout(False)
        Me.UltraPanel51.ResumeLayout(False)
        Me.UltraPanel87.ResumeLayout(False)
        Me.UltraPanel50.ResumeLayout(False)
        Me.UltraPanel88.ResumeLayout(False)
        Me.UltraPanel49.ResumeLayout(False)
        Me.UltraPanel29.ResumeLayout(False)
        Me.UltraPanel48.ResumeLayout(False)
        Me.UltraPanel30.ResumeLayout(False)
        Me.UltraPanel47.ResumeLayout(False)
        Me.UltraPanel31.ResumeLayout(False)
        Me.UltraPanel46.ResumeLayout(False)
        Me.UltraPanel32.ResumeLayout(False)
        Me.UltraPanel45.ResumeLayout(False)
        Me.UltraPanel33.ResumeLayout(False)
        Me.UltraPanel44.ResumeLayout(False)
        Me.UltraPanel34.ResumeLayout(False)
        Me.UltraPanel43.ResumeLayout(False)
        Me.UltraPanel35.ResumeLayout(False)
        Me.UltraPanel42.ResumeLayout(False)
        Me.UltraPanel36.ResumeLayout(False)
        Me.UltraPanel41.ResumeLayout(False)
        Me.UltraPanel37.ResumeLayout(False)
        Me.UltraPanel40.ResumeLayout(False)
        Me.UltraPanel38.ResumeLayout(False)
        Me.UltraPanel39.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.UltraPanelUserColor.ResumeLayout(False)
        CType(Me.UltraTrackB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTrackG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTrackR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTrackA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraPanelDropDown.ClientArea.ResumeLayout(False)
        Me.UltraPanelDropDown.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.UltraPanelSelectedColor.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
