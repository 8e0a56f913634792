' Lays out a Special Dates report through ActiveReports event handlers: the page header shows the
' company name, the footer shows a date and page count, and report start sets the date format and
' product label and shows the calendar style column only when settings enable it. Each handler
' passes any exception to ErrorHandler.
Imports TELLERA.SqlDtos
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptHolidays
    Private strReportName As String = "Special Dates"

    Public ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property
    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try

            lblCompanyName.Text = TELLERASettings.CompanyName

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try

            lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Builds text such as "Page 2 of 5" from the two page-number fields' current text.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    Private Sub rptHolidays_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try


            Me.txtHoliday.OutputFormat = TELLERAUser.FormatDateShortPlusDay
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

            lblCalendarStyle.Visible = TELLERASettings.UseCalendarStyles
            txtCalendarStyle.Visible = TELLERASettings.UseCalendarStyles
            ' With calendar styles off, the notes label and field move left into the hidden
            ' column's place, so no gap is left.
            If Not TELLERASettings.UseCalendarStyles Then
                lblNotes.Left = lblCalendarStyle.Left
                txtNotes.Left = txtCalendarStyle.Left
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
End Class
