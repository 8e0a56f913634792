' Fills this security-templates report's header, footer and caption labels from global settings as
' the report raises its start and section events; each handler passes any exception to the shared
' error handler so one failing label doesn't stop the report.
Imports TELLERA.Common

Public Class rptWebSecurityTemplates
    ''' <summary>
    ''' Backs the read-only ReportName property; nothing shown here reassigns it.
    ''' </summary>
    Dim strReportName As String = "Everyday User Security Templates"

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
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
            ' Set in BeforePrint from the page-number boxes' current text, so page 2 of 5 gives
            ' "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptWebSecurityTemplates_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' The caption follows the configured plural group title, so "Branches" gives "Allow
            ' Add Branches".
            lblAllowAddGroups.Text = "Allow Add " & Globals.Variables.TELLERASettings.GroupTitlePlural
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
