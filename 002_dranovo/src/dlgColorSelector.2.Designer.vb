Partial Class dlgColorSelector
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgColorSelector_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdAddUserColor = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupSelection = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraPanelSelection = New Infragistics.Win.Misc.UltraPanel
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.UltraTrackB = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.UltraTrackG = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.UltraTrackR = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.UltraTrackA = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.UltraPanelUserColor = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanelSource = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel59 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel60 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel61 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel62 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel63 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel64 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel65 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel66 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel67 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel68 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel69 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel70 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel71 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel72 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel73 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel74 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel75 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel76 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel77 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel78 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel79 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel80 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel81 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel82 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel83 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel84 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel85 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel86 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel87 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel88 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel29 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel30 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel31 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel32 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel33 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel34 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel35 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel36 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel37 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel38 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel39 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel40 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel41 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel42 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel43 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel44 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel45 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel46 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel47 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel48 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel49 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel50 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel51 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel52 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel53 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel54 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel55 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel56 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel57 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel58 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel28 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel27 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel26 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel25 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel24 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel23 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel22 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel21 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel20 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel19 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel18 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel17 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel16 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel15 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel14 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel13 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel12 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel11 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanelWhite = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanelBlack = New Infragistics.Win.Misc.UltraPanel
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgColorSelector_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgColorSelector_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupSelection.SuspendLayout()
        Me.UltraPanelSelection.ClientArea.SuspendLayout()
        Me.UltraPanelSelection.SuspendLayout()
        CType(Me.UltraTrackB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTrackG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTrackR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTrackA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanelUserColor.SuspendLayout()
        Me.UltraPanelSource.ClientArea.SuspendLayout()
        Me.UltraPanelSource.SuspendLayout()
        Me.UltraPanel59.SuspendLayout()
        Me.UltraPanel60.SuspendLayout()
        Me.UltraPanel61.SuspendLayout()
        Me.UltraPanel62.SuspendLayout()
        Me.UltraPanel63.SuspendLayout()
        Me.UltraPanel64.SuspendLayout()
        Me.UltraPanel65.SuspendLayout()
        Me.UltraPanel66.SuspendLayout()
        Me.UltraPanel67.SuspendLayout()
        Me.UltraPanel68.SuspendLayout()
        Me.UltraPanel69.SuspendLayout()
        Me.UltraPanel70.SuspendLayout()
        Me.UltraPanel71.SuspendLayout()
        Me.UltraPanel72.SuspendLayout()
        Me.UltraPanel73.SuspendLayout()
        Me.UltraPanel74.SuspendLayout()
        Me.UltraPanel75.SuspendLayout()
        Me.UltraPanel76.SuspendLayout()
        Me.UltraPanel77.SuspendLayout()
        Me.UltraPanel78.SuspendLayout()
        Me.UltraPanel79.SuspendLayout()
        Me.UltraPanel80.SuspendLayout()
        Me.UltraPanel81.SuspendLayout()
        Me.UltraPanel82.SuspendLayout()
        Me.UltraPanel83.SuspendLayout()
        Me.UltraPanel84.SuspendLayout()
        Me.UltraPanel85.SuspendLayout()
        Me.UltraPanel86.SuspendLayout()
        Me.UltraPanel87.SuspendLayout()
        Me.UltraPanel88.SuspendLayout()
        Me.UltraPanel29.SuspendLayout()
        Me.UltraPanel30.SuspendLayout()
        Me.UltraPanel31.SuspendLayout()
        Me.UltraPanel32.SuspendLayout()
        Me.UltraPanel33.SuspendLayout()
        Me.UltraPanel34.SuspendLayout()
        Me.UltraPanel35.SuspendLayout()
        Me.UltraPanel36.SuspendLayout()
        Me.UltraPanel37.SuspendLayout()
        Me.UltraPanel38.SuspendLayout()
        Me.UltraPanel39.SuspendLayout()
        Me.UltraPanel40.SuspendLayout()
        Me.UltraPanel41.SuspendLayout()
        Me.UltraPanel42.SuspendLayout()
        Me.UltraPanel43.SuspendLayout()
        Me.UltraPanel44.SuspendLayout()
        Me.UltraPanel45.SuspendLayout()
        Me.UltraPanel46.SuspendLayout()
        Me.UltraPanel47.SuspendLayout()
        Me.UltraPanel48.SuspendLayout()
        Me.UltraPanel49.SuspendLayout()
        Me.UltraPanel50.SuspendLayout()
        Me.UltraPanel51.SuspendLayout()
        Me.UltraPanel52.SuspendLayout()
        Me.UltraPanel53.SuspendLayout()
        Me.UltraPanel54.SuspendLayout()
        Me.UltraPanel55.SuspendLayout()
        Me.UltraPanel56.SuspendLayout()
        Me.UltraPanel57.SuspendLayout()
        Me.UltraPanel58.SuspendLayout()
        Me.UltraPanel28.SuspendLayout()
        Me.UltraPanel27.SuspendLayout()
        Me.UltraPanel26.SuspendLayout()
        Me.UltraPanel25.SuspendLayout()
        Me.UltraPanel24.SuspendLayout()
        Me.UltraPanel23.SuspendLayout()
        Me.UltraPanel22.SuspendLayout()
        Me.UltraPanel21.SuspendLayout()
        Me.UltraPanel20.SuspendLayout()
        Me.UltraPanel19.SuspendLayout()
        Me.UltraPanel18.SuspendLayout()
        Me.UltraPanel17.SuspendLayout()
        Me.UltraPanel16.SuspendLayout()
        Me.UltraPanel15.SuspendLayout()
        Me.UltraPanel14.SuspendLayout()
        Me.UltraPanel13.SuspendLayout()
        Me.UltraPanel12.SuspendLayout()
        Me.UltraPanel11.SuspendLayout()
        Me.UltraPanelWhite.SuspendLayout()
        Me.UltraPanelBlack.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.Style = CType(8, Infragistics.Win.UltraWinForm.UltraFormStyle)
        '
        'dlgColorSelector_Fill_Panel
        '
        '
        'dlgColorSelector_Fill_Panel.ClientArea
        '
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel6)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel5)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.cmdAddUserColor)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.cmdOK)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.cmdCancel)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraGroupSelection)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraTrackB)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraTrackG)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraTrackR)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraTrackA)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanelUserColor)
        Me.dlgColorSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanelSource)
        Me.dlgColorSelector_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgColorSelector_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgColorSelector_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgColorSelector_Fill_Panel.Name = "dlgColorSelector_Fill_Panel"
        Me.dlgColorSelector_Fill_Panel.Size = New System.Drawing.Size(474, 407)
        Me.dlgColorSelector_Fill_Panel.TabIndex = 0
        '
        'UltraLabel6
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.FontData.SizeInPoints = 9.0!
        Me.UltraLabel6.Appearance = Appearance1
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(24, 142)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(144, 16)
        Me.UltraLabel6.TabIndex = 28
        Me.UltraLabel6.Text = "Benutzerdefinierte Farbe:"
        '
        'UltraLabel5
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.SizeInPoints = 9.0!
        Me.UltraLabel5.Appearance = Appearance2
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(24, 18)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(77, 16)
        Me.UltraLabel5.TabIndex = 27
        Me.UltraLabel5.Text = "Grundfarben:"
        '
        'UltraLabel4
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(343, 248)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(27, 14)
        Me.UltraLabel4.TabIndex = 26
        Me.UltraLabel4.Text = "Blau"
        '
        'UltraLabel3
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(343, 219)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(29, 14)
        Me.UltraLabel3.TabIndex = 25
        Me.UltraLabel3.Text = "Grün"
        '
        'UltraLabel2
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(343, 192)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(22, 14)
        Me.UltraLabel2.TabIndex = 24
        Me.UltraLabel2.Text = "Rot"
        '
        'UltraLabel1
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance6
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(343, 163)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(52, 14)
        Me.UltraLabel1.TabIndex = 23
        Me.UltraLabel1.Text = "Deckkraft"
        '
        'cmdAddUserColor
        '
        Me.cmdAddUserColor.AcceptsFocus = False
        Me.cmdAddUserColor.AutoSize = True
        Me.cmdAddUserColor.Location = New System.Drawing.Point(72, 231)
        Me.cmdAddUserColor.MinimumSize = New System.Drawing.Size(96, 0)
        Me.cmdAddUserColor.Name = "cmdAddUserColor"
        Me.cmdAddUserColor.Size = New System.Drawing.Size(96, 20)
        Me.cmdAddUserColor.TabIndex = 22
        Me.cmdAddUserColor.TabStop = False
        Me.cmdAddUserColor.Text = "Hinzufügen"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(285, 369)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(82, 27)
        Me.cmdOK.TabIndex = 20
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(372, 369)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(82, 27)
        Me.cmdCancel.TabIndex = 21
        Me.cmdCancel.Text = "Abbrechen"
        '
        'UltraGroupSelection
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupSelection.Appearance = Appearance7
        Me.UltraGroupSelection.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupSelection.ContentAreaAppearance = Appearance8
        Me.UltraGroupSelection.ContentPadding.Bottom = 2
        Me.UltraGroupSelection.ContentPadding.Left = 2
        Me.UltraGroupSelection.ContentPadding.Right = 2
        Me.UltraGroupSelection.ContentPadding.Top = 5
        Me.UltraGroupSelection.Controls.Add(Me.UltraPanelSelection)
        Me.UltraGroupSelection.HeaderPosition = CType(3, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupSelection.Location = New System.Drawing.Point(21, 287)
        Me.UltraGroupSelection.Name = "UltraGroupSelection"
        Me.UltraGroupSelection.Size = New System.Drawing.Size(430, 68)
        Me.UltraGroupSelection.TabIndex = 19
        Me.UltraGroupSelection.Text = "Ausgewählte Farben:"
        Me.UltraGroupSelection.UseAppStyling = False
        '
        'UltraPanelSelection
        '
        Appearance9.BackColor = System.Drawing.Color.White
        Me.UltraPanelSelection.Appearance = Appearance9
        Me.UltraPanelSelection.AutoScroll = True
        '
        'UltraPanelSelection.ClientArea
        '
        Me.UltraPanelSelection.ClientArea.Controls.Add(Me.FlowLayoutPanel1)
        Me.UltraPanelSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanelSelection.Location = New System.Drawing.Point(4, 25)
        Me.UltraPanelSelection.Name = "UltraPanelSelection"
        ScrollBarLook1.ViewStyle = CType(6, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
        Me.UltraPanelSelection.ScrollBarLook = ScrollBarLook1
        Me.UltraPanelSelection.Size = New System.Drawing.Size(422, 39)
        Me.UltraPanelSelection.TabIndex = 0
        Me.UltraPanelSelection.UseAppStyling = False
        Me.UltraPanelSelection.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.MinimumSize = New System.Drawing.Size(0, 25)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(422, 25)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'UltraTrackB
        '
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraTrackB.Appearance = Appearance10
        Me.UltraTrackB.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackB.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackB.Location = New System.Drawing.Point(203, 248)
        Me.UltraTrackB.MaxValue = 255
        Me.UltraTrackB.Name = "UltraTrackB"
        Me.UltraTrackB.Size = New System.Drawing.Size(137, 23)
        Me.UltraTrackB.TabIndex = 18
        Me.UltraTrackB.TabStop = False
        Me.UltraTrackB.UseAppStyling = False
        Me.UltraTrackB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackB.ViewStyle = CType(3, Infragistics.Win.UltraWinEditors.TrackBarViewStyle)
        '
        'UltraTrackG
        '
        Appearance11.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraTrackG.Appearance = Appearance11
        Me.UltraTrackG.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackG.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackG.Location = New System.Drawing.Point(203, 219)
        Me.UltraTrackG.MaxValue = 255
        Me.UltraTrackG.Name = "UltraTrackG"
        Me.UltraTrackG.Size = New System.Drawing.Size(137, 23)
        Me.UltraTrackG.TabIndex = 17
        Me.UltraTrackG.TabStop = False
        Me.UltraTrackG.UseAppStyling = False
        Me.UltraTrackG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackG.ViewStyle = CType(3, Infragistics.Win.UltraWinEditors.TrackBarViewStyle)
        '
        'UltraTrackR
        '
        Appearance12.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraTrackR.Appearance = Appearance12
        Me.UltraTrackR.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackR.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackR.Location = New System.Drawing.Point(203, 190)
        Me.UltraTrackR.MaxValue = 255
        Me.UltraTrackR.Name = "UltraTrackR"
        Me.UltraTrackR.Size = New System.Drawing.Size(137, 23)
        Me.UltraTrackR.TabIndex = 16
        Me.UltraTrackR.TabStop = False
        Me.UltraTrackR.UseAppStyling = False
        Me.UltraTrackR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackR.ViewStyle = CType(3, Infragistics.Win.UltraWinEditors.TrackBarViewStyle)
        '
        'UltraTrackA
        '
        Appearance13.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraTrackA.Appearance = Appearance13
        Me.UltraTrackA.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackA.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackA.Location = New System.Drawing.Point(203, 161)
        Me.UltraTrackA.MaxValue = 255
        Me.UltraTrackA.Name = "UltraTrackA"
        Me.UltraTrackA.Size = New System.Drawing.Size(137, 23)
        Me.UltraTrackA.TabIndex = 15
        Me.UltraTrackA.TabStop = False
        Me.UltraTrackA.UseAppStyling = False
        Me.UltraTrackA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackA.Value = 230
        Me.UltraTrackA.ValueObject = 230
        Me.UltraTrackA.ViewStyle = CType(3, Infragistics.Win.UltraWinEditors.TrackBarViewStyle)
        '
        'UltraPanelUserColor
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanelUserColor.Appearance = Appearance14
        Me.UltraPanelUserColor.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanelUserColor.Location = New System.Drawing.Point(93, 184)
        Me.UltraPanelUserColor.Name = "UltraPanelUserColor"
        Me.UltraPanelUserColor.Size = New System.Drawing.Size(58, 29)
        Me.UltraPanelUserColor.TabIndex = 2
        Me.UltraPanelUserColor.UseAppStyling = False
        Me.UltraPanelUserColor.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanelSource
        '
        Appearance15.BackColor = System.Drawing.Color.White
        Me.UltraPanelSource.Appearance = Appearance15
        Me.UltraPanelSource.AutoScroll = True
        Me.UltraPanelSource.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        '
        'UltraPanelSource.ClientArea
        '
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel59)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel60)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel61)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel62)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel63)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel64)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel65)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel66)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel67)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel68)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel69)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel70)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel71)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel72)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel73)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel74)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel75)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel76)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel77)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel78)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel79)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel80)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel81)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel82)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel83)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel84)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel85)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel86)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel87)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel88)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel29)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel30)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel31)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel32)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel33)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel34)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel35)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel36)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel37)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel38)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel39)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel40)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel41)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel42)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel43)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel44)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel45)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel46)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel47)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel48)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel49)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel50)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel51)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel52)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel53)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel54)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel55)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel56)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel57)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel58)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel28)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel27)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel26)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel25)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel24)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel23)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel22)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel21)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel20)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel19)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel18)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel17)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel16)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel15)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel14)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel13)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel12)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanel11)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanelWhite)
        Me.UltraPanelSource.ClientArea.Controls.Add(Me.UltraPanelBlack)
        Me.UltraPanelSource.Location = New System.Drawing.Point(24, 38)
        Me.UltraPanelSource.Name = "UltraPanelSource"
        Me.UltraPanelSource.Size = New System.Drawing.Size(430, 86)
        Me.UltraPanelSource.TabIndex = 0
        Me.UltraPanelSource.UseAppStyling = False
        Me.UltraPanelSource.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel59
        '
        Appearance16.BackColor = System.Drawing.Color.DimGray
        Appearance16.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel59.Appearance = Appearance16
        Me.UltraPanel59.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel59.Location = New System.Drawing.Point(5, 5)
        Me.UltraPanel59.Name = "UltraPanel59"
        Me.UltraPanel59.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel59.TabIndex = 89
        Me.UltraPanel59.UseAppStyling = False
        Me.UltraPanel59.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel60
        '
        Appearance17.BackColor = System.Drawing.Color.DarkGray
        Appearance17.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel60.Appearance = Appearance17
        Me.UltraPanel60.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel60.Location = New System.Drawing.Point(26, 5)
        Me.UltraPanel60.Name = "UltraPanel60"
        Me.UltraPanel60.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel60.TabIndex = 88
        Me.UltraPanel60.UseAppStyling = False
        Me.UltraPanel60.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel61
        '
        Appearance18.BackColor = System.Drawing.Color.Silver
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel61.Appearance = Appearance18
        Me.UltraPanel61.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel61.Location = New System.Drawing.Point(47, 5)
        Me.UltraPanel61.Name = "UltraPanel61"
        Me.UltraPanel61.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel61.TabIndex = 87
        Me.UltraPanel61.UseAppStyling = False
        Me.UltraPanel61.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel62
        '
        Appearance19.BackColor = System.Drawing.Color.LightGray
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel62.Appearance = Appearance19
        Me.UltraPanel62.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel62.Location = New System.Drawing.Point(68, 5)
        Me.UltraPanel62.Name = "UltraPanel62"
        Me.UltraPanel62.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel62.TabIndex = 86
        Me.UltraPanel62.UseAppStyling = False
        Me.UltraPanel62.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel63
        '
        Appearance20.BackColor = System.Drawing.Color.Gainsboro
        Appearance20.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel63.Appearance = Appearance20
        Me.UltraPanel63.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel63.Location = New System.Drawing.Point(89, 5)
        Me.UltraPanel63.Name = "UltraPanel63"
        Me.UltraPanel63.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel63.TabIndex = 85
        Me.UltraPanel63.UseAppStyling = False
        Me.UltraPanel63.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel64
        '
        Appearance21.BackColor = System.Drawing.Color.Maroon
        Appearance21.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel64.Appearance = Appearance21
        Me.UltraPanel64.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel64.Location = New System.Drawing.Point(110, 5)
        Me.UltraPanel64.Name = "UltraPanel64"
        Me.UltraPanel64.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel64.TabIndex = 84
        Me.UltraPanel64.UseAppStyling = False
        Me.UltraPanel64.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel65
        '
        Appearance22.BackColor = System.Drawing.Color.DarkRed
        Appearance22.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel65.Appearance = Appearance22
        Me.UltraPanel65.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel65.Location = New System.Drawing.Point(131, 5)
        Me.UltraPanel65.Name = "UltraPanel65"
        Me.UltraPanel65.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel65.TabIndex = 83
        Me.UltraPanel65.UseAppStyling = False
        Me.UltraPanel65.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel66
        '
        Appearance23.BackColor = System.Drawing.Color.Red
        Appearance23.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel66.Appearance = Appearance23
        Me.UltraPanel66.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel66.Location = New System.Drawing.Point(152, 5)
        Me.UltraPanel66.Name = "UltraPanel66"
        Me.UltraPanel66.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel66.TabIndex = 82
        Me.UltraPanel66.UseAppStyling = False
        Me.UltraPanel66.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel67
        '
        Appearance24.BackColor = System.Drawing.Color.Brown
        Appearance24.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel67.Appearance = Appearance24
        Me.UltraPanel67.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel67.Location = New System.Drawing.Point(173, 5)
        Me.UltraPanel67.Name = "UltraPanel67"
        Me.UltraPanel67.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel67.TabIndex = 81
        Me.UltraPanel67.UseAppStyling = False
        Me.UltraPanel67.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel68
        '
        Appearance25.BackColor = System.Drawing.Color.Firebrick
        Appearance25.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel68.Appearance = Appearance25
        Me.UltraPanel68.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel68.Location = New System.Drawing.Point(194, 5)
        Me.UltraPanel68.Name = "UltraPanel68"
        Me.UltraPanel68.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel68.TabIndex = 80
        Me.UltraPanel68.UseAppStyling = False
        Me.UltraPanel68.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel69
        '
        Appearance26.BackColor = System.Drawing.Color.Red
        Appearance26.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel69.Appearance = Appearance26
        Me.UltraPanel69.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel69.Location = New System.Drawing.Point(215, 5)
        Me.UltraPanel69.Name = "UltraPanel69"
        Me.UltraPanel69.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel69.TabIndex = 79
        Me.UltraPanel69.UseAppStyling = False
        Me.UltraPanel69.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel70
        '
        Appearance27.BackColor = System.Drawing.Color.Firebrick
        Appearance27.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel70.Appearance = Appearance27
        Me.UltraPanel70.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel70.Location = New System.Drawing.Point(236, 5)
        Me.UltraPanel70.Name = "UltraPanel70"
        Me.UltraPanel70.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel70.TabIndex = 78
        Me.UltraPanel70.UseAppStyling = False
        Me.UltraPanel70.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel71
        '
        Appearance28.BackColor = System.Drawing.Color.LightCoral
        Appearance28.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel71.Appearance = Appearance28
        Me.UltraPanel71.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel71.Location = New System.Drawing.Point(257, 5)
        Me.UltraPanel71.Name = "UltraPanel71"
        Me.UltraPanel71.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel71.TabIndex = 77
        Me.UltraPanel71.UseAppStyling = False
        Me.UltraPanel71.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel72
        '
        Appearance29.BackColor = System.Drawing.Color.Salmon
        Appearance29.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel72.Appearance = Appearance29
        Me.UltraPanel72.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel72.Location = New System.Drawing.Point(278, 5)
        Me.UltraPanel72.Name = "UltraPanel72"
        Me.UltraPanel72.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel72.TabIndex = 76
        Me.UltraPanel72.UseAppStyling = False
        Me.UltraPanel72.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel73
        '
        Appearance30.BackColor = System.Drawing.Color.Tomato
        Appearance30.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel73.Appearance = Appearance30
        Me.UltraPanel73.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel73.Location = New System.Drawing.Point(299, 5)
        Me.UltraPanel73.Name = "UltraPanel73"
        Me.UltraPanel73.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel73.TabIndex = 75
        Me.UltraPanel73.UseAppStyling = False
        Me.UltraPanel73.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel74
        '
        Appearance31.BackColor = System.Drawing.Color.OrangeRed
        Appearance31.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel74.Appearance = Appearance31
        Me.UltraPanel74.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel74.Location = New System.Drawing.Point(320, 5)
        Me.UltraPanel74.Name = "UltraPanel74"
        Me.UltraPanel74.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel74.TabIndex = 74
        Me.UltraPanel74.UseAppStyling = False
        Me.UltraPanel74.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel75
        '
        Appearance32.BackColor = System.Drawing.Color.Sienna
        Appearance32.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel75.Appearance = Appearance32
        Me.UltraPanel75.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel75.Location = New System.Drawing.Point(341, 5)
        Me.UltraPanel75.Name = "UltraPanel75"
        Me.UltraPanel75.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel75.TabIndex = 73
        Me.UltraPanel75.UseAppStyling = False
        Me.UltraPanel75.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel76
        '
        Appearance33.BackColor = System.Drawing.Color.Chocolate
        Appearance33.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel76.Appearance = Appearance33
        Me.UltraPanel76.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel76.Location = New System.Drawing.Point(362, 5)
        Me.UltraPanel76.Name = "UltraPanel76"
        Me.UltraPanel76.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel76.TabIndex = 72
        Me.UltraPanel76.UseAppStyling = False
        Me.UltraPanel76.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel77
        '
        Appearance34.BackColor = System.Drawing.Color.SaddleBrown
        Appearance34.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel77.Appearance = Appearance34
        Me.UltraPanel77.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel77.Location = New System.Drawing.Point(383, 5)
        Me.UltraPanel77.Name = "UltraPanel77"
        Me.UltraPanel77.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel77.TabIndex = 71
        Me.UltraPanel77.UseAppStyling = False
        Me.UltraPanel77.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel78
        '
        Appearance35.BackColor = System.Drawing.Color.Peru
        Appearance35.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel78.Appearance = Appearance35
        Me.UltraPanel78.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel78.Location = New System.Drawing.Point(404, 5)
        Me.UltraPanel78.Name = "UltraPanel78"
        Me.UltraPanel78.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel78.TabIndex = 70
        Me.UltraPanel78.UseAppStyling = False
        Me.UltraPanel78.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel79
        '
        Appearance36.BackColor = System.Drawing.Color.DarkOrange
        Appearance36.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel79.Appearance = Appearance36
        Me.UltraPanel79.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel79.Location = New System.Drawing.Point(5, 22)
        Me.UltraPanel79.Name = "UltraPanel79"
        Me.UltraPanel79.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel79.TabIndex = 69
        Me.UltraPanel79.UseAppStyling = False
        Me.UltraPanel79.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel80
        '
        Appearance37.BackColor = System.Drawing.Color.Tan
        Appearance37.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel80.Appearance = Appearance37
        Me.UltraPanel80.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel80.Location = New System.Drawing.Point(26, 22)
        Me.UltraPanel80.Name = "UltraPanel80"
        Me.UltraPanel80.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel80.TabIndex = 68
        Me.UltraPanel80.UseAppStyling = False
        Me.UltraPanel80.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel81
        '
        Appearance38.BackColor = System.Drawing.Color.Goldenrod
        Appearance38.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel81.Appearance = Appearance38
        Me.UltraPanel81.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel81.Location = New System.Drawing.Point(47, 22)
        Me.UltraPanel81.Name = "UltraPanel81"
        Me.UltraPanel81.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel81.TabIndex = 67
        Me.UltraPanel81.UseAppStyling = False
        Me.UltraPanel81.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel82
        '
        Appearance39.BackColor = System.Drawing.Color.Gold
        Appearance39.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel82.Appearance = Appearance39
        Me.UltraPanel82.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel82.Location = New System.Drawing.Point(68, 22)
        Me.UltraPanel82.Name = "UltraPanel82"
        Me.UltraPanel82.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel82.TabIndex = 66
        Me.UltraPanel82.UseAppStyling = False
        Me.UltraPanel82.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel83
        '
        Appearance40.BackColor = System.Drawing.Color.Khaki
        Appearance40.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel83.Appearance = Appearance40
        Me.UltraPanel83.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel83.Location = New System.Drawing.Point(89, 22)
        Me.UltraPanel83.Name = "UltraPanel83"
        Me.UltraPanel83.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel83.TabIndex = 65
        Me.UltraPanel83.UseAppStyling = False
        Me.UltraPanel83.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel84
        '
        Appearance41.BackColor = System.Drawing.Color.DarkKhaki
        Appearance41.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel84.Appearance = Appearance41
        Me.UltraPanel84.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel84.Location = New System.Drawing.Point(110, 22)
        Me.UltraPanel84.Name = "UltraPanel84"
        Me.UltraPanel84.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel84.TabIndex = 64
        Me.UltraPanel84.UseAppStyling = False
        Me.UltraPanel84.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel85
        '
        Appearance42.BackColor = System.Drawing.Color.Olive
        Appearance42.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel85.Appearance = Appearance42
        Me.UltraPanel85.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel85.Location = New System.Drawing.Point(131, 22)
        Me.UltraPanel85.Name = "UltraPanel85"
        Me.UltraPanel85.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel85.TabIndex = 63
        Me.UltraPanel85.UseAppStyling = False
        Me.UltraPanel85.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel86
        '
        Appearance43.BackColor = System.Drawing.Color.Yellow
        Appearance43.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel86.Appearance = Appearance43
        Me.UltraPanel86.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel86.Location = New System.Drawing.Point(152, 22)
        Me.UltraPanel86.Name = "UltraPanel86"
        Me.UltraPanel86.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel86.TabIndex = 62
        Me.UltraPanel86.UseAppStyling = False
        Me.UltraPanel86.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel87
        '
        Appearance44.BackColor = System.Drawing.Color.OliveDrab
        Appearance44.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel87.Appearance = Appearance44
        Me.UltraPanel87.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel87.Location = New System.Drawing.Point(173, 22)
        Me.UltraPanel87.Name = "UltraPanel87"
        Me.UltraPanel87.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel87.TabIndex = 61
        Me.UltraPanel87.UseAppStyling = False
        Me.UltraPanel87.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel88
        '
        Appearance45.BackColor = System.Drawing.Color.YellowGreen
        Appearance45.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel88.Appearance = Appearance45
        Me.UltraPanel88.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel88.Location = New System.Drawing.Point(194, 22)
        Me.UltraPanel88.Name = "UltraPanel88"
        Me.UltraPanel88.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel88.TabIndex = 60
        Me.UltraPanel88.UseAppStyling = False
        Me.UltraPanel88.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel29
        '
        Appearance46.BackColor = System.Drawing.Color.DarkOliveGreen
        Appearance46.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel29.Appearance = Appearance46
        Me.UltraPanel29.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel29.Location = New System.Drawing.Point(215, 22)
        Me.UltraPanel29.Name = "UltraPanel29"
        Me.UltraPanel29.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel29.TabIndex = 59
        Me.UltraPanel29.UseAppStyling = False
        Me.UltraPanel29.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel30
        '
        Appearance47.BackColor = System.Drawing.Color.GreenYellow
        Appearance47.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel30.Appearance = Appearance47
        Me.UltraPanel30.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel30.Location = New System.Drawing.Point(236, 22)
        Me.UltraPanel30.Name = "UltraPanel30"
        Me.UltraPanel30.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel30.TabIndex = 58
        Me.UltraPanel30.UseAppStyling = False
        Me.UltraPanel30.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel31
        '
        Appearance48.BackColor = System.Drawing.Color.Chartreuse
        Appearance48.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel31.Appearance = Appearance48
        Me.UltraPanel31.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel31.Location = New System.Drawing.Point(257, 22)
        Me.UltraPanel31.Name = "UltraPanel31"
        Me.UltraPanel31.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel31.TabIndex = 57
        Me.UltraPanel31.UseAppStyling = False
        Me.UltraPanel31.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel32
        '
        Appearance49.BackColor = System.Drawing.Color.LawnGreen
        Appearance49.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel32.Appearance = Appearance49
        Me.UltraPanel32.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel32.Location = New System.Drawing.Point(278, 22)
        Me.UltraPanel32.Name = "UltraPanel32"
        Me.UltraPanel32.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel32.TabIndex = 56
        Me.UltraPanel32.UseAppStyling = False
        Me.UltraPanel32.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel33
        '
        Appearance50.BackColor = System.Drawing.Color.DarkSeaGreen
        Appearance50.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel33.Appearance = Appearance50
        Me.UltraPanel33.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel33.Location = New System.Drawing.Point(299, 22)
        Me.UltraPanel33.Name = "UltraPanel33"
        Me.UltraPanel33.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel33.TabIndex = 55
        Me.UltraPanel33.UseAppStyling = False
        Me.UltraPanel33.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel34
        '
        Appearance51.BackColor = System.Drawing.Color.LightGreen
        Appearance51.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel34.Appearance = Appearance51
        Me.UltraPanel34.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel34.Location = New System.Drawing.Point(320, 22)
        Me.UltraPanel34.Name = "UltraPanel34"
        Me.UltraPanel34.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel34.TabIndex = 54
        Me.UltraPanel34.UseAppStyling = False
        Me.UltraPanel34.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel35
        '
        Appearance52.BackColor = System.Drawing.Color.ForestGreen
        Appearance52.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel35.Appearance = Appearance52
        Me.UltraPanel35.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel35.Location = New System.Drawing.Point(341, 22)
        Me.UltraPanel35.Name = "UltraPanel35"
        Me.UltraPanel35.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel35.TabIndex = 53
        Me.UltraPanel35.UseAppStyling = False
        Me.UltraPanel35.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel36
        '
        Appearance53.BackColor = System.Drawing.Color.LimeGreen
        Appearance53.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel36.Appearance = Appearance53
        Me.UltraPanel36.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel36.Location = New System.Drawing.Point(362, 22)
        Me.UltraPanel36.Name = "UltraPanel36"
        Me.UltraPanel36.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel36.TabIndex = 52
        Me.UltraPanel36.UseAppStyling = False
        Me.UltraPanel36.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel37
        '
        Appearance54.BackColor = System.Drawing.Color.PaleGreen
        Appearance54.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel37.Appearance = Appearance54
        Me.UltraPanel37.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel37.Location = New System.Drawing.Point(383, 22)
        Me.UltraPanel37.Name = "UltraPanel37"
        Me.UltraPanel37.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel37.TabIndex = 51
        Me.UltraPanel37.UseAppStyling = False
        Me.UltraPanel37.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel38
        '
        Appearance55.BackColor = System.Drawing.Color.DarkGreen
        Appearance55.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel38.Appearance = Appearance55
        Me.UltraPanel38.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel38.Location = New System.Drawing.Point(404, 22)
        Me.UltraPanel38.Name = "UltraPanel38"
        Me.UltraPanel38.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel38.TabIndex = 50
        Me.UltraPanel38.UseAppStyling = False
        Me.UltraPanel38.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel39
        '
        Appearance56.BackColor = System.Drawing.Color.Green
        Appearance56.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel39.Appearance = Appearance56
        Me.UltraPanel39.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel39.Location = New System.Drawing.Point(5, 39)
        Me.UltraPanel39.Name = "UltraPanel39"
        Me.UltraPanel39.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel39.TabIndex = 49
        Me.UltraPanel39.UseAppStyling = False
        Me.UltraPanel39.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel40
        '
        Appearance57.BackColor = System.Drawing.Color.Lime
        Appearance57.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel40.Appearance = Appearance57
        Me.UltraPanel40.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel40.Location = New System.Drawing.Point(26, 39)
        Me.UltraPanel40.Name = "UltraPanel40"
        Me.UltraPanel40.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel40.TabIndex = 48
        Me.UltraPanel40.UseAppStyling = False
        Me.UltraPanel40.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel41
        '
        Appearance58.BackColor = System.Drawing.Color.MediumAquamarine
        Appearance58.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel41.Appearance = Appearance58
        Me.UltraPanel41.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel41.Location = New System.Drawing.Point(47, 39)
        Me.UltraPanel41.Name = "UltraPanel41"
        Me.UltraPanel41.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel41.TabIndex = 47
        Me.UltraPanel41.UseAppStyling = False
        Me.UltraPanel41.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel42
        '
        Appearance59.BackColor = System.Drawing.Color.Aquamarine
        Appearance59.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel42.Appearance = Appearance59
        Me.UltraPanel42.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel42.Location = New System.Drawing.Point(68, 39)
        Me.UltraPanel42.Name = "UltraPanel42"
        Me.UltraPanel42.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel42.TabIndex = 46
        Me.UltraPanel42.UseAppStyling = False
        Me.UltraPanel42.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel43
        '
        Appearance60.BackColor = System.Drawing.Color.Turquoise
        Appearance60.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel43.Appearance = Appearance60
        Me.UltraPanel43.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel43.Location = New System.Drawing.Point(89, 39)
        Me.UltraPanel43.Name = "UltraPanel43"
        Me.UltraPanel43.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel43.TabIndex = 45
        Me.UltraPanel43.UseAppStyling = False
        Me.UltraPanel43.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel44
        '
        Appearance61.BackColor = System.Drawing.Color.LightSeaGreen
        Appearance61.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel44.Appearance = Appearance61
        Me.UltraPanel44.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel44.Location = New System.Drawing.Point(110, 39)
        Me.UltraPanel44.Name = "UltraPanel44"
        Me.UltraPanel44.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel44.TabIndex = 44
        Me.UltraPanel44.UseAppStyling = False
        Me.UltraPanel44.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel45
        '
        Appearance62.BackColor = System.Drawing.Color.MediumTurquoise
        Appearance62.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel45.Appearance = Appearance62
        Me.UltraPanel45.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel45.Location = New System.Drawing.Point(131, 39)
        Me.UltraPanel45.Name = "UltraPanel45"
        Me.UltraPanel45.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel45.TabIndex = 43
        Me.UltraPanel45.UseAppStyling = False
        Me.UltraPanel45.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel46
        '
        Appearance63.BackColor = System.Drawing.Color.DarkCyan
        Appearance63.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel46.Appearance = Appearance63
        Me.UltraPanel46.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel46.Location = New System.Drawing.Point(152, 39)
        Me.UltraPanel46.Name = "UltraPanel46"
        Me.UltraPanel46.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel46.TabIndex = 42
        Me.UltraPanel46.UseAppStyling = False
        Me.UltraPanel46.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel47
        '
        Appearance64.BackColor = System.Drawing.Color.Aqua
        Appearance64.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel47.Appearance = Appearance64
        Me.UltraPanel47.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel47.Location = New System.Drawing.Point(173, 39)
        Me.UltraPanel47.Name = "UltraPanel47"
        Me.UltraPanel47.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel47.TabIndex = 41
        Me.UltraPanel47.UseAppStyling = False
        Me.UltraPanel47.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel48
        '
        Appearance65.BackColor = System.Drawing.Color.LightCyan
        Appearance65.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel48.Appearance = Appearance65
        Me.UltraPanel48.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel48.Location = New System.Drawing.Point(194, 39)
        Me.UltraPanel48.Name = "UltraPanel48"
        Me.UltraPanel48.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel48.TabIndex = 40
        Me.UltraPanel48.UseAppStyling = False
        Me.UltraPanel48.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel49
        '
        Appearance66.BackColor = System.Drawing.Color.CadetBlue
        Appearance66.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel49.Appearance = Appearance66
        Me.UltraPanel49.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel49.Location = New System.Drawing.Point(215, 39)
        Me.UltraPanel49.Name = "UltraPanel49"
        Me.UltraPanel49.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel49.TabIndex = 39
        Me.UltraPanel49.UseAppStyling = False
        Me.UltraPanel49.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel50
        '
        Appearance67.BackColor = System.Drawing.Color.LightBlue
        Appearance67.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel50.Appearance = Appearance67
        Me.UltraPanel50.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel50.Location = New System.Drawing.Point(236, 39)
        Me.UltraPanel50.Name = "UltraPanel50"
        Me.UltraPanel50.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel50.TabIndex = 38
        Me.UltraPanel50.UseAppStyling = False
        Me.UltraPanel50.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel51
        '
        Appearance68.BackColor = System.Drawing.Color.SteelBlue
        Appearance68.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel51.Appearance = Appearance68
        Me.UltraPanel51.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel51.Location = New System.Drawing.Point(257, 39)
        Me.UltraPanel51.Name = "UltraPanel51"
        Me.UltraPanel51.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel51.TabIndex = 37
        Me.UltraPanel51.UseAppStyling = False
        Me.UltraPanel51.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel52
        '
        Appearance69.BackColor = System.Drawing.Color.DodgerBlue
        Appearance69.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel52.Appearance = Appearance69
        Me.UltraPanel52.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel52.Location = New System.Drawing.Point(278, 39)
        Me.UltraPanel52.Name = "UltraPanel52"
        Me.UltraPanel52.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel52.TabIndex = 36
        Me.UltraPanel52.UseAppStyling = False
        Me.UltraPanel52.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel53
        '
        Appearance70.BackColor = System.Drawing.Color.SlateGray
        Appearance70.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel53.Appearance = Appearance70
        Me.UltraPanel53.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel53.Location = New System.Drawing.Point(299, 39)
        Me.UltraPanel53.Name = "UltraPanel53"
        Me.UltraPanel53.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel53.TabIndex = 35
        Me.UltraPanel53.UseAppStyling = False
        Me.UltraPanel53.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel54
        '
        Appearance71.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance71.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel54.Appearance = Appearance71
        Me.UltraPanel54.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel54.Location = New System.Drawing.Point(320, 39)
        Me.UltraPanel54.Name = "UltraPanel54"
        Me.UltraPanel54.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel54.TabIndex = 34
        Me.UltraPanel54.UseAppStyling = False
        Me.UltraPanel54.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel55
        '
        Appearance72.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance72.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel55.Appearance = Appearance72
        Me.UltraPanel55.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel55.Location = New System.Drawing.Point(341, 39)
        Me.UltraPanel55.Name = "UltraPanel55"
        Me.UltraPanel55.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel55.TabIndex = 33
        Me.UltraPanel55.UseAppStyling = False
        Me.UltraPanel55.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel56
        '
        Appearance73.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance73.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel56.Appearance = Appearance73
        Me.UltraPanel56.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel56.Location = New System.Drawing.Point(362, 39)
        Me.UltraPanel56.Name = "UltraPanel56"
        Me.UltraPanel56.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel56.TabIndex = 32
        Me.UltraPanel56.UseAppStyling = False
        Me.UltraPanel56.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel57
        '
        Appearance74.BackColor = System.Drawing.Color.RoyalBlue
        Appearance74.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel57.Appearance = Appearance74
        Me.UltraPanel57.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel57.Location = New System.Drawing.Point(383, 39)
        Me.UltraPanel57.Name = "UltraPanel57"
        Me.UltraPanel57.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel57.TabIndex = 31
        Me.UltraPanel57.UseAppStyling = False
        Me.UltraPanel57.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel58
        '
        Appearance75.BackColor = System.Drawing.Color.MidnightBlue
        Appearance75.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel58.Appearance = Appearance75
        Me.UltraPanel58.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel58.Location = New System.Drawing.Point(404, 39)
        Me.UltraPanel58.Name = "UltraPanel58"
        Me.UltraPanel58.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel58.TabIndex = 30
        Me.UltraPanel58.UseAppStyling = False
        Me.UltraPanel58.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel28
        '
        Appearance76.BackColor = System.Drawing.Color.Lavender
        Appearance76.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel28.Appearance = Appearance76
        Me.UltraPanel28.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel28.Location = New System.Drawing.Point(5, 56)
        Me.UltraPanel28.Name = "UltraPanel28"
        Me.UltraPanel28.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel28.TabIndex = 29
        Me.UltraPanel28.UseAppStyling = False
        Me.UltraPanel28.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel27
        '
        Appearance77.BackColor = System.Drawing.Color.Navy
        Appearance77.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel27.Appearance = Appearance77
        Me.UltraPanel27.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel27.Location = New System.Drawing.Point(26, 56)
        Me.UltraPanel27.Name = "UltraPanel27"
        Me.UltraPanel27.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel27.TabIndex = 28
        Me.UltraPanel27.UseAppStyling = False
        Me.UltraPanel27.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel26
        '
        Appearance78.BackColor = System.Drawing.Color.DarkBlue
        Appearance78.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel26.Appearance = Appearance78
        Me.UltraPanel26.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel26.Location = New System.Drawing.Point(47, 56)
        Me.UltraPanel26.Name = "UltraPanel26"
        Me.UltraPanel26.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel26.TabIndex = 27
        Me.UltraPanel26.UseAppStyling = False
        Me.UltraPanel26.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel25
        '
        Appearance79.BackColor = System.Drawing.Color.MediumBlue
        Appearance79.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel25.Appearance = Appearance79
        Me.UltraPanel25.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel25.Location = New System.Drawing.Point(68, 56)
        Me.UltraPanel25.Name = "UltraPanel25"
        Me.UltraPanel25.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel25.TabIndex = 26
        Me.UltraPanel25.UseAppStyling = False
        Me.UltraPanel25.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel24
        '
        Appearance80.BackColor = System.Drawing.Color.Blue
        Appearance80.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel24.Appearance = Appearance80
        Me.UltraPanel24.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel24.Location = New System.Drawing.Point(89, 56)
        Me.UltraPanel24.Name = "UltraPanel24"
        Me.UltraPanel24.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel24.TabIndex = 25
        Me.UltraPanel24.UseAppStyling = False
        Me.UltraPanel24.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel23
        '
        Appearance81.BackColor = System.Drawing.Color.SlateBlue
        Appearance81.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel23.Appearance = Appearance81
        Me.UltraPanel23.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel23.Location = New System.Drawing.Point(110, 56)
        Me.UltraPanel23.Name = "UltraPanel23"
        Me.UltraPanel23.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel23.TabIndex = 24
        Me.UltraPanel23.UseAppStyling = False
        Me.UltraPanel23.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel22
        '
        Appearance83.BackColor = System.Drawing.Color.DarkSlateBlue
        Appearance83.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel22.Appearance = Appearance83
        Me.UltraPanel22.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel22.Location = New System.Drawing.Point(131, 56)
        Me.UltraPanel22.Name = "UltraPanel22"
        Me.UltraPanel22.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel22.TabIndex = 23
        Me.UltraPanel22.UseAppStyling = False
        Me.UltraPanel22.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel21
        '
        Appearance84.BackColor = System.Drawing.Color.DarkSlateBlue
        Appearance84.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel21.Appearance = Appearance84
        Me.UltraPanel21.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel21.Location = New System.Drawing.Point(152, 56)
        Me.UltraPanel21.Name = "UltraPanel21"
        Me.UltraPanel21.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel21.TabIndex = 22
        Me.UltraPanel21.UseAppStyling = False
        Me.UltraPanel21.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel20
        '
        Appearance85.BackColor = System.Drawing.Color.MediumSlateBlue
        Appearance85.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel20.Appearance = Appearance85
        Me.UltraPanel20.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel20.Location = New System.Drawing.Point(173, 56)
        Me.UltraPanel20.Name = "UltraPanel20"
        Me.UltraPanel20.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel20.TabIndex = 21
        Me.UltraPanel20.UseAppStyling = False
        Me.UltraPanel20.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel19
        '
        Appearance86.BackColor = System.Drawing.Color.MediumPurple
        Appearance86.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel19.Appearance = Appearance86
        Me.UltraPanel19.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel19.Location = New System.Drawing.Point(194, 56)
        Me.UltraPanel19.Name = "UltraPanel19"
        Me.UltraPanel19.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel19.TabIndex = 20
        Me.UltraPanel19.UseAppStyling = False
        Me.UltraPanel19.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel18
        '
        Appearance87.BackColor = System.Drawing.Color.BlueViolet
        Appearance87.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel18.Appearance = Appearance87
        Me.UltraPanel18.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel18.Location = New System.Drawing.Point(215, 56)
        Me.UltraPanel18.Name = "UltraPanel18"
        Me.UltraPanel18.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel18.TabIndex = 19
        Me.UltraPanel18.UseAppStyling = False
        Me.UltraPanel18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel17
        '
        Appearance88.BackColor = System.Drawing.Color.DarkOrchid
        Appearance88.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel17.Appearance = Appearance88
        Me.UltraPanel17.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel17.Location = New System.Drawing.Point(236, 56)
        Me.UltraPanel17.Name = "UltraPanel17"
        Me.UltraPanel17.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel17.TabIndex = 18
        Me.UltraPanel17.UseAppStyling = False
        Me.UltraPanel17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel16
        '
        Appearance89.BackColor = System.Drawing.Color.Thistle
        Appearance89.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel16.Appearance = Appearance89
        Me.UltraPanel16.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel16.Location = New System.Drawing.Point(257, 56)
        Me.UltraPanel16.Name = "UltraPanel16"
        Me.UltraPanel16.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel16.TabIndex = 17
        Me.UltraPanel16.UseAppStyling = False
        Me.UltraPanel16.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel15
        '
        Appearance90.BackColor = System.Drawing.Color.Violet
        Appearance90.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel15.Appearance = Appearance90
        Me.UltraPanel15.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel15.Location = New System.Drawing.Point(278, 56)
        Me.UltraPanel15.Name = "UltraPanel15"
        Me.UltraPanel15.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel15.TabIndex = 16
        Me.UltraPanel15.UseAppStyling = False
        Me.UltraPanel15.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel14
        '
        Appearance91.BackColor = System.Drawing.Color.DarkMagenta
        Appearance91.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel14.Appearance = Appearance91
        Me.UltraPanel14.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel14.Location = New System.Drawing.Point(299, 56)
        Me.UltraPanel14.Name = "UltraPanel14"
        Me.UltraPanel14.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel14.TabIndex = 15
        Me.UltraPanel14.UseAppStyling = False
        Me.UltraPanel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel13
        '
        Appearance92.BackColor = System.Drawing.Color.Magenta
        Appearance92.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel13.Appearance = Appearance92
        Me.UltraPanel13.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel13.Location = New System.Drawing.Point(320, 56)
        Me.UltraPanel13.Name = "UltraPanel13"
        Me.UltraPanel13.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel13.TabIndex = 14
        Me.UltraPanel13.UseAppStyling = False
        Me.UltraPanel13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel12
        '
        Appearance93.BackColor = System.Drawing.Color.DeepPink
        Appearance93.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel12.Appearance = Appearance93
        Me.UltraPanel12.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel12.Location = New System.Drawing.Point(341, 56)
        Me.UltraPanel12.Name = "UltraPanel12"
        Me.UltraPanel12.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel12.TabIndex = 13
        Me.UltraPanel12.UseAppStyling = False
        Me.UltraPanel12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel11
        '
        Appearance94.BackColor = System.Drawing.Color.Crimson
        Appearance94.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel11.Appearance = Appearance94
        Me.UltraPanel11.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanel11.Location = New System.Drawing.Point(362, 56)
        Me.UltraPanel11.Name = "UltraPanel11"
        Me.UltraPanel11.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanel11.TabIndex = 12
        Me.UltraPanel11.UseAppStyling = False
        Me.UltraPanel11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanelWhite
        '
        Appearance95.BackColor = System.Drawing.Color.White
        Appearance95.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanelWhite.Appearance = Appearance95
        Me.UltraPanelWhite.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanelWhite.Location = New System.Drawing.Point(383, 56)
        Me.UltraPanelWhite.Name = "UltraPanelWhite"
        Me.UltraPanelWhite.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanelWhite.TabIndex = 1
        Me.UltraPanelWhite.UseAppStyling = False
        Me.UltraPanelWhite.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanelBlack
        '
        Appearance96.BackColor = System.Drawing.Color.Black
        Appearance96.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanelBlack.Appearance = Appearance96
        Me.UltraPanelBlack.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanelBlack.Location = New System.Drawing.Point(404, 56)
        Me.UltraPanelBlack.Name = "UltraPanelBlack"
        Me.UltraPanelBlack.Size = New System.Drawing.Size(16, 12)
        Me.UltraPanelBlack.TabIndex = 0
        Me.UltraPanelBlack.UseAppStyling = False
        Me.UltraPanelBlack.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgColorSelector_UltraFormManager_Dock_Area_Left
        '
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Left.Name = "_dlgColorSelector_UltraFormManager_Dock_Area_Left"
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 407)
        '
        '_dlgColorSelector_UltraFormManager_Dock_Area_Right
        '
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(482, 28)
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Right.Name = "_dlgColorSelector_UltraFormManager_Dock_Area_Right"
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 407)
        '
        '_dlgColorSelector_UltraFormManager_Dock_Area_Top
        '
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Top.Name = "_dlgColorSelector_UltraFormManager_Dock_Area_Top"
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(490, 28)
        '
        '_dlgColorSelector_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 435)
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Bottom.Name = "_dlgColorSelector_UltraFormManager_Dock_Area_Bottom"
        Me._dlgColorSelector_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(490, 8)
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.UltraPanelSource.ClientArea
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'dlgColorSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 443)
        Me.Controls.Add(Me.dlgColorSelector_Fill_Panel)
        Me.Controls.Add(Me._dlgColorSelector_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgColorSelector_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgColorSelector_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgColorSelector_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgColorSelector"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Farbwahl"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgColorSelector_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgColorSelector_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgColorSelector_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupSelection.ResumeLayout(False)
        Me.UltraPanelSelection.ClientArea.ResumeLayout(False)
        Me.UltraPanelSelection.ClientArea.PerformLayout()
        Me.UltraPanelSelection.ResumeLayout(False)
        CType(Me.UltraTrackB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTrackG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTrackR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTrackA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanelUserColor.ResumeLayout(False)
        Me.UltraPanelSource.ClientArea.ResumeLayout(False)
        Me.UltraPanelSource.ResumeLayout(False)
        Me.UltraPanel59.ResumeLayout(False)
        Me.UltraPanel60.ResumeLayout(False)
        Me.UltraPanel61.ResumeLayout(False)
        Me.UltraPanel62.ResumeLayout(False)
        Me.UltraPanel63.ResumeLayout(False)
        Me.UltraPanel64.ResumeLayout(False)
        Me.UltraPanel65.ResumeLayout(False)
        Me.UltraPanel66.ResumeLayout(False)
        Me.UltraPanel67.ResumeLayout(False)
        Me.UltraPanel68.ResumeLayout(False)
        Me.UltraPanel69.ResumeLayout(False)
        Me.UltraPanel70.ResumeLayout(False)
        Me.UltraPanel71.ResumeLayout(False)
        Me.UltraPanel72.ResumeLayout(False)
        Me.UltraPanel73.ResumeLayout(False)
        Me.UltraPanel74.ResumeLayout(False)
        Me.UltraPanel75.ResumeLayout(False)
        Me.UltraPanel76.ResumeLayout(False)
        Me.UltraPanel77.ResumeLayout(False)
        Me.UltraPanel78.ResumeLayout(False)
        Me.UltraPanel79.ResumeLayout(False)
        Me.UltraPanel80.ResumeLayout(False)
        Me.UltraPanel81.ResumeLayout(False)
        Me.UltraPanel82.ResumeLayout(False)
        Me.UltraPanel83.ResumeLayout(False)
        Me.UltraPanel84.ResumeLayout(False)
        Me.UltraPanel85.ResumeLayout(False)
        Me.UltraPanel86.ResumeLayout(False)
        Me.UltraPanel87.ResumeLayout(False)
        Me.UltraPanel88.ResumeLayout(False)
        Me.UltraPanel29.ResumeLayout(False)
        Me.UltraPanel30.ResumeLayout(False)
        Me.UltraPanel31.ResumeLayout(False)
        Me.UltraPanel32.ResumeLayout(False)
        Me.UltraPanel33.ResumeLayout(False)
        Me.UltraPanel34.ResumeLayout(False)
        Me.UltraPanel35.ResumeLayout(False)
        Me.UltraPanel36.ResumeLayout(False)
        Me.UltraPanel37.ResumeLayout(False)
        Me.UltraPanel38.ResumeLayout(False)
        Me.UltraPanel39.ResumeLayout(False)
        Me.UltraPanel40.ResumeLayout(False)
        Me.UltraPanel41.ResumeLayout(False)
        Me.UltraPanel42.ResumeLayout(False)
        Me.UltraPanel43.ResumeLayout(False)
        Me.UltraPanel44.ResumeLayout(False)
        Me.UltraPanel45.ResumeLayout(False)
        Me.UltraPanel46.ResumeLayout(False)
        Me.UltraPanel47.ResumeLayout(False)
        Me.UltraPanel48.ResumeLayout(False)
        Me.UltraPanel49.ResumeLayout(False)
        Me.UltraPanel50.ResumeLayout(False)
        Me.UltraPanel51.ResumeLayout(False)
        Me.UltraPanel52.ResumeLayout(False)
        Me.UltraPanel53.ResumeLayout(False)
        Me.UltraPanel54.ResumeLayout(False)
        Me.UltraPanel55.ResumeLayout(False)
        Me.UltraPanel56.ResumeLayout(False)
        Me.UltraPanel57.ResumeLayout(False)
        Me.UltraPanel58.ResumeLayout(False)
        Me.UltraPanel28.ResumeLayout(False)
        Me.UltraPanel27.ResumeLayout(False)
        Me.UltraPanel26.ResumeLayout(False)
        Me.UltraPanel25.ResumeLayout(False)
        Me.UltraPanel24.ResumeLayout(False)
        Me.UltraPanel23.ResumeLayout(False)
        Me.UltraPanel22.ResumeLayout(False)
        Me.UltraPanel21.ResumeLayout(False)
        Me.UltraPanel20.ResumeLayout(False)
        Me.UltraPanel19.ResumeLayout(False)
        Me.UltraPanel18.ResumeLayout(False)
        Me.UltraPanel17.ResumeLayout(False)
        Me.UltraPanel16.ResumeLayout(False)
        Me.UltraPanel15.ResumeLayout(False)
        Me.UltraPanel14.ResumeLayout(False)
        Me.UltraPanel13.ResumeLayout(False)
        Me.UltraPanel12.ResumeLayout(False)
        Me.UltraPanel11.ResumeLayout(False)
        Me.UltraPanelWhite.ResumeLayout(False)
        Me.UltraPanelBlack.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
