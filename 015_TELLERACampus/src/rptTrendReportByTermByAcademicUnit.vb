' Lays out a trend summary report and fills its labels from shared settings as the report's events
' fire. At report start it sets the product name and the singular academic-unit title. Each page
' header gets the company name and the report title, each detail row has its percentage fields
' reformatted, and each page footer gets a date and a page count. Every handler passes exceptions
' to Functions.ErrorHandler instead of letting them stop the render.
Option Explicit On 

Imports TELLERA.Common
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals


Public Class rptTrendReportByTermByAcademicUnit
    ''' <summary>
    ''' Both the ReportName property and the page-header title read this field, so changing it
    ''' renames both.
    ''' </summary>
    Private strReportName As String = "Trend Summary"
    Private strDomain As String = String.Empty

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Write-only, so a caller must set the comment text before the report renders.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

#Region "Page Setup"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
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

#End Region

#Region "Report Footer"

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Runs in BeforePrint, after the page-number fields hold their values, so page 2 of 5
            ' reads "Page 2 of 5".
            lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Detail"

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' Each percentage field's bound text is replaced in place with its TrimPercent result,
            ' once per detail row.
            txtUtilization.Text = Functions.TrimPercent(txtUtilization.Text)
            txtEstimatedSeatFill.Text = Functions.TrimPercent(txtEstimatedSeatFill.Text)
            txtActualSeatFill.Text = Functions.TrimPercent(txtActualSeatFill.Text)
            txtInPrimeTime.Text = Functions.TrimPercent(txtInPrimeTime.Text)
            txtOverViolations.Text = Functions.TrimPercent(txtOverViolations.Text)
            txtUnderViolations.Text = Functions.TrimPercent(txtUnderViolations.Text)
            txtTimeBlockViolations.Text = Functions.TrimPercent(txtTimeBlockViolations.Text)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Report"

    Private Sub rptTrendReportByTermByAcademicUnit_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
            lblUnit.Text = Variables.TELLERASettings.AcademicUnitTitleSingular
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
