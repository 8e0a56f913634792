Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent

Public Class rptWebUsers

    Private strReportName As String = "Everyday Users"
    Private dvwProcessTemplates As DataView
    Private intWebUserID As Integer

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property ProcessTemplates() As DataView
        Set(ByVal value As DataView)
            dvwProcessTemplates = value
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            ' Format the page header.
            lblCompanyName.Text = TELLERASettings.CompanyName
        Catch ex As Exception
            ' Error handler.
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' Format the page footer.
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ' Error handler.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both hidden page counters are only complete at BeforePrint. The running one gives the
    ''' current page and the other the total, e.g. "Page 3 of 12".
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Display the page number for pages.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ' Error handler.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A null WebUserID makes CInt fail, leaving the previous user's ID in place.
    ''' </summary>
    Private Sub rptWebUsers_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' Store the primary key.
            intWebUserID = CInt(Fields("WebUserID").Value)
        Catch ex As Exception
            ' Error handler.
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptWebUsers_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Update the product name in the Page Footer.
            lblTELLERA.Text = TELLERAProduct

            ' Format the date output.
            txtLastLoginDate.OutputFormat = TELLERAUser.FormatDateTimeShort
        Catch ex As Exception
            ' Error handler.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per record after FetchData, so intWebUserID already holds this row's user.
    ''' ProcessTemplates must be set before the report runs, or the filter line fails.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' Filter the Process Templates by Web User ID.
            dvwProcessTemplates.RowFilter = "WebUserID = " & intWebUserID

            ' A fresh subreport is built per user because the shared view's filter changes with
            ' every record.
            If dvwProcessTemplates.Count > 0 Then
                ' Load the subreport with a list of process templates for this Web User.
                Dim objProcessTemplates As New rptWebUsersWebTemplates

                ' Manage the data for processes.
                objProcessTemplates.DataSource = dvwProcessTemplates
                Me.subProcessTemplates.Report = CType(objProcessTemplates, DataDynamics.ActiveReports.ActiveReport)

                ' Display the process templates assigned to this Web User.
                subProcessTemplates.Visible = True
            Else
                ' No process templates are assigned to this Web User.
                subProcessTemplates.Report = Nothing
                ' Clearing Report stops the previous user's templates printing on a row that has
                ' none.
                subProcessTemplates.Visible = False
            End If
        Catch ex As Exception
            ' Error handler.
            ErrorHandler(ex)
        End Try
    End Sub

End Class
