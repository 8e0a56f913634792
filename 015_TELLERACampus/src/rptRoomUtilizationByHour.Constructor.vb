' Builds the hourly utilization report through its designer components and releases those
' components when the report is disposed.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Imports TELLERA.Common.DataAccess.SQLUtil
Imports TELLERA.Common.Globals
Imports System.Windows.Forms
Imports TELLERA.Common.BaseObjects

Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    ''' <summary>
    ''' Evaluated once per instance, before InitializeComponent runs; a singular room title of
    ''' "Room" yields "Hourly Room Utilization".
    ''' </summary>
    Private strReportName As String = "Hourly " & Variables.TELLERASettings.RoomTitleSingular & " Utilization"

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is true and they exist; the base call runs
        ' either way.
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
