<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTextEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTextEditor))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hinweis: Eine Kopf- oder Fußzeile muss zur Bearbeitung aktiviert sein.", Infragistics.Win.ToolTipImage.Info, "Kopf- und Fußzeile entfernen", Infragistics.Win.DefaultableBoolean.[True])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Die Auflistung (Tabelle) der Vorlage neu anlegen. Eine vorhandene Auflistung wird ersetzt.", Infragistics.Win.ToolTipImage.Info, "Auflistung", Infragistics.Win.DefaultableBoolean.[True])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Spalten des Kassenbuchs ändern, ohne die Auflistung neu anzulegen.", Infragistics.Win.ToolTipImage.Info, "Listenoptionen", Infragistics.Win.DefaultableBoolean.[True])
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, New System.Guid("4f0d3c1a-7b2e-4c5d-9a61-2e8b7f3d1c05"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("b83e5a92-1d4f-46c7-8e0b-5c9a2f7e6d14"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("4f0d3c1a-7b2e-4c5d-9a61-2e8b7f3d1c05"), -1)
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("MainMenu")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDatei")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menEdit")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menInsert")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFormat")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTBL")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTemplate")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Standard")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zeichen")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Absatz")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTBL")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDatei")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAs")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menExport")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintMan")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menExport")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SavePDF")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveDOCX")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveHTML")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveHTM")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menEdit")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selectall")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatFont")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatP")
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menInsert")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pic")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PicFix")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTxFrame")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTBL")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFormat")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zeichen")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Absatz")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("List")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabstopp")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatPge")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatIMG")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatFRM")
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTBL")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTBL")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selTBL")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatTBL")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tblColWidth")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TableInfo")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addRow")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addRowBevor")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addCol")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addColBevor")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delRow")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delCol")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delTBL")
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTemplate")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TextFieldInfo")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delField")
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menPLH")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TextFieldInfo")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delField")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAs")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SavePDF")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveDOCX")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveHTML")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveHTM")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintMan")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selectall")
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatFont")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatP")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pic")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PicFix")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTxFrame")
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zeichen")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Absatz")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("List")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabstopp")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatPge")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatIMG")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatFRM")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TextFieldInfo")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delField")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTBL")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selTBL")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatTBL")
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tblColWidth")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TableInfo")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addRow")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addRowBevor")
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addCol")
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addColBevor")
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delRow")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delCol")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delTBL")
        Me.frmTXT_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextControl1 = New TXTextControl.TextControl()
        Me.RulerBar2 = New TXTextControl.RulerBar()
        Me.RulerBar1 = New TXTextControl.RulerBar()
        Me.ButtonBar1 = New TXTextControl.ButtonBar()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextControl2 = New TXTextControl.TextControl()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.PanelName = New System.Windows.Forms.Panel()
        Me.UltraTextEditorName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTrackEditorZoom = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.UltraNumericZoom = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.Sidebar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.UltraExplorerBarContainerTMPL = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.PanelTMPL2 = New System.Windows.Forms.Panel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.PanelTMPL3 = New System.Windows.Forms.Panel()
        Me.cmdTmplTable = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.cmdFieldnfo = New Infragistics.Win.Misc.UltraButton()
        Me.cmdFieldDelete = New Infragistics.Win.Misc.UltraButton()
        Me.PanTemplateCFG = New System.Windows.Forms.Panel()
        Me.LabelTemplateCFG = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdTemplateCFG = New Infragistics.Win.Misc.UltraButton()
        Me.UltraExplorerBarContainerPage = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.cmdFormatA4 = New Infragistics.Win.Misc.UltraButton()
        Me.cmdPageDLG = New Infragistics.Win.Misc.UltraButton()
        Me.cmdFormatH = New Infragistics.Win.Misc.UltraButton()
        Me.cmdFormatQ = New Infragistics.Win.Misc.UltraButton()
        Me.cmdTxHeader = New Infragistics.Win.Misc.UltraButton()
        Me.cmdTxHeader1 = New Infragistics.Win.Misc.UltraButton()
        Me.cmdFooter = New Infragistics.Win.Misc.UltraButton()
        Me.cmdFooter1 = New Infragistics.Win.Misc.UltraButton()
        Me.cmdDelHeaderFooter = New Infragistics.Win.Misc.UltraButton()
        Me.cmdParagrapDLG = New Infragistics.Win.Misc.UltraButton()
        Me.UltraExplorerBarContainerOBJ = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.cmdAddImage = New Infragistics.Win.Misc.UltraButton()
        Me.cmdFormatImage = New Infragistics.Win.Misc.UltraButton()
        Me.cmdAddFrame = New Infragistics.Win.Misc.UltraButton()
        Me.cmdFormatFrame = New Infragistics.Win.Misc.UltraButton()
        Me.UltraExplorerBarContainerTBL = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.cmdTableAdd = New Infragistics.Win.Misc.UltraButton()
        Me.cmdTableSelect = New Infragistics.Win.Misc.UltraButton()
        Me.cmdTableFormat = New Infragistics.Win.Misc.UltraButton()
        Me.cmdTableColWidth = New Infragistics.Win.Misc.UltraButton()
        Me.cmdTableInfo = New Infragistics.Win.Misc.UltraButton()
        Me.cmdTableDel = New Infragistics.Win.Misc.UltraButton()
        Me.cmdRowBefor = New Infragistics.Win.Misc.UltraButton()
        Me.cmdRowAfter = New Infragistics.Win.Misc.UltraButton()
        Me.cmdColBefore = New Infragistics.Win.Misc.UltraButton()
        Me.cmdColAfter = New Infragistics.Win.Misc.UltraButton()
        Me.cmdRowDelete = New Infragistics.Win.Misc.UltraButton()
        Me.cmdColDelete = New Infragistics.Win.Misc.UltraButton()
        Me.ImageList24 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList16 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraFlowLayoutManager2 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraFlowLayoutManager3 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraFlowLayoutManager4 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmTextEditorUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmTextEditorUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmTextEditorUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmTextEditorUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmTextEditorAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmTXT_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmTXT_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmTXT_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmTXT_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.frmTXT_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmTXT_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.PanelName.SuspendLayout()
        CType(Me.UltraTextEditorName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraStatusBar1.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.UltraTrackEditorZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sidebar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Sidebar.SuspendLayout()
        Me.UltraExplorerBarContainerTMPL.SuspendLayout()
        Me.PanelTMPL3.SuspendLayout()
        Me.PanTemplateCFG.SuspendLayout()
        Me.UltraExplorerBarContainerPage.SuspendLayout()
        Me.UltraExplorerBarContainerOBJ.SuspendLayout()
        Me.UltraExplorerBarContainerTBL.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFlowLayoutManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFlowLayoutManager3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFlowLayoutManager4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmTXT_Fill_Panel
        '
        Me.frmTXT_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.frmTXT_Fill_Panel.ClientArea.Controls.Add(Me.PanelName)
        Me.frmTXT_Fill_Panel.ClientArea.Controls.Add(Me.UltraStatusBar1)
        Me.frmTXT_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmTXT_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmTXT_Fill_Panel.Location = New System.Drawing.Point(0, 50)
        Me.frmTXT_Fill_Panel.Name = "frmTXT_Fill_Panel"
        Me.frmTXT_Fill_Panel.Size = New System.Drawing.Size(746, 611)
        Me.frmTXT_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(746, 586)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.Key = "doc"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Dokument"
        UltraTab2.Key = "assist"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Assistent"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(744, 563)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TextControl1)
        Me.UltraTabPageControl1.Controls.Add(Me.RulerBar2)
        Me.UltraTabPageControl1.Controls.Add(Me.RulerBar1)
        Me.UltraTabPageControl1.Controls.Add(Me.ButtonBar1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 22)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(744, 563)
        '
        'TextControl1
        '
        Me.TextControl1.BackColor = System.Drawing.SystemColors.Window
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl1.Location = New System.Drawing.Point(25, 53)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79.0R
        Me.TextControl1.PageMargins.Left = 79.0R
        Me.TextControl1.PageMargins.Right = 79.0R
        Me.TextControl1.PageMargins.Top = 79.0R
        Me.TextControl1.Size = New System.Drawing.Size(719, 510)
        Me.TextControl1.TabIndex = 0
        Me.TextControl1.ViewMode = TXTextControl.ViewMode.PageView
        '
        'RulerBar2
        '
        Me.RulerBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RulerBar2.Location = New System.Drawing.Point(0, 53)
        Me.RulerBar2.Name = "RulerBar2"
        Me.RulerBar2.Size = New System.Drawing.Size(25, 510)
        Me.RulerBar2.TabIndex = 3
        Me.RulerBar2.TabStop = False
        '
        'RulerBar1
        '
        Me.RulerBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RulerBar1.Location = New System.Drawing.Point(0, 28)
        Me.RulerBar1.Name = "RulerBar1"
        Me.RulerBar1.Size = New System.Drawing.Size(744, 25)
        Me.RulerBar1.TabIndex = 2
        Me.RulerBar1.TabStop = False
        '
        'ButtonBar1
        '
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.Size = New System.Drawing.Size(744, 28)
        Me.ButtonBar1.TabIndex = 1
        Me.ButtonBar1.TabStop = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.TextControl2)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(744, 563)
        '
        'TextControl2
        '
        Me.TextControl2.BackColor = System.Drawing.SystemColors.Window
        Me.TextControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl2.Location = New System.Drawing.Point(0, 24)
        Me.TextControl2.Name = "TextControl2"
        Me.TextControl2.PageMargins.Bottom = 79.0R
        Me.TextControl2.PageMargins.Left = 79.0R
        Me.TextControl2.PageMargins.Right = 79.0R
        Me.TextControl2.PageMargins.Top = 79.0R
        Me.TextControl2.Size = New System.Drawing.Size(744, 539)
        Me.TextControl2.TabIndex = 1
        Me.TextControl2.ViewMode = TXTextControl.ViewMode.Normal
        '
        'UltraLabel2
        '
        Appearance101.BackColor = System.Drawing.Color.Transparent
        Appearance101.FontData.BoldAsString = "True"
        Appearance101.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel2.Appearance = Appearance101
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(6, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(744, 24)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = "Assistent: Entwürfe und Textbausteine"
        '
        'PanelName
        '
        Me.PanelName.Controls.Add(Me.UltraTextEditorName)
        Me.PanelName.Controls.Add(Me.UltraLabel4)
        Me.PanelName.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelName.Location = New System.Drawing.Point(0, 0)
        Me.PanelName.Name = "PanelName"
        Me.PanelName.Padding = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.PanelName.Size = New System.Drawing.Size(746, 31)
        Me.PanelName.TabIndex = 1
        Me.PanelName.Visible = False
        '
        'UltraTextEditorName
        '
        Me.UltraTextEditorName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditorName.Location = New System.Drawing.Point(96, 5)
        Me.UltraTextEditorName.MaxLength = 255
        Me.UltraTextEditorName.Name = "UltraTextEditorName"
        Me.UltraTextEditorName.Size = New System.Drawing.Size(644, 21)
        Me.UltraTextEditorName.TabIndex = 1
        '
        'UltraLabel4
        '
        Appearance102.BackColor = System.Drawing.Color.Transparent
        Appearance102.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel4.Appearance = Appearance102
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel4.Location = New System.Drawing.Point(6, 5)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel4.TabIndex = 0
        Me.UltraLabel4.Text = "Bezeichnung:"
        '
        'UltraStatusBar1
        '
        Me.UltraStatusBar1.Controls.Add(Me.UltraPanel1)
        Me.UltraStatusBar1.Location = New System.Drawing.Point(0, 586)
        Me.UltraStatusBar1.Name = "UltraStatusBar1"
        UltraStatusPanel1.Key = "info"
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel2.Control = Me.UltraPanel1
        UltraStatusPanel2.Key = "zoom"
        UltraStatusPanel2.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Control
        UltraStatusPanel2.Width = 260
        Me.UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2})
        Me.UltraStatusBar1.Size = New System.Drawing.Size(746, 25)
        Me.UltraStatusBar1.TabIndex = 2
        '
        'UltraPanel1
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraTrackEditorZoom)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraNumericZoom)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel5)
        Me.UltraPanel1.Location = New System.Drawing.Point(484, 2)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(260, 21)
        Me.UltraPanel1.TabIndex = 0
        '
        'UltraTrackEditorZoom
        '
        Me.UltraTrackEditorZoom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTrackEditorZoom.Location = New System.Drawing.Point(45, 0)
        Me.UltraTrackEditorZoom.MaxValue = 400
        Me.UltraTrackEditorZoom.MinValue = 10
        Me.UltraTrackEditorZoom.Name = "UltraTrackEditorZoom"
        Me.UltraTrackEditorZoom.Size = New System.Drawing.Size(165, 21)
        Me.UltraTrackEditorZoom.TabIndex = 1
        Me.UltraTrackEditorZoom.TabStop = False
        Me.UltraTrackEditorZoom.Value = 100
        '
        'UltraNumericZoom
        '
        Me.UltraNumericZoom.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraNumericZoom.Location = New System.Drawing.Point(210, 0)
        Me.UltraNumericZoom.MaskInput = "nnn"
        Me.UltraNumericZoom.MaxValue = 400
        Me.UltraNumericZoom.MinValue = 10
        Me.UltraNumericZoom.Name = "UltraNumericZoom"
        Me.UltraNumericZoom.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericZoom.Size = New System.Drawing.Size(50, 21)
        Me.UltraNumericZoom.TabIndex = 2
        Me.UltraNumericZoom.Value = 100
        '
        'UltraLabel5
        '
        Appearance103.BackColor = System.Drawing.Color.Transparent
        Appearance103.TextHAlign = Infragistics.Win.HAlign.Right
        Appearance103.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel5.Appearance = Appearance103
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(45, 21)
        Me.UltraLabel5.TabIndex = 0
        Me.UltraLabel5.Text = "Zoom %"
        '
        'Sidebar
        '
        Me.Sidebar.Controls.Add(Me.UltraExplorerBarContainerTMPL)
        Me.Sidebar.Controls.Add(Me.UltraExplorerBarContainerPage)
        Me.Sidebar.Controls.Add(Me.UltraExplorerBarContainerOBJ)
        Me.Sidebar.Controls.Add(Me.UltraExplorerBarContainerTBL)
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerTMPL
        UltraExplorerBarGroup1.Key = "tmpl"
        UltraExplorerBarGroup1.Settings.ContainerHeight = 560
        UltraExplorerBarGroup1.Text = "Vorlage"
        UltraExplorerBarGroup1.Visible = False
        UltraExplorerBarGroup2.Container = Me.UltraExplorerBarContainerPage
        UltraExplorerBarGroup2.Key = "Page"
        UltraExplorerBarGroup2.Settings.ContainerHeight = 155
        UltraExplorerBarGroup2.Text = "Seite"
        UltraExplorerBarGroup3.Container = Me.UltraExplorerBarContainerOBJ
        UltraExplorerBarGroup3.Key = "OBJ"
        UltraExplorerBarGroup3.Settings.ContainerHeight = 68
        UltraExplorerBarGroup3.Text = "Bilder und Rahmen"
        UltraExplorerBarGroup4.Container = Me.UltraExplorerBarContainerTBL
        UltraExplorerBarGroup4.Key = "TBL"
        UltraExplorerBarGroup4.Settings.ContainerHeight = 184
        UltraExplorerBarGroup4.Text = "Tabelle"
        Me.Sidebar.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4})
        Me.Sidebar.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        Me.Sidebar.Location = New System.Drawing.Point(0, 20)
        Me.Sidebar.Name = "Sidebar"
        Me.Sidebar.Size = New System.Drawing.Size(230, 591)
        Me.Sidebar.TabIndex = 0
        Me.Sidebar.TabStop = False
        '
        'UltraExplorerBarContainerTMPL
        '
        Me.UltraExplorerBarContainerTMPL.Controls.Add(Me.PanelTMPL2)
        Me.UltraExplorerBarContainerTMPL.Controls.Add(Me.UltraLabel3)
        Me.UltraExplorerBarContainerTMPL.Controls.Add(Me.PanelTMPL3)
        Me.UltraExplorerBarContainerTMPL.Controls.Add(Me.PanTemplateCFG)
        Me.UltraExplorerBarContainerTMPL.Location = New System.Drawing.Point(0, 24)
        Me.UltraExplorerBarContainerTMPL.Name = "UltraExplorerBarContainerTMPL"
        Me.UltraExplorerBarContainerTMPL.Size = New System.Drawing.Size(213, 560)
        Me.UltraExplorerBarContainerTMPL.TabIndex = 0
        '
        'PanelTMPL2
        '
        Me.PanelTMPL2.AutoScroll = True
        Me.PanelTMPL2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTMPL2.Location = New System.Drawing.Point(0, 146)
        Me.PanelTMPL2.Name = "PanelTMPL2"
        Me.PanelTMPL2.Size = New System.Drawing.Size(213, 414)
        Me.PanelTMPL2.TabIndex = 3
        '
        'UltraLabel3
        '
        Appearance104.BackColor = System.Drawing.Color.Transparent
        Appearance104.FontData.BoldAsString = "True"
        Appearance104.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.UltraLabel3.Appearance = Appearance104
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 124)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(213, 22)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "Textfelder einfügen:"
        '
        'PanelTMPL3
        '
        Me.PanelTMPL3.Controls.Add(Me.cmdTmplTable)
        Me.PanelTMPL3.Controls.Add(Me.UltraButton1)
        Me.PanelTMPL3.Controls.Add(Me.cmdFieldnfo)
        Me.PanelTMPL3.Controls.Add(Me.cmdFieldDelete)
        Me.PanelTMPL3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTMPL3.Location = New System.Drawing.Point(0, 60)
        Me.PanelTMPL3.Name = "PanelTMPL3"
        Me.PanelTMPL3.Size = New System.Drawing.Size(213, 64)
        Me.PanelTMPL3.TabIndex = 1
        '
        'cmdTmplTable
        '
        Me.cmdTmplTable.Location = New System.Drawing.Point(5, 5)
        Me.cmdTmplTable.Name = "cmdTmplTable"
        Me.cmdTmplTable.Size = New System.Drawing.Size(98, 24)
        Me.cmdTmplTable.TabIndex = 0
        Me.cmdTmplTable.Text = "Auflistung"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdTmplTable, UltraToolTipInfo2)
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(108, 5)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(98, 24)
        Me.UltraButton1.TabIndex = 1
        Me.UltraButton1.Text = "Listenoptionen..."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraButton1, UltraToolTipInfo3)
        '
        'cmdFieldnfo
        '
        Me.cmdFieldnfo.Location = New System.Drawing.Point(5, 34)
        Me.cmdFieldnfo.Name = "cmdFieldnfo"
        Me.cmdFieldnfo.Size = New System.Drawing.Size(98, 24)
        Me.cmdFieldnfo.TabIndex = 2
        Me.cmdFieldnfo.Text = "Feldinfo"
        '
        'cmdFieldDelete
        '
        Me.cmdFieldDelete.Location = New System.Drawing.Point(108, 34)
        Me.cmdFieldDelete.Name = "cmdFieldDelete"
        Me.cmdFieldDelete.Size = New System.Drawing.Size(98, 24)
        Me.cmdFieldDelete.TabIndex = 3
        Me.cmdFieldDelete.Text = "Feld löschen"
        '
        'PanTemplateCFG
        '
        Me.PanTemplateCFG.Controls.Add(Me.LabelTemplateCFG)
        Me.PanTemplateCFG.Controls.Add(Me.cmdTemplateCFG)
        Me.PanTemplateCFG.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanTemplateCFG.Location = New System.Drawing.Point(0, 0)
        Me.PanTemplateCFG.Name = "PanTemplateCFG"
        Me.PanTemplateCFG.Padding = New System.Windows.Forms.Padding(5)
        Me.PanTemplateCFG.Size = New System.Drawing.Size(213, 60)
        Me.PanTemplateCFG.TabIndex = 0
        '
        'LabelTemplateCFG
        '
        Appearance105.BackColor = System.Drawing.Color.Transparent
        Me.LabelTemplateCFG.Appearance = Appearance105
        Me.LabelTemplateCFG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelTemplateCFG.Location = New System.Drawing.Point(5, 5)
        Me.LabelTemplateCFG.Name = "LabelTemplateCFG"
        Me.LabelTemplateCFG.Size = New System.Drawing.Size(203, 26)
        Me.LabelTemplateCFG.TabIndex = 0
        '
        'cmdTemplateCFG
        '
        Me.cmdTemplateCFG.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cmdTemplateCFG.Location = New System.Drawing.Point(5, 31)
        Me.cmdTemplateCFG.Name = "cmdTemplateCFG"
        Me.cmdTemplateCFG.Size = New System.Drawing.Size(203, 24)
        Me.cmdTemplateCFG.TabIndex = 1
        Me.cmdTemplateCFG.Text = "Einstellungen..."
        '
        'UltraExplorerBarContainerPage
        '
        Me.UltraExplorerBarContainerPage.Controls.Add(Me.cmdFormatA4)
        Me.UltraExplorerBarContainerPage.Controls.Add(Me.cmdPageDLG)
        Me.UltraExplorerBarContainerPage.Controls.Add(Me.cmdFormatH)
        Me.UltraExplorerBarContainerPage.Controls.Add(Me.cmdFormatQ)
        Me.UltraExplorerBarContainerPage.Controls.Add(Me.cmdTxHeader)
        Me.UltraExplorerBarContainerPage.Controls.Add(Me.cmdTxHeader1)
        Me.UltraExplorerBarContainerPage.Controls.Add(Me.cmdFooter)
        Me.UltraExplorerBarContainerPage.Controls.Add(Me.cmdFooter1)
        Me.UltraExplorerBarContainerPage.Controls.Add(Me.cmdDelHeaderFooter)
        Me.UltraExplorerBarContainerPage.Controls.Add(Me.cmdParagrapDLG)
        Me.UltraExplorerBarContainerPage.Location = New System.Drawing.Point(0, 608)
        Me.UltraExplorerBarContainerPage.Name = "UltraExplorerBarContainerPage"
        Me.UltraExplorerBarContainerPage.Size = New System.Drawing.Size(213, 155)
        Me.UltraExplorerBarContainerPage.TabIndex = 1
        '
        'UltraExplorerBarContainerOBJ
        '
        Me.UltraExplorerBarContainerOBJ.Controls.Add(Me.cmdAddImage)
        Me.UltraExplorerBarContainerOBJ.Controls.Add(Me.cmdFormatImage)
        Me.UltraExplorerBarContainerOBJ.Controls.Add(Me.cmdAddFrame)
        Me.UltraExplorerBarContainerOBJ.Controls.Add(Me.cmdFormatFrame)
        Me.UltraExplorerBarContainerOBJ.Location = New System.Drawing.Point(0, 787)
        Me.UltraExplorerBarContainerOBJ.Name = "UltraExplorerBarContainerOBJ"
        Me.UltraExplorerBarContainerOBJ.Size = New System.Drawing.Size(213, 68)
        Me.UltraExplorerBarContainerOBJ.TabIndex = 2
        '
        'UltraExplorerBarContainerTBL
        '
        Me.UltraExplorerBarContainerTBL.Controls.Add(Me.cmdTableAdd)
        Me.UltraExplorerBarContainerTBL.Controls.Add(Me.cmdTableSelect)
        Me.UltraExplorerBarContainerTBL.Controls.Add(Me.cmdTableFormat)
        Me.UltraExplorerBarContainerTBL.Controls.Add(Me.cmdTableColWidth)
        Me.UltraExplorerBarContainerTBL.Controls.Add(Me.cmdTableInfo)
        Me.UltraExplorerBarContainerTBL.Controls.Add(Me.cmdTableDel)
        Me.UltraExplorerBarContainerTBL.Controls.Add(Me.cmdRowBefor)
        Me.UltraExplorerBarContainerTBL.Controls.Add(Me.cmdRowAfter)
        Me.UltraExplorerBarContainerTBL.Controls.Add(Me.cmdColBefore)
        Me.UltraExplorerBarContainerTBL.Controls.Add(Me.cmdColAfter)
        Me.UltraExplorerBarContainerTBL.Controls.Add(Me.cmdRowDelete)
        Me.UltraExplorerBarContainerTBL.Controls.Add(Me.cmdColDelete)
        Me.UltraExplorerBarContainerTBL.Location = New System.Drawing.Point(0, 879)
        Me.UltraExplorerBarContainerTBL.Name = "UltraExplorerBarContainerTBL"
        Me.UltraExplorerBarContainerTBL.Size = New System.Drawing.Size(213, 184)
        Me.UltraExplorerBarContainerTBL.TabIndex = 3
        '
        'cmdFormatA4
        '
        Me.cmdFormatA4.Location = New System.Drawing.Point(5, 5)
        Me.cmdFormatA4.Name = "cmdFormatA4"
        Me.cmdFormatA4.Size = New System.Drawing.Size(98, 24)
        Me.cmdFormatA4.TabIndex = 0
        Me.cmdFormatA4.Text = "DIN A4"
        '
        'cmdPageDLG
        '
        Me.cmdPageDLG.Location = New System.Drawing.Point(108, 5)
        Me.cmdPageDLG.Name = "cmdPageDLG"
        Me.cmdPageDLG.Size = New System.Drawing.Size(98, 24)
        Me.cmdPageDLG.TabIndex = 1
        Me.cmdPageDLG.Text = "Seite..."
        '
        'cmdFormatH
        '
        Me.cmdFormatH.Location = New System.Drawing.Point(5, 34)
        Me.cmdFormatH.Name = "cmdFormatH"
        Me.cmdFormatH.Size = New System.Drawing.Size(98, 24)
        Me.cmdFormatH.TabIndex = 2
        Me.cmdFormatH.Text = "Hochformat"
        '
        'cmdFormatQ
        '
        Me.cmdFormatQ.Location = New System.Drawing.Point(108, 34)
        Me.cmdFormatQ.Name = "cmdFormatQ"
        Me.cmdFormatQ.Size = New System.Drawing.Size(98, 24)
        Me.cmdFormatQ.TabIndex = 3
        Me.cmdFormatQ.Text = "Querformat"
        '
        'cmdTxHeader
        '
        Me.cmdTxHeader.Location = New System.Drawing.Point(5, 63)
        Me.cmdTxHeader.Name = "cmdTxHeader"
        Me.cmdTxHeader.Size = New System.Drawing.Size(98, 24)
        Me.cmdTxHeader.TabIndex = 4
        Me.cmdTxHeader.Text = "Kopfzeile"
        '
        'cmdTxHeader1
        '
        Me.cmdTxHeader1.Location = New System.Drawing.Point(108, 63)
        Me.cmdTxHeader1.Name = "cmdTxHeader1"
        Me.cmdTxHeader1.Size = New System.Drawing.Size(98, 24)
        Me.cmdTxHeader1.TabIndex = 5
        Me.cmdTxHeader1.Text = "Kopfz. Seite 1"
        '
        'cmdFooter
        '
        Me.cmdFooter.Location = New System.Drawing.Point(5, 92)
        Me.cmdFooter.Name = "cmdFooter"
        Me.cmdFooter.Size = New System.Drawing.Size(98, 24)
        Me.cmdFooter.TabIndex = 6
        Me.cmdFooter.Text = "Fußzeile"
        '
        'cmdFooter1
        '
        Me.cmdFooter1.Location = New System.Drawing.Point(108, 92)
        Me.cmdFooter1.Name = "cmdFooter1"
        Me.cmdFooter1.Size = New System.Drawing.Size(98, 24)
        Me.cmdFooter1.TabIndex = 7
        Me.cmdFooter1.Text = "Fußz. Seite 1"
        '
        'cmdDelHeaderFooter
        '
        Me.cmdDelHeaderFooter.Location = New System.Drawing.Point(5, 121)
        Me.cmdDelHeaderFooter.Name = "cmdDelHeaderFooter"
        Me.cmdDelHeaderFooter.Size = New System.Drawing.Size(98, 24)
        Me.cmdDelHeaderFooter.TabIndex = 8
        Me.cmdDelHeaderFooter.Text = "Kopf/Fuß entfernen"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdDelHeaderFooter, UltraToolTipInfo1)
        '
        'cmdParagrapDLG
        '
        Me.cmdParagrapDLG.Location = New System.Drawing.Point(108, 121)
        Me.cmdParagrapDLG.Name = "cmdParagrapDLG"
        Me.cmdParagrapDLG.Size = New System.Drawing.Size(98, 24)
        Me.cmdParagrapDLG.TabIndex = 9
        Me.cmdParagrapDLG.Text = "Absatz..."

        '
        'cmdAddImage
        '
        Me.cmdAddImage.Location = New System.Drawing.Point(5, 5)
        Me.cmdAddImage.Name = "cmdAddImage"
        Me.cmdAddImage.Size = New System.Drawing.Size(98, 24)
        Me.cmdAddImage.TabIndex = 0
        Me.cmdAddImage.Text = "Bild einfügen"
        '
        'cmdFormatImage
        '
        Me.cmdFormatImage.Location = New System.Drawing.Point(108, 5)
        Me.cmdFormatImage.Name = "cmdFormatImage"
        Me.cmdFormatImage.Size = New System.Drawing.Size(98, 24)
        Me.cmdFormatImage.TabIndex = 1
        Me.cmdFormatImage.Text = "Bild..."
        '
        'cmdAddFrame
        '
        Me.cmdAddFrame.Location = New System.Drawing.Point(5, 34)
        Me.cmdAddFrame.Name = "cmdAddFrame"
        Me.cmdAddFrame.Size = New System.Drawing.Size(98, 24)
        Me.cmdAddFrame.TabIndex = 2
        Me.cmdAddFrame.Text = "Textrahmen"
        '
        'cmdFormatFrame
        '
        Me.cmdFormatFrame.Location = New System.Drawing.Point(108, 34)
        Me.cmdFormatFrame.Name = "cmdFormatFrame"
        Me.cmdFormatFrame.Size = New System.Drawing.Size(98, 24)
        Me.cmdFormatFrame.TabIndex = 3
        Me.cmdFormatFrame.Text = "Rahmen..."

        '
        'cmdTableAdd
        '
        Me.cmdTableAdd.Location = New System.Drawing.Point(5, 5)
        Me.cmdTableAdd.Name = "cmdTableAdd"
        Me.cmdTableAdd.Size = New System.Drawing.Size(98, 24)
        Me.cmdTableAdd.TabIndex = 0
        Me.cmdTableAdd.Text = "Einfügen..."
        '
        'cmdTableSelect
        '
        Me.cmdTableSelect.Location = New System.Drawing.Point(108, 5)
        Me.cmdTableSelect.Name = "cmdTableSelect"
        Me.cmdTableSelect.Size = New System.Drawing.Size(98, 24)
        Me.cmdTableSelect.TabIndex = 1
        Me.cmdTableSelect.Text = "Markieren"
        '
        'cmdTableFormat
        '
        Me.cmdTableFormat.Location = New System.Drawing.Point(5, 34)
        Me.cmdTableFormat.Name = "cmdTableFormat"
        Me.cmdTableFormat.Size = New System.Drawing.Size(98, 24)
        Me.cmdTableFormat.TabIndex = 2
        Me.cmdTableFormat.Text = "Formatieren..."
        '
        'cmdTableColWidth
        '
        Me.cmdTableColWidth.Location = New System.Drawing.Point(108, 34)
        Me.cmdTableColWidth.Name = "cmdTableColWidth"
        Me.cmdTableColWidth.Size = New System.Drawing.Size(98, 24)
        Me.cmdTableColWidth.TabIndex = 3
        Me.cmdTableColWidth.Text = "Spaltenbreite..."
        '
        'cmdTableInfo
        '
        Me.cmdTableInfo.Location = New System.Drawing.Point(5, 63)
        Me.cmdTableInfo.Name = "cmdTableInfo"
        Me.cmdTableInfo.Size = New System.Drawing.Size(98, 24)
        Me.cmdTableInfo.TabIndex = 4
        Me.cmdTableInfo.Text = "Info"
        '
        'cmdTableDel
        '
        Me.cmdTableDel.Location = New System.Drawing.Point(108, 63)
        Me.cmdTableDel.Name = "cmdTableDel"
        Me.cmdTableDel.Size = New System.Drawing.Size(98, 24)
        Me.cmdTableDel.TabIndex = 5
        Me.cmdTableDel.Text = "Löschen"
        '
        'cmdRowBefor
        '
        Me.cmdRowBefor.Location = New System.Drawing.Point(5, 92)
        Me.cmdRowBefor.Name = "cmdRowBefor"
        Me.cmdRowBefor.Size = New System.Drawing.Size(98, 24)
        Me.cmdRowBefor.TabIndex = 6
        Me.cmdRowBefor.Text = "Zeile davor"
        '
        'cmdRowAfter
        '
        Me.cmdRowAfter.Location = New System.Drawing.Point(108, 92)
        Me.cmdRowAfter.Name = "cmdRowAfter"
        Me.cmdRowAfter.Size = New System.Drawing.Size(98, 24)
        Me.cmdRowAfter.TabIndex = 7
        Me.cmdRowAfter.Text = "Zeile danach"
        '
        'cmdColBefore
        '
        Me.cmdColBefore.Location = New System.Drawing.Point(5, 121)
        Me.cmdColBefore.Name = "cmdColBefore"
        Me.cmdColBefore.Size = New System.Drawing.Size(98, 24)
        Me.cmdColBefore.TabIndex = 8
        Me.cmdColBefore.Text = "Spalte davor"
        '
        'cmdColAfter
        '
        Me.cmdColAfter.Location = New System.Drawing.Point(108, 121)
        Me.cmdColAfter.Name = "cmdColAfter"
        Me.cmdColAfter.Size = New System.Drawing.Size(98, 24)
        Me.cmdColAfter.TabIndex = 9
        Me.cmdColAfter.Text = "Spalte danach"
        '
        'cmdRowDelete
        '
        Me.cmdRowDelete.Location = New System.Drawing.Point(5, 150)
        Me.cmdRowDelete.Name = "cmdRowDelete"
        Me.cmdRowDelete.Size = New System.Drawing.Size(98, 24)
        Me.cmdRowDelete.TabIndex = 10
        Me.cmdRowDelete.Text = "Zeile löschen"
        '
        'cmdColDelete
        '
        Me.cmdColDelete.Location = New System.Drawing.Point(108, 150)
        Me.cmdColDelete.Name = "cmdColDelete"
        Me.cmdColDelete.Size = New System.Drawing.Size(98, 24)
        Me.cmdColDelete.TabIndex = 11
        Me.cmdColDelete.Text = "Spalte löschen"
        '
        'ImageList24
        '
        Me.ImageList24.ImageStream = CType(resources.GetObject("ImageList24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList24.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList24.Images.SetKeyName(0, "Page.png")
        Me.ImageList24.Images.SetKeyName(1, "Table.png")
        Me.ImageList24.Images.SetKeyName(2, "Textfield.png")
        '
        'ImageList16
        '
        Me.ImageList16.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList16.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList16.TransparentColor = System.Drawing.Color.Transparent
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.BalloonTip
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.UltraExplorerBarContainerPage
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        Me.UltraFlowLayoutManager1.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'UltraFlowLayoutManager2
        '
        Me.UltraFlowLayoutManager2.ContainerControl = Me.UltraExplorerBarContainerTBL
        Me.UltraFlowLayoutManager2.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        Me.UltraFlowLayoutManager2.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'UltraFlowLayoutManager3
        '
        Me.UltraFlowLayoutManager3.ContainerControl = Me.UltraExplorerBarContainerOBJ
        Me.UltraFlowLayoutManager3.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        Me.UltraFlowLayoutManager3.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'UltraFlowLayoutManager4
        '
        Me.UltraFlowLayoutManager4.ContainerControl = Me.PanelTMPL2
        Me.UltraFlowLayoutManager4.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        Me.UltraFlowLayoutManager4.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraDockManager1.DefaultPaneSettings.AllowResize = Infragistics.Win.DefaultableBoolean.[True]
        DockableControlPane1.Control = Me.Sidebar
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(760, 60, 230, 591)
        DockableControlPane1.Settings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Werkzeuge"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(230, 611)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.UltraDockManager1.DragWindowStyle = Infragistics.Win.UltraWinDock.DragWindowStyle.LayeredWindowWithIndicators
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.ShowCloseButton = False
        Me.UltraDockManager1.SplitterBarWidth = 6
        Me.UltraDockManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmTextEditorUnpinnedTabAreaLeft
        '
        Me._frmTextEditorUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmTextEditorUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmTextEditorUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 50)
        Me._frmTextEditorUnpinnedTabAreaLeft.Name = "_frmTextEditorUnpinnedTabAreaLeft"
        Me._frmTextEditorUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._frmTextEditorUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 611)
        Me._frmTextEditorUnpinnedTabAreaLeft.TabIndex = 3
        '
        '_frmTextEditorUnpinnedTabAreaRight
        '
        Me._frmTextEditorUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmTextEditorUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmTextEditorUnpinnedTabAreaRight.Location = New System.Drawing.Point(984, 50)
        Me._frmTextEditorUnpinnedTabAreaRight.Name = "_frmTextEditorUnpinnedTabAreaRight"
        Me._frmTextEditorUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._frmTextEditorUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 611)
        Me._frmTextEditorUnpinnedTabAreaRight.TabIndex = 4
        '
        '_frmTextEditorUnpinnedTabAreaTop
        '
        Me._frmTextEditorUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmTextEditorUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmTextEditorUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 50)
        Me._frmTextEditorUnpinnedTabAreaTop.Name = "_frmTextEditorUnpinnedTabAreaTop"
        Me._frmTextEditorUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._frmTextEditorUnpinnedTabAreaTop.Size = New System.Drawing.Size(984, 0)
        Me._frmTextEditorUnpinnedTabAreaTop.TabIndex = 5
        '
        '_frmTextEditorUnpinnedTabAreaBottom
        '
        Me._frmTextEditorUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmTextEditorUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmTextEditorUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 661)
        Me._frmTextEditorUnpinnedTabAreaBottom.Name = "_frmTextEditorUnpinnedTabAreaBottom"
        Me._frmTextEditorUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._frmTextEditorUnpinnedTabAreaBottom.Size = New System.Drawing.Size(984, 0)
        Me._frmTextEditorUnpinnedTabAreaBottom.TabIndex = 6
        '
        '_frmTextEditorAutoHideControl
        '
        Me._frmTextEditorAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmTextEditorAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmTextEditorAutoHideControl.Name = "_frmTextEditorAutoHideControl"
        Me._frmTextEditorAutoHideControl.Owner = Me.UltraDockManager1
        Me._frmTextEditorAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmTextEditorAutoHideControl.TabIndex = 7
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Right
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(746, 50)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(236, 611)
        Me.WindowDockingArea1.TabIndex = 8
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Sidebar)
        Me.DockableWindow1.Location = New System.Drawing.Point(6, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(230, 611)
        Me.DockableWindow1.TabIndex = 9
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.ImageListSmall = Me.ImageList16
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, PopupMenuTool5, PopupMenuTool6})
        UltraToolbar1.Text = "Menü"
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11})
        UltraToolbar2.Text = "Standard"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        PopupMenuTool7.SharedPropsInternal.Caption = "Datei"
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool13, ButtonTool14, PopupMenuTool8, ButtonTool15, ButtonTool16, ButtonTool17})
        PopupMenuTool9.SharedPropsInternal.Caption = "Exportieren"
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21})
        PopupMenuTool10.SharedPropsInternal.Caption = "Bearbeiten"
        ButtonTool24.InstanceProps.IsFirstInGroup = True
        ButtonTool28.InstanceProps.IsFirstInGroup = True
        ButtonTool30.InstanceProps.IsFirstInGroup = True
        PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31})
        PopupMenuTool11.SharedPropsInternal.Caption = "Einfügen"
        ButtonTool35.InstanceProps.IsFirstInGroup = True
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35})
        PopupMenuTool12.SharedPropsInternal.Caption = "Format"
        ButtonTool40.InstanceProps.IsFirstInGroup = True
        ButtonTool41.InstanceProps.IsFirstInGroup = True
        PopupMenuTool12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool36, ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool42})
        PopupMenuTool13.SharedPropsInternal.Caption = "Tabelle"
        ButtonTool48.InstanceProps.IsFirstInGroup = True
        ButtonTool52.InstanceProps.IsFirstInGroup = True
        PopupMenuTool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool43, ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool52, ButtonTool53, ButtonTool54})
        PopupMenuTool14.SharedPropsInternal.Caption = "Vorlage"
        PopupMenuTool14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool55, ButtonTool56})
        PopupMenuTool15.SharedPropsInternal.Caption = "Textfeld"
        ButtonTool59.InstanceProps.IsFirstInGroup = True
        PopupMenuTool15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool57, ButtonTool58, ButtonTool59, ButtonTool60, ButtonTool61})
        ButtonTool62.SharedPropsInternal.Caption = "Öffnen..."
        ButtonTool62.SharedPropsInternal.ToolTipText = "Dokument öffnen"
        ButtonTool63.SharedPropsInternal.Caption = "Speichern"
        ButtonTool63.SharedPropsInternal.ToolTipText = "Dokument speichern"
        ButtonTool64.SharedPropsInternal.Caption = "Speichern unter..."
        ButtonTool65.SharedPropsInternal.Caption = "PDF-Datei..."
        ButtonTool65.SharedPropsInternal.ToolTipText = "Als PDF-Datei speichern"
        ButtonTool66.SharedPropsInternal.Caption = "Word-Datei (DOCX)..."
        ButtonTool67.SharedPropsInternal.Caption = "HTML-Datei..."
        ButtonTool68.SharedPropsInternal.Caption = "HTM-Datei..."
        ButtonTool69.SharedPropsInternal.Caption = "Drucken"
        ButtonTool69.SharedPropsInternal.ToolTipText = "Sofort drucken (Standarddrucker)"
        ButtonTool70.SharedPropsInternal.Caption = "Drucken..."
        ButtonTool70.SharedPropsInternal.ToolTipText = "Drucker und Seiten wählen"
        ButtonTool71.SharedPropsInternal.Caption = "Schließen"
        ButtonTool72.SharedPropsInternal.Caption = "Rückgängig"
        ButtonTool73.SharedPropsInternal.Caption = "Wiederholen"
        ButtonTool74.SharedPropsInternal.Caption = "Ausschneiden"
        ButtonTool75.SharedPropsInternal.Caption = "Kopieren"
        ButtonTool76.SharedPropsInternal.Caption = "Einfügen"
        ButtonTool77.SharedPropsInternal.Caption = "Alles markieren"
        ButtonTool78.SharedPropsInternal.Caption = "Suchen..."
        ButtonTool79.SharedPropsInternal.Caption = "Ersetzen..."
        ButtonTool80.SharedPropsInternal.Caption = "Zeichen..."
        ButtonTool81.SharedPropsInternal.Caption = "Absatz..."
        ButtonTool82.SharedPropsInternal.Caption = "Bild..."
        ButtonTool82.SharedPropsInternal.ToolTipText = "Bild an der Cursorposition einfügen"
        ButtonTool83.SharedPropsInternal.Caption = "Bild (fest)..."
        ButtonTool83.SharedPropsInternal.ToolTipText = "Bild fest auf der Seite einfügen"
        ButtonTool84.SharedPropsInternal.Caption = "Textrahmen"
        ButtonTool85.SharedPropsInternal.Caption = "Zeichen..."
        ButtonTool86.SharedPropsInternal.Caption = "Absatz..."
        ButtonTool87.SharedPropsInternal.Caption = "Aufzählung"
        ButtonTool88.SharedPropsInternal.Caption = "Tabulatoren..."
        ButtonTool89.SharedPropsInternal.Caption = "Seite einrichten..."
        ButtonTool90.SharedPropsInternal.Caption = "Bild..."
        ButtonTool91.SharedPropsInternal.Caption = "Textrahmen..."
        ButtonTool92.SharedPropsInternal.Caption = "Feldinfo"
        ButtonTool92.SharedPropsInternal.Category = "FLD"
        ButtonTool93.SharedPropsInternal.Caption = "Feld löschen"
        ButtonTool93.SharedPropsInternal.Category = "FLD"
        ButtonTool94.SharedPropsInternal.Caption = "Tabelle einfügen..."
        ButtonTool94.SharedPropsInternal.Category = "TBL"
        ButtonTool95.SharedPropsInternal.Caption = "Tabelle markieren"
        ButtonTool95.SharedPropsInternal.Category = "TBL"
        ButtonTool96.SharedPropsInternal.Caption = "Tabelle formatieren..."
        ButtonTool96.SharedPropsInternal.Category = "TBL"
        ButtonTool97.SharedPropsInternal.Caption = "Spaltenbreite..."
        ButtonTool97.SharedPropsInternal.Category = "TBL"
        ButtonTool98.SharedPropsInternal.Caption = "Tabelleninfo"
        ButtonTool98.SharedPropsInternal.Category = "TBL"
        ButtonTool99.SharedPropsInternal.Caption = "Zeile danach"
        ButtonTool99.SharedPropsInternal.Category = "TBL"
        ButtonTool100.SharedPropsInternal.Caption = "Zeile davor"
        ButtonTool100.SharedPropsInternal.Category = "TBL"
        ButtonTool101.SharedPropsInternal.Caption = "Spalte danach"
        ButtonTool101.SharedPropsInternal.Category = "TBL"
        ButtonTool102.SharedPropsInternal.Caption = "Spalte davor"
        ButtonTool102.SharedPropsInternal.Category = "TBL"
        ButtonTool103.SharedPropsInternal.Caption = "Zeile löschen"
        ButtonTool103.SharedPropsInternal.Category = "TBL"
        ButtonTool104.SharedPropsInternal.Caption = "Spalte löschen"
        ButtonTool104.SharedPropsInternal.Category = "TBL"
        ButtonTool105.SharedPropsInternal.Caption = "Tabelle löschen"
        ButtonTool105.SharedPropsInternal.Category = "TBL"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool7, PopupMenuTool9, PopupMenuTool10, PopupMenuTool11, PopupMenuTool12, PopupMenuTool13, PopupMenuTool14, PopupMenuTool15, ButtonTool62, ButtonTool63, ButtonTool64, ButtonTool65, ButtonTool66, ButtonTool67, ButtonTool68, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72, ButtonTool73, ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool77, ButtonTool78, ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84, ButtonTool85, ButtonTool86, ButtonTool87, ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92, ButtonTool93, ButtonTool94, ButtonTool95, ButtonTool96, ButtonTool97, ButtonTool98, ButtonTool99, ButtonTool100, ButtonTool101, ButtonTool102, ButtonTool103, ButtonTool104, ButtonTool105})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmTXT_Toolbars_Dock_Area_Left
        '
        Me._frmTXT_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmTXT_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmTXT_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmTXT_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmTXT_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 50)
        Me._frmTXT_Toolbars_Dock_Area_Left.Name = "_frmTXT_Toolbars_Dock_Area_Left"
        Me._frmTXT_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 611)
        Me._frmTXT_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmTXT_Toolbars_Dock_Area_Right
        '
        Me._frmTXT_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmTXT_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmTXT_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmTXT_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmTXT_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(984, 50)
        Me._frmTXT_Toolbars_Dock_Area_Right.Name = "_frmTXT_Toolbars_Dock_Area_Right"
        Me._frmTXT_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 611)
        Me._frmTXT_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmTXT_Toolbars_Dock_Area_Bottom
        '
        Me._frmTXT_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmTXT_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmTXT_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmTXT_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmTXT_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 661)
        Me._frmTXT_Toolbars_Dock_Area_Bottom.Name = "_frmTXT_Toolbars_Dock_Area_Bottom"
        Me._frmTXT_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(984, 0)
        Me._frmTXT_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmTXT_Toolbars_Dock_Area_Top
        '
        Me._frmTXT_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmTXT_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmTXT_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmTXT_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmTXT_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmTXT_Toolbars_Dock_Area_Top.Name = "_frmTXT_Toolbars_Dock_Area_Top"
        Me._frmTXT_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(984, 50)
        Me._frmTXT_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frmTextEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 661)
        Me.Controls.Add(Me.frmTXT_Fill_Panel)
        Me.Controls.Add(Me._frmTextEditorAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._frmTextEditorUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmTextEditorUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmTextEditorUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmTextEditorUnpinnedTabAreaRight)
        Me.Controls.Add(Me._frmTXT_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmTXT_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmTXT_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmTXT_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTextEditor"
        Me.Text = "Textverarbeitung"
        Me.frmTXT_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmTXT_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.PanelName.ResumeLayout(False)
        Me.PanelName.PerformLayout()
        CType(Me.UltraTextEditorName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraStatusBar1.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.UltraTrackEditorZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sidebar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Sidebar.ResumeLayout(False)
        Me.UltraExplorerBarContainerTMPL.ResumeLayout(False)
        Me.PanelTMPL3.ResumeLayout(False)
        Me.PanTemplateCFG.ResumeLayout(False)
        Me.UltraExplorerBarContainerPage.ResumeLayout(False)
        Me.UltraExplorerBarContainerOBJ.ResumeLayout(False)
        Me.UltraExplorerBarContainerTBL.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFlowLayoutManager2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFlowLayoutManager3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFlowLayoutManager4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents frmTXT_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _frmTXT_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmTXT_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmTXT_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmTXT_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents RulerBar2 As TXTextControl.RulerBar
    Friend WithEvents RulerBar1 As TXTextControl.RulerBar
    Friend WithEvents ButtonBar1 As TXTextControl.ButtonBar
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents UltraTrackEditorZoom As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TextControl2 As TXTextControl.TextControl
    Friend WithEvents ImageList24 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList16 As System.Windows.Forms.ImageList
    Friend WithEvents _frmTextEditorAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _frmTextEditorUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmTextEditorUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmTextEditorUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmTextEditorUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents Sidebar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraExplorerBarContainerOBJ As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerPage As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerTBL As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents cmdFormatH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdFormatQ As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdFormatA4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPageDLG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTxHeader1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTxHeader As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraExplorerBarContainerTMPL As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents cmdTmplTable As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraFlowLayoutManager2 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents UltraFlowLayoutManager3 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents cmdFooter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdFooter1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraFlowLayoutManager4 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents cmdParagrapDLG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdAddImage As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdFormatImage As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdAddFrame As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdFormatFrame As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdRowDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdColAfter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdColBefore As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdColDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdRowAfter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdRowBefor As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTableAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTableSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTableDel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTableFormat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTableInfo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelTMPL3 As System.Windows.Forms.Panel
    Friend WithEvents PanelTMPL2 As System.Windows.Forms.Panel
    Friend WithEvents cmdFieldDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdFieldnfo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdDelHeaderFooter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelTemplateCFG As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdTemplateCFG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PanTemplateCFG As System.Windows.Forms.Panel
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTableColWidth As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelName As System.Windows.Forms.Panel
    Friend WithEvents UltraTextEditorName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraNumericZoom As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
