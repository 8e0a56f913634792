' Fills each page header with the company name, the group title and this report's title, and fills
' each page footer with a date and "Page X of Y" text. At report start it applies the current
' user's time and date formats to the booking and status fields. Each handler catches any
' exception and passes it to ErrorHandler.
Imports TELLERA.Common.Data.MainObject
Imports DataDynamics.ActiveReports
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class rptStatusRemindersByStatusDate
    Private intFooter As Integer
    ''' <summary>
    ''' Serves both as the header title and as the ReportName property value.
    ''' </summary>
    Private strReportName As String = "Status Reminders"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Write-only, so callers can set the comment text box but not read it back through this class.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal strValue As String)
            txtReportComment.Value = strValue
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
            lblReportTitle.Text = strReportName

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

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' If the two page text boxes hold 3 and 10, the label reads "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptStatusRemindersByStatusDate_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Booking start and end times share one format, while the booking date uses the short
            ' form and the status date the long form.
            txtTimeBookingStart.OutputFormat = TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = TELLERAUser.FormatDateShort
            txtStatusDate.OutputFormat = TELLERAUser.FormatDateLong
            lblTELLERA.Text = TELLERAProduct

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


End Class
