<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgInput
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgInput_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.LabelHead = New Infragistics.Win.Misc.UltraLabel()
        Me._dlgInput_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgInput_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgInput_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgInput_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgInput_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgInput_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraNumericEditor1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(338, 123)
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(99, 35)
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(120, 21)
        Me.UltraNumericEditor1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(338, 123)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraTextEditor1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(30, 15, 30, 15)
        Me.Panel2.Size = New System.Drawing.Size(338, 123)
        Me.Panel2.TabIndex = 5
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.Location = New System.Drawing.Point(34, 32)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(250, 21)
        Me.UltraTextEditor1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdOK)
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 5, 5, 0)
        Me.Panel1.Size = New System.Drawing.Size(338, 48)
        Me.Panel1.TabIndex = 4
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(159, 10)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(82, 27)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(246, 10)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(82, 27)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Abbrechen"
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.Style = CType(8, Infragistics.Win.UltraWinForm.UltraFormStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgInput_Fill_Panel
        '
        '
        'dlgInput_Fill_Panel.ClientArea
        '
        Me.dlgInput_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.dlgInput_Fill_Panel.ClientArea.Controls.Add(Me.LabelHead)
        Me.dlgInput_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgInput_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgInput_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgInput_Fill_Panel.Name = "dlgInput_Fill_Panel"
        Me.dlgInput_Fill_Panel.Size = New System.Drawing.Size(338, 162)
        Me.dlgInput_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl1.Appearance = Appearance1
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 39)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(338, 123)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 4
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
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.Panel1)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(338, 123)
        '
        'LabelHead
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.SizeInPoints = 11.0!
        Appearance2.TextVAlignAsString = "Middle"
        Me.LabelHead.Appearance = Appearance2
        Me.LabelHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHead.Location = New System.Drawing.Point(0, 0)
        Me.LabelHead.Name = "LabelHead"
        Me.LabelHead.Padding = New System.Drawing.Size(8, 0)
        Me.LabelHead.Size = New System.Drawing.Size(338, 39)
        Me.LabelHead.TabIndex = 0
        Me.LabelHead.Text = "Head"
        '
        '_dlgInput_UltraFormManager_Dock_Area_Left
        '
        Me._dlgInput_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgInput_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgInput_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgInput_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgInput_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgInput_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgInput_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgInput_UltraFormManager_Dock_Area_Left.Name = "_dlgInput_UltraFormManager_Dock_Area_Left"
        Me._dlgInput_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 162)
        '
        '_dlgInput_UltraFormManager_Dock_Area_Right
        '
        Me._dlgInput_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgInput_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgInput_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgInput_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgInput_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgInput_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgInput_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(346, 28)
        Me._dlgInput_UltraFormManager_Dock_Area_Right.Name = "_dlgInput_UltraFormManager_Dock_Area_Right"
        Me._dlgInput_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 162)
        '
        '_dlgInput_UltraFormManager_Dock_Area_Top
        '
        Me._dlgInput_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgInput_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgInput_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgInput_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgInput_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgInput_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgInput_UltraFormManager_Dock_Area_Top.Name = "_dlgInput_UltraFormManager_Dock_Area_Top"
        Me._dlgInput_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(354, 28)
        '
        '_dlgInput_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgInput_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgInput_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgInput_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgInput_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgInput_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgInput_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgInput_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 190)
        Me._dlgInput_UltraFormManager_Dock_Area_Bottom.Name = "_dlgInput_UltraFormManager_Dock_Area_Bottom"
        Me._dlgInput_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(354, 8)
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.Panel1
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Far
        '
        'dlgInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 198)
        Me.Controls.Add(Me.dlgInput_Fill_Panel)
        Me.Controls.Add(Me._dlgInput_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgInput_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgInput_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgInput_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgInput"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgInput_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgInput_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgInput_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgInput_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgInput_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgInput_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgInput_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents LabelHead As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
