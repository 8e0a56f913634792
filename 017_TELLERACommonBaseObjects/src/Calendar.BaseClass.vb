Partial Public Class Calendar
    Inherits System.Windows.Forms.UserControl
End Class
