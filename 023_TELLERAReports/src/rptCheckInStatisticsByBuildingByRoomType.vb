' Formats the check-in statistics report. At report start, global settings fill the company name,
' product label, title and room-type heading. Each detail row, building group footer and report
' footer then computes check-in activity as a percentage of bookings. The page footer shows a date
' and a page caption. Every handler passes exceptions to ErrorHandler.
Imports TELLERA.Common
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals

Public Class rptCheckInStatisticsByBuildingByRoomType

    Inherits DataDynamics.ActiveReports.ActiveReport
    ''' <summary>
    ''' Used as the report title at start and returned by ReportName.
    ''' </summary>
    Dim strReportName As String = "Check In Statistics"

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

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Builds the caption from the two page text boxes, for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

    Private Sub rptCheckInStatisticsByBuildingByRoomType_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            ' The column heading follows the configured room title, so a singular title of "Room"
            ' gives "Room Type".
            lblRoomType.Text = Variables.TELLERASettings.RoomTitleSingular & " Type"
            lblReportTitle.Text = strReportName
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Try
            ' If either value is zero after Nz, the percent is 0, so no division by zero happens.
            If Nz(txtCheckInActivity.Value, 0) = 0 OrElse Nz(txtBookingCount.Value, 0) = 0 Then
                txtPercent.Value = 0
            Else
                ' For example, 15 check-ins over 60 bookings gives (15 / 60) * 100 = 25.
                txtPercent.Value = (txtCheckInActivity.Value / txtBookingCount.Value) * 100
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ReportFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ReportFooter.Format
        Try
            ' Uses the same zero guard as the detail row, applied to the grand totals.
            If Nz(txtTotalBookings.Value, 0) = 0 OrElse Nz(txtGrandTotalCheckInActivity.Value, 0) = 0 Then
                rfPercent.Value = 0
            Else
                rfPercent.Value = (txtGrandTotalCheckInActivity.Value / txtTotalBookings.Value) * 100
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub gfBuilding_Format(ByVal sender As Object, ByVal e As EventArgs) Handles gfBuilding.Format
        Try
            ' Uses the building group totals, so each building shows its own rate.
            If Nz(txtTotalCheckInActivity.Value, 0) = 0 OrElse Nz(txtTotalBookingCount.Value, 0) = 0 Then
                txtTotalPercent.Value = 0
            Else
                txtTotalPercent.Value = (txtTotalCheckInActivity.Value / txtTotalBookingCount.Value) * 100
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


End Class
