' Prepares the third wizard panel and keeps its contact and group fields in step with what the
' user picks. SetPanel3MainData and SetPanel3AddBookingsMainData bind the lookup combos only while
' blnPanel3DataIsSet is False, then set that shared flag, so later visits only refresh the values
' that depend on other panels. SetFirstContact and SetSecondContact copy phone, fax and email from
' the chosen contact row, falling back to the group-level strGroup* values. SetGroup checks a
' newly left group's alerts and can undo the group and contact choices. Nearly every path ends by
' re-evaluating required-field markers through SetRequiredField.
#Region " Imports "

Imports System.Net
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Extensions
Imports TELLERA.Common.Controls
Imports TELLERA.Configuration
Imports TELLERA.Reservations.Constants
Imports TELLERA.Reservations.Locker

#End Region

Partial Public Class frmReservationWizard
    Inherits GenericForm

#Region " Declarations "

    'Web Requests

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Fills the first-contact phone, fax and email from the row selected in cboFirstContact. It
    ''' only does this when a contact is chosen and a group is loaded; otherwise it restores the
    ''' default labels and clears the fields.
    ''' </summary>
    Private Sub SetFirstContact()

        Try

            'Set the first contact
            txtFirstContactPhone.Text = String.Empty
            txtFirstContactFax.Text = String.Empty
            txtFirstContactEmail.Text = String.Empty

            ' Both tests must pass, so a contact picked while intGroupID is still 0 goes to the
            ' clearing branch.
            If Not cboFirstContact.CheckValueSelected = Constants.EMSIDNothing AndAlso intGroupID <> 0 Then

                Dim dr As DataRowView = cboFirstContact.SelectedItem

                ' Phone, fax and email each fall back on their own. For example, a contact with a
                ' phone but an empty Fax column shows its own phone and label next to the group's
                ' fax and fax label.
                If Not Common.Globals.Functions.Nz(dr("Phone"), String.Empty).Length = 0 Then
                    lcbPhoneLabel.LabelText = dr("PhoneLabel")
                    txtFirstContactPhone.Text = dr("Phone")
                Else
                    lcbPhoneLabel.LabelText = strGroupPhoneLabel
                    txtFirstContactPhone.Text = strGroupPhone
                End If

                If Not Common.Globals.Functions.Nz(dr("Fax"), String.Empty).Length = 0 Then
                    lcbFaxLabel.LabelText = dr("FaxLabel")
                    txtFirstContactFax.Text = dr("Fax")
                Else
                    lcbFaxLabel.LabelText = strGroupFaxLabel
                    txtFirstContactFax.Text = strGroupFax
                End If

                If Not Common.Globals.Functions.Nz(dr("EmailAddress"), String.Empty).Length = 0 Then
                    txtFirstContactEmail.Text = dr("EmailAddress")
                Else
                    txtFirstContactEmail.Text = strGroupEmailAddress
                End If

                txtFirstContactTemp.Text = String.Empty

                ' A selected value of 0 opens the free-text name box. Focus moves there only if
                ' the combo itself has focus, so calls made from code, such as the one in
                ' SetGroup, leave focus where it is.
                If cboFirstContact.SelectedValue = 0 Then
                    txtFirstContactTemp.Enabled = True
                    lblFirstContactTemp.Enabled = True
                    If cboFirstContact.Focused Then
                        txtFirstContactTemp.Focus()
                    End If
                Else
                    txtFirstContactTemp.Enabled = False
                    lblFirstContactTemp.Enabled = False
                End If

            Else

                ' Without a contact, or without a group, the labels go back to the configured
                ' defaults.
                lcbPhoneLabel.LabelText = TELLERASettings.DefaultPhone1Label
                lcbFaxLabel.LabelText = TELLERASettings.DefaultPhone2Label

                txtFirstContactTemp.Text = String.Empty
                txtFirstContactPhone.Text = String.Empty
                txtFirstContactFax.Text = String.Empty
                txtFirstContactEmail.Text = String.Empty
                lblFirstContactTemp.Enabled = False
                txtFirstContactTemp.Enabled = False

            End If

            ' The panel is enabled in both branches. SetSecondContact, by contrast, disables its
            ' panel when nothing is chosen.
            pnlFirstContactInfo.Enabled = True
            Me.SetRequiredField(CType(ReservationRequiredFields.FirstContactPhone, ReservationRequiredFields))
            Me.SetRequiredField(CType(ReservationRequiredFields.FirstContactFax, ReservationRequiredFields))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the group alert check once each time blnCheckGroupStatusOnLeave is raised, then always
    ''' refreshes the contact, group, source and event-type required markers.
    ''' </summary>
    Private Sub SetGroup()

        Try

            If Me.blnCheckGroupStatusOnLeave Then

                ' The flag is cleared before any other work. An exception caught below therefore
                ' does not cause the same check to repeat on the next leave.
                Me.blnCheckGroupStatusOnLeave = False

                Me.GetGroup(True, False)

                If Not cboGroup.CheckValueSelected = Constants.EMSIDNothing Then
                    Dim drSelected As DataRowView = cboGroup.SelectedItem

                    ' Alerts are shown only when the group has any. For GroupStatusID -22 the
                    ' dialog can be cancelled, and Cancel undoes the selection; for any other
                    ' status the dialog result is ignored.
                    If AlertsExist(Me.intGroupID) Then

                        If CInt(drSelected("GroupStatusID")) = -22 Then
                            If DisplayAlerts(Me.intGroupID, 0, 0, 0, 0, True) = Windows.Forms.DialogResult.Cancel Then

                                'reset the combo box to no value selected
                                cboGroup.SelectedItem = Nothing
                                ' Cancelling sets intGroupID to 0 before SetFirstContact runs, so
                                ' SetFirstContact takes its clearing branch. The contact lists are
                                ' rebound with List.Contacts(0, …) to drop any contact just added.
                                Me.intGroupID = 0

                                'Reset both combos to get rid of the newly added contact
                                cboFirstContact.DataSource = List.Contacts(0, True, True)
                                cboFirstContact.DisplayMember = "Description"
                                cboFirstContact.ValueMember = "ID"
                                cboFirstContact.SelectedValue = -1
                                Me.SetFirstContact()
                                txtFirstContactTemp.Text = String.Empty
                                txtFirstContactPhone.Text = String.Empty
                                txtFirstContactFax.Text = String.Empty
                                txtFirstContactEmail.Text = String.Empty
                                cboFirstContact.Enabled = False
                                lblFirstContact.Enabled = False
                                btnNewContact.Enabled = False
                                pnlFirstContactInfo.Enabled = False

                                ' The value -1 sends SetSecondContact into its clearing branch,
                                ' which also disables pnlSecondContactInfo.
                                cboSecondContact.DataSource = List.Contacts(0, True, True)
                                cboSecondContact.DisplayMember = "Description"
                                cboSecondContact.ValueMember = "ID"
                                cboSecondContact.SelectedValue = -1
                                Me.SetSecondContact()
                                cboSecondContact.Enabled = False
                                lblSecondContact.Enabled = False
                                pnlSecondContactInfo.Enabled = False

                            End If
                        Else
                            DisplayAlerts(Me.intGroupID)
                        End If

                    End If

                End If

            End If

            ' These markers are refreshed on every call, whether or not the alert check ran.
            Me.SetRequiredField(CType(ReservationRequiredFields.Contact1Method, ReservationRequiredFields))
            Me.SetRequiredField(CType(ReservationRequiredFields.FirstContactPhone, ReservationRequiredFields))
            Me.SetRequiredField(CType(ReservationRequiredFields.FirstContactFax, ReservationRequiredFields))
            Me.SetRequiredField(CType(ReservationRequiredFields.SecondContact, ReservationRequiredFields))
            Me.SetRequiredField(CType(ReservationRequiredFields.SecondContactTemp, ReservationRequiredFields))

            Me.SetRequiredField(CType(ReservationRequiredFields.Group, ReservationRequiredFields))
            Me.SetRequiredField(CType(ReservationRequiredFields.ReservationSource, ReservationRequiredFields))
            Me.SetRequiredField(CType(ReservationRequiredFields.EventType, ReservationRequiredFields))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the add-bookings event type and setup type combos once, guarded by the same
    ''' blnPanel3DataIsSet flag that SetPanel3MainData uses. It then copies the current setup type
    ''' and capacity on every call.
    ''' </summary>
    Private Sub SetPanel3AddBookingsMainData()

        If Not Me.blnPanel3DataIsSet Then
            ' Keeps one connection open across the several List calls. The Finally block turns
            ' this off even if a load throws.
            DataAccessComponent.PersistConnection = True
            Try
                cboAddBookingsEventType.DataSource = List.EventTypes(True)
                cboAddBookingsEventType.DisplayMember = "Description"
                cboAddBookingsEventType.ValueMember = "ID"

                cboAddBookingsSetupType.DataSource = List.SetupTypes(True, False, True)
                cboAddBookingsSetupType.DisplayMember = "Description"
                cboAddBookingsSetupType.ValueMember = "ID"

                ' A nonzero reservation status means an existing reservation, so its saved event
                ' type is preselected.
                If Me.intReservationStatusID <> 0 Then
                    cboAddBookingsEventType.SelectedValue = Me.intReservationEventTypeID
                End If
            Finally
                DataAccessComponent.PersistConnection = False
            End Try

            Me.SetRequiredField(CType(ReservationRequiredFields.[SetupCount], ReservationRequiredFields))
            Me.SetRequiredField(CType(ReservationRequiredFields.[EventType], ReservationRequiredFields))
            Me.SetRequiredField(CType(ReservationRequiredFields.[SetupType], ReservationRequiredFields))
            Me.SetRequiredField(CType(ReservationRequiredFields.[SetupType], ReservationRequiredFields))
            Me.SetRequiredField(CType(ReservationRequiredFields.Resources, ReservationRequiredFields))

            Me.blnPanel3DataIsSet = True
        End If

        ' This sits outside the guard, so a setup type changed on an earlier panel is picked up on
        ' every visit; -1 leaves the current choice alone.
        If cboSetupType.SelectedValue <> -1 Then
            cboAddBookingsSetupType.SelectedValue = cboSetupType.SelectedValue
        End If

        ' The count is defaulted only when it is still 0. For example, a count of 0 with capacity
        ' 50 becomes 50, while a count of 30 stays 30.
        If txtAddBookingsSetupCount.Value = 0 Then
            txtAddBookingsSetupCount.Value = txtCapacity.Value
        End If

    End Sub

    ''' <summary>
    ''' Binds all main-panel lookups and user defaults on the first visit. On later visits it only
    ''' resyncs the room setup type. Calendar style and UDF visibility are handled on every call.
    ''' </summary>
    Private Sub SetPanel3MainData()

        ' RowFilter is applied to this view below, and a Count of 0 means no required-field
        ' settings row has that ID.
        Dim dvSettings As DataView = TELLERASettings.ReservationWizardRequiredFields

        ' Calendar style is required only while rdoCalendarExchange is checked. This is
        ' re-evaluated on each call, even after the data is set.
        If rdoCalendarExchange.Checked Then
            Me.SetRequiredField(CType(ReservationRequiredFields.CalendarStyle, ReservationRequiredFields))
        Else
            Me.RemoveRequiredField(CType(ReservationRequiredFields.CalendarStyle, ReservationRequiredFields))
        End If

        If Not Me.blnPanel3DataIsSet Then

            DataAccessComponent.PersistConnection = True
            Try
                cboEventCoordinator.DataSource = List.EventCoordinators()
                cboEventCoordinator.DisplayMember = "Description"
                cboEventCoordinator.ValueMember = "ID"

                cboCalendarStyle.DataSource = List.CalendarStyles(True)
                cboCalendarStyle.DisplayMember = "Description"
                cboCalendarStyle.ValueMember = "ID"

                ' If no settings row has ID 15, SelectNothingFlag is switched off and value 0 is
                ' selected, so the combo starts on an entry instead of empty.
                dvSettings.RowFilter = "ID = " & 15
                If dvSettings.Count = 0 Then
                    cboCalendarStyle.SelectNothingFlag = False
                    cboCalendarStyle.SelectedValue = 0
                End If

                lblCalendarStyle.Visible = TELLERASettings.UseCalendarStyles
                cboCalendarStyle.Visible = TELLERASettings.UseCalendarStyles

                cboEventType.DataSource = List.EventTypes(True)
                cboEventType.DisplayMember = "Description"
                cboEventType.ValueMember = "ID"

                cboReservationSource.DataSource = List.ReservationSources(True)
                cboReservationSource.DisplayMember = "Description"
                cboReservationSource.ValueMember = "ID"

                ' With AutoFillGroupFields, the group combo searches as the user types. The query
                ' is wrapped in % and each * becomes %, so "ab*c" is sent as "%ab%c%", with 100
                ' also passed to List.Groups.
                If TELLERASettings.AutoFillGroupFields Then
                    cboGroup.Visible = True
                    txtGroup.Visible = False
                    cboGroup.DisplayMember = "Description"
                    cboGroup.ValueMember = "ID"
                    cboGroup.SearchFunction = Function(query) List.Groups(False, False, "%" & query.Replace("*", "%") & "%", 100)
                Else
                    cboGroup.Visible = False
                    txtGroup.Visible = True
                End If

                ' Both contact combos start with value -1 until a group supplies real contacts.
                cboFirstContact.DataSource = List.Contacts(0, True, True)
                cboSecondContact.DataSource = List.Contacts(0, True, True)
                cboFirstContact.SelectedValue = -1
                cboSecondContact.SelectedValue = -1

                cboRoomSetupType.DataSource = List.SetupTypes(True, False, True)
                cboRoomSetupType.DisplayMember = "Description"
                cboRoomSetupType.ValueMember = "ID"
                ' If no setup type was chosen earlier, the start value depends on the settings row
                ' with ID 2: -10 when that row is absent, 0 when it is present.
                If cboSetupType.SelectedValue = -1 Then
                    dvSettings.RowFilter = "ID = " & 2
                    If dvSettings.Count = 0 Then
                        cboRoomSetupType.SelectedValue = -10
                    Else
                        cboRoomSetupType.SelectedValue = 0
                    End If
                Else
                    If cboSetupType.CheckValueSelected <> Constants.EMSIDNothing Then
                        cboRoomSetupType.SelectedValue = cboSetupType.SelectedValue
                    End If
                End If

                cboRatePlan.DataSource = List.RatePlans(True)
                cboRatePlan.DisplayMember = "Description"
                cboRatePlan.ValueMember = "ID"

                cboPaymentType.DataSource = List.PaymentTypes(True)
                cboPaymentType.DisplayMember = "Description"
                cboPaymentType.ValueMember = "ID"

                cboSalesCategory.DataSource = List.SalesCategories(True)
                cboSalesCategory.DisplayMember = "Description"
                cboSalesCategory.ValueMember = "ID"

                cboSalesPerson.DataSource = List.SalesPersons()
                cboSalesPerson.DisplayMember = "Description"
                cboSalesPerson.ValueMember = "ID"
            Finally
                DataAccessComponent.PersistConnection = False
            End Try

            ' Defaults are applied after all lists are bound, so that each SelectedValue can find
            ' its item. The coordinator defaults to the current user only when both the setting
            ' and the user's EventCoordinator flag are true.
            txtSetupCount.Value = txtCapacity.Value

            txtEventName.Text = TELLERAUser.DefaultEventName
            cboEventType.SelectedValue = TELLERAUser.DefaultEventTypeID
            cboReservationSource.SelectedValue = TELLERAUser.DefaultReservationSourceID
            If TELLERASettings.DefaultEventCoordinator AndAlso TELLERAUser.EventCoordinator Then
                cboEventCoordinator.SelectedValue = TELLERAUser.ID
            End If

            Me.SetUDFs()

            Me.ResetWebUser()

            Me.SetRequiredField(CType(ReservationRequiredFields.None, ReservationRequiredFields))

            ' The flag is set last. A later call, from either this method or
            ' SetPanel3AddBookingsMainData, then skips every load above.
            Me.blnPanel3DataIsSet = True

        Else

            'Set values if coming back and not just clicking next/back

            If objWebRequest Is Nothing AndAlso cboSetupType.Enabled Then

                ' On a revisit this runs only without a web request and while cboSetupType is
                ' enabled. Setup count is reset to capacity only when a setup type was chosen;
                ' otherwise the start value is chosen by the same ID 2 rule used on the first
                ' visit.
                If cboSetupType.SelectedValue <> -1 Then
                    cboRoomSetupType.SelectedValue = cboSetupType.SelectedValue
                    txtSetupCount.Value = txtCapacity.Value
                Else
                    dvSettings.RowFilter = "ID = " & 2
                    If dvSettings.Count = 0 Then
                        cboRoomSetupType.SelectedValue = -10
                    Else
                        cboRoomSetupType.SelectedValue = 0
                    End If
                End If

                Me.SetRequiredField(CType(ReservationRequiredFields.[SetupType], ReservationRequiredFields))

            End If

        End If

        ' Runs on both first and later visits whenever the wizard template changed.
        If Me.blnWizardTemplateChanged Then
            'SetUDFs to set visibility etc...
            Me.SetUDFs(True)
        End If

    End Sub

    ''' <summary>
    ''' Mirrors SetFirstContact for the second contact, with three differences: it does not depend
    ''' on a group, it treats -1 as no selection, and it disables pnlSecondContactInfo when nothing
    ''' is chosen.
    ''' </summary>
    Private Sub SetSecondContact()

        Try

            'Set the second contact
            txtSecondContactPhone.Text = String.Empty
            txtSecondContactFax.Text = String.Empty
            txtSecondContactEmail.Text = String.Empty

            ' Here -1 is rejected explicitly, the value SetGroup and SetPanel3MainData use to
            ' clear this combo.
            If Not cboSecondContact.CheckValueSelected = Constants.EMSIDNothing AndAlso Not cboSecondContact.CheckValueSelected = -1 Then

                Dim dr As DataRowView = cboSecondContact.SelectedItem

                If Not Common.Globals.Functions.Nz(dr("Phone"), "").Length = 0 Then
                    lcbAltPhoneLabel.LabelText = dr("PhoneLabel")
                    txtSecondContactPhone.Text = dr("Phone")
                Else
                    lcbAltPhoneLabel.LabelText = strGroupPhoneLabel
                    txtSecondContactPhone.Text = strGroupPhone
                End If

                If Not Common.Globals.Functions.Nz(dr("Fax"), "").Length = 0 Then
                    lcbAltFaxLabel.LabelText = dr("FaxLabel")
                    txtSecondContactFax.Text = dr("Fax")
                Else
                    lcbAltFaxLabel.LabelText = strGroupFaxLabel
                    txtSecondContactFax.Text = strGroupFax
                End If

                If Not Common.Globals.Functions.Nz(dr("EmailAddress"), "").Length = 0 Then
                    txtSecondContactEmail.Text = dr("EmailAddress")
                Else
                    txtSecondContactEmail.Text = strGroupEmailAddress
                End If

                txtSecondContactTemp.Text = String.Empty

                If cboSecondContact.SelectedValue = 0 Then
                    txtSecondContactTemp.Enabled = True
                    lblSecondContactTemp.Enabled = True
                    ' Unlike the first contact, focus moves to the name box whenever value 0 is
                    ' selected, even when the change was made from code.
                    txtSecondContactTemp.Focus()
                Else
                    txtSecondContactTemp.Enabled = False
                    lblSecondContactTemp.Enabled = False
                End If

                pnlSecondContactInfo.Enabled = True

            Else

                lcbAltPhoneLabel.LabelText = TELLERASettings.DefaultPhone1Label
                lcbAltFaxLabel.LabelText = TELLERASettings.DefaultPhone2Label
                txtSecondContactTemp.Text = String.Empty
                txtSecondContactPhone.Text = String.Empty
                txtSecondContactFax.Text = String.Empty
                txtSecondContactEmail.Text = String.Empty
                lblSecondContactTemp.Enabled = False
                txtSecondContactTemp.Enabled = False
                pnlSecondContactInfo.Enabled = False

            End If

            Me.SetRequiredField(CType(ReservationRequiredFields.SecondContact, ReservationRequiredFields))
            Me.SetRequiredField(CType(ReservationRequiredFields.SecondContactTemp, ReservationRequiredFields))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Records the field name from the first call made while objErrorList already holds errors. The
    ''' Static flag keeps that choice across calls until strSelectedFieldName is Nothing again. For
    ''' example, a call with field A on an empty list records nothing; if B's check then adds an
    ''' error, the call for B records B, and a later call for C does not replace it.
    ''' </summary>
    Private Sub SetSelectedField(ByRef objErrorList As ErrorList, ByVal strFieldName As String)

        Static blnFieldIsSet As Boolean

        ' Setting strSelectedFieldName back to Nothing is the only reset, and it rearms the Static
        ' flag for the next validation pass.
        If Me.strSelectedFieldName Is Nothing Then
            blnFieldIsSet = False
        End If

        ' ErrorsExist is tested on the whole list, not on errors for strFieldName alone.
        If Not blnFieldIsSet AndAlso objErrorList.ErrorsExist Then
            Me.strSelectedFieldName = strFieldName
            blnFieldIsSet = True
        End If

    End Sub

#End Region

End Class
