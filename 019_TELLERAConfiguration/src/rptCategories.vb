''' <summary>
''' Prints a list of categories, each followed by a subreport of its calculations. The caller
''' assigns Calculations before the report runs. For each detail row, that one shared DataView is
''' filtered to the row's ID and bound to a new rptCategoryCalculations placed in subCalculations.
''' Header and footer events fill in the company name, footer date and "Page X of Y" text. Each
''' event handler passes any exception to ErrorHandler instead of letting it stop the report.
''' </summary>
Public Class rptCategories

	'******************************************************************
	' Report Properties
	'******************************************************************
	Private strReportName As String = "Categories"
	''' <summary>
	''' Always returns the fixed name "Categories"; nothing can change it.
	''' </summary>
	Public ReadOnly Property ReportName() As String
		Get
			ReportName = strReportName
		End Get
	End Property

	Private strCategory As String

	Private dvwCalculations As DataView
	''' <summary>
	''' Write-only; it must be set before Detail_Format runs, because every detail row reuses this
	''' same view and overwrites its RowFilter.
	''' </summary>
	Public WriteOnly Property Calculations() As DataView
		Set(ByVal Value As DataView)
			dvwCalculations = Value
		End Set
	End Property

	'*****************************************************************
	' Page Header Section - Page Header Format Event
	'*****************************************************************
	Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
		Try
			'----------------------------------------------------------
			' Fill the Company Name
			'----------------------------------------------------------
			lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName

		Catch ex As System.Exception
			'**********************************************************
			' Display Error Message
			'**********************************************************
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub


	'*****************************************************************
	' Page Footer Section - Report Footer Format Event
	'*****************************************************************
	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
		Try
			'----------------------------------------------------------
			' Fill the Report Footer Date
			'----------------------------------------------------------
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()

		Catch ex As System.Exception
			'**********************************************************
			' Display Error Message
			'**********************************************************
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub


	'*****************************************************************
	' Page Footer Section - Before Print Event
	'*****************************************************************
	Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
		' This runs at BeforePrint, so the page-number fields already hold their values; for
		' example, 2 and 5 give "Page 2 of 5".
		Try
			'----------------------------------------------------------
			' Update the Page Number
			'----------------------------------------------------------
			lblPages.Text = "Page " + txtPageNumber.Text + " of " + txtNumberOfPages.Text

		Catch ex As System.Exception
			'**********************************************************
			' Display Error Message
			'**********************************************************
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	'*****************************************************************
	' Detail Section - Format Event
	'*****************************************************************
	Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
		Try

			' If Calculations was never set, no subreport is built and subCalculations keeps
			' whatever report it already held.
			If Not dvwCalculations Is Nothing Then

				' The filter is built by concatenating the row's ID field, so ID 7 gives
				' "CategoryID = 7". The view then shows only that category's rows until the next
				' detail row replaces the filter.
				dvwCalculations.RowFilter = "CategoryID = " & Me.Fields.Item("ID").Value

				' A fresh subreport instance is created for each row, so each category's detail
				' band gets its own report bound to the filtered view.
				Dim rptCalculations As New rptCategoryCalculations
				rptCalculations.DataSource = dvwCalculations
				subCalculations.Report = rptCalculations
			End If

		Catch ex As System.Exception
			'**********************************************************
			' Display Error Message
			'**********************************************************
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub rptCategories_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
		Try

			' This runs once when the report starts, before any section formats.
			lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

		Catch ex As System.Exception
			'**********************************************************
			' Display Error Message
			'**********************************************************
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
End Class
