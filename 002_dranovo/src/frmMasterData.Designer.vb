<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMasterData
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim Neu As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Speichern As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Speichern")
        Dim Löschen As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Import As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Bearbeiten As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Bearbeiten")
        Dim Schliessen As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim Neu1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Speichern1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Speichern")
        Dim Löschen1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Import1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Bearbeiten1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Bearbeiten")
        Dim Schliessen1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.frmMasterData_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me._frmMasterData_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmMasterData_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmMasterData_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmMasterData_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmMasterData_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmMasterData_Fill_Panel.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        Schliessen.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Neu, Speichern, Löschen, Import, Bearbeiten, Schliessen})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingBottom = 2
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingLeft = 5
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingTop = 2
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Neu1.SharedPropsInternal.Caption = "Neu"
        Neu1.SharedPropsInternal.Category = "edit"
        Speichern1.SharedPropsInternal.Caption = "Speichern"
        Speichern1.SharedPropsInternal.Category = "edit"
        Löschen1.SharedPropsInternal.Caption = "Löschen"
        Löschen1.SharedPropsInternal.Category = "edit"
        Import1.SharedPropsInternal.Caption = "Import"
        Bearbeiten1.SharedPropsInternal.Caption = "Bearbeiten"
        Appearance15.Image = Global.dranovo.My.Resources.Resources.Arrow_Left_Prof_Green_24
        Schliessen1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        Schliessen1.SharedPropsInternal.Caption = "Schliessen"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Neu1, Speichern1, Löschen1, Import1, Bearbeiten1, Schliessen1})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmMasterData_Fill_Panel
        '
        Me.frmMasterData_Fill_Panel.ClientArea.Controls.Add(Me.UltraGrid1)
        Me.frmMasterData_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmMasterData_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmMasterData_Fill_Panel.Location = New System.Drawing.Point(8, 55)
        Me.frmMasterData_Fill_Panel.Name = "frmMasterData_Fill_Panel"
        Me.frmMasterData_Fill_Panel.Size = New System.Drawing.Size(454, 299)
        Me.frmMasterData_Fill_Panel.TabIndex = 0
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(454, 299)
        Me.UltraGrid1.TabIndex = 0
        '
        '_frmMasterData_Toolbars_Dock_Area_Left
        '
        Me._frmMasterData_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMasterData_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMasterData_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmMasterData_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMasterData_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmMasterData_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 55)
        Me._frmMasterData_Toolbars_Dock_Area_Left.Name = "_frmMasterData_Toolbars_Dock_Area_Left"
        Me._frmMasterData_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 299)
        Me._frmMasterData_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMasterData_Toolbars_Dock_Area_Right
        '
        Me._frmMasterData_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMasterData_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMasterData_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmMasterData_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMasterData_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmMasterData_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(462, 55)
        Me._frmMasterData_Toolbars_Dock_Area_Right.Name = "_frmMasterData_Toolbars_Dock_Area_Right"
        Me._frmMasterData_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 299)
        Me._frmMasterData_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMasterData_Toolbars_Dock_Area_Top
        '
        Me._frmMasterData_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMasterData_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMasterData_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmMasterData_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMasterData_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmMasterData_Toolbars_Dock_Area_Top.Name = "_frmMasterData_Toolbars_Dock_Area_Top"
        Me._frmMasterData_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(470, 55)
        Me._frmMasterData_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMasterData_Toolbars_Dock_Area_Bottom
        '
        Me._frmMasterData_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMasterData_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMasterData_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmMasterData_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMasterData_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmMasterData_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 354)
        Me._frmMasterData_Toolbars_Dock_Area_Bottom.Name = "_frmMasterData_Toolbars_Dock_Area_Bottom"
        Me._frmMasterData_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(470, 8)
        Me._frmMasterData_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frmMasterData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 550)
        Me.Controls.Add(Me.frmMasterData_Fill_Panel)
        Me.Controls.Add(Me._frmMasterData_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmMasterData_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmMasterData_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmMasterData_Toolbars_Dock_Area_Top)
        Me.Name = "frmMasterData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stammdaten"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmMasterData_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmMasterData_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents frmMasterData_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _frmMasterData_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMasterData_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMasterData_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMasterData_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
