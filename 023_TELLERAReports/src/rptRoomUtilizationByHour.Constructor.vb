' Declares the report's page sections, builds its layout in the constructor and frees its
' component container when disposed.
Option Explicit On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data

Partial Public Class rptRoomUtilizationByHour
  Inherits DataDynamics.ActiveReports.ActiveReport

  Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
  Private WithEvents Detail As DataDynamics.ActiveReports.Detail
  Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

  Sub New()
    InitializeComponent()
  End Sub

  ''' <summary>
  ''' Built once as each instance is created, so later changes to the singular title setting don't
  ''' reach an existing report.
  ''' </summary>
  Private strReportName As String = "Hourly " & Variables.TELLERASettings.RoomTitleSingular & " Utilization"

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The component container is released only on explicit disposal, and only when one exists.
    If disposing AndAlso Components IsNot Nothing Then
      Components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

End Class
