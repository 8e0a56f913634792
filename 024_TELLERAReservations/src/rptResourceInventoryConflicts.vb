' Supplies the title, page header and footer text, and field formats for an ActiveReports report
' of resource inventory conflicts. At report start, the booking-date and time fields take the
' current user's formats, and the product label is set. Each page header shows the company name
' from the global settings. Each footer shows the report date and a page count. Every handler
' catches exceptions and passes them to ErrorHandler.
Imports TELLERA.Common
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class rptResourceInventoryConflicts

    ''' <summary>
    ''' Fixed title exposed through ReportName; nothing shown changes it after initialisation.
    ''' </summary>
    Private strReportName As String = "Resource Inventory Conflicts"
    '--------------------------------------------------------------------------------
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#Region "Page Events"
    '------------------------------------------------------------------------------------------
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName

        Catch eh As Exception
            'ignore errors in the page header.
            ErrorHandler(eh)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch eh As Exception
            'ignore errors in the page footer
            ErrorHandler(eh)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the page-number and page-count boxes' current text, so values 3 and 10 give
            ' "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch eh As Exception
            ErrorHandler(eh)
        End Try
    End Sub
#End Region

#Region "Private Methods"

    Private Sub rptResourceInventoryConflicts_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' The booking date uses the user's short date format, while all four booking and
            ' in-use start and end times share the user's time format.
            txtBookingDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
            txtTimeBookingStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtTimeInUseStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtTimeInUseEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime

            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

        Catch eh As Exception
            ErrorHandler(eh)
        End Try
    End Sub

#End Region

End Class
