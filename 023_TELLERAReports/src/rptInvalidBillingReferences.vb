' Report that fills its header labels from the global TELLERA settings, its footer with a date and
' a "Page X of Y" line, and its booking dates in the user's short date format. Each event handler
' passes any exception to Functions.ErrorHandler.
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Public Class rptInvalidBillingReferences

    ''' <summary>
    ''' Built once when the report instance is created, so the settings must be loaded first, and
    ''' later changes to the plural title will not reach this report.
    ''' </summary>
    Dim strReportName As String = "Invalid " & Variables.TELLERASettings.BillingReferenceTitlePlural
    ''' <summary>
    ''' The value goes straight into the report's comment text box and cannot be read back.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal value As String)
            txtReportComment.Value = value
        End Set
    End Property
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
            lblBillingReference.Text = Variables.TELLERASettings.BillingReferenceTitleSingular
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
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-number text boxes, so 3 and 10 give "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptInvalidBillingReferences_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Both booking date fields use the current user's short date format.
            txtFirstBooking.OutputFormat = Variables.TELLERAUser.FormatDateShort
            txtLastBooking.OutputFormat = Variables.TELLERAUser.FormatDateShort
            lblTELLERA.Text = TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
