Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class rptReservationSourceAnalysis_ByBuilding
    Inherits DataDynamics.ActiveReports.ActiveReport

End Class
