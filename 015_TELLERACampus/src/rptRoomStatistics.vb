' Builds a classroom utilization report that lists room rows grouped by building and computes
' utilization and seat-fill percentages for each building and for the whole report. FetchData
' copies each row's available hours and enrollment mode into class fields. The building group
' header stores the building name, and the group footer and report footer then read those fields.
' In each footer, summed class hours are divided by available hours times record count, and
' enrollment is divided by capacity. Every handler passes exceptions to the shared ErrorHandler
' instead of stopping rendering.
#Region "Options"

Option Explicit On 

#End Region

#Region "Imports"

Imports TELLERA.Configuration
Imports TELLERA.Common.Data
Imports TELLERA.Common.Data.SQLData
Imports TELLERA.Common.BaseObjects
Imports System.Drawing.Printing
Imports System.Windows.Forms

#End Region

Public Class rptRoomStatistics
#Region "Class Level Declarations"
    'Used to hold the Report Name that display on the Detail part of the report
    Private strReportName As String = "Classroom Utilization"
    ''' <summary>
    ''' Holds the TotalAvailableHours of the most recently fetched row; the footers multiply it by a
    ''' record count to get the hours available, e.g. 40 hours times 5 rows gives a 200-hour
    ''' denominator.
    ''' </summary>
    Private sngTotalAvailableHours As Single
    ''' <summary>
    ''' Decides whether the footers use summed actual or estimated enrollment for seat fill; it
    ''' comes from the most recently fetched row.
    ''' </summary>
    Private blnUseActualCount As Boolean
    ''' <summary>
    ''' Set by the building group header and read by the matching group footer to label its totals.
    ''' </summary>
    Private strBuilding As String
#End Region

#Region "Public Declarations"

    ''' <summary>
    ''' Write-only, so callers can set the comment text box but cannot read it back through this
    ''' class.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
#End Region

#Region "EventHandlers"

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each data row and overwrites both fields, so footers use whatever the last fetched
    ''' row held; if a conversion throws, the error is reported and the field keeps its earlier
    ''' value.
    ''' </summary>
    Private Sub rptRoomStatistics_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            sngTotalAvailableHours = CSng(Me.Fields("TotalAvailableHours").Value)
            blnUseActualCount = CBool(Me.Fields("UseActualCount").Value)
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptRoomStatistics_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Header labels come from global settings once, before any row is formatted.
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            lblBuilding.Text = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular
            lblRoomDescription.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' This replaces the text the OutputFormat produced, formatting the raw field value under "p2" as the footers do.
            txtUtilization.Text = TELLERA.Common.Globals.Functions.TrimPercent(Format(txtUtilization.Value, "p2"))
            txtSeatFill.Text = TELLERA.Common.Globals.Functions.TrimPercent(Format(txtSeatFill.Value, "p2"))
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    'Assign Building
    Private Sub ghBuilding_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghBuilding.Format
        Try
            ' Captures the building text while its header formats, so the group footer can repeat
            ' the name.
            strBuilding = txtBuildingDescription.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    'Calculate Utilization and Seat Fill
    Private Sub gfBuilding_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfBuilding.Format
        Try
            'Check for Zero Hours or Total Record Count
            If (sngTotalAvailableHours * txtTotalRecordCount.Value) = 0 Then
                txtTotalUtilization.Text = TELLERA.Common.Globals.Functions.TrimPercent(Format(0, "p2"))
            Else
                ' Example: 150 summed class hours over 40 hours times 5 rows gives 150 / 200 =
                ' 0.75, which "p2" formats as 75.00 before TrimPercent.
                txtTotalUtilization.Text = TELLERA.Common.Globals.Functions.TrimPercent(Format(txtTotalClassHours.Value / (sngTotalAvailableHours * txtTotalRecordCount.Value), "p2"))
            End If

            'Check if MaxCapacity = 0
            If txtTotalMaxCapacity.Value = 0 Then
                txtTotalSeatFill.Text = TELLERA.Common.Globals.Functions.TrimPercent(Format(0, "p2"))
            ElseIf blnUseActualCount Then
                txtTotalSeatFill.Text = TELLERA.Common.Globals.Functions.TrimPercent(Format(txtTotalActualEnrollment.Value / txtTotalMaxCapacity.Value, "p2"))
            Else
                txtTotalSeatFill.Text = TELLERA.Common.Globals.Functions.TrimPercent(Format(txtTotalEstimatedEnrollment.Value / txtTotalMaxCapacity.Value, "p2"))
            End If
            ' The "#.##" format drops trailing zeros, so 200 prints as "200" and 37.25 as "37.25".
            txtTotal.Text = "Total for " & strBuilding & " (" & Format(sngTotalAvailableHours * txtTotalRecordCount.Value, "#.##") & " Hours)"
            txtAverage.Text = "Average for " & strBuilding & " (" & Format(sngTotalAvailableHours * txtTotalRecordCount.Value, "#.##") & " Hours)"
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    'Calculate Grand Utilization and Grand Seat Fill
    Private Sub ReportFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter.Format
        Try
            'Check for Zero Hours or Total Record Count
            If (sngTotalAvailableHours * txtGrandTotalRecordCount.Value) = 0 Then
                txtGrandTotalUtilization.Text = TELLERA.Common.Globals.Functions.TrimPercent(Format(0, "p2"))
            Else
                txtGrandTotalUtilization.Text = TELLERA.Common.Globals.Functions.TrimPercent(Format(txtGrandTotalClassHours.Value / (sngTotalAvailableHours * txtGrandTotalRecordCount.Value), "p2"))
            End If

            'Check if MaxCapacity = 0
            If txtGrandTotalMaxCapacity.Value = 0 Then
                txtGrandTotalSeatFill.Text = TELLERA.Common.Globals.Functions.TrimPercent(Format(0, "p2"))
            ElseIf blnUseActualCount Then
                ' CInt rounds the enrollment grand total to a whole number before dividing, unlike
                ' the group footer, which divides the raw sums.
                txtGrandTotalSeatFill.Text = TELLERA.Common.Globals.Functions.TrimPercent(Format(CInt(txtGrandTotalActualEnrollment.Value) / txtGrandTotalMaxCapacity.Value, "p2"))
            Else
                txtGrandTotalSeatFill.Text = TELLERA.Common.Globals.Functions.TrimPercent(Format(CInt(txtGrandTotalEstimatedEnrollment.Value) / txtGrandTotalMaxCapacity.Value, "p2"))
            End If
            ' Uses the plural building title from settings because the grand total covers all
            ' buildings rather than one name.
            txtGrandTotal.Text = "Total for all " & TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitlePlural & " (" & Format(sngTotalAvailableHours * txtGrandTotalRecordCount.Value, "#.##") & " Hours)"
            txtGrandAvg.Text = "Average for all " & TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitlePlural & " (" & Format(sngTotalAvailableHours * txtGrandTotalRecordCount.Value, "#.##") & " Hours)"
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
