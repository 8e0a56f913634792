''' <summary>
''' Builds a sales summary report grouped by billing reference, with its title and column label
''' taken from the shared settings. At report start it fills the header labels and chooses how to
''' handle currency. With a single currency, the currency group header is hidden and the sales and
''' total formats are set once from the settings. Otherwise that header stays visible and resets the
''' same formats from each group's Symbol and TrailingSymbol fields before it prints. The page
''' footer shows the footer date and a "Page x of y" label.
''' </summary>
Public Class rptSalesByBillingReferenceSummary

#Region "Modular Variables"
    ''' <summary>
    ''' Set when the instance is created, so it holds the billing reference title from the settings
    ''' at that moment; the title label is rebuilt separately at report start.
    ''' </summary>
    Private strReportName As String = "Sales by " & Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular & " Summary"
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Public Properties"
    Public WriteOnly Property DisplayAmount() As String
        Set(ByVal value As String)
            Me.lblAmount.Text = value
        End Set
    End Property

    Public WriteOnly Property ReportComment() As String
        Set(ByVal value As String)
            Me.txtReportComment.Value = value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property

    ' we need to know the default currency in order to set number formats
    Public Property CurrencySymbol As String
    ''' <summary>
    ''' Set either from the settings at report start or from each currency group's fields, then
    ''' passed with CurrencySymbol to CurrencyFormat.
    ''' </summary>
    Public Property TrailingSymbol As Boolean
#End Region

#Region "Page Header/Footer"
    Private Sub PageFooter_Format(sender As System.Object, e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()

        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(sender As System.Object, e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page text boxes, so page 2 of 5 reads "Page 2 of 5".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text

        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub
#End Region

#Region "Report Events"
    Private Sub rptSalesByBillingReferenceSummary_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        Try
            Me.lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            Me.lblBillingReference.Text = Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular
            Me.lblReportTitle.Text = "Sales by " & Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular & " Summary"

            Me.ghCurrency.Visible = Not Common.Globals.Variables.TELLERASettings.SingleCurrency

            If Common.Globals.Variables.TELLERASettings.SingleCurrency Then
                Me.CurrencySymbol = Common.Globals.Variables.TELLERASettings.CurrencySymbol
                ' If the stored setting can't be converted, CBool throws and control goes to the
                ' handler, which leaves the later label assignments undone.
                Me.TrailingSymbol = CBool(Common.Globals.Variables.TELLERASettings.CurrencyTrailingSymbol)
                Me.txtSales.OutputFormat = Common.Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
                Me.txtTotalAmount.OutputFormat = Common.Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
                Me.lblCurrencyTotal.Text = "Total"
            End If

            Me.lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub ghCurrency_BeforePrint(sender As Object, e As System.EventArgs) Handles ghCurrency.BeforePrint
        Try
            ' Reads the current group's field values, so each currency group formats its amounts
            ' with its own symbol.
            Me.CurrencySymbol = CStr(Me.Fields("Symbol").Value)
            Me.TrailingSymbol = CBool(Me.Fields("TrailingSymbol").Value)
            Me.txtSales.OutputFormat = Common.Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
            Me.txtTotalAmount.OutputFormat = Common.Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)

            ' A currency description of "Euro" gives the label "Euro Total".
            Me.lblCurrencyTotal.Text = Me.txtCurrencyDescription.Text & " Total"

        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub
#End Region

End Class
