Partial Class drabetroDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents ImageListDropDown As System.Windows.Forms.ImageList
    Friend WithEvents ImageNavLeft32 As System.Windows.Forms.ImageList
    Friend WithEvents ImageNavRight32 As System.Windows.Forms.ImageList
    Friend WithEvents Image16 As System.Windows.Forms.ImageList
    Friend WithEvents EditorTimer As System.Windows.Forms.Timer
    Friend WithEvents mRangeTimer As System.Windows.Forms.Timer
    Friend WithEvents mYearTimer As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DateRangeCaption As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dropDownSelector As Infragistics.Win.Misc.UltraButton
    Friend WithEvents nextRange As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents prevRange As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraPanelRange As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents cmdRangeNow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rangeDown As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents r0 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents r1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents r2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents r3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents r4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents r5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents r6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents rangeUp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraPanelWheel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents cmdWheelExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdWheelOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdWheel As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraPanelSelector As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents m1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents m2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents m3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents m4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents m5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents m6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents m7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents m8 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents m9 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents m10 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents m11 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents m12 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Q1 As Infragistics.Win.Misc.UltraButton
End Class
