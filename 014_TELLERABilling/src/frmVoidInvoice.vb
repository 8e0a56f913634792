Option Explicit On

Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants

Public Class frmVoidInvoice

#Region "Member Declarations"

    ''' <summary>
    ''' Being a structure, each entry read from astcInvoices is a copy; changing a loop variable
    ''' does not alter the list.
    ''' </summary>
    Private Structure Invoice
        Dim InvoiceNumber As String
        Dim Reason As String
    End Structure

#End Region

    Protected Enum InvoicingMode
        Voided = 0
        Reprint = 1
        InvoiceDetail = 2
    End Enum
    Protected Enum InvoiceDetailFormat
        ByGroup = 0
        ByInvoice = 1
    End Enum
    Private Enum ListAction
        AddSelected = 0
        RemoveSelected = 1
        AddAll = 2
        RemoveAll = 3
    End Enum

    Private dvwInvoicesAvailable As DataView
    ''' <summary>
    ''' Invoices chosen for the action, in the order added; dgvSelected is always rebuilt from this
    ''' list.
    ''' </summary>
    Private astcInvoices As ArrayList
    Private strVoidReason As String
    ''' <summary>
    ''' Read by FillForm during Load to choose the title and whether the Void Reason column exists,
    ''' so it must be set before the form is shown.
    ''' </summary>
    Private intInvoiceMode As InvoicingMode
    Private blnVoidedInvoices As Boolean
    Private blnRepeatHeader As Boolean
    Private blnShowTransactions As Boolean
    Private intInvoiceDetailFormat As InvoiceDetailFormat
    Private intInvoiceReprintFormat As InvoiceReprintFormat
    ''' <summary>
    ''' Last dates loaded; used to skip reloading when validation fires without a change.
    ''' </summary>
    Private datLastStartDate As Date
    Private datLastEndDate As Date
    ''' <summary>
    ''' Guards against nested runs of the date handler, which assigns DateSelected on the same
    ''' calendars it handles.
    ''' </summary>
    Private blnInDate As Boolean
    Private blnActivated As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Properties"

    Protected Property InvoiceMode() As InvoicingMode
        Get
            Return intInvoiceMode
        End Get
        Set(ByVal Value As InvoicingMode)
            intInvoiceMode = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting this reloads the available list at once. It has no effect in Voided mode, where only
    ''' non-voided invoices are listed.
    ''' </summary>
    Protected WriteOnly Property VoidedInvoices() As Boolean
        Set(ByVal blnValue As Boolean)
            blnVoidedInvoices = blnValue
            SetInvoicesAvailable(True)
        End Set
    End Property
    Protected WriteOnly Property RepeatHeader() As Boolean
        Set(ByVal Value As Boolean)
            blnRepeatHeader = Value
        End Set
    End Property
    Protected WriteOnly Property ShowTransactions() As Boolean
        Set(ByVal Value As Boolean)
            blnShowTransactions = Value
        End Set
    End Property
    Protected Property InvoiceDetailReportFormat() As InvoiceDetailFormat
        Get
            Return intInvoiceDetailFormat
        End Get
        Set(ByVal Value As InvoiceDetailFormat)
            intInvoiceDetailFormat = Value
        End Set
    End Property
    Protected Property InvoiceReprintReportFormat() As InvoiceReprintFormat
        Get
            Return intInvoiceReprintFormat
        End Get
        Set(ByVal Value As InvoiceReprintFormat)
            intInvoiceReprintFormat = Value
        End Set
    End Property

#End Region

#Region " Control Events "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        'Close the Form
        Me.Close()

    End Sub

    Private Sub cboDepartment_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDepartment.SelectionChangeCommitted, cboDepartment.SelectedValueValidated

        SetInvoicesAvailable(True)

    End Sub


    ''' <summary>
    ''' Handles both calendars, so a change to either date validates and reloads the whole range.
    ''' </summary>
    Private Sub calStartDate_DateValidated() Handles calStartDate.DateValidated, calEndDate.DateValidated

        'Declare variables
        Dim drvDepartment As DataRowView

        'Error handling
        Try

            'Only allow one instance of Control to be processing
            If blnInDate = False Then

                'Set flag
                blnInDate = True

                'Only run if the Control is visible
                If cboDepartment.Visible = True Then

                    'Check if filter is based on date and the Department is selected
                    If intInvoiceMode = InvoicingMode.Voided Then

                        'If no Department is selected then select the first one in the list
                        If cboDepartment.CheckValueSelected = Common.Constants.EMSIDNothing Then
                            ' Assumes the department list holds at least one entry.
                            cboDepartment.SelectedIndex = 0
                        End If

                        'Get Department to check Transaction Date lock
                        drvDepartment = CType(cboDepartment.SelectedItem, DataRowView)

                        'If the Start Transaction Date selected is before the Transaction Date Lock
                        If Functions.TransactionDateIsLocked(calStartDate.DateSelected, CInt(drvDepartment("TransactionLockDays"))) Then

                            'Set Start Transaction Date based on the lock
                            calStartDate.DateSelected = Functions.TransactionLockDate(CInt(drvDepartment("TransactionLockDays")))

                            'Set focus to the Control
                            calStartDate.Focus()

                            'Show error message
                            Throw New Exception("Transaction Date cannot be prior to " & Functions.TransactionLockDate(CInt(drvDepartment("TransactionLockDays"))) & ".", TELLERAException)

                        End If

                        'If the End Transaction Date selected is before the Transaction Date Lock
                        If Functions.TransactionDateIsLocked(calEndDate.DateSelected, CInt(drvDepartment("TransactionLockDays"))) Then

                            'Set End Transaction Date based on the lock
                            calEndDate.DateSelected = Functions.TransactionLockDate(CInt(drvDepartment("TransactionLockDays")))

                            'Set focus to the Control
                            calEndDate.Focus()

                            'Show error message
                            Throw New Exception("Transaction Date cannot be prior to " & Functions.TransactionLockDate(CInt(drvDepartment("TransactionLockDays"))) & ".", TELLERAException)

                        End If

                        'Destroy variables
                        drvDepartment = Nothing

                    End If

                    'If the selected date differs from the last selected date
                    If datLastStartDate <> calStartDate.DateSelected OrElse datLastEndDate <> calEndDate.DateSelected Then

                        'Check if new end date is empty and start date is not
                        'or if new start date is greater than new end date
                        If (calEndDate.DateSelected = Nothing AndAlso calStartDate.DateSelected <> Nothing) OrElse _
                        (calStartDate.DateSelected > calEndDate.DateSelected) Then

                            'Set end date to start date
                            calEndDate.DateSelected = calStartDate.DateSelected

                        End If

                        'Load available invoices
                        SetInvoicesAvailable(True)

                        'Set last date
                        datLastStartDate = calStartDate.DateSelected
                        datLastEndDate = calEndDate.DateSelected

                    End If

                End If

                'Set flag
                blnInDate = False

            End If

        Catch ex As Exception

            'Set flag
            blnInDate = False

            'Show error message
            ErrorHandler(ex)

        End Try

    End Sub


    ''' <summary>
    ''' Activated fires each time the form regains focus; the flag limits focus and layout work to
    ''' the first time.
    ''' </summary>
    Private Sub frmVoidInvoice_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        'Error handling
        Try

            'Only allow Sub Procedure once
            If blnActivated = False Then

                'Set flag
                blnActivated = True

                ' Focus starts on the invoice number box, which pairs with btnAdd as the
                ' AcceptButton so Enter adds the typed invoice.
                txtInvoiceNo.Focus()
                AlignControls()
                dgvAvailable.SetLastColumnWidth()

            End If

        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub frmVoidInvoice_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        'Align Controls
        AlignControls()

    End Sub

    Private Sub frmVoidInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Load the Form with information
        FillForm()

    End Sub


    Private Sub btnAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAll.Click

        'Move Invoices
        MoveInvoices(ListAction.AddAll)

    End Sub

    Private Sub btnAddSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSelected.Click, dgvAvailable.DoubleClick

        'Move Invoices
        MoveInvoices(ListAction.AddSelected)

    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click

        'Move Invoices
        MoveInvoices(ListAction.RemoveAll)

    End Sub

    Private Sub btnRemoveSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveSelected.Click, dgvSelected.DoubleClick

        'Move Invoices
        MoveInvoices(ListAction.RemoveSelected)

    End Sub

    ''' <summary>
    ''' Selection changes by mouse are the only trigger that updates the buttons outside list
    ''' reloads.
    ''' </summary>
    Private Sub dgvAvailable_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvAvailable.MouseUp, dgvSelected.MouseUp

        'Set Button Controls
        ButtonControl()

    End Sub

    ''' <summary>
    ''' Both checks run before any mode action, so void, reprint and detail always have rows and a
    ''' department.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'Error handling
        Try

            'Make sure there are Invoices
            If dgvSelected.Rows.Count = 0 Then
                Throw New Exception("No Invoices have been selected.", TELLERAException)
            End If

            'Make sure there is a Department selected
            If cboDepartment.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Throw New Exception("Department is required.", TELLERAException)
            End If

            'Check if Invoices are being reprinted
            Select Case intInvoiceMode

                Case InvoicingMode.Voided

                    'Void Invoices
                    VoidInvoices()

                Case InvoicingMode.Reprint

                    'Reprint Invoice
                    ReprintInvoices()

                Case InvoicingMode.InvoiceDetail

                    'Preview Invoice Detail
                    PrintInvoiceDetail()

            End Select

        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        'Add Invoice
        AddInvoice()

    End Sub

    ''' <summary>
    ''' Preview works in any mode and uses rows highlighted in either grid, not the whole selected
    ''' list.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click

        'Error handling
        Try

            'Check that at least one invoice is selected
            If dgvAvailable.SelectedRows.Count = 0 AndAlso dgvSelected.SelectedRows.Count = 0 Then

                'Set to available invoices
                dgvAvailable.Focus()

                ' Focus moves to the available list first so the user can pick rows after the
                ' message.
                Throw New Exception("No Invoices have been selected.", TELLERAException)

            End If

            'Preview Invoices
            ReprintInvoices(True)

        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Attached at the end of FillForm rather than with Handles, so the Checked value set during
    ''' initialization does not trigger a load.
    ''' </summary>
    Private Sub chkShowPaidInvoices_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Load available invoices
        SetInvoicesAvailable(True)

    End Sub


