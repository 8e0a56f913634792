Partial Public Class rptResourceUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport
#Region " ActiveReports Designer generated code "

#End Region

End Class
