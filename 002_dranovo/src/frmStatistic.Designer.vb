<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatistic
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
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("data")
        Dim OptionSet2 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("range")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Statistik")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bookings")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Years")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CashBoxes")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Account")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CostCenter")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("subject")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Werte")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PayIn", "data")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PayOut", "data")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Saldo", "data")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("brutto", "")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("thousand", "")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Zeitraum")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("show12", "range")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("show5", "range")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("show10", "range")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("yearback")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("yearrange")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("yearnext")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bookings")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Years")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CashBoxes")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Account")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CostCenter")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("subject")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("subjectCBX")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("subjectSK")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("subjectKS")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("subjectCBX")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("subjectSK")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("subjectKS")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim StateButtonTool9 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PayIn", "data")
        Dim StateButtonTool10 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PayOut", "data")
        Dim StateButtonTool11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Saldo", "data")
        Dim StateButtonTool12 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("brutto", "")
        Dim StateButtonTool13 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("thousand", "")
        Dim StateButtonTool14 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("show12", "range")
        Dim StateButtonTool15 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("show5", "range")
        Dim StateButtonTool16 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("show10", "range")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("yearback")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("yearrange")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("yearnext")
        Me.frmStatistic_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.templateUltraChart1 = New dranovo.templateUltraChart()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me._frmStatistic_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmStatistic_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmStatistic_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmStatistic_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.frmStatistic_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmStatistic_Fill_Panel.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmStatistic_Fill_Panel
        '
        Me.frmStatistic_Fill_Panel.ClientArea.Controls.Add(Me.templateUltraChart1)
        Me.frmStatistic_Fill_Panel.ClientArea.Controls.Add(Me.Splitter1)
        Me.frmStatistic_Fill_Panel.ClientArea.Controls.Add(Me.UltraGrid1)
        Me.frmStatistic_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmStatistic_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmStatistic_Fill_Panel.Location = New System.Drawing.Point(8, 81)
        Me.frmStatistic_Fill_Panel.Name = "frmStatistic_Fill_Panel"
        Me.frmStatistic_Fill_Panel.Size = New System.Drawing.Size(884, 511)
        Me.frmStatistic_Fill_Panel.TabIndex = 0
        '
        'templateUltraChart1
        '
        Me.templateUltraChart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.templateUltraChart1.Location = New System.Drawing.Point(0, 165)
        Me.templateUltraChart1.Name = "templateUltraChart1"
        Me.templateUltraChart1.Size = New System.Drawing.Size(884, 346)
        Me.templateUltraChart1.TabIndex = 2
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 160)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(884, 5)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(884, 160)
        Me.UltraGrid1.TabIndex = 0
        '
        '_frmStatistic_Toolbars_Dock_Area_Left
        '
        Me._frmStatistic_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmStatistic_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmStatistic_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmStatistic_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmStatistic_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmStatistic_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 81)
        Me._frmStatistic_Toolbars_Dock_Area_Left.Name = "_frmStatistic_Toolbars_Dock_Area_Left"
        Me._frmStatistic_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 511)
        Me._frmStatistic_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.ApplicationMenu
        OptionSet1.AllowAllUp = False
        OptionSet2.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet2)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, PopupMenuTool1, ButtonTool6, ButtonTool7})
        UltraToolbar1.Text = "Statistik"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        StateButtonTool1.Checked = True
        StateButtonTool4.InstanceProps.IsFirstInGroup = True
        StateButtonTool4.Checked = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool1, StateButtonTool2, StateButtonTool3, StateButtonTool4, StateButtonTool5})
        UltraToolbar2.Text = "Werte"
        UltraToolbar3.DockedColumn = 1
        UltraToolbar3.DockedRow = 1
        StateButtonTool6.Checked = True
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool6, StateButtonTool7, StateButtonTool8, ButtonTool8, LabelTool1, ButtonTool9})
        UltraToolbar3.Text = "Zeitraum"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool10.SharedPropsInternal.Caption = "Einnahmen / Ausgaben"
        ButtonTool10.SharedPropsInternal.ToolTipText = "Einnahmen, Ausgaben und Saldo des gewählten Kassenbuchs"
        ButtonTool11.SharedPropsInternal.Caption = "Jahresvergleich"
        ButtonTool11.SharedPropsInternal.Category = "statistic"
        ButtonTool12.SharedPropsInternal.Caption = "Kassenbuchvergleich"
        ButtonTool12.SharedPropsInternal.Category = "statistic"
        ButtonTool13.SharedPropsInternal.Caption = "Sachkonten"
        ButtonTool13.SharedPropsInternal.Category = "statistic"
        ButtonTool14.SharedPropsInternal.Caption = "Kostenstellen"
        ButtonTool14.SharedPropsInternal.Category = "statistic"
        PopupMenuTool2.SharedPropsInternal.Caption = "Bezug"
        PopupMenuTool2.SharedPropsInternal.ToolTipText = "Jahresvergleich für das Kassenbuch, ein Sachkonto oder eine Kostenstelle"
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool15, ButtonTool16, ButtonTool17})
        ButtonTool18.SharedPropsInternal.Caption = "Kassenbuch"
        ButtonTool18.SharedPropsInternal.Category = "subject"
        ButtonTool19.SharedPropsInternal.Caption = "Sachkonto ..."
        ButtonTool19.SharedPropsInternal.Category = "subject"
        ButtonTool20.SharedPropsInternal.Caption = "Kostenstelle ..."
        ButtonTool20.SharedPropsInternal.Category = "subject"
        ButtonTool21.SharedPropsInternal.Caption = "Drucken"
        ButtonTool21.SharedPropsInternal.ToolTipText = "Tabelle und Diagramm mit der Statistik-Vorlage drucken"
        Appearance1.Image = My.Resources.Resources.Arrow_Left_Prof_Green_24
        ButtonTool22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool22.SharedPropsInternal.Caption = "Schliessen"
        StateButtonTool9.Checked = True
        StateButtonTool9.SharedPropsInternal.Caption = "Einnahmen"
        StateButtonTool9.SharedPropsInternal.Category = "data"
        StateButtonTool10.SharedPropsInternal.Caption = "Ausgaben"
        StateButtonTool10.SharedPropsInternal.Category = "data"
        StateButtonTool11.SharedPropsInternal.Caption = "Saldo"
        StateButtonTool11.SharedPropsInternal.Category = "data"
        StateButtonTool12.Checked = True
        StateButtonTool12.SharedPropsInternal.Caption = "Bruttowerte"
        StateButtonTool12.SharedPropsInternal.ToolTipText = "Beträge einschließlich Steuer"
        StateButtonTool13.SharedPropsInternal.Caption = "in Tausend"
        StateButtonTool13.SharedPropsInternal.ToolTipText = "Diagramm und Druck in tausend EUR"
        StateButtonTool14.Checked = True
        StateButtonTool14.SharedPropsInternal.Caption = "12 Monate"
        StateButtonTool14.SharedPropsInternal.Category = "range"
        StateButtonTool15.SharedPropsInternal.Caption = "5 Jahre"
        StateButtonTool15.SharedPropsInternal.Category = "range"
        StateButtonTool16.SharedPropsInternal.Caption = "10 Jahre"
        StateButtonTool16.SharedPropsInternal.Category = "range"
        ButtonTool23.SharedPropsInternal.Caption = "<"
        ButtonTool23.SharedPropsInternal.ToolTipText = "Ein Jahr zurück"
        LabelTool2.SharedPropsInternal.Caption = ""
        ButtonTool24.SharedPropsInternal.Caption = ">"
        ButtonTool24.SharedPropsInternal.ToolTipText = "Ein Jahr vor"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, PopupMenuTool2, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, StateButtonTool9, StateButtonTool10, StateButtonTool11, StateButtonTool12, StateButtonTool13, StateButtonTool14, StateButtonTool15, StateButtonTool16, ButtonTool23, LabelTool2, ButtonTool24})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmStatistic_Toolbars_Dock_Area_Right
        '
        Me._frmStatistic_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmStatistic_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmStatistic_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmStatistic_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmStatistic_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmStatistic_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(892, 81)
        Me._frmStatistic_Toolbars_Dock_Area_Right.Name = "_frmStatistic_Toolbars_Dock_Area_Right"
        Me._frmStatistic_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 511)
        Me._frmStatistic_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmStatistic_Toolbars_Dock_Area_Top
        '
        Me._frmStatistic_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmStatistic_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmStatistic_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmStatistic_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmStatistic_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmStatistic_Toolbars_Dock_Area_Top.Name = "_frmStatistic_Toolbars_Dock_Area_Top"
        Me._frmStatistic_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(900, 81)
        Me._frmStatistic_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmStatistic_Toolbars_Dock_Area_Bottom
        '
        Me._frmStatistic_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmStatistic_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmStatistic_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmStatistic_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmStatistic_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmStatistic_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 592)
        Me._frmStatistic_Toolbars_Dock_Area_Bottom.Name = "_frmStatistic_Toolbars_Dock_Area_Bottom"
        Me._frmStatistic_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(900, 8)
        Me._frmStatistic_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frmStatistic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.frmStatistic_Fill_Panel)
        Me.Controls.Add(Me._frmStatistic_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmStatistic_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmStatistic_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmStatistic_Toolbars_Dock_Area_Top)
        Me.Name = "frmStatistic"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statistik"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.frmStatistic_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmStatistic_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents frmStatistic_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _frmStatistic_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmStatistic_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmStatistic_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmStatistic_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents templateUltraChart1 As dranovo.templateUltraChart
End Class
