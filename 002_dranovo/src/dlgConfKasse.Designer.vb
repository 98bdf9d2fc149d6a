<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfKasse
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Wird beim Programmstart in das Erfassungsfeld für den MWST- Satz eingelesen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Wird beim Programmstart in das Erfassungsfeld für den MWST- Satz eingelesen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Darstellung Zeitraumnavigator", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Darstellung Zeitraumnavigator", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfKasse))
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel54 = New Infragistics.Win.Misc.UltraLabel()
        Me.TextControl1 = New TXTextControl.TextControl()
        Me.Bestandscheck = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UltraComboEditorKS = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraComboEditorSK = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraNumericMWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.checkMWST = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.CheckMultiLine = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.TextControl2 = New TXTextControl.TextControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TextControl3 = New TXTextControl.TextControl()
        Me.DDdateRangeNavImage = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraPanelNavImage = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelNavImage = New System.Windows.Forms.Panel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraNumericDesign = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.numBerater = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.numMandant = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.SKLength = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.KTO = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgConfKasse_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Bestandscheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraComboEditorKS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditorSK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericMWST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkMWST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckMultiLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.UltraPanelNavImage.ClientArea.SuspendLayout()
        Me.UltraPanelNavImage.SuspendLayout()
        CType(Me.UltraNumericDesign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.numBerater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMandant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SKLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KTO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgConfKasse_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgConfKasse_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraPictureBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 29)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(555, 385)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.UltraLabel54)
        Me.Panel2.Controls.Add(Me.TextControl1)
        Me.Panel2.Controls.Add(Me.Bestandscheck)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 57)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(555, 281)
        Me.Panel2.TabIndex = 176
        '
        'UltraLabel54
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.FontData.SizeInPoints = 9.5!
        Me.UltraLabel54.Appearance = Appearance1
        Me.UltraLabel54.AutoSize = True
        Me.UltraLabel54.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel54.Location = New System.Drawing.Point(46, 17)
        Me.UltraLabel54.Name = "UltraLabel54"
        Me.UltraLabel54.Size = New System.Drawing.Size(362, 16)
        Me.UltraLabel54.TabIndex = 165
        Me.UltraLabel54.Text = "Legen Sie fest, ob Sie eine Bestandsüberwachung wünschen:"
        Me.UltraLabel54.UseAppStyling = False
        Me.UltraLabel54.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TextControl1
        '
        Me.TextControl1.BackColor = System.Drawing.Color.White
        Me.TextControl1.EditMode = TXTextControl.EditMode.[ReadOnly]
        Me.TextControl1.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.0!)
        Me.TextControl1.Location = New System.Drawing.Point(46, 117)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79.0R
        Me.TextControl1.PageMargins.Left = 79.0R
        Me.TextControl1.PageMargins.Right = 79.0R
        Me.TextControl1.PageMargins.Top = 79.0R
        Me.TextControl1.Size = New System.Drawing.Size(475, 81)
        Me.TextControl1.TabIndex = 170
        Me.TextControl1.Text = "Text"
        Me.TextControl1.TextBackColor = System.Drawing.Color.White
        Me.TextControl1.ViewMode = TXTextControl.ViewMode.PageView
        '
        'Bestandscheck
        '
        Appearance27.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Bestandscheck.Appearance = Appearance27
        Me.Bestandscheck.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.Bestandscheck.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem9.DataValue = 0
        ValueListItem9.DisplayText = "Keine Bestandsprüfung durchführen"
        ValueListItem10.DataValue = 1
        ValueListItem10.DisplayText = "Bestandsprüfung - Buchung mit Rückfrage"
        ValueListItem11.DataValue = 2
        ValueListItem11.DisplayText = "Integrität erzwingen"
        Me.Bestandscheck.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10, ValueListItem11})
        Me.Bestandscheck.Location = New System.Drawing.Point(46, 64)
        Me.Bestandscheck.Name = "Bestandscheck"
        Me.Bestandscheck.Nullable = False
        Me.Bestandscheck.Size = New System.Drawing.Size(288, 19)
        Me.Bestandscheck.TabIndex = 164
        Me.Bestandscheck.Text = "Integrität erzwingen"
        Me.Bestandscheck.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(555, 385)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.UltraComboEditorKS)
        Me.Panel3.Controls.Add(Me.UltraComboEditorSK)
        Me.Panel3.Controls.Add(Me.UltraLabel6)
        Me.Panel3.Controls.Add(Me.UltraLabel5)
        Me.Panel3.Controls.Add(Me.UltraLabel4)
        Me.Panel3.Controls.Add(Me.UltraNumericMWST)
        Me.Panel3.Controls.Add(Me.UltraLabel1)
        Me.Panel3.Controls.Add(Me.checkMWST)
        Me.Panel3.Controls.Add(Me.CheckMultiLine)
        Me.Panel3.Controls.Add(Me.TextControl2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(555, 385)
        Me.Panel3.TabIndex = 176
        '
        'UltraComboEditorKS
        '
        Me.UltraComboEditorKS.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem13.DataValue = CType(0, Short)
        ValueListItem13.DisplayText = "01 Kost1"
        ValueListItem14.DataValue = CType(1, Short)
        ValueListItem14.DisplayText = "01 - Kost1"
        ValueListItem15.DataValue = CType(2, Short)
        ValueListItem15.DisplayText = "Kost1 01"
        ValueListItem16.DataValue = CType(3, Short)
        ValueListItem16.DisplayText = "Kost1 - 01"
        Me.UltraComboEditorKS.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16})
        Me.UltraComboEditorKS.Location = New System.Drawing.Point(349, 86)
        Me.UltraComboEditorKS.Name = "UltraComboEditorKS"
        Me.UltraComboEditorKS.Nullable = False
        Me.UltraComboEditorKS.Size = New System.Drawing.Size(131, 21)
        Me.UltraComboEditorKS.TabIndex = 181
        Me.UltraComboEditorKS.Text = "01 Kost1"
        '
        'UltraComboEditorSK
        '
        Me.UltraComboEditorSK.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem17.DataValue = CType(0, Short)
        ValueListItem17.DisplayText = "1000 Kasse"
        ValueListItem18.DataValue = CType(1, Short)
        ValueListItem18.DisplayText = "1000 - Kasse"
        ValueListItem19.DataValue = CType(2, Short)
        ValueListItem19.DisplayText = "Kasse 1000"
        ValueListItem20.DataValue = CType(3, Short)
        ValueListItem20.DisplayText = "Kasse - 1000"
        Me.UltraComboEditorSK.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20})
        Me.UltraComboEditorSK.Location = New System.Drawing.Point(113, 86)
        Me.UltraComboEditorSK.Name = "UltraComboEditorSK"
        Me.UltraComboEditorSK.Nullable = False
        Me.UltraComboEditorSK.Size = New System.Drawing.Size(131, 21)
        Me.UltraComboEditorSK.TabIndex = 180
        Me.UltraComboEditorSK.Text = "1000 Kasse"
        '
        'UltraLabel6
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel6.Appearance = Appearance2
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(274, 90)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(69, 14)
        Me.UltraLabel6.TabIndex = 179
        Me.UltraLabel6.Text = "Kostenstelle:"
        Me.UltraLabel6.UseAppStyling = False
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance5
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(46, 90)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(61, 14)
        Me.UltraLabel5.TabIndex = 178
        Me.UltraLabel5.Text = "Sachkonto:"
        Me.UltraLabel5.UseAppStyling = False
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.SizeInPoints = 9.5!
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(46, 58)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(89, 16)
        Me.UltraLabel4.TabIndex = 177
        Me.UltraLabel4.Text = "Anzeigeformat"
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraNumericMWST
        '
        Me.UltraNumericMWST.Location = New System.Drawing.Point(349, 6)
        Me.UltraNumericMWST.MaskInput = "nn.nn"
        Me.UltraNumericMWST.MaxValue = 99
        Me.UltraNumericMWST.MinValue = 0
        Me.UltraNumericMWST.Name = "UltraNumericMWST"
        Me.UltraNumericMWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericMWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericMWST.Size = New System.Drawing.Size(100, 21)
        Me.UltraNumericMWST.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnterOrFocus
        Me.UltraNumericMWST.TabIndex = 176
        UltraToolTipInfo1.ToolTipText = "Wird beim Programmstart in das Erfassungsfeld für den MWST- Satz eingelesen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraNumericMWST, UltraToolTipInfo1)
        '
        'UltraLabel1
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(236, 8)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(107, 14)
        Me.UltraLabel1.TabIndex = 174
        Me.UltraLabel1.Text = "% MWST- Startwert:"
        UltraToolTipInfo2.ToolTipText = "Wird beim Programmstart in das Erfassungsfeld für den MWST- Satz eingelesen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel1, UltraToolTipInfo2)
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'checkMWST
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BackColor2 = System.Drawing.Color.Transparent
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.checkMWST.Appearance = Appearance7
        Me.checkMWST.AutoSize = True
        Me.checkMWST.BackColor = System.Drawing.Color.Transparent
        Me.checkMWST.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkMWST.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.checkMWST.Location = New System.Drawing.Point(46, 10)
        Me.checkMWST.Name = "checkMWST"
        Me.checkMWST.Size = New System.Drawing.Size(131, 17)
        Me.checkMWST.TabIndex = 173
        Me.checkMWST.Text = "Steueranteil anzeigen"
        Me.checkMWST.UseAppStyling = False
        Me.checkMWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CheckMultiLine
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BackColor2 = System.Drawing.Color.Transparent
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.CheckMultiLine.Appearance = Appearance6
        Me.CheckMultiLine.AutoSize = True
        Me.CheckMultiLine.BackColor = System.Drawing.Color.Transparent
        Me.CheckMultiLine.BackColorInternal = System.Drawing.Color.Transparent
        Me.CheckMultiLine.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.CheckMultiLine.Location = New System.Drawing.Point(46, 132)
        Me.CheckMultiLine.Name = "CheckMultiLine"
        Me.CheckMultiLine.Size = New System.Drawing.Size(155, 17)
        Me.CheckMultiLine.TabIndex = 2
        Me.CheckMultiLine.Text = "Mehrzeiliger Buchungstext"
        Me.CheckMultiLine.UseAppStyling = False
        Me.CheckMultiLine.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TextControl2
        '
        Me.TextControl2.BackColor = System.Drawing.Color.White
        Me.TextControl2.EditMode = TXTextControl.EditMode.[ReadOnly]
        Me.TextControl2.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.0!)
        Me.TextControl2.Location = New System.Drawing.Point(46, 164)
        Me.TextControl2.Name = "TextControl2"
        Me.TextControl2.PageMargins.Bottom = 79.0R
        Me.TextControl2.PageMargins.Left = 79.0R
        Me.TextControl2.PageMargins.Right = 79.0R
        Me.TextControl2.PageMargins.Top = 79.0R
        Me.TextControl2.Size = New System.Drawing.Size(475, 88)
        Me.TextControl2.TabIndex = 171
        Me.TextControl2.Text = "Text"
        Me.TextControl2.TextBackColor = System.Drawing.Color.White
        Me.TextControl2.ViewMode = TXTextControl.ViewMode.PageView
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(555, 385)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.TextControl3)
        Me.Panel4.Controls.Add(Me.DDdateRangeNavImage)
        Me.Panel4.Controls.Add(Me.UltraLabel3)
        Me.Panel4.Controls.Add(Me.UltraLabel2)
        Me.Panel4.Controls.Add(Me.UltraNumericDesign)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(555, 385)
        Me.Panel4.TabIndex = 176
        '
        'TextControl3
        '
        Me.TextControl3.BackColor = System.Drawing.Color.White
        Me.TextControl3.EditMode = TXTextControl.EditMode.[ReadOnly]
        Me.TextControl3.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.0!)
        Me.TextControl3.Location = New System.Drawing.Point(29, 20)
        Me.TextControl3.Name = "TextControl3"
        Me.TextControl3.PageMargins.Bottom = 79.0R
        Me.TextControl3.PageMargins.Left = 79.0R
        Me.TextControl3.PageMargins.Right = 79.0R
        Me.TextControl3.PageMargins.Top = 79.0R
        Me.TextControl3.Size = New System.Drawing.Size(486, 111)
        Me.TextControl3.TabIndex = 202
        Me.TextControl3.Text = "Text"
        Me.TextControl3.ViewMode = TXTextControl.ViewMode.PageView
        '
        'DDdateRangeNavImage
        '
        Me.DDdateRangeNavImage.AcceptsFocus = False
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.DDdateRangeNavImage.Appearance = Appearance9
        Me.DDdateRangeNavImage.AutoSize = True
        Me.DDdateRangeNavImage.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaHotTrackButton
        Appearance8.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.DDdateRangeNavImage.HotTrackAppearance = Appearance8
        Me.DDdateRangeNavImage.ImageSize = New System.Drawing.Size(24, 24)
        Me.DDdateRangeNavImage.Location = New System.Drawing.Point(366, 189)
        Me.DDdateRangeNavImage.Name = "DDdateRangeNavImage"
        Me.DDdateRangeNavImage.Padding = New System.Drawing.Size(3, 3)
        Me.DDdateRangeNavImage.PopupItemKey = "UltraPanelNavImage"
        Me.DDdateRangeNavImage.PopupItemProvider = Me.UltraPopupControlContainer1
        Me.DDdateRangeNavImage.Size = New System.Drawing.Size(23, 10)
        Me.DDdateRangeNavImage.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.DDdateRangeNavImage.TabIndex = 201
        UltraToolTipInfo3.ToolTipText = "Darstellung Zeitraumnavigator"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.DDdateRangeNavImage, UltraToolTipInfo3)
        Me.DDdateRangeNavImage.UseAppStyling = False
        Me.DDdateRangeNavImage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.PopupControl = Me.UltraPanelNavImage
        '
        'UltraPanelNavImage
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelNavImage.Appearance = Appearance10
        Me.UltraPanelNavImage.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        '
        'UltraPanelNavImage.ClientArea
        '
        Me.UltraPanelNavImage.ClientArea.Controls.Add(Me.PanelNavImage)
        Me.UltraPanelNavImage.Location = New System.Drawing.Point(27, 28)
        Me.UltraPanelNavImage.Name = "UltraPanelNavImage"
        Me.UltraPanelNavImage.Size = New System.Drawing.Size(428, 216)
        Me.UltraPanelNavImage.TabIndex = 180
        Me.UltraPanelNavImage.UseAppStyling = False
        Me.UltraPanelNavImage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraPanelNavImage.Visible = False
        '
        'PanelNavImage
        '
        Me.PanelNavImage.AutoSize = True
        Me.PanelNavImage.BackColor = System.Drawing.Color.Transparent
        Me.PanelNavImage.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNavImage.Location = New System.Drawing.Point(0, 0)
        Me.PanelNavImage.Name = "PanelNavImage"
        Me.PanelNavImage.Size = New System.Drawing.Size(426, 0)
        Me.PanelNavImage.TabIndex = 1
        '
        'UltraLabel3
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance11
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(267, 189)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(70, 14)
        Me.UltraLabel3.TabIndex = 177
        Me.UltraLabel3.Text = "Navigatorstil:"
        UltraToolTipInfo4.ToolTipText = "Darstellung Zeitraumnavigator"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel3, UltraToolTipInfo4)
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance13
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(205, 161)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(132, 14)
        Me.UltraLabel2.TabIndex = 176
        Me.UltraLabel2.Text = "Programmdesign (Index):"
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraNumericDesign
        '
        Appearance18.FontData.SizeInPoints = 9.5!
        Me.UltraNumericDesign.Appearance = Appearance18
        Me.UltraNumericDesign.Location = New System.Drawing.Point(366, 157)
        Me.UltraNumericDesign.MaskInput = "nn"
        Me.UltraNumericDesign.MaxValue = 22
        Me.UltraNumericDesign.MinValue = 1
        Me.UltraNumericDesign.Name = "UltraNumericDesign"
        Me.UltraNumericDesign.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericDesign.Size = New System.Drawing.Size(100, 23)
        Me.UltraNumericDesign.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.UltraNumericDesign.TabIndex = 175
        Me.UltraNumericDesign.Value = 1
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(555, 385)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UltraLabel8)
        Me.Panel5.Controls.Add(Me.UltraLabel13)
        Me.Panel5.Controls.Add(Me.UltraLabel7)
        Me.Panel5.Controls.Add(Me.UltraLabel12)
        Me.Panel5.Controls.Add(Me.numBerater)
        Me.Panel5.Controls.Add(Me.UltraLabel11)
        Me.Panel5.Controls.Add(Me.numMandant)
        Me.Panel5.Controls.Add(Me.UltraLabel10)
        Me.Panel5.Controls.Add(Me.UltraLabel9)
        Me.Panel5.Controls.Add(Me.SKLength)
        Me.Panel5.Controls.Add(Me.KTO)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(555, 385)
        Me.Panel5.TabIndex = 187
        '
        'UltraLabel8
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel8.Appearance = Appearance20
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.Location = New System.Drawing.Point(92, 58)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(86, 14)
        Me.UltraLabel8.TabIndex = 176
        Me.UltraLabel8.Text = "Beraternummer:"
        '
        'UltraLabel13
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel13.Appearance = Appearance14
        Me.UltraLabel13.AutoSize = True
        Me.UltraLabel13.Location = New System.Drawing.Point(230, 139)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(34, 14)
        Me.UltraLabel13.TabIndex = 186
        Me.UltraLabel13.Text = "(4 - 8)"
        '
        'UltraLabel7
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel7.Appearance = Appearance15
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.Location = New System.Drawing.Point(72, 85)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(106, 14)
        Me.UltraLabel7.TabIndex = 177
        Me.UltraLabel7.Text = "Mandantennummer:"
        '
        'UltraLabel12
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel12.Appearance = Appearance12
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.Location = New System.Drawing.Point(83, 139)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(95, 14)
        Me.UltraLabel12.TabIndex = 185
        Me.UltraLabel12.Text = "Sachkontenlänge:"
        '
        'numBerater
        '
        Me.numBerater.Location = New System.Drawing.Point(184, 54)
        Me.numBerater.MaxValue = 9999999
        Me.numBerater.MinValue = 1001
        Me.numBerater.Name = "numBerater"
        Me.numBerater.Nullable = True
        Me.numBerater.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numBerater.Size = New System.Drawing.Size(200, 21)
        Me.numBerater.TabIndex = 178
        Me.numBerater.TabStop = False
        Me.numBerater.Value = Nothing
        '
        'UltraLabel11
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel11.Appearance = Appearance16
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.Location = New System.Drawing.Point(398, 85)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(59, 14)
        Me.UltraLabel11.TabIndex = 184
        Me.UltraLabel11.Text = "(1 - 99999)"
        '
        'numMandant
        '
        Me.numMandant.Location = New System.Drawing.Point(184, 81)
        Me.numMandant.MaxValue = 99999
        Me.numMandant.MinValue = 1
        Me.numMandant.Name = "numMandant"
        Me.numMandant.Nullable = True
        Me.numMandant.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numMandant.Size = New System.Drawing.Size(200, 21)
        Me.numMandant.TabIndex = 179
        Me.numMandant.TabStop = False
        Me.numMandant.Value = Nothing
        '
        'UltraLabel10
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel10.Appearance = Appearance17
        Me.UltraLabel10.AutoSize = True
        Me.UltraLabel10.Location = New System.Drawing.Point(73, 112)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(105, 14)
        Me.UltraLabel10.TabIndex = 183
        Me.UltraLabel10.Text = "Stammkonto Kasse:"
        '
        'UltraLabel9
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel9.Appearance = Appearance21
        Me.UltraLabel9.AutoSize = True
        Me.UltraLabel9.Location = New System.Drawing.Point(398, 58)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(91, 14)
        Me.UltraLabel9.TabIndex = 180
        Me.UltraLabel9.Text = "(1001 - 9999999)"
        '
        'SKLength
        '
        Me.SKLength.Location = New System.Drawing.Point(184, 135)
        Me.SKLength.MaskInput = "n"
        Me.SKLength.MaxValue = 8
        Me.SKLength.MinValue = 4
        Me.SKLength.Name = "SKLength"
        Me.SKLength.Nullable = True
        Me.SKLength.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.SKLength.Size = New System.Drawing.Size(31, 21)
        Me.SKLength.TabIndex = 182
        Me.SKLength.TabStop = False
        Me.SKLength.Value = 4
        '
        'KTO
        '
        Me.KTO.Location = New System.Drawing.Point(184, 108)
        Me.KTO.MaxValue = 99999999
        Me.KTO.MinValue = 1
        Me.KTO.Name = "KTO"
        Me.KTO.Nullable = True
        Me.KTO.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.KTO.Size = New System.Drawing.Size(200, 21)
        Me.KTO.TabIndex = 181
        Me.KTO.TabStop = False
        Me.KTO.Value = 1000
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.cmdOK)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 338)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(555, 47)
        Me.Panel1.TabIndex = 175
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(444, 3)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(89, 25)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Übernehmen"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(349, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(89, 25)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "Schliessen"
        '
        'UltraPictureBox1
        '
        Appearance19.AlphaLevel = CType(172, Short)
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance19.ImageAlpha = Infragistics.Win.Alpha.Opaque
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.UltraPictureBox1.Appearance = Appearance19
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPictureBox1.Image = resources.GetObject("UltraPictureBox1.Image")
        Me.UltraPictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Padding = New System.Drawing.Size(20, 5)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(555, 57)
        Me.UltraPictureBox1.TabIndex = 0
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.CustomTitleBar
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2007
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgConfKasse_Fill_Panel
        '
        Appearance22.BackColor = System.Drawing.Color.White
        Me.dlgConfKasse_Fill_Panel.Appearance = Appearance22
        '
        'dlgConfKasse_Fill_Panel.ClientArea
        '
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanelNavImage)
        Me.dlgConfKasse_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgConfKasse_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgConfKasse_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgConfKasse_Fill_Panel.Name = "dlgConfKasse_Fill_Panel"
        Me.dlgConfKasse_Fill_Panel.Size = New System.Drawing.Size(559, 417)
        Me.dlgConfKasse_Fill_Panel.TabIndex = 0
        Me.dlgConfKasse_Fill_Panel.UseAppStyling = False
        Me.dlgConfKasse_Fill_Panel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.MinTabWidth = 100
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.Panel1, Me.UltraPictureBox1})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(559, 417)
        Me.UltraTabControl1.TabIndex = 177
        Me.UltraTabControl1.TabPadding = New System.Drawing.Size(5, 4)
        Tab1.TabPage = Me.UltraTabPageControl1
        Tab1.Text = "Bestandsüberwachung"
        Tab2.TabPage = Me.UltraTabPageControl2
        Tab2.Text = "Dateneingabe"
        Tab3.TabPage = Me.UltraTabPageControl3
        Tab3.Text = "Design"
        Tab4.TabPage = Me.UltraTabPageControl4
        Tab4.Text = "Datev"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab1, Tab2, Tab3, Tab4})
        Me.UltraTabControl1.TabStop = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.Panel1)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraPictureBox1)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(555, 385)
        '
        '_dlgConfKasse_UltraFormManager_Dock_Area_Left
        '
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.Name = "_dlgConfKasse_UltraFormManager_Dock_Area_Left"
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 417)
        '
        '_dlgConfKasse_UltraFormManager_Dock_Area_Right
        '
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(567, 28)
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.Name = "_dlgConfKasse_UltraFormManager_Dock_Area_Right"
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 417)
        '
        '_dlgConfKasse_UltraFormManager_Dock_Area_Top
        '
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.Name = "_dlgConfKasse_UltraFormManager_Dock_Area_Top"
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(575, 28)
        '
        '_dlgConfKasse_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 445)
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.Name = "_dlgConfKasse_UltraFormManager_Dock_Area_Bottom"
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(575, 8)
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.WithAppStylingBalloon
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.PanelNavImage
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'dlgConfKasse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(575, 453)
        Me.Controls.Add(Me.dlgConfKasse_Fill_Panel)
        Me.Controls.Add(Me._dlgConfKasse_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgConfKasse_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgConfKasse_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgConfKasse"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Einstellungen Kasse"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.Bestandscheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.UltraComboEditorKS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditorSK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericMWST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkMWST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckMultiLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.UltraPanelNavImage.ClientArea.ResumeLayout(False)
        Me.UltraPanelNavImage.ClientArea.PerformLayout()
        Me.UltraPanelNavImage.ResumeLayout(False)
        CType(Me.UltraNumericDesign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.numBerater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMandant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SKLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KTO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgConfKasse_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgConfKasse_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgConfKasse_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgConfKasse_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgConfKasse_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgConfKasse_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgConfKasse_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CheckMultiLine As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Bestandscheck As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel54 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents TextControl2 As TXTextControl.TextControl
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents checkMWST As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraNumericDesign As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraNumericMWST As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPanelNavImage As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents PanelNavImage As System.Windows.Forms.Panel
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents DDdateRangeNavImage As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents TextControl3 As TXTextControl.TextControl
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraComboEditorSK As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraComboEditorKS As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents numMandant As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numBerater As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SKLength As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents KTO As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
End Class
