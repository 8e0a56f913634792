' Constructs and disposes an ActiveReports report that holds a title string and page header,
' detail and page footer sections, calling InitializeComponent on construction.
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Configuration
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Barcode



Partial Public Class rptResourceUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

    Dim strReportName As String = "Hourly Resource Inventory Utilization"
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is released only on explicit disposal when it exists, and the base Dispose
        ' runs afterwards in every case.
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
