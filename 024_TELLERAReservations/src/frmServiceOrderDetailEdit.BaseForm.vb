Partial Class frmServiceOrderDetailEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

End Class
