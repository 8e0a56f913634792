' Reuses the reprint-invoices form for invoice detail: the format combo box is filled from
' InvoiceDetailFormats and preselected with InvoiceDetailReportFormat, and SetFormat writes the
' combo's value back there.
Imports TELLERA.Billing.frmVoidInvoice

Public Class frmPrintInvoiceDetail
    Inherits frmReprintInvoices

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InvoiceMode = InvoicingMode.InvoiceDetail

    End Sub

#Region " Private Methods "
    Protected Overrides Sub SetFormatData()
        Try
            Me.cboFormat.DataSource = InvoiceDetailFormats()
            Me.cboFormat.SelectedValue = InvoiceDetailReportFormat
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub SetFormat()
        Try
            ' When CheckValueSelected reports EMSIDNothing, the stored format is reselected first,
            ' so the assignment below keeps it rather than taking an empty selection.
            If Me.cboFormat.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                Me.cboFormat.SelectedValue = InvoiceDetailReportFormat
            End If

            InvoiceDetailReportFormat = CType(Me.cboFormat.SelectedValue, InvoiceDetailFormat)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
