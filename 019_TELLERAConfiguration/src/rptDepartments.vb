' Fills the header and footer labels of a departments report while it renders, using shared
' settings and helper functions. The company name, the footer date and the page text are set each
' time their section is processed, and the product label is set once when the report starts. Each
' handler passes any exception to the shared ErrorHandler rather than letting it leave the event.
Imports TELLERA.Common

Public Class rptDepartments

    ''' <summary>
    ''' Fixed name, exposed through the read-only ReportName property.
    ''' </summary>
    Dim strReportName As String = "Departments"

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName

        Catch excError As Exception
            Call Common.Globals.Functions.ErrorHandler(excError)
        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try

            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate

        Catch excError As Exception
            Call Common.Globals.Functions.ErrorHandler(excError)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try

            ' Joins the current text of the two page text boxes, so "3" and "7" give "Page 3 of
            ' 7".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch excError As Exception
            Call Globals.Functions.ErrorHandler(excError)
        End Try

    End Sub

    Private Sub rptDepartments_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try

            ' Set only at report start, because the product name does not change between pages.
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

        Catch excError As Exception
            Call Globals.Functions.ErrorHandler(excError)
        End Try

    End Sub

End Class
