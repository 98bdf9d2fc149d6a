' Designer-generated half of a partial UserControl, declaring its Infragistics panel, docking
' areas, dockable windows and labels as WithEvents fields that Handles clauses can bind to.
Imports Infragistics.Win.UltraWinChart
Imports System.Collections.ObjectModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class templateUltraChart
    Inherits System.Windows.Forms.UserControl

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraPanel4 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents WindowDockingArea4 As Infragistics.Win.UltraWinDock.WindowDockingArea
    ''' <summary>
    ''' Dockable windows live inside docking areas, and Friend access lets other code in the same
    ''' assembly reach them.
    ''' </summary>
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' Dim in a class body makes this Private, and with no initializer it stays Nothing until a
    ''' collection is assigned.
    ''' </summary>
    Dim RwLabels As Collection(Of String)
End Class
