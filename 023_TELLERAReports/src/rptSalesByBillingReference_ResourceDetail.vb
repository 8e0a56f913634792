' Lays out a sales report by billing reference with resource detail. At report start it fills
' headings from global settings and user formats. When settings mark a single currency, it hides
' the currency group header and formats the sales, total and grand total boxes once. Otherwise the
' currency group header reformats those boxes from the current record's symbol and trailing flag
' each time it prints. Every handler passes errors to the shared error handler instead of letting
' them escape.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptSalesByBillingReference_ResourceDetail
    ''' <summary>
    ''' Evaluated once when the report object is built, so a billing reference title of "Project"
    ''' yields "Sales by Project" for the life of this instance.
    ''' </summary>
    Private strReportName As String = "Sales by " & TELLERA.Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular
    '160208 - added new property to hold pound symbol so didn't have to depend on OLE object
    Private _CurrencySymbol As String
    ''' <summary>
    ''' Set together with the currency symbol in both the start handler and the group handler, and
    ''' passed with it to Functions.CurrencyFormat.
    ''' </summary>
    Private _TrailingSymbol As Boolean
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
        Set(value As String)
            _CurrencySymbol = value
        End Set
    End Property

    Public Property TrailingSymbol() As Boolean
        Get
            Return _TrailingSymbol
        End Get
        Set(value As Boolean)
            _TrailingSymbol = value
        End Set
    End Property

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Depends on txtPageNumber and txtNumberOfPages already holding their values when
            ' BeforePrint fires, so page 3 of 12 reads "Page 3 of 12".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptSalesByBillingReference_ResourceDetail_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        'set report Headings, etc.        
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
            lblBillingReference.Text = Variables.TELLERASettings.BillingReferenceTitleSingular
            lblReportTitle.Text = "Sales by " & Variables.TELLERASettings.BillingReferenceTitleSingular
            '09.02.04 Added date format with century.  Requires TELLERAUser object to be instantiated before this report is called
            '             in order to have access to formats
            txtDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            txtTimeBookingStart.OutputFormat = Variables.TELLERAUser.FormatTime

            '160208 - for entries made in more than one currency
            ghCurrency.Visible = Not Variables.TELLERASettings.SingleCurrency

            ' In the multi-currency case nothing is formatted here, and the amount formats come
            ' from ghCurrency_BeforePrint as each currency group starts.
            If Variables.TELLERASettings.SingleCurrency Then
                'single currency
                CurrencySymbol = Variables.TELLERASettings.CurrencySymbol
                TrailingSymbol = CBool(Variables.TELLERASettings.CurrencyTrailingSymbol)
                txtSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtGrandTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                ' Only one currency exists here, so the closing total is labelled as the grand
                ' total rather than per currency.
                lblCurrencyTotal.Text = "Grand Total"
            End If

            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
            Exit Sub

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghCurrency_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles ghCurrency.BeforePrint
        '170208 - new procedure will provide the correct currency symbol
        Try
            ' Read from the record that opens the group, so every detail and total line in that
            ' group uses this currency. A value that CStr or CBool cannot convert throws and is
            ' caught below, leaving the previous format in place.
            CurrencySymbol = CStr(Fields("Symbol").Value)
            TrailingSymbol = CBool(Fields("TrailingSymbol").Value)
            txtSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            ' A currency description of "Euro" gives the label "Euro Total"; the + operator joins
            ' the two strings here.
            lblCurrencyTotal.Text = txtCurrencyDescription.Text + " Total"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
