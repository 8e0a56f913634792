Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.DataAccessBase
Imports TELLERA.Common.Enums
Imports TELLERA.Common.Globals
Imports TELLERA.Common.ListBase
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.LocalDataAccess

Imports TELLERA.Configuration

Imports TELLERA.Client.Core
Imports TELLERA.CoreSync

Imports TELLERA.Kernel.DependencyInjection

Partial Public Class frmReservationEdit
	Inherits EditForm

#Region " Private Members "

	' Reservation ID's

	' Group contact information

	' Choices in the form

	' Values in the form

	' Values in the form

	' Are contacts required?

	' Should we check the group status on leave?

#End Region

#Region " Controls "

#End Region

#Region " Public Properties "

	Public ReadOnly Property EventName() As String
		Get
			Return strEventName
		End Get
	End Property

	Public ReadOnly Property EventCoordinator() As String
		Get
			Return strEventCoordinator
		End Get
	End Property

	Public ReadOnly Property Salesperson() As String
		Get
			Return strSalesperson
		End Get
	End Property

	Public ReadOnly Property RatePlanID() As Integer
		Get
			Return intRatePlanID
		End Get
	End Property

	Public ReadOnly Property GroupID() As Integer
		Get
			Return intGroupID
		End Get
	End Property

	Public ReadOnly Property [Group]() As String
		Get
			Return strGroup
		End Get
	End Property

	Public ReadOnly Property Contact() As String
		Get
			Return strContact
		End Get
	End Property

	Public ReadOnly Property ContactPhone() As String
		Get
			Return strContactPhone
		End Get
	End Property

	Public ReadOnly Property ContactEmailAddress() As String
		Get
			Return strContactEmailAddress
		End Get
	End Property

	Public ReadOnly Property Status() As String
		Get
			Return strStatus
		End Get
	End Property

	Public ReadOnly Property BillToGroup() As String
		Get
			Return strBillToGroup
		End Get
	End Property

	Public ReadOnly Property BillToGroupID() As Integer
		Get
			Return intBillToGroupID
		End Get
	End Property

	''' <summary>
	''' Reads the checkbox directly, so the value reflects the current, unsaved state.
	''' </summary>
	Public ReadOnly Property VideoConference() As Boolean
		Get
			Return chkVideoConference.Checked
		End Get
	End Property

	Public Property GroupEmailAddress() As String
		Get
			Return Me._GroupEmailAddress
		End Get
		Set(ByVal value As String)
			Me._GroupEmailAddress = value
		End Set
	End Property

	Public Property WebUser() As String
		Get
			Return Me._WebUser
		End Get
		Set(ByVal value As String)
			Me._WebUser = value
		End Set
	End Property

	Public Property WebUserEmailAddress() As String
		Get
			Return Me._WebUserEmailAddress
		End Get
		Set(ByVal value As String)
			Me._WebUserEmailAddress = value
		End Set
	End Property

#End Region

#Region " Event Handlers "

	''' <summary>
	''' The search button and the combo's commit and leave events share this handler. Only the
	''' button passes True, which opens the browse dialog in auto-fill mode.
	''' </summary>
	Private Sub btnBillToGroupSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
		Handles btnBillToGroupSearch.Click, cboBillToGroup.SelectionChangeCommitted, cboBillToGroup.Leave

		' Get the bill to group
		GetBillToGroup(sender Is btnBillToGroupSearch)

	End Sub

	''' <summary>
	''' Both a list pick and a validated value refresh the primary contact details.
	''' </summary>
	Private Sub cboFirstContact_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) _
		Handles cboFirstContact.SelectionChangeCommitted, cboFirstContact.SelectedValueValidated

		SetFirstContact()

	End Sub

	Private Sub cboSecondContact_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) _
		Handles cboSecondContact.SelectionChangeCommitted, cboSecondContact.SelectedValueValidated

		SetSecondContact()

	End Sub

	Private Sub GetGroup(ByVal sender As Object, ByVal e As EventArgs) _
		Handles btnGroupSearch.Click, cboGroup.SelectionChangeCommitted

		' The flag is cleared before and after the lookup. GetGroup may change cboGroup's
		' text, and the TextChanged that raises would set the flag again and make the next
		' Leave repeat the lookup.
		blnCheckGroupStatusOnLeave = False
		GetGroup(sender Is btnGroupSearch, sender Is cboGroup)
		blnCheckGroupStatusOnLeave = False

	End Sub

	Private Sub cboGroup_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cboGroup.Leave
		' The lookup runs only when the text changed after the last committed selection, so
		' tabbing through an untouched combo does nothing.
		If blnCheckGroupStatusOnLeave Then GetGroup(sender, e)
	End Sub

	Private Sub cboBillToContact_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) _
		Handles cboBillToContact.SelectionChangeCommitted, cboBillToContact.SelectedValueValidated

		SetBillToTempContact()

	End Sub

	Private Sub btnNewContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewContact.Click

		' Create a new contact
		CreateContact()

	End Sub

	Private Sub btnNewBillToContact_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNewBillToContact.Click

		' Create a new bill to contact
		CreateContact(True)

	End Sub

	Private Sub btnBillingReferenceSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBillingReferenceSearch.Click

		' Get the contract number
		GetBillingReference()

	End Sub

	Private Sub btnPONumberSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPONumberSearch.Click

		' Get the PO number
		GetPONumber()

	End Sub

	Private Sub btnReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReset.Click
		Try
			' Clear bill to group id
			intBillToGroupID = 0

			' Reset the controls
			txtBillToGroup.Text = "(none)"
			' The bill-to combo is only used in auto-fill mode. Otherwise the "(none)" text
			' above is what shows the cleared group.
			If Variables.TELLERASettings.AutoFillGroupFields Then
				cboBillToGroup.SelectedValue = 0
			End If
			' The ID was zeroed first, so this list is built for group 0.
			cboBillToContact.DataSource = List.Contacts(intBillToGroupID, True, True)
			cboBillToContact.DisplayMember = "Description"
			cboBillToContact.ValueMember = "ID"
			' -1 is set after binding so that no contact is left selected.
			cboBillToContact.SelectedValue = -1
			cboBillToContact.Enabled = False
			lblBillToContact.Enabled = False
			btnNewBillToContact.Enabled = False
			lblBillToContactTemp.Enabled = False
			txtBillToTempContact.Enabled = False
			txtBillToTempContact.Text = String.Empty
		Catch PopException As Exception
			' Handle the exception
			Functions.ErrorHandler(PopException)
		End Try
	End Sub

	Private Sub btnSearchWebUser_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchWebUser.Click

		' Try getting the webuser
		GetWebUser()

	End Sub

	Private Sub btnResetWebUser_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnResetWebUser.Click

		' Reset the webuser
		ResetWebUser()

	End Sub

	Private Sub cboGroup_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboGroup.TextChanged

		' Any edit to the group text marks it for a check when the combo loses focus. A
		' committed selection or the search button clears the mark again.
		blnCheckGroupStatusOnLeave = True

	End Sub

	Private Sub btnGroupInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupInfo.Click

		' Get group information
		GetGroupInfo()

	End Sub

	''' <summary>
	''' Also raised when FillForm changes Checked, so visibility follows both the loaded value
	''' and the user's changes.
	''' </summary>
	Private Sub chkVideoConference_CheckChanged(sender As Object, e As EventArgs) Handles chkVideoConference.CheckedChanged
		Try
			' The host location stays hidden while multipleVC is True, even when video
			' conference is checked.
			lblHostLocation.Visible = chkVideoConference.Checked AndAlso Not multipleVC
			cboHostLocation.Visible = chkVideoConference.Checked AndAlso Not multipleVC
		Catch ex As Exception

			Functions.ErrorHandler(ex)
		End Try

	End Sub

	Private Sub cboHostLocation_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboHostLocation.SelectionChangeCommitted, cboHostLocation.SelectedValueValidated
		' A -9999 selection is never kept. The combo falls back to the saved host location, or
		' to its first entry when the saved value is 0. SelectedValue is read late-bound from
		' sender.
		If sender.SelectedValue = -9999 Then
			If CType(TELLERAObject, Reservation).HostLocation = 0 Then
				cboHostLocation.SelectedIndex = 0
			Else
				cboHostLocation.SelectedValue = CType(TELLERAObject, Reservation).HostLocation
			End If

		End If
	End Sub

