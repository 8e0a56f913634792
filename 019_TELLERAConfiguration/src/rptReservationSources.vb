' Fills the report's header and footer labels as ActiveReports formats and prints each section:
' the company name, the product name, the footer date and a "Page X of Y" caption. Each handler
' passes any exception to ErrorHandler.
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Constants
Imports System.Data.SqlClient
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common
Public Class rptReservationSources
    ''' <summary>
    ''' Fixed title that ReportName exposes read-only; nothing in this class changes it.
    ''' </summary>
    Private strReportName As String = "Reservation Sources"
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Globals.Variables.TELLERASettings.CompanyName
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
            ' Built in BeforePrint from the two page-number text boxes, so it uses their values at
            ' print time; for example, 2 and 5 give "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptReservationSources_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Set once when the report starts, because this value does not vary per page.
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
