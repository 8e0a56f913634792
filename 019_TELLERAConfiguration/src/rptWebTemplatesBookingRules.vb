' Fills a booking-rules report as it renders: the report start sets the product label and time
' formats, the page header and footer events add the company name, footer date and page count, and
' the fetch event fills the max and min date boxes for each row. Every handler passes any
' exception to ErrorHandler and does not rethrow it.
Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class rptWebTemplatesBookingRules
    Private strReportName As String = "Web Templates Booking Rules"

#Region " Properties "
    ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property
#End Region


#Region " Events "

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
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
            ' Joins the two page-number boxes' current text, so page 2 of 5 reads "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptWebTemplatesBookingRules_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
            ' Set once before any rows are fetched, so both cut-off time boxes use the user's time
            ' format on every row.
            txtCancelCutOffTime.OutputFormat = TELLERAUser.FormatTime
            txtMinCutOffTime.OutputFormat = TELLERAUser.FormatTime

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptWebTemplatesBookingRules_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' Rows whose TemplateID is -1 get both boxes blanked.
            If Not Fields("TemplateID").Value = -1 Then
                ' A UseMaxDays of 0 shows MaxDate as a short date. Any other value shows the
                ' MaxDays count as it is.
                If Fields("UseMaxDays").Value = 0 Then
                    txtMaxDays.Text = Format(Fields("MaxDate").Value, TELLERAUser.FormatDateShort)
                Else
                    txtMaxDays.Text = Fields("MaxDays").Value
                End If
                ' Unlike the max box, a nonzero UseMinDays leaves this box empty and shows no day
                ' count.
                If Fields("UseMinDays").Value = 0 Then
                    txtMinDate.Text = Format(Fields("MinDate").Value, TELLERAUser.FormatDateShort)
                Else
                    txtMinDate.Text = String.Empty
                End If
            Else
                txtMaxDays.Text = String.Empty
                txtMinDate.Text = String.Empty
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
