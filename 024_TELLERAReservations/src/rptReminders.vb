''' <summary>
''' Fills the reminders report's labels and date formats from global settings as it renders.
''' ReportStart sets the date formats and product label before any section is laid out; the page
''' header shows the company name and group title; the footer shows the report date and a page
''' count. Each handler catches any exception and hands it to the shared error handler.
''' </summary>
Public Class rptReminders
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Event Handlers "

    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' This runs in BeforePrint, after Format, so it reads what the page-number and
            ' page-count boxes hold then; values 2 and 5 give "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptReminders_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' The due date uses the user's long date format and the booking date uses the short
            ' one.
            txtDateDue.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateLong
            txtBookingDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
