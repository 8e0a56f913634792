''' <summary>
''' Lays out a sales report grouped by currency and category, with report titles built from the
''' configured group title. At report start it fills the header labels, and in single-currency mode
''' it hides the currency group header and takes the currency format from the global settings. In
''' multi-currency mode, each currency group header reads the symbol and placement from the data
''' fields and reformats the sales and total boxes. The detail rows hide a category description that
''' repeats the previous row's; the currency header clears the remembered category so each group
''' starts by showing it. Every handler passes exceptions to the shared error handler.
''' </summary>
Public Class rptSalesByGroupType_Resource

    ''' <summary>
    ''' Last category description shown in the detail band; Nothing at first, so the first row
    ''' always shows its category.
    ''' </summary>
    Private strCategory As String
    ''' <summary>
    ''' Built once, when the report object is created, from the same setting the title label uses;
    ''' ReportName returns it.
    ''' </summary>
    Private strReportName As String = "Sales by " & TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Type"
    ''' <summary>
    ''' Backing fields for CurrencySymbol and TrailingSymbol, set either from the settings or from
    ''' each currency group.
    ''' </summary>
    Private _CurrencySymbol As String
    Private _TrailingSymbol As Boolean

#Region "Properties"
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
    Public Property CurrencySymbol() As String
        Get
            Return _CurrencySymbol
        End Get
        Set(ByVal value As String)
            _CurrencySymbol = value
        End Set
    End Property

    Public Property TrailingSymbol() As Boolean
        Get
            Return _TrailingSymbol
        End Get
        Set(ByVal value As Boolean)
            _TrailingSymbol = value
        End Set
    End Property
#End Region

#Region "Event Procedures"
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' Runs as each page footer is formatted, so every page gets the footer date.
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Uses the page-number boxes' current text, giving for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptSalesByGroupType_Resource_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName

            lblGroupType.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Type"
            lblReportTitle.Text = "Sales by " & TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Type"

            'Skip the cUrrency header if in single-currency mode, the whole thing is just one currency group.
            ghCurrency.Visible = Not TELLERA.Common.Globals.Variables.TELLERASettings.SingleCurrency

            ' With one currency there is no group header to set formats, so the three money boxes
            ' are formatted here, once, from the settings.
            If TELLERA.Common.Globals.Variables.TELLERASettings.SingleCurrency Then
                CurrencySymbol = TELLERA.Common.Globals.Variables.TELLERASettings.CurrencySymbol
                TrailingSymbol = CBool(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencyTrailingSymbol)
                txtSales.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

                txtTotalSales.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtGrandTotalSales.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                ' In this mode the currency total is the whole report, hence the fixed label.
                lblCurrencyTotal.Text = "Grand Total"

            End If

            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' A row prints its category only when it differs from the previous row's; rows A, A, B
            ' show, hide, show.
            If txtCategoryDescription.Value <> strCategory Then
                strCategory = txtCategoryDescription.Value
                txtCategoryDescription.Visible = True
            Else
                txtCategoryDescription.Visible = False
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

    Private Sub ghCurrency_BeforePrint(sender As Object, e As EventArgs) Handles ghCurrency.BeforePrint
        Try
            ' A new currency group always shows the category on its first row.
            strCategory = Nothing
            'Set the currency format
            'The fields collection is working off of data from the detail region. This works unless someone adds a totals iteration
            CurrencySymbol = Fields("Symbol").Value
            ' The group header formats from the current data row's fields, so each currency group
            ' uses its own symbol and placement.
            TrailingSymbol = CBool(Fields("TrailingSymbol").Value)
            txtSales.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalSales.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            ' The grand total box is reformatted by each group and keeps the last group's currency
            ' format.
            txtGrandTotalSales.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            ' Labels the group total with the currency description followed by " Total".
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
