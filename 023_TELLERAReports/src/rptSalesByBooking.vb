' Lays out a sales-by-booking report and formats it from global settings and per-currency data. At
' report start it fills the header labels from company settings and sets the date and time formats
' from the user's preferences. With a single currency it hides the currency group header and sets
' one currency format on all four amount boxes; otherwise each currency group header sets those
' formats from its own row. CurrencySymbol and TrailingSymbol are state that both of these paths
' overwrite. Each handler sends any exception to Functions.ErrorHandler instead of letting it stop
' the report.
Option Explicit On

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.Data.TemplatesDataTableAdapters


Public Class rptSalesByBooking

#Region " Properties Set by Calling Code "
    ''' <summary>
    ''' Writes straight into lblAmount; there is no backing field, so the value cannot be read back.
    ''' </summary>
    Public WriteOnly Property DisplayAmount() As String
        Set(ByVal value As String)
            lblAmount.Text = value
        End Set
    End Property
    Public WriteOnly Property ReportComment() As String
        Set(ByVal value As String)
            txtReportComment.Value = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the fixed strReportName, which is the same text that ReportStart places in the title
    ''' label.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Values set by the caller may be replaced, either at ReportStart in single-currency mode or
    ''' by every currency group header.
    ''' </summary>
    Public Property CurrencySymbol() As String
    Public Property TrailingSymbol() As Boolean

#End Region

#Region " Constructors "

    Dim strReportName As String = "Sales by Booking"
#End Region
#Region " Report Level "
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Builds the text from the two page-count boxes, so pages 2 and 5 give "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub
    Private Sub rptSalesByBooking_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = "Sales by Booking"
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular

            lblBillingReferencePONumber.Text = Variables.TELLERASettings.BillingReferenceTitleSingular + "/" + Variables.TELLERASettings.PONumberTitle
            lblPaymentType.Text = Variables.TELLERASettings.PaymentTypeTitleSingular
            txtDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            txtStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            ' With a single currency the group header stays hidden, and the formats set below
            ' apply to the whole report.
            ghCurrency.Visible = Not Variables.TELLERASettings.SingleCurrency
            If Variables.TELLERASettings.SingleCurrency Then
                CurrencySymbol = Variables.TELLERASettings.CurrencySymbol
                TrailingSymbol = CBool(Variables.TELLERASettings.CurrencyTrailingSymbol)
                txtBookingAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotalAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtGrandTotalAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                lblCurrencyTotal.Text = "Grand Total"
            End If

            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub
    Private Sub ghCurrency_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghCurrency.BeforePrint
        Try
            ' A DBNull in either field makes CStr or CBool throw, and ErrorHandler receives the
            ' exception before any format is changed.
            CurrencySymbol = CStr(Fields("Symbol").Value)
            TrailingSymbol = CBool(Fields("TrailingSymbol").Value)

            txtBookingAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

            ' A currency description of "Euro" gives the label "Euro Total".
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub


#End Region

End Class
