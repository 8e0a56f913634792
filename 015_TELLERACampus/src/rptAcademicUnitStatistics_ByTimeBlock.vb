' Populates an ActiveReports layout with academic unit statistics grouped by time block. At report
' start, header labels are filled from global settings. Page footer events add the footer date and
' a "Page x of y" line. Each end-time group header builds its time block caption. Every handler
' passes exceptions to Functions.ErrorHandler instead of letting them escape the report event.
Imports TELLERA.Common.Globals


Partial Public Class rptAcademicUnitStatistics_ByTimeBlock
	Inherits DataDynamics.ActiveReports.ActiveReport

	''' <summary>
	''' The field initializer runs once, when the instance is created, so a later change to the
	''' title setting does not alter ReportName.
	''' </summary>
	Dim strReportName As String = Variables.TELLERASettings.AcademicUnitTitleSingular & " Statistics"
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

	Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
		Try
			lblReportFooterDate.Text = Functions.GetReportFooterDate
		Catch ex As Exception

			Functions.ErrorHandler(ex)

		End Try

	End Sub

	Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
		Try
			' Joins the page number and page count boxes, so 3 and 10 give "Page 3 of 10".
			lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

		Catch ex As Exception

			Functions.ErrorHandler(ex)

		End Try
	End Sub

	Private Sub rptAcademicUnitStatistics_ByTimeBlock_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
		Try

			lblCompanyName.Text = Variables.TELLERASettings.CompanyName
			lblAcademicUnit.Text = Variables.TELLERASettings.AcademicUnitTitleSingular
			lblReportTitle.Text = Variables.TELLERASettings.AcademicUnitTitleSingular & " Statistics"

			lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try


	End Sub

	Private Sub ghEndTime_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghEndTime.Format
		Try
			' An empty days value marks the group of violations; otherwise the caption is the days
			' followed by start and end times in the user's time format.
			If txtDays.Text = String.Empty Then
				txtTimeBlock.Text = "Time Block Violations"
			Else
				txtTimeBlock.Text = CStr(txtDays.Text & " " & Format(txtStartTime.Value, Variables.TELLERAUser.FormatTime) & " - " & Format(txtEndTime.Value, Variables.TELLERAUser.FormatTime))
			End If


		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub
End Class
