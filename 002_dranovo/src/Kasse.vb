' Declares the controls and state fields of a Windows Forms window. Most controls are Infragistics
' buttons, labels, picture boxes, panels, a tab page and a grid combo, alongside standard panels
' and a TableLayoutPanel. The DesignerGenerated attribute marks the class for the Windows Forms
' designer, and Partial lets other declarations of Kasse add members to the same class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Kasse
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so that methods with a Handles clause can attach to its
    ''' events, and Friend so that code in the same assembly can reach it.
    ''' </summary>
    Friend WithEvents appPrintTemplates As Infragistics.Win.Misc.UltraButton
    Friend WithEvents appDatevKeys As Infragistics.Win.Misc.UltraButton
    Friend WithEvents appCFG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents appAnfangsBestand As Infragistics.Win.Misc.UltraButton
    Friend WithEvents modStatistic As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel29 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents appManageCBX As Infragistics.Win.Misc.UltraButton
    Friend WithEvents appDB As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraFormattedLinkLabel2 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraLabel32 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel33 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox3 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraPictureBox4 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel34 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPanel5 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents appAnalyse1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents modTXT1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents appStatistic1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents appResetTestData As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelVersionNR As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents appBookingTemplates As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' UltraCombo is Infragistics' grid-backed dropdown, so its rows can carry several columns.
    ''' </summary>
    Friend WithEvents ComboMatchTMPLB As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

    ''' <summary>
    ''' As a Boolean field it starts as False until some code sets it.
    ''' </summary>
    Public geladen As Boolean
    ''' <summary>
    ''' This reference stays Nothing until it is assigned, so calls on it before assignment would
    ''' throw a NullReferenceException.
    ''' </summary>
    Public cdTemplates As clsDataOperator
    ''' <summary>
    ''' Dim at class level makes this field Private, and it defaults to False.
    ''' </summary>
    Dim ShowSummary As Boolean

End Class
