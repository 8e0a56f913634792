' Builds a report of status changes grouped by booking. At report start it fills header labels
' from the global settings, takes date and time formats from the current user, and sets up
' currency formats. In single-currency mode the amount formats are set once there and the currency
' group header is hidden. Otherwise each currency group header reads the symbol fields of its
' group and resets the formats. Every event handler passes exceptions to ErrorHandler.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.DataAccessComponent

Public Class rptStatusChangesByBooking

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Write-only: callers can set the amount label's text but cannot read it back.
    ''' </summary>
    Public WriteOnly Property DisplayAmount() As String
        Set(ByVal Value As String)
            lblAmount.Text = Value
        End Set
    End Property
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' Runs on each page footer format, so every page gets the footer date text.
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-number text boxes into one label, for example "Page 2 of 5" when
            ' they hold 2 and 5.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Both ReportName and the title label in ReportStart read this field.
    ''' </summary>
    Private strReportName As String = "Status Changes By Booking"

    Private Sub rptStatusChangesByBooking_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
            lblGroup.Text = TELLERASettings.GroupTitleSingular
            lblBillingReferencePONumber.Text = TELLERASettings.BillingReferenceTitleSingular & "/" & TELLERASettings.PONumberTitle
            lblPaymentType.Text = TELLERASettings.PaymentTypeTitleSingular

            txtDate.OutputFormat = TELLERAUser.FormatDateShort
            txtStart.OutputFormat = TELLERAUser.FormatTime
            txtEnd.OutputFormat = TELLERAUser.FormatTime
            ' The currency group header shows only when more than one currency is in use.
            ghCurrency.Visible = Not TELLERASettings.SingleCurrency
            If TELLERASettings.SingleCurrency Then
                CurrencySymbol = TELLERASettings.CurrencySymbol
                ' CBool throws if the setting cannot be converted, and ErrorHandler then receives
                ' the exception.
                TrailingSymbol = CBool(TELLERASettings.CurrencyTrailingSymbol)
                txtBookingAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotalAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtGrandTotalAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                ' With one currency the total label is fixed here; otherwise
                ' ghCurrency_BeforePrint rewrites it for each group.
                lblCurrencyTotal.Text = "Grand Total"
            End If
            lblTELLERA.Text = TELLERAProduct
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub
#Region "Currency"
    ''' <summary>
    ''' Hold the currency of the current group. They are set either once at report start or again
    ''' for every currency group header.
    ''' </summary>
    Private _CurrencySymbol As String
    Private _TrailingSymbol As Boolean

    Public Property CurrencySymbol() As String
        Get
            Return _CurrencySymbol
        End Get
        Set(ByVal Value As String)
            _CurrencySymbol = Value
        End Set
    End Property

    Public Property TrailingSymbol() As Boolean
        Get
            Return _TrailingSymbol
        End Get
        Set(ByVal Value As Boolean)
            _TrailingSymbol = Value
        End Set
    End Property

    Private Sub ghCurrency_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghCurrency.BeforePrint
        Try
            ' Reads the current group's data row. If a value cannot be converted, the exception
            ' goes to ErrorHandler and the four amount formats keep the previous group's settings.
            CurrencySymbol = CStr(Fields("Symbol").Value)
            TrailingSymbol = CBool(Fields("TrailingSymbol").Value)
            txtBookingAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            ' Builds the label from the group's currency description, for example "Euro" becomes
            ' "Euro Total".
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

#End Region
End Class
