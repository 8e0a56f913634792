' Lays out a sales report grouped by billing reference, filling its titles and labels from the
' shared settings when the report starts. Currency display works in one of two ways. When the
' settings say there is a single currency, the currency group header is hidden and the three sales
' boxes get one fixed format at start. Otherwise, each currency group header reads its symbol from
' the data and reformats those boxes. Every event handler passes exceptions to ErrorHandler rather
' than letting them escape.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data

Public Class rptSalesByBillingReference

#Region "Member Variables"
	''' <summary>
	''' Built once, when the report object is created, from the singular billing reference title, so
	''' a later change to that title is not reflected in ReportName.
	''' </summary>
	Dim strReportName As String = "Sales by " & Variables.TELLERASettings.BillingReferenceTitleSingular
#End Region

#Region "Properties"

	Public WriteOnly Property DisplayAmount() As String
		Set(ByVal Value As String)
			lblAmount.Text = Value
		End Set
	End Property


	Public WriteOnly Property ReportComment() As String
		Set(ByVal Value As String)
			txtReportComment.Value = Value
		End Set
	End Property

	Public ReadOnly Property ReportName() As String
		Get
			Return (strReportName)
		End Get
	End Property

    Public Property CurrencySymbol As String

    Public Property TrailingSymbol As Boolean

#End Region

#Region "Report Events"

	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
		Try
			lblReportFooterDate.Text = GetReportFooterDate()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
		Try
			' Joins the two page counter boxes into a single label, so page 3 of 10 prints as
			' "Page 3 of 10".
			lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub rptSalesByBillingReference_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
		Try
			lblCompanyName.Text = Variables.TELLERASettings.CompanyName
			lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
            lblBillingReference.Text = Variables.TELLERASettings.BillingReferenceTitleSingular
            lblReportTitle.Text = "Sales by " & Variables.TELLERASettings.BillingReferenceTitleSingular
			txtFirstBooking.OutputFormat = Variables.TELLERAUser.FormatDateShort
			txtLastBooking.OutputFormat = Variables.TELLERAUser.FormatDateShort
            ' In multi-currency mode, the formats and the total label are left for
            ' ghCurrency_BeforePrint to set for each group.
            ghCurrency.Visible = Not Variables.TELLERASettings.SingleCurrency
            If Variables.TELLERASettings.SingleCurrency Then
                CurrencySymbol = Variables.TELLERASettings.CurrencySymbol
                TrailingSymbol = Variables.TELLERASettings.CurrencyTrailingSymbol
                txtSales.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotalSales.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtGrandTotalSales.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
                lblCurrencyTotal.Text = "Grand Total"
            End If


            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

    Private Sub ghCurrency_BeforePrint(sender As Object, e As EventArgs) Handles ghCurrency.BeforePrint
        Try
            ' The Symbol and TrailingSymbol fields of the current row decide the format, and it
            ' stays in force until the next currency group resets it.
            Me.CurrencySymbol = Fields("Symbol").Value
            Me.TrailingSymbol = Fields("TrailingSymbol").Value
            txtSales.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalSales.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalSales.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            ' A group described as "Euro" gets the label "Euro Total".
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region
End Class
