' Lists payment entries for one transaction date and one department, and lets the user open,
' create or print them on top of the shared browse form. SetObjects seeds the date and department
' controls. Each date or department change then runs FillList, which first decides whether New is
' allowed (SetTransactionDate), checks the filters, and then lets the base form load rows through
' GetListData and PaymentEntries. NewItem copies the chosen date, the department and that
' department's lock-day count into a fresh PaymentEntry before opening the edit form.
' dteTransactionDate remembers the date last handled, so validating an unchanged date does not
' reload.
Partial Public Class frmPaymentEntryBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    ''' <summary>
    ''' Last date handled by calTransactionDate_DateValidated, seeded in SetObjects with the same
    ''' value as the calendar.
    ''' </summary>
    Private dteTransactionDate As Date

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Both a committed pick and a validated value reload the list.
    ''' </summary>
    Private Sub cboDepartment_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDepartment.SelectedValueValidated, cboDepartment.SelectionChangeCommitted
        FillList()
    End Sub

    Private Sub calTransactionDate_DateValidated() Handles calTransactionDate.DateValidated
        Try
            ' FillList reports its own errors, so the remembered date is updated even when the
            ' reload fails. For example, re-validating 5 Mar does nothing, while changing to 6 Mar
            ' reloads and stores 6 Mar.
            If calTransactionDate.DateSelected <> dteTransactionDate Then
                FillList()
                dteTransactionDate = calTransactionDate.DateSelected
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally

        End Try
    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        ' TELLERAObject, Project and ListType tell the base browse form what it is listing.
        TELLERAObject = New PaymentEntry
        Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.Billing
        ListType = "Payment Entries"

        HideViewOptions = True

        calTransactionDate.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
        ' The calendar and the remembered date get the same offset date, so the first validation
        ' of the untouched calendar does not reload.
        calTransactionDate.DateSelected = TELLERA.Common.Functions.GetTodayOffSet()
        dteTransactionDate = TELLERA.Common.Functions.GetTodayOffSet()

        'cboDepartment 'Department
        cboDepartment.DataSource = TELLERA.Common.List.Departments()
        ' Preselects the user's own department.
        cboDepartment.SelectedValue = TELLERA.Common.Globals.Variables.TELLERAUser.DepartmentID

        If TELLERA.Common.Globals.Variables.TELLERAUser.Type = TELLERA.Common.Constants.UserType.Employee OrElse TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.FullProcessAccess) Then
            ' Employees and users with full access fall back to the first department when their
            ' own is not selected and the list has rows.
            If cboDepartment.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing AndAlso cboDepartment.DataSource.Count > 0 Then
                cboDepartment.SelectedIndex = 0
            End If
        End If
        ' Other users cannot change department; FillList does not demand one from them, so the
        ' query gets whatever CheckValueSelected returns.
        If TELLERA.Common.Globals.Variables.TELLERAUser.Type <> TELLERA.Common.Constants.UserType.Employee AndAlso Not TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.FullProcessAccess) Then
            cboDepartment.Visible = False
            lblDepartment.Visible = False
        End If

        ' Aligns Print vertically with Delete.
        btnPrint.Top = btnDelete.Top
    End Sub
    Protected Overrides Sub Print()
        Try
            Dim rpt As New TransactionReport

            ' A start date is passed only when one is chosen; otherwise the report keeps its own.
            If Me.calTransactionDate.DateSelected <> Nothing Then rpt.StartDate = Me.calTransactionDate.DateSelected
            rpt.ShowForm(Me.MdiParent)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return
        Finally
            ' The cursor is reset even after an error, because Finally still runs after the
            ' Return.
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Protected Overrides Function EditItem() As Boolean
        ' A fresh PaymentEntry is handed to the base EditItem before the edit form opens.
        TELLERAObject = New PaymentEntry

        If MyBase.EditItem Then
            OpenItem(New frmPaymentEntryEdit(TELLERAObject))
        End If
    End Function

    Protected Overrides Sub NewItem()

        Try
            ' Each check focuses the bad control and throws with TELLERAException as its inner
            ' exception; ErrorHandler reports it, and no edit form opens.
            If Me.calTransactionDate.DateSelected = Nothing Then
                calTransactionDate.Focus()
                Throw New Exception("Transaction Date is required.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            If Me.cboDepartment.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                cboDepartment.Focus()
                Throw New Exception("Department is required.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            TELLERAObject = New PaymentEntry

            DirectCast(TELLERAObject, PaymentEntry).TransactionDate = Me.calTransactionDate.DateSelected
            DirectCast(TELLERAObject, PaymentEntry).DepartmentID = Me.cboDepartment.SelectedValue
            DirectCast(TELLERAObject, PaymentEntry).Department = Me.cboDepartment.Text
            ' The lock-day count comes from the selected department's row in the Departments data
            ' source.
            Dim drv As DataRowView = Me.cboDepartment.SelectedItem
            DirectCast(TELLERAObject, PaymentEntry).TransactionLockDays = drv.Item("TransactionLockDays")


            OpenItem(New frmPaymentEntryEdit(TELLERAObject))
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally

        End Try
    End Sub

    Protected Overrides Sub FillList()
        Try
            ' Runs before validation, so the New button matches the current filters even when a
            ' check throws.
            SetTransactionDate()
            If Me.calTransactionDate.DateSelected = Nothing Then
                calTransactionDate.Focus()
                Throw New Exception("Transaction Date is required.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            If Me.cboDepartment.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                ' A department is required only from users who can see the combo.
                If TELLERA.Common.Globals.Variables.TELLERAUser.Type = TELLERA.Common.Constants.UserType.Employee OrElse TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.FullProcessAccess) Then
                    cboDepartment.Focus()
                    Throw New Exception("Department is required.", TELLERA.Common.Globals.Variables.TELLERAException)
                End If
            End If


            MyBase.FillList()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally

        End Try
    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView
        Return PaymentEntries()
    End Function

    Protected Overrides Sub EnableButtons()
        MyBase.EnableButtons()
        btnPrint.Enabled = True
    End Sub

    Private Function PaymentEntries() As DataView
        Dim dac As TELLERA.Common.DataAccessComponent = Nothing
        Try
            dac = New TELLERA.Common.DataAccessComponent
            Dim pcParameters As SqlClient.SqlParameterCollection
            pcParameters = dac.ParameterCollection
            ' Both filters go to the tellera_BIL_PaymentEntries procedure.
            pcParameters.Add("@TransactionDate", SqlDbType.DateTime).Value = Me.calTransactionDate.DateSelected
            pcParameters.Add("@DepartmentID", SqlDbType.Int).Value = Me.cboDepartment.CheckValueSelected
            Dim dvData As DataView = dac.Retrieve("tellera_BIL_PaymentEntries", pcParameters)
            pcParameters = Nothing

            Return dvData

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            ' After reporting, the method returns Nothing; the Finally block still disposes dac.
            Return Nothing
        Finally
            If dac IsNot Nothing Then dac.Dispose()

        End Try
    End Function

    Private Sub SetTransactionDate()
        Try
            ' New is disabled without a date, without a department row, or when
            ' TransactionDateIsLocked finds the date locked for that department's
            ' TransactionLockDays.
            If Me.calTransactionDate.DateSelected = Nothing Then
                btnNew.Enabled = False
            Else
                Dim drv As DataRowView = Me.cboDepartment.SelectedItem
                If drv Is Nothing Then
                    btnNew.Enabled = False
                Else
                    btnNew.Enabled = Not TELLERA.Common.Globals.Functions.TransactionDateIsLocked(Me.calTransactionDate.DateSelected, CType(drv.Item("TransactionLockDays"), Integer))
                End If
                drv = Nothing
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
