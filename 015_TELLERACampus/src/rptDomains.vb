' Fills this domains report's labels from shared settings as ActiveReports raises its events: once
' at report start for the domain title and product name, then per page header and footer for
' company name, title, date and page count. Each handler passes any exception to the shared error
' handler instead of letting it leave the event.
Option Strict On
Option Explicit On
''' -----------------------------------------------------------------------------
''' <summary>
''' ActiveReport for Domains
''' </summary>
''' -----------------------------------------------------------------------------
Public Class rptDomains

#Region " DataMember Declarations "
    ''' <summary>
    ''' Backs ReportName and supplies the title label in each page header.
    ''' </summary>
    Private strReportName As String

#End Region

#Region " Properties "
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#End Region

#Region " Private Methods "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Display the header for the Report
    ''' </summary>
    ''' <param name="sender">Related Object</param>
    ''' <param name="e">Event Arguments</param>
    ''' -----------------------------------------------------------------------------
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            ' Read again on every page header, so each page shows the current setting.
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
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
            ' Joins the text of the two page-number fields, for example "3" and "10" give "Page 3
            ' of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptDomains_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Set once when the report starts, before any section is formatted.
            lblCampusDomain.Text = TELLERA.Common.Globals.Variables.TELLERASettings.DomainTitleSingular
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region
End Class
