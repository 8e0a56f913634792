' An ActiveReports report that lists resource pricing grouped by category and by currency. At
' report start it sets the product label, the title and a four-decimal percent format for
' discounts. Each currency group header reads its symbol and symbol placement from the data fields
' and applies that currency format to the six price boxes that follow. Page header and footer
' events fill the company name, the footer date and a page count label. Every handler passes
' exceptions to Functions.ErrorHandler instead of stopping the report.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Public Class rptResourcePricing

#Region "Class Level Variables"
  Private strReportName As String = "Pricing"

#End Region

#Region "Class Properties"
  Public ReadOnly Property ReportName() As String
    Get
      Return strReportName
    End Get
  End Property
  ''' <summary>
  ''' Set this before the report runs, because ReportStart copies strReportName into the title; for
  ''' example "Room" gives "Room Pricing", and without it the title stays "Pricing".
  ''' </summary>
  Public WriteOnly Property Category() As String
    Set(ByVal Value As String)
      strReportName = Value & " Pricing"
    End Set
  End Property
  Private Property CurrencySymbol() As String
  Private Property TrailingSymbol() As Boolean
#End Region

#Region "Report Formatting"
#Region "Header"
  Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
    Try
      lblCompanyName.Text = Variables.TELLERASettings.CompanyName
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try

  End Sub
#End Region
#Region "Footer"
  Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
    Try
      lblReportFooterDate.Text = Functions.GetReportFooterDate
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
  Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
    Try
      ' Builds the label from the page number and page count boxes, for example "Page 2 of 5".
      lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
#End Region
#Region "Detail"
  Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
    Try
      ' Adds one bookmark per category group, so the viewer's table of contents lists each
      ' category description.
      GroupHeader1.AddBookmark(CategoryGroupDescription.Text)
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
  Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
    Try
      txtDiscountPercent.Text = Functions.TrimPercent(txtDiscountPercent.Text)
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
#End Region
#End Region

#Region "Report Events"
  Private Sub rptResourcePricing_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
    Try
      lblTELLERA.Text = DataAccessComponent.TELLERAProduct
      ' "p4" shows the stored fraction as a percent with four decimals, for example 0.125 as
      ' 12.5000 %.
      txtDiscountPercent.OutputFormat = "p4"
      lblReportTitle.Text = strReportName
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
#End Region

  Private Sub ghCurrency_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghCurrency.Format
    Try
      ' The symbol and placement read here format all six money boxes until the next currency
      ' group resets them.
      CurrencySymbol = CStr(Me.Fields("Symbol").Value)
      TrailingSymbol = CBool(Me.Fields("TrailingSymbol").Value)
      txtPrice.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
      txtMinimumCharge.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
      txtMaxCharge.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
      txtHalfDayPrice.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
      txtFullDayPrice.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
      txtFlatAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub

End Class
