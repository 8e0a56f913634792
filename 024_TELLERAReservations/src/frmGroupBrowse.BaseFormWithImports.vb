Imports TELLERA.Common.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Partial Public Class frmGroupBrowse
    Inherits TELLERA.Common.BaseObjects.GenericForm

End Class
