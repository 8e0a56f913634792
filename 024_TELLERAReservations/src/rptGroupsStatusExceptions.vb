' Fills this report's headings and labels from the shared settings object as the report engine
' raises its events. ReportStart sets the title and column captions once. PageHeader.Format and
' PageFooter.Format refresh the company, group and date labels on each page.
' PageFooter.BeforePrint assembles the page count. Each handler sends any exception to
' Functions.ErrorHandler instead of letting it escape the event.
Imports TELLERA.Common.Globals

Public Class rptGroupsStatusExceptions

#Region "Local Variables"
    Private intFooter As Integer
    ''' <summary>
    ''' Holds "Groups" until a caller assigns ReportName; none of the handlers below read it.
    ''' </summary>
    Private strReportName As String = "Groups"
#End Region

#Region "Properties"
    Public Property ReportName() As String
        Get
            Return strReportName
        End Get
        Set(ByVal Value As String)
            strReportName = Value
        End Set
    End Property
#End Region

#Region "Report Events"
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The label is built from the current text of the page number and page total boxes, so
            ' page 3 of 7 reads "Page 3 of 7".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptGroupsStatusExceptions_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try
            ' The heading follows the configured group title, so a singular title of "Tour" gives
            ' "Tour Status Exceptions".
            lblGroups.Text = Variables.TELLERASettings.GroupTitleSingular & " Status Exceptions"
            lblEventCoordinator.Text = TELLERA.Common.Globals.Variables.TELLERASettings.EventCoordinatorTitle
            lblSalesperson.Text = TELLERA.Common.Globals.Variables.TELLERASettings.SalespersonTitle
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region


End Class
