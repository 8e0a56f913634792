' Loads one notification rule (objCurrentNotificationRule) into the wizard's controls and keeps
' the category-dependent controls in step with later user choices. FillForm runs once and copies
' the rule into checkboxes, pickers and combos. Without the UserGroups license it also narrows the
' category list, and it saves the result as the base category filter. SetCategories rebuilds the
' category combo from that base filter, and SetCategory then reloads resources, groupings and
' states for the chosen category. The combo handlers write choices back to the rule or adjust
' value limits, and each ends by refreshing the summary. blnLoaded stays False until FillForm
' finishes, so SetCategory leaves the rule's saved resource and state selections alone during the
' first load.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.LicenseEnums

Partial Public Class frmNotificationRuleWizard
	Inherits GenericForm

	''' <summary>
	''' Handles both commit and validation of the state combo. For a single choice it rewrites the
	''' Selected flag on every row of the rule's States table. A MultipleSelections choice is passed
	''' to GetMultipleStates instead.
	''' </summary>
	Private Sub cboState_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboState.SelectionChangeCommitted, cboState.SelectedValueValidated
        Try
            If cboState.SelectedValue <> MultipleSelections Then
                For i As Integer = 0 To objCurrentNotificationRule.States.Count - 1
                    ' A row is deselected when its ID differs from the chosen value, or when the
                    ' value is -1 or -9999. Example: with rows 3, 5 and 7 and a choice of 5, only
                    ' row 5 gets Selected = 1. With -1, all three get 0.
                    If objCurrentNotificationRule.States.Table.Rows(i)("ID").ToString() <> cboState.SelectedValue Or cboState.SelectedValue = -1 Or cboState.SelectedValue = -9999 Then
                        objCurrentNotificationRule.States.Table.Rows(i)("Selected") = 0
                    Else
                        objCurrentNotificationRule.States.Table.Rows(i)("Selected") = 1
                    End If
                Next
                ' AcceptChanges makes the new flags the table's unchanged baseline rather than
                ' leaving them as pending row edits.
                objCurrentNotificationRule.States.Table.AcceptChanges()
            Else
                GetMultipleStates()
            End If
            ' Refreshed on both branches so the summary reflects the new state selection.
            SetNotificationRuleSummary()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
	End Sub

	''' <summary>
	''' Swaps the days and hours panels and keeps numDaySensitivity inside the range of the chosen
	''' unit: 1 to 999 for days, 1 to 24 for hours (the minimum is set in FillForm).
	''' </summary>
	Private Sub cboSensitivityType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSensitivityType.SelectionChangeCommitted, cboSensitivityType.SelectedValueValidated
        Try
            If cboSensitivityType.SelectedValue = NotificationRuleSensitivityType.Days Then
                pnlDaysSensitivity.Visible = True
                pnlHoursSensitivity.Visible = False
                If numDaySensitivity.Value = 8 Then
                    numDaySensitivity.Value = 7
                End If
                numDaySensitivity.MaximumValue = 999
            ElseIf cboSensitivityType.SelectedValue = NotificationRuleSensitivityType.Hours Then
                pnlHoursSensitivity.Visible = True
                pnlDaysSensitivity.Visible = False
                If numDaySensitivity.Value = 7 Then
                    numDaySensitivity.Value = 8
                End If
                ' The value is brought into range before the maximum drops to 24. Example: 30 days
                ' switched to hours becomes 8, while 12 days stays 12.
                If numDaySensitivity.Value > 24 Then
                    numDaySensitivity.Value = 8
                End If
                numDaySensitivity.MaximumValue = 24
            End If
            SetNotificationRuleSummary()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

	''' <summary>
	''' Only refreshes the summary. No rule field is written here.
	''' </summary>
	Private Sub cboBookingStartTime_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBookingStartTime.SelectionChangeCommitted, cboBookingStartTime.SelectedValueValidated
        Try
            SetNotificationRuleSummary()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
	End Sub

	''' <summary>
	''' Called once to load the rule. The order matters: the base category filter must be saved
	''' before SetCategories runs, categories must be bound before the resources and states are
	''' selected, and blnLoaded is set only at the very end.
	''' </summary>
	Private Sub FillForm()
        Try
            If Not TELLERASettings.LicenseKeys.Contains(LicenseKey.UserGroups) Then

                'If the user has previously not had the UserGroups license they only the option of New Booking. Therefore, they 
                'get all triggers, sources, etc. auto-selected by default and effectively hidden. This is done so that when user
                'groups are added you have no work to do constantly selecting everything or memorizing settings. In any case,
                'make sure that everything is selected.
                chkClient.Checked = True
                chkWeb.Checked = True
                chkNewBookings.Checked = True
                chkBookingDateTimeChanges.Checked = True
                chkBookingRoomChanges.Checked = True
                chkBookingStatusChanges.Checked = True
                chkNewServiceOrders.Checked = True
                chkServiceOrderChanges.Checked = True
                chkServiceOrderDeletionCancellations.Checked = True

                'Don't show sources since they don't need to choose at this point.
                gbSource.Visible = False

                ' Hide Extra Notification Types
                rdoVIP.Visible = False
                rdoWebUser.Visible = False
                rdoUDF.Visible = False

                ' Hide Extra Triggers
                chkNewBookings.Visible = False
                chkBookingDateTimeChanges.Visible = False
                chkBookingRoomChanges.Visible = False
                chkBookingStatusChanges.Visible = False
                chkNewServiceOrders.Visible = False
                chkServiceOrderChanges.Visible = False
                chkServiceOrderDeletionCancellations.Visible = False
                ' Moves the sensitivity box up to where the hidden trigger checkboxes began, and
                ' the hours label with it, so no blank gap is left.
                numDaySensitivity.Top = chkNewBookings.Top
                lblHoursSensitivityOf.Top = numDaySensitivity.Top

                'Turn off subject line and labels.
                lblSubjectLine.Visible = False
                txtEmailSubjectLine.Visible = False

                'Hide notification legend.
                gbLegend.Visible = False

                'Hide users.
                pnlTELLERAUsers.Visible = False

                ' Fill frame area
                pnlEmail.Dock = DockStyle.Fill

                'You can't override triggers setup.
                rdoBooking.Enabled = Not objCurrentNotificationRule.LockNewBookingRules

            End If

            ' Both panels start hidden. The service-order fields panel is shown again further down
            ' only when the rule has a category other than -9999.
            pnlServiceOrderAdditionalFields.Visible = False
            pnlUDF.Visible = False
            ' If the sensitivity type is neither Days nor Hours, both panels keep their designer
            ' visibility.
            If objCurrentNotificationRule.SensitivityType = NotificationRuleSensitivityType.Days Then
                pnlDaysSensitivity.Visible = True
                pnlHoursSensitivity.Visible = False
            ElseIf objCurrentNotificationRule.SensitivityType = NotificationRuleSensitivityType.Hours Then
                pnlHoursSensitivity.Visible = True
                pnlDaysSensitivity.Visible = False
            End If

            txtDescription.Text = objCurrentNotificationRule.Description
            ' The checkbox is the inverse of the rule's Active flag.
            chkInactive.Checked = Not objCurrentNotificationRule.Active


            ' Fill object listpickers
            rpRooms.ParentID = objCurrentNotificationRule.ID
            ' Each list below uses the collection already on the rule if it has one, and otherwise
            ' fetches it. Users are fetched with parent ID 0, while email addresses, statuses and
            ' event types use the rule's ID.
            If objCurrentNotificationRule.Rooms IsNot Nothing Then
                rpRooms.Rooms = objCurrentNotificationRule.Rooms
            End If
            If objCurrentNotificationRule.Users IsNot Nothing Then
                pikUsers.Items = objCurrentNotificationRule.Users
            Else
                pikUsers.Items = TELLERA.Common.List.Users(UserParentType.Notification, 0)
            End If
            If objCurrentNotificationRule.EmailAddresses IsNot Nothing Then
                dvwEmailAddresses = objCurrentNotificationRule.EmailAddresses
            Else
                dvwEmailAddresses = TELLERA.Common.List.NotificationRuleEmailAddresses(objCurrentNotificationRule.ID)
            End If

            ' Deletion is enabled whichever source the view came from, so addresses can be removed
            ' in either case.
            dvwEmailAddresses.AllowDelete = True

            If objCurrentNotificationRule.Statuses IsNot Nothing Then
                pikStatuses.Items = objCurrentNotificationRule.Statuses
            Else
                pikStatuses.Items = TELLERA.Common.List.Statuses(StatusParentType.Notification, objCurrentNotificationRule.ID)
            End If

            If objCurrentNotificationRule.EventTypes IsNot Nothing Then
                pikEventTypes.Items = objCurrentNotificationRule.EventTypes
            Else
                pikEventTypes.Items = TELLERA.Common.List.EventTypes(EventTypeParentType.Notification, objCurrentNotificationRule.ID)
            End If

            Dim dvw As DataRowView
            ' Source checkboxes are only ever turned on, never off. A source not found in the rows
            ' keeps its earlier state, which is already checked when the license is absent.
            If objCurrentNotificationRule.Sources IsNot Nothing Then
                For Each dvw In objCurrentNotificationRule.Sources
                    If dvw("Source") = NotificationSource.PC_Client Then
                        chkClient.Checked = True
                    ElseIf dvw("Source") = NotificationSource.Web_Client Then
                        chkWeb.Checked = True
                    End If
                Next
            Else
                ' A rule with no sources gets the default source list for NewBookings, and both
                ' boxes are ticked to match it.
                objCurrentNotificationRule.Sources = TELLERA.Common.List.NotificationRuleSources(NotificationType.NewBookings)
                chkClient.Checked = True
                chkWeb.Checked = True
            End If

            ' Configure options
            Select Case objCurrentNotificationRule.NotificationType
                ' Picks the type radio buttons and the sensitivity value. Only a new NewBookings
                ' rule (ID 0) takes the control's DefaultValue. VIP and web-user rules leave
                ' numDaySensitivity untouched. A ServiceOrders rule with VisitorCheckIn appears as
                ' the attendees option.
                Case NotificationType.NewBookings
                    rdoBooking.Checked = True
                    rdoBookingInformation.Checked = True
                    If objCurrentNotificationRule.ID <> 0 Then
                        numDaySensitivity.Value = objCurrentNotificationRule.DaySensitivity
                    Else
                        numDaySensitivity.Value = numDaySensitivity.DefaultValue
                    End If
                Case NotificationType.Reservations
                    rdoBooking.Checked = True
                    rdoReservationInformation.Checked = True
                    numDaySensitivity.Value = objCurrentNotificationRule.DaySensitivity
                Case NotificationType.ServiceOrders
                    If objCurrentNotificationRule.VisitorCheckIn Then
                        rdoAttendees.Checked = True
                    Else
                        rdoServiceOrder.Checked = True
                    End If
                    numDaySensitivity.Value = objCurrentNotificationRule.DaySensitivity
                Case NotificationType.VIPBookings
                    rdoVIP.Checked = True
                Case NotificationType.WebUserRegistration
                    rdoWebUser.Checked = True
                Case NotificationType.UserDefinedField
                    rdoUDF.Checked = True
                    numDaySensitivity.Value = objCurrentNotificationRule.DaySensitivity
            End Select

            ' Each stored trigger ticks its checkbox, and unknown trigger types are ignored. A
            ' rule without triggers receives the NewBookings defaults, but no checkbox is ticked
            ' from them here.
            If objCurrentNotificationRule.Triggers IsNot Nothing Then
                For Each dvw In objCurrentNotificationRule.Triggers
                    Select Case CInt(dvw("TriggerType"))
                        Case NotificationTriggerType.DateTimeChange
                            chkBookingDateTimeChanges.Checked = True
                        Case NotificationTriggerType.RoomChange
                            chkBookingRoomChanges.Checked = True
                        Case NotificationTriggerType.StatusChange
                            chkBookingStatusChanges.Checked = True
                        Case NotificationTriggerType.NewBooking
                            chkNewBookings.Checked = True
                        Case NotificationTriggerType.NewServiceOrder
                            chkNewServiceOrders.Checked = True
                        Case NotificationTriggerType.ServiceOrderChanges
                            chkServiceOrderChanges.Checked = True
                        Case NotificationTriggerType.ServiceOrderDeletionCancellation
                            chkServiceOrderDeletionCancellations.Checked = True
                    End Select
                Next
            Else
                objCurrentNotificationRule.Triggers = TELLERA.Common.List.NotificationRuleTriggers(NotificationType.NewBookings)
            End If

            ' Set up categories.
            dvwCategories = TELLERA.Common.List.Categories(True, True, True, False, True, False, True, Not TELLERASettings.LicenseKeys.Contains(LicenseKey.UserGroups))

            ' Without the license, a rule may use only its own category or one with no rules yet.
            ' Any existing filter F is kept: for category 12 it becomes "(F) AND (ID = 12 OR
            ' RulesExist = 0)".
            If Not TELLERASettings.LicenseKeys.Contains(LicenseKey.UserGroups) Then
                If objCurrentNotificationRule.CategoryID <> 0 Then
                    If dvwCategories.RowFilter = String.Empty Then
                        'ID = nrObj.CategoryID or this one is the one that no one else is using.
                        dvwCategories.RowFilter = "ID = " & objCurrentNotificationRule.CategoryID & " OR RulesExist = 0"
                    Else
                        dvwCategories.RowFilter = "(" & dvwCategories.RowFilter & ") AND (ID = " & objCurrentNotificationRule.CategoryID & " OR RulesExist = 0)"
                    End If
                Else
                    'This is new and the one category is free.  It will be automatically selected in the cboCategories loading.
                    If dvwCategories.RowFilter = String.Empty Then
                        'Only those without rules can be chosen.
                        dvwCategories.RowFilter = "RulesExist = 0"
                    Else
                        dvwCategories.RowFilter = "(" & dvwCategories.RowFilter & ") AND RulesExist = 0"
                    End If
                End If
            End If
            ' Saved as the base filter, so SetCategories can rebuild the attendee-only filter from
            ' it each time instead of stacking clauses on the view.
            strCategoriesFilter = dvwCategories.RowFilter

            ' SetCategories does nothing while strCategoriesFilter is Nothing, so it must run
            ' after the line above. It also calls SetCategory, which is harmless here because
            ' blnLoaded is still False.
            SetCategories()

            cboUDFType.DataSource = TELLERA.Common.LocalList.ParentTypes(True, True, False, True, False, False, False, False, False, False, True, False)
            ' The UDF type is selected before the definitions list for that same type is loaded.
            cboUDFType.SelectedValue = objCurrentNotificationRule.UDFParentType

            cboUDF.DataSource = TELLERA.Common.List.UDFDefinitions(objCurrentNotificationRule.UDFParentType, True)

            cboEmailFormat.DataSource = TELLERA.Common.LocalList.EmailFormats()
            cboSensitivityType.DataSource = TELLERA.Common.LocalList.NotificationRuleSensitivityTypes()
            cboSensitivityType.SelectedValue = objCurrentNotificationRule.SensitivityType
            ' The maximum follows the selected unit: 999 for days, 24 for hours. For any other
            ' type it is left as it was.
            numDaySensitivity.MinimumValue = 1
            If cboSensitivityType.SelectedValue = NotificationRuleSensitivityType.Days Then
                numDaySensitivity.MaximumValue = 999
            End If
            If cboSensitivityType.SelectedValue = NotificationRuleSensitivityType.Hours Then
                numDaySensitivity.MaximumValue = 24
            End If
            cboBookingStartTime.DataSource = TELLERA.Common.LocalList.NotificationRuleBookingTimes()
            cboBookingStartTime.SelectedValue = objCurrentNotificationRule.BookingStartTime


            ' Set up group policy checkbox.
            chkGroupPolicy.Checked = objCurrentNotificationRule.GroupPolicy


            'You can not change the groupPolicy if a different type exists
            chkGroupPolicy.Enabled = Not objCurrentNotificationRule.NotificationsExistSpecificUsers

            ' Set up setuptypes
            GetSetupTypes(objCurrentNotificationRule.SetupTypeID)
            ' The flag is cleared before assigning SelectedValue, the same pattern used for
            ' cboUDFValue and cboCategory below. Without a UDF, the value list is loaded for
            ' definition 0.
            If objCurrentNotificationRule.UDFID <> 0 Then
                cboUDF.SelectNothingFlag = False
                cboUDF.SelectedValue = objCurrentNotificationRule.UDFID

                cboUDFValue.DataSource = TELLERA.Common.List.UDFDefinitionItems(objCurrentNotificationRule.UDFID, False)
                If objCurrentNotificationRule.UDFValue <> 0 Then
                    cboUDFValue.SelectNothingFlag = False
                    cboUDFValue.SelectedValue = objCurrentNotificationRule.UDFValue
                End If
            Else
                cboUDFValue.DataSource = TELLERA.Common.List.UDFDefinitionItems(0, False)
            End If

            ' Set up category and other data.
            If objCurrentNotificationRule.CategoryID <> 0 Then

                cboCategory.SelectNothingFlag = False
                cboCategory.SelectedValue = objCurrentNotificationRule.CategoryID
                ' A category of -9999 hides the service-order fields, matching the check in
                ' SetCategory.
                If cboCategory.SelectedValue <> -9999 Then
                    pnlServiceOrderAdditionalFields.Visible = True
                Else
                    pnlServiceOrderAdditionalFields.Visible = False
                End If

                ' Groupings and resources are loaded for the category before the rule's grouping
                ' and resources are applied to them.
                GetCategoryGroups(objCurrentNotificationRule.CategoryID)
                GetResources(objCurrentNotificationRule.CategoryID)
                'set the value of the grouping if one was selected.
                If objCurrentNotificationRule.CategoryGroupID <> -1 Then
                    cbo_Grouping.SelectedValue = objCurrentNotificationRule.CategoryGroupID
                    ' Example: group 4 gives "(ID = '-1' OR GroupingID = '-99991' OR GroupingID =
                    ' 4) AND " followed by orginalRowFilter.
                    dvwResources.RowFilter = "(ID = '-1' OR GroupingID = '-99991' OR GroupingID = " & CStr(objCurrentNotificationRule.CategoryGroupID) & ") AND " & orginalRowFilter
                End If

                ' Only rows flagged OriginalValue = 1 count. One row selects that resource, and
                ' several show MultipleSelections with each ID added to listOfResources. The list
                ' is not cleared first, and zero rows leave the combo as it is.
                If objCurrentNotificationRule.Resources.Count > 0 Then
                    'Checking number of original resources; if more than one then showing multiple selections.
                    Dim dvwResource As New DataView(objCurrentNotificationRule.Resources.Table)
                    dvwResource.RowFilter = "OriginalValue = 1"
                    If dvwResource.Count > 0 Then
                        If dvwResource.Count = 1 Then
                            cbo_Resource.SelectedValue = dvwResource(0)("ID")
                        Else
                            cbo_Resource.SelectedValue = MultipleSelections
                            Dim dvr As DataRowView
                            For Each dvr In dvwResource
                                listOfResources.Add(dvr("ID"))
                            Next
                        End If
                    End If
                End If

                GetCategoryStates(objCurrentNotificationRule.CategoryID)

                ' The states follow the same rule as the resources above, collecting IDs into
                ' listOfStates.
                If objCurrentNotificationRule.States.Count > 0 Then
                    'Checking number of original states; if more than one then showing multiple selections.
                    Dim dvwStates As New DataView(objCurrentNotificationRule.States.Table)
                    dvwStates.RowFilter = "OriginalValue = 1"
                    If dvwStates.Count > 0 Then
                        If dvwStates.Count = 1 Then
                            cboState.SelectedValue = dvwStates(0)("ID")
                        Else
                            cboState.SelectedValue = MultipleSelections
                            Dim dvr As DataRowView
                            For Each dvr In dvwStates
                                listOfStates.Add(dvr("ID"))
                            Next
                        End If
                    End If
                End If
            Else
                ' New record.
                GetCategoryGroups(0)
                ' A new rule loads the groupings, resources and states for category 0.
                GetResources(0)
                GetCategoryStates(0)
            End If

            ' Set up Email Format
            cboEmailFormat.SelectedValue = objCurrentNotificationRule.EmailFormat

            ' Captions use the configured titles, so the wording matches the site's terminology.
            gbEventCoordinator.Text = "Send To " & TELLERASettings.EventCoordinatorTitle
            chkBookingRoomChanges.Text = TELLERASettings.RoomTitleSingular & " Changes"

            lblRoomsLabel.Text = TELLERASettings.RoomTitlePlural

            ' Load rooms
            rpRooms.LoadRooms()


            'Set the information fields.
            FillEmailAddresses()

            ' The display-as group is shown only for booking rules and only when the UserGroups
            ' license is present.
            gbDisplayNewBookingsAs.Visible = rdoBooking.Checked AndAlso TELLERASettings.LicenseKeys.Contains(LicenseKey.UserGroups)
            lblAddedBy.Text = objCurrentNotificationRule.AddedBy
            lblChangedBy.Text = objCurrentNotificationRule.ChangedBy
            ' A parseable date goes through ConvertAuditDate and the user's short date-time
            ' format. Anything else is shown as raw text.
            If IsDate(objCurrentNotificationRule.DateAdded) Then
                lblDateAdded.Text = Format(ConvertAuditDate(CDate(objCurrentNotificationRule.DateAdded)), TELLERAUser.FormatDateTimeShort)
            Else
                lblDateAdded.Text = objCurrentNotificationRule.DateAdded
            End If
            If IsDate(objCurrentNotificationRule.DateChanged) Then
                lblDateChanged.Text = Format(ConvertAuditDate(CDate(objCurrentNotificationRule.DateChanged)), TELLERAUser.FormatDateTimeShort)
            Else
                lblDateChanged.Text = objCurrentNotificationRule.DateChanged
            End If

            txtEmailFrom.Text = objCurrentNotificationRule.EmailFrom
            txtEmailSubjectLine.Text = objCurrentNotificationRule.EmailSubjectLine

            ' EnableNext runs after all fields are filled, and the wizard starts on the
            ' notification-type panel.
            EnableNext()
            'Set startup panel
            pnlActivePanel = pnlNotificationType

            'If we are a repeat notification, do not allow the user to change the radiobuttons.
            If objCurrentNotificationRule.NotificationsExist Then
                ' Once notifications exist, this overrides the earlier enabling of the group
                ' policy checkbox and the booking radio, so the rule type cannot change.
                chkGroupPolicy.Enabled = False
                rdoBooking.Enabled = False
                rdoServiceOrder.Enabled = False
                rdoVIP.Enabled = False
                rdoWebUser.Enabled = False
                rdoUDF.Enabled = False
                rdoAttendees.Enabled = False
            End If


            ' Lists the placeholders %1% to %8%. Several labels are built from the configured
            ' group, building and room titles.
            Dim strLegend As String = "%1% = Reservation ID" & vbCrLf
            strLegend &= "%2% = " & TELLERASettings.GroupTitleSingular & " Name" & vbCrLf
            strLegend &= "%3% = Event Name" & vbCrLf
            strLegend &= "%4% = Date of First Booking" & vbCrLf
            strLegend &= "%5% = " & TELLERASettings.BuildingTitleSingular & " Code" & vbCrLf
            strLegend &= "%6% = " & TELLERASettings.RoomTitleSingular & " Code" & vbCrLf
            strLegend &= "%7% = Location" & vbCrLf
            strLegend &= "%8% = Visitor Name Checked In"
            lblLegend.Text = strLegend

            Me.ActiveControl = txtDescription

            ' True is passed only when both the grouping and resource combos hold -1. Both
            ' comparisons are evaluated because And does not short-circuit.
            If cbo_Grouping.SelectedValue = -1 And cbo_Resource.SelectedValue = -1 Then
                SetTriggerForSOResourceGroupingAndResource(True)
            Else
                SetTriggerForSOResourceGroupingAndResource(False)
            End If

            chkEventCoordinatorEmail.Checked = objCurrentNotificationRule.EventCoordinatorEmail
            chkEventCoordinatorDashboard.Checked = objCurrentNotificationRule.EventCoordinatorDashboard
            chkWebUserEmail.Checked = objCurrentNotificationRule.WebUserEmail

            cbFirstContact.Checked = objCurrentNotificationRule.FirstContactEmail
            cbGroup.Checked = objCurrentNotificationRule.GroupContactEmail
            ' Set last, so an exception earlier in FillForm leaves it False and SetCategory will
            ' not pass the rule's tables to ClearSelectedField.
            blnLoaded = True

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
	End Sub

    ''' <summary>
    ''' Once loaded, a category change passes the rule's resource and state tables to
    ''' ClearSelectedField before reloading them. During FillForm this is skipped, so the saved
    ''' selections survive.
    ''' </summary>
    Private Sub SetCategory()
        If blnLoaded Then
	        ClearSelectedField(objCurrentNotificationRule.Resources.Table)
	        ClearSelectedField(objCurrentNotificationRule.States.Table)
        End If
        SetTriggerForSOResourceGroupingAndResource(True)

        If cboCategory.SelectedValue <> -9999 Then

            ' Only the RES, RSO and CAT type codes reload resources, groupings and states. Other
            ' codes hide the extra fields and keep the earlier lists.
            If cboCategory.SelectedItem("ResourceCategoryTypeCode") = "RES" Or _
                cboCategory.SelectedItem("ResourceCategoryTypeCode") = "RSO" Or _
                cboCategory.SelectedItem("ResourceCategoryTypeCode") = "CAT" Then

                ' Set up the visibility of the Additional Fields pane.
                pnlServiceOrderAdditionalFields.Visible = True
                ' Change the current resources/groupings to generic resources.
                GetResources(cboCategory.SelectedValue)
                GetCategoryGroups(cboCategory.SelectedValue)

                GetCategoryStates(cboCategory.SelectedValue)
            Else
                pnlServiceOrderAdditionalFields.Visible = False
            End If

            ' The rule's CategoryID is written only for a real category. A value of -9999 leaves
            ' the previous ID on the rule.
            objCurrentNotificationRule.CategoryID = cboCategory.SelectedValue

        Else
            pnlServiceOrderAdditionalFields.Visible = False
        End If

        SetNotificationRuleSummary()
    End Sub

	''' <summary>
	''' Remembers the current category and its type code, empties the combo, rebinds it with the
	''' proper filter, and reselects the previous category when it is still allowed. It then calls
	''' SetCategory so the dependent lists match.
	''' </summary>
	Private Sub SetCategories()
		Dim strSelectedCategoryType As String
		Dim lngSelectedCategory As Integer
		Dim blnFocusOnCategory As Boolean

        ' Set up categories
        If strCategoriesFilter IsNot Nothing Then

            ' Initialize variables
            strSelectedCategoryType = String.Empty
            ' Defaults to reselecting. With no prior selection, lngSelectedCategory stays 0, so
            ' value 0 is assigned unless the attendees branch turns this off.
            blnFocusOnCategory = True

            ' Set up selected category
            If cboCategory.SelectedItem IsNot Nothing Then
                strSelectedCategoryType = cboCategory.SelectedItem("ResourceCategoryTypeCode")
                lngSelectedCategory = cboCategory.SelectedValue
            End If

            ' Clear out category list
            cboCategory.SelectNothing()

            ' Update view to appropriate RowFilter
            If rdoAttendees.Checked Then
                ' Attendee rules see only ATT categories. An empty base filter gives just that
                ' clause, and a non-empty one is wrapped: "(F) AND ResourceCategoryTypeCode =
                ' 'ATT'".
                If strCategoriesFilter = String.Empty Then
                    dvwCategories.RowFilter = "ResourceCategoryTypeCode = 'ATT'"
                Else
                    dvwCategories.RowFilter = "(" & strCategoriesFilter & ") AND ResourceCategoryTypeCode = 'ATT'"
                End If
                ' Example: switching to attendees while a RES category is selected gives False, so
                ' nothing is reselected from the ATT-only list.
                blnFocusOnCategory = (strSelectedCategoryType = "ATT")
            Else
                ' Restoring the saved base filter undoes any earlier ATT narrowing when attendees
                ' is no longer checked.
                dvwCategories.RowFilter = strCategoriesFilter
            End If

            ' Refresh category list
            cboCategory.DataSource = dvwCategories

            ' Reset the category to what it had been previously so the form is in sync
            If blnFocusOnCategory Then
                cboCategory.SelectNothingFlag = False
                cboCategory.SelectedValue = lngSelectedCategory
            End If

            ' Reload the category values so everything is in sync
            SetCategory()

        End If
    End Sub

End Class
