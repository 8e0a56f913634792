''' <summary>
''' Applies one currency display format, built from the currency symbol and its placement, to the
''' amount and total fields when the report starts, passing any error to the shared handler.
''' </summary>
Public Class rptGeneralLedgerDistributionByInvoiceAccounts

#Region "Class Level Variables"
    ''' <summary>
    ''' Set this and TrailingSymbol before the report runs, because ReportStart reads both to build
    ''' the format.
    ''' </summary>
    Public Property CurrencySymbol As String
    Public Property TrailingSymbol As Boolean
#End Region

    Private Sub rptGeneralLedgerDistributionByInvoiceAccounts_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        Try
            Me.txtAmount.OutputFormat = Common.Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
            Me.txtTotal.OutputFormat = Common.Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try


    End Sub

End Class
