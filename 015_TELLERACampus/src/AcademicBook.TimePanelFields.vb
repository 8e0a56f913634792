' Declares panels and labels of the AcademicBook user control as Friend WithEvents fields, so
' Handles clauses in the class can attach to their events; assigning a new control to a field
' moves those handlers to it.
Partial Public Class AcademicBook
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents pnlTime As System.Windows.Forms.Panel
    Friend WithEvents lblTime As TELLERA.Common.Controls.Label
    Friend WithEvents pnlTimeBase As System.Windows.Forms.Panel
    Friend WithEvents Label22 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlTicks As System.Windows.Forms.Panel
    Friend WithEvents pnlRoomHideAutoScroll As System.Windows.Forms.Panel
End Class
