' Sets up an ActiveReports report's headings, footer and column captions from shared application
' settings and the current user's formats. ReportStart runs once to set the product name, title,
' date and time output formats and column captions. The page header and footer Format events
' refresh the company name and footer date on each page. BeforePrint builds the page counter text.
' Each handler passes any exception to the shared error handler.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptAttendeeVisitorReport

    ''' <summary>
    ''' Returned by ReportName; the title label gets its text from a separate literal, so changing
    ''' one does not change the other.
    ''' </summary>
    Private strReportName As String = "Attendee Visitor Report"

#Region " Public Properties"
    ''' <summary>
    ''' There is no getter; the value goes straight into the comment textbox.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            Me.txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return Me.strReportName
        End Get
    End Property

#End Region

#Region " Report Events "

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Combines the page-number and page-count fields as they stand at print time, e.g. 2
            ' and 5 give "Page 2 of 5".
            lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptAttendeeVisitorReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Set Product Name
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

            ' Set Report Title
            lblReportTitle.Text = "Attendee Visitor Report"

            ' These formats come from the current user's settings.
            txtTimeEventStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtTimeEventEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateLong
            Label1.Text = Common.Globals.Variables.TELLERASettings.SODAttendeeName
            ' Joins two settings with a slash, e.g. "Name/Company".
            Label1.Text &= "/" + Common.Globals.Variables.TELLERASettings.SODAttendeeCompanyName
            lblAttended.Text = Common.Globals.Variables.TELLERASettings.SODAttendeeAttended
            lblPhoneEmail.Text = Common.Globals.Variables.TELLERASettings.SODAttendeePhone + "/" + Common.Globals.Variables.TELLERASettings.SODAttendeeEmailAddress
            lblVistor.Text = Common.Globals.Variables.TELLERASettings.SODAttendeeVisitor
            lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular

        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
