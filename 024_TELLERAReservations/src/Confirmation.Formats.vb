' Defines the numbered choices for how confirmations are ordered or selected when reported.
Imports TELLERA.Common.Globals

Partial Public Class Confirmation
    Inherits TELLERA.Common.BaseObjects.ReportSetup

#Region "Constants"
    Public Enum ConfirmationFormat
        ByBookingDate = 1
        ByDateAdded = 2
        ByDateChanged = 3
    End Enum
#End Region

End Class
