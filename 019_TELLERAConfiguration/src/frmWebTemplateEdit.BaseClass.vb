#Region "Imports"

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.SqlDtos
Imports TELLERA.Common.Controls

#End Region

Partial Public Class frmWebTemplateEdit
    Inherits EditForm

End Class
