<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPrintTemplate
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
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PanPrintCostCenter = New System.Windows.Forms.Panel()
        Me.UltraComboCostCenter = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.PanPrintAccountData = New System.Windows.Forms.Panel()
        Me.UltraComboAccount = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraComboCurrencyExt = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraCheckZeroValue = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraCheckNewSum = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraOptionJournal = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.UltraCheckCostCenter = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraCheckTAX = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraCheckSK = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgPrintTemplate_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanPrintCostCenter.SuspendLayout()
        CType(Me.UltraComboCostCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanPrintAccountData.SuspendLayout()
        CType(Me.UltraComboAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboCurrencyExt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckZeroValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UltraCheckNewSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionJournal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckCostCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckTAX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckSK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgPrintTemplate_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgPrintTemplate_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PanPrintCostCenter)
        Me.UltraTabPageControl1.Controls.Add(Me.PanPrintAccountData)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraComboCurrencyExt)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraCheckZeroValue)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(432, 300)
        '
        'PanPrintCostCenter
        '
        Me.PanPrintCostCenter.Controls.Add(Me.UltraComboCostCenter)
        Me.PanPrintCostCenter.Controls.Add(Me.UltraLabel3)
        Me.PanPrintCostCenter.Location = New System.Drawing.Point(39, 182)
        Me.PanPrintCostCenter.Name = "PanPrintCostCenter"
        Me.PanPrintCostCenter.Size = New System.Drawing.Size(374, 39)
        Me.PanPrintCostCenter.TabIndex = 3
        '
        'UltraComboCostCenter
        '
        Me.UltraComboCostCenter.AllowNull = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraComboCostCenter.DisplayLayout.Appearance = Appearance1
        Me.UltraComboCostCenter.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraComboCostCenter.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraComboCostCenter.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraComboCostCenter.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.UltraComboCostCenter.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraComboCostCenter.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.UltraComboCostCenter.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraComboCostCenter.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraComboCostCenter.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraComboCostCenter.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.UltraComboCostCenter.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraComboCostCenter.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.UltraComboCostCenter.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraComboCostCenter.DisplayLayout.Override.CellAppearance = Appearance8
        Me.UltraComboCostCenter.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.UltraComboCostCenter.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraComboCostCenter.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.UltraComboCostCenter.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.UltraComboCostCenter.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraComboCostCenter.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.UltraComboCostCenter.DisplayLayout.Override.RowAppearance = Appearance11
        Me.UltraComboCostCenter.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraComboCostCenter.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.UltraComboCostCenter.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraComboCostCenter.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraComboCostCenter.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraComboCostCenter.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.UltraComboCostCenter.DropDownWidth = 0
        Me.UltraComboCostCenter.Location = New System.Drawing.Point(138, 3)
        Me.UltraComboCostCenter.Name = "UltraComboCostCenter"
        Me.UltraComboCostCenter.Size = New System.Drawing.Size(173, 22)
        Me.UltraComboCostCenter.TabIndex = 2
        '
        'UltraLabel3
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance13
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(7, 3)
        Me.UltraLabel3.MinimumSize = New System.Drawing.Size(125, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(125, 14)
        Me.UltraLabel3.TabIndex = 9
        Me.UltraLabel3.Text = "Kostenstelle:"
        '
        'PanPrintAccountData
        '
        Me.PanPrintAccountData.Controls.Add(Me.UltraComboAccount)
        Me.PanPrintAccountData.Controls.Add(Me.UltraLabel1)
        Me.PanPrintAccountData.Location = New System.Drawing.Point(39, 137)
        Me.PanPrintAccountData.Name = "PanPrintAccountData"
        Me.PanPrintAccountData.Size = New System.Drawing.Size(374, 39)
        Me.PanPrintAccountData.TabIndex = 2
        '
        'UltraComboAccount
        '
        Me.UltraComboAccount.AllowNull = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraComboAccount.DisplayLayout.Appearance = Appearance14
        Me.UltraComboAccount.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraComboAccount.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraComboAccount.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraComboAccount.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance16
        Me.UltraComboAccount.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraComboAccount.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.UltraComboAccount.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraComboAccount.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraComboAccount.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraComboAccount.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.UltraComboAccount.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraComboAccount.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.UltraComboAccount.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraComboAccount.DisplayLayout.Override.CellAppearance = Appearance21
        Me.UltraComboAccount.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.UltraComboAccount.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraComboAccount.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.TextHAlignAsString = "Left"
        Me.UltraComboAccount.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.UltraComboAccount.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraComboAccount.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.UltraComboAccount.DisplayLayout.Override.RowAppearance = Appearance24
        Me.UltraComboAccount.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraComboAccount.DisplayLayout.Override.TemplateAddRowAppearance = Appearance25
        Me.UltraComboAccount.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraComboAccount.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraComboAccount.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraComboAccount.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.UltraComboAccount.DropDownWidth = 0
        Me.UltraComboAccount.Location = New System.Drawing.Point(138, 8)
        Me.UltraComboAccount.Name = "UltraComboAccount"
        Me.UltraComboAccount.Size = New System.Drawing.Size(173, 22)
        Me.UltraComboAccount.TabIndex = 1
        '
        'UltraLabel1
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance26
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(7, 17)
        Me.UltraLabel1.MinimumSize = New System.Drawing.Size(125, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(125, 14)
        Me.UltraLabel1.TabIndex = 7
        Me.UltraLabel1.Text = "Sachkonto:"
        '
        'UltraComboCurrencyExt
        '
        ValueListItem6.DataValue = "Ohne"
        ValueListItem7.DataValue = "EUR"
        ValueListItem8.DataValue = " EUR"
        ValueListItem9.DataValue = "€"
        ValueListItem10.DataValue = " €"
        Me.UltraComboCurrencyExt.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10})
        Me.UltraComboCurrencyExt.Location = New System.Drawing.Point(165, 93)
        Me.UltraComboCurrencyExt.MaxLength = 8
        Me.UltraComboCurrencyExt.Name = "UltraComboCurrencyExt"
        Me.UltraComboCurrencyExt.Size = New System.Drawing.Size(144, 21)
        Me.UltraComboCurrencyExt.TabIndex = 1
        Me.UltraComboCurrencyExt.Text = "Ohne"
        '
        'UltraCheckZeroValue
        '
        Appearance27.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance27.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraCheckZeroValue.Appearance = Appearance27
        Me.UltraCheckZeroValue.AutoSize = True
        Me.UltraCheckZeroValue.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckZeroValue.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckZeroValue.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.UltraCheckZeroValue.Location = New System.Drawing.Point(165, 46)
        Me.UltraCheckZeroValue.Name = "UltraCheckZeroValue"
        Me.UltraCheckZeroValue.Size = New System.Drawing.Size(147, 17)
        Me.UltraCheckZeroValue.TabIndex = 0
        Me.UltraCheckZeroValue.TabStop = False
        Me.UltraCheckZeroValue.Text = "Wert ""0,00"" unterdrücken"
        '
        'UltraLabel2
        '
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Appearance28.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance28
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(28, 93)
        Me.UltraLabel2.MinimumSize = New System.Drawing.Size(125, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(125, 14)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.Text = "Währungskennzeichen:"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.TableLayoutPanel1)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdOK)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdCancel)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(432, 300)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel6, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraCheckNewSum, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraOptionJournal, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraCheckCostCenter, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraCheckTAX, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraCheckSK, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel5, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(30, 30, 30, 0)
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(432, 231)
        Me.TableLayoutPanel1.TabIndex = 19
        '
        'UltraLabel6
        '
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Appearance29.FontData.SizeInPoints = 9.5!
        Me.UltraLabel6.Appearance = Appearance29
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(142, 212)
        Me.UltraLabel6.Margin = New System.Windows.Forms.Padding(40, 0, 3, 3)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(183, 16)
        Me.UltraLabel6.TabIndex = 20
        Me.UltraLabel6.Text = "(nur für Auflistung in 1 Tabelle)"
        '
        'UltraLabel4
        '
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Appearance30.FontData.SizeInPoints = 9.5!
        Me.UltraLabel4.Appearance = Appearance30
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(33, 33)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(66, 16)
        Me.UltraLabel4.TabIndex = 16
        Me.UltraLabel4.Text = "Auflistung:"
        '
        'UltraCheckNewSum
        '
        Appearance31.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance31.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraCheckNewSum.Appearance = Appearance31
        Me.UltraCheckNewSum.AutoSize = True
        Me.UltraCheckNewSum.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckNewSum.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckNewSum.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.UltraCheckNewSum.Location = New System.Drawing.Point(122, 192)
        Me.UltraCheckNewSum.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
        Me.UltraCheckNewSum.Name = "UltraCheckNewSum"
        Me.UltraCheckNewSum.Size = New System.Drawing.Size(128, 17)
        Me.UltraCheckNewSum.TabIndex = 18
        Me.UltraCheckNewSum.TabStop = False
        Me.UltraCheckNewSum.Text = "Bestandsentwicklung"
        '
        'UltraOptionJournal
        '
        Me.UltraOptionJournal.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance32.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraOptionJournal.Appearance = Appearance32
        Me.UltraOptionJournal.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionJournal.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionJournal.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionJournal.CheckedIndex = 0
        Me.TableLayoutPanel1.SetColumnSpan(Me.UltraOptionJournal, 2)
        Me.UltraOptionJournal.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010RadioButtonGlyphInfo
        ValueListItem11.DataValue = False
        ValueListItem11.DisplayText = "1 Tabelle für Einnahmen und Ausgaben verwenden"
        ValueListItem12.DataValue = True
        ValueListItem12.DisplayText = "Einnahmen und Ausgaben in separaten Tabellen auflisten"
        Me.UltraOptionJournal.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem11, ValueListItem12})
        Me.UltraOptionJournal.ItemSpacingVertical = 8
        Me.UltraOptionJournal.Location = New System.Drawing.Point(50, 62)
        Me.UltraOptionJournal.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.UltraOptionJournal.Name = "UltraOptionJournal"
        Me.UltraOptionJournal.Size = New System.Drawing.Size(331, 55)
        Me.UltraOptionJournal.TabIndex = 15
        Me.UltraOptionJournal.TabStop = False
        Me.UltraOptionJournal.Text = "1 Tabelle für Einnahmen und Ausgaben verwenden"
        '
        'UltraCheckCostCenter
        '
        Appearance33.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance33.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraCheckCostCenter.Appearance = Appearance33
        Me.UltraCheckCostCenter.AutoSize = True
        Me.UltraCheckCostCenter.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckCostCenter.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckCostCenter.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.UltraCheckCostCenter.Location = New System.Drawing.Point(122, 169)
        Me.UltraCheckCostCenter.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
        Me.UltraCheckCostCenter.Name = "UltraCheckCostCenter"
        Me.UltraCheckCostCenter.Size = New System.Drawing.Size(83, 17)
        Me.UltraCheckCostCenter.TabIndex = 13
        Me.UltraCheckCostCenter.TabStop = False
        Me.UltraCheckCostCenter.Text = "Kostenstelle"
        '
        'UltraCheckTAX
        '
        Appearance34.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance34.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraCheckTAX.Appearance = Appearance34
        Me.UltraCheckTAX.AutoSize = True
        Me.UltraCheckTAX.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckTAX.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckTAX.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.UltraCheckTAX.Location = New System.Drawing.Point(122, 123)
        Me.UltraCheckTAX.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
        Me.UltraCheckTAX.Name = "UltraCheckTAX"
        Me.UltraCheckTAX.Size = New System.Drawing.Size(82, 17)
        Me.UltraCheckTAX.TabIndex = 14
        Me.UltraCheckTAX.TabStop = False
        Me.UltraCheckTAX.Text = "Steueranteil"
        '
        'UltraCheckSK
        '
        Appearance35.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance35.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraCheckSK.Appearance = Appearance35
        Me.UltraCheckSK.AutoSize = True
        Me.UltraCheckSK.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckSK.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckSK.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.UltraCheckSK.Location = New System.Drawing.Point(122, 146)
        Me.UltraCheckSK.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
        Me.UltraCheckSK.Name = "UltraCheckSK"
        Me.UltraCheckSK.Size = New System.Drawing.Size(75, 17)
        Me.UltraCheckSK.TabIndex = 12
        Me.UltraCheckSK.TabStop = False
        Me.UltraCheckSK.Text = "Sachkonto"
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.FontData.SizeInPoints = 9.5!
        Me.UltraLabel5.Appearance = Appearance36
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(59, 123)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(40, 16)
        Me.UltraLabel5.TabIndex = 17
        Me.UltraLabel5.Text = "Inhalt:"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(244, 258)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(82, 27)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(331, 258)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(82, 27)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Abbrechen"
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Excel2007
        '
        'dlgPrintTemplate_Fill_Panel
        '
        '
        'dlgPrintTemplate_Fill_Panel.ClientArea
        '
        Me.dlgPrintTemplate_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.dlgPrintTemplate_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgPrintTemplate_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgPrintTemplate_Fill_Panel.Location = New System.Drawing.Point(8, 31)
        Me.dlgPrintTemplate_Fill_Panel.Name = "dlgPrintTemplate_Fill_Panel"
        Me.dlgPrintTemplate_Fill_Panel.Size = New System.Drawing.Size(432, 300)
        Me.dlgPrintTemplate_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Appearance37.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl1.Appearance = Appearance37
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.cmdOK, Me.cmdCancel})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(432, 300)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Excel2007
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.cmdOK)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.cmdCancel)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(432, 300)
        '
        '_dlgPrintTemplate_UltraFormManager_Dock_Area_Left
        '
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Left.Name = "_dlgPrintTemplate_UltraFormManager_Dock_Area_Left"
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 300)
        '
        '_dlgPrintTemplate_UltraFormManager_Dock_Area_Right
        '
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(440, 31)
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Right.Name = "_dlgPrintTemplate_UltraFormManager_Dock_Area_Right"
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 300)
        '
        '_dlgPrintTemplate_UltraFormManager_Dock_Area_Top
        '
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Top.Name = "_dlgPrintTemplate_UltraFormManager_Dock_Area_Top"
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(448, 31)
        '
        '_dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 331)
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom.Name = "_dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom"
        Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(448, 8)
        '
        'dlgPrintTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 339)
        Me.Controls.Add(Me.dlgPrintTemplate_Fill_Panel)
        Me.Controls.Add(Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgPrintTemplate"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Druckvorlage"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.PanPrintCostCenter.ResumeLayout(False)
        Me.PanPrintCostCenter.PerformLayout()
        CType(Me.UltraComboCostCenter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanPrintAccountData.ResumeLayout(False)
        Me.PanPrintAccountData.PerformLayout()
        CType(Me.UltraComboAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboCurrencyExt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckZeroValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.UltraCheckNewSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionJournal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckCostCenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckTAX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckSK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgPrintTemplate_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgPrintTemplate_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgPrintTemplate_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgPrintTemplate_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgPrintTemplate_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgPrintTemplate_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgPrintTemplate_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraComboAccount As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraComboCostCenter As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraCheckZeroValue As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraComboCurrencyExt As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraOptionJournal As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraCheckTAX As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraCheckCostCenter As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraCheckSK As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PanPrintAccountData As System.Windows.Forms.Panel
    Friend WithEvents PanPrintCostCenter As System.Windows.Forms.Panel
    Friend WithEvents UltraCheckNewSum As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
End Class
