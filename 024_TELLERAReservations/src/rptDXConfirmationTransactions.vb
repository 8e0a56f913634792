' Rebinds the report's fields and grouping just before each print, so dates use the current user's
' short date format and money uses a format built from CurrencySymbol and TrailingSymbol. Set both
' properties and DataSource before printing.
Imports DevExpress.XtraReports.UI
Imports TELLERA.Common.Globals

Public Class rptDXConfirmationTransactions
    Public Property CurrencySymbol As String
    Public Property TrailingSymbol As Boolean
    Private Sub rptDXConfirmationTransactions_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        ' Bindings are cleared first so that a repeated print starts from no bindings rather than
        ' adding to the earlier ones.
        For Each ctl As XRControl In New XRControl() {txtDepartment, txtDate, txtType, txtCheckNo, txtAmount, txtVoidDate, txtVoidComment, lblIncludeInTotal, txtNotes, txtTotal, txtGrandTotal}
            ctl.DataBindings.Clear()
        Next
        ' Cleared for the same reason, so that the Adds below leave one group field per header.
        ghInvoiceNo.GroupFields.Clear()
        ghDepartmentID.GroupFields.Clear()
        txtDepartment.DataBindings.Add("Text", DataSource, "Department")
        txtDate.DataBindings.Add("Text", DataSource, "Date", "{0:" & Variables.TELLERAUser.FormatDateShort & "}")
        txtType.DataBindings.Add("Text", DataSource, "Type")
        txtCheckNo.DataBindings.Add("Text", DataSource, "CheckNo")
        txtAmount.DataBindings.Add("Text", DataSource, "Amount", "{0:" & Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol) & "}")
        txtVoidDate.DataBindings.Add("Text", DataSource, "VoidDate", "{0:" & Variables.TELLERAUser.FormatDateShort & "}")
        txtVoidComment.DataBindings.Add("Text", DataSource, "VoidComment")
        lblIncludeInTotal.DataBindings.Add("Text", DataSource, "IncludeInTotalValue")
        txtNotes.DataBindings.Add("Text", DataSource, "Notes")
        ' Both totals bind CalculatedAmount. Their summaries then total it per group and for the
        ' whole report.
        txtTotal.DataBindings.Add("Text", DataSource, "CalculatedAmount", "{0:" & Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol) & "}")
        txtGrandTotal.DataBindings.Add("Text", DataSource, "CalculatedAmount", "{0:" & Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol) & "}")

        ghInvoiceNo.GroupFields.Add(New GroupField("InvoiceNo"))
        ghDepartmentID.GroupFields.Add(New GroupField("Department"))

        ' Summary output uses its own format string, so the currency format is applied here again.
        txtTotal.Summary.FormatString = "{0:" & Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol) & "}"
        txtGrandTotal.Summary.FormatString = "{0:" & Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol) & "}"
    End Sub

End Class
