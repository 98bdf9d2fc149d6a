<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTableWidth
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
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTableWidth))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgTableWidth_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelDiff = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelTableWidth = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgTableWidth_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgTableWidth_Fill_Panel.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2007
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgTableWidth_Fill_Panel
        '
        '
        'dlgTableWidth_Fill_Panel.ClientArea
        '
        Me.dlgTableWidth_Fill_Panel.ClientArea.Controls.Add(Me.UltraGrid1)
        Me.dlgTableWidth_Fill_Panel.ClientArea.Controls.Add(Me.Panel3)
        Me.dlgTableWidth_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.dlgTableWidth_Fill_Panel.ClientArea.Controls.Add(Me.Panel2)
        Me.dlgTableWidth_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgTableWidth_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgTableWidth_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgTableWidth_Fill_Panel.Name = "dlgTableWidth_Fill_Panel"
        Me.dlgTableWidth_Fill_Panel.Size = New System.Drawing.Size(374, 404)
        Me.dlgTableWidth_Fill_Panel.TabIndex = 0
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(237, 306)
        Me.UltraGrid1.TabIndex = 9
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.UltraPictureBox1)
        Me.Panel1.Controls.Add(Me.LabelDiff)
        Me.Panel1.Controls.Add(Me.LabelTableWidth)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 306)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(374, 58)
        Me.Panel1.TabIndex = 8
        '
        'LabelDiff
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.LabelDiff.Appearance = Appearance10
        Me.LabelDiff.AutoSize = True
        Me.LabelDiff.Location = New System.Drawing.Point(243, 32)
        Me.LabelDiff.Name = "LabelDiff"
        Me.LabelDiff.Size = New System.Drawing.Size(32, 14)
        Me.LabelDiff.TabIndex = 2
        Me.LabelDiff.Text = "0 mm"
        '
        'LabelTableWidth
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.FontData.SizeInPoints = 10.0!
        Me.LabelTableWidth.Appearance = Appearance11
        Me.LabelTableWidth.AutoSize = True
        Me.LabelTableWidth.Location = New System.Drawing.Point(13, 10)
        Me.LabelTableWidth.Name = "LabelTableWidth"
        Me.LabelTableWidth.Size = New System.Drawing.Size(87, 17)
        Me.LabelTableWidth.TabIndex = 1
        Me.LabelTableWidth.Text = "Gesamtbreite"
        '
        'UltraLabel1
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(13, 33)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(224, 14)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Differenz zur ursprünglichen Tabellenbreite:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.cmdCancel)
        Me.Panel2.Controls.Add(Me.cmdOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 364)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 1, 10, 0)
        Me.Panel2.Size = New System.Drawing.Size(374, 40)
        Me.Panel2.TabIndex = 7
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(190, 6)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(82, 25)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Schliessen"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(277, 6)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(82, 25)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "Übernehmen"
        '
        '_dlgTableWidth_UltraFormManager_Dock_Area_Left
        '
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Left.Name = "_dlgTableWidth_UltraFormManager_Dock_Area_Left"
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 404)
        '
        '_dlgTableWidth_UltraFormManager_Dock_Area_Right
        '
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(382, 28)
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Right.Name = "_dlgTableWidth_UltraFormManager_Dock_Area_Right"
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 404)
        '
        '_dlgTableWidth_UltraFormManager_Dock_Area_Top
        '
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Top.Name = "_dlgTableWidth_UltraFormManager_Dock_Area_Top"
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(390, 28)
        '
        '_dlgTableWidth_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 432)
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Bottom.Name = "_dlgTableWidth_UltraFormManager_Dock_Area_Bottom"
        Me._dlgTableWidth_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(390, 8)
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.Panel2
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Far
        '
        'UltraPictureBox1
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.Appearance = Appearance13
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(322, 6)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(27, 24)
        Me.UltraPictureBox1.TabIndex = 3
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraPictureBox1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.UltraButton1)
        Me.Panel3.Controls.Add(Me.UltraNumericEditor1)
        Me.Panel3.Controls.Add(Me.UltraLabel3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(237, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(8, 30, 8, 8)
        Me.Panel3.Size = New System.Drawing.Size(137, 306)
        Me.Panel3.TabIndex = 10
        '
        'UltraLabel3
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance14
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(8, 30)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(121, 14)
        Me.UltraLabel3.TabIndex = 1
        Me.UltraLabel3.Text = "Einheitliche Breite:"
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(11, 61)
        Me.UltraNumericEditor1.MaskInput = "nnnn"
        Me.UltraNumericEditor1.MaxValue = 1000
        Me.UltraNumericEditor1.MinValue = 3
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(61, 21)
        Me.UltraNumericEditor1.TabIndex = 2
        Me.UltraNumericEditor1.TabStop = False
        Me.UltraNumericEditor1.Value = 10
        '
        'UltraButton1
        '
        Me.UltraButton1.AutoSize = True
        Me.UltraButton1.Location = New System.Drawing.Point(79, 58)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Padding = New System.Drawing.Size(5, 0)
        Me.UltraButton1.Size = New System.Drawing.Size(41, 24)
        Me.UltraButton1.TabIndex = 5
        Me.UltraButton1.Text = "OK"
        '
        'dlgTableWidth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(390, 440)
        Me.Controls.Add(Me.dlgTableWidth_Fill_Panel)
        Me.Controls.Add(Me._dlgTableWidth_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgTableWidth_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgTableWidth_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgTableWidth_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgTableWidth"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Spaltenbreite"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgTableWidth_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgTableWidth_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgTableWidth_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgTableWidth_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgTableWidth_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgTableWidth_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgTableWidth_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelDiff As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelTableWidth As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
