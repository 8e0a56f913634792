''' <summary>
''' Fills the labels and display formats of a no-show report from shared global settings as the
''' report raises its events. At report start the product label and the user's time and long-date
''' formats are applied to the start, end and booking date fields. Each page header then takes the
''' company name and singular group title, and each footer takes a footer date and a page count
''' line. Every handler passes any exception to the shared error handler rather than letting it
''' escape.
''' </summary>
Public Class rptNoShowReport
    ''' <summary>
    ''' Fixed title returned by ReportName; nothing in the class assigns it again.
    ''' </summary>
    Private strReportName As String = "No Show Report"

#Region " Properties "

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            ' The value goes into the comment field unchanged, with no check for Nothing or empty
            ' text.
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return Me.strReportName
        End Get
    End Property

#End Region

#Region " Event Handlers "

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try
            Me.lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            Me.lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular

        Catch ex As Exception
            ' If setting the company name throws, the group label line is skipped for that page.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            Me.lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try
            ' The text is assembled from the two page fields' current values, so page 2 of 5 gives
            ' "Page 2 of 5".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptNoShowReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        Try
            Me.lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
            ' These formats come from the current user's settings, so the same data can show
            ' differently for different users.
            Me.txtStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            Me.txtEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            Me.txtBookingDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateLong
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
