' Books one reservation across the chosen rooms and date and time range, and overrides any
' existing bookings there with a chosen conflict status, through stored procedures. A group is
' resolved either from the group combo or from the browse dialog. Its phone, fax and email are
' kept in fields, both contact combos are reloaded for it, and SetFirstContact and
' SetSecondContact fill the contact boxes, using the group's values where a contact has none.
' Picking a cancelled-type conflict status schedules SetStatus on a timer, and SetStatus collects
' a cancel reason that CreateReservation later sends. ViewBookings lists existing bookings in the
' range, and CreateReservation validates, asks for confirmation, saves, opens a navigator and
' closes the form.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions

Public Class frmBumpUtility
    Inherits GenericForm

    ''' <summary>
    ''' Group-level phone, fax and email stored by GetGroup. SetFirstContact and SetSecondContact
    ''' copy them into a contact's box when that contact's own value is null or empty.
    ''' </summary>
    Private strGroupPhone As String
    Private strGroupFax As String
    Private strGroupEmailAddress As String
    ''' <summary>
    ''' Cancel details filled by SetStatus and sent unchanged by CreateReservation. Until SetStatus
    ''' runs they keep their field defaults: Nothing for the strings and 0 for the ID.
    ''' </summary>
    Private strCancelBy As String
    Private strCancelReason As String
    ''' <summary>
    ''' Selected group ID. A value of 0 means no group, and CreateReservation rejects it.
    ''' GetContactData loads both contact lists for this ID.
    ''' </summary>
    Private intGroupID As Integer
    Private intCancelReasonID As Integer
    ''' <summary>
    ''' Comes from the selected group. It is passed negated to List.Contacts for the first contact
    ''' list, and when it is set, CreateReservation rejects a first contact value of -1.
    ''' </summary>
    Private blnContactRequired As Boolean
    ''' <summary>
    ''' Set by typing in cboGroup and cleared by the GetGroup event handler. It lets cboGroup_Leave
    ''' resolve the group only when text was typed and no selection was committed afterwards.
    ''' </summary>
    Private blnCheckGroupStatusOnLeave As Boolean
    ''' <summary>
    ''' Set by typing in the override status combo. It makes the Leave handler schedule SetStatus,
    ''' and SetStatus clears it when done.
    ''' </summary>
    Private blnSetStatus As Boolean

#Region "Form Events"

    ''' <summary>
    ''' All lists and defaults are loaded once on load. Group and contact fields stay empty until
    ''' GetGroup runs.
    ''' </summary>
    Private Sub frmBumpUtility_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' A typed value that passes validation and a pick from the list both go through
    ''' SetFirstContact, so the contact boxes refresh the same way either way.
    ''' </summary>
    Private Sub cboFirstContact_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFirstContact.SelectedValueValidated, cboFirstContact.SelectionChangeCommitted
        SetFirstContact()
    End Sub

    ''' <summary>
    ''' Same routing as the first contact, but SetSecondContact also treats -1 as no contact.
    ''' </summary>
    Private Sub cboSecondContact_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSecondContact.SelectedValueValidated, cboSecondContact.SelectionChangeCommitted
        SetSecondContact()
    End Sub

    ''' <summary>
    ''' This handler shares its name with the GetGroup overloads, and VB chooses between them by
    ''' argument types. A button click passes (True, False): the browse dialog is used and no alerts
    ''' are checked. A combo pick passes (False, True). The flag is cleared before and after the
    ''' call, so TextChanged raised while GetGroup resets the combo does not cause a second lookup
    ''' on Leave.
    ''' </summary>
    Private Sub GetGroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupSearch.Click, cboGroup.SelectionChangeCommitted
        blnCheckGroupStatusOnLeave = False
        GetGroup(sender Is btnGroupSearch, sender Is cboGroup)
        blnCheckGroupStatusOnLeave = False
    End Sub

    Private Sub cboGroup_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.Leave
        ' Resolves the group again from whatever the combo holds after typing, with the alert
        ' check on.
        If blnCheckGroupStatusOnLeave Then GetGroup(False, True)
    End Sub

    Private Sub cboGroup_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.TextChanged
        blnCheckGroupStatusOnLeave = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnViewBookings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewBookings.Click
        ViewBookings()
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        CreateReservation()
    End Sub

    Private Sub tmrSetStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSetStatus.Tick
        ' The timer acts as a one-shot: it is disabled first, so each enable runs SetStatus
        ' exactly once.
        tmrSetStatus.Enabled = False
        SetStatus()
    End Sub

    Private Sub cboOverrideConflictStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOverrideConflictStatus.SelectionChangeCommitted
        ' Deferring SetStatus to the next timer tick makes the cancel dialog open after this event
        ' has returned, not inside it. Clearing blnSetStatus stops the Leave handler from
        ' scheduling it a second time.
        tmrSetStatus.Enabled = True
        blnSetStatus = False
    End Sub

    Private Sub cboOverrideConflictStatus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOverrideConflictStatus.TextChanged
        blnSetStatus = True
    End Sub

    Private Sub cboOverrideConflictStatus_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOverrideConflictStatus.Leave
        ' When text was typed and no selection was committed, leaving the combo schedules the same
        ' deferred SetStatus.
        If blnSetStatus Then tmrSetStatus.Enabled = True
    End Sub

