' Adds two event-capable label fields to this edit form's partial class.
Partial Class frmRoomEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
End Class
