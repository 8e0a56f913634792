' Builds a report's page header, footer and date and time formats from shared application settings
' and the current user's preferences. ReportStart sets the output formats once before rendering,
' while the header and footer handlers refill their labels each time those sections format. Every
' handler sends exceptions to Functions.ErrorHandler instead of letting them escape the event.
Imports TELLERA.Common
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals

Public Class rptInvalidServiceOrders
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Declarations"
    ''' <summary>
    ''' Shown as the header title and returned by ReportName.
    ''' </summary>
    Private strReportName As String = "Invalid Service Orders"

    ''' <summary>
    ''' Write-only; the value goes straight into the report's comment text box.
    ''' </summary>
    Public WriteOnly Property ReportComment As String
        Set(value As String)
            txtReportComment.Value = value
        End Set
    End Property

    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property

#End Region

#Region "Methods & Functions"

    ''' <summary>
    ''' Company name and the singular group and room titles come from shared settings on every page.
    ''' </summary>
    Private Sub PageHeader_Format(sender As Object, e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
            lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular
            lblReportTitle.Text = strReportName
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the page number and page count boxes into one label; page 3 of 10 gives "Page 3 of
    ''' 10".
    ''' </summary>
    Private Sub PageFooter_BeforePrint(sender As Object, e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the user's short date and time formats to the booking, event and start and end
    ''' fields.
    ''' </summary>
    Private Sub rptInvalidServiceOrders_ReportStart(sender As Object, e As System.EventArgs) Handles Me.ReportStart
        Try
            txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateShort

            txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            txtTimeStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeBookingStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeEventStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeEventEnd.OutputFormat = Variables.TELLERAUser.FormatTime

            lblTELLERA.Text = TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
