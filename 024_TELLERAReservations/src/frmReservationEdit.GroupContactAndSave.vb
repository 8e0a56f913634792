' Manages group selection, contact lists, the linked web user and saving for the reservation edit
' form. GetGroup takes a group either from the browse dialog or from the searchable cboGroup
' combo, copies its phone, fax, email, labels and, optionally, billing defaults into form fields
' and controls, then calls GetContactData to rebind the contact combos for that group before
' resetting the first and second contact controls. SaveReservation copies every editor control
' back into the Reservation held in TELLERAObject, saves it, caches display strings in form fields
' and sets the video-conference host room. SetFieldDataSources binds all lookup combos when the
' form loads. Like GetContactData, it sets PersistConnection to True around its List calls and
' back to False afterwards.
#Region "Imports"

Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports System.Data.SqlClient
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Controls

#End Region

Partial Public Class frmReservationEdit
    Inherits EditForm

#Region "Member Variables"

#End Region

#Region "Get Methods"

#Region "Group"

    ''' <summary>
    ''' Applies a newly chosen group to the form. blnGroupBrowse only matters when
    ''' AutoFillGroupFields is on; otherwise the browse dialog is always shown. blnCheckGroupAlerts
    ''' asks for the group's alerts to be shown at the end, unless the tentative-group branch has
    ''' already shown them. Every path that does not exit early sets NewContactID before the shared
    ''' contact reset that follows the If block.
    ''' </summary>
    Private Sub GetGroup(ByVal blnGroupBrowse As Boolean, ByVal blnCheckGroupAlerts As Boolean)
        Try
            'display wait cursor
            Cursor.Current = Cursors.WaitCursor

            Dim NewContactID As Integer
            Dim frmGroupBrowse As New frmGroupBrowse

            ' With AutoFillGroupFields the group is shown and chosen in cboGroup; without it, the
            ' group is shown in the plain txtGroup text box and can only be picked through
            ' frmGroupBrowse.
            If TELLERASettings.AutoFillGroupFields Then
                'if browse button clicked
                If blnGroupBrowse Then
                    ' Any result other than Cancel is taken as an accepted group.
                    If frmGroupBrowse.ShowDialog(Me) <> DialogResult.Cancel Then
                        'set variables for third normal form data in case code is not changed; no need to saveu
                        intGroupID = frmGroupBrowse.GroupID
                        strGroupPhone = frmGroupBrowse.Phone
                        strGroupFax = frmGroupBrowse.Fax
                        strGroupEmailAddress = frmGroupBrowse.EmailAddress
                        strGroupPhoneLabel = frmGroupBrowse.PhoneLabel
                        strGroupFaxLabel = frmGroupBrowse.FaxLabel

                        'get contacts
                        NewContactID = frmGroupBrowse.ContactID
                        ' blnContactRequired is kept at form level so that later GetContactData
                        ' calls use the same rule for this group.
                        blnContactRequired = frmGroupBrowse.ContactRequired

                        'don't clear it if already checked!
                        If Not chkVIPEvent.Checked Then chkVIPEvent.Checked = frmGroupBrowse.VIP


                        ' The combo's source is rebuilt as a one-row view holding only the chosen
                        ' group, so that setting SelectedValue to GroupID finds a matching row.
                        ' Searching for other groups goes through the SearchFunction set in
                        ' SetFieldDataSources.
                        cboGroup.DataSource = CreateGroupsDataView(frmGroupBrowse.GroupID, frmGroupBrowse.GroupName)

                        cboGroup.DisplayMember = "Description"
                        cboGroup.ValueMember = "ID"
                        cboGroup.SelectedValue = frmGroupBrowse.GroupID

                        ' Rate plan, billing reference, PO number, coordinator, sales category,
                        ' sales rep and payment type are overwritten with the group's values only
                        ' when this setting is on; otherwise the user's entries stay.
                        If TELLERASettings.UpdateBillingInfoOnGroupChange Then
                            cboRatePlan.SelectNothingFlag = False
                            cboRatePlan.SelectedValue = frmGroupBrowse.RatePlanID
                            txtBillingReference.Text = frmGroupBrowse.BillingReference
                            txtPONumber.Text = frmGroupBrowse.PONumber
                            cboEventCoordinator.SelectedValue = frmGroupBrowse.EventCoordinatorID
                            cboSalesCategory.SelectedValue = frmGroupBrowse.SalesCategoryID
                            cboSalesPerson.SelectedValue = frmGroupBrowse.SalesRepID
                            cboPaymentType.SelectedValue = frmGroupBrowse.PayTypeID
                        End If
                    Else
                        'do not change code if browse is cancelled; existing value is retained
                        frmGroupBrowse.Dispose()
                        frmGroupBrowse = Nothing

                        ' Leaving here skips the contact reset below, so a cancelled browse
                        ' changes nothing on the form; the Finally block still restores the
                        ' cursor.
                        Exit Sub
                    End If

                    frmGroupBrowse.Dispose()
                    frmGroupBrowse = Nothing
                Else
                    ' With no group selected, the group state goes back to defaults. NewContactID
                    ' -1 clears the first contact, and the labels fall back to the configured
                    ' default phone labels.
                    If cboGroup.CheckValueSelected() = Constants.EMSIDNothing Then
                        intGroupID = 0
                        NewContactID = -1
                        strGroupPhone = String.Empty
                        strGroupFax = String.Empty
                        strGroupEmailAddress = String.Empty
                        strGroupPhoneLabel = TELLERASettings.DefaultPhone1Label
                        strGroupFaxLabel = TELLERASettings.DefaultPhone2Label
                    Else
                        ' The ID is read from the selected DataRowView of the bound view, which
                        ' has the ID and Description columns.
                        Dim lngGroupID As Integer = CType(CType(cboGroup.SelectedItem, DataRowView)("ID"), Integer)
                        Dim blnSETValue As Boolean = True

                        'if group does not change from what's already stored in the object, do not reset it...
                        If intGroupID = lngGroupID Then
                            ' Returning here keeps the current contacts and billing fields
                            ' whenever the selection resolves to the group already stored in
                            ' intGroupID.
                            Exit Sub
                        End If

                        Dim objGroup As New Group
                        ' The full group record is loaded, because its contact, labels, VIP flag
                        ' and billing defaults are all copied below.
                        objGroup.Load(lngGroupID)

                        ' Only tentative groups get this early alert check, so the user can reject
                        ' the group before any of its data is applied.
                        If objGroup.GroupStatusID = GroupStatusDefault.TentativeID Then 'tentative group
                            If blnCheckGroupAlerts Then
                                'we only want to do this if the call to this subroutine came from the updated SelectionChanged event handler
                                'we don't want to do it doing it if this is called internally by the ParentChanged event handler
                                blnCheckGroupAlerts = False
                                ' Clearing blnCheckGroupAlerts just above also stops the alert
                                ' check at the end of this method from showing the same alerts a
                                ' second time.
                                If AlertsExist(lngGroupID) Then
                                    ' The local variable named DialogResult hides the form's
                                    ' DialogResult property, which is why the comparison below
                                    ' spells out Windows.Forms.DialogResult.Cancel.
                                    Dim DialogResult As DialogResult = DisplayAlerts(lngGroupID, 0, 0, 0, 0, True)

                                    If DialogResult = Windows.Forms.DialogResult.Cancel Then
                                        ' On Cancel the combo is emptied and intGroupID is zeroed.
                                        ' blnSETValue False skips copying the group's data, and
                                        ' the contacts are then reset as for an empty group.
                                        cboGroup.SelectNothing()
                                        intGroupID = 0
                                        NewContactID = -1
                                        blnSETValue = False
                                    End If
                                End If
                            End If
                        End If

                        If blnSETValue Then
                            intGroupID = lngGroupID
                            ' Nz turns null phone, fax and email values into empty strings; the
                            ' labels are copied as they are.
                            strGroupPhone = Nz(objGroup.Phone, "")
                            strGroupFax = Nz(objGroup.Fax, "")
                            strGroupEmailAddress = Nz(objGroup.EmailAddress, "")
                            strGroupPhoneLabel = objGroup.PhoneLabel
                            strGroupFaxLabel = objGroup.FaxLabel

                            'get contacts
                            NewContactID = objGroup.ContactID
                            blnContactRequired = objGroup.DefineContacts

                            'don't clear it if already checked!
                            If Not chkVIPEvent.Checked Then chkVIPEvent.Checked = objGroup.VIP

                            If TELLERASettings.UpdateBillingInfoOnGroupChange Then
                                cboRatePlan.SelectNothingFlag = False
                                cboRatePlan.SelectedValue = objGroup.RatePlanID
                                txtBillingReference.Text = Nz(objGroup.BillingReference, String.Empty)
                                txtPONumber.Text = Nz(objGroup.PONumber, String.Empty)
                                cboEventCoordinator.SelectedValue = objGroup.EventCoordID
                                cboSalesCategory.SelectedValue = objGroup.SalesCategoryID
                                cboSalesPerson.SelectedValue = objGroup.SalesRepID
                                cboPaymentType.SelectedValue = objGroup.PayTypeID
                            End If
                        End If
                    End If
                End If
            Else
                'if browse button clicked
                If frmGroupBrowse.ShowDialog(Me) <> DialogResult.Cancel Then
                    'set variables for third normal form data in case code is not changed; no need to saveu
                    intGroupID = frmGroupBrowse.GroupID
                    strGroupPhone = frmGroupBrowse.Phone
                    strGroupFax = frmGroupBrowse.Fax
                    strGroupEmailAddress = frmGroupBrowse.EmailAddress
                    strGroupPhoneLabel = frmGroupBrowse.PhoneLabel
                    strGroupFaxLabel = frmGroupBrowse.FaxLabel

                    'get contacts
                    NewContactID = frmGroupBrowse.ContactID
                    blnContactRequired = frmGroupBrowse.ContactRequired


                    ' In this mode the group's name goes into the text box, because cboGroup is
                    ' not shown.
                    txtGroup.Text = frmGroupBrowse.GroupName

                    If TELLERASettings.UpdateBillingInfoOnGroupChange Then
                        cboRatePlan.SelectNothingFlag = False
                        cboRatePlan.SelectedValue = frmGroupBrowse.RatePlanID
                        txtBillingReference.Text = frmGroupBrowse.BillingReference
                        txtPONumber.Text = frmGroupBrowse.PONumber
                        cboEventCoordinator.SelectedValue = frmGroupBrowse.EventCoordinatorID
                        cboSalesCategory.SelectedValue = frmGroupBrowse.SalesCategoryID
                        cboSalesPerson.SelectedValue = frmGroupBrowse.SalesRepID
                        cboPaymentType.SelectedValue = frmGroupBrowse.PayTypeID
                    End If
                Else
                    'do not change code if browse is cancelled; existing value is retained
                    frmGroupBrowse.Dispose()
                    frmGroupBrowse = Nothing
                    Exit Sub
                End If

                frmGroupBrowse.Dispose()
                frmGroupBrowse = Nothing
            End If

            'do this first to prevent intGroupID from being reset in SelectedIndexChanged event
            'these should be stored in the forms third normal form data, not displayed in fields
            GetContactData(NewContactID, blnContactRequired)

            'populate first contact with group's primary contact
            cboFirstContact.SelectedValue = NewContactID
            ' GetContactData has already rebound cboFirstContact to the new group's contacts, so
            ' NewContactID selects within that list (or clears it when -1). The first-contact
            ' controls are then enabled and SetFirstContact is called.
            cboFirstContact.Enabled = True
            lblFirstContact.Enabled = True
            btnNewContact.Enabled = True
            SetFirstContact()

            'empty second contact colums
            cboSecondContact.SelectedValue = -1
            ' Changing the group always clears the second contact: -1 is selected, its temporary
            ' name and details are emptied, and the free-text and detail controls are disabled.
            cboSecondContact.Enabled = True
            lblSecondContact.Enabled = True
            txtSecondContactTemp.Text = String.Empty
            txtSecondContactPhone.Text = String.Empty
            txtSecondContactFax.Text = String.Empty
            txtSecondContactEmail.Text = String.Empty
            lblSecondContactTemp.Enabled = False
            txtSecondContactTemp.Enabled = False
            pnlSecondContactInfo.Enabled = False

            ' On the browse paths the flag is never cleared, so tentative groups picked there have
            ' their alerts shown here. After a cancelled tentative group the flag is already
            ' False, so intGroupID 0 is never checked.
            If blnCheckGroupAlerts Then
                If AlertsExist(intGroupID) Then
                    DisplayAlerts(intGroupID)
                End If
            End If

            ' The web-user lookup uses the intGroupID just set, or 0 when the group was cleared.
            If TELLERASettings.LinkWebUsersToGroups Then
                GetGroupWebUser()
            End If
        Catch ex As Exception
            ' Any exception is reported through ErrorHandler, and the Finally block resets the
            ' cursor on every exit, including the Exit Sub paths.
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Rebinds the first-contact list and keeps the contact that is currently selected in
    ''' cboFirstContact.
    ''' </summary>
    Private Sub GetContactData(ByVal blnContactRequired As Boolean)
        GetContactData(cboFirstContact.SelectedValue, False, blnContactRequired)
    End Sub

    ''' <summary>
    ''' Rebinds the first-contact list and selects intContactID, without touching the bill-to side.
    ''' </summary>
    Private Sub GetContactData(ByVal intContactID As Integer, ByVal blnContactRequired As Boolean)
        GetContactData(intContactID, False, blnContactRequired)
    End Sub
    ''' <summary>
    ''' Rebuilds the contact combos after a group or contact change. blnBillToContact says whether
    ''' intContactID belongs to the bill-to contact or to the first contact. When the bill-to group
    ''' equals the main group, both sides are rebuilt together; otherwise only the requested side
    ''' is. The second contact always passes True where the first and bill-to contacts pass Not
    ''' blnContactRequired.
    ''' </summary>
    Private Sub GetContactData(ByVal intContactID As Integer, ByVal blnBillToContact As Boolean, ByVal blnContactRequired As Boolean)

        ' Reset to False at the end of the method, after all List.Contacts calls.
        PersistConnection = True

        ' The lists are drawn from the same group here, so a change on one side also refreshes the
        ' other.
        If intBillToGroupID = intGroupID Then
            If blnBillToContact Then
                cboBillToContact.DataSource = List.Contacts(intBillToGroupID, Not blnContactRequired, True, intContactID)
                cboBillToContact.DisplayMember = "Description"
                cboBillToContact.ValueMember = "ID"
                cboBillToContact.SelectedValue = intContactID

                ' The current first-contact selection is read before DataSource is replaced and is
                ' passed to List.Contacts for the rebuilt list.
                Dim intFirstContactID As Integer = cboFirstContact.SelectedValue
                cboFirstContact.DataSource = List.Contacts(intGroupID, Not blnContactRequired, True, intFirstContactID)
                cboFirstContact.DisplayMember = "Description"
                cboFirstContact.ValueMember = "ID"
                cboFirstContact.SelectedValue = intContactID

                ' In the bill-to path the second contact keeps its present selection across the
                ' rebind.
                Dim intSecondContactID As Integer = cboSecondContact.SelectedValue
                cboSecondContact.DataSource = List.Contacts(intGroupID, True, True, intSecondContactID)
                cboSecondContact.DisplayMember = "Description"
                cboSecondContact.ValueMember = "ID"
                cboSecondContact.SelectedValue = intSecondContactID

            Else
                ' When the first contact is being changed, the bill-to combo is rebuilt but keeps
                ' its currently selected contact.
                Dim intBillToContactID As Integer = cboBillToContact.SelectedValue
                cboBillToContact.DataSource = List.Contacts(intBillToGroupID, Not blnContactRequired, True, intBillToContactID)
                cboBillToContact.DisplayMember = "Description"
                cboBillToContact.ValueMember = "ID"
                cboBillToContact.SelectedValue = intBillToContactID

                cboFirstContact.DataSource = List.Contacts(intGroupID, Not blnContactRequired, True, intContactID)
                cboFirstContact.DisplayMember = "Description"
                cboFirstContact.ValueMember = "ID"
                cboFirstContact.SelectedValue = intContactID

                ' Each rebuild for a first-contact change resets the second contact to -1, in line
                ' with GetGroup clearing it.
                Dim intSecondContactID As Integer = -1
                cboSecondContact.DataSource = List.Contacts(intGroupID, True, True, intSecondContactID)
                cboSecondContact.DisplayMember = "Description"
                cboSecondContact.ValueMember = "ID"
                cboSecondContact.SelectedValue = intSecondContactID
            End If
        Else
            ' The groups differ, so only the combos of the side being changed are rebuilt.
            If blnBillToContact Then
                cboBillToContact.DataSource = List.Contacts(intBillToGroupID, Not blnContactRequired, True, intContactID)
                cboBillToContact.DisplayMember = "Description"
                cboBillToContact.ValueMember = "ID"
                cboBillToContact.SelectedValue = intContactID

            Else
                cboFirstContact.DataSource = List.Contacts(intGroupID, Not blnContactRequired, True, intContactID)
                cboFirstContact.DisplayMember = "Description"
                cboFirstContact.ValueMember = "ID"
                cboFirstContact.SelectedValue = intContactID

                Dim intSecondContactID As Integer = -1
                cboSecondContact.DataSource = List.Contacts(intGroupID, True, True, intSecondContactID)
                cboSecondContact.DisplayMember = "Description"
                cboSecondContact.ValueMember = "ID"
                cboSecondContact.SelectedValue = intSecondContactID

            End If
        End If

        PersistConnection = False

    End Sub

    ''' <summary>
    ''' Looks up the web user linked to intGroupID through the stored procedure
    ''' tellera_RES_GroupWebUser. Only the first row is used: if there is one, it sets the
    ''' reservation's WebUserID and the text box. If there is none, ResetWebUser clears them. Both
    ''' paths end in SetWebTemplate.
    ''' </summary>
    Private Sub GetGroupWebUser()

        Try
            Dim objDataAccess As New DataAccessComponent
            Dim datareader As DataTableReader
            Dim ParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
            Dim blnWebUserFound As Boolean

            ' intGroupID can be 0 here when GetGroup has just cleared the group.
            ParameterCollection.Add("@GroupID", SqlDbType.Int).Value = intGroupID
            datareader = objDataAccess.ExecuteReader("tellera_RES_GroupWebUser", ParameterCollection)
            If datareader.Read Then
                blnWebUserFound = True
                ' CType on a DBNull column throws InvalidCastException, which goes to ErrorHandler
                ' below.
                CType(TELLERAObject, Reservation).WebUserID = CType(datareader("WebUserID"), Integer)
                txtWebUser.Text = CType(datareader("WebUser"), String)
            End If
            ' The reader is closed before ResetWebUser or SetWebTemplate runs.
            datareader.Close()

            If Not blnWebUserFound Then
                ResetWebUser()
            Else
                SetWebTemplate()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlinks the web user: WebUserID 0 and the "(none)" text are its empty state, the cached
    ''' email is cleared, and the template choice is refreshed.
    ''' </summary>
    Private Sub ResetWebUser()
        Try
            CType(TELLERAObject, Reservation).WebUserID = 0
            txtWebUser.Text = "(none)"
            WebUserEmailAddress = String.Empty

            SetWebTemplate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a web user from the active ones only. Only an OK result updates the text
    ''' box, the email and the reservation's WebUserID; the picker is disposed on every result.
    ''' </summary>
    Private Sub GetWebUser()

        Try
            Dim objWebUserForm As New frmWebUserPicker
            objWebUserForm.ActiveOnly = True
            If objWebUserForm.ShowDialog() = DialogResult.OK Then
                txtWebUser.Text = objWebUserForm.WebUser
                WebUserEmailAddress = objWebUserForm.WebUserEmailAddress
                CType(TELLERAObject, Reservation).WebUserID = objWebUserForm.WebUserID

                SetWebTemplate()
            End If

            objWebUserForm.Dispose()
            objWebUserForm = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#End Region

#Region "Save Methods"

    ''' <summary>
    ''' Copies every editor control into the Reservation and saves it. Combos are read through
    ''' CheckValueSelected. A failed Save that is not marked Invalid keeps the form open and moves
    ''' focus to the field named by SelectedFieldName. When Save returns False while Invalid is
    ''' True, execution goes on and the form closes with OK.
    ''' </summary>
    Private Sub SaveReservation()
        ' While blnLoadingTemplates is set the save is refused with a message, and nothing is
        ' copied into the Reservation.
        If blnLoadingTemplates Then
            MessageBox.Show("Web Template is required.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        CType(TELLERAObject, Reservation).EventName = txtEventName.Text
        CType(TELLERAObject, Reservation).StatusID = CType(cboStatus.CheckValueSelected(), Integer)
        CType(TELLERAObject, Reservation).EventCoordID = CType(cboEventCoordinator.CheckValueSelected(), Integer)
        CType(TELLERAObject, Reservation).URL = txtURL.Text
        CType(TELLERAObject, Reservation).EventTypeID = CType(cboEventType.CheckValueSelected(), Integer)
        CType(TELLERAObject, Reservation).ReservationSourceID = CType(cboReservationSource.CheckValueSelected(), Integer)
        CType(TELLERAObject, Reservation).VIPEvent = chkVIPEvent.Checked
        CType(TELLERAObject, Reservation).VideoConference = chkVideoConference.Checked

        ' Group IDs are taken from the same controls that GetGroup uses in each mode: the combos
        ' with AutoFillGroupFields, otherwise the form-level intGroupID and intBillToGroupID.
        If TELLERASettings.AutoFillGroupFields Then
            CType(TELLERAObject, Reservation).GroupID = CType(cboGroup.CheckValueSelected(), Integer)
            CType(TELLERAObject, Reservation).BillToGroupID = CType(cboBillToGroup.CheckValueSelected(), Integer)
        Else
            CType(TELLERAObject, Reservation).GroupID = intGroupID
            CType(TELLERAObject, Reservation).BillToGroupID = intBillToGroupID
        End If

        CType(TELLERAObject, Reservation).ContactID = CType(cboFirstContact.CheckValueSelected(), Integer)
        CType(TELLERAObject, Reservation).TempContact = txtFirstContactTemp.Text
        CType(TELLERAObject, Reservation).Phone = txtFirstContactPhone.Text
        CType(TELLERAObject, Reservation).Fax = txtFirstContactFax.Text
        CType(TELLERAObject, Reservation).EmailAddress = txtFirstContactEmail.Text

        CType(TELLERAObject, Reservation).AltContactID = CType(cboSecondContact.CheckValueSelected(), Integer)
        CType(TELLERAObject, Reservation).AltTempContact = txtSecondContactTemp.Text
        CType(TELLERAObject, Reservation).AltPhone = txtSecondContactPhone.Text
        CType(TELLERAObject, Reservation).AltFax = txtSecondContactFax.Text
        CType(TELLERAObject, Reservation).AltEmailAddress = txtSecondContactEmail.Text

        CType(TELLERAObject, Reservation).RatePlanID = CType(cboRatePlan.CheckValueSelected(), Integer)
        CType(TELLERAObject, Reservation).BillingReference = txtBillingReference.Text
        CType(TELLERAObject, Reservation).SalesCategoryID = CType(cboSalesCategory.CheckValueSelected(), Integer)
        CType(TELLERAObject, Reservation).BillAtCompletion = chkBillAtCompletion.Checked
        CType(TELLERAObject, Reservation).PayTypeID = CType(cboPaymentType.CheckValueSelected(), Integer)
        CType(TELLERAObject, Reservation).PONumber = txtPONumber.Text
        CType(TELLERAObject, Reservation).SalesRepID = CType(cboSalesPerson.CheckValueSelected(), Integer)

        CType(TELLERAObject, Reservation).BillToContactID = CType(cboBillToContact.CheckValueSelected(), Integer)
        CType(TELLERAObject, Reservation).BillToTempContact = txtBillToTempContact.Text

        CType(TELLERAObject, Reservation).CalendarStyleID = CType(cboCalendarStyle.CheckValueSelected(), Integer)
        CType(TELLERAObject, Reservation).EstimatedCount = CType(numEstimatedCount.Value, Integer)
        CType(TELLERAObject, Reservation).ActualCount = CType(numActualCount.Value, Integer)
        CType(TELLERAObject, Reservation).DiscountNotes = txtReservationDiscountNotes.Text

        CType(TELLERAObject, Reservation).PhoneLabel = lcbPhoneLabel.LabelText
        CType(TELLERAObject, Reservation).FaxLabel = lcbFaxLabel.LabelText
        CType(TELLERAObject, Reservation).AltPhoneLabel = lcbAltPhoneLabel.LabelText
        CType(TELLERAObject, Reservation).AltFaxLabel = lcbAltFaxLabel.LabelText

        CType(TELLERAObject, Reservation).WebTemplateID = CType(cboWebTemplate.CheckValueSelected(), Integer)
        CType(TELLERAObject, Reservation).RegistrationURL = txtRegistrationURL.Text

        ' Save runs once; Invalid is read only when Save returns False, because of AndAlso.
        If Not CType(TELLERAObject, Reservation).Save() AndAlso Not CType(TELLERAObject, Reservation).Invalid Then
            TELLERA.Common.BaseObjects.Functions.SelectField(Me, CType(TELLERAObject, Reservation).SelectedFieldName)
            Exit Sub
        End If

        ' These display strings are cached in form fields only after a successful save.
        strEventName = txtEventName.Text
        strEventCoordinator = cboEventCoordinator.Text
        strSalesperson = cboSalesPerson.Text

        If TELLERASettings.AutoFillGroupFields Then
            strGroup = cboGroup.Text
            strBillToGroup = cboBillToGroup.Text
        Else
            strGroup = txtGroup.Text
            strBillToGroup = txtBillToGroup.Text
        End If

        strContact = cboFirstContact.Text
        strContactPhone = txtFirstContactPhone.Text
        strContactEmailAddress = txtFirstContactEmail.Text

        strStatus = cboStatus.Text

        ' The rate plan is read from SelectedValue here, not through CheckValueSelected as above.
        intRatePlanID = CType(cboRatePlan.SelectedValue, Integer)

        GroupEmailAddress = strGroupEmailAddress

        WebUser = txtWebUser.Text

        ' -9999 is the host-location value used for no host, and an unchecked video-conference box
        ' forces it.
        If Not chkVideoConference.Checked Then
            cboHostLocation.SelectedValue = -9999
        End If

        ' The update runs after Save, so it uses the reservation's saved ID. For example, with
        ' host room 12, the reservation's bookings in room 12 get VCHost 1 and all its other
        ' bookings get 0. It is skipped when multipleVC is set.
        If cboHostLocation.SelectedValue <> -9999 AndAlso Not multipleVC Then
            Dim objData As New DataAccessComponent
            objData.Execute("UPDATE tblBooking SET VCHost = CASE WHEN tblBooking.RoomID = " & CInt(cboHostLocation.SelectedValue) & " THEN 1 ELSE 0 END WHERE tblBooking.ReservationID = " & CInt(CType(TELLERAObject, Reservation).ID))
        End If

        ' Setting DialogResult to OK before Close tells the caller that the save succeeded.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

#End Region

#Region "Field Sources"
    ''' <summary>
    ''' Binds all lookup combos after the base class has bound its own. Most List calls receive the
    ''' reservation's stored ID for that field. The group combos are set up only in
    ''' AutoFillGroupFields mode, and the contact combos are bound to the stored group and bill-to
    ''' group.
    ''' </summary>
    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        PersistConnection = True

        cboEventCoordinator.DataSource = List.EventCoordinators(CType(TELLERAObject, Reservation).EventCoordID, -9999)
        cboCalendarStyle.DataSource = List.CalendarStyles(True, CType(TELLERAObject, Reservation).CalendarStyleID)
        cboStatus.DataSource = List.Statuses(False, CType(TELLERAObject, Reservation).StatusID, TELLERAUser.ID)
        cboEventType.DataSource = List.EventTypes(True, CType(TELLERAObject, Reservation).EventTypeID)
        cboReservationSource.DataSource = List.ReservationSources(True, CType(TELLERAObject, Reservation).ReservationSourceID)

        ' The first contact is bound to the stored group under the stored GroupContactRequired
        ' rule; the second contact always passes True in that position.
        cboFirstContact.DataSource = List.Contacts(CType(TELLERAObject, Reservation).GroupID, Not CType(TELLERAObject, Reservation).GroupContactRequired, True, CType(TELLERAObject, Reservation).ContactID)
        cboSecondContact.DataSource = List.Contacts(CType(TELLERAObject, Reservation).GroupID, True, True, CType(TELLERAObject, Reservation).AltContactID)

        cboRatePlan.DataSource = List.RatePlans(True, CType(TELLERAObject, Reservation).RatePlanID)
        cboPaymentType.DataSource = List.PaymentTypes(True, CType(TELLERAObject, Reservation).PayTypeID)
        cboSalesCategory.DataSource = List.SalesCategories(True, CType(TELLERAObject, Reservation).SalesCategoryID)
        cboSalesPerson.DataSource = List.SalesPersons()

        ' Each group combo starts with a one-row view of the stored group. Its SearchFunction
        ' wraps the typed text in % and turns * into %, so "north*hall" becomes "%north%hall%".
        If TELLERASettings.AutoFillGroupFields Then
            cboGroup.DataSource = CreateGroupsDataView(CType(TELLERAObject, Reservation).GroupID, CType(TELLERAObject, Reservation).GroupName)
            cboGroup.SearchFunction = Function(query As String)
                                          Dim ds = List.Groups(False, False, CType(TELLERAObject, Reservation).GroupID, "%" & query.Replace("*", "%") & "%", 100)
                                          Return ds
                                      End Function

            cboBillToGroup.DataSource = CreateGroupsDataView(CType(TELLERAObject, Reservation).BillToGroupID, CType(TELLERAObject, Reservation).BillToGroupName, True)
            ' The bill-to search adds a "(none)" row with ID 0 after the results, so the bill-to
            ' group can be cleared, in line with CreateGroupsDataView called with blnShowNone
            ' True.
            cboBillToGroup.SearchFunction = Function(query As String)
                                                Dim ds = List.Groups(True, False, CType(TELLERAObject, Reservation).BillToGroupID, "%" & query.Replace("*", "%") & "%", 100)
                                                Dim dr As DataRow
                                                dr = ds.Table.NewRow()
                                                dr("ID") = 0
                                                dr("Description") = "(none)"
                                                ds.Table.Rows.Add(dr)
                                                Return ds
                                            End Function

            'set display
            cboGroup.Visible = True
            ' Auto-fill mode shows the combos in place of the read-only text boxes.
            txtGroup.Visible = False
            cboBillToGroup.Visible = True
            txtBillToGroup.Visible = False
        End If

        ' The bill-to contact is bound in both modes, using the bill-to group's own
        ' GroupContactRequired rule.
        cboBillToContact.DataSource = List.Contacts(CType(TELLERAObject, Reservation).BillToGroupID, Not CType(TELLERAObject, Reservation).BillToGroupContactRequired, True, CType(TELLERAObject, Reservation).BillToContactID)

        ' SetWebTemplate(True) and HostLocations are called while PersistConnection is still True.
        SetWebTemplate(True)

        cboHostLocation.DataSource = HostLocations()

        PersistConnection = False

    End Sub

    ''' <summary>
    ''' Builds an in-memory DataView with the ID and Description columns used as ValueMember and
    ''' DisplayMember. An optional "(none)" row with ID 0 comes first, followed by the group's row
    ''' only when groupId is greater than 0. For example, groupId 0 with blnShowNone True gives just
    ''' "(none)", and groupId 0 without it gives an empty view.
    ''' </summary>
    Private Shared Function CreateGroupsDataView(ByVal groupId As Integer, ByVal groupName As String, Optional blnShowNone As Boolean = False) As DataView
        Dim objDataView As New DataView
        objDataView.Table = New DataTable("datatable")
        objDataView.Table.Columns.Add(New DataColumn("ID", Type.GetType("System.Int32")))
        objDataView.Table.Columns.Add(New DataColumn("Description", Type.GetType("System.String")))

        If blnShowNone Then
            Dim dr As DataRow
            dr = objDataView.Table.NewRow()
            dr("ID") = 0
            dr("Description") = "(none)"
            objDataView.Table.Rows.Add(dr)
        End If

        If groupId > 0 Then
            Dim dr As DataRow
            dr = objDataView.Table.NewRow()
            dr("ID") = groupId
            dr("Description") = groupName
            objDataView.Table.Rows.Add(dr)
            Return objDataView
        End If

        Return objDataView
    End Function
#End Region

#Region "Functions"
    ''' <summary>
    ''' Clears the bill-to temporary contact, and enables and focuses it only when the selected
    ''' bill-to contact ID is 0; any other selection disables it. Errors go to the shared
    ''' ErrorHandler.
    ''' </summary>
    Private Sub SetBillToTempContact()

        Try
            txtBillToTempContact.Text = String.Empty

            If cboBillToContact.CheckValueSelected() = 0 Then
                lblBillToContactTemp.Enabled = True
                txtBillToTempContact.Enabled = True
                txtBillToTempContact.Focus()
            Else
                lblBillToContactTemp.Enabled = False
                txtBillToTempContact.Enabled = False
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
