' Fills the Statuses report's header and footer labels from ActiveReports section events: the
' product name at report start, the company name on each page header, and the footer date and page
' text on each footer. Each handler passes any exception to ErrorHandler.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports DataDynamics.ActiveReports.Toc
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals

Public Class rptStatuses

  ''' <summary>
  ''' Exposed only through the read-only ReportName property.
  ''' </summary>
  Dim strReportName As String = "Statuses"
  ReadOnly Property ReportName As String
    Get
      Return strReportName
    End Get
  End Property

  Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
    Try
      lblCompanyName.Text = TELLERASettings.CompanyName

    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
    Try
      lblReportFooterDate.Text = GetReportFooterDate()
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
    Try
      ' Built in BeforePrint, after formatting, so both page text boxes hold their values for this
      ' page, giving "Page 2 of 5".
      lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub
  Private Sub rptStatuses_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
    Try
      lblTELLERA.Text = TELLERAProduct
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub
End Class
