' Fills a report's header, footer and percentage fields as its rendering events fire. ReportStart
' sets header labels from global settings, each Detail row computes its prime-time percentage, the
' report footer computes the grand percentage, and the page footer builds the page and date
' labels. Every handler passes exceptions to the shared error handler.
Imports TELLERA.Common

Public Class rptPrimeTimeUsageReport
    ''' <summary>
    ''' Backs the read-only ReportName property and never changes.
    ''' </summary>
    Private strReportName As String = "Prime Time Usage Report"
    ''' <summary>
    ''' Write-only: the value goes straight into the comment field and cannot be read back through
    ''' this property.
    ''' </summary>
    Public WriteOnly Property ReportComment As String
        Set(ByVal value As String)
            Me.txtReportComment.Value = value
        End Set
    End Property
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#Region "Events"
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Globals.Functions.GetReportFooterDate
        Catch exc As Exception
            Globals.Functions.ErrorHandler(exc)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-count fields into text such as "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch exc As Exception
            Globals.Functions.ErrorHandler(exc)
        End Try
    End Sub
    Private Sub rptPrimeTimeUsageReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblCompanyName.Text = Globals.Variables.TELLERASettings.CompanyName
            lblAcademicUnit.Text = Globals.Variables.TELLERASettings.AcademicUnitTitleSingular
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch exc As Exception
            Globals.Functions.ErrorHandler(exc)
        End Try
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' A zero section count would mean dividing by zero, so "0.00" is written as text.
            ' Otherwise, for example, 15 courses over 60 sections gives 15 / 60 * 100 = 25.
            If txtTotalSections.Value = 0 Then
                Me.txtPercentInPrimeTime.Text = Format(0, "f2")
            Else
                Me.txtPercentInPrimeTime.Value = txtCourses.Value / txtTotalSections.Value * 100.0
            End If
        Catch exc As Exception
            Globals.Functions.ErrorHandler(exc)
        End Try
    End Sub
    Private Sub ReportFooter_Format(ByVal sender As System.Object, ByVal e As EventArgs) Handles ReportFooter.Format
        Try
            ' Same zero guard as the detail rows, applied to the grand totals.
            If txtGrandTotalSections.Value = 0 Then
                Me.txtTotalPercentInPrimeTime.Text = Format(0, "f2")
            Else
                Me.txtTotalPercentInPrimeTime.Value = txtTotalCourses.Value / txtGrandTotalSections.Value * 100.0
            End If

            ' Only the zero case is handled here, and nonzero totals leave these percent fields as
            ' they are.
            If Me.txtTotalClassMeetings.Value = 0 Then
                txtClassMeetingsPercent.Text = Format(0, "f2")
            End If

            If Me.txtTotalClassHours.Value = 0 Then
                Me.txtClassHoursPercent.Text = Format(0, "f2")
            End If
        Catch exc As Exception
            Globals.Functions.ErrorHandler(exc)
        End Try
    End Sub

#End Region
End Class
