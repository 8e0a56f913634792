' Loads a Group into the edit form and handles the user's edits until it is saved. FillForm copies
' the group's fields into the controls, binds the billing reference, PO number and web user views
' to their grids, and then removes tabs according to the group's EditMode and license settings.
' Some handlers read state that FillForm sets up: the contact checkbox handler is attached only
' after the checkbox is filled, and FillForm's last step starts the alert timer. The timer fires
' once, and only for saved groups. The first activation after filling puts focus on the group
' name.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration

Partial Public Class frmGroupEdit
    Inherits Common.BaseObjects.EditForm
    ''' <summary>
    ''' Set on the first FormActivated call, so focus moves to the group name only once and later
    ''' reactivations leave focus where the user put it.
    ''' </summary>
    Private blnFirstActivationDone As Boolean

#Region "Properties"

    ''' <summary>
    ''' Returns intGroupID, which FillForm copies from the group's ID.
    ''' </summary>
    Public ReadOnly Property GroupID As Integer
        Get
            Return intGroupID
        End Get
    End Property

#End Region 'Properties

#Region "Control Events"

    ''' <summary>
    ''' Has no Handles clause because FillForm attaches it with AddHandler after setting
    ''' chkDefineContacts.Checked, so loading the group does not reload the contact list. It
    ''' rebuilds the list from the group ID, the inverted checkbox state and the current contact,
    ''' then selects that contact again.
    ''' </summary>
    Private Sub chkDefineContacts_CheckedChanged(sender As Object, e As EventArgs)
        Try
            Dim intContactID As Integer

            ' With no selection, intContactID keeps its Integer default of 0.
            If Not (cboContact.CheckValueSelected = Common.Constants.EMSIDNothing) Then
                intContactID = CType(cboContact.SelectedValue, Integer)
            End If

            ' Example: -1 is selected and the box is checked, so the list is reloaded with 0 and 0
            ' is selected; with the box unchecked, -1 is passed through unchanged.
            If chkDefineContacts.Checked AndAlso intContactID = -1 Then
                intContactID = 0
            End If

            cboContact.DataSource = Common.List.Contacts(CType(Me.TELLERAObject, Group).ID, Not chkDefineContacts.Checked, True, intContactID)
            cboContact.DisplayMember = "Description"
            cboContact.ValueMember = "ID"
            ' Assigning a new DataSource resets the selection, so the saved ID is put back here.
            cboContact.SelectedValue = intContactID
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the address block between city-only and "City ST Zip". State and zip are cleared
    ''' only when the box is checked, so unchecking it does not bring back earlier values.
    ''' </summary>
    Private Sub chkInternational_CheckedChanged(sender As Object, e As EventArgs) Handles chkInternational.CheckedChanged
        Try
            If chkInternational.Checked Then
                lblCityStateZip.Text = "City:"

                txtState.Text = String.Empty
                txtZipCode.Text = String.Empty

                txtState.Visible = False
                txtZipCode.Visible = False

                ' The city box takes the full width of the country box because state and zip are
                ' hidden.
                txtCity.Width = txtCountry.Width
            Else
                lblCityStateZip.Text = "City ST Zip:"

                txtState.Visible = True
                txtZipCode.Visible = True

                ' Ends the city box 8 pixels before the state box; for example, city at Left 100
                ' and state at Left 300 gives a width of 192.
                txtCity.Width = txtState.Left - 8 - txtCity.Left
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtState_Leave(sender As Object, e As EventArgs) Handles txtState.Leave
        Try
            ' Normalises the state code to upper case once the user leaves the box.
            txtState.Text = txtState.Text.ToUpper
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnBillingReferenceSearch_Click(sender As Object, e As EventArgs) Handles btnBillingReferenceSearch.Click
        GetBillingReference()
    End Sub

    Private Sub txtGroupName_TextChanged(sender As Object, e As EventArgs) Handles txtGroupName.TextChanged
        Try
            ' Keeps the window caption in step with the group name as it is typed.
            Me.Text = txtGroupName.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the chosen group type's defaults, and only for a new group (ID 0), so an existing
    ''' group's rate plan and calculations are never overwritten. Both the committed selection and
    ''' the validated value run this code.
    ''' </summary>
    Private Sub cboGroupType_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboGroupType.SelectionChangeCommitted, cboGroupType.SelectedValueValidated
        Try
            If CType(TELLERAObject, Group).ID <> 0 Then Exit Sub

            Dim objGroupType As New GroupType
            objGroupType.Load(CInt(cboGroupType.SelectedValue))

            ' The default rate plan is filled in only when a group type is chosen and no rate
            ' plan, or plan 0, is selected; a plan the user has already chosen is kept.
            If cboGroupType.CheckValueSelected <> Common.Constants.EMSIDNothing AndAlso (cboRatePlan.CheckValueSelected = Common.Constants.EMSIDNothing OrElse cboRatePlan.CheckValueSelected = 0) Then
                cboRatePlan.SelectedValue = objGroupType.DefaultPricingPlanID
            End If

            objGroupType.Calculations.RowFilter = "Selected <> 0"

            ' If the group type selects no calculations, the group's current calculation choices
            ' are left untouched.
            If objGroupType.Calculations.Count <= 0 Then Exit Sub

            ' The filter is cleared first so that every calculation row, not only the visible
            ' ones, is reset to unselected.
            CType(TELLERAObject, Group).Calculations.RowFilter = String.Empty

            For Each objCalculationRowView As DataRowView In CType(TELLERAObject, Group).Calculations
                objCalculationRowView.Item("Selected") = 0
            Next
            ' Commits the cleared flags so the rows read as unchanged before the type's selections
            ' are applied.
            CType(TELLERAObject, Group).Calculations.Table.AcceptChanges()

            For Each objCalculationRowView As DataRowView In objGroupType.Calculations
                ' Narrows the group's calculations to the matching ID; a calculation of the type
                ' that the group's list lacks gives a count of 0 and is skipped.
                CType(TELLERAObject, Group).Calculations.RowFilter = "ID = " & objCalculationRowView("ID")

                If CType(TELLERAObject, Group).Calculations.Count = 1 Then
                    CType(TELLERAObject, Group).Calculations(0).Item("Selected") = 1
                End If
            Next
            CType(TELLERAObject, Group).Calculations.Table.AcceptChanges()

            ' Rebinds the picker so it shows the new Selected flags.
            pikCalculations.Items = CType(TELLERAObject, Group).Calculations
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Disables itself before doing anything else, so each enabling in FillForm shows alerts at
    ''' most once. Unsaved groups (ID 0) are skipped.
    ''' </summary>
    Private Sub tmrGroupAlert_Tick(sender As Object, e As EventArgs) Handles tmrGroupAlert.Tick
        Try
            tmrGroupAlert.Enabled = False
            If CType(TELLERAObject, Group).ID <> 0 AndAlso AlertsExist(CType(TELLERAObject, Group).ID) Then
                DisplayAlerts(CType(TELLERAObject, Group).ID)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region 'Control Events

