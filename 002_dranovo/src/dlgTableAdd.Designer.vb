<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTableAdd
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTableAdd))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgTableAdd_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.TableColumns = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.TableRows = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgTableAdd_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgTableAdd_Fill_Panel.SuspendLayout()
        CType(Me.TableColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableRows, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2007
        '
        'dlgTableAdd_Fill_Panel
        '
        '
        'dlgTableAdd_Fill_Panel.ClientArea
        '
        Me.dlgTableAdd_Fill_Panel.ClientArea.Controls.Add(Me.cmdCancel)
        Me.dlgTableAdd_Fill_Panel.ClientArea.Controls.Add(Me.cmdOK)
        Me.dlgTableAdd_Fill_Panel.ClientArea.Controls.Add(Me.UltraPictureBox1)
        Me.dlgTableAdd_Fill_Panel.ClientArea.Controls.Add(Me.TableColumns)
        Me.dlgTableAdd_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.dlgTableAdd_Fill_Panel.ClientArea.Controls.Add(Me.TableRows)
        Me.dlgTableAdd_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.dlgTableAdd_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgTableAdd_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgTableAdd_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgTableAdd_Fill_Panel.Name = "dlgTableAdd_Fill_Panel"
        Me.dlgTableAdd_Fill_Panel.Size = New System.Drawing.Size(376, 181)
        Me.dlgTableAdd_Fill_Panel.TabIndex = 0
        '
        'UltraPictureBox1
        '
        Appearance13.AlphaLevel = CType(172, Short)
        Appearance13.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraPictureBox1.Appearance = Appearance13
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(298, 21)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(50, 43)
        Me.UltraPictureBox1.TabIndex = 4
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TableColumns
        '
        Me.TableColumns.Location = New System.Drawing.Point(144, 53)
        Me.TableColumns.MaxValue = 20
        Me.TableColumns.MinValue = 1
        Me.TableColumns.Name = "TableColumns"
        Me.TableColumns.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TableColumns.Size = New System.Drawing.Size(100, 21)
        Me.TableColumns.TabIndex = 2
        Me.TableColumns.Value = 1
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(92, 53)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(46, 14)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Spalten:"
        '
        'TableRows
        '
        Me.TableRows.Location = New System.Drawing.Point(144, 90)
        Me.TableRows.MaxValue = 1000
        Me.TableRows.MinValue = 1
        Me.TableRows.Name = "TableRows"
        Me.TableRows.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TableRows.Size = New System.Drawing.Size(100, 21)
        Me.TableRows.TabIndex = 3
        Me.TableRows.Value = 1
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(100, 94)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(38, 14)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Zeilen:"
        '
        '_dlgTableAdd_UltraFormManager_Dock_Area_Left
        '
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Left.Name = "_dlgTableAdd_UltraFormManager_Dock_Area_Left"
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 181)
        '
        '_dlgTableAdd_UltraFormManager_Dock_Area_Right
        '
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(384, 28)
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Right.Name = "_dlgTableAdd_UltraFormManager_Dock_Area_Right"
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 181)
        '
        '_dlgTableAdd_UltraFormManager_Dock_Area_Top
        '
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Top.Name = "_dlgTableAdd_UltraFormManager_Dock_Area_Top"
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(392, 28)
        '
        '_dlgTableAdd_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 209)
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Bottom.Name = "_dlgTableAdd_UltraFormManager_Dock_Area_Bottom"
        Me._dlgTableAdd_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(392, 8)
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(183, 138)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(264, 138)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "Abbrechen"
        '
        'dlgTableAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(392, 217)
        Me.Controls.Add(Me.dlgTableAdd_Fill_Panel)
        Me.Controls.Add(Me._dlgTableAdd_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgTableAdd_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgTableAdd_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgTableAdd_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgTableAdd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tabelle hinzufügen"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgTableAdd_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgTableAdd_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgTableAdd_Fill_Panel.ResumeLayout(False)
        CType(Me.TableColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableRows, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgTableAdd_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgTableAdd_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgTableAdd_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgTableAdd_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgTableAdd_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents TableRows As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TableColumns As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
End Class
