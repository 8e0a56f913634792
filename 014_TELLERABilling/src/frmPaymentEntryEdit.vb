' Edits one PaymentEntry in a form whose editable controls depend on the selected transaction
' type. FillForm copies the entry into the controls, calls SetPanels to pick the notes panel or
' the bookings grid and set which fields can be edited, and then decides whether the entry is
' locked. SaveAndClose checks the input and copies the controls back before calling Save.
' Invoice-based types look up the invoice balance through GetInvoiceInfo and show it with
' SetBalance, reservation-based types check the reservation, and the Housing type fills a bookings
' grid whose amounts are summed into the amount box. The fields below carry the balance, original
' amount, reservation ID and currency format between these steps.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Partial Public Class frmPaymentEntryEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    ''' <summary>
    ''' Bookings for the current reservation or Housing transaction, filled by GetBookings and bound
    ''' to the grid; it is also the view handed to the entry on save.
    ''' </summary>
    Private dvwBookings As DataView
    ''' <summary>
    ''' Reservation ID the bookings were last loaded for. GetBookings queries again only when the
    ''' text box differs from it, so setting it to 0 forces a refill.
    ''' </summary>
    Private intReservationID As Integer
    ''' <summary>
    ''' Balance of the selected invoice. For an existing entry it has the entry's original amount
    ''' backed out, so SetBalance can apply the current amount to it.
    ''' </summary>
    Private dblBalance As Double
    ''' <summary>
    ''' Amount the entry had when loaded; stays 0 for a new entry, so nothing is backed out of the
    ''' invoice balance.
    ''' </summary>
    Private dblOriginalAmount As Double
    Private blnSkipInvoiceCheck As Boolean      'Invoice number shows error when the form is closed and then reopened without the Save button being clicked
    ''' <summary>
    ''' True only while FillForm runs; GetInvoiceInfo uses it to hold back invoice alerts during
    ''' loading.
    ''' </summary>
    Private blnInitialize As Boolean
    ''' <summary>
    ''' Set by FillForm when the entry may no longer be changed; GetBookings reads it to decide
    ''' whether the Amount column can be edited.
    ''' </summary>
    Private blnLocked As Boolean
    ''' <summary>
    ''' Currency symbol and placement used by SetBalance to format amounts; updated from the
    ''' currency list, the invoice lookup or the invoice search dialog.
    ''' </summary>
    Private strCurrencySymbol As String
    Private blnTrailingSymbol As Boolean

    Public Sub New(ByVal objPaymentEntry As PaymentEntry)
        MyBase.New(objPaymentEntry)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Turning Void on enables the comment; turning it off clears and disables it. The balance text
    ''' is rebuilt because SetBalance counts a voided amount as 0.
    ''' </summary>
    Private Sub chkVoid_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkVoid.CheckedChanged
        Try
            If chkVoid.Checked Then
                lblVoidComment.Enabled = True
                txtVoidComment.Enabled = True
            Else
                txtVoidComment.Text = String.Empty
                lblVoidComment.Enabled = False
                txtVoidComment.Enabled = False
            End If

            Dim drvTransactionType As DataRowView = cboTransactionType.SelectedItem
            If drvTransactionType IsNot Nothing AndAlso (CType(drvTransactionType("TransactionType"), Constants.TransactionType) = Constants.TransactionType.Invoice OrElse CType(drvTransactionType("TransactionType"), Constants.TransactionType) = Constants.TransactionType.Suspension) Then
                SetBalance()
            End If
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a committed selection and after the value is validated, so typed and picked types
    ''' both rearrange the panels.
    ''' </summary>
    Private Sub cboTransactionType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboTransactionType.SelectionChangeCommitted, cboTransactionType.SelectedValueValidated
        SetPanels()
    End Sub

    ''' <summary>
    ''' Guard for txtNotes_TextChanged: copying text into the other box raises that box's
    ''' TextChanged, which would otherwise copy straight back.
    ''' </summary>
    Private blnSkipTextChanged As Boolean

    ''' <summary>
    ''' Keeps the notes box and the bookings-tab notes box identical, whichever one the user types
    ''' in, so saving from either panel stores the same Notes.
    ''' </summary>
    Private Sub txtNotes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNotes.TextChanged, txtNotesBookings.TextChanged
        Try
            If Not blnSkipTextChanged Then
                blnSkipTextChanged = True

                If sender Is txtNotes Then
                    txtNotesBookings.Text = txtNotes.Text
                Else
                    txtNotes.Text = txtNotesBookings.Text
                End If

                blnSkipTextChanged = False
            End If
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the typed reservation and, for Housing, reloads the bookings. GetBookings skips the
    ''' query when the ID has not changed since the last load.
    ''' </summary>
    Private Sub txtReservationID_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtReservationID.Leave
        Try
            GetReservationInfo()
            Dim drvTransactionType As DataRowView = cboTransactionType.SelectedItem
            If drvTransactionType IsNot Nothing AndAlso CType(drvTransactionType("TransactionType"), Constants.TransactionType) = Constants.TransactionType.Housing Then
                GetBookings()
            End If
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    Private Sub btnSearchInvoice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchInvoice.Click
        GetInvoice()
    End Sub

    Private Sub btnSearchReservation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchReservation.Click
        GetReservation()
    End Sub

    ''' <summary>
    ''' Header rows have index -1 and are ignored. A value change marks the current row as Edited,
    ''' flags the form as changed and puts the new booking total into the amount box.
    ''' </summary>
    Private Sub dgvBookings_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBookings.CellValueChanged
        Try
            If e.RowIndex >= 0 Then
                DataChanged = True
                dgvBookings.Rows(dgvBookings.CurrentCell.RowIndex).Cells("Edited").Value = 1
                GetBookingTotalAmount()
            End If
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' Moving the current cell from inside RowEnter would re-enter the grid's own row change, so
    ''' the move is handed to the timer, which runs after this event ends.
    ''' </summary>
    Private Sub dgvBookings_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBookings.RowEnter
        Try
            If dgvBookings.CurrentCell IsNot Nothing Then
                tmrEditNextCell.Enabled = True
            End If
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    Private Sub dgvBookings_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvBookings.DataError
        'Event called while the grid is being filled
        'This occurs when a number is entered that is out of range of the given type.
        'This event tells us that there is a problem, catches the error, alerts the user, 
        'and prevents the program from crashing when a wrong value is entered.

        Try
            ' Format and argument errors in combo-box columns are dropped without a message.
            If (TypeOf e.Exception Is FormatException OrElse TypeOf e.Exception Is ArgumentException) AndAlso TypeOf Me.dgvBookings.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
                Return
            End If

            ' The quiet report and Cancel keep the grid's value unchanged; the exception thrown
            ' next is caught below, so the user sees the range message instead of the raw format
            ' error.
            If TypeOf e.Exception Is FormatException Then
                Functions.ErrorHandler(e.Exception, False) 'Keep program from crashing
                e.Cancel = True
                Throw New Exception("Value must be a numeric value between 0 and " & 999999 & ".", Variables.TELLERAException)
            End If
            ' Any other grid error is rethrown only so that the catch below reports it.
            Throw e.Exception
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' Turns itself off first so that each row entry causes a single tick. It then moves the
    ''' current cell to column index 9 of the selected row and starts editing with the cell text
    ''' selected.
    ''' </summary>
    Private Sub tmrEditNextCell_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrEditNextCell.Tick
        Try
            tmrEditNextCell.Enabled = False

            If dgvBookings.RowSelected IsNot Nothing Then
                dgvBookings.CurrentCell = dgvBookings.RowSelected.Cells(9)
                dgvBookings.BeginEdit(True)
            End If
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    Private Sub txtInvoiceNumber_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvoiceNumber.Leave
        GetInvoiceInfo()
    End Sub

    ''' <summary>
    ''' Attached with AddHandler only at the end of FillForm, so amounts set while the form loads do
    ''' not trigger SetBalance through this handler.
    ''' </summary>
    Private Sub txtAmount_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        SetBalance()
    End Sub

    Private Sub calTransactionDate_DateValidated() Handles calTransactionDate.DateValidated
        SetTransactionDate()
    End Sub

    ''' <summary>
    ''' If no department is chosen, the first one is picked. The date is then checked against that
    ''' department's lock days.
    ''' </summary>
    Private Sub SetTransactionDate()
        Try
            If cboDepartment.CheckValueSelected = Constants.EMSIDNothing AndAlso cboDepartment.DataSource.Count > 0 Then
                cboDepartment.SelectedIndex = 0
            End If

            Dim drvDepartment As DataRowView = cboDepartment.SelectedItem
            If drvDepartment IsNot Nothing Then
                ' A locked date is replaced by the earliest allowed date and the message is thrown
                ' to this method's own handler. The throw also skips the title update, so the
                ' title keeps the earlier date.
                If Functions.TransactionDateIsLocked(calTransactionDate.DateSelected, CType(drvDepartment("TransactionLockDays"), Integer)) Then
                    calTransactionDate.DateSelected = Functions.TransactionLockDate(CType(drvDepartment("TransactionLockDays"), Integer))
                    calTransactionDate.Focus()
                    Throw New Exception("Transaction Date cannot be prior to " & Functions.TransactionLockDate(CType(drvDepartment("TransactionLockDays"), Integer)) & ".", Variables.TELLERAException)
                End If
                drvDepartment = Nothing
                Me.Text = "Payment Entry - " & cboDepartment.Text & " (" & Format(calTransactionDate.DateSelected, Variables.TELLERAUser.FormatDateShort) & ")"
            End If
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    Private Sub cboDepartment_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboDepartment.SelectionChangeCommitted, cboDepartment.SelectedValueValidated
        SetTransactionDate()
    End Sub

    ''' <summary>
    ''' Credit memo amounts are kept positive, so -50 becomes 50 when focus leaves the box.
    ''' </summary>
    Private Sub txtAmount_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtAmount.Leave
        Try
            If cboTransactionType.CheckValueSelected = Constants.TransactionType.CreditMemo Then
                txtAmount.Value = Math.Abs(txtAmount.Value)
            End If
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' With no currency chosen the first one is picked; its symbol and trailing flag then set how
    ''' SetBalance formats amounts.
    ''' </summary>
    Private Sub cboCurrency_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboCurrency.SelectionChangeCommitted, cboCurrency.SelectedValueValidated
        Try
            If cboCurrency.CheckValueSelected = Constants.EMSIDNothing Then
                cboCurrency.SelectedIndex = 0
            End If

            Dim drvCurrency As DataRowView = cboCurrency.SelectedItem
            strCurrencySymbol = CType(drvCurrency("Symbol"), String)
            blnTrailingSymbol = CType(drvCurrency("TrailingSymbol"), Boolean)
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the entry into the controls. The order of the steps below matters: panels are set
    ''' before the reservation ID is stored, and the original amount is stored before the invoice is
    ''' looked up.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            'Bookings Tab
            'Set grid properties that stay consistent
            dgvBookings.ReadOnly = False                                    'Allow Amount to be edited
            dgvBookings.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvBookings.DateFormat = Variables.TELLERAUser.FormatDateShort
            dgvBookings.TimeFormat = Variables.TELLERAUser.FormatTime
            dgvBookings.StandardTab = False

            If Variables.TELLERASettings.MultipleTimeZones = False Then
                ' Column index 3 is hidden unless the settings allow multiple time zones.
                dgvBookings.HiddenColumns.Add(3)
            End If

            blnInitialize = True

            ' The type combo's SelectNothingFlag is turned off when the entry already exists or
            ' arrives with an invoice number.
            If CType(TELLERAObject, PaymentEntry).ID <> 0 OrElse CType(TELLERAObject, PaymentEntry).InvoiceNumber <> String.Empty Then
                cboTransactionType.SelectNothingFlag = False
            End If
            calTransactionDate.DateFormat = Variables.TELLERAUser.FormatDateShort

            ' Only full users, or users with AllowDepartmentSelection access, can change the
            ' department.
            cboDepartment.Enabled = Variables.TELLERAUser.Type = Constants.UserType.Full OrElse Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[AllowDepartmentSelection])

            'Transaction Type value needed to determine which tab to use
            cboTransactionType.SelectedValue = CType(TELLERAObject, PaymentEntry).TransactionType

            Dim drvTransactionType As DataRowView = cboTransactionType.SelectedItem
            ' Suspension and Invoice entries may carry negative amounts, so the floor is lowered
            ' before the stored amount is assigned below; other types keep a floor of 0.
            If drvTransactionType IsNot Nothing AndAlso (CType(drvTransactionType("TransactionType"), Constants.TransactionType) = Constants.TransactionType.Suspension OrElse CType(drvTransactionType("TransactionType"), Constants.TransactionType) = Constants.TransactionType.Invoice) Then
                txtAmount.MinimumValue = -99999999
            Else
                txtAmount.MinimumValue = 0
            End If

            cboCurrency.SelectedValue = CType(TELLERAObject, PaymentEntry).CurrencySymbolID
            Dim drvCurrency As DataRowView = cboCurrency.SelectedItem
            ' Read straight after the currency is selected because the selection change event does
            ' not fire when SelectedValue is set in code.
            strCurrencySymbol = CType(drvCurrency("Symbol"), String)
            blnTrailingSymbol = CType(drvCurrency("TrailingSymbol"), Boolean)
            calTransactionDate.DateSelected = CType(TELLERAObject, PaymentEntry).TransactionDate
            cboDepartment.SelectedValue = CType(TELLERAObject, PaymentEntry).DepartmentID
            cboPaymentType.SelectedValue = CType(TELLERAObject, PaymentEntry).PayTypeID
            txtCheckNumber.Text = CType(TELLERAObject, PaymentEntry).CheckNumber
            txtAmount.Value = CType(TELLERAObject, PaymentEntry).Amount
            txtReservationID.Value = CType(TELLERAObject, PaymentEntry).ReservationID
            txtInvoiceNumber.Text = CType(TELLERAObject, PaymentEntry).InvoiceNumber
            txtNotes.Text = CType(TELLERAObject, PaymentEntry).Notes               'Do this before the PanelChanged event is handled
            txtNotesBookings.Text = CType(TELLERAObject, PaymentEntry).Notes
            chkVoid.Checked = CType(TELLERAObject, PaymentEntry).Void
            txtVoidComment.Text = CType(TELLERAObject, PaymentEntry).VoidComment

            'Select the first department when none is set
            If CType(TELLERAObject, PaymentEntry).DepartmentID = 0 AndAlso cboDepartment.DataSource.Count > 0 Then
                cboDepartment.SelectedIndex = 0
            End If

            Me.Text = "Payment Entry - " & cboDepartment.Text & " (" & Format(calTransactionDate.DateSelected, Variables.TELLERAUser.FormatDateShort) & ")"

            ' On the first load intReservationID is still 0, so SetPanels keeps the reservation ID
            ' just loaded rather than restoring an earlier one, and for Housing it loads the
            ' bookings shown in the grid.
            SetPanels()

            'Store Reservation ID to compare against changes later
            intReservationID = CType(TELLERAObject, PaymentEntry).ReservationID

            If txtReservationID.Value <> 0 Then      'GetReservationInfo() does not validate for Zero
                GetReservationInfo()
            End If

            If CType(TELLERAObject, PaymentEntry).ID <> 0 Then
                ' Must come before GetInvoiceInfo, which backs this amount out of the invoice
                ' balance it reads.
                dblOriginalAmount = CType(TELLERAObject, PaymentEntry).Amount   'Balance should add back the original amount before system balance is updated
            End If
            If txtInvoiceNumber.Text <> String.Empty Then       'GetInvoiceInfo() does not validate for Zero
                GetInvoiceInfo()
            End If

            If drvTransactionType IsNot Nothing Then
                ' The entry locks if its date is before the lock date, if it is a Refund tied to
                ' an invoice, or if it is Housing and any booking already has an invoice number.
                If CType(TELLERAObject, PaymentEntry).TransactionDate < Functions.TransactionLockDate(CType(TELLERAObject, PaymentEntry).TransactionLockDays) OrElse (CType(drvTransactionType("TransactionType"), Constants.TransactionType) = Constants.TransactionType.Refund AndAlso CType(TELLERAObject, PaymentEntry).InvoiceNumber <> String.Empty) Then
                    blnLocked = True
                Else
                    If CType(drvTransactionType("TransactionType"), Constants.TransactionType) = Constants.TransactionType.Housing Then
                        ' Relies on the bookings loaded by SetPanels above; the first invoiced
                        ' booking found is enough to lock.
                        For Each drvBooking As DataRowView In Me.dvwBookings
                            If Not CBool(Functions.Nz(drvBooking("Invoice Number"), String.Empty) = String.Empty) Then
                                blnLocked = True
                                Exit For
                            End If
                        Next

                    End If
                End If
            End If

            If blnLocked Then
                calTransactionDate.Enabled = False
                cboDepartment.Enabled = False
                cboPaymentType.Enabled = False
                cboTransactionType.Enabled = False

                txtCheckNumber.ReadOnly = True
                txtAmount.ReadOnly = True
                txtReservationID.ReadOnly = True
                txtInvoiceNumber.ReadOnly = True

                chkVoid.Enabled = False
                txtVoidComment.ReadOnly = True
                txtVoidComment.BackColor = SystemColors.Control

                txtNotes.ReadOnly = True
                txtNotes.BackColor = SystemColors.Control
                txtNotesBookings.ReadOnly = True                                'Important to keep both text boxes in synch
                txtNotesBookings.BackColor = SystemColors.Control

                btnSearchInvoice.Enabled = False
                btnSearchReservation.Enabled = False

                If CType(TELLERAObject, PaymentEntry).TransactionType = Constants.TransactionType.Housing Then
                    dgvBookings.ColumnsVisible = 11
                    ' The bookings were first loaded before blnLocked was set, when the Amount
                    ' column was left editable; zeroing the stored ID makes GetBookings reload
                    ' them so the Amount column becomes read-only.
                    intReservationID = 0                                    'Forces the Bookings grid to be refilled
                    GetBookings()
                End If

                AddSpellCheckControls(Nothing)
            End If

            AddHandler txtAmount.ValueChanged, AddressOf txtAmount_ValueChanged

            blnInitialize = False
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The query parameter depends on the entry's stored type: a Housing entry loads its own
    ''' bookings by transaction ID and fixes the reservation and type, while any other type loads
    ''' the reservation's bookings and starts the amount at 0, ready to be summed from the grid.
    ''' </summary>
    Private Sub GetBookings()
        Dim objDataAccess As DataAccessComponent
        Dim objParameters As SqlClient.SqlParameterCollection

        Try
            'Only want to call stored procedure if the reservation has changed
            If txtReservationID.Value <> intReservationID OrElse dvwBookings Is Nothing Then
                objDataAccess = New DataAccessComponent
                objParameters = objDataAccess.ParameterCollection
                With objParameters
                    If CType(TELLERAObject, PaymentEntry).TransactionType = Constants.TransactionType.Housing Then
                        .Add("@TransactionID", SqlDbType.Int).Value = CType(TELLERAObject, PaymentEntry).ID
                        txtReservationID.ReadOnly = True
                        cboTransactionType.Enabled = False
                    Else
                        .Add("@ReservationID", SqlDbType.Int).Value = txtReservationID.Value
                        txtAmount.Value = 0
                    End If
                End With

                dvwBookings = objDataAccess.Retrieve("tellera_BIL_PaymentEntry_Bookings", objParameters)

                ' Columns 4 and 5 take the configured building and room titles, and this must
                ' happen before the sort, which names the room column by that title.
                dvwBookings.Table.Columns(4).ColumnName = Variables.TELLERASettings.BuildingTitleSingular
                dvwBookings.Table.Columns(5).ColumnName = Variables.TELLERASettings.RoomTitleSingular

                dvwBookings.Sort = "Date, Start, " & Variables.TELLERASettings.RoomTitleSingular

                dgvBookings.DataSource = dvwBookings
                ' Only Amount can be edited, and only while the entry is not locked; every other
                ' column is read-only.
                For Each objColumn As DataGridViewColumn In dgvBookings.Columns
                    Select Case objColumn.Name
                        Case "Amount"               'Allow Amount to be edited
                            objColumn.ReadOnly = blnLocked
                        Case Else
                            objColumn.ReadOnly = True
                    End Select
                Next
                Me.intReservationID = txtReservationID.Value
                If dgvBookings.Rows.Count > 0 Then
                    dgvBookings.Rows(0).Selected = True
                End If
            End If
            ' Runs even when no query was made, so in Housing mode the amount box always stays
            ' read-only.
            txtAmount.ReadOnly = True           'Calculated total should alway be read only
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' Sums Amount over the rows the view currently shows, counting nulls as 0: rows of 40, null
    ''' and 25 give 65. Nothing changes when no bookings have been loaded.
    ''' </summary>
    Private Sub GetBookingTotalAmount()
        Try
            Dim dblAmount As Double
            Dim drvBooking As DataRowView

            If dvwBookings IsNot Nothing Then
                For Each drvBooking In dvwBookings
                    dblAmount += Functions.Nz(drvBooking("Amount"), 0)
                Next
                txtAmount.Value = dblAmount
            End If
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' After the user picks an invoice, the number, balance and currency all come from the dialog,
    ''' and the balance label is refreshed.
    ''' </summary>
    Private Sub GetInvoice()
        Dim frmInvoices As frmPaymentEntryInvoices

        Try
            'Invokes invoice screen that loads it's data internally using the selected Department
            frmInvoices = New frmPaymentEntryInvoices(cboDepartment.SelectedValue, cboDepartment.Text)
            If frmInvoices.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                txtInvoiceNumber.Text = frmInvoices.Invoice
                lblInvoiceBalance.Visible = True
                dblBalance = frmInvoices.Balance
                cboCurrency.SelectedValue = frmInvoices.CurrencySymbolID
                strCurrencySymbol = frmInvoices.CurrencySymbol
                blnTrailingSymbol = frmInvoices.TrailingSymbol

                SetBalance()
            End If

            frmInvoices.Dispose()
            frmInvoices = Nothing
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the box is empty or the invoice is valid. Returns False when the invoice
    ''' is missing or the lookup fails, and in that case the invoice number keeps the focus.
    ''' </summary>
    Private Function GetInvoiceInfo() As Boolean
        Dim objDataAccess As DataAccessComponent
        Dim objParameters As SqlClient.SqlParameterCollection
        Dim dvwInvoices As DataView
        Dim drvInvoice As DataRowView
        Dim intGroupID As Integer
        Dim strGroup As String

        Try
            If txtInvoiceNumber.Text = String.Empty Then
                Return True
            End If

            'Verify Invoice number was valid
            objDataAccess = New DataAccessComponent
            objParameters = objDataAccess.ParameterCollection
            objParameters.Add("@DepartmentID", SqlDbType.Int).Value = cboDepartment.CheckValueSelected
            objParameters.Add("@InvoiceNo", SqlDbType.NVarChar).Value = txtInvoiceNumber.Text
            dvwInvoices = objDataAccess.Retrieve("tellera_BIL_PaymentEntry_Invoices", objParameters)
            ' Only invoices that are not voided count; when there are none, the voided rows are
            ' checked so the message can say why the number was refused.
            dvwInvoices.RowFilter = "Void = 0"
            If dvwInvoices.Count = 0 Then
                ' SaveAndClose sets this flag before moving focus to OK, so a check started by
                ' that focus change returns False once without a message and clears the flag. The
                ' explicit check in SaveAndClose then shows the error.
                If blnSkipInvoiceCheck Then
                    blnSkipInvoiceCheck = False
                    lblInvoiceBalance.Visible = False
                    txtInvoiceNumber.Focus()        'Keep on screen so as not to trigger the event above again
                    Return False
                Else
                    lblInvoiceBalance.Visible = False
                    txtInvoiceNumber.Focus()
                    dvwInvoices.RowFilter = "Void <> 0"
                    If dvwInvoices.Count = 0 Then
                        Throw New Exception("Invoice number is not valid for this Department.", Variables.TELLERAException)
                    Else
                        Throw New Exception("Invoice has been voided.", Variables.TELLERAException)
                    End If
                End If
            Else
                'Populate Balance for invoice instead of entire customer
                drvInvoice = dvwInvoices(0)
                intGroupID = CType(drvInvoice("GroupID"), Integer)
                strGroup = CType(drvInvoice("Group"), String)

                lblInvoiceBalance.Visible = True
                dblBalance = CType(drvInvoice("Balance"), Double)
                cboCurrency.SelectedValue = drvInvoice("CurrencySymbolID")
                strCurrencySymbol = CType(drvInvoice("Symbol"), String)
                blnTrailingSymbol = CType(drvInvoice("TrailingSymbol"), Boolean)

                'Remove the previously used amount from balance when editing an existing invoice payment
                If CType(TELLERAObject, PaymentEntry).ID <> 0 AndAlso Not CType(TELLERAObject, PaymentEntry).Void Then
                    Select Case CType(TELLERAObject, PaymentEntry).TransactionType
                        Case Constants.TransactionType.Suspension
                            dblBalance -= dblOriginalAmount
                        Case Constants.TransactionType.Invoice
                            dblBalance += dblOriginalAmount
                    End Select
                End If

                SetBalance()

                ' Group alerts are not shown while the form is loading or when the entry has them
                ' turned off.
                If Not CType(TELLERAObject, PaymentEntry).DisableAlerts AndAlso Not blnInitialize Then
                    If Reservations.Functions.AlertsExist(intGroupID) Then
                        Reservations.Functions.DisplayAlerts(intGroupID)
                    End If
                End If
            End If

            objDataAccess.Dispose()
            objDataAccess = Nothing
            objParameters = Nothing
            dvwInvoices.Dispose()
            dvwInvoices = Nothing
            drvInvoice = Nothing

            Return True
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' After the user picks a reservation, it is checked and, for the Housing type, its bookings
    ''' are loaded.
    ''' </summary>
    Private Sub GetReservation()
        Dim frmReservations As frmPaymentEntryReservations
        Dim drvTransactionType As DataRowView

        Try
            frmReservations = New frmPaymentEntryReservations

            If frmReservations.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                txtReservationID.Value = frmReservations.ReservationID
                GetReservationInfo()

                drvTransactionType = cboTransactionType.SelectedItem
                If drvTransactionType IsNot Nothing AndAlso CType(drvTransactionType("TransactionType"), Constants.TransactionType) = Constants.TransactionType.Housing Then
                    GetBookings()
                End If
            End If

            frmReservations.Dispose()
            frmReservations = Nothing
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' An ID of 0 just hides the label. A non-zero ID that loads no reservation is refused and
    ''' focus stays on the box. A valid one shows its group and event name and raises alerts for its
    ''' group and bill-to group unless they are turned off. This method does not check
    ''' blnInitialize, so these alerts can appear while the form is loading.
    ''' </summary>
    Private Sub GetReservationInfo()
        Dim objLocation As Reservations.Reservation

        Try
            If txtReservationID.Value = 0 Then
                lblReservation.Visible = False
                Exit Try
            End If

            objLocation = New Reservations.Reservation()
            objLocation.Load(txtReservationID.Value)

            If objLocation.ID = 0 Then
                lblReservation.Visible = False
                txtReservationID.Focus()
                Throw New Exception("Reservation number is not valid.", Variables.TELLERAException)
            Else
                lblReservation.Text = objLocation.GroupName & " - " & objLocation.EventName
                lblReservation.Visible = True
            End If

            If Not CType(TELLERAObject, PaymentEntry).DisableAlerts Then
                If Reservations.Functions.AlertsExist(objLocation.GroupID, objLocation.BillToGroupID) Then
                    Reservations.Functions.DisplayAlerts(objLocation.GroupID, objLocation.BillToGroupID)
                End If
            End If

            objLocation = Nothing
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the balance label only for Invoice and Suspension; other types leave it unchanged. A
    ''' voided entry counts as 0, so both balances are the same. With a balance of 500 and an amount
    ''' of 120, Invoice shows a new balance of 380 and Suspension shows 620.
    ''' </summary>
    Private Sub SetBalance()
        Dim dblTransactionAmount As Double
        Dim drvTransactionType As DataRowView

        Try
            If DirectCast(TELLERAObject, PaymentEntry) Is Nothing Then
                Exit Try
            End If

            dblTransactionAmount = txtAmount.Value

            drvTransactionType = cboTransactionType.SelectedItem
            If chkVoid.Checked Then
                dblTransactionAmount = 0
            End If
            If drvTransactionType IsNot Nothing Then
                ' New and existing entries get the same text; for an existing entry the original
                ' amount was already backed out of dblBalance by GetInvoiceInfo.
                If DirectCast(TELLERAObject, PaymentEntry).ID = 0 Then
                    Select Case CType(drvTransactionType("TransactionType"), Constants.TransactionType)
                        Case Constants.TransactionType.Invoice
                            Me.lblInvoiceBalance.Text = "Current Balance: " & Format(dblBalance, Functions.CurrencyFormat(strCurrencySymbol, blnTrailingSymbol)) & " - New Balance: " & Format(dblBalance - dblTransactionAmount, Functions.CurrencyFormat(strCurrencySymbol, blnTrailingSymbol))
                        Case Constants.TransactionType.Suspension
                            Me.lblInvoiceBalance.Text = "Current Balance: " & Format(dblBalance, Functions.CurrencyFormat(strCurrencySymbol, blnTrailingSymbol)) & " - New Balance: " & Format(dblBalance + dblTransactionAmount, Functions.CurrencyFormat(strCurrencySymbol, blnTrailingSymbol))
                    End Select
                Else
                    Select Case CType(drvTransactionType("TransactionType"), Constants.TransactionType)
                        Case Constants.TransactionType.Invoice
                            Me.lblInvoiceBalance.Text = "Current Balance: " & Format(dblBalance, Functions.CurrencyFormat(strCurrencySymbol, blnTrailingSymbol)) & " - New Balance: " & Format(dblBalance - dblTransactionAmount, Functions.CurrencyFormat(strCurrencySymbol, blnTrailingSymbol))
                        Case Constants.TransactionType.Suspension
                            Me.lblInvoiceBalance.Text = "Current Balance: " & Format(dblBalance, Functions.CurrencyFormat(strCurrencySymbol, blnTrailingSymbol)) & " - New Balance: " & Format(dblBalance + dblTransactionAmount, Functions.CurrencyFormat(strCurrencySymbol, blnTrailingSymbol))
                    End Select
                End If
            End If
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the layout for the selected transaction type. When nothing is selected the type
    ''' keeps its default value. The currency combo is turned off first and turned back on only for
    ''' the reservation-based types; for invoice-based types the currency comes from the invoice.
    ''' </summary>
    Private Sub SetPanels()
        Dim intTransactionType As Constants.TransactionType
        Dim drvTransactionType As DataRowView

        Try
            drvTransactionType = cboTransactionType.SelectedItem

            If drvTransactionType IsNot Nothing Then
                intTransactionType = CType(drvTransactionType("TransactionType"), Constants.TransactionType)
            End If

            txtCheckNumber.ReadOnly = False
            cboCurrency.Enabled = False
            Select Case intTransactionType
                ' Refund and Credit work from a reservation, so the invoice number and its balance
                ' are cleared.
                Case Constants.TransactionType.Refund, Constants.TransactionType.Credit
                    If Not txtNotes.ReadOnly Then
                        AddSpellCheckControls(txtNotes, txtVoidComment)
                    End If

                    txtReservationID.ReadOnly = False
                    btnSearchReservation.Enabled = True

                    txtInvoiceNumber.ReadOnly = True
                    btnSearchInvoice.Enabled = False

                    pnlNotes.Visible = True
                    pnlBookings.Visible = False

                    txtAmount.ReadOnly = False

                    txtInvoiceNumber.Text = String.Empty
                    lblInvoiceBalance.Visible = False
                    lblInvoiceBalance.Text = String.Empty

                    ' Puts back the last loaded reservation when switching types, then checks the
                    ' ID even when it is 0 so the reservation label is hidden.
                    If intReservationID <> 0 Then txtReservationID.Value = intReservationID
                    GetReservationInfo()      'Should validate even for Zero

                    cboCurrency.Enabled = True       'Only want to display currency for invoice related
                ' Housing shows the bookings grid instead of the notes panel. The amount box is
                ' made read-only by GetBookings, because the amount is the sum of the booking
                ' amounts.
                Case Constants.TransactionType.Housing
                    If Not txtNotesBookings.ReadOnly Then
                        AddSpellCheckControls(txtNotesBookings, txtVoidComment)
                    End If

                    txtReservationID.ReadOnly = False
                    btnSearchReservation.Enabled = True

                    txtInvoiceNumber.ReadOnly = True
                    btnSearchInvoice.Enabled = False

                    pnlNotes.Visible = False
                    pnlBookings.Visible = True

                    If intReservationID <> 0 Then txtReservationID.Value = intReservationID
                    GetReservationInfo()      'Should validate even for Zero
                    GetBookings()

                    txtInvoiceNumber.Text = String.Empty
                    lblInvoiceBalance.Text = String.Empty

                    cboCurrency.Enabled = True
                ' Invoice-based types drop any reservation on a new entry; an existing entry keeps
                ' its reservation ID.
                Case Constants.TransactionType.Payment, Constants.TransactionType.Invoice, Constants.TransactionType.Suspension
                    If Not txtNotes.ReadOnly Then
                        AddSpellCheckControls(txtNotes, txtVoidComment)
                    End If

                    txtReservationID.ReadOnly = True
                    btnSearchReservation.Enabled = False

                    txtInvoiceNumber.ReadOnly = False
                    btnSearchInvoice.Enabled = True

                    pnlNotes.Visible = True
                    pnlBookings.Visible = False

                    txtAmount.ReadOnly = False

                    If CType(TELLERAObject, PaymentEntry).ID = 0 Then
                        txtReservationID.Value = 0
                        GetReservationInfo()  'Will clear Reservation section
                    End If
                    SetBalance()        'Need to set the balance when the transaction type changes and not just when the Amount field changes
                ' Nothing is selected yet, so every entry field is read-only until a type is
                ' chosen.
                Case Else
                    txtReservationID.ReadOnly = True
                    btnSearchReservation.Enabled = False

                    txtInvoiceNumber.ReadOnly = True
                    btnSearchInvoice.Enabled = False

                    pnlNotes.Visible = True             'To show that tab has not been selected yet
                    pnlBookings.Visible = False

                    txtAmount.ReadOnly = True

                    txtCheckNumber.ReadOnly = True
            End Select

            ' Only Suspension and Invoice may go below zero. Other types first clamp a negative
            ' amount to 0, so -20 becomes 0, and then raise the floor; the order avoids setting a
            ' floor above the current value.
            If drvTransactionType IsNot Nothing AndAlso (CType(drvTransactionType("TransactionType"), Constants.TransactionType) = Constants.TransactionType.Suspension OrElse CType(cboTransactionType.SelectedValue, Constants.TransactionType) = Constants.TransactionType.Invoice) Then
                txtAmount.MinimumValue = -999999
            Else
                If txtAmount.Value < 0 Then
                    txtAmount.Value = 0
                End If
                txtAmount.MinimumValue = 0
            End If
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the Void flag on the bookings and marks each as edited. When the entry's stored type is
    ''' Housing every booking is included; otherwise only edited rows with a positive amount are.
    ''' The filter stays on the view that SaveAndClose hands to the entry.
    ''' </summary>
    Private Sub VoidBookings(ByVal blnVoid As Boolean)
        Try
            If CType(TELLERAObject, PaymentEntry).TransactionType <> Constants.TransactionType.Housing Then
                'Only consider those bookings that have actually been edited
                dvwBookings.RowFilter = "Edited <> 0 AND Amount > 0"
            End If

            For Each drvBooking As DataRowView In dvwBookings
                drvBooking("Void") = CInt(blnVoid)
                drvBooking("Edited") = 1
            Next

            ' Commits the row changes in the table, so the edits are no longer pending when the
            ' view is passed on.
            dvwBookings.Table.AcceptChanges()
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        End Try
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()
        cboDepartment.DataSource = List.Departments()
        cboTransactionType.DataSource = List.TransactionTypes(True)
        ' The payment type list is given the entry's current pay type ID.
        cboPaymentType.DataSource = List.PaymentTypes(True, CType(TELLERAObject, PaymentEntry).PayTypeID)

        cboCurrency.DataSource = List.Currencies
    End Sub

    ''' <summary>
    ''' Saves only when OK was clicked and something changed; otherwise the form just closes. Any
    ''' exception is reported and the form stays open.
    ''' </summary>
    Protected Overrides Sub SaveAndClose()
        Dim drvTransactionType As DataRowView

        Try
            Me.Cursor = Cursors.WaitCursor
            If OKClicked AndAlso DataChanged() Then
                ' Set before focus leaves the invoice box; see GetInvoiceInfo for how it keeps an
                ' invalid invoice from being reported twice.
                blnSkipInvoiceCheck = True
                btnOK.Focus()

                If cboTransactionType.CheckValueSelected = Constants.EMSIDNothing Then
                    cboTransactionType.Focus()
                    Throw New Exception("Transaction Type is required.", Variables.TELLERAException)
                End If

                drvTransactionType = cboTransactionType.SelectedItem
                If drvTransactionType IsNot Nothing AndAlso CType(drvTransactionType("TransactionType"), Constants.TransactionType) = Constants.TransactionType.Invoice Then
                    ' An invalid invoice stops the save and leaves the form open.
                    If Not GetInvoiceInfo() Then
                        Exit Try
                    End If
                End If

                ' The total is worked out before VoidBookings adds its row filter, so the amount
                ' covers every booking in the view.
                If drvTransactionType IsNot Nothing AndAlso CType(drvTransactionType("TransactionType"), Constants.TransactionType) = Constants.TransactionType.Housing Then
                    GetBookingTotalAmount()
                    VoidBookings(chkVoid.Checked)
                    CType(TELLERAObject, PaymentEntry).Bookings = dvwBookings
                End If

                CType(TELLERAObject, PaymentEntry).TransactionDate = calTransactionDate.DateSelected
                CType(TELLERAObject, PaymentEntry).DepartmentID = cboDepartment.CheckValueSelected
                ' TransactionType stores the selected list value, while TransactionBaseType stores
                ' that item's base type column.
                CType(TELLERAObject, PaymentEntry).TransactionType = cboTransactionType.CheckValueSelected
                If drvTransactionType IsNot Nothing Then
                    CType(TELLERAObject, PaymentEntry).TransactionBaseType = CType(drvTransactionType("TransactionType"), Constants.TransactionType)
                End If
                CType(TELLERAObject, PaymentEntry).PayTypeID = cboPaymentType.CheckValueSelected
                CType(TELLERAObject, PaymentEntry).CurrencySymbolID = cboCurrency.CheckValueSelected
                CType(TELLERAObject, PaymentEntry).CheckNumber = txtCheckNumber.Text
                CType(TELLERAObject, PaymentEntry).Amount = txtAmount.Value
                CType(TELLERAObject, PaymentEntry).ReservationID = txtReservationID.Value
                CType(TELLERAObject, PaymentEntry).InvoiceNumber = txtInvoiceNumber.Text
                CType(TELLERAObject, PaymentEntry).Notes = txtNotes.Text
                CType(TELLERAObject, PaymentEntry).Void = chkVoid.Checked
                CType(TELLERAObject, PaymentEntry).VoidComment = txtVoidComment.Text

                ' A failed save that does not mark the entry Invalid selects the field the entry
                ' reports and keeps the form open. Otherwise the dialog returns OK and closes.
                If Not CType(TELLERAObject, PaymentEntry).Save() AndAlso Not CType(TELLERAObject, PaymentEntry).Invalid Then
                    BaseObjects.Functions.SelectField(Me, CType(TELLERAObject, PaymentEntry).SelectedFieldName)
                    Exit Try
                End If

                DialogResult = System.Windows.Forms.DialogResult.OK
            End If

            Me.Close()
        Catch objExcept As Exception
            Functions.ErrorHandler(objExcept)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The check number and payment type labels use titles from the application settings.
    ''' </summary>
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        lblCheckNumber.Text = Variables.TELLERASettings.CheckNumberTitle & ":"
        lblPaymentType.Text = Variables.TELLERASettings.PaymentTypeTitleSingular & ":"
    End Sub

End Class
