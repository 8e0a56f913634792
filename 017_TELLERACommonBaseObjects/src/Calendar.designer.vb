Partial Class Calendar
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents pnlWeekDay4 As System.Windows.Forms.Panel
    Friend WithEvents lbl39 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl32 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl25 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl18 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl11 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl04 As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlWeekDay3 As System.Windows.Forms.Panel
    Friend WithEvents lbl38 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl31 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl24 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl17 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl10 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl03 As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlWeekDay2 As System.Windows.Forms.Panel
    Friend WithEvents lbl37 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl30 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl23 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl16 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl09 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl02 As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlWeekDay1 As System.Windows.Forms.Panel
    Friend WithEvents lbl36 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl29 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl22 As System.Windows.Forms.LinkLabel
End Class
