Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class rptCategoryCalculations
    Inherits ActiveReport
End Class
