' Copies the wizard's controls into objCurrentNotificationRule and saves it, and runs the picker
' dialogs and enable rules for the service order resource and state choices. SaveNotificationRule
' first resets the category fields, then sets only the fields of the notification type whose radio
' is checked, rebuilds the Sources and Triggers tables, and calls Save. If Save returns False and
' the rule is not Invalid, the wizard goes back to the type panel and focuses the field the rule
' names; otherwise it closes with OK. GetMultipleResources and GetMultipleStates share pending ID
' lists (listOfResources, listOfStates), which they apply to the rule's tables and clear before
' opening a picker. Trigger check boxes are tied to whether grouping and resource are both -1.
Imports System.Windows.Forms
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.List
Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects


Partial Public Class frmNotificationRuleWizard
    Inherits GenericForm

#Region " Windows Form Designer generated code "

#End Region

#Region " Private "

#End Region

#Region " Procedures "


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Save current notification rule
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub SaveNotificationRule()
        Try

            objCurrentNotificationRule.Description = txtDescription.Text

            ' General
            objCurrentNotificationRule.Active = Not chkInactive.Checked

            ' CategoryID, CategoryGroupID and DaySensitivity are zeroed first, so that types whose
            ' branch below does not set them (web user, VIP) save 0 rather than a value left from
            ' an earlier choice.
            objCurrentNotificationRule.CategoryID = 0

            objCurrentNotificationRule.CategoryGroupID = 0
            objCurrentNotificationRule.DaySensitivity = 0

            objCurrentNotificationRule.EmailFrom = txtEmailFrom.Text
            objCurrentNotificationRule.EmailSubjectLine = txtEmailSubjectLine.Text
            objCurrentNotificationRule.EmailFormat = CInt(cboEmailFormat.CheckValueSelected)

            objCurrentNotificationRule.EventCoordinatorEmail = chkEventCoordinatorEmail.Checked
            objCurrentNotificationRule.EventCoordinatorDashboard = chkEventCoordinatorDashboard.Checked
            objCurrentNotificationRule.WebUserEmail = chkWebUserEmail.Checked
            ' Data Change Sensitivity Criteria
            objCurrentNotificationRule.SensitivityType = CInt(cboSensitivityType.SelectedValue)
            ' Booking Start Time
            objCurrentNotificationRule.BookingStartTime = CInt(cboBookingStartTime.SelectedValue)
            ' Group Policy
            objCurrentNotificationRule.GroupPolicy = chkGroupPolicy.Checked
            ' First Contact 
            objCurrentNotificationRule.FirstContactEmail = cbFirstContact.Checked
            ' Group
            objCurrentNotificationRule.GroupContactEmail = cbGroup.Checked
            ' Notification Type
            If rdoBooking.Checked Then
                ' Within the booking type, the information radio gives Booking and any other state
                ' gives AttendingGuests.
                If rdoBookingInformation.Checked Then
                    objCurrentNotificationRule.NotificationType = NotificationType.Booking
                Else
                    objCurrentNotificationRule.NotificationType = NotificationType.AttendingGuests
                End If
                objCurrentNotificationRule.SetupTypeID = cboDefaultSetupType.SelectedValue
                objCurrentNotificationRule.DaySensitivity = CInt(numDaySensitivity.Value)

            ElseIf rdoServiceOrder.Checked OrElse rdoAttendees.Checked Then
                ' The service order and attendee radios both save as ServiceOrder. The attendee
                ' case shows only through VisitorCheckIn, which is True only when the attendee
                ' radio and the check-in box are both checked.
                objCurrentNotificationRule.NotificationType = NotificationType.ServiceOrder

                objCurrentNotificationRule.CategoryID = CType(cboCategory.SelectedValue, Integer) ' Category 
                objCurrentNotificationRule.VisitorCheckIn = rdoAttendees.Checked AndAlso chkVisitorCheckIn.Checked

                'Custom implement for resource grouping, there are some considerations
                'There are 3 option for a database, 1st: specific resource grouping, 2nd: specfic resource and 3rd: all resource grouping and resources.
                ' First case: If resource is -1 then keep the resource grouping and clear the selected resources, otherwise
                ' select the chosen resource (unless multiple are selected) and set CategoryGroupID to -1.
                If cbo_Resource.SelectedValue = -1 Then
                    objCurrentNotificationRule.CategoryGroupID = CType(cbo_Grouping.SelectedValue, Integer)
                    ClearSelectedField(objCurrentNotificationRule.Resources.Table)
                Else
                    ' When the combo shows the MultipleSelections entry, the Selected flags
                    ' already set by GetMultipleResources are kept as they are.
                    If CInt(cbo_Resource.SelectedValue) <> MultipleSelections Then
                        Dim bResourceFound As Boolean = False
                        ' Marks only the row whose ID matches the chosen resource as selected and
                        ' clears the rest. For example, with rows 5, 7 and 9 and a choice of 7,
                        ' the flags become 0, 1, 0.
                        For i As Integer = 0 To objCurrentNotificationRule.Resources.Table.Rows.Count - 1
                            If Convert.ToInt32(objCurrentNotificationRule.Resources.Table.Rows(i)("ID").ToString) = Convert.ToInt32(cbo_Resource.SelectedValue) Then
                                objCurrentNotificationRule.Resources.Table.Rows(i).Item("Selected") = 1
                                bResourceFound = True
                            Else
                                objCurrentNotificationRule.Resources.Table.Rows(i).Item("Selected") = 0
                            End If
                        Next
                        ' A positive ID that is not in the table gets a new row with a blank
                        ' description, Selected 1 and OriginalValue 0. Zero and negative IDs never
                        ' add a row.
                        If Not bResourceFound AndAlso CInt(cbo_Resource.SelectedValue) > 0 Then
                            Dim dr As DataRow = objCurrentNotificationRule.Resources.Table.NewRow
                            dr.Item("ID") = cbo_Resource.SelectedValue
                            dr.Item("Description") = ""
                            dr.Item("Active") = True
                            dr.Item("Selected") = 1
                            dr.Item("OriginalValue") = 0
                            objCurrentNotificationRule.Resources.Table.Rows.Add(dr)
                        End If
                        ' Commits the flag edits so every row goes back to the Unchanged state.
                        objCurrentNotificationRule.Resources.Table.AcceptChanges()
                    End If

                    ' CategoryGroupID is -1 whenever a single resource or the multiple-selection
                    ' entry is chosen.
                    objCurrentNotificationRule.CategoryGroupID = -1
                End If

                objCurrentNotificationRule.DaySensitivity = CInt(numDaySensitivity.Value)

            ElseIf rdoWebUser.Checked Then
                objCurrentNotificationRule.NotificationType = NotificationType.WebRegistration
                ' Web registration always saves as text, overriding the format read from
                ' cboEmailFormat above.
                objCurrentNotificationRule.EmailFormat = EmailFormat.Text
            ElseIf rdoVIP.Checked Then
                objCurrentNotificationRule.NotificationType = NotificationType.VIP
            ElseIf rdoUDF.Checked Then
                objCurrentNotificationRule.NotificationType = NotificationType.UDF
                objCurrentNotificationRule.UDFID = CInt(cboUDF.CheckValueSelected)
                objCurrentNotificationRule.UDFValue = CInt(cboUDFValue.CheckValueSelected)
                objCurrentNotificationRule.DaySensitivity = CInt(numDaySensitivity.Value)
            End If


            ' These collections are taken straight from the pickers. EmailAddresses gets the
            ' form's dvwEmailAddresses view.
            objCurrentNotificationRule.Rooms = rpRooms.Rooms

            objCurrentNotificationRule.Users = pikUsers.Items
            objCurrentNotificationRule.Statuses = pikStatuses.Items

            objCurrentNotificationRule.EventTypes = pikEventTypes.Items

            objCurrentNotificationRule.EmailAddresses = dvwEmailAddresses


            Dim dtbl As DataTable
            Dim drow As DataRow

            ' VIP rules skip this block, so their existing Sources rows stay as they were.
            If Not rdoVIP.Checked Then

                ' Sources
                dtbl = objCurrentNotificationRule.Sources.Table
                ' Clearing and re-adding leaves one row per checked source. With neither box
                ' checked, the table is left empty.
                dtbl.Rows.Clear()

                If chkClient.Checked Then
                    drow = dtbl.NewRow
                    drow.Item("Source") = NotificationSource.Client
                    dtbl.Rows.Add(drow)
                End If

                If chkWeb.Checked Then
                    drow = dtbl.NewRow
                    drow.Item("Source") = NotificationSource.Web
                    dtbl.Rows.Add(drow)
                End If

            End If

            ' Triggers
            dtbl = objCurrentNotificationRule.Triggers.Table
            ' Triggers is always cleared. Web user, VIP, UDF and the attendee variant (which does
            ' not set rdoServiceOrder) therefore save no triggers.
            dtbl.Rows.Clear()

            If rdoBooking.Checked Then
                If chkNewBookings.Checked Then
                    drow = dtbl.NewRow
                    drow.Item("TriggerType") = NotificationTriggerType.NewBooking
                    dtbl.Rows.Add(drow)
                End If

                If chkBookingDateTimeChanges.Checked Then
                    drow = dtbl.NewRow
                    drow.Item("TriggerType") = NotificationTriggerType.BookingDateTimeChanges
                    dtbl.Rows.Add(drow)
                End If

                If chkBookingRoomChanges.Checked Then
                    drow = dtbl.NewRow
                    drow.Item("TriggerType") = NotificationTriggerType.BookingRoomChanges
                    dtbl.Rows.Add(drow)
                End If

                If chkBookingStatusChanges.Checked Then
                    drow = dtbl.NewRow
                    drow.Item("TriggerType") = NotificationTriggerType.BookingStatusChanges
                    dtbl.Rows.Add(drow)
                End If

            ElseIf rdoServiceOrder.Checked Then

                ' When grouping and resource are both -1, the three check boxes decide which
                ' triggers are saved. In every other case all three are added whatever the boxes
                ' show, matching SetTriggerForSOResourceGroupingAndResource, which checks and
                ' disables them.
                If cbo_Grouping.SelectedValue = -1 And cbo_Resource.SelectedValue = -1 Then
                    If chkNewServiceOrders.Checked Then
                        drow = dtbl.NewRow
                        drow.Item("TriggerType") = NotificationTriggerType.NewServiceOrder
                        dtbl.Rows.Add(drow)
                    End If

                    If chkServiceOrderChanges.Checked Then
                        drow = dtbl.NewRow
                        drow.Item("TriggerType") = NotificationTriggerType.ServiceOrderChanges
                        dtbl.Rows.Add(drow)
                    End If

                    If chkServiceOrderDeletionCancellations.Checked Then
                        drow = dtbl.NewRow
                        drow.Item("TriggerType") = NotificationTriggerType.ServiceOrderDeletion
                        dtbl.Rows.Add(drow)
                    End If
                Else
                    drow = dtbl.NewRow
                    drow.Item("TriggerType") = NotificationTriggerType.NewServiceOrder
                    dtbl.Rows.Add(drow)

                    drow = dtbl.NewRow
                    drow.Item("TriggerType") = NotificationTriggerType.ServiceOrderChanges
                    dtbl.Rows.Add(drow)

                    drow = dtbl.NewRow
                    drow.Item("TriggerType") = NotificationTriggerType.ServiceOrderDeletion
                    dtbl.Rows.Add(drow)
                End If

            End If


            ' The form closes with OK when Save returns True or when Invalid is set.
            If Not (objCurrentNotificationRule.Save) AndAlso Not (objCurrentNotificationRule.Invalid) Then

                If pnlActivePanel IsNot Nothing Then pnlActivePanel.Visible = False
                pnlNotificationType.Visible = True
                pnlActivePanel = pnlNotificationType
                ' The type panel is the wizard's first page here, so Previous is hidden.
                btnPrevious.Visible = Not pnlNotificationType.Visible

                EnableNext()

                ' Passes the rule's SelectedFieldName to SelectField so the user lands on the
                ' field that blocked the save.
                Common.BaseObjects.Functions.SelectField(Me, objCurrentNotificationRule.SelectedFieldName)

            Else
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        Catch exp As Exception
            ErrorHandler(exp)
        End Try
    End Sub


    ''' <summary>
    ''' Show resource picker when user click browse button.
    ''' </summary>
    Private Sub GetMultipleResources()
        Try

            ' If the rule already has resources, rows for the current category are fetched and
            ' imported unselected only when none of that category are present yet. Rows of other
            ' categories are left in place.
            If objCurrentNotificationRule.Resources.Count > 0 Then
                If objCurrentNotificationRule.Resources.Table.Select("CategoryID = " & cboCategory.SelectedValue).Length < 1 Then
                    Dim dvwNewResources As DataView = NotificationRuleResources(objCurrentNotificationRule.ID, Convert.ToInt32(cboCategory.SelectedValue))
                    For Each drRow As DataRow In dvwNewResources.Table.Rows
                        drRow.Item("Selected") = "0"
                        drRow.Item("OriginalValue") = "0"
                        objCurrentNotificationRule.Resources.Table.ImportRow(drRow)
                    Next
                End If
            Else

                ' If the rule has no resources, the table is replaced by the category's list and
                ' every row is unselected.
                objCurrentNotificationRule.Resources = NotificationRuleResources(objCurrentNotificationRule.ID, Convert.ToInt32(cboCategory.SelectedValue))

                For i As Integer = 0 To objCurrentNotificationRule.Resources.Count - 1
                    objCurrentNotificationRule.Resources.Table.Rows(i).Item("Selected") = 0
                    objCurrentNotificationRule.Resources.Table.Rows(i).Item("OriginalValue") = 0
                Next

            End If

            objCurrentNotificationRule.Resources.Table.AcceptChanges()

            ' listOfResources holds pending IDs to mark as selected. They are applied once and
            ' then cleared, so reopening the picker does not reapply them.
            If listOfResources.Count > 0 Then
                For i As Integer = 0 To objCurrentNotificationRule.Resources.Table.Rows.Count - 1
                    If listOfResources.Contains(Convert.ToInt32(objCurrentNotificationRule.Resources.Table.Rows(i)("ID").ToString)) Then
                        objCurrentNotificationRule.Resources.Table.Rows(i).Item("Selected") = 1
                    End If
                Next
                objCurrentNotificationRule.Resources.Table.AcceptChanges()
                listOfResources.Clear()
            End If

            Dim resourcePicker As New frmSOResourcePicker(CInt(cboCategory.SelectedValue), CInt(cbo_Grouping.SelectedValue), objCurrentNotificationRule.Resources)
            resourcePicker.Top = cbo_Resource.Top + cbo_Resource.Height
            ' Places the picker just under the combo with their right edges aligned. For example,
            ' a combo at Left 300 with Width 200 and a picker 350 wide gives Left 300 - (350 -
            ' 200) = 150, so both end at 500.
            resourcePicker.Left = cbo_Resource.Left - CInt(resourcePicker.Width - cbo_Resource.Width)

            If resourcePicker.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

                Dim bFoundAll As Boolean = False
                ' A -1 among the returned IDs means all. The combo is set to -1 and, through
                ' bFoundAll, every row is unselected.
                If resourcePicker.ResourceIDs.Contains(-1) Then
                    bFoundAll = True
                    cbo_Resource.SelectedValue = -1
                End If
                For i As Integer = 0 To objCurrentNotificationRule.Resources.Count - 1

                    If Not resourcePicker.ResourceIDs.Contains(Convert.ToInt32(objCurrentNotificationRule.Resources.Table.Rows(i)("ID"))) _
                        Or bFoundAll Then
                        objCurrentNotificationRule.Resources.Table.Rows(i).Item("Selected") = 0
                    Else
                        objCurrentNotificationRule.Resources.Table.Rows(i).Item("Selected") = 1
                    End If
                Next
                objCurrentNotificationRule.Resources.Table.AcceptChanges()
                ' No IDs sets the combo to -1 and one ID selects that resource. Two or more leave
                ' the combo unchanged.
                If resourcePicker.ResourceIDs.Count < 1 Then
                    cbo_Resource.SelectedValue = -1
                ElseIf resourcePicker.ResourceIDs.Count = 1 Then
                    cbo_Resource.SelectedValue = resourcePicker.ResourceIDs(0)
                End If

            End If

            ' The picker is disposed whether or not the user clicked OK.
            resourcePicker.Dispose()
            resourcePicker = Nothing

            ' The trigger check boxes stay editable only when both grouping and resource are -1.
            If cbo_Grouping.SelectedValue = -1 And cbo_Resource.SelectedValue = -1 Then
                SetTriggerForSOResourceGroupingAndResource(True)
            Else
                SetTriggerForSOResourceGroupingAndResource(False)
            End If

        Catch exp As Exception
            ErrorHandler(exp)
        End Try
    End Sub

    ''' <summary>
    ''' Show state picker when user click browse button.
    ''' </summary>
    Private Sub GetMultipleStates()
        Try
            ' Pending state IDs are applied and then cleared in the same way as listOfResources.
            If listOfStates.Count > 0 Then
                For i As Integer = 0 To objCurrentNotificationRule.States.Table.Rows.Count - 1
                    If listOfStates.Contains(Convert.ToInt32(objCurrentNotificationRule.States.Table.Rows(i)("ID").ToString)) Then
                        objCurrentNotificationRule.States.Table.Rows(i).Item("Selected") = 1
                    End If
                Next
                objCurrentNotificationRule.States.Table.AcceptChanges()
                listOfStates.Clear()
            End If

            Dim statePicker As New frmCategoryStatePicker(CInt(cboCategory.SelectedValue), objCurrentNotificationRule.States)
            statePicker.Top = cboState.Top + cboState.Height
            ' Uses the same right-aligned placement under cboState as the resource picker.
            statePicker.Left = cboState.Left - CInt(statePicker.Width - cboState.Width)

            If statePicker.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
                Dim containAllOption As Boolean = False
                If statePicker.StateIDs.Contains(-1) Then
                    containAllOption = True
                    cboState.SelectedValue = -1
                End If
                For i = 0 To objCurrentNotificationRule.States.Count - 1
                    ' Unlike resources, only flags that change are written. A selected row that is
                    ' not returned becomes 0, an unselected row that is returned becomes 1, and -1
                    ' clears all. For example, rows 1 (selected), 2 (unselected) and 3 (selected)
                    ' with returned {2, 3} become 0, 1, 1.
                    If (objCurrentNotificationRule.States.Table.Rows(i)("Selected") <> 0 AndAlso Not statePicker.StateIDs.Contains(Convert.ToInt32(objCurrentNotificationRule.States.Table.Rows(i)("ID")))) Or containAllOption Then
                        objCurrentNotificationRule.States.Table.Rows(i).Item("Selected") = 0
                    ElseIf objCurrentNotificationRule.States.Table.Rows(i)("Selected") = 0 _
                        AndAlso statePicker.StateIDs.Contains(Convert.ToInt32(objCurrentNotificationRule.States.Table.Rows(i)("ID"))) Then
                        objCurrentNotificationRule.States.Table.Rows(i).Item("Selected") = 1
                    End If
                Next
                objCurrentNotificationRule.States.Table.AcceptChanges()
                ' Same combo rule as for resources: none gives -1, one selects it, and more leave
                ' the combo as is.
                If statePicker.StateIDs.Count < 1 Then
                    cboState.SelectedValue = -1
                ElseIf statePicker.StateIDs.Count = 1 Then
                    cboState.SelectedValue = statePicker.StateIDs(0)
                End If
            End If

            statePicker.Dispose()
            statePicker = Nothing

        Catch exp As Exception
            ErrorHandler(exp)
        End Try
    End Sub


    ''' <summary>
    '''  Enable or disable the service order trigger options; when disabled all of them are checked.
    ''' </summary>
    ''' <param name="bEnabled"></param>
    Private Sub SetTriggerForSOResourceGroupingAndResource(ByVal bEnabled As Boolean)
        chkNewServiceOrders.Enabled = bEnabled
        chkServiceOrderChanges.Enabled = bEnabled
        chkServiceOrderDeletionCancellations.Enabled = bEnabled
        ' When disabled, all three boxes are checked so the form shows the three triggers that
        ' SaveNotificationRule saves in that case.
        If Not bEnabled Then
            chkNewServiceOrders.Checked = True
            chkServiceOrderChanges.Checked = True
            chkServiceOrderDeletionCancellations.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Clear select field
    ''' </summary>
    ''' <param name="dt"></param>
    Private Sub ClearSelectedField(ByRef dt As DataTable)
        ' Sets every row's Selected to 0 and commits. An empty table is simply committed.
        For i = 0 To dt.Rows.Count - 1
            dt.Rows(i).Item("Selected") = 0
        Next
        dt.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Show search button for browse resource picker if this case is
    ''' resource group is all and resource is all then filter from list and hide all
    ''' controls belong to resource.
    ''' </summary>
    Private Sub ValidateResourceList()
        ' With two or fewer entries the resource controls are disabled and the MultipleSelections
        ' row is filtered out by wrapping the current filter. For example, "CategoryID = 4"
        ' becomes "(CategoryID = 4) AND ID <> " followed by MultipleSelections.
        If cbo_Resource.Items.Count > 2 Then
            btn_browseResources.Enabled = True
            cbo_Resource.Enabled = True
            lblResource.Enabled = True
        Else
            btn_browseResources.Enabled = False
            cbo_Resource.Enabled = False
            lblResource.Enabled = False
            dvwResources.RowFilter = "(" & dvwResources.RowFilter & ") AND ID <> " & MultipleSelections
        End If
    End Sub

    ''' <summary>
    ''' Filter resource grouping all. If only one group then disable grouping combobox control.
    ''' </summary>
    Private Sub ValidateResourceGroupingList()
        ' The grouping combo is usable only when it holds more than two entries.
        If cbo_Grouping.Items.Count > 2 Then
            cbo_Grouping.Enabled = True
            lblGrouping.Enabled = True
        Else
            cbo_Grouping.Enabled = False
            lblGrouping.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Filter states if state number greater than one then show state combobox otherwise hide it.
    ''' </summary>
    Private Sub ValidateStatesList()
        ' States need more than three entries to stay usable. Otherwise the filter is replaced
        ' outright, not wrapped as for resources, removing the MultipleSelections and 0 rows.
        If cboState.Items.Count > 3 Then
            btnBrowseStates.Enabled = True
            cboState.Enabled = True
            lblState.Enabled = True
        Else
            btnBrowseStates.Enabled = False
            cboState.Enabled = False
            lblState.Enabled = False
            dvwCategoryStates.RowFilter = "ID <> " & MultipleSelections & " AND ID <> " & 0
        End If
    End Sub

#End Region

End Class