#End Region

#Region " Methods "


    Private Sub AddInvoice()

        'Declare variables
        Dim invInvoice As Invoice
        Dim cmpCore As TELLERA.Common.DataAccessComponent
        Dim drdReader As DataTableReader
        Dim blnInvoiceExists As Boolean
        Dim blnHasPayments As Boolean
        Dim intTransactionLockDays As Integer
        Dim blnTransactionDateLocked As Boolean
        Dim frmVoidInvoiceReason As TELLERA.Common.BaseObjects.frmVoidInvoiceReason

        'Error handling
        Try

            'Make sure there is text
            If txtInvoiceNo.Text = String.Empty Then
                ' Empty text is ignored without a message.
                Exit Sub
            End If

            'Make sure there is a Department selected
            If cboDepartment.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Throw New Exception("Department is required.", TELLERAException)
            End If

            'Check that there is not already a filter on the Available list
            If dgvAvailable.Columns.Count = 1 Then

                'Get Invoices
                GetInvoices()

                'Set Invoices available
                SetInvoicesAvailable()

                'Set Invoices selected
                SetInvoicesSelected()

            End If

            'Check if Invoice has already been added
            For Each invInvoice In astcInvoices
                ' Duplicate check ignores case.
                If invInvoice.InvoiceNumber.ToUpper = txtInvoiceNo.Text.ToUpper Then
                    Throw New Exception("Invoice has already been selected.", TELLERAException)
                End If
            Next invInvoice

            'Initialize Component
            cmpCore = New TELLERA.Common.DataAccessComponent

            'Check that the Invoice exists
            If intInvoiceMode <> InvoicingMode.Voided AndAlso blnVoidedInvoices = True Then

                'Get Reader of Departments
                drdReader = cmpCore.ExecuteReader("SELECT tblTransaction.ID" & _
                 " FROM tblTransaction" & _
                 " WHERE InvoiceNo = '" & Replace(txtInvoiceNo.Text, "'", "''") & "' AND tblTransaction.Type = " & TransactionType.Invoice & " AND Void <> 0 AND DepartmentID = " & cboDepartment.SelectedValue)

                'Read the Reader
                blnInvoiceExists = drdReader.Read

                'Close the Reader
                drdReader.Close()
                drdReader = Nothing
                cmpCore.Dispose()
                cmpCore = Nothing

                'Check that Invoice exists
                If blnInvoiceExists = False Then
                    Throw New Exception("Invoice either does not exist, belongs to another Department, or is not voided.", TELLERAException)
                End If

            Else

                'Get Reader of Departments
                drdReader = cmpCore.ExecuteReader("SELECT tblTransaction.ID" & _
                 " FROM tblTransaction" & _
                 " WHERE InvoiceNo = '" & Replace(txtInvoiceNo.Text, "'", "''") & "' AND tblTransaction.Type = " & TransactionType.Invoice & " AND Void = 0 AND DepartmentID = " & cboDepartment.SelectedValue)

                'Read the Reader
                blnInvoiceExists = drdReader.Read

                'Close the Reader
                drdReader.Close()

                'Only run if Invoice exists
                If blnInvoiceExists = True AndAlso intInvoiceMode = InvoicingMode.Voided Then

                    'Get number of days until Transaction Date is locked
                    intTransactionLockDays = CInt(CType(cboDepartment.SelectedItem, DataRowView)("TransactionLockDays"))

                    'Get Reader of payments on the Invoice
                    drdReader = cmpCore.ExecuteReader("SELECT tblTransaction.ID" & _
                     " FROM tblTransaction" & _
          " WHERE InvoiceNo = '" & Replace(txtInvoiceNo.Text, "'", "''") & "' AND tblTransaction.Type In (" & TransactionType.Deposit & "," & TransactionType.Hold & ") AND Void = 0")

                    'Read the Reader
                    blnHasPayments = drdReader.Read
                    drdReader.Close()

                    'Selecting Reservations associated to Invoice and the particular Department
                    drdReader = cmpCore.ExecuteReader("SELECT tblTransaction.Date" & _
                     " FROM tblTransaction" & _
                     " WHERE InvoiceNo = '" & Replace(txtInvoiceNo.Text, "'", "''") & "' AND tblTransaction.Type = " & TransactionType.Invoice & " AND Void = 0 AND DepartmentID = " & cboDepartment.SelectedValue)

                    'Read the Reader
                    If drdReader.Read = True Then

                        'Check if Date of Transaction is Locked
                        blnTransactionDateLocked = Functions.TransactionDateIsLocked(CDate(drdReader("Date")), intTransactionLockDays)

                    End If

                    'Close the Reader
                    drdReader.Close()

                End If

                'Close the Reader
                drdReader = Nothing
                cmpCore.Dispose()
                cmpCore = Nothing

                'Check that Invoice exists
                If blnInvoiceExists = False Then
                    Throw New Exception("Invoice either does not exist, belongs to another Department, or is voided.", TELLERAException)
                End If

                'Check If there are outstanding payments on the Invoice
                If blnHasPayments = True Then
                    Throw New Exception("Payments have been applied to this invoice and it cannot be voided.", TELLERAException)
                End If

                'Check if Date of Transaction is Locked
                If blnTransactionDateLocked = True Then
                    'Show error message
                    Throw New Exception("Invoice Transaction Date cannot be prior to " & TELLERA.Common.Globals.Functions.TransactionLockDate(intTransactionLockDays) & ".", TELLERAException)
                End If

            End If


            'Request Void Invoice Reason if Invoices are being voided
            If intInvoiceMode = InvoicingMode.Voided Then

                'Initialize Form
                frmVoidInvoiceReason = New TELLERA.Common.BaseObjects.frmVoidInvoiceReason

                'Show the Form
                If frmVoidInvoiceReason.ShowDialog(Me.MdiParent) <> System.Windows.Forms.DialogResult.OK Then
                    frmVoidInvoiceReason.Dispose()
                    Exit Sub
                End If

                'Retrieve Void Reason
                strVoidReason = frmVoidInvoiceReason.VoidReason

                'Destroy Form
                frmVoidInvoiceReason.Dispose()
                frmVoidInvoiceReason = Nothing

            End If

            'Add Invoice to Invoice list
            invInvoice = New Invoice
            ' The number is stored as typed, so its case carries into later exact matches.
            invInvoice.InvoiceNumber = txtInvoiceNo.Text
            ' Outside Voided mode strVoidReason holds whatever the last dialog returned, or
            ' Nothing, and is not shown because there is no reason column.
            invInvoice.Reason = strVoidReason
            astcInvoices.Add(invInvoice)

            'Update Invoices selected
            SetInvoicesSelected()

        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Add buttons need rows in the available grid and remove buttons need rows in the selected
    ''' grid; the single-row buttons also need a highlighted row.
    ''' </summary>
    Private Sub ButtonControl()

        'Error handler
        Try

            'Check if Available items exist
            btnAddAll.Enabled = (dgvAvailable.Rows.Count > 0)
            btnAddSelected.Enabled = (dgvAvailable.SelectedRows.Count > 0)

            'Check if Selected items exist
            btnRemoveSelected.Enabled = (dgvSelected.SelectedRows.Count > 0)
            btnRemoveAll.Enabled = (dgvSelected.Rows.Count > 0)

        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub FillForm()

        'Declare variables
        Dim dgcColumn As DataGridViewColumn

        'Error handling
        Try

            'Make sure Form is not being designed
            If MyBase.DesignMode = False Then

                'Load Departments
                cboDepartment.DataSource = TELLERA.Common.List.Departments()

                'Set Department to user's Department
                cboDepartment.SelectedValue = TELLERA.Common.Globals.Variables.TELLERAUser.DepartmentID

                'Check if the User is an Admin user, or if they have access to combos
                cboDepartment.Enabled = ((TELLERA.Common.Globals.Variables.TELLERAUser.Type = UserType.Administrator) OrElse (TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(SecurityProcess.[AllowDepartmentSelection])))
                lblDepartment.Enabled = cboDepartment.Enabled

                'Check if certain Controls can be utilized
                If cboDepartment.Enabled = False AndAlso cboDepartment.SelectedIndex = -1 Then
                    'If the Combo Box is not enabled then set the default
                    cboDepartment.SelectNothing()
                End If

                'Create Invoice List
                astcInvoices = New ArrayList

                'Add Column to Selected List
                dgvSelected.Columns.Add("Invoice (0)", "Invoice (0)")
                dgvSelected.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                'If Invoices are being voided then add Void Reason column
                If intInvoiceMode = InvoicingMode.Voided Then
                    'Add Column to Selected List
                    dgvSelected.Columns.Add("Void Reason", "Void Reason")
                End If

                'Add Columns to Available grid
                dgvAvailable.Columns.Add("Invoice (0)", "Invoice (0)")
                dgvAvailable.Columns.Add("Amount", "Amount")
                dgvAvailable.Columns.Add("Note", "Note")

                'Loop through Columns
                For Each dgcColumn In dgvAvailable.Columns

                    'Automatically set the width of each Column
                    dgvAvailable.AutoResizeColumn(dgcColumn.Index, DataGridViewAutoSizeColumnMode.AllCells)

                Next dgcColumn

                'Set the number of Columns Visible
                dgvAvailable.ColumnsVisible = dgvAvailable.Columns.Count

                'Set Button Controls
                ButtonControl()

                'Select title of Form
                Select Case intInvoiceMode

                    Case InvoicingMode.Reprint

                        'Set Text of Form
                        Text = "Reprint Invoices"

                    Case InvoicingMode.Voided

                        'Set Text of Form
                        Text = "Void Invoices"

                    Case InvoicingMode.InvoiceDetail

                        'Set Text of Form
                        Text = "Print Invoice Detail"

                End Select

                'Add Event Handlers
                AddHandler chkShowPaidInvoices.CheckedChanged, AddressOf chkShowPaidInvoices_CheckedChanged

            End If

        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the department's invoices for the chosen range. The date parameters are only sent when
    ''' a start date is set, and the end date is then assumed set too.
    ''' </summary>
    Private Function GetInvoices() As DataView

        'Error handling
        Try

            'Initialize Component
            Dim cmpCore As New TELLERA.Common.DataAccessComponent

            'Declare variables
            Dim prmParameter As SqlClient.SqlParameterCollection
            Dim strFilter As String = String.Empty

            'Set Parameters AndAlso variables
            prmParameter = cmpCore.ParameterCollection
            prmParameter.Add("@DepartmentID", SqlDbType.Int).Value = cboDepartment.SelectedValue

            'Check if Invoices are based on a certain range
            If Not calStartDate.DateSelected = Nothing Then
                prmParameter.Add("@StartDate", SqlDbType.DateTime).Value = calStartDate.DateSelected
                prmParameter.Add("@EndDate", SqlDbType.DateTime).Value = calEndDate.DateSelected
            End If

            'Check if non-void or void Invoices
            If intInvoiceMode = InvoicingMode.Voided OrElse blnVoidedInvoices = False Then

                'Only show non-void Invoices
                strFilter = "Void = 0 AND Selected = 0"

            ElseIf blnVoidedInvoices = True Then

                'Only show void Invoices
                strFilter = "Void <> 0 AND Selected = 0"

            End If

            'Check if Invoices are paid
            If chkShowPaidInvoices.Checked = False Then
                ' With paid invoices hidden, only rows with a positive balance remain.
                strFilter &= " AND Balance > 0"
            End If

            'Retrieve Transactions
            dvwInvoicesAvailable = cmpCore.Retrieve("tellera_BIL_Invoices", "InvoiceNo", strFilter, prmParameter)
            cmpCore.Dispose()

            Return dvwInvoicesAvailable


        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)
            Return Nothing

        End Try

    End Function

    Private Sub MoveInvoices(ByVal intAction As ListAction)

        'Declare variables
        Dim intCounter As Integer
        Dim invInvoice As Invoice
        Dim blnInvoiceAlreadyInList As Boolean
        Dim strSQL As String
        Dim frmVoidInvoiceReason As TELLERA.Common.BaseObjects.frmVoidInvoiceReason

        'Error handling
        Try

            'Set Cursor to busy
            Cursor = Cursors.WaitCursor

            'Check if Invoices are retrieved from the database 
            If dvwInvoicesAvailable Is Nothing Then

                'Check what selection is being performed
                Select Case intAction

                    Case ListAction.RemoveSelected

                        'Loop through each selected row
                        For Each drr As DataGridViewRow In dgvSelected.SelectedRows

                            'Declare counter for loop
                            intCounter = astcInvoices.Count - 1

                            'Loop through Invoice List
                            While intCounter >= 0

                                'Check if this is the row selected
                                If CType(astcInvoices.Item(intCounter), Invoice).InvoiceNumber = drr.Cells(0).Value Then

                                    'Remove the Invoice from the Selected list
                                    astcInvoices.Remove(CType(astcInvoices.Item(intCounter), Invoice))

                                End If

                                'Decrement counter
                                intCounter -= 1

                            End While

                        Next

                    Case ListAction.RemoveAll

                        'Loop through each available row
                        For Each drr As DataGridViewRow In dgvSelected.Rows

                            'Declare counter for loop
                            intCounter = astcInvoices.Count - 1

                            'Loop through Invoice List
                            While intCounter >= 0

                                'Check if this is the row selected
                                If CType(astcInvoices.Item(intCounter), Invoice).InvoiceNumber = drr.Cells(0).Value Then

                                    'Remove the Invoice from the Selected list
                                    astcInvoices.Remove(CType(astcInvoices.Item(intCounter), Invoice))

                                End If

                                'Decrement counter
                                intCounter -= 1

                            End While

                        Next

                End Select

                'Update Invoices Selected and Available
                SetInvoicesSelected()
                SetInvoicesAvailable()

                Exit Sub

            End If

            'Store filter
            strSQL = dvwInvoicesAvailable.RowFilter

            'Check the type of action to perform
            Select Case intAction

                Case ListAction.AddSelected, ListAction.AddAll

                    'Request for Void Reason if Invoices are being voided
                    If intInvoiceMode = InvoicingMode.Voided Then

                        'Confirm that there are no payments for the invoices to be voided
                        Select Case intAction

                            Case ListAction.AddSelected

                                'Loop through each selected row
                                For Each drr As DataGridViewRow In dgvAvailable.SelectedRows

                                    ' One selected row with payments stops the whole batch before
                                    ' the reason dialog opens, so nothing is added.
                                    If drr.Cells("HasPayments").Value <> 0 Then
                                        'Show error message
                                        Throw New Exception("Payments have been applied to one or more selected invoices and they cannot be voided.", TELLERAException)
                                    End If
                                Next

                            Case ListAction.AddAll

                                'Loop through each available row
                                For Each drr As DataGridViewRow In dgvAvailable.Rows

                                    ' Every available row is checked, not only the visible
                                    ' selection, because AddAll moves them all.
                                    If drr.Cells("HasPayments").Value <> 0 Then
                                        'Show error message
                                        Throw New Exception("Payments have been applied to one or more selected invoices and they cannot be voided.", TELLERAException)
                                    End If
                                Next


                        End Select


                        'Initialize Form
                        frmVoidInvoiceReason = New TELLERA.Common.BaseObjects.frmVoidInvoiceReason

                        'Show the Form
                        If frmVoidInvoiceReason.ShowDialog(Me.MdiParent) <> System.Windows.Forms.DialogResult.OK Then

                            'Show available Invoices
                            frmVoidInvoiceReason.Dispose()
                            Exit Sub

                        End If

                        'Retrieve Void Reason
                        strVoidReason = frmVoidInvoiceReason.VoidReason

                        'Destroy Form
                        frmVoidInvoiceReason.Dispose()
                        frmVoidInvoiceReason = Nothing

                    End If

                    'Check what selection is being performed
                    Select Case intAction

                        Case ListAction.AddSelected

                            'Loop through each selected row
                            For Each drr As DataGridViewRow In dgvAvailable.SelectedRows

                                'Declare variable
                                blnInvoiceAlreadyInList = False

                                'Loop through Invoice List
                                For Each invInvoice In astcInvoices

                                    'Check if Invoice exists in list
                                    If invInvoice.InvoiceNumber.ToUpper = drr.Cells(0).Value.ToUpper Then

                                        'Set flag
                                        blnInvoiceAlreadyInList = True

                                    End If

                                Next

                                'If Invoice was not in the list then add it
                                If blnInvoiceAlreadyInList = False Then

                                    'Add Invoice to Invoice list
                                    invInvoice = New Invoice
                                    invInvoice.InvoiceNumber = drr.Cells(0).Value
                                    invInvoice.Reason = strVoidReason
                                    astcInvoices.Add(invInvoice)

                                End If

                            Next

                        Case ListAction.AddAll

                            'Loop through each available row
                            For Each drr As DataGridViewRow In dgvAvailable.Rows

                                'Declare variable
                                blnInvoiceAlreadyInList = False

                                'Loop through Invoice List
                                For Each invInvoice In astcInvoices

                                    'Check if Invoice exists in list
                                    If invInvoice.InvoiceNumber.ToUpper = drr.Cells(0).Value.ToUpper Then

                                        'Set flag
                                        blnInvoiceAlreadyInList = True

                                    End If

                                Next

                                'If Invoice was not in the list then add it
                                If blnInvoiceAlreadyInList = False Then

                                    'Add Invoice to Invoice list
                                    invInvoice = New Invoice
                                    invInvoice.InvoiceNumber = drr.Cells(0).Value
                                    invInvoice.Reason = strVoidReason
                                    astcInvoices.Add(invInvoice)

                                End If

                            Next

                    End Select

                Case ListAction.RemoveAll

                    'Loop through each available row
                    For Each drr As DataGridViewRow In dgvSelected.Rows

                        'Declare counter for loop
                        intCounter = astcInvoices.Count - 1

                        'Loop through Invoice List
                        While intCounter >= 0

                            'Check if this is the row selected
                            If CType(astcInvoices.Item(intCounter), Invoice).InvoiceNumber = drr.Cells(0).Value Then

                                'Remove the Invoice from the Selected list
                                astcInvoices.Remove(CType(astcInvoices.Item(intCounter), Invoice))

                            End If

                            'Decrement counter
                            intCounter -= 1

                        End While

                        'Change the filter by the Invoice Number for the row being removed
                        dvwInvoicesAvailable.RowFilter = "InvoiceNo = '" & drr.Cells(0).Value & "'"

                        'Check if any records were found
                        If dvwInvoicesAvailable.Count <> 0 Then

                            'Make Invoices available
                            dvwInvoicesAvailable(0)("Selected") = 0

                        End If

                    Next

                Case ListAction.RemoveSelected

                    'Loop through each selected row
                    For Each drr As DataGridViewRow In dgvSelected.SelectedRows

                        'Declare counter for loop
                        intCounter = astcInvoices.Count - 1

                        'Loop through Invoice List
                        While intCounter >= 0

                            'Check if this is the row selected
                            If CType(astcInvoices.Item(intCounter), Invoice).InvoiceNumber = drr.Cells(0).Value Then

                                'Remove the Invoice from the Selected list
                                astcInvoices.Remove(CType(astcInvoices.Item(intCounter), Invoice))

                            End If

                            'Decrement counter
                            intCounter -= 1

                        End While

                        'Change the filter by the Invoice Number for the row being removed
                        dvwInvoicesAvailable.RowFilter = "InvoiceNo = '" & drr.Cells(0).Value & "'"

                        'Check if any records were found
                        If dvwInvoicesAvailable.Count <> 0 Then

                            'Make Invoices available
                            dvwInvoicesAvailable(0)("Selected") = 0

                        End If

                    Next

            End Select
            ' Restores the filter saved before the loops; the removal branches leave RowFilter
            ' narrowed to the last removed invoice, and without this the available grid would show
            ' only that row.
            dvwInvoicesAvailable.RowFilter = strSQL
            'Set Invoices Selected
            SetInvoicesSelected()

            'Set Invoices Available
            SetInvoicesAvailable()


        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)

        Finally

            'Set Cursor to normal
            Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Builds the invoice list as XML for the stored procedure. With the DataSet named "Invoices",
    ''' the table "Data" and the column mapped as an attribute, two rows give
    ''' &lt;Invoices&gt;&lt;Data InvoiceNo="A100" /&gt;&lt;Data InvoiceNo="A101"
    ''' /&gt;&lt;/Invoices&gt;.
    ''' </summary>
    Private Sub PrintInvoiceDetail()

        'Declare variables
        Dim dstParameters As DataSet
        Dim dtbTable As DataTable
        Dim drwRow As DataRow
        Dim dtvData As New DataView
        Dim dtvGroupedList As New DataView
        Dim dstResult As DataSet
        Dim prmParameter As SqlClient.SqlParameterCollection
        Dim rptReport As rptInvoiceDetail
        Dim objMargins As New DataDynamics.ActiveReports.Document.Margins

        'Error handling
        Try

            'Set Cursor to busy
            Me.Cursor = Cursors.WaitCursor

            'Initialize variables
            dstParameters = New DataSet("Invoices")

            'Create Table
            dtbTable = dstParameters.Tables.Add("Data")

            'Add Table and Columns
            dstParameters.Tables("Data").Columns.Add("InvoiceNo", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            'Add Rows to Table
            For Each dgvRow As DataGridViewRow In dgvSelected.Rows
                drwRow = dtbTable.NewRow
                drwRow("InvoiceNo") = dgvRow.Cells(0).Value
                dtbTable.Rows.Add(drwRow)
            Next dgvRow

            'Initialize component 
            Dim cmpCore As New TELLERA.Common.DataAccessComponent

            'Set reference to Parameter collection
            prmParameter = cmpCore.ParameterCollection

            'Add parameters
            prmParameter.Add("@InvoiceList", SqlDbType.Xml).Value = dstParameters.GetXml
            prmParameter.Add("@DepartmentID", SqlDbType.Int).Value = cboDepartment.SelectedValue

            'Run procedure to retrieve Reservations
            dstResult = cmpCore.RetrieveDataset("tellera_BIL_InvoiceDetail", prmParameter)
            cmpCore.Dispose()

            'Set Data Source for Data
            dtvData.Table = dstResult.Tables(0)
            ' Table 0 holds the detail lines for the sub report and table 1 the grouped list that
            ' drives the main report; the result set order must not change.
            dtvData.Sort = "TransactionID, Sequence"

            'Set Data Source for Data
            dtvGroupedList.Table = dstResult.Tables(1)
            ' Any other format value leaves the grouped list unsorted.
            Select Case intInvoiceDetailFormat
                Case InvoiceDetailFormat.ByGroup
                    dtvGroupedList.Sort = "GroupName, InvoicePrefix, InvoiceSort, TransactionID"
                Case InvoiceDetailFormat.ByInvoice
                    dtvGroupedList.Sort = "InvoicePrefix, InvoiceSort, TransactionID"
            End Select

            'Initialize new invoice detail report object.
            rptReport = New rptInvoiceDetail

            'Bind the report to the retrieved dataset.
            rptReport.DataSource = dtvGroupedList

            'Create sub report data source. 
            Reservations.Functions.PrepareConfirmationDetail(dtvData, True)
            rptReport.SubReportData = dtvData

            'Set document margins
            If TELLERA.Common.Globals.Variables.TELLERAUser.PaperSize = PaperSize.A4 Then
                objMargins = New DataDynamics.ActiveReports.Document.Margins(0.25, 0.25, 0.25, 0.25)
                rptReport.PageSettings.PaperKind = Drawing.Printing.PaperKind.A4
            Else
                objMargins = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
                rptReport.PageSettings.PaperKind = Drawing.Printing.PaperKind.Letter
            End If
            rptReport.PageSettings.Margins = objMargins

            'Show the Form
            Dim frmViewer As New TELLERA.Common.BaseObjects.ReportPreviewForm(rptReport)
            frmViewer.MdiParent = MdiParent
            frmViewer.Show()


        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)

        Finally

            'Set Cursor to normal
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub ReprintInvoices()

        'Reprint Invoice
        ReprintInvoices(False)

    End Sub
    ''' <summary>
    ''' With blnVoidPreview set, invoices come from rows selected in either grid; otherwise every
    ''' row of the selected grid is used.
    ''' </summary>
    Private Sub ReprintInvoices(ByVal blnVoidPreview As Boolean)

        'Declare variables
        Dim dstTransactions As DataSet
        Dim dtbTable As DataTable
        Dim drwRow As DataRow
        Dim arlInvoices As ArrayList
        Dim strInvoice As String

        'Error handling
        Try

            'Initialize variables
            dstTransactions = New DataSet("Invoices")

            'Create Table
            dtbTable = dstTransactions.Tables.Add("Data")

            'Add Table and Columns
            dstTransactions.Tables("Data").Columns.Add("InvoiceNo", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            'Get Invoices
            If blnVoidPreview Then

                'Invoice array list
                arlInvoices = New ArrayList

                'Get Invoices that are selected in the Available list
                For Each dgvRow As DataGridViewRow In dgvAvailable.SelectedRows
                    ' Numbers are upper-cased here so the Contains check below treats "a100" and
                    ' "A100" as one invoice.
                    arlInvoices.Add(dgvRow.Cells(0).Value.ToUpper)
                Next dgvRow

                'Get Invoices that are selected in the Selected list
                For Each dgvRow As DataGridViewRow In dgvSelected.SelectedRows

                    'Only add the Invoice number if it has not been added yet
                    If arlInvoices.Contains(dgvRow.Cells(0).Value.ToUpper) = False Then
                        arlInvoices.Add(dgvRow.Cells(0).Value.ToUpper)
                    End If

                Next dgvRow

                'Loop through Invoices
                For Each strInvoice In arlInvoices

                    'Get Row
                    drwRow = dtbTable.NewRow

                    'Add Invoice Number
                    drwRow("InvoiceNo") = strInvoice

                    'Add Row to Table
                    dtbTable.Rows.Add(drwRow)

                Next

                'Clear variables
                arlInvoices.Clear()

            Else

                'Add Rows to Table
                For Each dgvRow As DataGridViewRow In dgvSelected.Rows

                    'Get Row
                    drwRow = dtbTable.NewRow

                    'Add Invoice Number
                    drwRow("InvoiceNo") = dgvRow.Cells(0).Value

                    'Add Row to Table
                    dtbTable.Rows.Add(drwRow)

                Next dgvRow

            End If

            'Reprint Invoices
            CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).ReprintInvoices(dstTransactions, CInt(cboDepartment.SelectedValue), blnRepeatHeader, blnShowTransactions, intInvoiceReprintFormat, String.Empty, 0)

            'Destroy variables
            dstTransactions.Dispose()
            dstTransactions = Nothing
            dtbTable.Dispose()
            dtbTable = Nothing
            drwRow = Nothing


        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetInvoicesAvailable()

        'Set Invoices Available
        SetInvoicesAvailable(False)

    End Sub
    ''' <summary>
    ''' Without blnRefresh the current dvwInvoicesAvailable is reused, so it must already have been
    ''' loaded by an earlier refresh.
    ''' </summary>
    Private Sub SetInvoicesAvailable(ByVal blnRefresh As Boolean)

        'Declare variables
        Dim drvRow As DataRowView
        Dim arlInvoices As ArrayList
        Dim strFilter As String

        'Error handling
        Try

            'Set Cursor to busy
            Me.Cursor = Cursors.WaitCursor

            'Ensure Controls have been filled
            If cboDepartment.CheckValueSelected = Common.Constants.EMSIDNothing OrElse calStartDate.DateSelected = Nothing OrElse calEndDate.DateSelected = Nothing OrElse (intInvoiceMode = InvoicingMode.Voided AndAlso TELLERA.Common.Globals.Functions.DateIsLocked(calStartDate.DateSelected) = True) Then

                'If after the lock reset the date and show error message
                If intInvoiceMode = InvoicingMode.Voided AndAlso TELLERA.Common.Globals.Functions.DateIsLocked(calStartDate.DateSelected) = True Then
                    ' Both dates are cleared after the message so the next validation starts from
                    ' an empty range.
                    System.Windows.Forms.MessageBox.Show("Start Date must be after " & Format(TELLERA.Common.Globals.Functions.BookingLockDate, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort) & ".", "Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                    calStartDate.DateSelected = Nothing
                    calEndDate.DateSelected = Nothing
                    SelectControl(calStartDate)
                End If


            Else

                'Clear Invoices available
                dgvAvailable.Clear()

                ' GetInvoices returns Nothing on error, and the RowFilter read below then fails
                ' into the Catch.
                If blnRefresh = True Then
                    'Get Invoices
                    dvwInvoicesAvailable = GetInvoices()
                End If

                'Initialize array list for Invoices selected
                arlInvoices = New ArrayList

                'Store current available row filter
                strFilter = dvwInvoicesAvailable.RowFilter

                'Remove filter on available Invoices
                dvwInvoicesAvailable.RowFilter = String.Empty

                'Find Invoice IDs in selected Invoice list
                For Each drvRow In dvwInvoicesAvailable

                    'Loop through each Invoice in selected list
                    For Each invInvoice As Invoice In astcInvoices

                        'If the Invoice selection is found in the available list then add the row to the selected list
                        If invInvoice.InvoiceNumber = drvRow("InvoiceNo") Then

                            'Add the row to the list
                            arlInvoices.Add(drvRow)

                            'Exit loop
                            Exit For

                        End If

                    Next

                Next

                'Loop through each selected Invoice
                For Each drvRow In arlInvoices

                    'Set Invoice as selected
                    drvRow("Selected") = 1

                Next


                'Accept changes
                dvwInvoicesAvailable.Table.AcceptChanges()

                'Reset previous available filter
                dvwInvoicesAvailable.RowFilter = strFilter

                'Set the DataSource of the grid
                dgvAvailable.DataSource = dvwInvoicesAvailable

            End If

            'Set Invoice Title
            dgvAvailable.Columns(0).HeaderText = "Invoice (" & dgvAvailable.Rows.Count & ")"

            ' Only the first column is resized, and only when no saved column layout exists.
            If dgvAvailable.ColumnsSaved = False Then
                'Automatically resize the column
                dgvAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            'Set Button Controls
            ButtonControl()

        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)

        Finally

            'Set Cursor to normal
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the selected grid from astcInvoices, so the grid and the list stay in the same
    ''' order.
    ''' </summary>
    Private Sub SetInvoicesSelected()

        'Declare variables
        Dim invInvoice As Invoice

        'Error handling
        Try


            'Clear the grid
            dgvSelected.Rows.Clear()

            'Loop through each Invoice in selected list
            For Each invInvoice In astcInvoices

                'Add selected row
                If intInvoiceMode = InvoicingMode.Voided Then
                    dgvSelected.Rows.Add(New Object() {invInvoice.InvoiceNumber, invInvoice.Reason})
                Else
                    dgvSelected.Rows.Add(New Object() {invInvoice.InvoiceNumber})
                End If

            Next invInvoice

            'Set Invoice Title
            dgvSelected.Columns(0).HeaderText = "Invoice (" & dgvSelected.Rows.Count & ")"

            'If the User is an Admin then enable the Department Combo if the Invoice List is empty
            If Variables.TELLERAUser.Type = UserType.Administrator OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.[AllowDepartmentSelection]) Then

                'Check that the Transaction List is empty
                If dgvSelected.Rows.Count <> 0 Then

                    'Disable Combo Box
                    cboDepartment.Enabled = False
                    lblDepartment.Enabled = False

                Else

                    'Enable Combo Box
                    cboDepartment.Enabled = True
                    lblDepartment.Enabled = True

                End If

            End If

            'Set Button Controls
            ButtonControl()

        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation, defaulting to No, then sends each invoice number with its reason. The
    ''' form closes after a Yes whatever the void call returns.
    ''' </summary>
    Private Sub VoidInvoices()

        'Declare variables
        Dim strMessage As String
        Dim dstParameters As DataSet
        Dim dtbTable As DataTable
        Dim drwRow As DataRow

        'Error handling
        Try

            'Set Cursor to busy
            Me.Cursor = Cursors.WaitCursor

            'Set message
            If dgvSelected.Rows.Count = 1 Then
                ' One row gives the singular text; three rows give "void the selected 3
                ' invoices?".
                strMessage = "Are you sure you want to void the selected invoice?"
            Else
                strMessage = "Are you sure you want to void the selected " & dgvSelected.Rows.Count & " invoices?"
            End If

            'Show message to void reservations selected
            If System.Windows.Forms.MessageBox.Show(strMessage, "Void Invoices", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                'Initialize variables
                dstParameters = New DataSet("Invoices")

                'Create Table
                dtbTable = dstParameters.Tables.Add("Data")

                'Add Table and Columns
                dstParameters.Tables("Data").Columns.Add("InvoiceNo", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                dstParameters.Tables("Data").Columns.Add("VoidReason", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

                'Add Rows to Table
                For Each dgvRow As DataGridViewRow In dgvSelected.Rows

                    'Get Row
                    drwRow = dtbTable.NewRow

                    'Create Row
                    drwRow("InvoiceNo") = dgvRow.Cells(0).Value
                    drwRow("VoidReason") = dgvRow.Cells(1).Value

                    'Add Row to Table
                    dtbTable.Rows.Add(drwRow)

                Next dgvRow


                'Void Invoices
                If CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).VoidInvoices(dstParameters, CInt(cboDepartment.SelectedValue)) = True Then

                    'Show success message
                    System.Windows.Forms.MessageBox.Show("Invoices have been voided.", "Void Invoices", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)

                End If

                'Destroy variables
                dstParameters.Dispose()
                dstParameters = Nothing
                dtbTable = Nothing
                drwRow = Nothing

                'Close Form
                Me.Close()

            End If

        Catch ex As Exception

            'Show error message
            ErrorHandler(ex)

        Finally

            'Set Cursor to normal
            Me.Cursor = Cursors.Default

        End Try

    End Sub


#End Region

#Region "Properties"

    ''' <summary>
    ''' Rows carry the enum value in ID; sorting by Description means display order follows the
    ''' text, so the group entry may come before or after "By Invoice" depending on its title.
    ''' </summary>
    Protected Function InvoiceDetailFormats() As DataView

        'Declare variables
        Dim objTable As New DataTable("Data")
        Dim dvwView As New DataView
        Dim drwRow As DataRow


        'Add columns to Table
        objTable.Columns.Add("Description", System.Type.GetType("System.String"))
        objTable.Columns.Add("ID", System.Type.GetType("System.Int32"))

        'Add items to Table
        drwRow = objTable.NewRow
        drwRow(0) = "By " & Variables.TELLERASettings.GroupTitleSingular
        drwRow(1) = InvoiceDetailFormat.ByGroup
        objTable.Rows.Add(drwRow)

        drwRow = objTable.NewRow
        drwRow(0) = "By Invoice"
        drwRow(1) = InvoiceDetailFormat.ByInvoice
        objTable.Rows.Add(drwRow)

        'Format Grid
        dvwView.Table = objTable
        dvwView.Sort = "Description"
        dvwView.AllowNew = False
        dvwView.AllowDelete = False

        'Return List
        Return dvwView

    End Function

    ''' <summary>
    ''' Sorted by Description, the list reads By Invoice, By Paid By Invoice, By Paid By
    ''' Reservation, By Reservation, By Unpaid By Invoice, By Unpaid By Reservation, not the order
    ''' added.
    ''' </summary>
    Protected Function InvoiceReprintFormats() As DataView

        'Declare variables
        Dim objTable As New DataTable("Data")
        Dim dvwView As New DataView
        Dim drwRow As DataRow


        'Add columns to Table
        objTable.Columns.Add("Description", System.Type.GetType("System.String"))
        objTable.Columns.Add("ID", System.Type.GetType("System.Int32"))

        'Add items to Table
        drwRow = objTable.NewRow
        drwRow(0) = "By Reservation"
        drwRow(1) = InvoiceReprintFormat.ByReservation
        objTable.Rows.Add(drwRow)

        drwRow = objTable.NewRow
        drwRow(0) = "By Paid, By Reservation"
        drwRow(1) = InvoiceReprintFormat.ByPaidReservation
        objTable.Rows.Add(drwRow)

        drwRow = objTable.NewRow
        drwRow(0) = "By Unpaid, By Reservation"
        drwRow(1) = InvoiceReprintFormat.ByUnpaidReservation
        objTable.Rows.Add(drwRow)

        drwRow = objTable.NewRow
        drwRow(0) = "By Invoice"
        drwRow(1) = InvoiceReprintFormat.ByInvoice
        objTable.Rows.Add(drwRow)

        drwRow = objTable.NewRow
        drwRow(0) = "By Paid, By Invoice"
        drwRow(1) = InvoiceReprintFormat.ByPaidInvoice
        objTable.Rows.Add(drwRow)

        drwRow = objTable.NewRow
        drwRow(0) = "By Unpaid, By Invoice"
        drwRow(1) = InvoiceReprintFormat.ByUnpaidInvoice
        objTable.Rows.Add(drwRow)

        'Format Grid
        dvwView.Table = objTable
        dvwView.Sort = "Description"
        dvwView.AllowNew = False
        dvwView.AllowDelete = False

        'Return List
        Return dvwView

    End Function

    ''' <summary>
    ''' Stacks the move buttons 4 pixels apart from the top. With 23-pixel buttons the tops are 0,
    ''' 27, 54 and 81.
    ''' </summary>
    Protected Overridable Sub AlignControls()

        'Error handling
        Try

            'Set move Buttons
            btnAddAll.Top = 0
            btnAddSelected.Top = btnAddAll.Top + btnAddAll.Height + 4
            btnRemoveSelected.Top = btnAddSelected.Top + btnAddSelected.Height + 4
            btnRemoveAll.Top = btnRemoveSelected.Top + btnRemoveSelected.Height + 4
            ' All four buttons share the left edge of btnAddAll.
            btnAddAll.Left = 13
            btnAddSelected.Left = btnAddAll.Left
            btnRemoveSelected.Left = btnAddAll.Left
            btnRemoveAll.Left = btnAddAll.Left


        Catch ex As Exception

            'Show error message
            Functions.ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
