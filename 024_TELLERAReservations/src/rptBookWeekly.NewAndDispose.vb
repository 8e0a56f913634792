' Builds the weekly reservation book report through designer setup, and on disposal frees its
' component container before the base report runs its own cleanup.
Imports TELLERA.ConfigurationManager
Imports TELLERA.Configuration

Partial Public Class rptBookWeekly
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    Private strReportName As String = "Reservation Book"
    Dim alinTicks As New ArrayList

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on an explicit Dispose call, not during
        ' finalization, and only when a container exists.
        If disposing AndAlso MyBase.Components IsNot Nothing Then
            MyBase.Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
