' Declares some of the form's controls as WithEvents fields, so the class's methods can handle
' their events through Handles clauses.
Partial Class frmGroupEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    Friend WithEvents btnWebUserDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents Label18 As TELLERA.Common.Controls.Label
    Friend WithEvents chkDisplayOnWeb As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnEmailSearch As TELLERA.Common.Controls.SearchButton
End Class
