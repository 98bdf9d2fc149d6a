Partial Class Kasse
    Inherits System.Windows.Forms.Form

    'Windows Form-Designer
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kasse))
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo29 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Buchungsliste analysieren", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo31 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Statistik", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo32 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Textverarbeitung", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo26 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Eingabe speichern und zu den Vorlagen hinzufügen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Appearance131.BackColor = System.Drawing.Color.White
        Appearance131.BackColor2 = System.Drawing.Color.LightGray
        Appearance131.BackGradientStyle = CType(37, Infragistics.Win.GradientStyle)
        Appearance131.BorderColor = System.Drawing.Color.Silver
        Me.PanAppMenu.Appearance = Appearance131
        Me.PanAppMenu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'PanAppMenu.ClientArea
        '
        Me.PanAppMenu.ClientArea.Controls.Add(Me.PanAppToolBar)
        Me.PanAppMenu.ClientArea.Controls.Add(Me.UltraPanel5)
        Me.PanAppMenu.ClientArea.Controls.Add(Me.PanAppFoot)
        Me.PanAppMenu.ClientArea.Controls.Add(Me.PanAppHead)
        Me.PanAppMenu.Location = New System.Drawing.Point(3, 11)
        Me.PanAppMenu.Name = "PanAppMenu"
        Me.PanAppMenu.Size = New System.Drawing.Size(496, 347)
        Me.PanAppMenu.TabIndex = 4
        Me.PanAppMenu.UseAppStyling = False
        Me.PanAppMenu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanAppToolBar
        '
        Me.PanAppToolBar.BackColor = System.Drawing.Color.Transparent
        Me.PanAppToolBar.Controls.Add(Me.modTXT)
        Me.PanAppToolBar.Controls.Add(Me.modCBX)
        Me.PanAppToolBar.Controls.Add(Me.UltraGroupApp2)
        Me.PanAppToolBar.Controls.Add(Me.modStatistic)
        Me.PanAppToolBar.Controls.Add(Me.modAllgemein)
        Me.PanAppToolBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanAppToolBar.Location = New System.Drawing.Point(0, 26)
        Me.PanAppToolBar.Name = "PanAppToolBar"
        Me.PanAppToolBar.Padding = New System.Windows.Forms.Padding(10, 15, 5, 3)
        Me.PanAppToolBar.Size = New System.Drawing.Size(201, 295)
        Me.PanAppToolBar.TabIndex = 10
        '
        'modTXT
        '
        Me.modTXT.AcceptsFocus = False
        Appearance51.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance51.ForeColor = System.Drawing.Color.Black
        Appearance51.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        Appearance51.TextHAlignAsString = "Left"
        Me.modTXT.Appearance = Appearance51
        Me.modTXT.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.modTXT.Dock = System.Windows.Forms.DockStyle.Top
        Appearance52.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modTXT.HotTrackAppearance = Appearance52
        Me.modTXT.ImageSize = New System.Drawing.Size(24, 24)
        Me.modTXT.Location = New System.Drawing.Point(10, 105)
        Me.modTXT.Name = "modTXT"
        Me.modTXT.Padding = New System.Drawing.Size(2, 0)
        Appearance53.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modTXT.PressedAppearance = Appearance53
        Me.modTXT.Size = New System.Drawing.Size(186, 37)
        Me.modTXT.TabIndex = 13
        Me.modTXT.TabStop = False
        Me.modTXT.Tag = "A"
        Me.modTXT.Text = "  Textverarbeitung"
        Me.modTXT.UseAppStyling = False
        Me.modTXT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'modCBX
        '
        Me.modCBX.AcceptsFocus = False
        Appearance132.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance132.ForeColor = System.Drawing.Color.Black
        Appearance132.Image = "SmallGrayRight.png"
        Appearance132.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance132.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance132.TextHAlignAsString = "Left"
        Me.modCBX.Appearance = Appearance132
        Me.modCBX.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.modCBX.Dock = System.Windows.Forms.DockStyle.Top
        Appearance133.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modCBX.HotTrackAppearance = Appearance133
        Me.modCBX.ImageList = Me.ImageList1
        Me.modCBX.Location = New System.Drawing.Point(10, 75)
        Me.modCBX.Name = "modCBX"
        Me.modCBX.Padding = New System.Drawing.Size(2, 0)
        Appearance134.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modCBX.PressedAppearance = Appearance134
        Me.modCBX.Size = New System.Drawing.Size(186, 30)
        Me.modCBX.TabIndex = 2
        Me.modCBX.TabStop = False
        Me.modCBX.Tag = "CBX"
        Me.modCBX.Text = "Kassenbuch öffnen"
        Me.modCBX.UseAppStyling = False
        Me.modCBX.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupApp2
        '
        Appearance135.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupApp2.Appearance = Appearance135
        Me.UltraGroupApp2.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance136.BorderColor = System.Drawing.Color.LightGray
        Me.UltraGroupApp2.ContentAreaAppearance = Appearance136
        Me.UltraGroupApp2.ContentPadding.Top = 10
        Me.UltraGroupApp2.Controls.Add(Me.modSystem)
        Me.UltraGroupApp2.Controls.Add(Me.modMasterData)
        Me.UltraGroupApp2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupApp2.Location = New System.Drawing.Point(10, 160)
        Me.UltraGroupApp2.Name = "UltraGroupApp2"
        Me.UltraGroupApp2.Size = New System.Drawing.Size(186, 132)
        Me.UltraGroupApp2.TabIndex = 9
        Me.UltraGroupApp2.UseAppStyling = False
        '
        'modSystem
        '
        Me.modSystem.AcceptsFocus = False
        Appearance137.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance137.ForeColor = System.Drawing.Color.Black
        Appearance137.Image = "SmallGrayRight.png"
        Appearance137.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance137.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance137.TextHAlignAsString = "Left"
        Me.modSystem.Appearance = Appearance137
        Me.modSystem.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.modSystem.Dock = System.Windows.Forms.DockStyle.Top
        Appearance138.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modSystem.HotTrackAppearance = Appearance138
        Me.modSystem.ImageList = Me.ImageList1
        Me.modSystem.Location = New System.Drawing.Point(1, 42)
        Me.modSystem.Name = "modSystem"
        Me.modSystem.Padding = New System.Drawing.Size(2, 0)
        Appearance139.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modSystem.PressedAppearance = Appearance139
        Me.modSystem.Size = New System.Drawing.Size(184, 30)
        Me.modSystem.TabIndex = 1
        Me.modSystem.TabStop = False
        Me.modSystem.Tag = "S"
        Me.modSystem.Text = "System"
        Me.modSystem.UseAppStyling = False
        Me.modSystem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'modMasterData
        '
        Me.modMasterData.AcceptsFocus = False
        Appearance140.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance140.ForeColor = System.Drawing.Color.Black
        Appearance140.Image = "SmallGrayRight.png"
        Appearance140.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance140.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance140.TextHAlignAsString = "Left"
        Me.modMasterData.Appearance = Appearance140
        Me.modMasterData.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.modMasterData.Dock = System.Windows.Forms.DockStyle.Top
        Appearance141.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modMasterData.HotTrackAppearance = Appearance141
        Me.modMasterData.ImageList = Me.ImageList1
        Me.modMasterData.Location = New System.Drawing.Point(1, 12)
        Me.modMasterData.Name = "modMasterData"
        Me.modMasterData.Padding = New System.Drawing.Size(2, 0)
        Appearance142.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modMasterData.PressedAppearance = Appearance142
        Me.modMasterData.Size = New System.Drawing.Size(184, 30)
        Me.modMasterData.TabIndex = 3
        Me.modMasterData.TabStop = False
        Me.modMasterData.Tag = "M"
        Me.modMasterData.Text = "Stammdaten"
        Me.modMasterData.UseAppStyling = False
        Me.modMasterData.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'modStatistic
        '
        Me.modStatistic.AcceptsFocus = False
        Appearance143.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance143.ForeColor = System.Drawing.Color.Black
        Appearance143.Image = "SmallGrayRight.png"
        Appearance143.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance143.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance143.TextHAlignAsString = "Left"
        Me.modStatistic.Appearance = Appearance143
        Me.modStatistic.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.modStatistic.Dock = System.Windows.Forms.DockStyle.Top
        Appearance144.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modStatistic.HotTrackAppearance = Appearance144
        Me.modStatistic.ImageList = Me.ImageList1
        Me.modStatistic.Location = New System.Drawing.Point(10, 45)
        Me.modStatistic.Name = "modStatistic"
        Me.modStatistic.Padding = New System.Drawing.Size(2, 0)
        Appearance145.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modStatistic.PressedAppearance = Appearance145
        Me.modStatistic.Size = New System.Drawing.Size(186, 30)
        Me.modStatistic.TabIndex = 14
        Me.modStatistic.TabStop = False
        Me.modStatistic.Tag = "AN"
        Me.modStatistic.Text = "Auswertungen"
        Me.modStatistic.UseAppStyling = False
        Me.modStatistic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'modAllgemein
        '
        Me.modAllgemein.AcceptsFocus = False
        Appearance146.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance146.ForeColor = System.Drawing.Color.Black
        Appearance146.Image = "SmallGrayRight.png"
        Appearance146.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance146.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance146.TextHAlignAsString = "Left"
        Me.modAllgemein.Appearance = Appearance146
        Me.modAllgemein.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.modAllgemein.Dock = System.Windows.Forms.DockStyle.Top
        Appearance147.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modAllgemein.HotTrackAppearance = Appearance147
        Me.modAllgemein.ImageList = Me.ImageList1
        Me.modAllgemein.Location = New System.Drawing.Point(10, 15)
        Me.modAllgemein.Name = "modAllgemein"
        Me.modAllgemein.Padding = New System.Drawing.Size(2, 0)
        Appearance148.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modAllgemein.PressedAppearance = Appearance148
        Me.modAllgemein.Size = New System.Drawing.Size(186, 30)
        Me.modAllgemein.TabIndex = 10
        Me.modAllgemein.TabStop = False
        Me.modAllgemein.Tag = "A"
        Me.modAllgemein.Text = "Allgemein"
        Me.modAllgemein.UseAppStyling = False
        Me.modAllgemein.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel5
        '
        Appearance149.BackColor = System.Drawing.Color.White
        Appearance149.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel5.Appearance = Appearance149
        Me.UltraPanel5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanel5.ClientArea
        '
        Me.UltraPanel5.ClientArea.Controls.Add(Me.UltraTabControlApp)
        Me.UltraPanel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPanel5.Location = New System.Drawing.Point(201, 26)
        Me.UltraPanel5.Name = "UltraPanel5"
        Me.UltraPanel5.Size = New System.Drawing.Size(293, 295)
        Me.UltraPanel5.TabIndex = 11
        Me.UltraPanel5.UseAppStyling = False
        Me.UltraPanel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControlApp
        '
        Appearance49.BackColor = System.Drawing.Color.White
        Me.UltraTabControlApp.Appearance = Appearance49
        Me.UltraTabControlApp.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControlApp.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControlApp.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControlApp.Controls.Add(Me.UltraTabPageControl10)
        Me.UltraTabControlApp.Controls.Add(Me.UltraTabPageControl11)
        Me.UltraTabControlApp.Controls.Add(Me.UltraTabPageControl12)
        Me.UltraTabControlApp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControlApp.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControlApp.Name = "UltraTabControlApp"
        Me.UltraTabControlApp.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControlApp.Size = New System.Drawing.Size(291, 293)
        Me.UltraTabControlApp.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControlApp.TabIndex = 7
        UltraTab1.Key = "A"
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "tab1"
        UltraTab2.Key = "CBX"
        UltraTab2.TabPage = Me.UltraTabPageControl9
        UltraTab2.Text = "tab2"
        UltraTab3.Key = "M"
        UltraTab3.TabPage = Me.UltraTabPageControl10
        UltraTab3.Text = "tab3"
        UltraTab4.Key = "S"
        UltraTab4.TabPage = Me.UltraTabPageControl11
        UltraTab4.Text = "tab4"
        UltraTab5.Key = "AN"
        UltraTab5.TabPage = Me.UltraTabPageControl12
        UltraTab5.Text = "tab5"
        Me.UltraTabControlApp.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.UltraTabControlApp.UseAppStyling = False
        Me.UltraTabControlApp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(291, 293)
        '
        'PanAppFoot
        '
        Appearance156.BorderColor = System.Drawing.Color.Silver
        Me.PanAppFoot.Appearance = Appearance156
        Me.PanAppFoot.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanAppFoot.Location = New System.Drawing.Point(0, 321)
        Me.PanAppFoot.Name = "PanAppFoot"
        Me.PanAppFoot.Size = New System.Drawing.Size(494, 24)
        Me.PanAppFoot.TabIndex = 6
        Me.PanAppFoot.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanAppHead
        '
        Appearance157.BorderColor = System.Drawing.Color.Silver
        Me.PanAppHead.Appearance = Appearance157
        '
        'PanAppHead.ClientArea
        '
        Me.PanAppHead.ClientArea.Controls.Add(Me.Panel15)
        Me.PanAppHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanAppHead.Location = New System.Drawing.Point(0, 0)
        Me.PanAppHead.Name = "PanAppHead"
        Me.PanAppHead.Size = New System.Drawing.Size(494, 26)
        Me.PanAppHead.TabIndex = 5
        Me.PanAppHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.Controls.Add(Me.appAnalyse1)
        Me.Panel15.Controls.Add(Me.appStatistic1)
        Me.Panel15.Controls.Add(Me.modTXT1)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(201, 26)
        Me.Panel15.TabIndex = 3
        '
        'appAnalyse1
        '
        Appearance150.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance150.Image = CType(resources.GetObject("Appearance150.Image"), Object)
        Me.appAnalyse1.Appearance = Appearance150
        Me.appAnalyse1.AutoSize = True
        Me.appAnalyse1.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.appAnalyse1.Dock = System.Windows.Forms.DockStyle.Right
        Appearance151.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.appAnalyse1.HotTrackAppearance = Appearance151
        Me.appAnalyse1.Location = New System.Drawing.Point(129, 0)
        Me.appAnalyse1.Name = "appAnalyse1"
        Me.appAnalyse1.Size = New System.Drawing.Size(24, 26)
        Me.appAnalyse1.TabIndex = 0
        Me.appAnalyse1.TabStop = False
        UltraToolTipInfo29.ToolTipText = "Buchungsliste analysieren"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.appAnalyse1, UltraToolTipInfo29)
        Me.appAnalyse1.UseAppStyling = False
        Me.appAnalyse1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'appStatistic1
        '
        Appearance152.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance152.Image = CType(resources.GetObject("Appearance152.Image"), Object)
        Me.appStatistic1.Appearance = Appearance152
        Me.appStatistic1.AutoSize = True
        Me.appStatistic1.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.appStatistic1.Dock = System.Windows.Forms.DockStyle.Right
        Appearance153.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.appStatistic1.HotTrackAppearance = Appearance153
        Me.appStatistic1.Location = New System.Drawing.Point(153, 0)
        Me.appStatistic1.Name = "appStatistic1"
        Me.appStatistic1.Size = New System.Drawing.Size(24, 26)
        Me.appStatistic1.TabIndex = 1
        Me.appStatistic1.TabStop = False
        UltraToolTipInfo31.ToolTipText = "Statistik"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.appStatistic1, UltraToolTipInfo31)
        Me.appStatistic1.UseAppStyling = False
        Me.appStatistic1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'modTXT1
        '
        Appearance154.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance154.Image = CType(resources.GetObject("Appearance154.Image"), Object)
        Me.modTXT1.Appearance = Appearance154
        Me.modTXT1.AutoSize = True
        Me.modTXT1.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.modTXT1.Dock = System.Windows.Forms.DockStyle.Right
        Appearance155.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.modTXT1.HotTrackAppearance = Appearance155
        Me.modTXT1.Location = New System.Drawing.Point(177, 0)
        Me.modTXT1.Name = "modTXT1"
        Me.modTXT1.Size = New System.Drawing.Size(24, 26)
        Me.modTXT1.TabIndex = 2
        Me.modTXT1.TabStop = False
        UltraToolTipInfo32.ToolTipText = "Textverarbeitung"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.modTXT1, UltraToolTipInfo32)
        Me.modTXT1.UseAppStyling = False
        Me.modTXT1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.PanelAddNew)
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 18)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(540, 193)
        Me.UltraPanel1.TabIndex = 49
        '
        'PanelAddNew
        '
        Me.PanelAddNew.BackColor = System.Drawing.Color.Transparent
        Me.PanelAddNew.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelAddNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAddNew.Location = New System.Drawing.Point(0, 0)
        Me.PanelAddNew.MaximumSize = New System.Drawing.Size(735, 0)
        Me.PanelAddNew.MinimumSize = New System.Drawing.Size(480, 0)
        Me.PanelAddNew.Name = "PanelAddNew"
        Me.PanelAddNew.Padding = New System.Windows.Forms.Padding(10)
        Me.PanelAddNew.Size = New System.Drawing.Size(540, 193)
        Me.PanelAddNew.TabIndex = 19
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel8, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Buchungstext, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdTemplate, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdAdd, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Steuer, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel28, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Datum, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel7, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CostCenter, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.MWST, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.SK, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelMWST, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Ausgabe, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Einnahme, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel3, 2, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(520, 161)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance99.BackColor = System.Drawing.Color.Transparent
        Appearance99.TextHAlignAsString = "Right"
        Appearance99.TextVAlignAsString = "Top"
        Me.UltraLabel8.Appearance = Appearance99
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.Location = New System.Drawing.Point(40, 140)
        Me.UltraLabel8.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel8.Size = New System.Drawing.Size(31, 14)
        Me.UltraLabel8.TabIndex = 0
        Me.UltraLabel8.Text = "Text:"
        Me.UltraLabel8.UseAppStyling = False
        Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Buchungstext
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Buchungstext, 4)
        Me.Buchungstext.Dock = System.Windows.Forms.DockStyle.Top
        Me.Buchungstext.Location = New System.Drawing.Point(77, 137)
        Me.Buchungstext.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.Buchungstext.Name = "Buchungstext"
        Me.Buchungstext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Buchungstext.Size = New System.Drawing.Size(339, 21)
        Me.Buchungstext.TabIndex = 6
        Me.Buchungstext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdTemplate
        '
        Me.cmdTemplate.AcceptsFocus = False
        Me.cmdTemplate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmdTemplate.AutoSize = True
        Me.cmdTemplate.Location = New System.Drawing.Point(431, 135)
        Me.cmdTemplate.Margin = New System.Windows.Forms.Padding(12, 3, 3, 3)
        Me.cmdTemplate.MinimumSize = New System.Drawing.Size(85, 0)
        Me.cmdTemplate.Name = "cmdTemplate"
        Me.cmdTemplate.Padding = New System.Drawing.Size(0, 1)
        Me.cmdTemplate.Size = New System.Drawing.Size(85, 22)
        Me.cmdTemplate.TabIndex = 8
        Me.cmdTemplate.TabStop = False
        Me.cmdTemplate.Text = "Vorlage"
        UltraToolTipInfo26.ToolTipText = "Eingabe speichern und zu den Vorlagen hinzufügen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdTemplate, UltraToolTipInfo26)
        Me.cmdTemplate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdAdd
        '
        Me.cmdAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd.AutoSize = True
        Me.cmdAdd.Location = New System.Drawing.Point(431, 103)
        Me.cmdAdd.Margin = New System.Windows.Forms.Padding(12, 3, 3, 5)
        Me.cmdAdd.MinimumSize = New System.Drawing.Size(85, 0)
        Me.cmdAdd.Name = "cmdAdd"
        Me.TableLayoutPanel1.SetRowSpan(Me.cmdAdd, 2)
        Me.cmdAdd.Size = New System.Drawing.Size(85, 24)
        Me.cmdAdd.TabIndex = 7
        Me.cmdAdd.Text = " Speichern"
        Me.cmdAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Steuer
        '
        Me.Steuer.Dock = System.Windows.Forms.DockStyle.Top
        Me.Steuer.Location = New System.Drawing.Point(338, 108)
        Me.Steuer.MaskInput = "n,nnn,nnn.nn"
        Me.Steuer.MinValue = 0R
        Me.Steuer.Name = "Steuer"
        Me.Steuer.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Steuer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Steuer.ReadOnly = True
        Me.Steuer.Size = New System.Drawing.Size(78, 21)
        Me.Steuer.TabIndex = 5
        Me.Steuer.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.Steuer.TabStop = False
        Me.Steuer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance50
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(28, 6)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(43, 14)
        Me.UltraLabel1.TabIndex = 14
        Me.UltraLabel1.Text = "Datum:"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel28
        '
        Appearance100.BackColor = System.Drawing.Color.Transparent
        Appearance100.TextVAlignAsString = "Middle"
        Me.UltraLabel28.Appearance = Appearance100
        Me.UltraLabel28.AutoSize = True
        Me.UltraLabel28.Location = New System.Drawing.Point(338, 88)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel28.Size = New System.Drawing.Size(43, 14)
        Me.UltraLabel28.TabIndex = 19
        Me.UltraLabel28.Text = "Steuer:"
        Me.UltraLabel28.UseAppStyling = False
        Me.UltraLabel28.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Datum
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Datum, 2)
        Me.Datum.Location = New System.Drawing.Point(77, 3)
        Me.Datum.Name = "Datum"
        Me.Datum.Nullable = False
        Me.Datum.Size = New System.Drawing.Size(127, 21)
        Me.Datum.TabIndex = 0
        Me.Datum.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance101.BackColor = System.Drawing.Color.Transparent
        Appearance101.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance101
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.Location = New System.Drawing.Point(3, 34)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel7.Size = New System.Drawing.Size(68, 14)
        Me.UltraLabel7.TabIndex = 17
        Me.UltraLabel7.Text = "Kostenstelle"
        Me.UltraLabel7.UseAppStyling = False
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CostCenter
        '
        Me.CostCenter.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.TableLayoutPanel1.SetColumnSpan(Me.CostCenter, 4)
        Me.CostCenter.Dock = System.Windows.Forms.DockStyle.Top
        Me.CostCenter.DropDownResizeHandleStyle = CType(3, Infragistics.Win.DropDownResizeHandleStyle)
        Me.CostCenter.Location = New System.Drawing.Point(77, 30)
        Me.CostCenter.MaximumSize = New System.Drawing.Size(375, 0)
        Me.CostCenter.Name = "CostCenter"
        Me.CostCenter.Size = New System.Drawing.Size(339, 22)
        Me.CostCenter.TabIndex = 1
        '
        'MWST
        '
        Me.MWST.Location = New System.Drawing.Point(275, 108)
        Me.MWST.MaskInput = "nn.nn"
        Me.MWST.MaximumSize = New System.Drawing.Size(100, 0)
        Me.MWST.MinValue = 0R
        Me.MWST.Name = "MWST"
        Me.MWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.MWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MWST.Size = New System.Drawing.Size(57, 21)
        Me.MWST.TabIndex = 5
        Me.MWST.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.MWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Appearance45.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance45
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(32, 62)
        Me.UltraLabel4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 5)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(39, 14)
        Me.UltraLabel4.TabIndex = 16
        Me.UltraLabel4.Text = "Konto:"
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SK
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.SK, 4)
        Me.SK.Dock = System.Windows.Forms.DockStyle.Top
        Me.SK.DropDownResizeHandleStyle = CType(3, Infragistics.Win.DropDownResizeHandleStyle)
        Me.SK.Location = New System.Drawing.Point(77, 58)
        Me.SK.Margin = New System.Windows.Forms.Padding(3, 3, 3, 5)
        Me.SK.MaximumSize = New System.Drawing.Size(375, 0)
        Me.SK.Name = "SK"
        Me.SK.Size = New System.Drawing.Size(339, 22)
        Me.SK.TabIndex = 2
        '
        'LabelMWST
        '
        Appearance102.BackColor = System.Drawing.Color.Transparent
        Appearance102.TextVAlignAsString = "Middle"
        Me.LabelMWST.Appearance = Appearance102
        Me.LabelMWST.AutoSize = True
        Me.LabelMWST.Location = New System.Drawing.Point(275, 88)
        Me.LabelMWST.Name = "LabelMWST"
        Me.LabelMWST.Padding = New System.Drawing.Size(1, 0)
        Me.LabelMWST.Size = New System.Drawing.Size(57, 14)
        Me.LabelMWST.TabIndex = 17
        Me.LabelMWST.Text = "% MWST:"
        Me.LabelMWST.UseAppStyling = False
        Me.LabelMWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance103.BackColor = System.Drawing.Color.Transparent
        Appearance103.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance103
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(77, 88)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(60, 14)
        Me.UltraLabel2.TabIndex = 15
        Me.UltraLabel2.Text = "Einnahme:"
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Ausgabe
        '
        Me.Ausgabe.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Appearance105.ForeColor = System.Drawing.Color.Red
        Me.Ausgabe.Appearance = Appearance105
        Me.Ausgabe.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ausgabe.Location = New System.Drawing.Point(176, 108)
        Me.Ausgabe.MaskInput = "n,nnn,nnn.nn"
        Me.Ausgabe.MinValue = 0R
        Me.Ausgabe.Name = "Ausgabe"
        Me.Ausgabe.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Ausgabe.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Ausgabe.Size = New System.Drawing.Size(93, 21)
        Me.Ausgabe.TabIndex = 4
        Me.Ausgabe.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.Ausgabe.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Einnahme
        '
        Me.Einnahme.Dock = System.Windows.Forms.DockStyle.Top
        Me.Einnahme.Location = New System.Drawing.Point(77, 108)
        Me.Einnahme.MaskInput = "n,nnn,nnn.nn"
        Me.Einnahme.MinValue = 0R
        Me.Einnahme.Name = "Einnahme"
        Me.Einnahme.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Einnahme.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Einnahme.Size = New System.Drawing.Size(93, 21)
        Me.Einnahme.TabIndex = 3
        Me.Einnahme.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.Einnahme.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance104.BackColor = System.Drawing.Color.Transparent
        Appearance104.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance104
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(176, 88)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(54, 14)
        Me.UltraLabel3.TabIndex = 16
        Me.UltraLabel3.Text = "Ausgabe:"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl2)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl3)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl4)
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Key = "cal"
        UltraExplorerBarGroup1.Settings.ContainerHeight = 161
        UltraExplorerBarGroup1.Text = "Kalender"
        UltraExplorerBarGroup2.Container = Me.UltraExplorerBarContainerControl2
        UltraExplorerBarGroup2.Key = "day"
        UltraExplorerBarGroup2.Settings.ContainerHeight = 125
        UltraExplorerBarGroup2.Text = "Tag"
        UltraExplorerBarGroup3.Container = Me.UltraExplorerBarContainerControl3
        UltraExplorerBarGroup3.Key = "month"
        UltraExplorerBarGroup3.Settings.ContainerHeight = 122
        UltraExplorerBarGroup3.Text = "Monat"
        UltraExplorerBarGroup4.Container = Me.UltraExplorerBarContainerControl4
        UltraExplorerBarGroup4.Expanded = False
        UltraExplorerBarGroup4.Key = "all"
        UltraExplorerBarGroup4.Settings.ContainerHeight = 220
        UltraExplorerBarGroup4.Text = "Kasse"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4})
        Me.UltraExplorerBar1.GroupSettings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(324, 231)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(279, 500)
        Me.UltraExplorerBar1.TabIndex = 51
        Me.UltraExplorerBar1.TabStop = False
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraGrid2)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Left)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Right)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Bottom)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Top)
        Me.UltraPanel2.Location = New System.Drawing.Point(25, 89)
        Me.UltraPanel2.Name = "UltraPanel2"
    End Sub

End Class
