''' <summary>
''' Report class that fills its page header, page footer and branding labels from global settings
''' and helper functions as each section is formatted or printed, so the titles follow the
''' configured sales-category wording; every handler passes any exception to the shared error
''' handler instead of letting it escape.
''' </summary>
Public Class rptSalesCategories

    ''' <summary>
    ''' Read once when the report object is created, so ReportName keeps that value even if the
    ''' setting changes later, while the header title is re-read on each format.
    ''' </summary>
    Dim strReportName As String = TELLERA.Common.Globals.Variables.TELLERASettings.SalesCategoryTitlePlural

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = TELLERA.Common.Globals.Variables.TELLERASettings.SalesCategoryTitlePlural
            lblColumn.Text = TELLERA.Common.Globals.Variables.TELLERASettings.SalesCategoryTitleSingular

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the two page-number controls' current text, for example "2" and "5" giving "Page 2 of
    ''' 5".
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptSalesCategories_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Set once per run at report start rather than per page.
            Me.lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
