<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class garroBex
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are declared WithEvents, any method with a Handles clause naming one
    ''' of them is attached when the field is assigned and detached when it is reassigned or set to
    ''' Nothing. Friend access lets other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdLcFile As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' A tab page control holds the contents of one tab page of an Infragistics tab control, so the
    ''' controls placed on it show only while that tab is selected.
    ''' </summary>
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdCustomerInput As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents panInfoRegOnce As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel29 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdBack1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdBack2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdBack3 As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' An option set presents several choices, and only one can be selected at a time.
    ''' </summary>
    Friend WithEvents UltraOptionLcFile As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lcName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents panLcName As System.Windows.Forms.Panel
    Friend WithEvents UltraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel32 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelConnect As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' This is a second tab page host, and it works the same way as UltraTabPageControl7.
    ''' </summary>
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdBildClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdBildGo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelBildInfo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel34 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' A TableLayoutPanel arranges its child controls in a grid of rows and columns and resizes
    ''' them with the grid.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel

    ''' <summary>
    ''' Only this class's own code can set this private field, and it holds the default value of its
    ''' type until that code assigns it. It is not declared WithEvents, so no Handles clause can
    ''' attach to it.
    ''' </summary>
    Private ApplicationType As SDSLC.TypDrabetroApplication


    ''' <summary>
    ''' Callers get the array itself, not a copy, so changing its elements changes the dialog's
    ''' data. It stays Nothing until something assigns it, so check for Nothing before reading it.
    ''' </summary>
    Public CustomerLC As Byte()
    ''' <summary>
    ''' This works the same as CustomerLC: callers share the array, and it is Nothing until
    ''' assigned.
    ''' </summary>
    Public ApplicationLC As Byte()


End Class
