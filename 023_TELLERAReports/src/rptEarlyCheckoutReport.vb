''' <summary>
''' Lays out an ActiveReports report and fills its labels and formats from global settings as the
''' report raises its events. ReportStart runs once and sets the product label and the time and date
''' output formats from the current user's preferences. Each page header and footer then shows the
''' company name, the group title, a footer date and a "Page X of Y" line. Every handler passes
''' caught exceptions to the common ErrorHandler.
''' </summary>
Public Class rptEarlyCheckoutReport
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Write-only: the value goes straight into txtReportComment, and nothing here reads it back.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(value As String)
            txtReportComment.Value = value
        End Set
    End Property

    ''' <summary>
    ''' A fixed name exposed through ReportName, which nothing in this class changes.
    ''' </summary>
    Private strReportName As String = "Early Checkout Report"

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#Region "PageHeaderFormat Event"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "PageFooterFormat Event"

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "PageFooterBeforePrint Event"

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the current Text of the two page textboxes, giving text such as "Page 3 of
            ' 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "ReportStart Event"

    Private Sub rptEarlyCheckoutReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

            ' Start and End show times, the booking date uses the long date form, and the
            ' transaction date uses short date and time, each in the user's format.
            txtStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateLong
            txtTransactionDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateTimeShort

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
