' Prints an ActiveReports listing of calendar formats, with a nested subreport of each format's
' fields under every detail row. The caller must set CalendarFormatFields before the report runs,
' because Detail_Format filters that one shared DataView by the current row's ID and binds it to a
' new rptCalendarFormatFields. Header and footer events fill in the company name, footer date and
' page count. Each handler passes exceptions to Functions.ErrorHandler.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Partial Public Class rptCalendarFormats
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private strReportName As String = "Calendar Formats"
    Private dvwFields As DataView

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property CalendarFormatFields() As DataView
        Set(ByVal Value As DataView)
            dvwFields = Value
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try
            ' Joins the two page textboxes' values at print time, for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try
            Dim rpt As New rptCalendarFormatFields
            ' The same DataView is refiltered for every detail row, so it holds only the current
            ' format's fields; ID 3 gives "FormatID = 3". If the property was never set, this line
            ' throws and the error goes to ErrorHandler.
            dvwFields.RowFilter = "FormatID = " & Fields("ID").Value
            rpt.DataSource = dvwFields
            ' bind the report to the subreport control's Report object
            rptFields.Report = rpt
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptCalendarFormats_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

End Class
