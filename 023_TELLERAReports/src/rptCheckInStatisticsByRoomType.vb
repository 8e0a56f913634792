' Sets up and fills a check-in statistics report. At report start the header labels come from
' global settings. Each detail row computes a check-in percentage, the report footer computes the
' same for the totals, and each page footer shows the date and page count. Every handler passes
' any exception to Functions.ErrorHandler.
Imports System
Imports TELLERA.Common.Globals
Public Class rptCheckInStatisticsByRoomType

#Region "Property Declarations"
	Private strReportName As String = "Check In Statistics"
#End Region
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
			lblReportFooterDate.Text = Functions.GetReportFooterDate
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
		Try
			' Builds text such as "Page 2 of 5" from the two page-number fields.
			lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub rptCheckInStatisticsByRoomType_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
		Try
			lblCompanyName.Text = Variables.TELLERASettings.CompanyName
			' The column heading follows the configured singular room title, so a title of Suite
			' gives "Suite Type".
			lblRoomType.Text = Variables.TELLERASettings.RoomTitleSingular & " Type"
			lblReportTitle.Text = strReportName
			lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
		Try
			' A zero check-in or booking count gives 0 percent without dividing; otherwise 3
			' check-ins over 12 bookings gives 3 / 12 * 100 = 25.
			If Functions.Nz(txtCheckInActivity.Value, 0) = 0 OrElse Functions.Nz(txtBookingCount.Value, 0) = 0 Then
				txtPercent.Value = 0
			Else
				txtPercent.Value = txtCheckInActivity.Value / txtBookingCount.Value * 100
			End If
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub ReportFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ReportFooter.Format
		Try
			' Same zero rule as the detail rows, applied to the report-wide totals.
			If Functions.Nz(txtTotalBookings.Value, 0) = 0 OrElse Functions.Nz(txtTotalCheckInActivity.Value, 0) = 0 Then
				rfPercent.Value = 0
			Else
				rfPercent.Value = txtTotalCheckInActivity.Value / txtTotalBookings.Value * 100
			End If
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub


End Class
