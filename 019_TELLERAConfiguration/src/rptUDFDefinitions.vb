' Fills the report's header and footer labels as the report engine raises its events: product name
' at report start, company name on each page header, a footer date, and a "Page X of Y" line built
' from two page-number boxes. Each handler passes any exception to ErrorHandler rather than
' letting it leave the event.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptUDFDefinitions
    ''' <summary>
    ''' Backs the read-only ReportName property.
    ''' </summary>
    Dim strReportName As String = "User Defined Fields"

    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property
    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text() = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two boxes' current text, so boxes holding 2 and 5 give "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptUDFDefinitions_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

End Class
