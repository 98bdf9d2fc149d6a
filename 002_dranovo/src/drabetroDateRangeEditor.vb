' Declares the designer-managed parts of a user control for picking date ranges: tab pages for
' month, quarter and free-range choices, toolbar dock areas, a year-select button and two
' drabetroDateEditor controls. It also holds several drabetroDateRange values and a
' DateRangeChanged event that subscribers can attach to.
Imports System.Collections.ObjectModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class drabetroDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents UltraTabPageMonth As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageQuarter As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageFreeRange As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ClientArea_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    ''' <summary>
    ''' These four dock areas are the edges where UltraToolbarsManager2 places toolbars around
    ''' ClientArea_Fill_Panel.
    ''' </summary>
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_1_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_1_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_1_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_1_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents cmdYearSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    ''' <summary>
    ''' Both date fields use the same editor type, so they share its input behavior.
    ''' </summary>
    Friend WithEvents UltraDateTimeVon As drabetroDateEditor
    Friend WithEvents UltraDateTimeBis As drabetroDateEditor

#Region "DATEN"
    ''' <summary>
    ''' Only this range field is private; the three below are public.
    ''' </summary>
    Private wheelSpan As drabetroDateRange

    ''' <summary>
    ''' These public fields can be read or replaced by any caller directly, and assigning them
    ''' raises no event.
    ''' </summary>
    Public ZRSpan As drabetroDateRange
    Public FreeSpan As drabetroDateRange
    Public StatisticSpan As drabetroDateRange
#End Region

    ''' <summary>
    ''' Subscribers attach with AddHandler or Handles, and the class must use RaiseEvent to notify
    ''' them.
    ''' </summary>
    Public Event DateRangeChanged As DateRangeChangedEventHandler


    ' Statistik Options

End Class
