' Fills a report layout with captions from the settings and with the user's date and time formats,
' and labels each booking-date group as closed all day or with its opening span. ReportStart sets
' the time and date formats once, before any section renders. The header and footer Format
' handlers refill their labels on every page, and the footer's BeforePrint builds the page counter
' from the two page-number text boxes. Every handler passes exceptions to the shared error handler
' rather than letting them stop the report.
Option Explicit On

Imports TELLERA.Common
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.BaseObjects
Imports DataDynamics.ActiveReports

Public Class rptBuildingHoursExceptions

    ''' <summary>
    ''' This is set when the report object is created, so the building title in effect at that
    ''' moment is used for both ReportName and the header title.
    ''' </summary>
    Dim strReportName As String = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " Hours Exceptions"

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

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            lblGroup.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular
            lblRoom.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            lblReportTitle.Text = strReportName
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' This runs in BeforePrint, after the footer has been formatted; on the second of five
            ' pages the label reads "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptBuildingHoursExceptions_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            txtTimeBookingStart.OutputFormat = Globals.Variables.TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = Globals.Variables.TELLERAUser.FormatTime
            txtTimeEventStart.OutputFormat = Globals.Variables.TELLERAUser.FormatTime
            txtTimeEventEnd.OutputFormat = Globals.Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = Globals.Variables.TELLERAUser.FormatDateLong
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ghBookingDate_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghBookingDate.Format
        Try
            ' ClosedAllDay is tested first, so OpenTime and CloseTime are formatted only for days
            ' when the building opens.
            If CBool(Fields("ClosedAllDay").Value) Then
                lblBuildingHours.Text = "Closed All Day"
            Else
                ' Both times use the user's time format, the same one ReportStart applies to the
                ' booking and event time boxes.
                lblBuildingHours.Text = "Open: " & Format((Fields("OpenTime").Value), TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime) & " to " & Format((Fields("CloseTime").Value), TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime)
            End If
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
