' Report class whose constructor only calls InitializeComponent to set itself up.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptCategoryCalculations

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