#Region "Event Handlers"

    ''' <summary>
    ''' Opens the attendee picker in single-select mode, owned by the MDI parent, and copies the
    ''' chosen address only on OK. The picker is disposed whatever the result.
    ''' </summary>
    Private Sub btnEmailSearch_Click(sender As Object, e As EventArgs) Handles btnEmailSearch.Click
        Try
            Dim objForm As Common.BaseObjects.frmAttendeePicker

            objForm = New Common.BaseObjects.frmAttendeePicker
            objForm.GlobalAddressSingleSelect = True

            If objForm.ShowDialog(MdiParent) = DialogResult.OK Then
                txtEmailAddress.Text = objForm.EmailAddress
            End If
            objForm.Dispose()
            objForm = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Marks the form dirty and flags the row being edited. The order matters: a row with text is
    ''' set Active first, but a new row is then reset to PreExisting 0 and Active 0, so the new-row
    ''' rule wins.
    ''' </summary>
    Private Sub dgvBillingReferences_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgvBillingReferences.CellBeginEdit
        Try
            DataChanged = True

            If Nz(dgvBillingReferences.Rows(e.RowIndex).Cells("BillingReference").Value, String.Empty) <> String.Empty Then
                dgvBillingReferences.Rows(e.RowIndex).Cells("Active").Value = 1
            End If
            If dgvBillingReferences.Rows(e.RowIndex).IsNewRow Then
                dgvBillingReferences.Rows(e.RowIndex).Cells("PreExisting").Value = 0
                dgvBillingReferences.Rows(e.RowIndex).Cells("Active").Value = 0
            End If
            dgvBillingReferences.Rows(e.RowIndex).Cells("Edited").Value = 1

            ' Rows are resized because the third column wraps its text, which FillForm sets up.
            dgvBillingReferences.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnDeleteBillingReferences_Click(sender As Object, e As EventArgs) Handles btnDeleteBillingReferences.Click
        DeleteBillingReferences()
    End Sub

    ''' <summary>
    ''' Follows the same rules as the billing reference grid: the form is marked dirty, a new row
    ''' gets PreExisting 0 and Active 0 after the text check, and Edited is always set to 1.
    ''' </summary>
    Private Sub dgvPONumbers_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgvPONumbers.CellBeginEdit
        Try
            DataChanged = True

            If Nz(dgvPONumbers.Rows(e.RowIndex).Cells("PONumber").Value, String.Empty) <> String.Empty Then
                dgvPONumbers.Rows(e.RowIndex).Cells("Active").Value = 1
            End If
            If dgvPONumbers.Rows(e.RowIndex).IsNewRow Then
                dgvPONumbers.Rows(e.RowIndex).Cells("PreExisting").Value = 0
                dgvPONumbers.Rows(e.RowIndex).Cells("Active").Value = 0
            End If
            dgvPONumbers.Rows(e.RowIndex).Cells("Edited").Value = 1

            dgvPONumbers.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnDeletePONumbers_Click(sender As Object, e As EventArgs) Handles btnDeletePONumbers.Click
        DeletePONumbers()
    End Sub

    Private Sub btnPONumberSearch_Click(sender As Object, e As EventArgs) Handles btnPONumberSearch.Click
        GetPONumber()
    End Sub

    ''' <summary>
    ''' Resizes the visible grid's rows when its tab is shown. Enter is then pointed at the web user
    ''' display button on the "Web Users" tab and at OK on every other tab; the match is on the
    ''' tab's caption text.
    ''' </summary>
    Private Sub tabItem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabItem.SelectedIndexChanged
        Try
            If tabItem.SelectedTab Is tabBillingReferences Then
                dgvBillingReferences.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            End If

            If tabItem.SelectedTab Is tabPONumbers Then
                dgvPONumbers.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            End If

            Select Case tabItem.SelectedTab.Text
                Case "Web Users"
                    Me.AcceptButton = btnWebUserDisplay
                Case Else
                    Me.AcceptButton = btnOK
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both the remove button and a double-click in the selected grid move users out of the
    ''' selection.
    ''' </summary>
    Private Sub btnWebUsersRemoveSelected_Click(sender As Object, e As EventArgs) Handles btnWebUsersRemoveSelected.Click, dgvWebUsersSelected.DoubleClick
        Try
            MoveWebUsers(ListAction.RemoveSelected)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both the add button and a double-click in the available grid move users into the selection.
    ''' </summary>
    Private Sub btnAddWebUsersSelected_Click(sender As Object, e As EventArgs) Handles btnWebUsersAddSelected.Click, dgvWebUsersAvailable.DoubleClick
        Try
            MoveWebUsers(ListAction.AddSelected)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Either grid's selection change refreshes the move buttons.
    ''' </summary>
    Private Sub dgvWebUsersAvailable_SelectionChanged(sender As Object, e As EventArgs) Handles dgvWebUsersAvailable.SelectionChanged, dgvWebUsersSelected.SelectionChanged
        Try
            ButtonControlWebUsers()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passing True runs the web user fill for a user request, as opposed to the initialising call
    ''' in FillForm.
    ''' </summary>
    Private Sub btnWebUserDisplay_Click(sender As Object, e As EventArgs) Handles btnWebUserDisplay.Click
        Try
            FillWebUsers(True)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region 'Event Handlers

