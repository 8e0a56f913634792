' Fills the header and footer labels of an ActiveReports report from its layout events: the
' company name on each page header, a footer date and a "Page X of Y" label, and the product name
' once when the report starts. Each handler hands any exception to ErrorHandler instead of letting
' it leave the event.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent
Imports DataDynamics.ActiveReports

Public Class rptMessages

    ''' <summary>
    ''' Nothing in this class changes this, so ReportName always returns "Messages".
    ''' </summary>
    Dim strReportName As String = "Messages"

    Public ReadOnly Property ReportName() As String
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
            ' With page number 3 and page count 10 this gives "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptMessages_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
        Try
            lblTELLERA.Text = TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
