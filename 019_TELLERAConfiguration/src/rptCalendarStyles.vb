''' <summary>
''' Report definition whose event handlers fill header and footer labels: the company name from
''' shared settings on each page header, a footer date from a shared helper, a combined page counter
''' just before the footer prints, and the product name once at report start. Each handler catches
''' its own exception and hands it to the shared ErrorHandler instead of letting it escape the
''' event.
''' </summary>
Public Class rptCalendarStyles
    Private strReportName As String = "Calendar Styles"

    ''' <summary>
    ''' Read-only, so callers always get the fixed title held in strReportName.
    ''' </summary>
    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try
            ' Builds the counter from the two page-number textboxes, e.g. "2" and "5" give "Page 2
            ' of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptCalendarStyles_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
