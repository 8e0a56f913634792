''' <summary>
''' Formats a confirmation-transactions report: at report start, amount and total boxes get a
''' currency format built from CurrencySymbol and TrailingSymbol, and date boxes get TELLERAUser's
''' short date format. Each detail row then shows the included-in-total label unless its
''' IncludeInTotal field is zero. Set both properties before running, because ReportStart reads them
''' once.
''' </summary>
Public Class rptConfirmationTransactions
    Property CurrencySymbol As String
    Property TrailingSymbol As Boolean

    Private Sub rptConfirmationTransactions_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try
            Me.txtAmount.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            Me.txtTotal.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            Me.txtGrandTotal.OutputFormat = TELLERA.Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

            Me.txtDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
            Me.txtVoidDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        Try
            ' Visibility is set on every row, so a row with IncludeInTotal 1 shows the label and a
            ' following row with 0 hides it again.
            Me.lblIncludedInTotal.Visible = Not ((Fields("IncludeInTotal").Value = 0))
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
