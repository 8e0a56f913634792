' Fills the payment types report's labels from shared settings. Captions and product name are set
' once at report start, the company name on each page header, and the footer date and page count
' on each page footer; every handler passes exceptions to ErrorHandler.
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class rptPaymentTypes

#Region " Variables "
	''' <summary>
	''' Read once when the report object is created, so a later change to the plural title setting
	''' does not change ReportName.
	''' </summary>
	Private strReportName As String = TELLERASettings.PaymentTypeTitlePlural
#End Region

#Region " Properties "
	Public ReadOnly Property ReportName() As String
		Get
			Return strReportName
		End Get
	End Property
#End Region

#Region " Page Header and Footer Format Events "

	Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
		Try

			lblCompanyName.Text = TELLERASettings.CompanyName

		Catch ex As System.Exception

			ErrorHandler(ex)

		End Try
	End Sub

	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
		Try

			lblReportFooterDate.Text = GetReportFooterDate()

		Catch ex As System.Exception

			ErrorHandler(ex)

		End Try
	End Sub

	Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
		Try

			' Joins the page number and total page count boxes into one label, for example "Page 2
			' of 5".
			lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

		Catch ex As System.Exception

			ErrorHandler(ex)

		End Try
	End Sub

#End Region

	Private Sub rptPaymentTypes_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

		Try

			lblPaymentType.Text = TELLERASettings.PaymentTypeTitleSingular
			lblReportTitle.Text = TELLERASettings.PaymentTypeTitlePlural
			lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

		Catch ex As System.Exception
			ErrorHandler(ex)
		End Try

	End Sub

End Class
