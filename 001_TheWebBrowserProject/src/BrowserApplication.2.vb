Partial Public Class BrowserApplication
    Inherits System.Windows.Forms.UserControl

End Class
