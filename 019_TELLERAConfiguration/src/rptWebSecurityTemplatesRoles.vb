' Renders a roles report with the company name and report title in the page header, a date and
' "Page X of Y" line in the footer, and detail rows whose description appears only when it differs
' from the previous row's. The strDescription field carries the last shown description from one
' Detail.Format call to the next, so rows should arrive sorted by description. Every event handler
' passes exceptions to ErrorHandler.
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Configuration.BLL

Public Class rptWebSecurityTemplatesRoles
    Inherits DataDynamics.ActiveReports.ActiveReport

    Dim strDescription As String
    Sub New()
        InitializeComponent()
    End Sub
    Private strReportName As String = "Everyday User Security Template Roles"


    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Builds the page line from the page number and page count text boxes.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Try
            ' For descriptions A, A, B the description shows on the first row, is hidden on the
            ' second, and shows again on the third.
            If strDescription <> txtDescription.Value Then
                strDescription = txtDescription.Value
                txtDescription.Visible = True
            Else
                txtDescription.Visible = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    Private Sub rptWebSecurityTemplatesRoles_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
        Try
            lblTELLERA.Text = TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