#End Region

#Region "Private Methods"

    Private Sub FillForm()
        Try
            calDateStart.DateFormat = Variables.TELLERAUser.FormatDateShort
            calDateEnd.DateFormat = Variables.TELLERAUser.FormatDateShort
            ' The two status lists come from the same call and differ only in its Boolean
            ' arguments. Both are filtered by the current user's ID.
            cboStatus.DataSource = List.Statuses(False, True, False, True, False, False, False, Constants.EMSIDNothing, Variables.TELLERAUser.ID, False, True)
            cboOverrideConflictStatus.DataSource = List.Statuses(False, True, False, False, True, True, True, Constants.EMSIDNothing, Variables.TELLERAUser.ID, False, True)
            cboEventType.DataSource = List.EventTypes(True)

            ' Each phone and fax label combo gets its own list. The configured default labels are
            ' applied afterwards and stay until a contact row supplies its own labels.
            lcbPhoneLabel.DataSource = LocalList.PhoneFaxLabels()
            lcbFaxLabel.DataSource = LocalList.PhoneFaxLabels()
            lcbAltPhoneLabel.DataSource = LocalList.PhoneFaxLabels()
            lcbAltFaxLabel.DataSource = LocalList.PhoneFaxLabels()

            lcbPhoneLabel.LabelText = Variables.TELLERASettings.DefaultPhone1Label
            lcbFaxLabel.LabelText = Variables.TELLERASettings.DefaultPhone2Label
            lcbAltPhoneLabel.LabelText = Variables.TELLERASettings.DefaultPhone1Label
            lcbAltFaxLabel.LabelText = Variables.TELLERASettings.DefaultPhone2Label

            gbGroup.Text = Variables.TELLERASettings.GroupTitleSingular & "/Contacts"

            ' With auto-fill on, the group is picked from a combo that lists every group.
            ' Otherwise the combo stays hidden, and txtGroup shows the name that GetGroup takes
            ' from the browse dialog.
            If Variables.TELLERASettings.AutoFillGroupFields = True Then
                cboGroup.DataSource = List.Groups(False, False, Constants.EMSIDNothing)
                cboGroup.Visible = True
                txtGroup.Visible = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the first contact's phone, fax and email from the selected contact row, falling back
    ''' per field to the group's values. For example, a row whose Phone is DBNull becomes "" through
    ''' Nz, its length is 0, so strGroupPhone is used. Unlike the second contact, the info panel is
    ''' enabled in every path.
    ''' </summary>
    Private Sub SetFirstContact()
        Try
            txtFirstContactPhone.Text = String.Empty
            txtFirstContactFax.Text = String.Empty
            txtFirstContactEmail.Text = String.Empty

            ' A value of EMSIDNothing means nothing is selected. That resets the labels to the
            ' defaults and clears every box.
            If Not cboFirstContact.CheckValueSelected = Constants.EMSIDNothing Then
                Dim dr As DataRowView
                dr = cboFirstContact.SelectedItem
                'get the labels for the phones
                lcbPhoneLabel.LabelText = dr.Item("PhoneLabel")
                lcbFaxLabel.LabelText = dr.Item("FaxLabel")

                If Not Nz(dr.Item("Phone"), String.Empty).Length = 0 Then
                    txtFirstContactPhone.Text = dr.Item("Phone")
                Else
                    txtFirstContactPhone.Text = strGroupPhone
                End If

                If Not Nz(dr.Item("Fax"), String.Empty).Length = 0 Then
                    txtFirstContactFax.Text = dr.Item("Fax")
                Else
                    txtFirstContactFax.Text = strGroupFax
                End If

                If Not Nz(dr.Item("EmailAddress"), String.Empty).Length = 0 Then
                    txtFirstContactEmail.Text = dr.Item("EmailAddress")
                Else
                    txtFirstContactEmail.Text = strGroupEmailAddress
                End If

                ' SelectedValue 0 is the temp-contact entry. It enables the temp name box and
                ' focuses it so a name can be typed. Any other contact clears and disables that
                ' box.
                If cboFirstContact.SelectedValue = 0 Then
                    txtFirstContactTemp.Enabled = True
                    lblFirstContactTemp.Enabled = True
                    txtFirstContactTemp.Focus()
                Else
                    txtFirstContactTemp.Text = String.Empty
                    txtFirstContactTemp.Enabled = False
                    lblFirstContactTemp.Enabled = False
                End If
            Else
                lcbPhoneLabel.LabelText = Variables.TELLERASettings.DefaultPhone1Label
                lcbFaxLabel.LabelText = Variables.TELLERASettings.DefaultPhone2Label

                txtFirstContactTemp.Text = String.Empty
                txtFirstContactPhone.Text = String.Empty
                txtFirstContactFax.Text = String.Empty
                txtFirstContactEmail.Text = String.Empty

                lblFirstContactTemp.Enabled = False
                txtFirstContactTemp.Enabled = False
            End If

            pnlFirstContactInfo.Enabled = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same fill logic as SetFirstContact, but -1, the value GetGroup sets for no second contact,
    ''' is treated like no selection, and in that case the info panel is disabled.
    ''' </summary>
    Private Sub SetSecondContact()
        Try
            txtSecondContactPhone.Text = String.Empty
            txtSecondContactFax.Text = String.Empty
            txtSecondContactEmail.Text = String.Empty

            If Not cboSecondContact.CheckValueSelected = Constants.EMSIDNothing AndAlso Not cboSecondContact.CheckValueSelected = -1 Then
                Dim dr As DataRowView
                dr = cboSecondContact.SelectedItem
                'get the labels for the phones
                lcbAltPhoneLabel.LabelText = dr.Item("PhoneLabel")
                lcbAltFaxLabel.LabelText = dr.Item("FaxLabel")

                If Not Nz(dr.Item("Phone"), "").Length = 0 Then
                    txtSecondContactPhone.Text = dr.Item("Phone")
                Else
                    txtSecondContactPhone.Text = strGroupPhone
                End If

                If Not Nz(dr.Item("Fax"), "").Length = 0 Then
                    txtSecondContactFax.Text = dr.Item("Fax")
                Else
                    txtSecondContactFax.Text = strGroupFax
                End If

                If Not Nz(dr.Item("EmailAddress"), "").Length = 0 Then
                    txtSecondContactEmail.Text = dr.Item("EmailAddress")
                Else
                    txtSecondContactEmail.Text = strGroupEmailAddress
                End If

                ' The temp name is cleared before the branch, so picking entry 0 always starts
                ' with an empty name. The first contact, by contrast, keeps any text already
                ' typed.
                txtSecondContactTemp.Text = String.Empty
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
                lcbAltPhoneLabel.LabelText = Variables.TELLERASettings.DefaultPhone1Label
                lcbAltFaxLabel.LabelText = Variables.TELLERASettings.DefaultPhone2Label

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

    Private Sub GetGroup(ByVal blnGroupBrowse As Boolean)
        ' Forwards with the alert check turned on.
        GetGroup(blnGroupBrowse, True)
    End Sub

    ''' <summary>
    ''' Resolves the group and then resets both contacts for it. An early Exit Sub, taken when the
    ''' dialog is cancelled or the same group is picked again, leaves contacts and fields as they
    ''' were. The Finally block still restores the cursor and disposes the dialog.
    ''' </summary>
    Private Sub GetGroup(ByVal blnGroupBrowse As Boolean, ByVal blnCheckGroupAlerts As Boolean)
        Dim intContactID As Integer
        Dim frmGroupBrowse As Reservations.frmGroupBrowse = Nothing
        Try
            Cursor.Current = Cursors.WaitCursor
            ' The dialog is created in every path, including the combo path that never shows it.
            ' The Finally block disposes it if the reference is still set.
            frmGroupBrowse = New Reservations.frmGroupBrowse
            If Variables.TELLERASettings.AutoFillGroupFields = True Then
                If blnGroupBrowse = True Then
                    If frmGroupBrowse.ShowDialog(Me) <> System.Windows.Forms.DialogResult.Cancel Then
                        intGroupID = frmGroupBrowse.GroupID
                        strGroupPhone = frmGroupBrowse.Phone
                        strGroupFax = frmGroupBrowse.Fax
                        strGroupEmailAddress = frmGroupBrowse.EmailAddress
                        intContactID = frmGroupBrowse.ContactID
                        blnContactRequired = frmGroupBrowse.ContactRequired

                        ' Reloads the group list and then selects the dialog's GroupID in the
                        ' combo, so the combo shows the chosen group.
                        cboGroup.DataSource = List.Groups(False, False)
                        cboGroup.SelectedValue = frmGroupBrowse.GroupID
                    Else
                        Exit Sub
                    End If
                    frmGroupBrowse.Dispose()
                    frmGroupBrowse = Nothing
                ElseIf cboGroup.CheckValueSelected = Constants.EMSIDNothing Then
                    ' With no group selected, the contact lists are rebuilt for group 0 and the
                    ' first contact is set to -1.
                    intGroupID = 0
                    intContactID = -1
                Else
                    Dim drvGroup As DataRowView
                    drvGroup = cboGroup.SelectedItem
                    Dim blnGroupOK As Boolean = True

                    'did they actually change the value or just click on it
                    If intGroupID = drvGroup.Item("ID") Then Exit Sub

                    ' Only rows with this GroupStatusID get their alerts shown here. Clearing
                    ' blnCheckGroupAlerts stops the check at the end of the method from showing
                    ' them again. Cancelling the alert dialog empties the combo and leaves group 0
                    ' with contact -1, and the method still goes on to rebuild the contact lists.
                    If CInt(drvGroup.Item("GroupStatusID")) = -22 Then
                        If blnCheckGroupAlerts Then
                            blnCheckGroupAlerts = False
                            If Reservations.Functions.AlertsExist(CInt(drvGroup.Item("ID"))) Then
                                If Reservations.Functions.DisplayAlerts(CInt(drvGroup.Item("ID")), 0, 0, 0, 0, True) = Windows.Forms.DialogResult.Cancel Then
                                    cboGroup.SelectNothing()
                                    intGroupID = 0
                                    intContactID = -1
                                    blnGroupOK = False
                                End If
                            End If
                        End If
                    End If

                    If blnGroupOK Then
                        intGroupID = drvGroup.Item("ID")
                        strGroupPhone = Nz(drvGroup.Item("Phone"), "")
                        strGroupFax = Nz(drvGroup.Item("Fax"), "")
                        strGroupEmailAddress = Nz(drvGroup.Item("EmailAddress"), "")
                        ' The group's DefaultContactID becomes the preselected first contact.
                        intContactID = drvGroup.Item("DefaultContactID")
                        blnContactRequired = drvGroup.Item("ContactRequired")
                    End If
                End If
            Else
                ' With auto-fill off, the dialog is shown whatever blnGroupBrowse says, and the
                ' group name goes to txtGroup.
                If frmGroupBrowse.ShowDialog(Me) <> System.Windows.Forms.DialogResult.Cancel Then
                    intGroupID = frmGroupBrowse.GroupID
                    strGroupPhone = frmGroupBrowse.Phone
                    strGroupFax = frmGroupBrowse.Fax
                    strGroupEmailAddress = frmGroupBrowse.EmailAddress
                    intContactID = frmGroupBrowse.ContactID
                    blnContactRequired = frmGroupBrowse.ContactRequired
                    txtGroup.Text = frmGroupBrowse.GroupName

                Else
                    Exit Sub
                End If
                frmGroupBrowse.Dispose()
                frmGroupBrowse = Nothing
            End If

            ' Contact lists must be rebuilt for the new intGroupID before the first contact can be
            ' selected and SetFirstContact can read its row.
            GetContactData(intContactID, blnContactRequired)
            cboFirstContact.SelectedValue = intContactID
            cboFirstContact.Enabled = True
            lblFirstContact.Enabled = True
            SetFirstContact()

            ' The second contact is reset to -1 and its boxes are cleared directly here, without
            ' calling SetSecondContact. This leaves the same state as its no-contact branch.
            cboSecondContact.SelectedValue = -1
            cboSecondContact.Enabled = True
            lblSecondContact.Enabled = True

            txtSecondContactTemp.Text = String.Empty
            txtSecondContactPhone.Text = String.Empty
            txtSecondContactFax.Text = String.Empty
            txtSecondContactEmail.Text = String.Empty

            lblSecondContactTemp.Enabled = False
            txtSecondContactTemp.Enabled = False
            pnlSecondContactInfo.Enabled = False

            ' The general alert check runs only when the caller asked for it and the
            ' status-specific check above did not already run. intGroupID may be 0 here.
            If blnCheckGroupAlerts AndAlso Reservations.Functions.AlertsExist(intGroupID) Then Reservations.Functions.DisplayAlerts(intGroupID)

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
            If frmGroupBrowse IsNot Nothing Then frmGroupBrowse.Dispose()
        End Try
    End Sub

    Private Sub GetContactData(ByVal blnContactRequired As Boolean)
        ' Keeps the first contact's current selection while reloading.
        GetContactData(cboFirstContact.SelectedValue, False, blnContactRequired)
    End Sub

    Private Sub GetContactData(ByVal intContactID As Integer, ByVal blnContactRequired As Boolean)
        GetContactData(intContactID, False, blnContactRequired)
    End Sub

    ''' <summary>
    ''' Rebuilds both contact combos for intGroupID and reselects the given first contact. The first
    ''' list depends on blnContactRequired, and the second list always uses True for that argument.
    ''' </summary>
    Private Sub GetContactData(ByVal intContactID As Integer, ByVal blnBillToContact As Boolean, ByVal blnContactRequired As Boolean)
        cboFirstContact.DataSource = List.Contacts(intGroupID, Not blnContactRequired, True, intContactID)
        cboFirstContact.SelectedValue = intContactID
        ' The second contact's value is read before its data source is replaced, so the same value
        ' can be selected again in the new list.
        Dim intAltContactID As Integer = cboSecondContact.SelectedValue
        cboSecondContact.DataSource = List.Contacts(intGroupID, True, True, intAltContactID)
        cboSecondContact.SelectedValue = intAltContactID
    End Sub

    ''' <summary>
    ''' Needs start and end dates and at least one room. Times are not checked here. The first
    ''' failing check focuses its control and throws an exception, which ErrorHandler receives.
    ''' </summary>
    Private Sub ViewBookings()
        Try
            If calDateStart.DateSelected = Nothing Then
                calDateStart.Focus()
                ' Validation failures are thrown with TELLERAException as the inner exception and
                ' caught below. Focus is set on the offending control first.
                Throw New Exception("Start Date is required.", Variables.TELLERAException)
            ElseIf calDateEnd.DateSelected = Nothing Then
                calDateEnd.Focus()
                Throw New Exception("End Date is required.", Variables.TELLERAException)
            ElseIf pikRooms.Rooms.Count = 0 Then
                pikRooms.Focus()
                Throw New Exception(Variables.TELLERASettings.RoomTitleSingular & " is required.", Variables.TELLERAException)
            End If

            Dim DataComponent As New DataAccessComponent
            Dim Params As SqlParameterCollection = DataComponent.ParameterCollection
            Dim arrRoomIDs As New List(Of Integer)

            Params.Add("@StartDate", SqlDbType.DateTime).Value = calDateStart.DateSelected
            ' Adding 1439 minutes extends the end to 23:59 of that day. For example, a midnight
            ' end date plus 23 hours 59 minutes covers every booking on that last day.
            Params.Add("@EndDate", SqlDbType.DateTime).Value = calDateEnd.DateSelected.AddMinutes(1439)
            For Each drv As DataRowView In pikRooms.Rooms
                arrRoomIDs.Add(drv.Item("ID"))
            Next
            ' Room IDs are sent as XML built by GetIDsXML with "Rooms" as its name argument.
            Params.Add("@RoomList", SqlDbType.Xml).Value = GetIDsXML(arrRoomIDs, "Rooms")

            Dim dvData As DataView
            dvData = DataComponent.Retrieve("tellera_ADM_BumpUtility_Bookings", Params)
            DataComponent.Dispose()
            ' Rows are ordered by date, then start time, then room, before they are shown.
            dvData.Sort = "Date, TimeBookingStart, Room"

            ' The results open as a non-modal child of the same MDI parent, so this form stays
            ' open.
            Dim NewForm As New Reservations.frmViewBookings(dvData)
            NewForm.MdiParent = MdiParent
            NewForm.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validates in a fixed order, and the first failure focuses its control and throws an
    ''' exception that ErrorHandler receives. The second-contact checks run only after every earlier
    ''' check has passed. The user must then answer Yes to the override prompt, where No is the
    ''' default button, before anything is saved. The form closes only when the save succeeds.
    ''' </summary>
    Private Sub CreateReservation()
        Try
            If calDateStart.DateSelected = Nothing Then
                calDateStart.Focus()
                Throw New Exception("Start Date is required.", Variables.TELLERAException)
            ElseIf calDateEnd.DateSelected = Nothing Then
                calDateEnd.Focus()
                Throw New Exception("End Date is required.", Variables.TELLERAException)
            ElseIf timStartTime.TimeSelected = Nothing OrElse timStartTime.TimeSelected = #1/2/1900# Then
                timStartTime.Focus()
                Throw New Exception("Start Time is required.", Variables.TELLERAException)
            ElseIf timEndTime.TimeSelected = Nothing OrElse timEndTime.TimeSelected = #1/2/1900# Then
                timEndTime.Focus()
                Throw New Exception("End Time is required.", Variables.TELLERAException)
            ElseIf calDateEnd.DateSelected < calDateStart.DateSelected Then
                calDateEnd.Focus()
                Throw New Exception("End Date must be later than Start Date.", Variables.TELLERAException)
            ElseIf cboEventType.CheckValueSelected = Constants.EMSIDNothing Then
                cboEventType.Focus()
                Throw New Exception("Event Type is required.", Variables.TELLERAException)
            ElseIf pikRooms.Rooms.Count = 0 Then
                pikRooms.Focus()
                Throw New Exception(Variables.TELLERASettings.RoomTitleSingular & " is required.", Variables.TELLERAException)
            ElseIf txtEventName.Text = String.Empty Then
                txtEventName.Focus()
                Throw New Exception("Event Name is required.", Variables.TELLERAException)
            ElseIf txtEventName.Text.Length > 255 Then
                txtEventName.Focus()
                Throw New Exception("Event Name must be 255 characters or less.", Variables.TELLERAException)
            ElseIf cboStatus.CheckValueSelected = Constants.EMSIDNothing Then
                cboStatus.Focus()
                Throw New Exception("Status is required.", Variables.TELLERAException)
            ElseIf cboOverrideConflictStatus.CheckValueSelected = Constants.EMSIDNothing Then
                cboOverrideConflictStatus.Focus()
                Throw New Exception("Conflict Status is required.", Variables.TELLERAException)
            ElseIf txtFirstContactPhone.Text.Length > 50 Then
                txtFirstContactPhone.Focus()
                Throw New Exception(Variables.TELLERASettings.FirstContactTitle & " " & lcbPhoneLabel.LabelText & " must be 50 characters or less.", Variables.TELLERAException)
            ElseIf txtFirstContactFax.Text.Length > 50 Then
                txtFirstContactFax.Focus()
                Throw New Exception(Variables.TELLERASettings.FirstContactTitle & " " & lcbFaxLabel.LabelText & " must be 50 characters or less.", Variables.TELLERAException)
            ElseIf txtFirstContactEmail.Text.Length > 75 Then
                txtFirstContactEmail.Focus()
                Throw New Exception(Variables.TELLERASettings.FirstContactTitle & " Email Address must be 75 characters or less", Variables.TELLERAException)
            ElseIf txtSecondContactPhone.Text.Length > 50 Then
                txtSecondContactPhone.Focus()
                Throw New Exception(Variables.TELLERASettings.SecondContactTitle & " " & lcbAltPhoneLabel.LabelText & " must be 50 characters or less.", Variables.TELLERAException)
            ElseIf txtSecondContactFax.Text.Length > 50 Then
                txtSecondContactFax.Focus()
                Throw New Exception(Variables.TELLERASettings.SecondContactTitle & " " & lcbAltFaxLabel.LabelText & " must be 50 characters or less.", Variables.TELLERAException)
            ElseIf txtSecondContactEmail.Text.Length > 75 Then
                txtSecondContactEmail.Focus()
                Throw New Exception(Variables.TELLERASettings.SecondContactTitle & " Email Address must be 75 characters or less", Variables.TELLERAException)
            ElseIf intGroupID = 0 Then
                If Variables.TELLERASettings.AutoFillGroupFields = True Then
                    cboGroup.Focus()
                Else
                    btnGroupSearch.Focus()
                End If
                Throw New Exception(Variables.TELLERASettings.GroupTitleSingular & " is required.", Variables.TELLERAException)
            ElseIf cboFirstContact.CheckValueSelected = Constants.EMSIDNothing Then
                cboFirstContact.Focus()
                Throw New Exception(Variables.TELLERASettings.FirstContactTitle & " is required.", Variables.TELLERAException)
            ElseIf blnContactRequired AndAlso cboFirstContact.SelectedValue = -1 Then
                cboFirstContact.Focus()
                Throw New Exception(Variables.TELLERASettings.FirstContactTitle & " is required.", Variables.TELLERAException)
            ElseIf cboFirstContact.SelectedValue = 0 Then
                If txtFirstContactTemp.Text = String.Empty Then
                    txtFirstContactTemp.Focus()
                    Throw New Exception(Variables.TELLERASettings.FirstContactTitle & " Temp Contact is required.", Variables.TELLERAException)
                ElseIf txtFirstContactTemp.Text.Length > 50 Then
                    txtFirstContactTemp.Focus()
                    Throw New Exception(Variables.TELLERASettings.FirstContactTitle & " Temp Contact must be 50 characters or less.", Variables.TELLERAException)
                End If
            End If

            ' EMSIDNothing is rejected, but -1, the no-second-contact value set by GetGroup,
            ' passes.
            If cboSecondContact.CheckValueSelected = Constants.EMSIDNothing Then
                cboSecondContact.Focus()
                Throw New Exception(Variables.TELLERASettings.SecondContactTitle & " is required.", Variables.TELLERAException)
            ElseIf cboSecondContact.SelectedValue = 0 Then
                If txtSecondContactTemp.Text = String.Empty Then
                    txtSecondContactTemp.Focus()
                    Throw New Exception(Variables.TELLERASettings.SecondContactTitle & " Temp Contact is required.", Variables.TELLERAException)
                ElseIf txtSecondContactTemp.Text.Length > 50 Then
                    txtSecondContactTemp.Focus()
                    Throw New Exception(Variables.TELLERASettings.SecondContactTitle & " Temp Contact must be 50 characters or less.", Variables.TELLERAException)
                End If
            End If

            ' Verify they want to do this
            If MessageBox.Show("Existing Bookings will be overridden and set to a status of '" & cboOverrideConflictStatus.Text & "'. Is it OK to continue?", "Verify Override", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

            ' This point is reached only after the user confirms the override.
            Dim DataComponent As New DataAccessComponent
            Dim Params As SqlParameterCollection = DataComponent.ParameterCollection
            Dim arrRoomIDs As New List(Of Integer)
            Dim intCounter As Integer

            For Each drv As DataRowView In pikRooms.Rooms
                arrRoomIDs.Add(drv.Item("ID"))
            Next

            Params.Add("@EventName", SqlDbType.NVarChar).Value = txtEventName.Text
            Params.Add("@GroupID", SqlDbType.Int).Value = intGroupID
            Params.Add("@ContactID", SqlDbType.Int).Value = cboFirstContact.SelectedValue
            Params.Add("@TempContact", SqlDbType.NVarChar).Value = txtFirstContactTemp.Text
            Params.Add("@AltContactID", SqlDbType.Int).Value = cboSecondContact.SelectedValue
            Params.Add("@AltTempContact", SqlDbType.NVarChar).Value = txtSecondContactTemp.Text
            Params.Add("@Phone", SqlDbType.NVarChar).Value = txtFirstContactPhone.Text
            Params.Add("@Fax", SqlDbType.NVarChar).Value = txtFirstContactFax.Text
            Params.Add("@EmailAddress", SqlDbType.NVarChar).Value = txtFirstContactEmail.Text
            Params.Add("@AltPhone", SqlDbType.NVarChar).Value = txtSecondContactPhone.Text
            Params.Add("@AltFax", SqlDbType.NVarChar).Value = txtSecondContactFax.Text
            Params.Add("@AltEmailAddress", SqlDbType.NVarChar).Value = txtSecondContactEmail.Text
            Params.Add("@StartDate", SqlDbType.DateTime).Value = calDateStart.DateSelected
            ' The end date is sent as selected, without the 1439-minute extension that
            ' ViewBookings adds.
            Params.Add("@EndDate", SqlDbType.DateTime).Value = calDateEnd.DateSelected
            Params.Add("@StartTime", SqlDbType.DateTime).Value = timStartTime.TimeSelected
            Params.Add("@EndTime", SqlDbType.DateTime).Value = timEndTime.TimeSelected
            Params.Add("@RoomList", SqlDbType.Xml).Value = GetIDsXML(arrRoomIDs, "Rooms")
            Params.Add("@StatusID", SqlDbType.Int).Value = cboStatus.SelectedValue
            Params.Add("@ConflictStatusID", SqlDbType.Int).Value = cboOverrideConflictStatus.SelectedValue
            ' The checkbox value is sent as a bit next to the conflict status.
            Params.Add("@UpdateReservationStatus", SqlDbType.Bit).Value = chkUpdateReservationStatus.Checked
            Params.Add("@EventTypeID", SqlDbType.Int).Value = cboEventType.SelectedValue
            Params.Add("@PhoneLabel", SqlDbType.NVarChar).Value = lcbPhoneLabel.LabelText
            Params.Add("@FaxLabel", SqlDbType.NVarChar).Value = lcbFaxLabel.LabelText
            Params.Add("@AltPhoneLabel", SqlDbType.NVarChar).Value = lcbAltPhoneLabel.LabelText
            Params.Add("@AltFaxLabel", SqlDbType.NVarChar).Value = lcbAltFaxLabel.LabelText

            ' Holds whatever SetStatus last stored. It is 0 and empty unless a cancelled-type
            ' conflict status was chosen and the cancel dialog was confirmed.
            Params.Add("@CancelReasonID", SqlDbType.Int).Value = intCancelReasonID
            Params.Add("@CancelBy", SqlDbType.NVarChar).Value = strCancelBy
            Params.Add("@CancelReason", SqlDbType.NVarChar).Value = strCancelReason

            Params.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            Dim dtrResults As DataTableReader
            dtrResults = DataComponent.ExecuteReader("tellera_ADM_BumpUtility_CreateReservation", Params)

            ' NextCounter is read from the first result row. If no row comes back, intCounter
            ' stays 0 and is still passed to the navigator.
            If dtrResults.Read() Then
                intCounter = dtrResults.Item("NextCounter")
            End If
            dtrResults.Close()

            ' The MDI parent must be a BaseForm, otherwise the cast throws and the form stays
            ' open.
            CType(MdiParent, BaseForm).NewNavigator(intCounter)

            DataComponent.Dispose()
            DataComponent = Nothing
            Params = Nothing
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only from the timer tick. With no selected row, the cancel fields are left unchanged.
    ''' </summary>
    Private Sub SetStatus()
        Try
            Dim drSelected As DataRowView = cboOverrideConflictStatus.SelectedItem
            If Not drSelected Is Nothing Then
                ' Only a status whose StatusTypeID is Cancelled needs cancel details. Any other
                ' status clears them.
                If drSelected.Item("StatusTypeID") = StatusType.Cancelled Then
                    ' Launch the 'Cancel' form
                    Me.ActiveControl = chkUpdateReservationStatus
                    Dim frmCancel As New Reservations.frmBookingCancel
                    If frmCancel.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                        ' Cancelling the dialog also clears the conflict status, and
                        ' CreateReservation then rejects the empty selection until another one is
                        ' chosen.
                        cboOverrideConflictStatus.SelectNothing()
                        intCancelReasonID = 0
                        strCancelBy = String.Empty
                        strCancelReason = String.Empty
                    Else
                        intCancelReasonID = frmCancel.CancelReasonID
                        strCancelBy = frmCancel.CancelBy
                        strCancelReason = frmCancel.CancelReason
                    End If
                    frmCancel.Dispose()
                    frmCancel = Nothing
                Else
                    intCancelReasonID = 0
                    strCancelBy = String.Empty
                    strCancelReason = String.Empty
                End If
            End If
            drSelected = Nothing
            ' Cleared so a later Leave does not schedule SetStatus again unless the text changes.
            blnSetStatus = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
