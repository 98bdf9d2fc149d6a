<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImportData
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgImportData))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TextControl1 = New TXTextControl.TextControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraCheckUseInternal = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LabelWarning = New Infragistics.Win.Misc.UltraLabel
        Me.LabelINFO = New Infragistics.Win.Misc.UltraLabel
        Me.LabelPreview = New Infragistics.Win.Misc.UltraLabel
        Me.UltraOptionResetData = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LabelFinish = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LabelAction = New Infragistics.Win.Misc.UltraLabel
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.cmdOpen = New Infragistics.Win.Misc.UltraButton
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.LabelHead = New Infragistics.Win.Misc.UltraLabel
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgImportData_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.TextControl2 = New TXTextControl.TextControl
        Me._dlgImportData_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgImportData_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgImportData_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgImportData_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraCheckUseInternal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraOptionResetData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgImportData_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgImportData_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(590, 306)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.TextControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(30, 8, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(590, 260)
        Me.Panel1.TabIndex = 3
        '
        'TextControl1
        '
        Me.TextControl1.BackColor = System.Drawing.Color.White
        Me.TextControl1.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.EditMode = CType((TXTextControl.EditMode.ReadOnly Or TXTextControl.EditMode.Selectable), TXTextControl.EditMode)
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl1.Location = New System.Drawing.Point(30, 8)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79.0R
        Me.TextControl1.PageMargins.Left = 79.0R
        Me.TextControl1.PageMargins.Right = 79.0R
        Me.TextControl1.PageMargins.Top = 79.0R
        Me.TextControl1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextControl1.Size = New System.Drawing.Size(560, 252)
        Me.TextControl1.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UltraCheckUseInternal)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 260)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(590, 46)
        Me.Panel3.TabIndex = 4
        '
        'UltraCheckUseInternal
        '
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.FontData.SizeInPoints = 10.0!
        Me.UltraCheckUseInternal.Appearance = Appearance7
        Me.UltraCheckUseInternal.AutoSize = True
        Me.UltraCheckUseInternal.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckUseInternal.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckUseInternal.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.UltraCheckUseInternal.Location = New System.Drawing.Point(93, 10)
        Me.UltraCheckUseInternal.Name = "UltraCheckUseInternal"
        Me.UltraCheckUseInternal.Size = New System.Drawing.Size(412, 20)
        Me.UltraCheckUseInternal.TabIndex = 0
        Me.UltraCheckUseInternal.Text = "Im Lieferumfang enthaltenen Beipiel- Kontenrahmen importieren"
        Me.UltraCheckUseInternal.UseAppStyling = False
        Me.UltraCheckUseInternal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.LabelWarning)
        Me.UltraTabPageControl2.Controls.Add(Me.LabelINFO)
        Me.UltraTabPageControl2.Controls.Add(Me.LabelPreview)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraOptionResetData)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(570, 278)
        '
        'LabelWarning
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.Image = My.Resources.Resources.Warning_Glossy
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.LabelWarning.Appearance = Appearance8
        Me.LabelWarning.AutoSize = True
        Me.LabelWarning.ImageSize = New System.Drawing.Size(32, 32)
        Me.LabelWarning.Location = New System.Drawing.Point(51, 153)
        Me.LabelWarning.Name = "LabelWarning"
        Me.LabelWarning.Padding = New System.Drawing.Size(2, 2)
        Me.LabelWarning.Size = New System.Drawing.Size(36, 36)
        Me.LabelWarning.TabIndex = 5
        Me.LabelWarning.UseAppStyling = False
        Me.LabelWarning.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelWarning.Visible = False
        '
        'LabelINFO
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.LabelINFO.Appearance = Appearance11
        Me.LabelINFO.Location = New System.Drawing.Point(101, 153)
        Me.LabelINFO.Name = "LabelINFO"
        Me.LabelINFO.Padding = New System.Drawing.Size(2, 2)
        Me.LabelINFO.Size = New System.Drawing.Size(421, 105)
        Me.LabelINFO.TabIndex = 4
        Me.LabelINFO.Text = "Wichtig:"
        '
        'LabelPreview
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.FontData.SizeInPoints = 10.0!
        Me.LabelPreview.Appearance = Appearance9
        Me.LabelPreview.AutoSize = True
        Me.LabelPreview.Location = New System.Drawing.Point(56, 33)
        Me.LabelPreview.Name = "LabelPreview"
        Me.LabelPreview.Padding = New System.Drawing.Size(2, 2)
        Me.LabelPreview.Size = New System.Drawing.Size(57, 21)
        Me.LabelPreview.TabIndex = 3
        Me.LabelPreview.Text = "Beispiel"
        '
        'UltraOptionResetData
        '
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance1.FontData.SizeInPoints = 10.0!
        Me.UltraOptionResetData.Appearance = Appearance1
        Me.UltraOptionResetData.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionResetData.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionResetData.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionResetData.CheckedIndex = 0
        ValueListItem1.DataValue = True
        ValueListItem1.DisplayText = "Vorhandene Daten ersetzen"
        ValueListItem2.DataValue = False
        ValueListItem2.DisplayText = "Zu den vorhandenen Daten hinzufügen"
        Me.UltraOptionResetData.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.UltraOptionResetData.ItemSpacingVertical = 5
        Me.UltraOptionResetData.Location = New System.Drawing.Point(172, 91)
        Me.UltraOptionResetData.Name = "UltraOptionResetData"
        Me.UltraOptionResetData.Size = New System.Drawing.Size(285, 52)
        Me.UltraOptionResetData.TabIndex = 2
        Me.UltraOptionResetData.Text = "Vorhandene Daten ersetzen"
        Me.UltraOptionResetData.Visible = False
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.LabelFinish)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(570, 278)
        '
        'LabelFinish
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.SizeInPoints = 10.0!
        Me.LabelFinish.Appearance = Appearance3
        Me.LabelFinish.AutoSize = True
        Me.LabelFinish.Location = New System.Drawing.Point(148, 54)
        Me.LabelFinish.Name = "LabelFinish"
        Me.LabelFinish.Padding = New System.Drawing.Size(2, 2)
        Me.LabelFinish.Size = New System.Drawing.Size(41, 21)
        Me.LabelFinish.TabIndex = 4
        Me.LabelFinish.Text = "Ende"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.LabelAction)
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Controls.Add(Me.cmdOpen)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 359)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(590, 53)
        Me.Panel2.TabIndex = 4
        '
        'LabelAction
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.FontData.SizeInPoints = 10.0!
        Appearance13.Image = My.Resources.Resources.OP10_Info_24
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.LabelAction.Appearance = Appearance13
        Me.LabelAction.AutoSize = True
        Me.LabelAction.ImageSize = New System.Drawing.Size(24, 24)
        Me.LabelAction.Location = New System.Drawing.Point(68, 12)
        Me.LabelAction.Name = "LabelAction"
        Me.LabelAction.Padding = New System.Drawing.Size(2, 2)
        Me.LabelAction.Size = New System.Drawing.Size(194, 28)
        Me.LabelAction.TabIndex = 4
        Me.LabelAction.Text = "Daten werden importiert ..."
        Me.LabelAction.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(325, 15)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(110, 25)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "Abbrechen"
        '
        'cmdOpen
        '
        Me.cmdOpen.Location = New System.Drawing.Point(441, 15)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(110, 25)
        Me.cmdOpen.TabIndex = 0
        Me.cmdOpen.Text = "Datenquelle"
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraPictureBox1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.LabelHead)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(590, 53)
        Me.UltraPanel1.TabIndex = 5
        '
        'UltraPictureBox1
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.Appearance = Appearance4
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Padding = New System.Drawing.Size(15, 0)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(87, 53)
        Me.UltraPictureBox1.TabIndex = 2
        Me.UltraPictureBox1.UseAppStyling = False
        '
        'LabelHead
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.FontData.SizeInPoints = 12.0!
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.LabelHead.Appearance = Appearance5
        Me.LabelHead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelHead.ImageSize = New System.Drawing.Size(24, 24)
        Me.LabelHead.Location = New System.Drawing.Point(0, 0)
        Me.LabelHead.Name = "LabelHead"
        Me.LabelHead.Padding = New System.Drawing.Size(5, 0)
        Me.LabelHead.Size = New System.Drawing.Size(590, 53)
        Me.LabelHead.TabIndex = 1
        Me.LabelHead.Text = "Sachkonten importieren"
        Me.LabelHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraFormManager1.FormStyleSettings.Style = CType(8, Infragistics.Win.UltraWinForm.UltraFormStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgImportData_Fill_Panel
        '
        '
        'dlgImportData_Fill_Panel.ClientArea
        '
        Me.dlgImportData_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.dlgImportData_Fill_Panel.ClientArea.Controls.Add(Me.Panel2)
        Me.dlgImportData_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanel1)
        Me.dlgImportData_Fill_Panel.ClientArea.Controls.Add(Me.TextControl2)
        Me.dlgImportData_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgImportData_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgImportData_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgImportData_Fill_Panel.Name = "dlgImportData_Fill_Panel"
        Me.dlgImportData_Fill_Panel.Size = New System.Drawing.Size(590, 412)
        Me.dlgImportData_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 53)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(590, 306)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 0
        Tab2.Key = "start"
        Tab2.TabPage = Me.UltraTabPageControl1
        Tab2.Text = "tab1"
        Tab3.Key = "import"
        Tab3.TabPage = Me.UltraTabPageControl2
        Tab3.Text = "tab2"
        Tab4.Key = "finish"
        Tab4.TabPage = Me.UltraTabPageControl3
        Tab4.Text = "tab3"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab2, Tab3, Tab4})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(590, 306)
        '
        'TextControl2
        '
        Me.TextControl2.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.TextControl2.EditMode = CType((TXTextControl.EditMode.ReadOnly Or TXTextControl.EditMode.Selectable), TXTextControl.EditMode)
        Me.TextControl2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl2.Location = New System.Drawing.Point(6, 6)
        Me.TextControl2.Name = "TextControl2"
        Me.TextControl2.PageMargins.Bottom = 79.0R
        Me.TextControl2.PageMargins.Left = 79.0R
        Me.TextControl2.PageMargins.Right = 79.0R
        Me.TextControl2.PageMargins.Top = 79.0R
        Me.TextControl2.Size = New System.Drawing.Size(322, 165)
        Me.TextControl2.TabIndex = 3
        '
        '_dlgImportData_UltraFormManager_Dock_Area_Left
        '
        Me._dlgImportData_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgImportData_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgImportData_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgImportData_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgImportData_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgImportData_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgImportData_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgImportData_UltraFormManager_Dock_Area_Left.Name = "_dlgImportData_UltraFormManager_Dock_Area_Left"
        Me._dlgImportData_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 412)
        '
        '_dlgImportData_UltraFormManager_Dock_Area_Right
        '
        Me._dlgImportData_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgImportData_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgImportData_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgImportData_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgImportData_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgImportData_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgImportData_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(598, 28)
        Me._dlgImportData_UltraFormManager_Dock_Area_Right.Name = "_dlgImportData_UltraFormManager_Dock_Area_Right"
        Me._dlgImportData_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 412)
        '
        '_dlgImportData_UltraFormManager_Dock_Area_Top
        '
        Me._dlgImportData_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgImportData_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgImportData_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgImportData_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgImportData_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgImportData_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgImportData_UltraFormManager_Dock_Area_Top.Name = "_dlgImportData_UltraFormManager_Dock_Area_Top"
        Me._dlgImportData_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(606, 28)
        '
        '_dlgImportData_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgImportData_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgImportData_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgImportData_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgImportData_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgImportData_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgImportData_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgImportData_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 440)
        Me._dlgImportData_UltraFormManager_Dock_Area_Bottom.Name = "_dlgImportData_UltraFormManager_Dock_Area_Bottom"
        Me._dlgImportData_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(606, 8)
        '
        'dlgImportData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(606, 448)
        Me.Controls.Add(Me.dlgImportData_Fill_Panel)
        Me.Controls.Add(Me._dlgImportData_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgImportData_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgImportData_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgImportData_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgImportData"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.UltraCheckUseInternal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.UltraOptionResetData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgImportData_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgImportData_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgImportData_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgImportData_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgImportData_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgImportData_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgImportData_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdOpen As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelHead As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents UltraOptionResetData As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents TextControl2 As TXTextControl.TextControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LabelPreview As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelAction As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelFinish As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelINFO As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraCheckUseInternal As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents LabelWarning As Infragistics.Win.Misc.UltraLabel
End Class
