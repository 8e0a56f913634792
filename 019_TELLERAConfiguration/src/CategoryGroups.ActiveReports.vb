' Prints an ActiveReports list of category groupings whose title comes from a caller-set category
' name. Report start fills the product label and title, each page header shows the company name,
' and the footer shows the report date and "Page X of Y" text. Every event handler passes any
' exception to ErrorHandler instead of letting it leave the event.
Option Strict Off
Option Explicit On

Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent
Partial Public Class rptCategoryGroups : Inherits DataDynamics.ActiveReports.ActiveReport

	''' <summary>
	''' Default title, kept when Category is never assigned.
	''' </summary>
	Private strReportName As String = "Groupings"
	Private strCategory As String

	Public ReadOnly Property ReportName() As String
		Get
			Return strReportName
		End Get
	End Property
	Public WriteOnly Property Category() As String
		Set(ByVal value As String)
			strCategory = value
			' Set Category before the report runs. For example, "Sites" gives "Sites Groupings".
			strReportName = strCategory & " Groupings"
		End Set
	End Property

	Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
		Try
			' Runs on each page header, so every page shows the current setting.
			lblCompanyName.Text = TELLERASettings.CompanyName
		Catch exp As System.Exception
			ErrorHandler(exp)
		End Try
	End Sub

	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
		Try
			lblReportFooterDate.Text = GetReportFooterDate()
		Catch exp As System.Exception
			ErrorHandler(exp)
		End Try
	End Sub

	Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
		Try
			' Built at BeforePrint from the two hidden page-count boxes, whose values are filled
			' in by then.
			lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
		Catch exp As System.Exception
			ErrorHandler(exp)
		End Try
	End Sub

	Private Sub rptCategoryGroups_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
		Try
			Me.lblTELLERA.Text = TELLERAProduct
			' The title is copied only once, here, so Category must be set before the report runs.
			Me.lblReportTitle.Text = strReportName
		Catch exp As System.Exception
			ErrorHandler(exp)
		End Try
	End Sub

End Class