#Region "Methods"

    ''' <summary>
    ''' Fills the controls from the group after the base form's own fill, then builds the web user
    ''' views and removes tabs by edit mode. It enables the alert timer only as its last step.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Dim objContactTextBox As Common.Controls.Label
            Dim objContactComboBox As Common.Controls.ComboBox
            Dim objContactCheckBox As Common.Controls.CheckBox
            Dim drwWebUser As DataRow
            Dim dclColumn As DataColumn
            Dim dvrWebUser As DataRowView

            MyBase.FillForm()

            'Billing References
            dgvBillingReferences.ReadOnly = False
            dgvBillingReferences.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvBillingReferences.RowHeadersVisible = True
            dgvBillingReferences.AllowUserToAddRows = True

            ' Column 0 is given to the grid as its ID column, the same column whose header is set
            ' from settings below.
            dgvBillingReferences.IDColumn = 0
            dgvBillingReferences.StandardTab = False

            'PO Numbers
            dgvPONumbers.ReadOnly = False
            dgvPONumbers.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvPONumbers.RowHeadersVisible = True
            dgvPONumbers.AllowUserToAddRows = True

            dgvPONumbers.IDColumn = 0
            dgvPONumbers.StandardTab = False

            With CType(TELLERAObject, Group)

                'External Reference
                lblExternalReference.Enabled = TELLERASettings.AllowExternalReferenceChange
                txtExternalReference.Enabled = TELLERASettings.AllowExternalReferenceChange

                'Description Tab
                txtGroupName.Text = .GroupName
                txtAddress1.Text = .Address1
                txtAddress2.Text = .Address2
                txtCity.Text = .City
                txtState.Text = .State
                txtZipCode.Text = .ZipCode
                txtCountry.Text = .Country
                chkInternational.Checked = .InternationalFormat
                cboGroupType.SelectedValue = .GroupTypeID
                txtPhone.Text = .Phone
                txtFax.Text = .Fax
                txtEmailAddress.Text = .EmailAddress
                txtURL.Text = .URL
                txtProximityCode.Text = .ProximityCode
                cboContact.SelectedValue = .ContactID

                chkDefineContacts.Checked = .DefineContacts

                txtPONumber.Text = .PONumber

                ' Attached here, after Checked has been set from the group, so that setting it
                ' does not reload the contacts.
                AddHandler chkDefineContacts.CheckedChanged, AddressOf chkDefineContacts_CheckedChanged

                'Billing Tab
                cboRatePlan.SelectedValue = .RatePlanID
                cboAccount.SelectedValue = .AccountID
                cboPaymentType.SelectedValue = .PayTypeID
                cboSalesperson.SelectedValue = .SalesRepID
                cboEventCoordinator.SelectedValue = .EventCoordID
                cboSalesCategory.SelectedValue = .SalesCategoryID
                cboStatus.SelectedValue = .GroupStatusID
                txtBillingReference.Text = .BillingReference

                'Other Tab
                txtExternalReference.Text = .ExternalReference
                chkVIP.Checked = .VIP

                chkDisplayOnWeb.Checked = .DisplayOnWeb

                lcbPhoneLabel.LabelText = .PhoneLabel
                lcbFaxLabel.LabelText = .FaxLabel

                ' When the group has no calculations, the global calculation list loaded with 0 is
                ' used instead.
                If .Calculations IsNot Nothing Then
                    pikCalculations.Items = .Calculations
                Else
                    pikCalculations.Items = Common.List.Calculations(Common.Constants.CalculationParentType.Global, 0)
                End If

                ' When the group has no billing references, a list loaded with 0 is used so that
                ' the grid still has a bindable view.
                If .BillingReferences IsNot Nothing Then
                    dvwBillingReferences = .BillingReferences
                Else
                    dvwBillingReferences = Common.List.BillingReferences(0)
                End If

                dvwBillingReferences.AllowNew = True
                dvwBillingReferences.AllowDelete = True

                ' Hides rows whose reference text has zero length.
                dvwBillingReferences.RowFilter = "LEN(BillingReference) <> 0"

                dgvBillingReferences.DataSource = dvwBillingReferences

                ' Assumes the view has at least three columns: the header of column 0 comes from
                ' settings and column 2 wraps.
                dgvBillingReferences.Columns(0).HeaderText = TELLERASettings.BillingReferenceTitlePlural
                dgvBillingReferences.Columns(2).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                dgvBillingReferences.AllowUserToResizeRows = True

                'Other Tab (PO Numbers)
                If .PONumbers IsNot Nothing Then
                    dvwPONumbers = .PONumbers
                Else
                    dvwPONumbers = Common.List.PONumbers(0)
                End If

                dvwPONumbers.AllowNew = True
                dvwPONumbers.AllowDelete = True

                dvwPONumbers.RowFilter = "LEN(PONumber) <> 0"

                dgvPONumbers.DataSource = dvwPONumbers

                dgvPONumbers.Columns(0).HeaderText = TELLERASettings.PONumberTitle
                dgvPONumbers.Columns(2).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                dgvPONumbers.AllowUserToResizeRows = True

                intGroupID = .ID

                ' The proximity code controls are hidden whatever the group holds.
                lblProximityCode.Visible = False
                txtProximityCode.Visible = False

                'Audit Tab
                txtUserID.Text = .UserID
                txtPersonnelNumber.Text = .PersonnelNumber
                txtBadgeNumber.Text = .BadgeNumber
                txtNetworkID.Text = .NetworkID

                'License specific
                If TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.Catering) = False Then
                    objContactTextBox = lblDefaultContact
                    objContactComboBox = cboContact
                    objContactCheckBox = chkDefineContacts

                    objContactTextBox.Top -= 24
                    objContactComboBox.Top -= 24
                    objContactCheckBox.Top -= 24
                End If

                'Web Tab
                If TELLERASettings.ShowGroupAccount Then
                    lblAccount.Visible = True
                    cboAccount.Visible = True
                Else
                    lblAccount.Visible = False
                    cboAccount.Visible = False
                End If

                ' Falls back to a web user list loaded for ID 0, with empty filters and the user's
                ' record limit.
                If .WebUsers IsNot Nothing Then
                    dvwWebUsersAvailable = .WebUsers
                Else
                    dvwWebUsersAvailable = Common.List.GroupWebUsers(0, String.Empty, String.Empty, TELLERAUser.WebUserNumberOfRecords)
                End If

                dtbWebUsersSelected = New DataTable("Data")
                dvwWebUsersSelected = New DataView
                ' Clone copies only the schema, so the selected table starts empty and replaces
                ' the table created two lines above.
                dtbWebUsersSelected = dvwWebUsersAvailable.Table.Clone

                ' Each row that passes strFilterSelected is copied column by column into the
                ' selected table.
                dvwWebUsersAvailable.RowFilter = strFilterSelected

                For Each dvrWebUser In dvwWebUsersAvailable
                    drwWebUser = dtbWebUsersSelected.NewRow
                    For Each dclColumn In dtbWebUsersSelected.Columns
                        drwWebUser(dclColumn.ColumnName) = dvrWebUser.Row(dclColumn.ColumnName)
                    Next
                    dtbWebUsersSelected.Rows.Add(drwWebUser)
                Next
                ' Marks the copied rows as unchanged, so they do not count as new additions.
                dtbWebUsersSelected.AcceptChanges()

                dvwWebUsersSelected.Table = dtbWebUsersSelected
                dvwWebUsersSelected.Sort = "Everyday User"

                ' Points the available view back at the group's own WebUsers view.
                dvwWebUsersAvailable = .WebUsers
            End With

            ' blnInitializing stays True only while FillWebUsers(False) runs.
            blnInitializing = True
            FillWebUsers(False)
            blnInitializing = False

            ' The billing reference and PO number tabs are removed in every case, whatever the
            ' edit mode.
            If tabItem.TabPages.Contains(tabBillingReferences) Then tabItem.TabPages.Remove(tabBillingReferences)
            If tabItem.TabPages.Contains(tabPONumbers) Then tabItem.TabPages.Remove(tabPONumbers)

            ' Any non-zero EditMode hides the inactive checkbox and strips the description,
            ' billing, other and audit tabs.
            If CType(TELLERAObject, Group).EditMode <> 0 Then
                ShowInActiveCheckBox = False

                If tabItem.TabPages.Contains(tabDescription) Then tabItem.TabPages.Remove(tabDescription)
                If tabItem.TabPages.Contains(tabBilling) Then tabItem.TabPages.Remove(tabBilling)
                If tabItem.TabPages.Contains(tabOther) Then tabItem.TabPages.Remove(tabOther)
                If tabItem.TabPages.Contains(tabAudit) Then tabItem.TabPages.Remove(tabAudit)
            End If

            ' CalculationsOnly keeps only the calculations tab, and WebUsersOnly keeps only the
            ' web users tab. Any other mode drops both of these tabs and selects the description
            ' tab.
            Select Case CType(TELLERAObject, Group).EditMode
                Case Group.GroupEditMode.CalculationsOnly
                    If tabItem.TabPages.Contains(tabWebUsers) Then tabItem.TabPages.Remove(tabWebUsers)

                Case Group.GroupEditMode.WebUsersOnly
                    If tabItem.TabPages.Contains(tabCalculations) Then tabItem.TabPages.Remove(tabCalculations)

                Case Else
                    If tabItem.TabPages.Contains(tabCalculations) Then tabItem.TabPages.Remove(tabCalculations)
                    If tabItem.TabPages.Contains(tabWebUsers) Then tabItem.TabPages.Remove(tabWebUsers)

                    tabItem.SelectedTab = tabDescription
            End Select

            ' Starting the timer last means an alert tick always sees a fully filled form.
            tmrGroupAlert.Enabled = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the base activation first. On the first activation only, and only when the first tab is
    ''' showing, it puts focus on the group name.
    ''' </summary>
    Protected Overrides Sub FormActivated()
        MyBase.FormActivated()

        Try
            If blnFirstActivationDone = False Then
                blnFirstActivationDone = True
                If tabItem.SelectedIndex = 0 Then txtGroupName.Focus()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the billing reference browser, scoped to the group's ID and owned by this form, and
    ''' copies its value only on OK. The browser is disposed in both cases.
    ''' </summary>
    Private Sub GetBillingReference()
        Try
            Dim objFindForm As frmBillingReferenceBrowse

            objFindForm = New frmBillingReferenceBrowse(CType(TELLERAObject, Group).ID)

            If objFindForm.ShowDialog(Me) = DialogResult.OK Then
                txtBillingReference.Text = objFindForm.BillingReference
            End If
            objFindForm.Dispose()
            objFindForm = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the PO number browser, scoped to the group's ID, and copies the selected number only
    ''' on OK before disposing it.
    ''' </summary>
    Private Sub GetPONumber()
        Try
            Dim objFindForm As frmPONumberBrowse

            objFindForm = New frmPONumberBrowse(CType(TELLERAObject, Group).ID)

            If objFindForm.ShowDialog(Me) = DialogResult.OK Then
                txtPONumber.Text = objFindForm.PONumber
            End If
            objFindForm.Dispose()
            objFindForm = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region 'Methods

End Class
