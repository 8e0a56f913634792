' A report that puts the company name in its page header, a date and a "Page X of Y" label in its
' footer, and a product name at report start. Each handler passes any exception to the shared
' error handler instead of letting it escape.
Option Explicit On


Public Class rptCommentTypes

    ''' <summary>
    ''' Backs the read-only ReportName property; nothing in this class changes it.
    ''' </summary>
    Private strReportName As String = "Comment Types"

#Region " Properties "

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#End Region

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName

        Catch ex As Exception
            Call Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            Call Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try
            ' Joins the text of the two page-number boxes, so "3" and "10" give "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Call Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptCommentTypes_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Call Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
