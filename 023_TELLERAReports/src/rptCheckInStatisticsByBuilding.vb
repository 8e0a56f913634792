' Builds an ActiveReports report of check-in statistics by building. At report start it fills the
' header labels from TELLERASettings. For each detail row it computes a check-in percentage from
' that row's check-in and booking counts, and the report footer does the same from the totals. The
' page footer sets the footer date and the "Page X of Y" text. Every handler passes exceptions to
' Functions.ErrorHandler so they don't escape the event.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent

Public Class rptCheckInStatisticsByBuilding

    ''' <summary>
    ''' Serves both as the ReportName value and as the title label text set at report start.
    ''' </summary>
    Dim strReportName As String = "Check In Statistics"
#Region "Report Specific Code"
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property
#End Region

#Region "Event Handlers"
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub rptCheckInStatisticsByBuilding_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            'Set the strings for the labels
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblBuilding.Text = TELLERASettings.BuildingTitleSingular
            lblReportTitle.Text = strReportName


            lblTELLERA.Text = TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' Nz turns a null into 0, so a missing or zero count yields 0 instead of a division by
            ' zero; for example, 3 check-ins over 12 bookings gives 3 / 12 * 100 = 25.
            If Functions.Nz(txtCheckInActivity.Value, 0) = 0 OrElse Functions.Nz(txtBookingCount.Value, 0) = 0 Then
                txtPercent.Value = 0
            Else
                txtPercent.Value = txtCheckInActivity.Value / txtBookingCount.Value * 100
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ReportFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter.Format
        Try
            ' Divides the totals rather than averaging the row percents, so rows of 1/2 and 9/10
            ' give 10/12*100 ≈ 83.3, not 70.
            If Functions.Nz(txtTotalCheckInActivity.Value, 0) = 0 OrElse Functions.Nz(txtTotalBookings.Value, 0) = 0 Then
                rfPercent.Value = 0
            Else
                rfPercent.Value = txtTotalCheckInActivity.Value / txtTotalBookings.Value * 100
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
