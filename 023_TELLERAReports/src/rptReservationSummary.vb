' Builds a reservation summary report: the page header shows the company name, the footer shows a
' date and a "Page X of Y" label, and each detail row prints its booking date range and fills two
' subreports. One subreport shows user-defined fields from a caller-supplied view, filtered to
' that row's reservation; the other is a group header built from the row's group and address
' fields. UDFs must be set before the report runs, because every detail row filters that view.
' Each handler passes exceptions to Functions.ErrorHandler.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class rptReservationSummary

	Private strReportName As String = "Reservation Summary"
	''' <summary>
	''' Shared view of user-defined fields; Detail_Format reassigns its RowFilter on every row.
	''' </summary>
	Private dvwUDFs As DataView

	Public WriteOnly Property UDFs() As DataView
		Set(ByVal Value As DataView)
			dvwUDFs = Value
		End Set
	End Property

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

	Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
		Try
			Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName

		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
		Try
			lblReportFooterDate.Text = Functions.GetReportFooterDate()

		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

		Try
			' Joins the two page-count text boxes, e.g. 2 and 5 give "Page 2 of 5".
			lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub


	Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
		Try
			' Both ends use the user's short date format, joined by " to ".
			Me.txtBookingDates.Text = Format(Me.Fields("FirstBooking").Value, Variables.TELLERAUser.FormatDateShort) & " to " & Format(Me.Fields("LastBooking").Value, Variables.TELLERAUser.FormatDateShort)

			'UDFS
			dvwUDFs.RowFilter = "ReservationID = " & Me.Fields("ReservationID").Value
			' A fresh subreport per row, bound to the view just filtered to this ReservationID.
			Me.subUserDefinedFields.Report = New rptReservationUserDefinedFields
			Me.subUserDefinedFields.Report.DataSource = dvwUDFs

			Dim rptGroupHeader As New rptReservationSummaryGroupHeader
			rptGroupHeader.GroupName = Me.Fields("GroupName").Value
			' Nz turns null address parts into empty strings.
			rptGroupHeader.GroupAddress1 = Nz(Me.Fields("Address1").Value, String.Empty)
			rptGroupHeader.GroupAddress2 = Nz(Me.Fields("Address2").Value, String.Empty)
			rptGroupHeader.GroupCity = Nz(Me.Fields("City").Value, String.Empty)
			rptGroupHeader.GroupState = Nz(Me.Fields("State").Value, String.Empty)
			rptGroupHeader.GroupZipCode = Nz(Me.Fields("ZipCode").Value, String.Empty)
			Me.subGroupHeader.Report = rptGroupHeader

		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub rptReservationSummary_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
		Try
			' Runs once per report, taking label captions from the settings.
			lblEventCoordinator.Text = Variables.TELLERASettings.EventCoordinatorTitle
			lblSalesperson.Text = Variables.TELLERASettings.SalespersonTitle
			lblTELLERA.Text = DataAccessComponent.TELLERAProduct

		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub
End Class
