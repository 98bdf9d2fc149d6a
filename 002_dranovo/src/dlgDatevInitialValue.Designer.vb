<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDatevInitialValue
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDatevInitialValue))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgDatevInitialValue_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.LabelInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.SK = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.numAnfangsbestand = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelDate = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgDatevInitialValue_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgDatevInitialValue_Fill_Panel.SuspendLayout()
        CType(Me.SK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAnfangsbestand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdOK)
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 205)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 5, 5, 0)
        Me.Panel1.Size = New System.Drawing.Size(409, 48)
        Me.Panel1.TabIndex = 5
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(230, 10)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(82, 27)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(317, 10)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(82, 27)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Abbrechen"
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
        'dlgDatevInitialValue_Fill_Panel
        '
        '
        'dlgDatevInitialValue_Fill_Panel.ClientArea
        '
        Me.dlgDatevInitialValue_Fill_Panel.ClientArea.Controls.Add(Me.LabelDate)
        Me.dlgDatevInitialValue_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.dlgDatevInitialValue_Fill_Panel.ClientArea.Controls.Add(Me.numAnfangsbestand)
        Me.dlgDatevInitialValue_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.dlgDatevInitialValue_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.dlgDatevInitialValue_Fill_Panel.ClientArea.Controls.Add(Me.SK)
        Me.dlgDatevInitialValue_Fill_Panel.ClientArea.Controls.Add(Me.LabelInfo)
        Me.dlgDatevInitialValue_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.dlgDatevInitialValue_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgDatevInitialValue_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgDatevInitialValue_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgDatevInitialValue_Fill_Panel.Name = "dlgDatevInitialValue_Fill_Panel"
        Me.dlgDatevInitialValue_Fill_Panel.Size = New System.Drawing.Size(409, 253)
        Me.dlgDatevInitialValue_Fill_Panel.TabIndex = 0
        '
        '_dlgDatevInitialValue_UltraFormManager_Dock_Area_Left
        '
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Left.Name = "_dlgDatevInitialValue_UltraFormManager_Dock_Area_Left"
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 253)
        '
        '_dlgDatevInitialValue_UltraFormManager_Dock_Area_Right
        '
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(417, 28)
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Right.Name = "_dlgDatevInitialValue_UltraFormManager_Dock_Area_Right"
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 253)
        '
        '_dlgDatevInitialValue_UltraFormManager_Dock_Area_Top
        '
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Top.Name = "_dlgDatevInitialValue_UltraFormManager_Dock_Area_Top"
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(425, 28)
        '
        '_dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 281)
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom.Name = "_dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom"
        Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(425, 8)
        '
        'LabelInfo
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.FontData.SizeInPoints = 10.0!
        Me.LabelInfo.Appearance = Appearance1
        Me.LabelInfo.AutoSize = True
        Me.LabelInfo.Location = New System.Drawing.Point(49, 39)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(157, 17)
        Me.LabelInfo.TabIndex = 7
        Me.LabelInfo.Text = "Anfangsbestand buchen:"
        '
        'SK
        '
        Me.SK.Location = New System.Drawing.Point(193, 138)
        Me.SK.MaxValue = 99999999
        Me.SK.MinValue = 1
        Me.SK.Name = "SK"
        Me.SK.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.SK.Size = New System.Drawing.Size(141, 21)
        Me.SK.TabIndex = 9
        Me.SK.TabStop = False
        Me.SK.Value = 1460
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(114, 142)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(61, 14)
        Me.UltraLabel1.TabIndex = 10
        Me.UltraLabel1.Text = "Sachkonto:"
        '
        'UltraLabel2
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(86, 91)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(89, 14)
        Me.UltraLabel2.TabIndex = 11
        Me.UltraLabel2.Text = "Buchungsdatum:"
        '
        'numAnfangsbestand
        '
        Me.numAnfangsbestand.Location = New System.Drawing.Point(193, 111)
        Me.numAnfangsbestand.MinValue = 0.0R
        Me.numAnfangsbestand.Name = "numAnfangsbestand"
        Me.numAnfangsbestand.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.numAnfangsbestand.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numAnfangsbestand.Size = New System.Drawing.Size(141, 21)
        Me.numAnfangsbestand.TabIndex = 12
        Me.numAnfangsbestand.TabStop = False
        Me.numAnfangsbestand.Value = 1460.0R
        '
        'UltraLabel3
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(86, 115)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(89, 14)
        Me.UltraLabel3.TabIndex = 13
        Me.UltraLabel3.Text = "Anfangsbestand:"
        '
        'LabelDate
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.LabelDate.Appearance = Appearance5
        Me.LabelDate.AutoSize = True
        Me.LabelDate.Location = New System.Drawing.Point(193, 91)
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.Size = New System.Drawing.Size(61, 14)
        Me.LabelDate.TabIndex = 14
        Me.LabelDate.Text = "01.01.0000"
        '
        'dlgDatevInitialValue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(425, 289)
        Me.Controls.Add(Me.dlgDatevInitialValue_Fill_Panel)
        Me.Controls.Add(Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgDatevInitialValue"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anfangsbestand"
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgDatevInitialValue_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgDatevInitialValue_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgDatevInitialValue_Fill_Panel.ResumeLayout(False)
        CType(Me.SK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAnfangsbestand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgDatevInitialValue_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgDatevInitialValue_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgDatevInitialValue_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgDatevInitialValue_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgDatevInitialValue_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents LabelInfo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents numAnfangsbestand As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelDate As Infragistics.Win.Misc.UltraLabel
End Class