#End Region

#Region " Private Functions and Subs "

	''' <summary>
	''' Without an argument the contact is created for the primary group.
	''' </summary>
	Private Sub CreateContact()

		' Call the sub
		CreateContact(False)

	End Sub

	''' <summary>
	''' Adds a contact to the primary or bill-to group through frmContactEdit and selects it
	''' when the dialog returns OK. With auto-fill the group comes from the combo, otherwise
	''' from the stored group ID.
	''' </summary>
	Private Sub CreateContact(ByVal blnBillToContact As Boolean)
		Try
			' Get a group
			Dim oGroup As New Group
			' And a contact
			Dim oContact As Contact

			' Declare variables
			Dim frmContact As frmContactEdit
			' Read from the group before the dialog opens, then passed on when the contact
			' list is refreshed.
			Dim blnDefineContact As Boolean

			' What does the client prefer?
			If Variables.TELLERASettings.AutoFillGroupFields Then
				' Create a new contact object for the group
				If blnBillToContact Then
					oContact = New Contact(CInt(cboBillToGroup.SelectedValue))
				Else

					' No group selected?
					If cboGroup.CheckValueSelected = Constants.EMSIDNothing Then

						' Throw an error
						Throw New Exception(String.Format("{0} is required.", Variables.TELLERASettings.GroupTitleSingular), Variables.TELLERAException)

					End If
					oContact = New Contact(CInt(cboGroup.SelectedValue))
				End If
			Else

				' Create a new contact object for the group
				If blnBillToContact Then
					oContact = New Contact(intBillToGroupID)
				Else
					oContact = New Contact(intGroupID)
				End If

			End If

			' Load the group object
			oGroup.Load(oContact.GroupID)

			' Will we require these contacts to be defined?
			blnDefineContact = oGroup.DefineContacts

			' Create the contact edit form
			frmContact = New frmContactEdit(oContact)

			' Was a contact created
			If frmContact.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
				' Refresh the contact data
				GetContactData(frmContact.ContactID, blnBillToContact, blnDefineContact)
				' GetContactData runs first so the new contact ID is in the list before it is
				' selected.
				If Not blnBillToContact Then
					' Select the new contact
					cboFirstContact.SelectedValue = frmContact.ContactID
					' Set the contact controls
					SetFirstContact()
				Else
					' Select the new contact
					cboBillToContact.SelectedValue = frmContact.ContactID
					' Set the bill to contact controls
					SetBillToTempContact()
				End If
			End If

			' Clean up
			oContact = Nothing
			' The form is disposed on any dialog result, but only when no exception occurred.
			frmContact.Dispose()
			frmContact = Nothing
		Catch PopException As Exception
			' Handle the exception
			Functions.ErrorHandler(PopException)
		End Try
	End Sub

	''' <summary>
	''' Loads the reservation into the controls and shows or hides sections by license and
	''' settings. MyBase.FillForm runs before any value is assigned here.
	''' </summary>
	Protected Overrides Sub FillForm()
		Try
			' Indicate that we're working
			Cursor = Cursors.WaitCursor

			' Call the default method
			MyBase.FillForm()

			' and attach spell checking to control
			AddSpellCheckControls(txtEventName)

			' Only the VCInfo license shows the option. Its checked state is still loaded
			' below.
			chkVideoConference.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.VCInfo)

			' Form data
			txtEventName.Text = CType(TELLERAObject, Reservation).EventName
			cboStatus.SelectedValue = CType(TELLERAObject, Reservation).StatusID
			cboEventCoordinator.SelectedValue = CType(TELLERAObject, Reservation).EventCoordID
			txtURL.Text = CType(TELLERAObject, Reservation).URL
			cboEventType.SelectedValue = CType(TELLERAObject, Reservation).EventTypeID
			cboReservationSource.SelectedValue = CType(TELLERAObject, Reservation).ReservationSourceID
			chkVIPEvent.Checked = CType(TELLERAObject, Reservation).VIPEvent
			chkVideoConference.Checked = CType(TELLERAObject, Reservation).VideoConference
			' The host location is shown and set only for video-conference reservations, and
			' stays hidden when multipleVC is True.
			If CType(TELLERAObject, Reservation).VideoConference Then
				lblHostLocation.Visible = Not multipleVC
				cboHostLocation.Visible = Not multipleVC
				cboHostLocation.SelectedValue = CType(TELLERAObject, Reservation).HostLocation
			End If
			cboCalendarStyle.SelectedValue = CType(TELLERAObject, Reservation).CalendarStyleID

			' Guest Counts
			numEstimatedCount.Value = CType(TELLERAObject, Reservation).EstimatedCount
			numActualCount.Value = CType(TELLERAObject, Reservation).ActualCount

			' Calendar Styles
			lblCalendarStyle.Visible = Variables.TELLERASettings.UseCalendarStyles
			cboCalendarStyle.Visible = Variables.TELLERASettings.UseCalendarStyles

			' Group Data 
			intGroupID = CType(TELLERAObject, Reservation).GroupID
			intBillToGroupID = CType(TELLERAObject, Reservation).BillToGroupID

			' Contact required?
			blnContactRequired = CType(TELLERAObject, Reservation).GroupContactRequired
			blnBillToContactRequired = CType(TELLERAObject, Reservation).BillToGroupContactRequired

			' See if we should display the textboxes or combos
			cboGroup.Visible = Variables.TELLERASettings.AutoFillGroupFields
			cboBillToGroup.Visible = Variables.TELLERASettings.AutoFillGroupFields
			' Auto-fill binds the groups to combos by ID. Otherwise only the group names are
			' shown in text boxes.
			If Variables.TELLERASettings.AutoFillGroupFields Then
				' Group Data
				cboGroup.SelectedValue = CType(TELLERAObject, Reservation).GroupID
				cboBillToGroup.SelectedValue = CType(TELLERAObject, Reservation).BillToGroupID
			Else
				' Group Data
				txtGroup.Text = CType(TELLERAObject, Reservation).GroupName
				txtBillToGroup.Text = CType(TELLERAObject, Reservation).BillToGroupName
			End If

			' Primary Contact
			cboFirstContact.SelectedValue = CType(TELLERAObject, Reservation).ContactID
			txtFirstContactTemp.Text = CType(TELLERAObject, Reservation).TempContact
			txtFirstContactPhone.Text = CType(TELLERAObject, Reservation).Phone
			txtFirstContactFax.Text = CType(TELLERAObject, Reservation).Fax
			txtFirstContactEmail.Text = CType(TELLERAObject, Reservation).EmailAddress
			' A contact ID of 0 enables the temporary contact name for editing.
			If CType(TELLERAObject, Reservation).ContactID = 0 Then
				txtFirstContactTemp.Enabled = True
				lblFirstContactTemp.Enabled = True
			End If

			' Alternative Contact
			cboSecondContact.SelectedValue = CType(TELLERAObject, Reservation).AltContactID
			txtSecondContactTemp.Text = CType(TELLERAObject, Reservation).AltTempContact
			txtSecondContactPhone.Text = CType(TELLERAObject, Reservation).AltPhone
			txtSecondContactFax.Text = CType(TELLERAObject, Reservation).AltFax
			txtSecondContactEmail.Text = CType(TELLERAObject, Reservation).AltEmailAddress
			If CType(TELLERAObject, Reservation).AltContactID = 0 Then
				txtSecondContactTemp.Enabled = True
				lblSecondContactTemp.Enabled = True
			End If
			' An alternate contact ID of -1 leaves the second contact panel in its designer
			' state. Any other value, 0 included, enables it.
			If Not CType(TELLERAObject, Reservation).AltContactID = -1 Then
				pnlSecondContactInfo.Enabled = True
			End If

			' Billing Data
			If CType(TELLERAObject, Reservation).BillToGroupID <> 0 Then

				' Visibility
				lblBillToContact.Enabled = True
				cboBillToContact.Enabled = True

				' Contact and data
				cboBillToContact.SelectedValue = CType(TELLERAObject, Reservation).BillToContactID
				txtBillToTempContact.Text = CType(TELLERAObject, Reservation).BillToTempContact

				' Allow new contact creation
				btnNewBillToContact.Enabled = True

				' Is this a temp contact?
				If CType(TELLERAObject, Reservation).BillToContactID = 0 Then
					txtBillToTempContact.Enabled = True
					lblBillToContactTemp.Enabled = True
				End If

			End If

			' Rate info
			cboRatePlan.SelectedValue = CType(TELLERAObject, Reservation).RatePlanID
			txtBillingReference.Text = CType(TELLERAObject, Reservation).BillingReference
			cboSalesCategory.SelectedValue = CType(TELLERAObject, Reservation).SalesCategoryID
			chkBillAtCompletion.Checked = CType(TELLERAObject, Reservation).BillAtCompletion

			' PO info
			cboPaymentType.SelectedValue = CType(TELLERAObject, Reservation).PayTypeID
			txtPONumber.Text = CType(TELLERAObject, Reservation).PONumber
			cboSalesPerson.SelectedValue = CType(TELLERAObject, Reservation).SalesRepID

			' WebUser
			txtWebUser.Text = CType(TELLERAObject, Reservation).WebUser

			' Discount events
			numReservationDiscount.Value = CType(TELLERAObject, Reservation).ReservationDiscount
			txtReservationDiscountNotes.Text = CType(TELLERAObject, Reservation).DiscountNotes

			'Event URL
			txtRegistrationURL.Text = CType(TELLERAObject, Reservation).RegistrationURL

			' Load information into memory
			strGroupPhone = CType(TELLERAObject, Reservation).GroupPhone
			strGroupFax = CType(TELLERAObject, Reservation).GroupFax
			strGroupEmailAddress = CType(TELLERAObject, Reservation).GroupEmailAddress
			WebUserEmailAddress = CType(TELLERAObject, Reservation).WebUserEmailAddress

			' See if we should display the virtual controls
			gbVirtual.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Virtual)

			' Show these fields only if we have the virtual license
			lblWebUser.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Virtual)
			txtWebUser.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Virtual)
			btnSearchWebUser.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Virtual)
			btnResetWebUser.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Virtual)

			' Should we enable / disable the search / reset buttons?
			btnSearchWebUser.Enabled = (Variables.TELLERASettings.WebUserLimit > 0)
			btnResetWebUser.Enabled = (Variables.TELLERASettings.WebUserLimit > 0)

			' See if we should enable/disable the billing / po find buttons
			btnBillingReferenceSearch.Enabled = Variables.TELLERASettings.BillingReferencesDefined
			btnPONumberSearch.Enabled = Variables.TELLERASettings.PONumbersDefined

			'  If we aren't using calendar styles, move some controls 
			If Not Variables.TELLERASettings.UseCalendarStyles Then
				' Move the controls up
				lblRegicsURL.Top = lblCalendarStyle.Top
				txtRegistrationURL.Top = cboCalendarStyle.Top

			End If
		Catch PopException As Exception
			' Handle the exception
			Functions.ErrorHandler(PopException)
		Finally
			Cursor = Cursors.Default
		End Try
	End Sub

	''' <summary>
	''' The browse is filtered by the stored group and bill-to group IDs, not by combo text. The
	''' reference changes only on OK.
	''' </summary>
	Private Sub GetBillingReference()
		Try
			' Declare variables
			Dim frmBillingReferences As frmBillingReferenceBrowse

			' Create a new billing reference select form
			frmBillingReferences = New frmBillingReferenceBrowse(intGroupID, intBillToGroupID)

			If frmBillingReferences.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
				' Set the reference
				txtBillingReference.Text = frmBillingReferences.BillingReference
			End If

			frmBillingReferences.Dispose()
			frmBillingReferences = Nothing
		Catch PopException As Exception
			' Handle the exception
			Functions.ErrorHandler(PopException)
		End Try
	End Sub

	''' <summary>
	''' Uses the same filter as the billing-reference browse. The PO number changes only on OK.
	''' </summary>
	Private Sub GetPONumber()
		Try
			' Declare variables
			Dim frmPONumber As frmPONumberBrowse

			' Create a new po number select form
			frmPONumber = New frmPONumberBrowse(intGroupID, intBillToGroupID)

			If frmPONumber.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
				' Set the po number
				txtPONumber.Text = frmPONumber.PONumber
			End If

			frmPONumber.Dispose()
			frmPONumber = Nothing
		Catch PopException As Exception
			' Handle the exception
			Functions.ErrorHandler(PopException)
		End Try
	End Sub

	''' <summary>
	''' Sets the bill-to group and reloads its contact list, then enables the contact controls
	''' to match: all disabled for group 0, temporary contact text only for contact 0.
	''' </summary>
	Private Sub GetBillToGroup(ByVal blnGroupBrowse As Boolean)
		Dim intBillToContactID As Integer
		Dim frmGroupBrowse As frmGroupBrowse = Nothing

		Try
			' Cursor.Current is used here, and the Finally block puts it back even when an
			' exception is handled.
			Cursor.Current = Cursors.WaitCursor

			' Create a new group lookup form
			frmGroupBrowse = New frmGroupBrowse

			' What does the client prefer?
			If Variables.TELLERASettings.AutoFillGroupFields Then
				If blnGroupBrowse Then
					' Exit Sub on Cancel still runs the Finally block, so the cursor is reset.
					' It also skips the alert check at the end.
					If Not frmGroupBrowse.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
						' Set the group fields
						intBillToGroupID = frmGroupBrowse.GroupID
						intBillToContactID = frmGroupBrowse.ContactID
						blnBillToContactRequired = frmGroupBrowse.ContactRequired

						'Reset the data source for the base lists. We have to create a new list in this case
						'to include the group we selected in the searchform (which may require a contact)
						cboBillToGroup.DataSource = CreateGroupsDataView(frmGroupBrowse.GroupID, frmGroupBrowse.GroupName, True)
						cboBillToGroup.DisplayMember = "Description"
						cboBillToGroup.ValueMember = "ID"
						cboBillToGroup.SelectedValue = frmGroupBrowse.GroupID
					Else
						Exit Sub
					End If
				Else
					'Are we resetting it back to nothing?
					If cboBillToGroup.CheckValueSelected = Constants.EMSIDNothing Then
						' A -9999 value clears the bill-to group. The contact list below is
						' then loaded for group 0 and its controls are disabled.
						intBillToGroupID = 0
					Else
						'Has changed value? If not changed, then exit from here. 
						'If the CheckvalueSelected returns -1, it's a group but not an relevant selection in the search form so we dont detect that choice here.
						If cboBillToGroup.SelectedValue = intBillToGroupID Then
							Exit Sub
						End If

						'Set new group id
						Dim newID As Integer = CInt(cboBillToGroup.SelectedValue)

						'Load the group object
						Dim billToGroupObj As New Group()
						billToGroupObj.Load(newID)

						intBillToGroupID = newID

						' Group 0 selects contact -1 rather than a group default.
						' blnBillToContactRequired keeps the value from the previous group.
						If intBillToGroupID = 0 Then
							intBillToContactID = -1
						Else
							'Get the default contactid
							intBillToContactID = billToGroupObj.ContactID
							'and get the DefineContact flag
							blnBillToContactRequired = billToGroupObj.DefineContacts
						End If

					End If

				End If

				'Reset the data source for the bill to contact list and select the contact found above
				cboBillToContact.DataSource = List.Contacts(intBillToGroupID, Not blnBillToContactRequired, True)
				cboBillToContact.DisplayMember = "Description"
				cboBillToContact.ValueMember = "ID"
				cboBillToContact.SelectedValue = intBillToContactID


				If intBillToGroupID = 0 Then
					' Visibility
					lblBillToContact.Enabled = False
					cboBillToContact.Enabled = False

					btnNewBillToContact.Enabled = False

					' Is this a temp contact?
					lblBillToContactTemp.Enabled = False
					txtBillToTempContact.Text = String.Empty
					txtBillToTempContact.Enabled = False
				Else

					' Visibility
					cboBillToContact.Enabled = True
					lblBillToContact.Enabled = True

					' Allow new bill to contact creation
					btnNewBillToContact.Enabled = True

					' Is this a temp contact?
					If intBillToContactID = 0 Then
						lblBillToContactTemp.Enabled = True
						txtBillToTempContact.Enabled = True
					Else
						lblBillToContactTemp.Enabled = False
						txtBillToTempContact.Enabled = False
					End If
				End If
				' Group entered in the text box
			Else
				' Without auto-fill, the browse dialog opens on every call, whatever
				' blnGroupBrowse is.
				If Not frmGroupBrowse.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
					' Set the group fields
					intBillToGroupID = frmGroupBrowse.GroupID
					intBillToContactID = frmGroupBrowse.ContactID
					blnBillToContactRequired = frmGroupBrowse.ContactRequired
					txtBillToGroup.Text = frmGroupBrowse.GroupName

					'Reset the data source for the base lists
					cboBillToContact.DataSource = List.Contacts(intBillToGroupID, Not blnBillToContactRequired, True)
					cboBillToContact.DisplayMember = "Description"
					cboBillToContact.ValueMember = "ID"
					cboBillToContact.SelectedValue = intBillToContactID

					' Visibility
					cboBillToContact.Enabled = True
					lblBillToContact.Enabled = True

					' Allow new bill to contact creation
					btnNewBillToContact.Enabled = True

					' Is this a temp contact?
					If intBillToContactID = 0 Then
						lblBillToContactTemp.Enabled = True
						txtBillToTempContact.Enabled = True
					Else
						lblBillToContactTemp.Enabled = False
						txtBillToTempContact.Enabled = False
					End If

				End If
			End If

			' Alerts are shown only when blnGroupBrowse is False. A group picked through the
			' search button skips them.
			If Not blnGroupBrowse AndAlso Functions.AlertsExist(intBillToGroupID) Then
				Functions.DisplayAlerts(0, intBillToGroupID)
			End If
		Catch PopException As Exception
			' Handle the exception
			Functions.ErrorHandler(PopException)
		Finally
			Cursor.Current = Cursors.Default
			If frmGroupBrowse IsNot Nothing Then frmGroupBrowse.Dispose()
		End Try
	End Sub

	''' <summary>
	''' This overload always passes True as the second argument.
	''' </summary>
	Private Sub GetGroup(ByVal blnGroupBrowse As Boolean)

		' Call the main group version
		GetGroup(blnGroupBrowse, True)

	End Sub
#End Region

End Class
