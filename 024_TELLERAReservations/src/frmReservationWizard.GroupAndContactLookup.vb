' Partial class of the reservation wizard that handles choosing a group and filling in the group's
' defaults and contacts. GetGroup is the central routine. It takes a group either from the
' frmGroupBrowse dialog or from cboGroup, depending on TELLERASettings.AutoFillGroupFields. It
' then copies the group's values into the form, reloads both contact combos through
' GetContactData, shows alerts, links a web user and copies the group's user-defined field values.
' The fields intGroupID, intContactID, blnContactRequired and intWebUserID are shared with the
' rest of the form. intGroupID must be set before GetContactData, GetGroupWebUser,
' GetGroupHotelingValues or the billing and PO browse dialogs run, because each of them reads it.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration
Imports TELLERA.DC.Core.DTO

Partial Public Class frmReservationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Global Declarations  "

    'DataHolders

#End Region


#Region " Helper Functions "

    ''' <summary>
    ''' Returns the timezone offset in minutes with its sign flipped. With DaylightSavings = 0 and
    ''' TimezoneMinutes = 300 the result is -300, and with no TimezoneMinutes value it is 0. When
    ''' daylight savings applies, checkdate is compared only with DaylightStart, so any date on or
    ''' after that start gets -DaylightMinutes.
    ''' </summary>
    Private Shared Function GetGMTDelta(tzInfo As PAMTimezoneInfoDTO, checkdate As Date) As Integer
        Dim intDelta As Integer = 0
        If tzInfo.DaylightSavings = 0 Then ' No daylight savings
            If tzInfo.TimezoneMinutes.HasValue Then
                intDelta = -1 * tzInfo.TimezoneMinutes.Value
            End If
        Else
            If checkdate >= tzInfo.DaylightStart Then 
                intDelta = -1 * tzInfo.DaylightMinutes
            Else
                intDelta = -1 * tzInfo.TimezoneMinutes.Value
            End If
        End If
        Return intDelta
    End Function


    ''' <summary>
    ''' Opens the billing reference browser for the current intGroupID. The textbox changes only
    ''' when the user clicks OK, so a cancel keeps the existing value. The dialog is disposed on
    ''' both outcomes.
    ''' </summary>
    Private Sub GetBillingReference()
        Try
            Dim frmTemp As New frmBillingReferenceBrowse(intGroupID)
            If frmTemp.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
                txtBillingReference.Text = frmTemp.BillingReference
            End If
            frmTemp.Dispose() : frmTemp = Nothing
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as GetBillingReference, applied to the PO number.
    ''' </summary>
    Private Sub GetPONumber()
        Try
            Dim frmTemp As New frmPONumberBrowse(intGroupID)
            If frmTemp.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then

                txtPONumber.Text = frmTemp.PONumber

            End If
            frmTemp.Dispose() : frmTemp = Nothing
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

	''' <summary>
	''' Reloads the contact lists, keeping the first contact that is currently selected.
	''' </summary>
	Private Sub GetContactData()
		GetContactData(CInt(cboFirstContact.SelectedValue))
	End Sub

    ''' <summary>
    ''' Rebinds both contact combos to the current intGroupID. There is no Catch, so a failure goes
    ''' to the caller's handler. PersistConnection is held True across both list queries, and
    ''' Finally clears it even when a query throws.
    ''' </summary>
    Private Sub GetContactData(intContactID As Integer)

        PersistConnection = True
        Try

            ' The second argument is the inverse of blnContactRequired, so the first contact list
            ' depends on whether the group defines contacts. The second combo always passes True.
            cboFirstContact.DataSource = List.Contacts(intGroupID, Not blnContactRequired, True, intContactID, True)
            cboFirstContact.DisplayMember = "Description"
            cboFirstContact.ValueMember = "ID"

            ' Saved before rebinding, because assigning a new DataSource changes the selection.
            Dim intSecondContactID As Integer = cboSecondContact.SelectedValue

            cboSecondContact.DataSource = List.Contacts(intGroupID, True, True)
            cboSecondContact.DisplayMember = "Description"
            cboSecondContact.ValueMember = "ID"
            cboSecondContact.SelectedValue = intSecondContactID
            ' -1 means the saved contact is not in the new group's list, so the first entry is
            ' chosen instead.
            If cboSecondContact.SelectedIndex = -1 Then
                cboSecondContact.SelectedIndex = 0
            End If

        Finally
            PersistConnection = False
        End Try
    End Sub

    ''' <summary>
    ''' Default entry point: uses the browse dialog rather than the dropdown, and checks the group
    ''' status.
    ''' </summary>
    Private Sub GetGroup()

        GetGroup(False)

    End Sub

    Private Sub GetGroup(blnSelectFromDropDown As Boolean)

        GetGroup(blnSelectFromDropDown, True)

    End Sub

    ''' <summary>
    ''' Loads a group into the wizard. btnNext stays disabled until Finally. Both Exit Sub paths
    ''' still run Finally, which restores btnNext and the cursor.
    ''' </summary>
    Private Sub GetGroup(blnSelectFromDropDown As Boolean, blnVerifyGroupStatus As Boolean)
		Dim intContactID As Integer
		Try
			Cursor.Current = Cursors.WaitCursor
			btnNext.Enabled = False

			Dim frmTemp As New frmGroupBrowse
			Dim blnCheckAlerts = True
			Dim blnContinue = True

			' Captured before any branch changes intGroupID, and used later to decide whether
			' SetUDFs(True) runs.
			Dim blnFormLoad = (intGroupID <> 0) ' Form is STILL loading

			If TELLERASettings.AutoFillGroupFields Then ' Special Logic to Avoid Alerts
				If Not blnSelectFromDropDown Then
					cboGroup.Focus()

					If frmTemp.ShowDialog(MdiParent) = DialogResult.Cancel Then

						' On cancel, the combo is rebuilt only if the dialog reports that groups
						' changed. The current selection is kept unless CheckValueSelected reports
						' EMSIDNothing.
						If frmTemp.GroupsChanged Then ' Refresh Group Combo If Groups Have Changes
							If Not cboGroup.CheckValueSelected = Constants.EMSIDNothing Then
								intGroupID = cboGroup.SelectedValue
							End If
							cboGroup.DataSource = CreateDataView(intGroupID, strGroupName)
							cboGroup.DisplayMember = "Description"
							cboGroup.ValueMember = "ID"
							cboGroup.SelectedValue = intGroupID
                                ' Replaces every "%1%" in the template event name with the group
                                ' text. For example, "%1% Annual Meeting" with group "Finance"
                                ' becomes "Finance Annual Meeting".
                                If intWizardTemplateID <> 0 AndAlso strWizardTemplateEventName <> String.Empty AndAlso strWizardTemplateEventName.Contains("%1%")
                                    txtEventName.Text = strWizardTemplateEventName.Replace("%1%", cboGroup.Text)
                                End If
						End If

						frmTemp.Dispose() : frmTemp = Nothing
						SetRequiredField(ReservationRequiredFields.Group)
						' Leaves the contact combos untouched on a cancel.
						Exit Sub

					Else

						' The contact picked in the dialog takes precedence, because the group
						' default is used only while intContactID is still 0.
						intGroupID = frmTemp.GroupID
						intContactID = frmTemp.ContactID
						cboGroup.DataSource = CreateDataView(intGroupID, frmTemp.GroupName)
						cboGroup.DisplayMember = "Description"
						cboGroup.ValueMember = "ID"
						cboGroup.SelectedValue = intGroupID
                            If intWizardTemplateID <> 0 AndAlso strWizardTemplateEventName <> String.Empty AndAlso strWizardTemplateEventName.Contains("%1%")
                                txtEventName.Text = strWizardTemplateEventName.Replace("%1%", cboGroup.Text)
                            End If

					End If

					frmTemp.Dispose() : frmTemp = Nothing

				End If

				' Evaluated for both dialog and dropdown selections, based on whatever cboGroup
				' now holds.
				If cboGroup.CheckValueSelected = Constants.EMSIDNothing Then ' New Group
					intGroupID = 0
					strGroupPhone = String.Empty
					strGroupFax = String.Empty
					strGroupEmailAddress = String.Empty
					strGroupPhoneLabel = TELLERASettings.DefaultPhone1Label
					strGroupFaxLabel = TELLERASettings.DefaultPhone2Label
				Else ' Default Reservation Information for Selected Group
					blnContinue = True
					Dim objGroups As New Group
					' Loads the full group record using the ID column of the selected combo row.
					objGroups.Load(CInt(CType(cboGroup.SelectedItem, DataRowView)("ID")))

					' For a warm lead with status verification, blnCheckAlerts is cleared so the
					' generic alert check further down does not run. The alert with a cancel
					' option appears only for dropdown selections. Cancelling there clears the
					' group and skips all defaults.
					If objGroups.GroupStatusID = GroupStatuses.WarmLead Then
						If blnVerifyGroupStatus Then
							blnCheckAlerts = False
							If blnSelectFromDropDown Then
								If AlertsExist(objGroups.ID) Then
									If DisplayAlerts(objGroups.ID, 0, 0, 0, 0, True) = DialogResult.Cancel Then
										cboGroup.SelectedItem = Nothing ' clear selected group
										intGroupID = 0
										blnContinue = False
									End If
								End If
							End If
						End If
					End If

					If blnContinue Then
						intGroupID = objGroups.ID
						strGroupPhone = Nz(objGroups.Phone, String.Empty)
						strGroupFax = Nz(objGroups.Fax, String.Empty)
						strGroupEmailAddress = Nz(objGroups.EmailAddress, String.Empty)
						strGroupPhoneLabel = objGroups.PhoneLabel
						strGroupFaxLabel = objGroups.FaxLabel
						If intContactID = 0 Then
							intContactID = objGroups.ContactID
						End If
						blnContactRequired = objGroups.DefineContacts

						cboRatePlan.SelectNothingFlag = False
						cboRatePlan.SelectedValue = objGroups.RatePlanID
						txtBillingReference.Text = Nz(objGroups.BillingReference, String.Empty)
						txtPONumber.Text = Nz(objGroups.PONumber, String.Empty)
						' When the group has no coordinator, the current user is chosen if the
						' DefaultEventCoordinator setting is on and the user is a coordinator.
						' Otherwise 0 is assigned and the fallback below picks index 0.
						If objGroups.EventCoordID = 0 Then
							If TELLERASettings.DefaultEventCoordinator AndAlso TELLERAUser.EventCoordinator Then
								cboEventCoordinator.SelectedValue = TELLERAUser.ID
							Else
								cboEventCoordinator.SelectedValue = objGroups.EventCoordID
							End If
						Else
							cboEventCoordinator.SelectedValue = objGroups.EventCoordID
						End If
						cboSalesCategory.SelectedValue = objGroups.SalesCategoryID
						cboSalesPerson.SelectedValue = objGroups.SalesRepID
						cboPaymentType.SelectedValue = objGroups.PayTypeID
						' The group can only turn VIP on. A box that is already checked stays
						' checked.
						If Not chkVIPEvent.Checked Then
							chkVIPEvent.Checked = objGroups.VIP

						End If

						'If rate plan is non active, exclude from combos, no longer allow rate plan reselection
						If cboRatePlan.CheckValueSelected = Constants.EMSIDNothing Then
							cboRatePlan.SelectedIndex = 0
						End If
						' The same first-item fallback applies to the coordinator, category and
						' payment combos. cboSalesPerson has no such fallback.
						If cboEventCoordinator.CheckValueSelected = Constants.EMSIDNothing Then
							cboEventCoordinator.SelectedIndex = 0
						End If
						If cboSalesCategory.CheckValueSelected = Constants.EMSIDNothing Then
							cboSalesCategory.SelectedIndex = 0
						End If
						If cboPaymentType.CheckValueSelected = Constants.EMSIDNothing Then
							cboPaymentType.SelectedIndex = 0
                            End If

                        If intWizardTemplateID <> 0 AndAlso strWizardTemplateEventName <> String.Empty AndAlso strWizardTemplateEventName.Contains("%1%")
                            txtEventName.Text = strWizardTemplateEventName.Replace("%1%", cboGroup.Text)
                        End If

					End If
				End If
			Else
				' Without AutoFillGroupFields the dialog is always shown, whatever
				' blnSelectFromDropDown is.
				If frmTemp.ShowDialog(MdiParent) = DialogResult.Cancel Then
					' Contacts are reset and disabled only if no group was loaded before the
					' cancel. An existing group keeps its contacts.
					If intGroupID = 0 Then
						cboFirstContact.DataSource = List.Contacts(0, True, True)
						cboFirstContact.DisplayMember = "Description"
						cboFirstContact.ValueMember = "ID"
						cboFirstContact.SelectedValue = -1
						SetFirstContact()
						txtFirstContactTemp.Text = String.Empty
						txtFirstContactPhone.Text = String.Empty
						txtFirstContactFax.Text = String.Empty
						txtFirstContactEmail.Text = String.Empty
						cboFirstContact.Enabled = False
						lblFirstContact.Enabled = False
						btnNewContact.Enabled = False
						pnlFirstContactInfo.Enabled = False

						cboSecondContact.DataSource = List.Contacts(0, True, True)
						cboSecondContact.DisplayMember = "Description"
						cboSecondContact.ValueMember = "ID"
						cboSecondContact.SelectedValue = -1
						SetSecondContact()
						cboSecondContact.Enabled = False
						lblSecondContact.Enabled = False
						pnlSecondContactInfo.Enabled = False
					End If

					frmTemp.Dispose() : frmTemp = Nothing
					SetRequiredField(ReservationRequiredFields.Group)
					Exit Sub

				Else
					' The dialog supplies every value directly, with no Group.Load and no
					' warm-lead alert check.
					intGroupID = frmTemp.GroupID
					strGroupPhone = frmTemp.Phone
					strGroupFax = frmTemp.Fax
					strGroupEmailAddress = frmTemp.EmailAddress
					strGroupPhoneLabel = frmTemp.PhoneLabel
					strGroupFaxLabel = frmTemp.FaxLabel
					intContactID = frmTemp.ContactID
					blnContactRequired = frmTemp.ContactRequired
					txtGroup.Text = frmTemp.GroupName
                        If intWizardTemplateID <> 0 AndAlso strWizardTemplateEventName <> String.Empty AndAlso strWizardTemplateEventName.Contains("%1%")
                            txtEventName.Text = strWizardTemplateEventName.Replace("%1%", txtGroup.Text)
                        End If
					cboRatePlan.SelectNothingFlag = False
					cboRatePlan.SelectedValue = frmTemp.RatePlanID
					txtBillingReference.Text = frmTemp.BillingReference
					txtPONumber.Text = frmTemp.PONumber
					If frmTemp.EventCoordinatorID = 0 Then
						If TELLERASettings.DefaultEventCoordinator AndAlso TELLERAUser.EventCoordinator Then
							cboEventCoordinator.SelectedValue = TELLERAUser.ID
						Else
							cboEventCoordinator.SelectedValue = frmTemp.EventCoordinatorID
						End If
					Else
						cboEventCoordinator.SelectedValue = frmTemp.EventCoordinatorID
					End If
					cboSalesCategory.SelectedValue = frmTemp.SalesCategoryID
					cboSalesPerson.SelectedValue = frmTemp.SalesRepID
					cboPaymentType.SelectedValue = frmTemp.PayTypeID
					If Not chkVIPEvent.Checked Then
						chkVIPEvent.Checked = frmTemp.VIP
					End If

					'If rate plan is non active, exclude from combos, no longer allow rate plan reselection
					If cboRatePlan.CheckValueSelected = Constants.EMSIDNothing Then
						cboRatePlan.SelectedIndex = 0
					End If
					If cboEventCoordinator.CheckValueSelected = Constants.EMSIDNothing Then
						cboEventCoordinator.SelectedIndex = 0
					End If
					If cboSalesCategory.CheckValueSelected = Constants.EMSIDNothing Then
						cboSalesCategory.SelectedIndex = 0
					End If
					If cboPaymentType.CheckValueSelected = Constants.EMSIDNothing Then
						cboPaymentType.SelectedIndex = 0
					End If
				End If

				frmTemp.Dispose() : frmTemp = Nothing
			End If

			' In autofill mode with no valid group, both contact combos are emptied and disabled,
			' as in the cancel branch above. In non-autofill mode the Else branch always runs.
			If TELLERASettings.AutoFillGroupFields AndAlso cboGroup.CheckValueSelected = Constants.EMSIDNothing Then

				cboFirstContact.DataSource = List.Contacts(0, True, True)
				cboFirstContact.DisplayMember = "Description"
				cboFirstContact.ValueMember = "ID"
				cboFirstContact.SelectedValue = -1
				SetFirstContact()
				txtFirstContactTemp.Text = String.Empty
				txtFirstContactPhone.Text = String.Empty
				txtFirstContactFax.Text = String.Empty
				txtFirstContactEmail.Text = String.Empty
				cboFirstContact.Enabled = False
				lblFirstContact.Enabled = False
				btnNewContact.Enabled = False
				pnlFirstContactInfo.Enabled = False


				cboSecondContact.DataSource = List.Contacts(0, True, True)
				cboSecondContact.DisplayMember = "Description"
				cboSecondContact.ValueMember = "ID"
				cboSecondContact.SelectedValue = -1
				SetSecondContact()
				cboSecondContact.Enabled = False
				lblSecondContact.Enabled = False
				pnlSecondContactInfo.Enabled = False

			Else
				' If intContactID is not in the reloaded list, the selection falls back to 0 when
				' contacts are required and to -1 otherwise.
				GetContactData(intContactID)
				cboFirstContact.SelectedValue = intContactID

				If cboFirstContact.CheckValueSelected = Constants.EMSIDNothing Then ' new contact
					If blnContactRequired Then
						cboFirstContact.SelectedValue = 0
					Else
						cboFirstContact.SelectedValue = -1
					End If
				End If

				cboFirstContact.Enabled = True
				lblFirstContact.Enabled = True
				' The new-contact button follows the user's Contacts security access.
				btnNewContact.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.Contacts)

				If TELLERASettings.AutoFillGroupFields = False Then
					ActiveControl = cboFirstContact
				End If

				SetFirstContact()

				' The second contact is always reset after a group change, which overrides the
				' selection that GetContactData preserved.
				cboSecondContact.SelectedValue = -1
				cboSecondContact.Enabled = True
				lblSecondContact.Enabled = True
			End If

			txtSecondContactTemp.Text = String.Empty
			txtSecondContactPhone.Text = String.Empty
			txtSecondContactFax.Text = String.Empty
			txtSecondContactEmail.Text = String.Empty
			lblSecondContactTemp.Enabled = False
			txtSecondContactTemp.Enabled = False
			pnlSecondContactInfo.Enabled = False
			' The caption suffix is kept only if it still contains the current group name, because
			' InStr returns 0 when the text is absent. For example, "- Finance" survives while
			' Finance stays selected but is cleared after switching to Sales.
			If strCaptionText <> String.Empty Then ' check textbox.text
				If TELLERASettings.AutoFillGroupFields Then
					If InStr(strCaptionText, cboGroup.Text) = 0 Then
						strCaptionText = String.Empty
					End If
				Else
					If InStr(strCaptionText, txtGroup.Text) = 0 Then
						strCaptionText = String.Empty
					End If
				End If
			End If
			Text = "Reservation Wizard " + strCaptionText

			' The generic alerts appear only for a dropdown selection in autofill mode with
			' verification, and never for a warm lead, which was already handled above.
			If blnCheckAlerts Then
				If blnVerifyGroupStatus Then
					' check for group alerts
					If blnSelectFromDropDown Then
						If TELLERASettings.AutoFillGroupFields Then
							If AlertsExist(intGroupID) Then
								DisplayAlerts(intGroupID)
							End If
						End If
					End If
				End If
			End If

			If TELLERASettings.LinkWebUsersToGroups Then
				GetGroupWebUser()
			End If
			'Call function to poplulate list of User Defined Fields.
			Dim dvwGroupUDFs As DataView = LocalList.UserDefinedFields(ParentType.Groups, intGroupID, False)
			dvwGroupUDFs.RowFilter = "ParentTypeID = " & ParentType.ReservationUDFs
			If blnFormLoad Then
				SetUDFs(True)
			End If
			If dvwGroupUDFs.Count > 0 Then
				For Each drUDFInfo As DataRowView In dvwGroupUDFs
					For Each dgrUDFsRow As DataGridViewRow In dgvUDFs.Rows
						If dgrUDFsRow.Cells("ID").Value = drUDFInfo("UDFTypeID") Then
							dgrUDFsRow.Cells("Value").Value = drUDFInfo("Value")
							dgrUDFsRow.Cells("ActualValue").Value = drUDFInfo("ActualValue")

						End If

					Next
				Next

			End If
			' Marks the rows of dvwUDFs' table as unchanged after the copy.
			If dvwUDFs IsNot Nothing Then
				dvwUDFs.Table.AcceptChanges()
			End If
			dvwGroupUDFs.Dispose() : dvwGroupUDFs = Nothing

			' Every group-dependent field may have changed, so all required-field markers are
			' refreshed.
			SetRequiredField(ReservationRequiredFields.Group)
			SetRequiredField(ReservationRequiredFields.BillingReference)
			SetRequiredField(ReservationRequiredFields.PONumber)
			SetRequiredField(ReservationRequiredFields.MasterAccount)
			SetRequiredField(ReservationRequiredFields.MeetingManager)
			SetRequiredField(ReservationRequiredFields.EventCoordinator)
			SetRequiredField(ReservationRequiredFields.CateringCoordinator)
			SetRequiredField(ReservationRequiredFields.ExhibitHallCoordinator)
			SetRequiredField(ReservationRequiredFields.SetupCoordinator)
			SetRequiredField(ReservationRequiredFields.SalesPerson)
			SetRequiredField(ReservationRequiredFields.SalesCategory)
			SetRequiredField(ReservationRequiredFields.PaymentType)
			SetRequiredField(ReservationRequiredFields.FirstContact)
			SetRequiredField(ReservationRequiredFields.SecondContact)
			SetRequiredField(ReservationRequiredFields.FirstContactPhone) : SetRequiredField(ReservationRequiredFields.FirstContactFax)
			EnableGroupInfoButton()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		Finally
			' Runs on every exit, including the cancel paths and errors. With calendar exchange
			' chosen, btnNext stays disabled until a web user is linked.
			If rdoCalendarExchange.Checked And intWebUserID = 0 Then
				btnNext.Enabled = False
			Else
				btnNext.Enabled = True
			End If
			Cursor.Current = Cursors.Default
		End Try
	End Sub

    ''' <summary>
    ''' Reads only the first row from tellera_RES_GroupWebUser for intGroupID. With no row the web
    ''' user is reset, and otherwise the web template is applied. The reader is closed before either
    ''' follow-up call.
    ''' </summary>
    Private Sub GetGroupWebUser()

        Try
            Dim objDB As New DataAccessComponent
            Dim objParameters = objDB.ParameterCollection
            objParameters.Add("@GroupID", SqlDbType.Int).Value = intGroupID

            Dim reader = objDB.ExecuteReader("tellera_RES_GroupWebUser", objParameters)
            Dim blnResults As Boolean

            If reader.Read Then
                blnResults = True

                intWebUserID = CInt(reader("WebUserID"))
                txtWebUser.Text = CStr(reader("WebUser"))

                ' When called from GetGroup, the btnNext change here is decided again by
                ' GetGroup's Finally using the same condition.
                If intWebUserID <> 0 And rdoCalendarExchange.Checked Then
                    btnNext.Enabled = True
                    SetRequiredField(ReservationRequiredFields.WebUser)
                End If

            End If

            reader.Close()

            If blnResults = False Then
                ResetWebUser()
            Else
                SetWebTemplate()
            End If


        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the first row of the group's hoteling values. A value of 0, or no row at all, leaves
    ''' the matching control unchanged. For example, RoomTypeID 0 with FeatureID 7 only replaces the
    ''' features grid selection with 7.
    ''' </summary>
    Private Sub GetGroupHotelingValues()

        Try
            Dim objDB As New DataAccessComponent
            Dim objParameters = objDB.ParameterCollection
            Dim intFeatureID As Integer
            Dim intRoomTypeID As Integer

            objParameters.Add("@GroupID", SqlDbType.Int).Value = intGroupID

            Dim reader = objDB.ExecuteReader("tellera_RES_Group_HotelingValues", objParameters)

            If reader.Read Then
                intFeatureID = CInt(reader("FeatureID"))
                intRoomTypeID = CInt(reader("RoomTypeID"))
            End If

            reader.Close()

            If intRoomTypeID <> 0 Then
                cboRoomType.SelectedValue = intRoomTypeID
            End If

            If intFeatureID <> 0 Then
                dgvFeatures.ClearSelection()
                dgvFeatures.SelectItem(intFeatureID)

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick an active web user restricted to web security templates. SetWebTemplate
    ''' and the required-field refresh run even if the picker is cancelled, in which case the
    ''' previous web user is kept.
    ''' </summary>
    Private Sub GetWebUser()

        Try
            Dim frmTemp As New frmWebUserPicker
            frmTemp.ActiveOnly = True
            frmTemp.WebSecurityTemplatesOnly = True

            If frmTemp.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtWebUser.Text = frmTemp.WebUser
                intWebUserID = frmTemp.WebUserID
                btnNext.Enabled = True
            End If

            frmTemp.Dispose() : frmTemp = Nothing

            SetWebTemplate()
            SetRequiredField(ReservationRequiredFields.WebUser)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub


#End Region




End Class
