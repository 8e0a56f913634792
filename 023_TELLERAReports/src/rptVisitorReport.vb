' Fills a visitor report's labels and display formats from shared settings as the report raises
' its events. ReportStart sets the product label and the time and date formats, each page header
' shows company, group and room titles, and each page footer shows a date and a page count. Each
' handler passes exceptions to ErrorHandler.
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals

Public Class rptVisitorReport

    ''' <summary>
    ''' Fixed title returned by ReportName; nothing in this class changes it.
    ''' </summary>
    Private strReportName As String = "Visitor Report"

    ''' <summary>
    ''' The value is kept only in the txtReportComment control, so it can't be read back through
    ''' this property.
    ''' </summary>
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

#Region "Sections"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblGroup.Text = TELLERASettings.GroupTitleSingular
            lblRoom.Text = TELLERASettings.RoomTitleSingular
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
            ' Built from the page-number text boxes' current text, e.g. 3 and 10 give "Page 3 of
            ' 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Report Events"

    Private Sub rptVisitorReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = TELLERAProduct

            ' Start and end share the user's time format, while the booking date uses the long
            ' date format.
            txtStart.OutputFormat = TELLERAUser.FormatTime
            txtEnd.OutputFormat = TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = TELLERAUser.FormatDateLong

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
