Partial Class frmGroupBrowse
    Inherits TELLERA.Common.BaseObjects.GenericForm

End Class
