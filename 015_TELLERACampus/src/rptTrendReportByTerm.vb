''' <summary>
''' Formats the term-by-term trend summary report. The page header shows the configured company name
''' and the report title, and the footer shows a date and a "Page X of Y" label. The percentage
''' fields in each detail row are rewritten through TrimPercent before the row is laid out. Callers
''' can pass in a comment through ReportComment before the report runs. Every event handler sends
''' exceptions to the shared ErrorHandler rather than letting them escape the event.
''' </summary>
Public Class rptTrendReportByTerm
    Private strReportName As String = "Trend Summary"

    'Variables
    Private strDomain As String = String.Empty


    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            ' The value goes straight into the comment text box and no copy is kept, which is why
            ' the property is write-only and cannot be read back.
            txtReportComment.Value = Value
        End Set
    End Property


#Region " ActiveReport Events "


    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' This runs in BeforePrint, after Format has filled the section's fields, so it reads
            ' their current text and builds a label such as "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' This runs once for each detail row. Each of the seven percentage boxes has its bound
            ' text replaced by what TrimPercent returns.
            txtUtilization.Text = TELLERA.Common.Globals.Functions.TrimPercent(txtUtilization.Text)
            txtEstimatedSeatFill.Text = TELLERA.Common.Globals.Functions.TrimPercent(txtEstimatedSeatFill.Text)
            txtActualSeatFill.Text = TELLERA.Common.Globals.Functions.TrimPercent(txtActualSeatFill.Text)
            txtInPrimeTime.Text = TELLERA.Common.Globals.Functions.TrimPercent(txtInPrimeTime.Text)
            txtOverViolations.Text = TELLERA.Common.Globals.Functions.TrimPercent(txtOverViolations.Text)
            txtUnderViolations.Text = TELLERA.Common.Globals.Functions.TrimPercent(txtUnderViolations.Text)
            txtTimeBlockViolations.Text = TELLERA.Common.Globals.Functions.TrimPercent(txtTimeBlockViolations.Text)
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub rptTrendReportByTerm_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' This is set once at report start rather than on each page, since the product name is
            ' the same on every page.
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


#End Region

End Class
