' Fills the header and footer labels of an ActiveReports report. The handlers set the product name
' when the report starts, the company name on each page header, and the footer date and "Page X of
' Y" text on each page footer; each handler passes any exception to the shared error handler.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptWebText

    ''' <summary>
    ''' Fixed at this value; the read-only property below exposes it and nothing here changes it.
    ''' </summary>
    Private strReportName As String = "Help Text"
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property


    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the current text of the two page-number boxes, so "3" and "10" give "Page 3 of
            ' 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptWebText_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Set once per run, unlike the page-level labels.
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
