' Sets up a form for reprinting invoices and keeps its print options in step with its controls.
' The constructor puts the form in reprint mode, and the Load event fills the format list and
' gives it a default. Each control handler copies its control's current state into a matching
' property: voided invoices, repeated header, shown transactions and report format. The
' invoice-type list is locked whenever the selected-invoices grid holds rows.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants

Public Class frmReprintInvoices


    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Set right after InitializeComponent, so the reprint mode is already in place before Load
        ' and any control handler runs.
        InvoiceMode = InvoicingMode.Reprint
    End Sub


    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Name:      cboDepartment_EnabledChanged
    'Purpose:   When invoices have been selected, disable the invoices selection
    '           Otherwise enable it.
    'Date:      May 2005
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Protected Sub cboDepartment_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDepartment.EnabledChanged
        Try
            ' Runs each time the department list is enabled or disabled. While any invoice rows
            ' are selected, the invoice type cannot change; with zero rows, both the list and its
            ' label are enabled again.
            If Me.dgvSelected.Rows.Count <> 0 Then
                Me.cboInvoices.Enabled = False
                Me.lblInvoices.Enabled = False
            Else
                Me.cboInvoices.Enabled = True
                Me.lblInvoices.Enabled = True
            End If
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Name:      cboInvoices_SelectionChangeCommitted
    'Purpose:   Sets the value of the VoidedInvoices property
    'Created:   May 2007
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub cboInvoices_SelectionChangeCommitted( _
    ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInvoices.SelectionChangeCommitted, cboInvoices.SelectedValueValidated

        Try
            ' Only the item "Voided" sets the flag, and every other item clears it. This runs both
            ' on a committed user pick and on value validation.
            If Me.cboInvoices.SelectedItem = "Voided" Then
                VoidedInvoices = True
            Else
                VoidedInvoices = False
            End If

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try

    End Sub

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Name:      chkRepeatHeader_CheckedChanged
    'Purpose:   Sets value of RepeatHeader property
    'Created:   May 2007
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub chkRepeatHeader_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRepeatHeader.CheckedChanged

        Try

            ' Copied on every toggle, so the property follows the box whether it is checked or
            ' cleared.
            RepeatHeader = Me.chkRepeatHeader.Checked

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try

    End Sub

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Name:      chkShowTransactions_CheckedChanged 
    'Purpose:   Sets the ShowTransactions property
    'Created:   Nov 2007
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub chkShowTransactions_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowTransactions.CheckedChanged

        ShowTransactions = Me.chkShowTransactions.Checked

    End Sub

    Private Sub frmReprintInvoices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFormatData()
    End Sub


    Private Sub cboFormat_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFormat.SelectionChangeCommitted, cboFormat.SelectedValueValidated
        SetFormat()
    End Sub


    Protected Overridable Sub SetFormatData()
        Try
            cboFormat.DataSource = InvoiceReprintFormats()
            ' Starts on the invoice format, so a value is selected before the user picks one.
            cboFormat.SelectedValue = InvoiceReprintFormat.InvoiceFormat
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub


    Protected Overridable Sub SetFormat()
        Try
            ' When no format is selected, this falls back to the invoice format so that the cast
            ' below always has a value to convert.
            If cboFormat.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                cboFormat.SelectedValue = InvoiceReprintFormat.InvoiceFormat
            End If
            InvoiceReprintReportFormat = CType(cboFormat.SelectedValue(), InvoiceReprintFormat)

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try

    End Sub
End Class
