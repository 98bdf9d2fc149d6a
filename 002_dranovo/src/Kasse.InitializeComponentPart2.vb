Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports TXTextControl.DocumentServer
Imports TXTextControl.Web
Imports VB = Microsoft.VisualBasic
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinExplorerBar
Partial Public Class Kasse
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim scrollBarLook10 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kasse))
        'UltraGridCBX
        appearance1.BorderColor = System.Drawing.Color.Transparent
        appearance1.FontData.Name = "Verdana"
        Me.UltraGridCBX.DisplayLayout.Override.CellAppearance = appearance1
        appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer))
        appearance3.ImageBackground = CType(resources.GetObject("Appearance90.ImageBackground"), System.Drawing.Image)
        appearance3.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(6, 3, 6, 3)
        appearance3.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.UltraGridCBX.DisplayLayout.Override.CellButtonAppearance = appearance3
        appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.UltraGridCBX.DisplayLayout.Override.FilterCellAppearance = appearance4
        appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer))
        appearance2.ImageBackground = CType(resources.GetObject("Appearance92.ImageBackground"), System.Drawing.Image)
        appearance2.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(6, 3, 6, 3)
        Me.UltraGridCBX.DisplayLayout.Override.FilterClearButtonAppearance = appearance2
        appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        appearance5.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraGridCBX.DisplayLayout.Override.FilterRowPromptAppearance = appearance5
        appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        appearance7.FontData.BoldAsString = "True"
        appearance7.FontData.Name = "Trebuchet MS"
        appearance7.FontData.SizeInPoints = 10.0!
        appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        appearance7.ImageBackground = CType(resources.GetObject("Appearance94.ImageBackground"), System.Drawing.Image)
        appearance7.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Tiled
        appearance7.TextHAlignAsString = "Left"
        appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGridCBX.DisplayLayout.Override.HeaderAppearance = appearance7
        Me.UltraGridCBX.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        appearance6.BackColor = System.Drawing.Color.AliceBlue
        Me.UltraGridCBX.DisplayLayout.Override.HotTrackRowAppearance = appearance6
        appearance8.BorderColor = System.Drawing.Color.Transparent
        Me.UltraGridCBX.DisplayLayout.Override.RowAppearance = appearance8
        appearance9.BackColor = System.Drawing.Color.White
        Me.UltraGridCBX.DisplayLayout.Override.RowSelectorAppearance = appearance9
        appearance10.BorderColor = System.Drawing.Color.Transparent
        appearance10.ForeColor = System.Drawing.Color.Black
        Me.UltraGridCBX.DisplayLayout.Override.SelectedCellAppearance = appearance10
        appearance11.BorderColor = System.Drawing.Color.Transparent
        appearance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(85, Byte), Integer))
        appearance11.ImageBackground = CType(resources.GetObject("Appearance99.ImageBackground"), System.Drawing.Image)
        appearance11.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(1, 1, 1, 4)
        appearance11.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.UltraGridCBX.DisplayLayout.Override.SelectedRowAppearance = appearance11
        appearance12.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(2, 4, 2, 4)
        appearance12.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        scrollBarLook10.Appearance = appearance12
        appearance13.ImageBackground = CType(resources.GetObject("Appearance101.ImageBackground"), System.Drawing.Image)
        appearance13.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(3, 2, 3, 2)
        scrollBarLook10.AppearanceHorizontal = appearance13
        appearance14.ImageBackground = CType(resources.GetObject("Appearance102.ImageBackground"), System.Drawing.Image)
        appearance14.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(2, 3, 2, 3)
        appearance14.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        scrollBarLook10.AppearanceVertical = appearance14
        appearance15.ImageBackground = CType(resources.GetObject("Appearance103.ImageBackground"), System.Drawing.Image)
        appearance15.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(0, 2, 0, 1)
        scrollBarLook10.TrackAppearanceHorizontal = appearance15
        appearance16.ImageBackground = CType(resources.GetObject("Appearance104.ImageBackground"), System.Drawing.Image)
        appearance16.ImageBackgroundStretchMargins = New Infragistics.Win.ImageBackgroundStretchMargins(2, 0, 1, 0)
        appearance16.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        scrollBarLook10.TrackAppearanceVertical = appearance16
        Me.UltraGridCBX.DisplayLayout.ScrollBarLook = scrollBarLook10
        Me.UltraGridCBX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGridCBX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.UltraGridCBX.Location = New System.Drawing.Point(10, 54)
        Me.UltraGridCBX.Name = "UltraGridCBX"
        Me.UltraGridCBX.Size = New System.Drawing.Size(271, 190)
        Me.UltraGridCBX.TabIndex = 3
        Me.UltraGridCBX.UseAppStyling = False
        Me.UltraGridCBX.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Panel12
        Me.Panel12.AutoSize = True
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.Controls.Add(Me.appManageCBX)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel12.Location = New System.Drawing.Point(10, 244)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(10, 8, 90, 8)
        Me.Panel12.Size = New System.Drawing.Size(271, 39)
        Me.Panel12.TabIndex = 4
        'appManageCBX
        appearance17.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        appearance17.ForeColor = System.Drawing.Color.Black
        appearance17.Image = CType(resources.GetObject("Appearance105.Image"), Object)
        appearance17.TextHAlignAsString = "Center"
        Me.appManageCBX.Appearance = appearance17
        Me.appManageCBX.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.appManageCBX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.appManageCBX.Dock = System.Windows.Forms.DockStyle.Top
        appearance18.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appManageCBX.HotTrackAppearance = appearance18
        Me.appManageCBX.ImageList = Me.ImageList1
        Me.appManageCBX.Location = New System.Drawing.Point(10, 8)
        Me.appManageCBX.Name = "appManageCBX"
        Me.appManageCBX.Padding = New System.Drawing.Size(2, 0)
        appearance19.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appManageCBX.PressedAppearance = appearance19
        Me.appManageCBX.Size = New System.Drawing.Size(171, 23)
        Me.appManageCBX.TabIndex = 15
        Me.appManageCBX.Text = "Kassenbücher verwalten"
        Me.appManageCBX.UseAppStyling = False
        Me.appManageCBX.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraLabel34
        appearance20.BackColor = System.Drawing.Color.Transparent
        appearance20.FontData.SizeInPoints = 12.5!
        appearance20.ForeColor = System.Drawing.Color.DarkGray
        appearance20.TextHAlignAsString = "Center"
        Me.UltraLabel34.Appearance = appearance20
        Me.UltraLabel34.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel34.Location = New System.Drawing.Point(10, 10)
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.Size = New System.Drawing.Size(271, 44)
        Me.UltraLabel34.TabIndex = 18
        Me.UltraLabel34.Text = "Kassenbücher"
        Me.UltraLabel34.UseAppStyling = False
        Me.UltraLabel34.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraTabPageControl10
        Me.UltraTabPageControl10.Controls.Add(Me.appSK)
        Me.UltraTabPageControl10.Controls.Add(Me.appCostCenter)
        Me.UltraTabPageControl10.Controls.Add(Me.appPrintTemplates)
        Me.UltraTabPageControl10.Controls.Add(Me.appDatevKeys)
        Me.UltraTabPageControl10.Controls.Add(Me.appBookingTemplates)
        Me.UltraTabPageControl10.Controls.Add(Me.UltraLabel32)
        Me.UltraTabPageControl10.Controls.Add(Me.UltraPictureBox4)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Padding = New System.Windows.Forms.Padding(10)
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(291, 293)
        'appSK
        appearance21.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        appearance21.ForeColor = System.Drawing.Color.Black
        appearance21.TextHAlignAsString = "Left"
        Me.appSK.Appearance = appearance21
        Me.appSK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.appSK.Dock = System.Windows.Forms.DockStyle.Top
        appearance22.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appSK.HotTrackAppearance = appearance22
        Me.appSK.ImageList = Me.ImageList1
        Me.appSK.Location = New System.Drawing.Point(10, 173)
        Me.appSK.Name = "appSK"
        Me.appSK.Padding = New System.Drawing.Size(2, 0)
        appearance23.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appSK.PressedAppearance = appearance23
        Me.appSK.Size = New System.Drawing.Size(223, 32)
        Me.appSK.TabIndex = 16
        Me.appSK.Tag = "SK"
        Me.appSK.Text = "Sachkonten"
        Me.appSK.UseAppStyling = False
        Me.appSK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'appCostCenter
        appearance24.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        appearance24.ForeColor = System.Drawing.Color.Black
        appearance24.TextHAlignAsString = "Left"
        Me.appCostCenter.Appearance = appearance24
        Me.appCostCenter.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.appCostCenter.Dock = System.Windows.Forms.DockStyle.Top
        appearance25.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appCostCenter.HotTrackAppearance = appearance25
        Me.appCostCenter.ImageList = Me.ImageList1
        Me.appCostCenter.Location = New System.Drawing.Point(10, 141)
        Me.appCostCenter.Name = "appCostCenter"
        Me.appCostCenter.Padding = New System.Drawing.Size(2, 0)
        appearance26.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appCostCenter.PressedAppearance = appearance26
        Me.appCostCenter.Size = New System.Drawing.Size(223, 32)
        Me.appCostCenter.TabIndex = 15
        Me.appCostCenter.Tag = "CC"
        Me.appCostCenter.Text = "Kostenstellen"
        Me.appCostCenter.UseAppStyling = False
        Me.appCostCenter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'appPrintTemplates
        appearance27.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        appearance27.ForeColor = System.Drawing.Color.Black
        appearance27.TextHAlignAsString = "Left"
        Me.appPrintTemplates.Appearance = appearance27
        Me.appPrintTemplates.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.appPrintTemplates.Dock = System.Windows.Forms.DockStyle.Top
        appearance28.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appPrintTemplates.HotTrackAppearance = appearance28
        Me.appPrintTemplates.ImageList = Me.ImageList1
        Me.appPrintTemplates.Location = New System.Drawing.Point(10, 109)
        Me.appPrintTemplates.Name = "appPrintTemplates"
        Me.appPrintTemplates.Padding = New System.Drawing.Size(2, 0)
        appearance29.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appPrintTemplates.PressedAppearance = appearance29
        Me.appPrintTemplates.Size = New System.Drawing.Size(223, 32)
        Me.appPrintTemplates.TabIndex = 14
        Me.appPrintTemplates.Tag = "TMPL"
        Me.appPrintTemplates.Text = "Druckvorlagen"
        Me.appPrintTemplates.UseAppStyling = False
        Me.appPrintTemplates.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'appDatevKeys
        appearance30.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        appearance30.ForeColor = System.Drawing.Color.Black
        appearance30.TextHAlignAsString = "Left"
        Me.appDatevKeys.Appearance = appearance30
        Me.appDatevKeys.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.appDatevKeys.Dock = System.Windows.Forms.DockStyle.Top
        appearance31.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appDatevKeys.HotTrackAppearance = appearance31
        Me.appDatevKeys.ImageList = Me.ImageList1
        Me.appDatevKeys.Location = New System.Drawing.Point(10, 77)
        Me.appDatevKeys.Name = "appDatevKeys"
        Me.appDatevKeys.Padding = New System.Drawing.Size(2, 0)
        appearance32.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appDatevKeys.PressedAppearance = appearance32
        Me.appDatevKeys.Size = New System.Drawing.Size(223, 32)
        Me.appDatevKeys.TabIndex = 13
        Me.appDatevKeys.Tag = "USS"
        Me.appDatevKeys.Text = "DATEV Umsatzsteuerschlüssel"
        Me.appDatevKeys.UseAppStyling = False
        Me.appDatevKeys.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'appBookingTemplates
        appearance33.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        appearance33.ForeColor = System.Drawing.Color.Black
        appearance33.TextHAlignAsString = "Left"
        Me.appBookingTemplates.Appearance = appearance33
        Me.appBookingTemplates.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.appBookingTemplates.Dock = System.Windows.Forms.DockStyle.Top
        appearance34.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appBookingTemplates.HotTrackAppearance = appearance34
        Me.appBookingTemplates.ImageList = Me.ImageList1
        Me.appBookingTemplates.Location = New System.Drawing.Point(10, 45)
        Me.appBookingTemplates.Name = "appBookingTemplates"
        Me.appBookingTemplates.Padding = New System.Drawing.Size(2, 0)
        appearance35.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appBookingTemplates.PressedAppearance = appearance35
        Me.appBookingTemplates.Size = New System.Drawing.Size(223, 32)
        Me.appBookingTemplates.TabIndex = 21
        Me.appBookingTemplates.Tag = "TMPLB"
        Me.appBookingTemplates.Text = "Buchungsvorlagen"
        Me.appBookingTemplates.UseAppStyling = False
        Me.appBookingTemplates.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraLabel32
        appearance36.BackColor = System.Drawing.Color.Transparent
        appearance36.FontData.SizeInPoints = 12.5!
        appearance36.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel32.Appearance = appearance36
        Me.UltraLabel32.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel32.Location = New System.Drawing.Point(10, 10)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(223, 35)
        Me.UltraLabel32.TabIndex = 17
        Me.UltraLabel32.Text = "Stammdaten"
        Me.UltraLabel32.UseAppStyling = False
        Me.UltraLabel32.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraPictureBox4
        appearance37.AlphaLevel = CType(200, Short)
        appearance37.BackColor = System.Drawing.Color.Transparent
        appearance37.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraPictureBox4.Appearance = appearance37
        Me.UltraPictureBox4.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox4.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox4.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPictureBox4.Image = CType(resources.GetObject("UltraPictureBox4.Image"), Object)
        Me.UltraPictureBox4.Location = New System.Drawing.Point(233, 10)
        Me.UltraPictureBox4.Name = "UltraPictureBox4"
        Me.UltraPictureBox4.Size = New System.Drawing.Size(48, 273)
        Me.UltraPictureBox4.TabIndex = 20
        Me.UltraPictureBox4.UseAppStyling = False
        Me.UltraPictureBox4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraTabPageControl11
        Me.UltraTabPageControl11.Controls.Add(Me.appResetTestData)
        Me.UltraTabPageControl11.Controls.Add(Me.appCFG)
        Me.UltraTabPageControl11.Controls.Add(Me.appDB)
        Me.UltraTabPageControl11.Controls.Add(Me.appAnfangsBestand)
        Me.UltraTabPageControl11.Controls.Add(Me.UltraLabel33)
        Me.UltraTabPageControl11.Controls.Add(Me.UltraPictureBox3)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Padding = New System.Windows.Forms.Padding(10, 10, 10, 30)
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(291, 293)
        'appResetTestData
        appearance38.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        appearance38.ForeColor = System.Drawing.Color.Black
        appearance38.Image = My.Resources.Resources.OP10_Delete_24
        appearance38.TextHAlignAsString = "Left"
        Me.appResetTestData.Appearance = appearance38
        Me.appResetTestData.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.appResetTestData.Dock = System.Windows.Forms.DockStyle.Bottom
        appearance39.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appResetTestData.HotTrackAppearance = appearance39
        Me.appResetTestData.ImageList = Me.ImageList1
        Me.appResetTestData.Location = New System.Drawing.Point(10, 231)
        Me.appResetTestData.Name = "appResetTestData"
        Me.appResetTestData.Padding = New System.Drawing.Size(2, 0)
        appearance40.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appResetTestData.PressedAppearance = appearance40
        Me.appResetTestData.Size = New System.Drawing.Size(223, 32)
        Me.appResetTestData.TabIndex = 20
        Me.appResetTestData.Tag = ""
        Me.appResetTestData.Text = "Testbelege löschen"
        Me.appResetTestData.UseAppStyling = False
        Me.appResetTestData.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'appCFG
        appearance41.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        appearance41.ForeColor = System.Drawing.Color.Black
        appearance41.TextHAlignAsString = "Left"
        Me.appCFG.Appearance = appearance41
        Me.appCFG.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.appCFG.Dock = System.Windows.Forms.DockStyle.Top
        appearance42.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appCFG.HotTrackAppearance = appearance42
        Me.appCFG.ImageList = Me.ImageList1
        Me.appCFG.Location = New System.Drawing.Point(10, 109)
        Me.appCFG.Name = "appCFG"
        Me.appCFG.Padding = New System.Drawing.Size(2, 0)
        appearance43.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appCFG.PressedAppearance = appearance43
        Me.appCFG.Size = New System.Drawing.Size(223, 32)
        Me.appCFG.TabIndex = 15
        Me.appCFG.Tag = ""
        Me.appCFG.Text = "Programmeinstellungen"
        Me.appCFG.UseAppStyling = False
        Me.appCFG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'appDB
        appearance44.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        appearance44.ForeColor = System.Drawing.Color.Black
        appearance44.TextHAlignAsString = "Left"
        Me.appDB.Appearance = appearance44
        Me.appDB.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.appDB.Dock = System.Windows.Forms.DockStyle.Top
        Me.appDB.Enabled = False
        appearance45.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appDB.HotTrackAppearance = appearance45
        Me.appDB.ImageList = Me.ImageList1
        Me.appDB.Location = New System.Drawing.Point(10, 77)
        Me.appDB.Name = "appDB"
        Me.appDB.Padding = New System.Drawing.Size(2, 0)
        appearance46.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appDB.PressedAppearance = appearance46
        Me.appDB.Size = New System.Drawing.Size(223, 32)
        Me.appDB.TabIndex = 14
        Me.appDB.Tag = ""
        Me.appDB.Text = "Datenbankverbindung"
        Me.appDB.UseAppStyling = False
        Me.appDB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'appAnfangsBestand
        appearance47.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        appearance47.ForeColor = System.Drawing.Color.Black
        appearance47.TextHAlignAsString = "Left"
        Me.appAnfangsBestand.Appearance = appearance47
        Me.appAnfangsBestand.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.appAnfangsBestand.Dock = System.Windows.Forms.DockStyle.Top
        appearance48.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appAnfangsBestand.HotTrackAppearance = appearance48
        Me.appAnfangsBestand.ImageList = Me.ImageList1
        Me.appAnfangsBestand.Location = New System.Drawing.Point(10, 45)
        Me.appAnfangsBestand.Name = "appAnfangsBestand"
        Me.appAnfangsBestand.Padding = New System.Drawing.Size(2, 0)
        appearance49.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appAnfangsBestand.PressedAppearance = appearance49
        Me.appAnfangsBestand.Size = New System.Drawing.Size(223, 32)
        Me.appAnfangsBestand.TabIndex = 13
        Me.appAnfangsBestand.Tag = ""
        Me.appAnfangsBestand.Text = "Anfangsbestand"
        Me.appAnfangsBestand.UseAppStyling = False
        Me.appAnfangsBestand.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraLabel33
        appearance50.BackColor = System.Drawing.Color.Transparent
        appearance50.FontData.SizeInPoints = 12.5!
        appearance50.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel33.Appearance = appearance50
        Me.UltraLabel33.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel33.Location = New System.Drawing.Point(10, 10)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Size = New System.Drawing.Size(223, 35)
        Me.UltraLabel33.TabIndex = 18
        Me.UltraLabel33.Text = "System"
        Me.UltraLabel33.UseAppStyling = False
        Me.UltraLabel33.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraPictureBox3
        appearance51.AlphaLevel = CType(200, Short)
        appearance51.BackColor = System.Drawing.Color.Transparent
        appearance51.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraPictureBox3.Appearance = appearance51
        Me.UltraPictureBox3.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox3.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox3.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPictureBox3.Image = CType(resources.GetObject("UltraPictureBox3.Image"), Object)
        Me.UltraPictureBox3.Location = New System.Drawing.Point(233, 10)
        Me.UltraPictureBox3.Name = "UltraPictureBox3"
        Me.UltraPictureBox3.Size = New System.Drawing.Size(48, 253)
        Me.UltraPictureBox3.TabIndex = 19
        Me.UltraPictureBox3.UseAppStyling = False
        Me.UltraPictureBox3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraTabPageControl12
        Me.UltraTabPageControl12.Controls.Add(Me.Panel14)
        Me.UltraTabPageControl12.Controls.Add(Me.appStatistic)
        Me.UltraTabPageControl12.Controls.Add(Me.Panel13)
        Me.UltraTabPageControl12.Controls.Add(Me.appAnalyse)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Padding = New System.Windows.Forms.Padding(5, 20, 5, 5)
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(291, 293)
        'Panel14
        Me.Panel14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel14.BackColor = System.Drawing.Color.Transparent
        Me.Panel14.Controls.Add(Me.UltraLabel30)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(5, 184)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(40, 5, 5, 5)
        Me.Panel14.Size = New System.Drawing.Size(281, 63)
        Me.Panel14.TabIndex = 16
        'UltraLabel30
        appearance53.BackColor = System.Drawing.Color.Transparent
        appearance53.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Me.UltraLabel30.Appearance = appearance53
        Me.UltraLabel30.AutoSize = True
        Me.UltraLabel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel30.Location = New System.Drawing.Point(40, 5)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(236, 53)
        Me.UltraLabel30.TabIndex = 14
        Me.UltraLabel30.Text = "Werte im Jahresverlauf oder für mehrere Jahre vergleichen und als Grafik darstell" & _
    "en."
        Me.UltraLabel30.UseAppStyling = False
        Me.UltraLabel30.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'appStatistic
        appearance54.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        appearance54.FontData.BoldAsString = "True"
        appearance54.ForeColor = System.Drawing.Color.Black
        appearance54.Image = CType(resources.GetObject("Appearance141.Image"), Object)
        appearance54.TextHAlignAsString = "Left"
        Me.appStatistic.Appearance = appearance54
        Me.appStatistic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.appStatistic.Dock = System.Windows.Forms.DockStyle.Top
        appearance55.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appStatistic.HotTrackAppearance = appearance55
        Me.appStatistic.ImageSize = New System.Drawing.Size(30, 30)
        Me.appStatistic.Location = New System.Drawing.Point(5, 141)
        Me.appStatistic.Name = "appStatistic"
        Me.appStatistic.Padding = New System.Drawing.Size(2, 0)
        appearance56.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appStatistic.PressedAppearance = appearance56
        Me.appStatistic.Size = New System.Drawing.Size(281, 43)
        Me.appStatistic.TabIndex = 12
        Me.appStatistic.Tag = ""
        Me.appStatistic.Text = "  Statistik"
        Me.appStatistic.UseAppStyling = False
        Me.appStatistic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'Panel13
        Me.Panel13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.Controls.Add(Me.UltraLabel29)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(5, 63)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(40, 5, 5, 5)
        Me.Panel13.Size = New System.Drawing.Size(281, 78)
        Me.Panel13.TabIndex = 15
        'UltraLabel29
        appearance57.BackColor = System.Drawing.Color.Transparent
        appearance57.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Me.UltraLabel29.Appearance = appearance57
        Me.UltraLabel29.AutoSize = True
        Me.UltraLabel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel29.Location = New System.Drawing.Point(40, 5)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(236, 68)
        Me.UltraLabel29.TabIndex = 13
        Me.UltraLabel29.Text = "Buchungsliste für einen beliebigen Zeitraum erstellen und nach Kostenstelle oder " & _
    "Sachkonto filtern oder gruppieren."
        Me.UltraLabel29.UseAppStyling = False
        Me.UltraLabel29.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'appAnalyse
        appearance58.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        appearance58.FontData.BoldAsString = "True"
        appearance58.ForeColor = System.Drawing.Color.Black
        appearance58.Image = CType(resources.GetObject("Appearance145.Image"), Object)
        appearance58.TextHAlignAsString = "Left"
        Me.appAnalyse.Appearance = appearance58
        Me.appAnalyse.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.appAnalyse.Dock = System.Windows.Forms.DockStyle.Top
        appearance59.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appAnalyse.HotTrackAppearance = appearance59
        Me.appAnalyse.ImageSize = New System.Drawing.Size(30, 30)
        Me.appAnalyse.Location = New System.Drawing.Point(5, 20)
        Me.appAnalyse.Name = "appAnalyse"
        Me.appAnalyse.Padding = New System.Drawing.Size(2, 0)
        appearance60.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.appAnalyse.PressedAppearance = appearance60
        Me.appAnalyse.Size = New System.Drawing.Size(281, 43)
        Me.appAnalyse.TabIndex = 11
        Me.appAnalyse.Tag = ""
        Me.appAnalyse.Text = "  Buchungsliste analysieren"
        Me.appAnalyse.UseAppStyling = False
        Me.appAnalyse.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'UltraExplorerBarContainerControl1
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraMonthViewMulti1)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(28, 47)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(213, 161)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        'UltraMonthViewMulti1
        Me.UltraMonthViewMulti1.AllowMonthPopup = False
        appearance61.BackColor = System.Drawing.Color.White
        Me.UltraMonthViewMulti1.Appearance = appearance61
        Me.UltraMonthViewMulti1.BackColor = System.Drawing.Color.White
        Me.UltraMonthViewMulti1.BorderStyleMonthHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraMonthViewMulti1.CalendarInfo = Me.UltraCalendarInfo1
        Me.UltraMonthViewMulti1.CalendarLook = Me.UltraCalendarLook1
        Me.UltraMonthViewMulti1.DayDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyle.Extended
        Me.UltraMonthViewMulti1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraMonthViewMulti1.Location = New System.Drawing.Point(0, 0)
        Me.UltraMonthViewMulti1.MinimumDaySize = New System.Drawing.Size(24, 18)
        Me.UltraMonthViewMulti1.MonthHeaderPadding = New System.Drawing.Size(-1, 3)
        Me.UltraMonthViewMulti1.MonthPadding = New System.Drawing.Size(3, 3)
        Me.UltraMonthViewMulti1.Name = "UltraMonthViewMulti1"
        Me.UltraMonthViewMulti1.Size = New System.Drawing.Size(197, 149)
        Me.UltraMonthViewMulti1.TabIndex = 2
        Me.UltraMonthViewMulti1.TabStop = False
        Me.UltraMonthViewMulti1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraMonthViewMulti1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraMonthViewMulti1.WeekNumbersVisible = True
        'UltraCalendarInfo1
        Me.UltraCalendarInfo1.SelectTypeDay = Infragistics.Win.UltraWinSchedule.SelectType.None
        'UltraCalendarLook1
        appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.UltraCalendarLook1.ActiveDayAppearance = appearance62
        appearance63.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraCalendarLook1.MonthHeaderAppearance = appearance63
        Me.UltraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2010
        'UltraExplorerBarContainerControl2
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.UltraLabel27)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.UltraLabel6)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.UltraLabel21)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.UltraLabel22)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.UltraLabel5)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.TGes)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.TAnfang)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.TEnd)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.TEin)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.TAus)
        Me.UltraExplorerBarContainerControl2.Location = New System.Drawing.Point(28, 265)
        Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
        Me.UltraExplorerBarContainerControl2.Size = New System.Drawing.Size(213, 125)
        Me.UltraExplorerBarContainerControl2.TabIndex = 1
        'UltraLabel27
        appearance64.FontData.BoldAsString = "True"
        appearance64.TextHAlignAsString = "Right"
        Me.UltraLabel27.Appearance = appearance64
        Me.UltraLabel27.Location = New System.Drawing.Point(25, 76)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(72, 16)
        Me.UltraLabel27.TabIndex = 36
        Me.UltraLabel27.Text = "Saldo:"
        'UltraLabel6
        appearance65.FontData.BoldAsString = "True"
        appearance65.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = appearance65
        Me.UltraLabel6.Location = New System.Drawing.Point(5, 100)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel6.TabIndex = 4
        Me.UltraLabel6.Text = "Endbestand:"
        'UltraLabel21
        appearance66.TextHAlignAsString = "Right"
        Me.UltraLabel21.Appearance = appearance66
        Me.UltraLabel21.Location = New System.Drawing.Point(25, 52)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(72, 16)
        Me.UltraLabel21.TabIndex = 29
        Me.UltraLabel21.Text = "Ausgaben:"
        'UltraLabel22
        appearance67.TextHAlignAsString = "Right"
        Me.UltraLabel22.Appearance = appearance67
        Me.UltraLabel22.Location = New System.Drawing.Point(25, 28)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(72, 16)
        Me.UltraLabel22.TabIndex = 28
        Me.UltraLabel22.Text = "Einnahmen:"
        'UltraLabel5
        appearance68.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = appearance68
        Me.UltraLabel5.Location = New System.Drawing.Point(1, 6)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(96, 16)
        Me.UltraLabel5.TabIndex = 3
        Me.UltraLabel5.Text = "Anfangsbestand:"
        'TGes
        appearance69.BackColor = System.Drawing.Color.Transparent
        appearance69.FontData.BoldAsString = "True"
        appearance69.TextHAlignAsString = "Right"
        appearance69.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.TGes.Appearance = appearance69
        Me.TGes.BackColorInternal = System.Drawing.Color.Transparent
        Me.TGes.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.TGes.Location = New System.Drawing.Point(103, 76)
        Me.TGes.Name = "TGes"
        Me.TGes.Size = New System.Drawing.Size(96, 18)
        Me.TGes.TabIndex = 38
        Me.TGes.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'TAnfang
        appearance70.BackColor = System.Drawing.Color.Transparent
        appearance70.TextHAlignAsString = "Right"
        appearance70.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.TAnfang.Appearance = appearance70
        Me.TAnfang.BackColorInternal = System.Drawing.Color.Transparent
        Me.TAnfang.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.TAnfang.Location = New System.Drawing.Point(103, 3)
        Me.TAnfang.Name = "TAnfang"
        Me.TAnfang.Size = New System.Drawing.Size(96, 18)
        Me.TAnfang.TabIndex = 9
        Me.TAnfang.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'TEnd
        appearance71.BackColor = System.Drawing.Color.Transparent
        appearance71.FontData.BoldAsString = "True"
        appearance71.TextHAlignAsString = "Right"
        appearance71.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.TEnd.Appearance = appearance71
        Me.TEnd.BackColorInternal = System.Drawing.Color.Transparent
    End Sub

End Class
