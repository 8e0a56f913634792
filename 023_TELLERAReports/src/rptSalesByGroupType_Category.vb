' Lays out an ActiveReports sales report grouped by type, filling its headings from global
' settings and formatting money by currency. At report start, single-currency mode hides the
' currency group header and sets one format on the three sales text boxes. Otherwise the currency
' group header's BeforePrint reapplies the format from each group's Symbol and TrailingSymbol
' fields. CurrencySymbol and TrailingSymbol hold whichever values were applied last.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptSalesByGroupType_Category
    ''' <summary>
    ''' Built once when the instance is created, so a later change to GroupTitleSingular does not
    ''' reach ReportName, unlike the title labels set at report start.
    ''' </summary>
    Private strReportName As String = "Sales by " & Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Type"

    Public WriteOnly Property DisplayAmount() As String
        Set(ByVal value As String)
            lblAmount.Text = value
        End Set
    End Property

    Public WriteOnly Property ReportComment() As String
        Set(ByVal value As String)
            txtReportComment.Value = value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public Property CurrencySymbol As String
    Public Property TrailingSymbol As Boolean
    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(sender As Object, e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Combines the page-number and page-count text boxes into one label; any exception
            ' goes to ErrorHandler instead of stopping the report.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#Region "Report Events"
    Private Sub rptSalesByGroupType_Category_ReportStart(sender As Object, e As System.EventArgs) Handles MyBase.ReportStart
        Try

            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblGroupType.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Type"
            lblReportTitle.Text = "Sales by " & Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Type"

            ' The currency group header shows only when there are several currencies, and then the
            ' formats are left to ghCurrency_BeforePrint.
            ghCurrency.Visible = Not Common.Globals.Variables.TELLERASettings.SingleCurrency

            If Common.Globals.Variables.TELLERASettings.SingleCurrency = True Then
                CurrencySymbol = Common.Globals.Variables.TELLERASettings.CurrencySymbol
                TrailingSymbol = Common.Globals.Variables.TELLERASettings.CurrencyTrailingSymbol

                txtSales.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotalSales.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtGrandTotalSales.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

                ' With one currency there is no per-currency total, so the total label reads Grand
                ' Total.
                lblCurrencyTotal.Text = "Grand Total"
            End If

            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


    Private Sub ghCurrency_BeforePrint(sender As Object, e As EventArgs) Handles ghCurrency.BeforePrint
        Try

            ' Taking the symbol from the current record and resetting OutputFormat means the
            ' detail and totals that follow print in that group's currency.
            CurrencySymbol = Me.Fields("Symbol").Value
            TrailingSymbol = Me.Fields("TrailingSymbol").Value

            txtSales.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalSales.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalSales.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

            ' A currency description of Euro, for example, gives the label Euro Total.
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub
#End Region
End Class
