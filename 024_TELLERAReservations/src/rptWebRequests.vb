' Builds the Guest Requests report with one detail row per request. FetchData stores each record's
' WebRequestID, and Detail_Format uses it to load that request's dates, questions and services
' subreports. ReportStart applies the user's time and date formats and sets the header labels. The
' page header and footer show the company name, the footer date and page numbering. Every handler
' passes exceptions to Functions.ErrorHandler, so a failing handler leaves its controls as they
' were.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptWebRequests

    Private strReportName As String = "Guest Requests"
    Public Property ReportName() As String
        Get
            Return strReportName
        End Get
        Set(ByVal Value As String)
            strReportName = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the current record's request ID between handlers; Detail_Format reads it, so FetchData
    ''' must run for a record before that record's Detail section formats.
    ''' </summary>
    Dim intWebRequestID As Integer

#Region "Page Header Events"
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Page Footer Events"
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Combines the two page-number text boxes, giving for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Report Events"

    Private Sub rptWebRequests_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            intWebRequestID = Me.Fields("WebRequestID").Value
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptWebRequests_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            txtStartTime.OutputFormat = Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = Variables.TELLERAUser.FormatTime
            txtDateRequested.OutputFormat = Variables.TELLERAUser.FormatDateTimeShort

            ' With a singular group title of "Group", the label reads "Group/Contact".
            lblGroupContact.Text = Variables.TELLERASettings.GroupTitleSingular & "/Contact"

            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub


#End Region


    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' New subreport instances are created on each detail pass so each request gets its own
            ' data sources.
            Dim subDatesReport As New rptWebRequestsDates
            Dim subQuestionsReport As New rptWebRequestsQuestions
            Dim subServicesReport As New rptWebRequestsServices

            subDatesReport.DataSource = ReportData.WebRequestDates(intWebRequestID)
            subQuestionsReport.DataSource = ReportData.WebRequestQuestions(intWebRequestID)
            subServicesReport.DataSource = ReportData.WebRequestServices(intWebRequestID)

            ' When a request has no services, the services label and subreport are hidden; the
            ' dates and questions subreports always stay visible. The cast expects a DataView, and
            ' any other type throws, so the Catch skips the subreport assignments below.
            If CType(subServicesReport.DataSource, DataView).Count = 0 Then
                lblServices.Visible = False
                subServices.Visible = False
            Else
                lblServices.Visible = True
                subServices.Visible = True
            End If

            subServices.Report = subServicesReport
            subDates.Report = subDatesReport
            subQuestions.Report = subQuestionsReport
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
