''' <summary>
''' Prints general ledger distribution grouped by invoice transaction, with a subreport listing the
''' accounts for each transaction. The caller sets Accounts, CurrencySymbol and TrailingSymbol
''' before the report runs, because ReportStart and each group header read them. ReportStart fills
''' the configurable labels and the currency and date formats, and the page header and footer add
''' company, title, date and page text. For each TransactionID group, the header narrows the one
''' shared Accounts view to that transaction and binds it to a new subreport instance.
''' </summary>
Public Class rptGeneralLedgerDistributionByInvoice
    Private strReportName As String = "General Ledger Distribution By Invoice"
    ''' <summary>
    ''' One view shared by every group; its RowFilter is rewritten per transaction, so it holds only
    ''' the current group's rows at any time.
    ''' </summary>
    Private dvwAccounts As DataView
    Private _CurrencySymbol As String
    Private _TrailingSymbol As Boolean
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            'Show the current period or the selected period at the top of the screen
            txtReportComment.Value = Value
        End Set
    End Property


    Public ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property

    Public WriteOnly Property Accounts() As DataView
        Set(ByVal Value As DataView)
            dvwAccounts = Value
        End Set
    End Property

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

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            Me.lblGroup.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular
            Me.lblReportTitle.Text = strReportName
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Runs at BeforePrint, not Format, so the page-count box can show the final total.
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptGeneralLedgerDistributionByInvoice_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblBillingReference.Text = TELLERA.Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular
            lblPONumber.Text = TELLERA.Common.Globals.Variables.TELLERASettings.PONumberTitle
            ' The currency format depends on CurrencySymbol and TrailingSymbol, so both must be
            ' set before the report starts.
            txtTotal.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtInvoiceDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghTransactionID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghTransactionID.Format
        Try
            Dim rptSub As New rptGeneralLedgerDistributionByInvoiceAccounts
            ' Builds the filter from the group's key. For example, TransactionID 1042 gives
            ' "TransactionID = 1042". If Accounts was never set, this step throws, and the error
            ' goes to ErrorHandler.
            dvwAccounts.RowFilter = "TransactionID = " & Me.Fields("TransactionID").Value
            ' The subreport gets the same currency settings so its amounts match the parent's
            ' totals.
            rptSub.CurrencySymbol = CurrencySymbol
            rptSub.TrailingSymbol = TrailingSymbol
            Me.SubReportAccounts.Report = rptSub
            rptSub.DataSource = dvwAccounts
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
