Partial Class drabetroColorPicker
    Inherits System.Windows.Forms.UserControl

End Class
