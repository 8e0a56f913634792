Imports TELLERA.Common.Globals

Public Class rptSalesByCategory

#Region " Report Properties "

    'set DisplayAmount property for report reporting dollar amount or # of service orders
    Public WriteOnly Property DisplayAmount() As String
        Set(ByVal Value As String)
            lblAmount.Text = Value
        End Set
    End Property

    'set the ReportComment property for report 
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    'set the ReportName property 
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    'Currency Properties - set at Ghead level with TELLERA report datasets
    Public Property CurrencySymbol() As String
    Public Property TrailingSymbol() As Boolean

#End Region

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The two hidden PageCount boxes are combined here, e.g. "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#Region " Local Variables "

    Dim strReportName As String = "Sales by Category"

#End Region

    ''' <summary>
    ''' assign current values to the labels we want displayed and calculate totals
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rptSalesbyCategory_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try

            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = "Sales by Category"

            'currency changes controlled by group setting
            'if company processes in more than one currency - totals will be by currency
            'else only grand totals
            ghCurrency.Visible = Not Variables.TELLERASettings.SingleCurrency
            ' A single currency is formatted once for the whole run, and the footer label stays
            ' "Grand Total".
            If Variables.TELLERASettings.SingleCurrency Then
                'one currency single grand total
                CurrencySymbol = Variables.TELLERASettings.CurrencySymbol
                TrailingSymbol = CBool(Variables.TELLERASettings.CurrencyTrailingSymbol)
                txtSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtGrandTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                lblCurrencyTotal.Text = "Grand Total"
            End If

            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

        Catch Ex As Exception

            Functions.ErrorHandler(Ex)

        End Try

    End Sub

    ''' <summary>
    ''' Runs once per currency group (grouped on SymbolID). It re-formats the detail, category and
    ''' currency total boxes with this group's symbol, so every row printed until the next group
    ''' uses it.
    ''' </summary>
    Private Sub ghCurrency_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghCurrency.BeforePrint
        Try
            'set currency totals
            CurrencySymbol = CStr(Me.Fields.Item("Symbol").Value)
            ' If Symbol or TrailingSymbol can't be converted, the handler runs and the boxes keep
            ' the previous group's format.
            TrailingSymbol = CBool(Me.Fields.Item("TrailingSymbol").Value)
            txtSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            ' Names the currency footer after this group's description, e.g. description "X" gives
            ' "X Total".
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"
        Catch Ex As Exception
            Functions.ErrorHandler(Ex)
        End Try
    End Sub

End Class
