' Defines an ActiveReports report whose header, footer and date/time formats are filled from the
' current settings and user preferences when the report starts. Callers pass in a comment and a
' term through write-only properties. The page footer gets a footer date and page-count text as
' each page is laid out. Each event handler passes any exception to ErrorHandler.
Option Strict On
Option Explicit On

Imports DataDynamics.ActiveReports
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Public Class rptInstructorBackToBackReport

    ''' <summary>
    ''' Exposed only through the read-only ReportName, so it stays fixed for the report's life.
    ''' </summary>
    Private strReportName As String = "Instructor Back To Back Report"

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property Term() As String
        Set(ByVal Value As String)
            lblTerm.Text = Value
        End Set
    End Property

#Region " Report Event Procedures "

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-number boxes' current text, e.g. "2" and "5" give "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptInstructorBackToBackReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            'Setup Header and Footer Information
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

            'set date output fields
            txtStartDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            txtEndDate.OutputFormat = Variables.TELLERAUser.FormatDateShort

            txtStartTime.OutputFormat = Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = Variables.TELLERAUser.FormatTime
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
