Partial Class AcademicBook
    Inherits System.Windows.Forms.UserControl

End Class
