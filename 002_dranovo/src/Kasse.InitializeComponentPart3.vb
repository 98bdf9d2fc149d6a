Partial Class Kasse
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab21 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        '
        'TEnd
        '
        Me.TEnd.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.TEnd.Location = New System.Drawing.Point(103, 100)
        Me.TEnd.Name = "TEnd"
        Me.TEnd.Size = New System.Drawing.Size(96, 18)
        Me.TEnd.TabIndex = 8
        Me.TEnd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TEin
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.TEin.Appearance = Appearance17
        Me.TEin.BackColorInternal = System.Drawing.Color.Transparent
        Me.TEin.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.TEin.Location = New System.Drawing.Point(103, 28)
        Me.TEin.Name = "TEin"
        Me.TEin.Size = New System.Drawing.Size(96, 18)
        Me.TEin.TabIndex = 34
        Me.TEin.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TAus
        '
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.TAus.Appearance = Appearance35
        Me.TAus.BackColorInternal = System.Drawing.Color.Transparent
        Me.TAus.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.TAus.Location = New System.Drawing.Point(103, 52)
        Me.TAus.Name = "TAus"
        Me.TAus.Size = New System.Drawing.Size(96, 18)
        Me.TAus.TabIndex = 33
        Me.TAus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBarContainerControl3
        '
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.UltraLabel15)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.UltraLabel16)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.UltraLabel17)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.MGes)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.MEnd)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.UltraLabel18)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.UltraLabel19)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.MAus)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.MEin)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.MAnfang)
        Me.UltraExplorerBarContainerControl3.Location = New System.Drawing.Point(28, 447)
        Me.UltraExplorerBarContainerControl3.Name = "UltraExplorerBarContainerControl3"
        Me.UltraExplorerBarContainerControl3.Size = New System.Drawing.Size(213, 122)
        Me.UltraExplorerBarContainerControl3.TabIndex = 2
        '
        'UltraLabel15
        '
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.TextHAlignAsString = "Right"
        Me.UltraLabel15.Appearance = Appearance36
        Me.UltraLabel15.Location = New System.Drawing.Point(25, 76)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(72, 16)
        Me.UltraLabel15.TabIndex = 41
        Me.UltraLabel15.Text = "Saldo:"
        '
        'UltraLabel16
        '
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.TextHAlignAsString = "Right"
        Me.UltraLabel16.Appearance = Appearance37
        Me.UltraLabel16.Location = New System.Drawing.Point(5, 100)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel16.TabIndex = 38
        Me.UltraLabel16.Text = "Endbestand:"
        '
        'UltraLabel17
        '
        Appearance40.TextHAlignAsString = "Right"
        Me.UltraLabel17.Appearance = Appearance40
        Me.UltraLabel17.Location = New System.Drawing.Point(25, 52)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(72, 16)
        Me.UltraLabel17.TabIndex = 40
        Me.UltraLabel17.Text = "Ausgaben:"
        '
        'MGes
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.TextHAlignAsString = "Right"
        Appearance41.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.MGes.Appearance = Appearance41
        Me.MGes.BackColorInternal = System.Drawing.Color.Transparent
        Me.MGes.Location = New System.Drawing.Point(103, 76)
        Me.MGes.Name = "MGes"
        Me.MGes.Size = New System.Drawing.Size(96, 18)
        Me.MGes.TabIndex = 35
        Me.MGes.UseAppStyling = False
        Me.MGes.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MEnd
        '
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.MEnd.Appearance = Appearance42
        Me.MEnd.BackColorInternal = System.Drawing.Color.Transparent
        Me.MEnd.Location = New System.Drawing.Point(103, 100)
        Me.MEnd.Name = "MEnd"
        Me.MEnd.Size = New System.Drawing.Size(96, 18)
        Me.MEnd.TabIndex = 1
        Me.MEnd.UseAppStyling = False
        Me.MEnd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel18
        '
        Appearance45.TextHAlignAsString = "Right"
        Me.UltraLabel18.Appearance = Appearance45
        Me.UltraLabel18.Location = New System.Drawing.Point(25, 28)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(72, 16)
        Me.UltraLabel18.TabIndex = 39
        Me.UltraLabel18.Text = "Einnahmen:"
        '
        'UltraLabel19
        '
        Appearance46.TextHAlignAsString = "Right"
        Me.UltraLabel19.Appearance = Appearance46
        Me.UltraLabel19.Location = New System.Drawing.Point(1, 6)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(96, 16)
        Me.UltraLabel19.TabIndex = 37
        Me.UltraLabel19.Text = "Anfangsbestand:"
        '
        'MAus
        '
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.MAus.Appearance = Appearance47
        Me.MAus.BackColorInternal = System.Drawing.Color.Transparent
        Me.MAus.Location = New System.Drawing.Point(103, 50)
        Me.MAus.Name = "MAus"
        Me.MAus.Size = New System.Drawing.Size(96, 18)
        Me.MAus.TabIndex = 27
        Me.MAus.UseAppStyling = False
        Me.MAus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MEin
        '
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.MEin.Appearance = Appearance38
        Me.MEin.BackColorInternal = System.Drawing.Color.Transparent
        Me.MEin.Location = New System.Drawing.Point(103, 28)
        Me.MEin.Name = "MEin"
        Me.MEin.Size = New System.Drawing.Size(96, 18)
        Me.MEin.TabIndex = 30
        Me.MEin.UseAppStyling = False
        Me.MEin.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MAnfang
        '
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.MAnfang.Appearance = Appearance39
        Me.MAnfang.BackColorInternal = System.Drawing.Color.Transparent
        Me.MAnfang.Location = New System.Drawing.Point(103, 6)
        Me.MAnfang.Name = "MAnfang"
        Me.MAnfang.Size = New System.Drawing.Size(96, 18)
        Me.MAnfang.TabIndex = 5
        Me.MAnfang.UseAppStyling = False
        Me.MAnfang.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBarContainerControl4
        '
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.UltraLabel20)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.KEnd)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.KGes)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.UltraLabel23)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.KAus)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.KEin)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.KAnfang)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.UltraLabel24)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.UltraLabel25)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.UltraLabel26)
        Me.UltraExplorerBarContainerControl4.Location = New System.Drawing.Point(25, 158)
        Me.UltraExplorerBarContainerControl4.Name = "UltraExplorerBarContainerControl4"
        Me.UltraExplorerBarContainerControl4.Size = New System.Drawing.Size(236, 0)
        Me.UltraExplorerBarContainerControl4.TabIndex = 3
        Me.UltraExplorerBarContainerControl4.Visible = False
        '
        'UltraLabel20
        '
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.TextHAlignAsString = "Right"
        Me.UltraLabel20.Appearance = Appearance43
        Me.UltraLabel20.Location = New System.Drawing.Point(25, 79)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(72, 16)
        Me.UltraLabel20.TabIndex = 41
        Me.UltraLabel20.Text = "Saldo:"
        '
        'KEnd
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.KEnd.Appearance = Appearance44
        Me.KEnd.BackColorInternal = System.Drawing.Color.Transparent
        Me.KEnd.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.KEnd.Location = New System.Drawing.Point(103, 103)
        Me.KEnd.Name = "KEnd"
        Me.KEnd.Size = New System.Drawing.Size(96, 18)
        Me.KEnd.TabIndex = 6
        Me.KEnd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'KGes
        '
        Appearance48.BackColor = System.Drawing.Color.Transparent
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.TextHAlignAsString = "Right"
        Appearance48.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.KGes.Appearance = Appearance48
        Me.KGes.BackColorInternal = System.Drawing.Color.Transparent
        Me.KGes.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.KGes.Location = New System.Drawing.Point(103, 79)
        Me.KGes.Name = "KGes"
        Me.KGes.Size = New System.Drawing.Size(96, 18)
        Me.KGes.TabIndex = 37
        Me.KGes.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel23
        '
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.TextHAlignAsString = "Right"
        Me.UltraLabel23.Appearance = Appearance49
        Me.UltraLabel23.Location = New System.Drawing.Point(5, 103)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel23.TabIndex = 38
        Me.UltraLabel23.Text = "Endbestand:"
        '
        'KAus
        '
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.KAus.Appearance = Appearance50
        Me.KAus.BackColorInternal = System.Drawing.Color.Transparent
        Me.KAus.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.KAus.Location = New System.Drawing.Point(103, 55)
        Me.KAus.Name = "KAus"
        Me.KAus.Size = New System.Drawing.Size(96, 18)
        Me.KAus.TabIndex = 31
        Me.KAus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'KEin
        '
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.KEin.Appearance = Appearance51
        Me.KEin.BackColorInternal = System.Drawing.Color.Transparent
        Me.KEin.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.KEin.Location = New System.Drawing.Point(103, 31)
        Me.KEin.Name = "KEin"
        Me.KEin.Size = New System.Drawing.Size(96, 18)
        Me.KEin.TabIndex = 32
        Me.KEin.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'KAnfang
        '
        Appearance52.BackColor = System.Drawing.Color.Transparent
        Appearance52.TextHAlignAsString = "Right"
        Appearance52.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.KAnfang.Appearance = Appearance52
        Me.KAnfang.BackColorInternal = System.Drawing.Color.Transparent
        Me.KAnfang.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.KAnfang.Location = New System.Drawing.Point(103, 6)
        Me.KAnfang.Name = "KAnfang"
        Me.KAnfang.Size = New System.Drawing.Size(96, 18)
        Me.KAnfang.TabIndex = 7
        Me.KAnfang.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel24
        '
        Appearance53.TextHAlignAsString = "Right"
        Me.UltraLabel24.Appearance = Appearance53
        Me.UltraLabel24.Location = New System.Drawing.Point(25, 55)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(72, 16)
        Me.UltraLabel24.TabIndex = 40
        Me.UltraLabel24.Text = "Ausgaben:"
        '
        'UltraLabel25
        '
        Appearance54.TextHAlignAsString = "Right"
        Me.UltraLabel25.Appearance = Appearance54
        Me.UltraLabel25.Location = New System.Drawing.Point(25, 31)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(72, 16)
        Me.UltraLabel25.TabIndex = 39
        Me.UltraLabel25.Text = "Einnahmen:"
        '
        'UltraLabel26
        '
        Appearance55.TextHAlignAsString = "Right"
        Me.UltraLabel26.Appearance = Appearance55
        Me.UltraLabel26.Location = New System.Drawing.Point(1, 6)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(96, 16)
        Me.UltraLabel26.TabIndex = 37
        Me.UltraLabel26.Text = "Anfangsbestand:"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(540, 154)
        '
        'UltraGrid1
        '
        Appearance56.BackColor = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance56
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(540, 154)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.TabStop = False
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.ComboMatchTMPLB)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGridRowEditTemplate1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(540, 154)
        '
        'ComboMatchTMPLB
        '
        Me.ComboMatchTMPLB.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.DiagonalResize
        Me.ComboMatchTMPLB.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ComboMatchTMPLB.DropDownWidth = 450
        Me.ComboMatchTMPLB.Location = New System.Drawing.Point(463, 55)
        Me.ComboMatchTMPLB.Name = "ComboMatchTMPLB"
        Me.ComboMatchTMPLB.Size = New System.Drawing.Size(100, 22)
        Me.ComboMatchTMPLB.TabIndex = 1
        '
        'UltraGridRowEditTemplate1
        '
        Appearance57.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraGridRowEditTemplate1.Appearance = Appearance57
        Me.UltraGridRowEditTemplate1.Controls.Add(Me.UltraPanel4)
        Me.UltraGridRowEditTemplate1.DialogSettings.Caption = ""
        Me.UltraGridRowEditTemplate1.DialogSettings.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.UltraGridRowEditTemplate1.Location = New System.Drawing.Point(12, 3)
        Me.UltraGridRowEditTemplate1.Name = "UltraGridRowEditTemplate1"
        Me.UltraGridRowEditTemplate1.Size = New System.Drawing.Size(446, 310)
        Me.UltraGridRowEditTemplate1.TabIndex = 0
        Me.UltraGridRowEditTemplate1.Visible = False
        '
        'UltraPanel4
        '
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel4.Appearance = Appearance58
        Me.UltraPanel4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanel4.ClientArea
        '
        Me.UltraPanel4.ClientArea.Controls.Add(Me.EditBuchungstext)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel14)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.PanelEditMWST)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.Panel11)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.Panel10)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.Panel9)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.PanelEditCostCenter)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.Panel8)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraGroupBox2)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.LabelEditDatum)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.LabelBelegNr)
        Me.UltraPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel4.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel4.Name = "UltraPanel4"
        Me.UltraPanel4.Size = New System.Drawing.Size(446, 310)
        Me.UltraPanel4.TabIndex = 0
        '
        'EditBuchungstext
        '
        Me.EditBuchungstext.AutoSize = False
        Me.EditBuchungstext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditBuchungstext.Location = New System.Drawing.Point(90, 214)
        Me.EditBuchungstext.MaximumSize = New System.Drawing.Size(340, 0)
        Me.EditBuchungstext.Multiline = True
        Me.EditBuchungstext.Name = "EditBuchungstext"
        Me.EditBuchungstext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.EditBuchungstext.Size = New System.Drawing.Size(340, 52)
        Me.EditBuchungstext.TabIndex = 6
        Me.EditBuchungstext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel14
        '
        Appearance59.BackColor = System.Drawing.Color.Transparent
        Appearance59.TextHAlignAsString = "Right"
        Appearance59.TextVAlignAsString = "Top"
        Me.UltraLabel14.Appearance = Appearance59
        Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel14.Location = New System.Drawing.Point(0, 214)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Padding = New System.Drawing.Size(5, 3)
        Me.UltraLabel14.Size = New System.Drawing.Size(90, 52)
        Me.UltraLabel14.TabIndex = 25
        Me.UltraLabel14.Text = "Text:"
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelEditMWST
        '
        Me.PanelEditMWST.BackColor = System.Drawing.Color.Transparent
        Me.PanelEditMWST.Controls.Add(Me.EditMWST)
        Me.PanelEditMWST.Controls.Add(Me.EditSteuer)
        Me.PanelEditMWST.Controls.Add(Me.LabelMWST1)
        Me.PanelEditMWST.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEditMWST.Location = New System.Drawing.Point(0, 181)
        Me.PanelEditMWST.Name = "PanelEditMWST"
        Me.PanelEditMWST.Size = New System.Drawing.Size(444, 33)
        Me.PanelEditMWST.TabIndex = 5
        '
        'EditMWST
        '
        Me.EditMWST.Dock = System.Windows.Forms.DockStyle.Left
        Me.EditMWST.Location = New System.Drawing.Point(90, 0)
        Me.EditMWST.MaskInput = "nn.nn"
        Me.EditMWST.MinValue = 0.0R
        Me.EditMWST.Name = "EditMWST"
        Me.EditMWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.EditMWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.EditMWST.Size = New System.Drawing.Size(120, 21)
        Me.EditMWST.TabIndex = 5
        Me.EditMWST.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.EditMWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'EditSteuer
        '
        Me.EditSteuer.Location = New System.Drawing.Point(225, 0)
        Me.EditSteuer.MaskInput = "n,nnn,nnn.nn"
        Me.EditSteuer.MinValue = 0.0R
        Me.EditSteuer.Name = "EditSteuer"
        Me.EditSteuer.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.EditSteuer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.EditSteuer.ReadOnly = True
        Me.EditSteuer.Size = New System.Drawing.Size(120, 21)
        Me.EditSteuer.TabIndex = 28
        Me.EditSteuer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.EditSteuer.TabStop = False
        Me.EditSteuer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelMWST1
        '
        Appearance60.BackColor = System.Drawing.Color.Transparent
        Appearance60.TextHAlignAsString = "Right"
        Appearance60.TextVAlignAsString = "Top"
        Me.LabelMWST1.Appearance = Appearance60
        Me.LabelMWST1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelMWST1.Location = New System.Drawing.Point(0, 0)
        Me.LabelMWST1.Name = "LabelMWST1"
        Me.LabelMWST1.Padding = New System.Drawing.Size(5, 3)
        Me.LabelMWST1.Size = New System.Drawing.Size(90, 33)
        Me.LabelMWST1.TabIndex = 26
        Me.LabelMWST1.Text = "% MWST.:"
        Me.LabelMWST1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.Controls.Add(Me.EditAusgabe)
        Me.Panel11.Controls.Add(Me.UltraLabel9)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 154)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(444, 27)
        Me.Panel11.TabIndex = 4
        '
        'EditAusgabe
        '
        Me.EditAusgabe.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Appearance61.ForeColor = System.Drawing.Color.Red
        Me.EditAusgabe.Appearance = Appearance61
        Me.EditAusgabe.Dock = System.Windows.Forms.DockStyle.Left
        Me.EditAusgabe.Location = New System.Drawing.Point(90, 0)
        Me.EditAusgabe.MaskInput = "n,nnn,nnn.nn"
        Me.EditAusgabe.MinValue = 0.0R
        Me.EditAusgabe.Name = "EditAusgabe"
        Me.EditAusgabe.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.EditAusgabe.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.EditAusgabe.Size = New System.Drawing.Size(120, 21)
        Me.EditAusgabe.TabIndex = 4
        Me.EditAusgabe.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.EditAusgabe.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel9
        '
        Appearance62.BackColor = System.Drawing.Color.Transparent
        Appearance62.TextHAlignAsString = "Right"
        Appearance62.TextVAlignAsString = "Top"
        Me.UltraLabel9.Appearance = Appearance62
        Me.UltraLabel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel9.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Padding = New System.Drawing.Size(5, 3)
        Me.UltraLabel9.Size = New System.Drawing.Size(90, 27)
        Me.UltraLabel9.TabIndex = 24
        Me.UltraLabel9.Text = "Ausgabe:"
        Me.UltraLabel9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.Controls.Add(Me.EditEinnahme)
        Me.Panel10.Controls.Add(Me.UltraLabel10)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 127)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(444, 27)
        Me.Panel10.TabIndex = 3
        '
        'EditEinnahme
        '
        Me.EditEinnahme.Dock = System.Windows.Forms.DockStyle.Left
        Me.EditEinnahme.Location = New System.Drawing.Point(90, 0)
        Me.EditEinnahme.MaskInput = "n,nnn,nnn.nn"
        Me.EditEinnahme.MinValue = 0.0R
        Me.EditEinnahme.Name = "EditEinnahme"
        Me.EditEinnahme.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.EditEinnahme.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.EditEinnahme.Size = New System.Drawing.Size(120, 21)
        Me.EditEinnahme.TabIndex = 3
        Me.EditEinnahme.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.EditEinnahme.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Appearance63.BackColor = System.Drawing.Color.Transparent
        Appearance63.TextHAlignAsString = "Right"
        Appearance63.TextVAlignAsString = "Top"
        Me.UltraLabel10.Appearance = Appearance63
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel10.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Padding = New System.Drawing.Size(5, 3)
        Me.UltraLabel10.Size = New System.Drawing.Size(90, 27)
        Me.UltraLabel10.TabIndex = 22
        Me.UltraLabel10.Text = "Einnahme:"
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.EditSK)
        Me.Panel9.Controls.Add(Me.UltraLabel12)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 100)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(444, 27)
        Me.Panel9.TabIndex = 2
        '
        'EditSK
        '
        Me.EditSK.Dock = System.Windows.Forms.DockStyle.Left
        Me.EditSK.Location = New System.Drawing.Point(90, 0)
        Me.EditSK.Name = "EditSK"
        Me.EditSK.Size = New System.Drawing.Size(258, 27)
        Me.EditSK.TabIndex = 2
        '
        'UltraLabel12
        '
        Appearance64.BackColor = System.Drawing.Color.Transparent
        Appearance64.TextHAlignAsString = "Right"
        Appearance64.TextVAlignAsString = "Top"
        Me.UltraLabel12.Appearance = Appearance64
        Me.UltraLabel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel12.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Padding = New System.Drawing.Size(5, 3)
        Me.UltraLabel12.Size = New System.Drawing.Size(90, 27)
        Me.UltraLabel12.TabIndex = 23
        Me.UltraLabel12.Text = "Konto:"
        Me.UltraLabel12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelEditCostCenter
        '
        Me.PanelEditCostCenter.BackColor = System.Drawing.Color.Transparent
        Me.PanelEditCostCenter.Controls.Add(Me.EditCostCenter)
        Me.PanelEditCostCenter.Controls.Add(Me.UltraLabel13)
        Me.PanelEditCostCenter.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEditCostCenter.Location = New System.Drawing.Point(0, 73)
        Me.PanelEditCostCenter.Name = "PanelEditCostCenter"
        Me.PanelEditCostCenter.Size = New System.Drawing.Size(444, 27)
        Me.PanelEditCostCenter.TabIndex = 1
        '
        'EditCostCenter
        '
        Me.EditCostCenter.Dock = System.Windows.Forms.DockStyle.Left
        Me.EditCostCenter.Location = New System.Drawing.Point(90, 0)
        Me.EditCostCenter.Name = "EditCostCenter"
        Me.EditCostCenter.Size = New System.Drawing.Size(258, 27)
        Me.EditCostCenter.TabIndex = 1
        '
        'UltraLabel13
        '
        Appearance65.BackColor = System.Drawing.Color.Transparent
        Appearance65.TextHAlignAsString = "Center"
        Appearance65.TextVAlignAsString = "Top"
        Me.UltraLabel13.Appearance = Appearance65
        Me.UltraLabel13.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel13.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Padding = New System.Drawing.Size(5, 3)
        Me.UltraLabel13.Size = New System.Drawing.Size(90, 27)
        Me.UltraLabel13.TabIndex = 30
        Me.UltraLabel13.Text = "Kostenstelle:"
        Me.UltraLabel13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.EditDatum)
        Me.Panel8.Controls.Add(Me.UltraLabel11)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 46)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel8.Size = New System.Drawing.Size(444, 27)
        Me.Panel8.TabIndex = 0
        '
        'EditDatum
        '
        Appearance69.BackColorDisabled = System.Drawing.Color.White
        Appearance69.BackColorDisabled2 = System.Drawing.Color.WhiteSmoke
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance69.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.EditDatum.Appearance = Appearance69
        Me.EditDatum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Appearance70.BackColor = System.Drawing.Color.White
        Appearance70.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance70.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance70.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.EditDatum.DateButtonAppearance = Appearance70
        DateButton1.Caption = "Heute"
        Me.EditDatum.DateButtons.Add(DateButton1)
        Me.EditDatum.Dock = System.Windows.Forms.DockStyle.Left
        Me.EditDatum.Format = "dd.MM.yyyy"
        Me.EditDatum.Location = New System.Drawing.Point(90, 0)
        Me.EditDatum.MinimumDaySize = New System.Drawing.Size(16, 14)
        Me.EditDatum.Name = "EditDatum"
        Me.EditDatum.NonAutoSizeHeight = 16
        Me.EditDatum.Size = New System.Drawing.Size(120, 22)
        Me.EditDatum.TabIndex = 0
        Me.EditDatum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        Appearance66.BackColor = System.Drawing.Color.Transparent
        Appearance66.TextHAlignAsString = "Right"
        Appearance66.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance66
        Me.UltraLabel11.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel11.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel11.Size = New System.Drawing.Size(90, 22)
        Me.UltraLabel11.TabIndex = 21
        Me.UltraLabel11.Text = "Datum:"
        Me.UltraLabel11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Appearance71.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance71
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox2.ContentPadding.Bottom = 4
        Me.UltraGroupBox2.ContentPadding.Left = 4
        Me.UltraGroupBox2.ContentPadding.Right = 4
        Me.UltraGroupBox2.ContentPadding.Top = 10
        Me.UltraGroupBox2.Controls.Add(Me.cmdOK)
        Me.UltraGroupBox2.Controls.Add(Me.cmdCancel)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 266)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(444, 42)
        Me.UltraGroupBox2.TabIndex = 7
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'cmdOK
        '
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(290, 10)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 28)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdCancel
        '
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCancel.Location = New System.Drawing.Point(365, 10)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 28)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Abbrechen"
        Me.cmdCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelEditDatum
        '
        Appearance72.AlphaLevel = CType(192, Short)
        Appearance72.BackColor = System.Drawing.Color.Transparent
        Appearance72.TextHAlignAsString = "Right"
        Appearance72.TextVAlignAsString = "Middle"
        Me.LabelEditDatum.Appearance = Appearance72
        Me.LabelEditDatum.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelEditDatum.Location = New System.Drawing.Point(0, 23)
        Me.LabelEditDatum.Name = "LabelEditDatum"
        Me.LabelEditDatum.Padding = New System.Drawing.Size(8, 0)
        Me.LabelEditDatum.Size = New System.Drawing.Size(444, 23)
        Me.LabelEditDatum.TabIndex = 19
        Me.LabelEditDatum.Text = "Tag"
        Me.LabelEditDatum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelBelegNr
        '
        Appearance73.BackColor = System.Drawing.Color.Transparent
        Appearance73.TextVAlignAsString = "Middle"
        Me.LabelBelegNr.Appearance = Appearance73
        Me.LabelBelegNr.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelBelegNr.Location = New System.Drawing.Point(0, 0)
        Me.LabelBelegNr.Name = "LabelBelegNr"
        Me.LabelBelegNr.Padding = New System.Drawing.Size(5, 0)
        Me.LabelBelegNr.Size = New System.Drawing.Size(444, 23)
        Me.LabelBelegNr.TabIndex = 0
        Me.LabelBelegNr.Text = "Beleg Nr.:"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraTabControlTMPL)
        Me.UltraTabPageControl1.Controls.Add(Me.PanAppMenu)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(540, 154)
        '
        'UltraTabControlTMPL
        '
        Me.UltraTabControlTMPL.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControlTMPL.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControlTMPL.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControlTMPL.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControlTMPL.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControlTMPL.Location = New System.Drawing.Point(39, 60)
        Me.UltraTabControlTMPL.MinTabWidth = 140
        Me.UltraTabControlTMPL.Name = "UltraTabControlTMPL"
        Me.UltraTabControlTMPL.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.GridTMPL, Me.Panel3})
        Me.UltraTabControlTMPL.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControlTMPL.Size = New System.Drawing.Size(420, 295)
        Me.UltraTabControlTMPL.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(100)
        Me.UltraTabControlTMPL.TabIndex = 2
        Me.UltraTabControlTMPL.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowSizeToFit
        Me.UltraTabControlTMPL.TabPadding = New System.Drawing.Size(1, 3)
        UltraTab16.TabPage = Me.UltraTabPageControl2
        UltraTab16.Tag = CType(0, Short)
        UltraTab16.Text = "Beleg (Einnahme)"
        UltraTab21.TabPage = Me.UltraTabPageControl3
        UltraTab21.Text = "Kassenjournal"
        UltraTab17.TabPage = Me.UltraTabPageControl6
        UltraTab17.Text = "Umsätze nach Konto"
        UltraTab18.TabPage = Me.UltraTabPageControl7
        UltraTab18.Text = "Umsätze nach % Steuer"
        Me.UltraTabControlTMPL.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab16, UltraTab21, UltraTab17, UltraTab18})
        Me.UltraTabControlTMPL.TabStop = False
        Me.UltraTabControlTMPL.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.GridTMPL)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.Panel3)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(418, 243)
    End Sub

End Class
