<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgStatisticSelector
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgStatisticSelector_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TextControl1 = New TXTextControl.TextControl()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdAll = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdHelp = New Infragistics.Win.Misc.UltraButton()
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgStatisticSelector_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgStatisticSelector_Fill_Panel.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.MDI
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Flat
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgStatisticSelector_Fill_Panel
        '
        '
        'dlgStatisticSelector_Fill_Panel.ClientArea
        '
        Me.dlgStatisticSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanel1)
        Me.dlgStatisticSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraGrid1)
        Me.dlgStatisticSelector_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanel2)
        Me.dlgStatisticSelector_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgStatisticSelector_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgStatisticSelector_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgStatisticSelector_Fill_Panel.Name = "dlgStatisticSelector_Fill_Panel"
        Me.dlgStatisticSelector_Fill_Panel.Size = New System.Drawing.Size(366, 285)
        Me.dlgStatisticSelector_Fill_Panel.TabIndex = 0
        '
        'UltraPanel1
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel1.Appearance = Appearance1
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel3)
        Me.UltraPanel1.Location = New System.Drawing.Point(26, 236)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(279, 282)
        Me.UltraPanel1.TabIndex = 2
        Me.UltraPanel1.UseAppStyling = False
        Me.UltraPanel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraPanel1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.TextControl1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel3.Size = New System.Drawing.Size(277, 280)
        Me.Panel3.TabIndex = 0
        '
        'TextControl1
        '
        Me.TextControl1.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.EditMode = TXTextControl.EditMode.ReadOnly
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl1.Location = New System.Drawing.Point(10, 10)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79.0R
        Me.TextControl1.PageMargins.Left = 79.0R
        Me.TextControl1.PageMargins.Right = 79.0R
        Me.TextControl1.PageMargins.Top = 79.0R
        Me.TextControl1.ParagraphFormat.LineSpacing = 110
        Me.TextControl1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TextControl1.Size = New System.Drawing.Size(257, 260)
        Me.TextControl1.TabIndex = 1
        Me.TextControl1.Text = "TextControl1"
        Me.TextControl1.ViewMode = TXTextControl.ViewMode.Normal
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(234, 285)
        Me.UltraGrid1.TabIndex = 0
        '
        'UltraPanel2
        '
        Appearance12.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel2.Appearance = Appearance12
        Me.UltraPanel2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.Panel1)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.Panel2)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPanel2.Location = New System.Drawing.Point(234, 0)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(132, 285)
        Me.UltraPanel2.TabIndex = 6
        Me.UltraPanel2.UseAppStyling = False
        Me.UltraPanel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cmdAll)
        Me.Panel1.Controls.Add(Me.cmdOK)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 168)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(130, 115)
        Me.Panel1.TabIndex = 1
        '
        'cmdAll
        '
        Me.cmdAll.Location = New System.Drawing.Point(8, 49)
        Me.cmdAll.Name = "cmdAll"
        Me.cmdAll.Size = New System.Drawing.Size(112, 26)
        Me.cmdAll.TabIndex = 1
        Me.cmdAll.Text = "Alle übernehmen"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(8, 17)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(112, 26)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Übernehmen"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(8, 81)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(112, 26)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Abbrechen"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.cmdHelp)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel2.Size = New System.Drawing.Size(130, 37)
        Me.Panel2.TabIndex = 5
        '
        'UltraLabel1
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(78, 37)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Hilfe anzeigen"
        '
        'cmdHelp
        '
        Me.cmdHelp.AcceptsFocus = False
        Appearance16.Image = Global.dranovo.My.Resources.Resources.OP10_Help_1_24
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdHelp.Appearance = Appearance16
        Me.cmdHelp.AutoSize = True
        Me.cmdHelp.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdHelp.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdHelp.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdHelp.Location = New System.Drawing.Point(88, 0)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Padding = New System.Drawing.Size(2, 0)
        Me.cmdHelp.Size = New System.Drawing.Size(32, 37)
        Me.cmdHelp.TabIndex = 0
        Me.cmdHelp.TabStop = False
        Me.cmdHelp.UseAppStyling = False
        Me.cmdHelp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgStatisticSelector_UltraFormManager_Dock_Area_Left
        '
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Left.Name = "_dlgStatisticSelector_UltraFormManager_Dock_Area_Left"
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 285)
        '
        '_dlgStatisticSelector_UltraFormManager_Dock_Area_Right
        '
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(374, 28)
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Right.Name = "_dlgStatisticSelector_UltraFormManager_Dock_Area_Right"
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 285)
        '
        '_dlgStatisticSelector_UltraFormManager_Dock_Area_Top
        '
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Top.Name = "_dlgStatisticSelector_UltraFormManager_Dock_Area_Top"
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(382, 28)
        '
        '_dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 313)
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom.Name = "_dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom"
        Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(382, 8)
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.PopupControl = Me.UltraPanel1
        '
        'dlgStatisticSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(382, 321)
        Me.Controls.Add(Me.dlgStatisticSelector_Fill_Panel)
        Me.Controls.Add(Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgStatisticSelector"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statistik"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgStatisticSelector_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgStatisticSelector_Fill_Panel.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgStatisticSelector_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgStatisticSelector_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgStatisticSelector_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgStatisticSelector_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgStatisticSelector_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents cmdAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdHelp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
End Class
