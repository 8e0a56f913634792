''' <summary>
''' An ActiveReports report whose event handlers fill labels from global settings while it renders.
''' ReportStart runs once, setting the product label and the cut-off time format before any section
''' is formatted. Each page's header and footer Format events set the company name and footer date,
''' and the footer's BeforePrint builds the page-count label. Every handler passes exceptions to the
''' shared error handler.
''' </summary>
Public Class rptCategoryWebSettings
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Nothing in the class changes this title, so ReportName always returns it.
    ''' </summary>
    Private strReportName As String = "Everyday User Application Settings for Category"
    Private strCategory As String
    Private dvwCalculations As DataView

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
        Catch exError As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exError)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch exError As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exError)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two text boxes' current text, so "3" and "7" give "Page 3 of 7".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch exError As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exError)
        End Try
    End Sub

    Private Sub rptCategoryWebSettings_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            ' The user's time format applies to every row, because it is set before any detail is
            ' formatted.
            txtCutOffTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
        Catch exError As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exError)
        End Try
    End Sub
End Class
