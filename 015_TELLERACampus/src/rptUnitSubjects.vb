' Lays out a report whose title joins the configured academic unit term with the plural subject
' term, taking heading text and the company name from shared settings. The report engine raises
' each handler as it formats a section: ReportStart fills the unit and product labels, the page
' header sets titles, and the page footer sets the date and the page count. The Detail handler
' keeps the last unit description in strDomain between rows and hides it whenever a row repeats
' it. Each handler except Detail passes any exception to the shared error handler.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptUnitSubjects
    ''' <summary>
    ''' Built once when the report object is created, from the settings at that moment; ReportName
    ''' and the page header both return this same text.
    ''' </summary>
    Dim strReportName As String = Variables.TELLERASettings.AcademicUnitTitleSingular & " " & Variables.TELLERASettings.SubjectTitlePlural
    ''' <summary>
    ''' Starts empty, so the first detail row with a non-empty description is always shown.
    ''' </summary>
    Dim strDomain As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        'PURPOSE: Format Page header of report
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
            lblSubject.Text = Variables.TELLERASettings.SubjectTitleSingular

        Catch ex As Exception
            Functions.ErrorHandler(ex)

        End Try
    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        'PURPOSE: Format Page footer of report
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()

        Catch ex As Exception
            Functions.ErrorHandler(ex)

        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        'purpose: create page of #'s in page footer
        Try
            ' Joins the two page text boxes' current values, e.g. "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            Functions.ErrorHandler(ex)

        End Try
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        'PURPOSE: Format Detail section of report
        If txtUnitDescription.Text <> strDomain Then 'to suppress redundant domain information
            strDomain = txtUnitDescription.Text
            txtUnitDescription.Visible = True
        Else
            txtUnitDescription.Visible = False
        End If

    End Sub

    Private Sub rptUnitSubjects_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        'PURPOSE: Format page footer part of report

        Try
            ' The column header uses the same settings term as the first word of the report title.
            lblUnit.Text = Variables.TELLERASettings.AcademicUnitTitleSingular
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            Functions.ErrorHandler(ex)

        End Try
    End Sub

End Class
