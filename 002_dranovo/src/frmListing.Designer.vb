<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListing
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListing))
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Listing")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("msxls")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("msxls")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.LabelProg = New Infragistics.Win.Misc.UltraLabel()
        Me.frmListing_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.PanelErrInfo = New System.Windows.Forms.Panel()
        Me.LabelErrInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelErrIMG = New Infragistics.Win.Misc.UltraLabel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DrabetroDateRangeEditor1 = New dranovo.drabetroDateRangeEditor()
        Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me._frmListing_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmListing_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmListing_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmListing_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel2.SuspendLayout()
        Me.frmListing_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmListing_Fill_Panel.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelErrInfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraStatusBar1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraProgressBar1)
        Me.Panel2.Controls.Add(Me.LabelProg)
        Me.Panel2.Location = New System.Drawing.Point(387, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(278, 18)
        Me.Panel2.TabIndex = 1
        '
        'UltraProgressBar1
        '
        Me.UltraProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraProgressBar1.Location = New System.Drawing.Point(125, 0)
        Me.UltraProgressBar1.MaximumSize = New System.Drawing.Size(0, 14)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(153, 14)
        Me.UltraProgressBar1.Step = 1
        Me.UltraProgressBar1.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.UltraProgressBar1.TabIndex = 6
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.TextVisible = False
        '
        'LabelProg
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.LabelProg.Appearance = Appearance1
        Me.LabelProg.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelProg.Location = New System.Drawing.Point(0, 0)
        Me.LabelProg.Name = "LabelProg"
        Me.LabelProg.Size = New System.Drawing.Size(125, 18)
        Me.LabelProg.TabIndex = 0
        '
        'frmListing_Fill_Panel
        '
        Me.frmListing_Fill_Panel.ClientArea.Controls.Add(Me.UltraGrid1)
        Me.frmListing_Fill_Panel.ClientArea.Controls.Add(Me.PanelErrInfo)
        Me.frmListing_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.frmListing_Fill_Panel.ClientArea.Controls.Add(Me.UltraStatusBar1)
        Me.frmListing_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmListing_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmListing_Fill_Panel.Location = New System.Drawing.Point(8, 55)
        Me.frmListing_Fill_Panel.Name = "frmListing_Fill_Panel"
        Me.frmListing_Fill_Panel.Size = New System.Drawing.Size(671, 368)
        Me.frmListing_Fill_Panel.TabIndex = 0
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 37)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(671, 250)
        Me.UltraGrid1.TabIndex = 1
        '
        'PanelErrInfo
        '
        Me.PanelErrInfo.BackColor = System.Drawing.Color.Transparent
        Me.PanelErrInfo.Controls.Add(Me.LabelErrInfo)
        Me.PanelErrInfo.Controls.Add(Me.UltraLabel2)
        Me.PanelErrInfo.Controls.Add(Me.LabelErrIMG)
        Me.PanelErrInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelErrInfo.Location = New System.Drawing.Point(0, 287)
        Me.PanelErrInfo.Name = "PanelErrInfo"
        Me.PanelErrInfo.Padding = New System.Windows.Forms.Padding(8)
        Me.PanelErrInfo.Size = New System.Drawing.Size(671, 56)
        Me.PanelErrInfo.TabIndex = 6
        Me.PanelErrInfo.Visible = False
        '
        'LabelErrInfo
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.LabelErrInfo.Appearance = Appearance2
        Me.LabelErrInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelErrInfo.Location = New System.Drawing.Point(70, 31)
        Me.LabelErrInfo.Name = "LabelErrInfo"
        Me.LabelErrInfo.Size = New System.Drawing.Size(593, 17)
        Me.LabelErrInfo.TabIndex = 2
        '
        'UltraLabel2
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.BoldAsString = "True"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(70, 8)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(593, 23)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "DATEV- Kompabilität prüfen: folgende Änderungen wurden vorgenommen:"
        Me.UltraLabel2.WrapText = False
        '
        'LabelErrIMG
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.Image = "Warning Glossy.png"
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.LabelErrIMG.Appearance = Appearance4
        Me.LabelErrIMG.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelErrIMG.ImageList = Me.ImageList1
        Me.LabelErrIMG.ImageSize = New System.Drawing.Size(32, 32)
        Me.LabelErrIMG.Location = New System.Drawing.Point(8, 8)
        Me.LabelErrIMG.Name = "LabelErrIMG"
        Me.LabelErrIMG.Size = New System.Drawing.Size(62, 40)
        Me.LabelErrIMG.TabIndex = 0
        Me.LabelErrIMG.UseAppStyling = False
        Me.LabelErrIMG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "OP10_Info_32.png")
        Me.ImageList1.Images.SetKeyName(1, "Warning Glossy.png")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.DrabetroDateRangeEditor1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 6, 6, 6)
        Me.Panel1.Size = New System.Drawing.Size(671, 37)
        Me.Panel1.TabIndex = 0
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
        Me.DrabetroDateRangeEditor1.Size = New System.Drawing.Size(665, 25)
        Me.DrabetroDateRangeEditor1.SupportFreeRange = True
        Me.DrabetroDateRangeEditor1.SupportMonth = True
        Me.DrabetroDateRangeEditor1.SupportQuarter = True
        Me.DrabetroDateRangeEditor1.SupportYear = True
        Me.DrabetroDateRangeEditor1.TabIndex = 0
        Me.DrabetroDateRangeEditor1.ToolBarUseDropDown = True
        Me.DrabetroDateRangeEditor1.UseStatisticSequence = False
        '
        'UltraStatusBar1
        '
        Me.UltraStatusBar1.Controls.Add(Me.Panel2)
        Me.UltraStatusBar1.Location = New System.Drawing.Point(0, 343)
        Me.UltraStatusBar1.Name = "UltraStatusBar1"
        Me.UltraStatusBar1.Padding = New Infragistics.Win.UltraWinStatusBar.UIElementMargins(3, 3, 5, 2)
        UltraStatusPanel1.Key = "Anzahl"
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel2.Control = Me.Panel2
        UltraStatusPanel2.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Control
        UltraStatusPanel2.Width = 280
        Me.UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2})
        Me.UltraStatusBar1.Size = New System.Drawing.Size(671, 25)
        Me.UltraStatusBar1.TabIndex = 5
        '
        '_frmListing_Toolbars_Dock_Area_Left
        '
        Me._frmListing_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmListing_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmListing_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmListing_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmListing_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmListing_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 55)
        Me._frmListing_Toolbars_Dock_Area_Left.Name = "_frmListing_Toolbars_Dock_Area_Left"
        Me._frmListing_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 368)
        Me._frmListing_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.ApplicationMenu
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        UltraToolbar1.Text = "Liste"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance15.Image = My.Resources.Resources.Arrow_Left_Prof_Green_24
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool5.SharedPropsInternal.Caption = "Schliessen"
        Appearance5.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool6.SharedPropsInternal.Caption = "MS Excel-Export"
        ButtonTool7.SharedPropsInternal.Caption = "Erste Zeile"
        ButtonTool8.SharedPropsInternal.Caption = "Letzte Zeile"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmListing_Toolbars_Dock_Area_Right
        '
        Me._frmListing_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmListing_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmListing_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmListing_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmListing_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmListing_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(679, 55)
        Me._frmListing_Toolbars_Dock_Area_Right.Name = "_frmListing_Toolbars_Dock_Area_Right"
        Me._frmListing_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 368)
        Me._frmListing_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmListing_Toolbars_Dock_Area_Top
        '
        Me._frmListing_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmListing_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmListing_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmListing_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmListing_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmListing_Toolbars_Dock_Area_Top.Name = "_frmListing_Toolbars_Dock_Area_Top"
        Me._frmListing_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(687, 55)
        Me._frmListing_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmListing_Toolbars_Dock_Area_Bottom
        '
        Me._frmListing_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmListing_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmListing_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmListing_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmListing_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmListing_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 423)
        Me._frmListing_Toolbars_Dock_Area_Bottom.Name = "_frmListing_Toolbars_Dock_Area_Bottom"
        Me._frmListing_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(687, 8)
        Me._frmListing_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frmListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 431)
        Me.Controls.Add(Me.frmListing_Fill_Panel)
        Me.Controls.Add(Me._frmListing_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmListing_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmListing_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmListing_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmListing"
        Me.Text = "Tabellenanalyse"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.frmListing_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmListing_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelErrInfo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraStatusBar1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents frmListing_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _frmListing_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmListing_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmListing_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmListing_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DrabetroDateRangeEditor1 As drabetroDateRangeEditor
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents LabelProg As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PanelErrInfo As System.Windows.Forms.Panel
    Friend WithEvents LabelErrInfo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelErrIMG As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
