' Collects a group, a first and second contact with phone, fax and email, and an optional web
' user, then hands them to the caller through read-only properties once the dialog closes with OK.
' On load, FillForm sets captions and binds the group combo when AutoFillGroupFields is on.
' Picking a group through the browse button or the combo runs GetGroup, which stores the group's
' phone, fax, email and default contact. GetGroup then rebinds both contact combos through
' GetContactData, fills the first contact and clears the second. SetFirstContact and
' SetSecondContact fall back to the stored group values, and btnOK_Click validates every field
' before returning OK.
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class frmGroupReassign
	Inherits Common.BaseObjects.GenericForm

	' -----------------------------------------------------------------------------
	' Members
	' -----------------------------------------------------------------------------
	Private intGroupID As Integer
	''' <summary>
	''' Zero after ResetWebUser, shown as "(no change)"; it changes only when the web user picker
	''' returns OK.
	''' </summary>
	Private intWebUserID As Integer
	''' <summary>
	''' The selected group's phone, fax and email, kept so SetFirstContact and SetSecondContact can
	''' use them when a contact row has an empty value.
	''' </summary>
	Private strGroupPhone As String
	Private strGroupFax As String
	Private strGroupEmailAddress As String
	''' <summary>
	''' Taken from the selected group; it shapes the first contact list in GetContactData and makes
	''' btnOK_Click reject a first contact value of -1.
	''' </summary>
	Private blnContactRequired As Boolean
	''' <summary>
	''' Set by typing in the group combo and cleared around each GetGroup call, so leaving the combo
	''' re-runs the lookup only after its text was edited.
	''' </summary>
	Private blnCheckGroupStatusOnLeave As Boolean

	' -----------------------------------------------------------------------------
	' Properties
	' -----------------------------------------------------------------------------
	Public ReadOnly Property GroupID() As Integer
		Get
			' Zero means no group has been chosen, and btnOK_Click refuses to close in that state.
			Return intGroupID
		End Get
	End Property

	Public ReadOnly Property GroupName() As String
		Get
			' Reads the combo or the text box, matching whichever control FillForm made the group
			' entry point.
			If TELLERASettings.AutoFillGroupFields Then
				Return cboGroup.Text
			Else
				Return txtGroup.Text
			End If
		End Get
	End Property

	Public ReadOnly Property ContactID() As Integer
		Get
			Return cboFirstContact.SelectedValue
		End Get
	End Property

	''' <summary>
	''' Meaningful only when the first contact's value is 0, because SetFirstContact enables the
	''' temp box only in that case.
	''' </summary>
	Public ReadOnly Property TempContact() As String
		Get
			Return txtFirstContactTemp.Text
		End Get
	End Property

	Public ReadOnly Property Phone() As String
		Get
			Return txtFirstContactPhone.Text
		End Get
	End Property

	Public ReadOnly Property Fax() As String
		Get
			Return txtFirstContactFax.Text
		End Get
	End Property

	Public ReadOnly Property EmailAddress() As String
		Get
			Return txtFirstContactEmail.Text
		End Get
	End Property

	''' <summary>
	''' Is -1 right after a group change, since GetGroup resets the second contact to -1.
	''' </summary>
	Public ReadOnly Property AltContactID() As Integer
		Get
			Return cboSecondContact.SelectedValue
		End Get
	End Property

	Public ReadOnly Property AltTempContact() As String
		Get
			Return txtSecondContactTemp.Text
		End Get
	End Property

	Public ReadOnly Property AltPhone() As String
		Get
			Return txtSecondContactPhone.Text
		End Get
	End Property

	Public ReadOnly Property AltFax() As String
		Get
			Return txtSecondContactFax.Text
		End Get
	End Property

	Public ReadOnly Property AltEmailAddress() As String
		Get
			Return txtSecondContactEmail.Text
		End Get
	End Property

	''' <summary>
	''' Zero unless a web user was picked in this dialog.
	''' </summary>
	Public ReadOnly Property WebUserID() As Integer
		Get
			Return intWebUserID
		End Get
	End Property

	' -----------------------------------------------------------------------------
	' Form Events
	' -----------------------------------------------------------------------------
	Private Sub frmGroupReassign_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Runs once when the form loads, before the user can pick a group.
		FillForm()
	End Sub

	' -----------------------------------------------------------------------------
	' First Contact
	' -----------------------------------------------------------------------------
	Private Sub cboFirstContact_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboFirstContact.SelectionChangeCommitted, cboFirstContact.SelectedValueValidated
		' Runs both when the user commits a pick and when the combo validates a typed value, so
		' the fields refresh either way.
		SetFirstContact()
	End Sub

	' -----------------------------------------------------------------------------
	' Second Contact
	' -----------------------------------------------------------------------------
	Private Sub cboSecondContact_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboSecondContact.SelectionChangeCommitted, cboSecondContact.SelectedValueValidated
		' Same refresh as the first contact, but driven by the second contact combo.
		SetSecondContact()
	End Sub

	' -----------------------------------------------------------------------------
	' Group
	' -----------------------------------------------------------------------------
	Private Sub GetGroup(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGroupSearch.Click, cboGroup.SelectionChangeCommitted
		' The flag is cleared before and after because rebinding or selecting the group combo
		' inside GetGroup can raise TextChanged, which would otherwise leave it set and repeat the
		' lookup on Leave.
		blnCheckGroupStatusOnLeave = False
		' The search button asks for the browse dialog without the final alert check; a combo
		' selection skips the browse and checks alerts.
		GetGroup(CBool(sender Is btnGroupSearch), CBool(sender Is cboGroup))
		blnCheckGroupStatusOnLeave = False
	End Sub

	Private Sub cboGroup_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cboGroup.Leave
		' Passes its own sender, the group combo, so a typed-then-left group goes through the
		' combo path with alert checks.
		If blnCheckGroupStatusOnLeave Then GetGroup(sender, e)
	End Sub

	Private Sub cboGroup_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboGroup.TextChanged
		' Any text change, typed or set in code, arms the Leave lookup.
		blnCheckGroupStatusOnLeave = True
	End Sub

	' -----------------------------------------------------------------------------
	' OK
	' -----------------------------------------------------------------------------
	Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
		' The checks run in screen order, and the first failure focuses its control and throws;
		' ErrorHandler reports it and the dialog stays open.
		Try
			' Make sure that reservation information is complete
			If intGroupID = 0 Then
				If TELLERASettings.AutoFillGroupFields Then
					cboGroup.Focus()
				Else
					btnGroupSearch.Focus()
				End If
				Throw New Exception(TELLERASettings.GroupTitleSingular & " is required.", TELLERAException)
			End If
			' The first contact fails when no value is selected, or when the group requires a
			' contact and -1 is selected; the second contact below is not checked against -1.
			If cboFirstContact.CheckValueSelected = Constants.EMSIDNothing OrElse (blnContactRequired AndAlso cboFirstContact.SelectedValue = -1) Then
				cboFirstContact.Focus()
				Throw New Exception(TELLERASettings.FirstContactTitle & " is required.", TELLERAException)
			End If
			' The temp name is checked only while its box is enabled, which SetFirstContact allows
			' only for contact value 0.
			If txtFirstContactTemp.Enabled Then
				If txtFirstContactTemp.Text = String.Empty Then
					txtFirstContactTemp.Focus()
					Throw New Exception(TELLERASettings.FirstContactTitle & " Temp Contact is required.", TELLERAException)
				End If
				If txtFirstContactTemp.Text.Length > 50 Then
					txtFirstContactTemp.Focus()
					Throw New Exception(TELLERASettings.FirstContactTitle & " Temp Contact must be 50 characters or less.", TELLERAException)
				End If
			End If
			' Length limits are 50 for temp names, 30 for phone and fax, and 75 for email.
			If txtFirstContactPhone.Text.Length > 30 Then
				txtFirstContactPhone.Focus()
				Throw New Exception(TELLERASettings.FirstContactTitle & " Phone must be 30 characters or less.", TELLERAException)
			End If
			If txtFirstContactFax.Text.Length > 30 Then
				txtFirstContactFax.Focus()
				Throw New Exception(TELLERASettings.FirstContactTitle & " Fax must be 30 characters or less.", TELLERAException)
			End If
			If txtFirstContactEmail.Text.Length > 75 Then
				txtFirstContactEmail.Focus()
				Throw New Exception(TELLERASettings.FirstContactTitle & " Email Address must be 30 characters or less.", TELLERAException)
			End If

			' Unlike the first contact, a second contact of -1 passes, so it can be left empty.
			If cboSecondContact.CheckValueSelected = Constants.EMSIDNothing Then
				cboSecondContact.Focus()
				Throw New Exception(TELLERASettings.SecondContactTitle & " is required.", TELLERAException)
			End If
			If txtSecondContactTemp.Enabled Then
				If txtSecondContactTemp.Text = String.Empty Then
					txtSecondContactTemp.Focus()
					Throw New Exception(TELLERASettings.SecondContactTitle & " Temp Contact is required.", TELLERAException)
				End If
				If txtSecondContactTemp.Text.Length > 50 Then
					txtSecondContactTemp.Focus()
					Throw New Exception(TELLERASettings.SecondContactTitle & " Temp Contact must be 50 characters or less.", TELLERAException)
				End If
			End If
			If txtSecondContactPhone.Text.Length > 30 Then
				txtSecondContactPhone.Focus()
				Throw New Exception(TELLERASettings.SecondContactTitle & " Phone must be 30 characters or less.", TELLERAException)
			End If
			If txtSecondContactFax.Text.Length > 30 Then
				txtSecondContactFax.Focus()
				Throw New Exception(TELLERASettings.SecondContactTitle & " Fax must be 30 characters or less.", TELLERAException)
			End If
			If txtSecondContactEmail.Text.Length > 75 Then
				txtSecondContactEmail.Focus()
				Throw New Exception(TELLERASettings.SecondContactTitle & " Email Address must be 30 characters or less.", TELLERAException)
			End If

			' Reached only after every check above has passed, so callers can read the properties
			' once OK is returned.
			Me.DialogResult = Windows.Forms.DialogResult.OK
			Me.Close()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		' Closes without setting DialogResult; a modal form closed this way reports Cancel to its
		' caller.
		Me.Close()
	End Sub

	Private Sub btnSearchWebUser_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchWebUser.Click
		GetWebUser()
	End Sub

	Private Sub btnResetWebUser_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnResetWebUser.Click
		ResetWebUser()
	End Sub

	' -----------------------------------------------------------------------------
	' FillForm()
	' -----------------------------------------------------------------------------
	Private Sub FillForm()
		Try
			' Captions come from configurable titles, so the validation messages and labels use
			' the same wording.
			lblGroupContact.Text = TELLERASettings.GroupTitleSingular & "/Contacts"
			lblGroup.Text = TELLERASettings.GroupTitleSingular & ":"
			lblFirstContact.Text = TELLERASettings.FirstContactTitle & ":"
			lblSecondContact.Text = TELLERASettings.SecondContactTitle & ":"

			' Without AutoFillGroupFields the combo is left unbound, and the group can be chosen
			' only through the browse dialog into txtGroup.
			If TELLERASettings.AutoFillGroupFields Then
				cboGroup.DataSource = Common.List.Groups(False, False)
				cboGroup.Visible = True
				txtGroup.Visible = False
			End If

			' Starts the web user in its "(no change)" state with ID 0.
			ResetWebUser()

			' A WebUserLimit of 0 or less hides the web user panel entirely.
			pnlWebUser.Visible = (TELLERASettings.WebUserLimit > 0)
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	' -----------------------------------------------------------------------------
	' GetGroup()
	' -----------------------------------------------------------------------------
	Private Sub GetGroup(ByVal blnGroupBrowse As Boolean)
		' Convenience overload that always requests the alert check.
		GetGroup(blnGroupBrowse, True)
	End Sub

	''' <summary>
	''' Resolves the chosen group into intGroupID, the stored group phone, fax and email, a default
	''' contact and blnContactRequired. It then reloads the contact combos and resets both contacts.
	''' A cancelled browse returns early and leaves everything as it was.
	''' </summary>
	Private Sub GetGroup(ByVal blnGroupBrowse As Boolean, ByVal blnCheckGroupAlerts As Boolean)
		Dim intContactID As Integer
		Dim frmGroup As frmGroupBrowse = Nothing
		Try
			' Finally restores the cursor on every exit path, including the early returns.
			Cursor.Current = Cursors.WaitCursor

			' Display the groups (if no predefined group specified)
			frmGroup = New frmGroupBrowse
			If TELLERASettings.AutoFillGroupFields Then
				If blnGroupBrowse Then
					If frmGroup.ShowDialog(Me) <> DialogResult.Cancel Then
						' Get the pertinent information about this group
						intGroupID = frmGroup.GroupID
						strGroupPhone = frmGroup.Phone
						strGroupFax = frmGroup.Fax
						strGroupEmailAddress = frmGroup.EmailAddress
						intContactID = frmGroup.ContactID
						blnContactRequired = frmGroup.ContactRequired
						' The combo is rebound before SelectedValue is set, so the chosen ID can
						' be matched against the list.
						cboGroup.DataSource = Common.List.Groups(False, False)
						cboGroup.DisplayMember = "Description"
						cboGroup.ValueMember = "ID"
						cboGroup.SelectedValue = frmGroup.GroupID
					Else
						' User chose not to enter a group
						' Cancelling the browse returns before any contact fields are touched, so
						' the previous group and contacts stay in place.
						Return
					End If
					frmGroup.Dispose()
					frmGroup = Nothing
				Else
					' Combo path: no selection clears the group to 0 and the contact to -1, so the
					' contact lists are reloaded for no group.
					If cboGroup.CheckValueSelected = Constants.EMSIDNothing Then
						intGroupID = 0
						intContactID = -1
					Else
						Dim drvItems As DataRowView = CType(cboGroup.SelectedItem, DataRowView)
						Dim blnRefreshGroups As Boolean = True
						' Reselecting the group already loaded exits at once, for example picking
						' ID 12 again while intGroupID is 12, so contacts the user already entered
						' are kept.
						If intGroupID = drvItems("ID") Then Exit Sub
						' Only a group whose GroupStatusID is -22 prompts for alerts here;
						' clearing blnCheckGroupAlerts stops the same alerts from showing again at
						' the end.
						If CInt(drvItems("GroupStatusID")) = -22 Then
							If blnCheckGroupAlerts Then
								blnCheckGroupAlerts = False
								' Prompt for Alert Dialogs View
								If AlertsExist(CInt(drvItems.Item("ID"))) Then
									' Cancelling the alerts dialog clears the combo and the group,
									' and leaves the stored group phone, fax and email unchanged.
									If DisplayAlerts(CInt(drvItems.Item("ID")), 0, 0, 0, 0, True) = DialogResult.Cancel Then
										cboGroup.SelectNothing()
										intGroupID = 0
										intContactID = -1
										blnRefreshGroups = False
									End If
								End If
							End If
						End If
						' Nz turns null text columns into empty strings, while DefaultContactID
						' and ContactRequired are read as they are.
						If blnRefreshGroups Then
							intGroupID = drvItems("ID")
							strGroupPhone = Common.Globals.Functions.Nz(drvItems("Phone"), "")
							strGroupFax = Common.Globals.Functions.Nz(drvItems("Fax"), "")
							strGroupEmailAddress = Common.Globals.Functions.Nz(drvItems("EmailAddress"), "")
							intContactID = drvItems("DefaultContactID")
							blnContactRequired = drvItems("ContactRequired")
						End If
					End If
				End If
			Else
				' Display the groups
				If frmGroup.ShowDialog(Me) <> DialogResult.Cancel Then
					' Get the pertinent information about this group
					intGroupID = frmGroup.GroupID
					' Without AutoFillGroupFields, the browse dialog is shown whatever
					' blnGroupBrowse says.
					strGroupPhone = frmGroup.Phone
					strGroupFax = frmGroup.Fax
					strGroupEmailAddress = frmGroup.EmailAddress
					intContactID = frmGroup.ContactID
					blnContactRequired = frmGroup.ContactRequired
					txtGroup.Text = frmGroup.GroupName
				Else
					' User chose not to enter a group
					Return
				End If
				frmGroup.Dispose()
				frmGroup = Nothing
			End If

			' Now enter the contact information into the contact fields.
			GetContactData(intContactID, blnContactRequired)

			' First contact
			cboFirstContact.SelectedValue = intContactID
			' The contact combos are enabled here, once a group has been processed; a cancelled
			' browse never reaches this point.
			cboFirstContact.Enabled = True
			lblFirstContact.Enabled = True
			' Fills the first contact's phone, fax and email from the selected row, falling back
			' to the group values just stored.
			SetFirstContact()

			' Second contact
			cboSecondContact.SelectedValue = -1
			' The second contact is forced back to -1 with empty fields and a disabled panel, so a
			' group change never keeps the previous group's second contact.
			cboSecondContact.Enabled = True
			lblSecondContact.Enabled = True

			txtSecondContactTemp.Text = String.Empty
			txtSecondContactPhone.Text = String.Empty
			txtSecondContactFax.Text = String.Empty
			txtSecondContactEmail.Text = String.Empty

			lblSecondContactTemp.Enabled = False
			txtSecondContactTemp.Enabled = False
			pnlSecondContactInfo.Enabled = False

			' Still true only on the combo path when no alert prompt was shown above, which avoids
			' showing the same alerts twice.
			If blnCheckGroupAlerts Then
				If AlertsExist(intGroupID) Then DisplayAlerts(intGroupID)
			End If

		Catch ex As Exception
			ErrorHandler(ex)
		Finally
			' Disposes the browse form when an early return or an exception skipped the explicit
			' Dispose.
			If frmGroup IsNot Nothing Then frmGroup.Dispose()
			Cursor.Current = Cursors.Default
		End Try
	End Sub

	' -----------------------------------------------------------------------------
	' GetContactData()
	' -----------------------------------------------------------------------------
	Private Sub GetContactData(ByVal blnContactRequired As Boolean)
		' The overloads pass False for blnBillToContact and forward the rest.
		GetContactData(cboFirstContact.SelectedValue, False, blnContactRequired)
	End Sub
	Private Sub GetContactData(ByVal intContactID As Integer, ByVal blnContactRequired As Boolean)
		GetContactData(intContactID, False, blnContactRequired)
	End Sub
	''' <summary>
	''' Rebinds both contact combos for the current intGroupID and reselects their values, with
	''' PersistConnection switched on for the two list loads and off afterwards.
	''' </summary>
	Private Sub GetContactData(ByVal intContactID As Integer, ByVal blnBillToContact As Boolean, ByVal blnContactRequired As Boolean)
		Common.DataAccessComponent.PersistConnection = True
		' First contacts
		cboFirstContact.DataSource = Common.List.Contacts(intGroupID, Not blnContactRequired, True, intContactID)
		cboFirstContact.DisplayMember = "Description"
		cboFirstContact.ValueMember = "ID"
		cboFirstContact.SelectedValue = intContactID

		' Second contacts
		Dim intAltContactID As Integer = cboSecondContact.SelectedValue
		' Reads the second contact's value before rebinding so it can be passed to the list and
		' reselected; GetGroup then overwrites it with -1.
		cboSecondContact.DataSource = Common.List.Contacts(intGroupID, True, True, intAltContactID)
		cboSecondContact.DisplayMember = "Description"
		cboSecondContact.ValueMember = "ID"
		cboSecondContact.SelectedValue = intAltContactID

		Common.DataAccessComponent.PersistConnection = False
	End Sub

	' -----------------------------------------------------------------------------
	' SetFirstContact()
	' -----------------------------------------------------------------------------
	Private Sub SetFirstContact()
		' Clears phone, fax and email, then fills each one from the contact row when its Nz value
		' is non-empty, or else from the group. For example, a null Phone column shows the stored
		' group phone.
		Try
			txtFirstContactPhone.Text = String.Empty
			txtFirstContactFax.Text = String.Empty
			txtFirstContactEmail.Text = String.Empty
			If Not cboFirstContact.CheckValueSelected = Constants.EMSIDNothing Then
				Dim drvItems As DataRowView = CType(cboFirstContact.SelectedItem, DataRowView)
				If Not (Common.Globals.Functions.Nz(drvItems("Phone"), String.Empty).Length = 0) Then
					txtFirstContactPhone.Text = drvItems("Phone")
				Else
					txtFirstContactPhone.Text = strGroupPhone    ' Set the Contact Phone to the Group Phone
				End If
				If Not (Common.Globals.Functions.Nz(drvItems("Fax"), String.Empty).Length = 0) Then
					txtFirstContactFax.Text = drvItems("Fax")
				Else
					txtFirstContactFax.Text = strGroupFax        ' Set the Contact Fax to the Group Fax
				End If
				If Not (Common.Globals.Functions.Nz(drvItems("EmailAddress"), String.Empty).Length = 0) Then
					txtFirstContactEmail.Text = drvItems("EmailAddress")
				Else
					txtFirstContactEmail.Text = strGroupEmailAddress        ' Set the Contact EmailAddress to the Group EmailAddress
				End If

				' Enable the temp contact information if applicable
				txtFirstContactTemp.Text = String.Empty
				' Contact value 0 opens the temp name box and focuses it; any other value locks
				' it. The temp text is cleared on every selection.
				If cboFirstContact.SelectedValue = 0 Then
					txtFirstContactTemp.Enabled = True
					lblFirstContactTemp.Enabled = True
					txtFirstContactTemp.Focus()
				Else
					txtFirstContactTemp.Enabled = False
					lblFirstContactTemp.Enabled = False
				End If
			Else
				txtFirstContactTemp.Text = String.Empty
				txtFirstContactPhone.Text = String.Empty
				txtFirstContactFax.Text = String.Empty
				txtFirstContactEmail.Text = String.Empty
				lblFirstContactTemp.Enabled = False
				txtFirstContactTemp.Enabled = False
			End If
			' The first contact panel stays enabled even when nothing is selected, unlike the
			' second contact panel.
			pnlFirstContactInfo.Enabled = True
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	' -----------------------------------------------------------------------------
	' SetSecondContact()
	' -----------------------------------------------------------------------------
	Private Sub SetSecondContact()
		Try
			txtSecondContactPhone.Text = String.Empty
			txtSecondContactFax.Text = String.Empty
			txtSecondContactEmail.Text = String.Empty
			' Both no selection and -1 count as no second contact, which empties and disables its
			' panel.
			If (Not cboSecondContact.CheckValueSelected = Constants.EMSIDNothing) AndAlso (Not cboSecondContact.CheckValueSelected = -1) Then
				Dim drvItems As DataRowView = CType(cboSecondContact.SelectedItem, DataRowView)

				If Not (Common.Globals.Functions.Nz(drvItems("Phone"), "").Length = 0) Then
					txtSecondContactPhone.Text = drvItems("Phone")
				Else
					txtSecondContactPhone.Text = strGroupPhone    ' Set the Contact Phone to the Group Phone
				End If
				If Not (Common.Globals.Functions.Nz(drvItems("Fax"), "").Length = 0) Then
					txtSecondContactFax.Text = drvItems("Fax")
				Else
					txtSecondContactFax.Text = strGroupFax        ' Set the Contact Fax to the Group Fax
				End If
				If Not (Common.Globals.Functions.Nz(drvItems("EmailAddress"), "").Length = 0) Then
					txtSecondContactEmail.Text = drvItems("EmailAddress")
				Else
					txtSecondContactEmail.Text = strGroupEmailAddress        ' Set the Contact EmailAddress to the Group EmailAddress
				End If

				' Enable the temp contact information if applicable
				txtSecondContactTemp.Text = String.Empty
				' Same temp-contact rule as the first contact: only value 0 enables the temp name.
				If cboSecondContact.SelectedValue = 0 Then
					txtSecondContactTemp.Enabled = True
					lblSecondContactTemp.Enabled = True
					txtSecondContactTemp.Focus()
				Else
					txtSecondContactTemp.Enabled = False
					lblSecondContactTemp.Enabled = False
				End If
				pnlSecondContactInfo.Enabled = True
			Else
				txtSecondContactTemp.Text = String.Empty
				txtSecondContactPhone.Text = String.Empty
				txtSecondContactFax.Text = String.Empty
				txtSecondContactEmail.Text = String.Empty
				lblSecondContactTemp.Enabled = False
				txtSecondContactTemp.Enabled = False
				pnlSecondContactInfo.Enabled = False
			End If
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	' -----------------------------------------------------------------------------
	' WebUser Methods:
	' -----------------------------------------------------------------------------
	Private Sub GetWebUser()
		Try
			Dim frmWebUserObject As New frmWebUserPicker
			' The picker is asked for active web users only.
			frmWebUserObject.ActiveOnly = True     ' only load active WebUsers into form
			' Only OK updates the name and ID; a cancelled pick keeps the earlier choice.
			If frmWebUserObject.ShowDialog = DialogResult.OK Then
				txtWebUser.Text = frmWebUserObject.WebUser
				intWebUserID = frmWebUserObject.WebUserID
			End If
			frmWebUserObject.Dispose()
			frmWebUserObject = Nothing
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub ResetWebUser()
		Try
			' Resetting returns to ID 0 and shows "(no change)", which is the state WebUserID
			' reports to the caller.
			intWebUserID = 0
			txtWebUser.Text = "(no change)"
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

End Class
