Partial Class dlgColorSelector
    Inherits System.Windows.Forms.Form

End Class
