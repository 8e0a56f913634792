' Lays out a general ledger distribution summary with ActiveReports: the page header shows the
' company name and a fixed title, the footer shows a date and a page count, and the amount and
' total fields get a currency format when the report starts. CurrencySymbol and TrailingSymbol are
' read only in ReportStart, so callers must set them before the report runs. Each handler passes
' any exception to ErrorHandler.
Imports TELLERA.Common.Data
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptGeneralLedgerDistributionSummary
    ''' <summary>
    ''' Serves both as the header title and as the ReportName value, so one edit changes both.
    ''' </summary>
    Dim strReportName As String = "General Ledger Distribution Summary"

#Region "Properties"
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

    Public Property CurrencySymbol() As String

    Public Property TrailingSymbol() As Boolean
#End Region

#Region "Events"
    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the text of the two page-number boxes; for example, 3 and 10 give "Page 3 of
            ' 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub rptGeneralLedgerDistributionSummary_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        Try
            ' Both fields get the same format, so the total shows its symbol in the same place as
            ' the amounts.
            txtAmount.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)

            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region


End Class
