<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDATEV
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgDATEV_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._dlgDATEV_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgDATEV_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgDATEV_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgDATEV_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.LabelInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelCashBox = New Infragistics.Win.Misc.UltraLabel()
        Me.PanelDateRange = New System.Windows.Forms.Panel()
        Me.DrabetroDateRangeEditor1 = New dranovo.drabetroDateRangeEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelSettings = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelFolder = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelResult = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgDATEV_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgDATEV_Fill_Panel.SuspendLayout()
        Me.PanelDateRange.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdOK)
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 232)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 5, 5, 0)
        Me.Panel1.Size = New System.Drawing.Size(544, 48)
        Me.Panel1.TabIndex = 5
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(365, 10)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(82, 27)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Exportieren"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(452, 10)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(82, 27)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Schliessen"
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.Panel1
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Far
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraFormManager1.FormStyleSettings.Style = CType(8, Infragistics.Win.UltraWinForm.UltraFormStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgDATEV_Fill_Panel
        '
        '
        'dlgDATEV_Fill_Panel.ClientArea
        '
        Me.dlgDATEV_Fill_Panel.ClientArea.Controls.Add(Me.LabelResult)
        Me.dlgDATEV_Fill_Panel.ClientArea.Controls.Add(Me.LabelFolder)
        Me.dlgDATEV_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.dlgDATEV_Fill_Panel.ClientArea.Controls.Add(Me.LabelSettings)
        Me.dlgDATEV_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.dlgDATEV_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.dlgDATEV_Fill_Panel.ClientArea.Controls.Add(Me.PanelDateRange)
        Me.dlgDATEV_Fill_Panel.ClientArea.Controls.Add(Me.LabelCashBox)
        Me.dlgDATEV_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.dlgDATEV_Fill_Panel.ClientArea.Controls.Add(Me.LabelInfo)
        Me.dlgDATEV_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.dlgDATEV_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgDATEV_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgDATEV_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgDATEV_Fill_Panel.Name = "dlgDATEV_Fill_Panel"
        Me.dlgDATEV_Fill_Panel.Size = New System.Drawing.Size(544, 280)
        Me.dlgDATEV_Fill_Panel.TabIndex = 0
        '
        '_dlgDATEV_UltraFormManager_Dock_Area_Left
        '
        Me._dlgDATEV_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgDATEV_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgDATEV_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgDATEV_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgDATEV_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgDATEV_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgDATEV_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgDATEV_UltraFormManager_Dock_Area_Left.Name = "_dlgDATEV_UltraFormManager_Dock_Area_Left"
        Me._dlgDATEV_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 280)
        '
        '_dlgDATEV_UltraFormManager_Dock_Area_Right
        '
        Me._dlgDATEV_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgDATEV_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgDATEV_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgDATEV_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgDATEV_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgDATEV_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgDATEV_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(552, 28)
        Me._dlgDATEV_UltraFormManager_Dock_Area_Right.Name = "_dlgDATEV_UltraFormManager_Dock_Area_Right"
        Me._dlgDATEV_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 280)
        '
        '_dlgDATEV_UltraFormManager_Dock_Area_Top
        '
        Me._dlgDATEV_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgDATEV_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgDATEV_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgDATEV_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgDATEV_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgDATEV_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgDATEV_UltraFormManager_Dock_Area_Top.Name = "_dlgDATEV_UltraFormManager_Dock_Area_Top"
        Me._dlgDATEV_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(560, 28)
        '
        '_dlgDATEV_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgDATEV_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgDATEV_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgDATEV_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgDATEV_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgDATEV_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgDATEV_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgDATEV_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 308)
        Me._dlgDATEV_UltraFormManager_Dock_Area_Bottom.Name = "_dlgDATEV_UltraFormManager_Dock_Area_Bottom"
        Me._dlgDATEV_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(560, 8)
        '
        'LabelInfo
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.FontData.SizeInPoints = 10.0!
        Me.LabelInfo.Appearance = Appearance1
        Me.LabelInfo.AutoSize = True
        Me.LabelInfo.Location = New System.Drawing.Point(20, 16)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(268, 17)
        Me.LabelInfo.TabIndex = 7
        Me.LabelInfo.Text = "Buchungen im DATEV- Format exportieren:"
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(20, 52)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(36, 14)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.Text = "Kasse:"
        '
        'LabelCashBox
        '
        Me.LabelCashBox.Appearance = Appearance2
        Me.LabelCashBox.AutoSize = True
        Me.LabelCashBox.Location = New System.Drawing.Point(130, 52)
        Me.LabelCashBox.Name = "LabelCashBox"
        Me.LabelCashBox.Size = New System.Drawing.Size(73, 14)
        Me.LabelCashBox.TabIndex = 9
        Me.LabelCashBox.Text = "Kassenbuch 1"
        '
        'PanelDateRange
        '
        Me.PanelDateRange.BackColor = System.Drawing.Color.Transparent
        Me.PanelDateRange.Controls.Add(Me.DrabetroDateRangeEditor1)
        Me.PanelDateRange.Location = New System.Drawing.Point(124, 76)
        Me.PanelDateRange.Name = "PanelDateRange"
        Me.PanelDateRange.Padding = New System.Windows.Forms.Padding(0, 6, 6, 6)
        Me.PanelDateRange.Size = New System.Drawing.Size(400, 37)
        Me.PanelDateRange.TabIndex = 0
        '
        'DrabetroDateRangeEditor1
        '
        Me.DrabetroDateRangeEditor1.BackColor = System.Drawing.Color.Transparent
        Me.DrabetroDateRangeEditor1.CaptionFontSize = 12.0!
        Me.DrabetroDateRangeEditor1.CMDButtonNavImage = 0
        Me.DrabetroDateRangeEditor1.CMDButtonPadding = New System.Drawing.Size(1, 1)
        Me.DrabetroDateRangeEditor1.CMDButtonWidth = 42
        Me.DrabetroDateRangeEditor1.CMDWheelEnablead = True
        Me.DrabetroDateRangeEditor1.DateRangeType = dranovo.drabetroDateRangeEditor.TypeDateRange.Monat
        Me.DrabetroDateRangeEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DrabetroDateRangeEditor1.Location = New System.Drawing.Point(0, 6)
        Me.DrabetroDateRangeEditor1.Name = "DrabetroDateRangeEditor1"
        Me.DrabetroDateRangeEditor1.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.DrabetroDateRangeEditor1.Size = New System.Drawing.Size(394, 25)
        Me.DrabetroDateRangeEditor1.SupportFreeRange = True
        Me.DrabetroDateRangeEditor1.SupportMonth = True
        Me.DrabetroDateRangeEditor1.SupportQuarter = True
        Me.DrabetroDateRangeEditor1.SupportYear = True
        Me.DrabetroDateRangeEditor1.TabIndex = 0
        Me.DrabetroDateRangeEditor1.ToolBarUseDropDown = True
        Me.DrabetroDateRangeEditor1.UseStatisticSequence = False
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Appearance = Appearance2
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(20, 88)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(54, 14)
        Me.UltraLabel4.TabIndex = 15
        Me.UltraLabel4.Text = "Zeitraum:"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(20, 128)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 14)
        Me.UltraLabel2.TabIndex = 10
        Me.UltraLabel2.Text = "Berater / Mandant:"
        '
        'LabelSettings
        '
        Me.LabelSettings.Appearance = Appearance2
        Me.LabelSettings.AutoSize = True
        Me.LabelSettings.Location = New System.Drawing.Point(130, 128)
        Me.LabelSettings.Name = "LabelSettings"
        Me.LabelSettings.Size = New System.Drawing.Size(10, 14)
        Me.LabelSettings.TabIndex = 11
        Me.LabelSettings.Text = "-"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(20, 152)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(66, 14)
        Me.UltraLabel3.TabIndex = 12
        Me.UltraLabel3.Text = "Speicherort:"
        '
        'LabelFolder
        '
        Me.LabelFolder.Appearance = Appearance2
        Me.LabelFolder.Location = New System.Drawing.Point(130, 152)
        Me.LabelFolder.Name = "LabelFolder"
        Me.LabelFolder.Size = New System.Drawing.Size(394, 30)
        Me.LabelFolder.TabIndex = 13
        Me.LabelFolder.Text = "-"
        '
        'LabelResult
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        Me.LabelResult.Appearance = Appearance3
        Me.LabelResult.Location = New System.Drawing.Point(20, 188)
        Me.LabelResult.Name = "LabelResult"
        Me.LabelResult.Size = New System.Drawing.Size(504, 40)
        Me.LabelResult.TabIndex = 14
        '
        'dlgDATEV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 316)
        Me.Controls.Add(Me.dlgDATEV_Fill_Panel)
        Me.Controls.Add(Me._dlgDATEV_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgDATEV_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgDATEV_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgDATEV_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgDATEV"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DATEV- Export"
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgDATEV_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgDATEV_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgDATEV_Fill_Panel.ResumeLayout(False)
        Me.PanelDateRange.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgDATEV_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgDATEV_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgDATEV_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgDATEV_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgDATEV_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents LabelInfo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelCashBox As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PanelDateRange As System.Windows.Forms.Panel
    Friend WithEvents DrabetroDateRangeEditor1 As drabetroDateRangeEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelSettings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelFolder As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelResult As Infragistics.Win.Misc.UltraLabel
End Class
