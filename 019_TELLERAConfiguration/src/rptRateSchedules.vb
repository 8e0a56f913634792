' Fills the report's header and footer labels with the company name, footer date, a "Page X of Y"
' label and the product name as the sections are formatted and printed. Each event handler passes
' any exception to ErrorHandler rather than letting it escape.
Option Explicit On


Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData.LocalData

Public Class rptRateSchedules

#Region "Report Settings"

   ''' <summary>
   ''' Fixed title that callers can read only through ReportName.
   ''' </summary>
   Private strReportName As String = "Rate Schedules"
   Public ReadOnly Property ReportName() As String
      Get
         Return Me.strReportName
      End Get
   End Property

#End Region

#Region "PageHeader Events"

   Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
      Try
         Me.lblCompanyName.Text = TELLERASettings.CompanyName
      Catch Ex As Exception
         ErrorHandler(Ex)
      End Try
   End Sub

#End Region

#Region "PageFooter Events"

   Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
      Try
         Me.lblReportFooterDate.Text = GetReportFooterDate()
      Catch Ex As Exception
         ErrorHandler(Ex)
      End Try
   End Sub

   Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
      Try
         ' Joins the text of the two page-number text boxes, so values of 2 and 5 give "Page 2 of
         ' 5".
         Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
      Catch Ex As Exception
         ErrorHandler(Ex)
      End Try
   End Sub

#End Region

#Region "Report Events"

   Private Sub rptRateSchedules_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
      Try
         ' Set in the report-start handler, not in a page-section handler.
         lblTELLERA.Text = DataAccessComponent.TELLERAProduct
      Catch Ex As Exception
         ErrorHandler(Ex)
      End Try
   End Sub

#End Region

End Class
