<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgBackup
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

#Region "Vom Windows Form-Designer generierter Code"

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgBackup))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdCloseMS = New Infragistics.Win.Misc.UltraButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.msBackupDIR = New System.Windows.Forms.Label()
        Me.UltraPictureBoxOK = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.msBackupDBName = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraPictureBoxNO = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.cmdBackupMS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdCheckMSDIR = New Infragistics.Win.Misc.UltraButton()
        Me.cmdGetMSDIR = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdRecoveryMS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.msBackupDate = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdHelpMSSQL = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdMsBackupCFG = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.GroupBoxMSBackupCFG = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.msBackupTime = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.msBackupIntervall = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgBackup_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.LabelInfoMSSQL = New Infragistics.Win.Misc.UltraLabel()
        Me._dlgBackup_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgBackup_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgBackup_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgBackup_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.UltraPopupControlContainer2 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.GroupBoxMSBackupCFG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMSBackupCFG.SuspendLayout()
        CType(Me.msBackupIntervall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgBackup_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgBackup_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraPictureBox1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(521, 371)
        '
        'UltraPictureBox1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraPictureBox1.Appearance = Appearance1
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(402, 16)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(78, 46)
        Me.UltraPictureBox1.TabIndex = 16
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.FontData.SizeInPoints = 14.0!
        Appearance9.ForeColor = System.Drawing.Color.DimGray
        Appearance9.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance9
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(64, 84)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(364, 24)
        Me.UltraLabel4.TabIndex = 15
        Me.UltraLabel4.Text = "Datenbank - Wartung wird durchgeführt ..."
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance10.TextHAlignAsString = "Left"
        Me.UltraLabel5.Appearance = Appearance10
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(100, 192)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(328, 64)
        Me.UltraLabel5.TabIndex = 14
        Me.UltraLabel5.Text = "Der Vorgang setzt voraus, dass sich alle übrigen Anwender bereits abgemeldet habe" & _
    "n. Es wird nun versucht, die Wartung durchzuführen. Bitte habe Sie einen Augenbl" & _
    "ick Geduld."
        '
        'UltraLabel2
        '
        Appearance45.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance45.TextHAlignAsString = "Left"
        Me.UltraLabel2.Appearance = Appearance45
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(100, 150)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(328, 36)
        Me.UltraLabel2.TabIndex = 13
        Me.UltraLabel2.Text = "Die Datenbank - Wartung ist ein Routinevorgang, bei dem Leerstellen und Inkonsist" & _
    "enzen bereinigt werden."
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.cmdCloseMS)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdBackupMS)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdCheckMSDIR)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdGetMSDIR)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdRecoveryMS)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(521, 371)
        '
        'cmdCloseMS
        '
        Appearance33.BackColor = System.Drawing.Color.Black
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.ForeColor = System.Drawing.Color.White
        Me.cmdCloseMS.Appearance = Appearance33
        Me.cmdCloseMS.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdCloseMS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.cmdCloseMS.Location = New System.Drawing.Point(155, 327)
        Me.cmdCloseMS.Name = "cmdCloseMS"
        Me.cmdCloseMS.Size = New System.Drawing.Size(116, 26)
        Me.cmdCloseMS.TabIndex = 210
        Me.cmdCloseMS.TabStop = False
        Me.cmdCloseMS.Text = "Abbrechen"
        Me.cmdCloseMS.UseAppStyling = False
        Me.cmdCloseMS.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdCloseMS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.msBackupDIR)
        Me.Panel3.Controls.Add(Me.UltraPictureBoxOK)
        Me.Panel3.Controls.Add(Me.msBackupDBName)
        Me.Panel3.Controls.Add(Me.UltraPictureBoxNO)
        Me.Panel3.Location = New System.Drawing.Point(50, 149)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(343, 119)
        Me.Panel3.TabIndex = 216
        '
        'msBackupDIR
        '
        Me.msBackupDIR.AutoSize = True
        Me.msBackupDIR.BackColor = System.Drawing.Color.Transparent
        Me.msBackupDIR.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.msBackupDIR.Location = New System.Drawing.Point(28, 9)
        Me.msBackupDIR.MaximumSize = New System.Drawing.Size(300, 0)
        Me.msBackupDIR.MinimumSize = New System.Drawing.Size(30, 0)
        Me.msBackupDIR.Name = "msBackupDIR"
        Me.msBackupDIR.Size = New System.Drawing.Size(30, 13)
        Me.msBackupDIR.TabIndex = 207
        '
        'UltraPictureBoxOK
        '
        Me.UltraPictureBoxOK.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBoxOK.Image = CType(resources.GetObject("UltraPictureBoxOK.Image"), Object)
        Me.UltraPictureBoxOK.Location = New System.Drawing.Point(6, 9)
        Me.UltraPictureBoxOK.Name = "UltraPictureBoxOK"
        Me.UltraPictureBoxOK.Size = New System.Drawing.Size(16, 16)
        Me.UltraPictureBoxOK.TabIndex = 200
        Me.UltraPictureBoxOK.UseAppStyling = False
        Me.UltraPictureBoxOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraPictureBoxOK.Visible = False
        '
        'msBackupDBName
        '
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Appearance49.FontData.ItalicAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.DimGray
        Appearance49.TextVAlignAsString = "Bottom"
        Me.msBackupDBName.Appearance = Appearance49
        Me.msBackupDBName.Location = New System.Drawing.Point(31, 30)
        Me.msBackupDBName.Name = "msBackupDBName"
        Me.msBackupDBName.Size = New System.Drawing.Size(293, 20)
        Me.msBackupDBName.TabIndex = 2
        Me.msBackupDBName.Text = ".bak"
        Me.msBackupDBName.UseAppStyling = False
        Me.msBackupDBName.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.msBackupDBName.WrapText = False
        '
        'UltraPictureBoxNO
        '
        Me.UltraPictureBoxNO.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBoxNO.Image = CType(resources.GetObject("UltraPictureBoxNO.Image"), Object)
        Me.UltraPictureBoxNO.Location = New System.Drawing.Point(6, 9)
        Me.UltraPictureBoxNO.Name = "UltraPictureBoxNO"
        Me.UltraPictureBoxNO.Size = New System.Drawing.Size(16, 16)
        Me.UltraPictureBoxNO.TabIndex = 201
        Me.UltraPictureBoxNO.UseAppStyling = False
        Me.UltraPictureBoxNO.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraPictureBoxNO.Visible = False
        '
        'cmdBackupMS
        '
        Appearance63.BackColor = System.Drawing.Color.Black
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Appearance63.ForeColor = System.Drawing.Color.White
        Me.cmdBackupMS.Appearance = Appearance63
        Me.cmdBackupMS.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdBackupMS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.cmdBackupMS.Location = New System.Drawing.Point(277, 327)
        Me.cmdBackupMS.Name = "cmdBackupMS"
        Me.cmdBackupMS.Size = New System.Drawing.Size(116, 26)
        Me.cmdBackupMS.TabIndex = 209
        Me.cmdBackupMS.TabStop = False
        Me.cmdBackupMS.Text = "Sichern"
        Me.cmdBackupMS.UseAppStyling = False
        Me.cmdBackupMS.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdBackupMS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel13
        '
        Appearance64.BackColor = System.Drawing.Color.Transparent
        Appearance64.FontData.BoldAsString = "True"
        Me.UltraLabel13.Appearance = Appearance64
        Me.UltraLabel13.Location = New System.Drawing.Point(55, 125)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(319, 23)
        Me.UltraLabel13.TabIndex = 215
        Me.UltraLabel13.Text = "Verzeichnis:"
        Me.UltraLabel13.UseAppStyling = False
        Me.UltraLabel13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdCheckMSDIR
        '
        Me.cmdCheckMSDIR.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdCheckMSDIR.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.cmdCheckMSDIR.Location = New System.Drawing.Point(408, 180)
        Me.cmdCheckMSDIR.Name = "cmdCheckMSDIR"
        Me.cmdCheckMSDIR.Size = New System.Drawing.Size(86, 21)
        Me.cmdCheckMSDIR.TabIndex = 213
        Me.cmdCheckMSDIR.TabStop = False
        Me.cmdCheckMSDIR.Text = "Prüfen"
        Me.cmdCheckMSDIR.UseAppStyling = False
        Me.cmdCheckMSDIR.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdCheckMSDIR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdGetMSDIR
        '
        Me.cmdGetMSDIR.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdGetMSDIR.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.cmdGetMSDIR.Location = New System.Drawing.Point(408, 153)
        Me.cmdGetMSDIR.Name = "cmdGetMSDIR"
        Me.cmdGetMSDIR.Size = New System.Drawing.Size(86, 21)
        Me.cmdGetMSDIR.TabIndex = 211
        Me.cmdGetMSDIR.TabStop = False
        Me.cmdGetMSDIR.Text = "Ändern"
        Me.cmdGetMSDIR.UseAppStyling = False
        Me.cmdGetMSDIR.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdGetMSDIR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance80.BackColor = System.Drawing.Color.Transparent
        Appearance80.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance80
        Me.UltraLabel3.Location = New System.Drawing.Point(81, 279)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(378, 42)
        Me.UltraLabel3.TabIndex = 214
        Me.UltraLabel3.Text = "Netzwerkbetrieb: bitte achten Sie unbedingt darauf, dass während der Sicherung ode" & _
    "r Rücksicherung keine Daten geändert werden!"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdRecoveryMS
        '
        Appearance20.BackColor = System.Drawing.Color.Maroon
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.ForeColor = System.Drawing.Color.White
        Me.cmdRecoveryMS.Appearance = Appearance20
        Me.cmdRecoveryMS.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdRecoveryMS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.cmdRecoveryMS.Location = New System.Drawing.Point(399, 245)
        Me.cmdRecoveryMS.Name = "cmdRecoveryMS"
        Me.cmdRecoveryMS.Size = New System.Drawing.Size(103, 23)
        Me.cmdRecoveryMS.TabIndex = 212
        Me.cmdRecoveryMS.TabStop = False
        Me.cmdRecoveryMS.Text = "Wiederherstellen"
        Me.cmdRecoveryMS.UseAppStyling = False
        Me.cmdRecoveryMS.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdRecoveryMS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox5
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox5.Appearance = Appearance23
        Me.UltraGroupBox5.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance5.BackColor = System.Drawing.Color.Lavender
        Appearance5.BackColor2 = System.Drawing.Color.LightGray
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance5
        Me.UltraGroupBox5.ContentPadding.Bottom = 1
        Me.UltraGroupBox5.ContentPadding.Left = 25
        Me.UltraGroupBox5.ContentPadding.Right = 4
        Me.UltraGroupBox5.ContentPadding.Top = 1
        Me.UltraGroupBox5.Controls.Add(Me.msBackupDate)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox5.Location = New System.Drawing.Point(0, 77)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(521, 27)
        Me.UltraGroupBox5.TabIndex = 206
        Me.UltraGroupBox5.UseAppStyling = False
        '
        'msBackupDate
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextVAlignAsString = "Middle"
        Me.msBackupDate.Appearance = Appearance6
        Me.msBackupDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.msBackupDate.Location = New System.Drawing.Point(26, 1)
        Me.msBackupDate.Name = "msBackupDate"
        Me.msBackupDate.Size = New System.Drawing.Size(490, 23)
        Me.msBackupDate.TabIndex = 199
        Me.msBackupDate.Text = "Letzte Sicherung:"
        Me.msBackupDate.UseAppStyling = False
        Me.msBackupDate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox4
        '
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance17.BackColor2 = System.Drawing.Color.Lavender
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance17.BorderColor = System.Drawing.Color.LightSlateGray
        Me.UltraGroupBox4.Appearance = Appearance17
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle3D
        Me.UltraGroupBox4.Controls.Add(Me.cmdHelpMSSQL)
        Me.UltraGroupBox4.Controls.Add(Me.UltraPictureBox2)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox4.Controls.Add(Me.cmdMsBackupCFG)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(521, 77)
        Me.UltraGroupBox4.TabIndex = 197
        Me.UltraGroupBox4.UseAppStyling = False
        '
        'cmdHelpMSSQL
        '
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.cmdHelpMSSQL.Appearance = Appearance7
        Me.cmdHelpMSSQL.AutoSize = True
        Me.cmdHelpMSSQL.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdHelpMSSQL.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdHelpMSSQL.Location = New System.Drawing.Point(470, 11)
        Me.cmdHelpMSSQL.Name = "cmdHelpMSSQL"
        Me.cmdHelpMSSQL.Size = New System.Drawing.Size(32, 32)
        Me.cmdHelpMSSQL.TabIndex = 203
        Me.cmdHelpMSSQL.TabStop = False
        Me.cmdHelpMSSQL.UseAppStyling = False
        Me.cmdHelpMSSQL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPictureBox2
        '
        Appearance8.AlphaLevel = CType(120, Short)
        Me.UltraPictureBox2.Appearance = Appearance8
        Me.UltraPictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox2.Image = CType(resources.GetObject("UltraPictureBox2.Image"), Object)
        Me.UltraPictureBox2.Location = New System.Drawing.Point(23, 11)
        Me.UltraPictureBox2.Name = "UltraPictureBox2"
        Me.UltraPictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.UltraPictureBox2.TabIndex = 202
        Me.UltraPictureBox2.UseAppStyling = False
        Me.UltraPictureBox2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.SizeInPoints = 14.0!
        Appearance2.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel12.Appearance = Appearance2
        Me.UltraLabel12.Location = New System.Drawing.Point(79, 12)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(192, 23)
        Me.UltraLabel12.TabIndex = 201
        Me.UltraLabel12.Text = "Datenbanksicherung"
        Me.UltraLabel12.UseAppStyling = False
        Me.UltraLabel12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdMsBackupCFG
        '
        Me.cmdMsBackupCFG.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.cmdMsBackupCFG.Location = New System.Drawing.Point(340, 50)
        Me.cmdMsBackupCFG.Name = "cmdMsBackupCFG"
        Me.cmdMsBackupCFG.PopupItemKey = "GroupBoxMSBackupCFG"
        Me.cmdMsBackupCFG.PopupItemProvider = Me.UltraPopupControlContainer1
        Me.cmdMsBackupCFG.Size = New System.Drawing.Size(139, 23)
        Me.cmdMsBackupCFG.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnRight
        Me.cmdMsBackupCFG.TabIndex = 0
        Me.cmdMsBackupCFG.TabStop = False
        Me.cmdMsBackupCFG.Text = "Automatisch erinnern"
        Me.cmdMsBackupCFG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.None
        Me.UltraPopupControlContainer1.PopupControl = Me.GroupBoxMSBackupCFG
        '
        'GroupBoxMSBackupCFG
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxMSBackupCFG.Appearance = Appearance3
        Me.GroupBoxMSBackupCFG.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2007
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.Lavender
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.GroupBoxMSBackupCFG.ContentAreaAppearance = Appearance21
        Me.GroupBoxMSBackupCFG.ContentPadding.Bottom = 5
        Me.GroupBoxMSBackupCFG.ContentPadding.Left = 20
        Me.GroupBoxMSBackupCFG.ContentPadding.Top = 20
        Me.GroupBoxMSBackupCFG.Controls.Add(Me.UltraLabel6)
        Me.GroupBoxMSBackupCFG.Controls.Add(Me.msBackupTime)
        Me.GroupBoxMSBackupCFG.Controls.Add(Me.msBackupIntervall)
        Me.GroupBoxMSBackupCFG.Location = New System.Drawing.Point(227, 21)
        Me.GroupBoxMSBackupCFG.Name = "GroupBoxMSBackupCFG"
        Me.GroupBoxMSBackupCFG.Size = New System.Drawing.Size(270, 140)
        Me.GroupBoxMSBackupCFG.TabIndex = 205
        Me.GroupBoxMSBackupCFG.UseAppStyling = False
        Me.GroupBoxMSBackupCFG.Visible = False
        '
        'UltraLabel6
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel6.Appearance = Appearance4
        Me.UltraLabel6.Location = New System.Drawing.Point(163, 73)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(52, 21)
        Me.UltraLabel6.TabIndex = 200
        Me.UltraLabel6.Text = "ab:"
        Me.UltraLabel6.UseAppStyling = False
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'msBackupTime
        '
        Me.msBackupTime.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.msBackupTime.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Time
        Me.msBackupTime.InputMask = "{LOC}hh:mm"
        Me.msBackupTime.Location = New System.Drawing.Point(163, 95)
        Me.msBackupTime.Name = "msBackupTime"
        Me.msBackupTime.Nullable = False
        Me.msBackupTime.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.msBackupTime.Size = New System.Drawing.Size(62, 20)
        Me.msBackupTime.SpinButtonDisplayStyle = Infragistics.Win.SpinButtonDisplayStyle.OnRight
        Me.msBackupTime.TabIndex = 195
        Me.msBackupTime.Text = "17:00"
        Me.msBackupTime.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'msBackupIntervall
        '
        Me.msBackupIntervall.BackColor = System.Drawing.Color.Transparent
        Me.msBackupIntervall.BackColorInternal = System.Drawing.Color.Transparent
        Me.msBackupIntervall.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.msBackupIntervall.CheckedIndex = 1
        Me.msBackupIntervall.Dock = System.Windows.Forms.DockStyle.Left
        Me.msBackupIntervall.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Appearance11.FontData.ItalicAsString = "True"
        ValueListItem1.Appearance = Appearance11
        ValueListItem1.DataValue = CType(0, Short)
        ValueListItem1.DisplayText = "nicht erinnern"
        ValueListItem2.DataValue = CType(1, Short)
        ValueListItem2.DisplayText = "täglich"
        ValueListItem3.DataValue = CType(2, Short)
        ValueListItem3.DisplayText = "jeden 2. Tag"
        ValueListItem4.DataValue = CType(3, Short)
        ValueListItem4.DisplayText = "jeden 3. Tag"
        ValueListItem5.DataValue = CType(7, Short)
        ValueListItem5.DisplayText = "jeden 7. Tag"
        Me.msBackupIntervall.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5})
        Me.msBackupIntervall.ItemSpacingVertical = 5
        Me.msBackupIntervall.Location = New System.Drawing.Point(23, 20)
        Me.msBackupIntervall.Name = "msBackupIntervall"
        Me.msBackupIntervall.Size = New System.Drawing.Size(120, 112)
        Me.msBackupIntervall.TabIndex = 194
        Me.msBackupIntervall.Text = "täglich"
        Me.msBackupIntervall.UseAppStyling = False
        Me.msBackupIntervall.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.FontData.SizeInPoints = 12.0!
        Appearance12.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel11.Appearance = Appearance12
        Me.UltraLabel11.Location = New System.Drawing.Point(99, 38)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(149, 23)
        Me.UltraLabel11.TabIndex = 200
        Me.UltraLabel11.Text = "MS SQL Server"
        Me.UltraLabel11.UseAppStyling = False
        Me.UltraLabel11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        '
        'dlgBackup_Fill_Panel
        '
        '
        'dlgBackup_Fill_Panel.ClientArea
        '
        Me.dlgBackup_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.dlgBackup_Fill_Panel.ClientArea.Controls.Add(Me.GroupBoxMSBackupCFG)
        Me.dlgBackup_Fill_Panel.ClientArea.Controls.Add(Me.LabelInfoMSSQL)
        Me.dlgBackup_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgBackup_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgBackup_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgBackup_Fill_Panel.Name = "dlgBackup_Fill_Panel"
        Me.dlgBackup_Fill_Panel.Size = New System.Drawing.Size(521, 371)
        Me.dlgBackup_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Appearance52.BackColor = System.Drawing.Color.White
        Me.UltraTabControl1.Appearance = Appearance52
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(521, 371)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.HotTrack
        Me.UltraTabControl1.TabIndex = 0
        Tab1.Key = "backupacces"
        Tab1.TabPage = Me.UltraTabPageControl1
        Tab1.Text = "tab1"
        Tab2.Key = "msbackup"
        Tab2.TabPage = Me.UltraTabPageControl2
        Tab2.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab1, Tab2})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(521, 371)
        '
        'LabelInfoMSSQL
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.FontData.SizeInPoints = 9.5!
        Me.LabelInfoMSSQL.Appearance = Appearance13
        Me.LabelInfoMSSQL.Location = New System.Drawing.Point(39, 21)
        Me.LabelInfoMSSQL.Name = "LabelInfoMSSQL"
        Me.LabelInfoMSSQL.Padding = New System.Drawing.Size(10, 10)
        Me.LabelInfoMSSQL.Size = New System.Drawing.Size(299, 228)
        Me.LabelInfoMSSQL.TabIndex = 206
        Me.LabelInfoMSSQL.UseAppStyling = False
        Me.LabelInfoMSSQL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelInfoMSSQL.Visible = False
        '
        '_dlgBackup_UltraFormManager_Dock_Area_Left
        '
        Me._dlgBackup_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgBackup_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgBackup_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgBackup_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgBackup_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgBackup_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgBackup_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgBackup_UltraFormManager_Dock_Area_Left.Name = "_dlgBackup_UltraFormManager_Dock_Area_Left"
        Me._dlgBackup_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 371)
        '
        '_dlgBackup_UltraFormManager_Dock_Area_Right
        '
        Me._dlgBackup_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgBackup_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgBackup_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgBackup_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgBackup_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgBackup_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgBackup_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(529, 28)
        Me._dlgBackup_UltraFormManager_Dock_Area_Right.Name = "_dlgBackup_UltraFormManager_Dock_Area_Right"
        Me._dlgBackup_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 371)
        '
        '_dlgBackup_UltraFormManager_Dock_Area_Top
        '
        Me._dlgBackup_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgBackup_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgBackup_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgBackup_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgBackup_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgBackup_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgBackup_UltraFormManager_Dock_Area_Top.Name = "_dlgBackup_UltraFormManager_Dock_Area_Top"
        Me._dlgBackup_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(537, 28)
        '
        '_dlgBackup_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgBackup_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgBackup_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgBackup_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgBackup_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgBackup_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgBackup_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgBackup_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 399)
        Me._dlgBackup_UltraFormManager_Dock_Area_Bottom.Name = "_dlgBackup_UltraFormManager_Dock_Area_Bottom"
        Me._dlgBackup_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(537, 8)
        '
        'UltraPopupControlContainer2
        '
        Me.UltraPopupControlContainer2.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.DiagonalResize
        Me.UltraPopupControlContainer2.PopupControl = Me.LabelInfoMSSQL
        Me.UltraPopupControlContainer2.PreferredDropDownSize = New System.Drawing.Size(325, 250)
        '
        'dlgBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 407)
        Me.ControlBox = False
        Me.Controls.Add(Me.dlgBackup_Fill_Panel)
        Me.Controls.Add(Me._dlgBackup_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgBackup_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgBackup_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgBackup_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "dlgBackup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kassenbuch - Datenbanwartung"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.GroupBoxMSBackupCFG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxMSBackupCFG.ResumeLayout(False)
        Me.GroupBoxMSBackupCFG.PerformLayout()
        CType(Me.msBackupIntervall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgBackup_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgBackup_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgBackup_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents _dlgBackup_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgBackup_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgBackup_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgBackup_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBoxMSBackupCFG As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents msBackupTime As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents msBackupIntervall As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents cmdCloseMS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents msBackupDIR As System.Windows.Forms.Label
    Friend WithEvents UltraPictureBoxOK As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents msBackupDBName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBoxNO As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents cmdBackupMS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdCheckMSDIR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdGetMSDIR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdRecoveryMS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents msBackupDate As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdMsBackupCFG As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents LabelInfoMSSQL As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPopupControlContainer2 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents cmdHelpMSSQL As Infragistics.Win.Misc.UltraButton
#End Region

End Class
