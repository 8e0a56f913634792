' Fills the report's captions and output formats from the shared TELLERA settings and the current
' user's preferences as the report engine raises its events. ReportStart sets the title, the
' product label and the date and time formats. Each page header takes the company name and the
' group and room captions from settings. Each page footer sets the date on Format and builds the
' page-count text on BeforePrint. Every handler passes any exception to Functions.ErrorHandler.
Imports TELLERA.Common.Globals

Public Class rptGroupsWithMultipleBookings

    ''' <summary>
    ''' The field initializer builds this text once, when the report is constructed, so ReportName
    ''' keeps that value even if the plural group title changes later.
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.GroupTitlePlural & " With Multiple Bookings"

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

    ' Events for Page Header and Page Footer
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName

            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular

            lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular
            ' This caption is the singular room title plus " Type", so a setting of "Suite" shows
            ' "Suite Type".
            lblRoomType.Text = Variables.TELLERASettings.RoomTitleSingular & " Type"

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
    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        ' The label is built from whatever text the two page-number boxes hold when this event
        ' fires.
        Try
            ' Build the "Page 1 of X" Text
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ' Event for the initialization of the report.
    Private Sub rptGroupsWithMultipleBookings_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

            lblReportTitle.Text = Variables.TELLERASettings.GroupTitlePlural & " With Multiple Bookings"

            ' Both booking times use the user's time format, and the booking date uses the long
            ' date format.
            txtTimeBookingStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = Variables.TELLERAUser.FormatTime

            txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateLong

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
