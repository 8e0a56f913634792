' Fills the header and footer labels of the web app menus report as the report raises its start,
' format and before-print events, and each handler passes any exception to ErrorHandler.
#Region "Namespaces"

Imports TELLERA.Common
Imports TELLERA.Common.Globals

#End Region

Public Class rptWebMenus

#Region "Variables & Report Events"
    ''' <summary>
    ''' Returned unchanged by ReportName, since nothing in this class assigns it again.
    ''' </summary>
    Private strReportName As String = "Web App Menus"
    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the text already in the page-number and page-count boxes, so boxes holding 3
            ' and 10 give "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptWebMenus_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Set once at report start rather than on every page.
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
