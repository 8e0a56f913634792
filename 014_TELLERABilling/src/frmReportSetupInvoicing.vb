' Runs the setup form for invoicing and billing worksheet reports. It fills the department,
' message and currency lists, sets default dates, and fills the date range from a reservation's
' bookings when a reservation number is entered. A preview either goes to the base preview, for a
' billing worksheet, or validates the fields and copies the form's values into the shared
' ReportSetup object. It then saves the settings and opens an invoicing window. On load, FillForm
' sets the defaults and then calls SetForm, and the date range is cleared again afterwards unless
' the setup is an Invoicing tied to a reservation.
#Region " Namespaces "
Imports System.Windows.Forms
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data
#End Region 'Namespaces

Public Class frmReportSetupInvoicing
    Inherits ReportSetupForm

#Region " Constructors "
    Public Sub New(ByVal objReportSetup As ReportSetup)
        MyBase.New(objReportSetup)
        InitializeComponent()
    End Sub
#End Region 'Constructors

#Region " Public Functions "
    ''' <summary>
    ''' Sets the start and end dates to the date parts of the earliest and latest booking start
    ''' times for the entered reservation. It runs whenever the reservation field loses focus, and
    ''' it leaves the dates unchanged for non-numeric text.
    ''' </summary>
    Public Sub GetReservationDates()
        Try
            ' IsNumeric guards the CDbl conversion. Formatting with the invariant culture puts the
            ' number into the query text with a period as the decimal separator, whatever the
            ' user's locale.
            If IsNumeric(txtReservationID.Text) Then
                Dim objDataAccess As New DataAccessComponent
                Dim DRResults As DataTableReader

                'get the reservation dates
                DRResults = objDataAccess.ExecuteReader("SELECT MIN(tblBooking.TimeBookingStart) AS FirstDate, MAX(tblBooking.TimeBookingStart) AS LastDate FROM tblBooking WHERE tblBooking.ReservationID = " & CDbl(txtReservationID.Text).ToString("R", System.Globalization.CultureInfo.InvariantCulture))
                ' The MIN/MAX query returns one row even when the reservation has no bookings,
                ' with null values. Testing FirstDate avoids calling CDate on null, and LastDate
                ' is null in exactly the same case.
                If DRResults.Read AndAlso Not IsNull(DRResults.Item("FirstDate")) Then
                    calDateStart.DateSelected = DateOnly(CDate(DRResults.Item("FirstDate")))
                    calDateEnd.DateSelected = DateOnly(CDate(DRResults.Item("LastDate")))
                End If
                DRResults.Close()
                DRResults = Nothing
                objDataAccess.Dispose()

            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region 'Public Functions

#Region " Protected Function "
    ''' <summary>
    ''' Billing worksheet setups use the base preview. Every other setup goes through
    ''' GenerateInvoices, which opens the invoicing window instead of a report preview.
    ''' </summary>
    Protected Overrides Sub PrintPreview()
        Try
            If TypeOf ReportSetup Is BillingWorksheet Then
                MyBase.PrintPreview()
            Else
                GenerateInvoices()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region 'Protected Function

#Region " Form Event Functions "
    Private Sub txtReservationID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReservationID.Leave
        GetReservationDates()
    End Sub

    Private Sub frmReportSetupInvoicing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' The lock period depends on the department's TransactionLockDays, so a department must be
    ''' selected first. If none is, the first list entry is selected, which changes the user's
    ''' choice. A locked invoice date is moved to the earliest allowed date, and the thrown TELLERA
    ''' exception lets ErrorHandler show the message.
    ''' </summary>
    Private Sub calInvoiceDate_DateValidated() Handles calInvoiceDate.DateValidated
        Try
            If cboDepartment.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboDepartment.SelectedIndex = 0
            End If
            Dim drcRow As DataRowView = CType(cboDepartment.SelectedItem, DataRowView)
            If TransactionDateIsLocked(calInvoiceDate.DateSelected, CInt(drcRow.Item("TransactionLockDays"))) Then
                calInvoiceDate.DateSelected = TransactionLockDate(CInt(drcRow.Item("TransactionLockDays")))
                calInvoiceDate.Focus()
                Throw New Exception("Transaction Date cannot be prior to " & CStr(TransactionLockDate(CInt(drcRow.Item("TransactionLockDays")))) & ".", TELLERAException)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region 'Form Event Functions

#Region " Private Functions "
    Private Sub FillForm()
        Try
            ' The label uses the configured singular title. For example, a title of "Project"
            ' gives "Print Project Allocation:".
            chkPrintBRAllocation.Text = "Print " & TELLERASettings.BillingReferenceTitleSingular & " Allocation:"
            chkPrintBRAllocation.Visible = TELLERASettings.UseBillingReferenceAllocation

            'fill the Department combo
            cboDepartment.DataSource = List.Departments()
            cboDepartment.SelectedValue = TELLERAUser.DepartmentID
            ' The department can be changed only by the user-security type or with
            ' AllowDepartmentSelection access.
            cboDepartment.Enabled = (TELLERAUser.Type = UserType.UserSecurity OrElse TELLERAUser.SecurityAccess(SecurityProcess.[AllowDepartmentSelection]))
            ' A locked combo whose user department is not in the list is explicitly set to no
            ' selection, so the department check in ValidateFields reports it.
            If Not cboDepartment.Enabled AndAlso cboDepartment.SelectedIndex = -1 Then
                cboDepartment.SelectNothing()
            End If
            ' Only an editable department combo gets the DepartmentID tag. A locked one is
            ' registered as a disabled control instead.
            If cboDepartment.Enabled Then cboDepartment.Tag = "DepartmentID"
            lblDepartment.Enabled = cboDepartment.Enabled
            If Not cboDepartment.Enabled Then AddDisabledControl(cboDepartment)

            'fill the Message combos
            cboHeaderMessage.DataSource = List.Messages(True)
            cboFooterMessage.DataSource = List.Messages(True)

            cboCurrency.DataSource = List.Currencies()

            'set the invoice date and due date
            calInvoiceDate.DateSelected = GetTodayOffSet()
            ' The due date is the offset today plus InvoiceDueDays. For example, 30 due days from
            ' 1 March gives 31 March.
            calDueDate.DateSelected = GetTodayOffSet().AddDays(TELLERASettings.InvoiceDueDays)
            ' The range is cleared both before and after SetForm, so any dates SetForm puts in are
            ' also discarded unless the setup is an Invoicing with a non-zero ReservationID.
            If Not TypeOf ReportSetup Is Invoicing OrElse CType(ReportSetup, Invoicing).ReservationID = 0 Then
                calDateStart.DateSelected = Date.MinValue
                calDateEnd.DateSelected = Date.MinValue
            End If
            chkUseSpecificTimes.Checked = False

            If TypeOf ReportSetup Is BillingWorksheet Then
                'hide the invoice date and due date if the report is the billing worksheet
                lblCopiesToPrint.Visible = True
                txtCopiesToPrint.Visible = True
                btnPrint.Visible = True
                btnPrintPreview.Text = "&Preview"
                lblInvoiceDate.Visible = False
                calInvoiceDate.Visible = False
                lblDueDate.Visible = False
                calDueDate.Visible = False
            Else
                ' The zero-subtotal option applies only to the billing worksheet.
                chkPrintZeroSubtotals.Visible = False
            End If

            SetForm()
            If Not TypeOf ReportSetup Is Invoicing OrElse CType(ReportSetup, Invoicing).ReservationID = 0 Then
                calDateStart.DateSelected = Date.MinValue
                calDateEnd.DateSelected = Date.MinValue
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: validation stops here, after ValidateFields has already shown the errors.
    ''' SetFilter must fill ReportSetup before SaveSettings stores it. The user's report dates and
    ''' times are recorded before frmInvoicing, given this form, opens as a sibling MDI child with
    ''' the chosen currency.
    ''' </summary>
    Private Sub GenerateInvoices()
        Try
            Dim objError As New ErrorList
            If Not ValidateFields(objError) Then Exit Sub

            SetFilter()

            ReportSetup.SaveSettings()

            TELLERAUser.ReportStartDate = calDateStart.DateSelected
            TELLERAUser.ReportEndDate = calDateEnd.DateSelected
            TELLERAUser.ReportStartTime = timStartingTime.TimeSelected
            TELLERAUser.ReportEndTime = timEndingTime.TimeSelected

            Dim objInvoicing As New frmInvoicing(Me)
            objInvoicing.CurrencySymbolID = CInt(cboCurrency.SelectedValue)
            objInvoicing.MdiParent = MdiParent
            objInvoicing.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the form's date range, format, invoice date, due date and department into
    ''' ReportSetup. The casts require ReportSetup to be an Invoicing object.
    ''' </summary>
    Protected Overrides Sub SetFilter()
        ReportSetup.StartDate = calDateStart.DateSelected
        ReportSetup.EndDate = calDateEnd.DateSelected
        If chkUseSpecificTimes.Checked Then
            ReportSetup.StartDate = CombineDateTime(ReportSetup.StartDate, timStartingTime.TimeSelected)
            ReportSetup.EndDate = CombineDateTime(ReportSetup.EndDate, timEndingTime.TimeSelected)
        Else
            ' Without specific times, the end date becomes the last minute of its day. For
            ' example, 5 March 00:00 plus 1439 minutes gives 5 March 23:59, so bookings later that
            ' day are included.
            ReportSetup.EndDate = ReportSetup.EndDate.AddMinutes(1439)
        End If

        'set the format id
        If TypeOf ReportSetup Is TELLERA.Common.BaseObjects.ReportSetup Then ReportSetup.FormatID = CInt(cboFormat.SelectedValue)
        CType(ReportSetup, Invoicing).InvoiceDate = calInvoiceDate.DateSelected
        CType(ReportSetup, Invoicing).DueDate = calDueDate.DateSelected
        CType(ReportSetup, Invoicing).DepartmentID = CInt(cboDepartment.SelectedValue)
    End Sub

    ''' <summary>
    ''' Runs the base SetForm first. For memorized setups it then reopens the reservation, due date
    ''' and invoice date fields for editing, checking first that the reservation box exists.
    ''' </summary>
    Protected Overrides Sub SetForm()
        Try
            MyBase.SetForm()
            If ReportSetup.Memorized AndAlso Not txtReservationID Is Nothing Then
                txtReservationID.ReadOnly = False

                calDueDate.Enabled = True
                calInvoiceDate.Enabled = True
                ' Memorized setups re-enable the department only for the user-security type, not
                ' for AllowDepartmentSelection access.
                If TELLERAUser.Type = UserType.UserSecurity Then cboDepartment.Enabled = True

            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Collects every error instead of stopping at the first one. It returns True only when the
    ''' list is empty, and otherwise returns False after showing it. The Finally block runs
    ''' SelectField even after an exception.
    ''' </summary>
    Protected Overrides Function ValidateFields(ByRef objError As ErrorList) As Boolean
        Try

            If cboDepartment.CheckValueSelected = Common.Constants.EMSIDNothing Then
                objError.Add("Department is required.")
                SetSelectedField(tabDateRange, cboDepartment)
            End If
            ' The reservation number is optional, but if text is entered it must be numeric.
            If txtReservationID.Text <> String.Empty Then
                If Not IsNumeric(txtReservationID.Text) Then
                    objError.Add("Reservation No. is invalid.")
                    SetSelectedField(tabDateRange, txtReservationID)
                End If
            End If
            ValidateBaseFields(objError)

            ' Invoice and due dates are hidden for the billing worksheet, so they are checked only
            ' while visible.
            If calInvoiceDate.Visible AndAlso calInvoiceDate.DateSelected = Date.MinValue Then
                objError.Add("Invoice Date is required.")
                SetSelectedField(tabDateRange, calInvoiceDate)
            End If
            If calDueDate.Visible AndAlso calDueDate.DateSelected = Date.MinValue Then
                objError.Add("Due Date is required.")
                SetSelectedField(tabDateRange, calDueDate)
            End If
            ' The message and currency checks apply only when the options tab is present.
            If tabReportSetup.TabPages.Contains(tabOptions) Then
                If cboHeaderMessage.CheckValueSelected = Common.Constants.EMSIDNothing Then
                    objError.Add("Header Message is required.")
                    SetSelectedField(tabOptions, cboHeaderMessage)
                End If
                If cboFooterMessage.CheckValueSelected = Common.Constants.EMSIDNothing Then
                    objError.Add("Footer Message is required.")
                    SetSelectedField(tabOptions, cboFooterMessage)
                End If
                If cboCurrency.CheckValueSelected = Common.Constants.EMSIDNothing Then
                    objError.Add("Currency is required.")
                    SetSelectedField(tabOptions, cboCurrency)
                End If
            End If

            ' With errors, the function falls through to its default return value of False, and an
            ' exception caught below gives the same result.
            If objError.ErrorsExist Then
                objError.Show()
            Else
                Return True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            SelectField()
        End Try
    End Function
#End Region 'Private Functions
End Class
