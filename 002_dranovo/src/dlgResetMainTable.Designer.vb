<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgResetMainTable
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgResetMainTable))
    Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
    Me.dlgResetMainTable_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
    Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
    Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
    Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
    CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.dlgResetMainTable_Fill_Panel.ClientArea.SuspendLayout()
    Me.dlgResetMainTable_Fill_Panel.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.SuspendLayout()
    '
    'UltraFormManager1
    '
    Me.UltraFormManager1.Form = Me
    Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
    Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2010
    Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'dlgResetMainTable_Fill_Panel
    '
    '
    'dlgResetMainTable_Fill_Panel.ClientArea
    '
    Me.dlgResetMainTable_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel1)
    Me.dlgResetMainTable_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
    Me.dlgResetMainTable_Fill_Panel.ClientArea.Controls.Add(Me.Panel2)
    Me.dlgResetMainTable_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
    Me.dlgResetMainTable_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dlgResetMainTable_Fill_Panel.Location = New System.Drawing.Point(8, 31)
    Me.dlgResetMainTable_Fill_Panel.Name = "dlgResetMainTable_Fill_Panel"
    Me.dlgResetMainTable_Fill_Panel.Size = New System.Drawing.Size(481, 244)
    Me.dlgResetMainTable_Fill_Panel.TabIndex = 0
    '
    'UltraLabel1
    '
    Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
    Appearance1.FontData.SizeInPoints = 11.0!
    Appearance1.TextVAlignAsString = "Middle"
    Me.UltraLabel1.Appearance = Appearance1
    Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
    Me.UltraLabel1.Name = "UltraLabel1"
    Me.UltraLabel1.Padding = New System.Drawing.Size(30, 20)
    Me.UltraLabel1.Size = New System.Drawing.Size(481, 137)
    Me.UltraLabel1.TabIndex = 0
    Me.UltraLabel1.Text = "Anweisung"
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.Transparent
    Me.Panel1.Controls.Add(Me.UltraLabel2)
    Me.Panel1.Controls.Add(Me.UltraPictureBox1)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel1.Location = New System.Drawing.Point(0, 137)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(481, 67)
    Me.Panel1.TabIndex = 2
    Me.Panel1.Visible = False
    '
    'UltraLabel2
    '
    Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Transparent
    Appearance2.FontData.SizeInPoints = 10.0!
    Appearance2.ForeColor = System.Drawing.Color.Red
    Appearance2.TextVAlignAsString = "Bottom"
    Me.UltraLabel2.Appearance = Appearance2
    Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.UltraLabel2.ImageSize = New System.Drawing.Size(24, 24)
    Me.UltraLabel2.Location = New System.Drawing.Point(61, 0)
    Me.UltraLabel2.Name = "UltraLabel2"
    Me.UltraLabel2.Padding = New System.Drawing.Size(15, 15)
    Me.UltraLabel2.Size = New System.Drawing.Size(420, 67)
    Me.UltraLabel2.TabIndex = 1
    Me.UltraLabel2.Text = "Achtung: die Tabelle beinhaltet bereits 55 Buchungen. Wenn Sie fortfahren, werden" &
    " alle Einträge gelöscht!"
    '
    'UltraPictureBox1
    '
    Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Transparent
    Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
    Me.UltraPictureBox1.Appearance = Appearance3
    Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
    Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Left
    Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
    Me.UltraPictureBox1.Location = New System.Drawing.Point(0, 0)
    Me.UltraPictureBox1.Name = "UltraPictureBox1"
    Me.UltraPictureBox1.Size = New System.Drawing.Size(61, 67)
    Me.UltraPictureBox1.TabIndex = 0
    Me.UltraPictureBox1.UseAppStyling = False
    Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'Panel2
    '
    Me.Panel2.BackColor = System.Drawing.Color.Transparent
    Me.Panel2.Controls.Add(Me.cmdCancel)
    Me.Panel2.Controls.Add(Me.cmdOK)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel2.Location = New System.Drawing.Point(0, 204)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(481, 40)
    Me.Panel2.TabIndex = 6
    '
    'cmdCancel
    '
    Me.cmdCancel.Location = New System.Drawing.Point(292, 6)
    Me.cmdCancel.Name = "cmdCancel"
    Me.cmdCancel.Size = New System.Drawing.Size(82, 27)
    Me.cmdCancel.TabIndex = 5
    Me.cmdCancel.Text = "Abbrechen"
    '
    'cmdOK
    '
    Me.cmdOK.Location = New System.Drawing.Point(380, 6)
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.Size = New System.Drawing.Size(82, 27)
    Me.cmdOK.TabIndex = 4
    Me.cmdOK.Text = "OK"
    '
    '_dlgResetMainTable_UltraFormManager_Dock_Area_Left
    '
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Left.Name = "_dlgResetMainTable_UltraFormManager_Dock_Area_Left"
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 244)
    '
    '_dlgResetMainTable_UltraFormManager_Dock_Area_Right
    '
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(489, 31)
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Right.Name = "_dlgResetMainTable_UltraFormManager_Dock_Area_Right"
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 244)
    '
    '_dlgResetMainTable_UltraFormManager_Dock_Area_Top
    '
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Top.Name = "_dlgResetMainTable_UltraFormManager_Dock_Area_Top"
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(497, 31)
    '
    '_dlgResetMainTable_UltraFormManager_Dock_Area_Bottom
    '
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 275)
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Bottom.Name = "_dlgResetMainTable_UltraFormManager_Dock_Area_Bottom"
    Me._dlgResetMainTable_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(497, 8)
    '
    'dlgResetMainTable
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(497, 283)
    Me.Controls.Add(Me.dlgResetMainTable_Fill_Panel)
    Me.Controls.Add(Me._dlgResetMainTable_UltraFormManager_Dock_Area_Left)
    Me.Controls.Add(Me._dlgResetMainTable_UltraFormManager_Dock_Area_Right)
    Me.Controls.Add(Me._dlgResetMainTable_UltraFormManager_Dock_Area_Top)
    Me.Controls.Add(Me._dlgResetMainTable_UltraFormManager_Dock_Area_Bottom)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Name = "dlgResetMainTable"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Testdaten löschen"
    CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.dlgResetMainTable_Fill_Panel.ClientArea.ResumeLayout(False)
    Me.dlgResetMainTable_Fill_Panel.ResumeLayout(False)
    Me.Panel1.ResumeLayout(False)
    Me.Panel2.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
  Friend WithEvents dlgResetMainTable_Fill_Panel As Infragistics.Win.Misc.UltraPanel
  Friend WithEvents _dlgResetMainTable_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
  Friend WithEvents _dlgResetMainTable_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
  Friend WithEvents _dlgResetMainTable_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
  Friend WithEvents _dlgResetMainTable_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
  Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents Panel1 As Panel
  Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
  Friend WithEvents Panel2 As Panel
  Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
  Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
End Class
