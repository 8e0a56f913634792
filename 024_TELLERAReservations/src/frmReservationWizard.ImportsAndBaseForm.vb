#Region "Imports"
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Common.Data
#End Region

Partial Public Class frmReservationWizard
  Inherits GenericForm

End Class
