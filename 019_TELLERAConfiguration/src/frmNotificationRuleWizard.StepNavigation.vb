' Drives the notification rule wizard: it fills the grouping, setup type, resource, state and
' email address controls from TELLERA.Common.List lookups, and steps through five panels in the
' order notification type, users, rooms, statuses, event types. MoveNext and MovePrevious swap
' panel visibility, record the shown panel in pnlActivePanel and then call EnableNext. EnableNext
' gates Next on the visible panel, refreshes the rule summary and calls EnableFinish, which checks
' the whole rule whatever panel is shown. GetSetupTypes and GetResources both replace the shared
' dvwResources view, so whichever ran last owns it.
Imports TELLERA.Common.Globals

Partial Public Class frmNotificationRuleWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Variables"
    ''' <summary>
    ''' ID given to the "(multiple)" row that GetResources and GetCategoryStates append to their
    ''' lists.
    ''' </summary>
    Private Const MultipleSelections As Integer = -98
#End Region

#Region "Controls"
#End Region

    Private Sub GetCategoryGroups(ByRef categoryId As Integer)
        Dim filter As Boolean = True
        Dim dvwCategoryGroups As DataView

        ' A categoryId of 0 asks the lookup not to filter by category; any other value, negatives
        ' included, filters.
        If categoryId = 0 Then filter = False
        dvwCategoryGroups = TELLERA.Common.List.CategoryGroups(categoryId, filter, True)
        cbo_Grouping.DataSource = dvwCategoryGroups
        cbo_Grouping.SelectedValue = -1

        ValidateResourceGroupingList()
    End Sub

    Private Sub GetSetupTypes(ByRef setupTypeId As Integer)
        Dim [single] As Boolean = False
        Dim filter As Boolean = True
        Dim active As Boolean = False

        dvwResources = TELLERA.Common.List.SetupTypes([single], filter, active, setupTypeId)

        ' The extra row, with ID -99 and a caption built from the room title setting, is added to
        ' the table behind the view rather than to the view.
        Dim dr As DataRow = dvwResources.Table.NewRow
        dr.Item("ID") = -99
        dr.Item("Description") = "(any other than " & TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " default)"
        dr.Item("Active") = True
        dvwResources.Table.Rows.Add(dr)

        cboDefaultSetupType.DataSource = dvwResources
        cboDefaultSetupType.SelectedValue = setupTypeId
        ' After trying to select the passed setupTypeId, a selected value of -9999 is replaced by
        ' -1.
        If cboDefaultSetupType.SelectedValue = -9999 Then
            cboDefaultSetupType.SelectedValue = -1
        End If
    End Sub

    Private Sub GetResources(ByRef categoryId As Integer)

        dvwResources = TELLERA.Common.List.Resources(categoryId, 0, True, False, True, False)
        ' The lookup's own filter is saved in orginalRowFilter before the extra row is added.
        orginalRowFilter = dvwResources.RowFilter

        ' Only a real category with more than one resource gets the "(multiple)" row: category 5
        ' returning 3 rows ends with 4, the last having ID -98 and GroupingID -99991, while a
        ' one-row result gets none. And evaluates both sides, so Count is read even when
        ' categoryId is 0.
        If categoryId > 0 And dvwResources.Count > 1 Then
            Dim dr As DataRow = dvwResources.Table.NewRow
            dr.Item("ID") = MultipleSelections
            dr.Item("Description") = "(multiple)"
            dr.Item("Active") = True
            dr.Item("GroupingID") = -99991
            dvwResources.Table.Rows.Add(dr)
        End If

        cbo_Resource.DataSource = dvwResources
        cbo_Resource.SelectedValue = -1

        ValidateResourceList()
    End Sub

    Private Sub GetCategoryStates(ByRef categoryId As Integer)

        dvwCategoryStates = TELLERA.Common.List.CategoryStates(categoryId, True, True)
        ' Unlike GetResources, the "(multiple)" state row is added for any positive categoryId,
        ' even when the lookup returns one state or none.
        If categoryId > 0 Then
            Dim dr As DataRow = dvwCategoryStates.Table.NewRow
            dr.Item("ID") = MultipleSelections
            dr.Item("Description") = "(multiple)"
            dvwCategoryStates.Table.Rows.Add(dr)
        End If
        cboState.DataSource = dvwCategoryStates
        cboState.SelectNothingFlag = False
        cboState.SelectedValue = -1

        ValidateStatesList()
    End Sub

    Private Sub FillEmailAddresses()
        Try
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Clearing RowFilter makes the header count come from the unfiltered address list.
            dvwEmailAddresses.RowFilter = String.Empty
            dgvEmailAddresses.DataSource = dvwEmailAddresses
            dgvEmailAddresses.Columns(0).HeaderText = "Email Address (" & dgvEmailAddresses.Rows.Count & ")"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' Runs even when binding throws, so the wait cursor is reset on failure too.
            Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

#Region "Enable Next Button"
    Private Sub EnableNext()
        Try
            ' Next starts enabled and each visible panel's checks can only turn it off; the panels
            ' are tested separately, not as an If/ElseIf chain.
            Dim enableNextButton As Boolean = True

            'Determine if the Next button should be enabled/disabled
            If pnlEventTypes.Visible Then
                ' The event types panel is the last step, so Next is always off there.
                enableNextButton = False
            End If
            If pnlStatuses.Visible Then
                If pikStatuses.Items.Count = 0 Then enableNextButton = False 'no active statuses available
            End If
            If pnlRooms.Visible Then
                If rpRooms.Rooms Is Nothing OrElse rpRooms.Rooms.Count = 0 Then
                    enableNextButton = False
                ElseIf rdoVIP.Checked Then
                    enableNextButton = False
                End If
            End If
            If pnlUsers.Visible Then
                If rdoWebUser.Checked Then 'web users do not have users or email addresses, they get a preset group email to notify when a request/receipt is submitted 
                    enableNextButton = False
                End If
                ' At least one recipient source is needed: a picked user, an address row, or one
                ' of the five recipient check boxes.
                If pikUsers.Items.Count = 0 AndAlso dgvEmailAddresses.Rows.Count = 0 AndAlso Not chkEventCoordinatorEmail.Checked AndAlso Not chkEventCoordinatorDashboard.Checked AndAlso Not chkWebUserEmail.Checked AndAlso Not cbFirstContact.Checked AndAlso Not cbGroup.Checked Then
                    enableNextButton = False
                End If
            End If
            If pnlNotificationType.Visible Then
                If txtDescription.Text = String.Empty Then enableNextButton = False
                If rdoBooking.Checked Then
                    'bookings
                    If chkNewBookings.Checked = False AndAlso chkBookingDateTimeChanges.Checked = False AndAlso chkBookingRoomChanges.Checked = False AndAlso chkBookingStatusChanges.Checked = False Then
                        enableNextButton = False
                    End If
                ElseIf rdoServiceOrder.Checked Then
                    'service orders
                    If chkNewServiceOrders.Checked = False AndAlso chkServiceOrderChanges.Checked = False AndAlso chkServiceOrderDeletionCancellations.Checked = False OrElse cboCategory.CheckValueSelected = Common.Constants.EMSIDNothing Then
                        ' AndAlso binds tighter than OrElse in the condition above, so Next is off
                        ' when all three service order boxes are clear, or when no category is
                        ' selected.
                        enableNextButton = False
                    End If
                ElseIf rdoAttendees.Checked Then
                    'attendees
                    If chkVisitorCheckIn.Checked = False OrElse cboCategory.CheckValueSelected = Common.Constants.EMSIDNothing Then
                        enableNextButton = False
                    End If
                ElseIf rdoUDF.Checked Then
                    'UDFs
                    If cboUDF.CheckValueSelected = Common.Constants.EMSIDNothing OrElse cboUDFValue.CheckValueSelected = Common.Constants.EMSIDNothing Then enableNextButton = False
                End If
                ' Every notification type also needs client or web delivery.
                If chkClient.Checked = False AndAlso chkWeb.Checked = False Then enableNextButton = False
            End If
            ' Summary and Finish are refreshed on every call, so each panel move also rechecks
            ' Finish.
            btnNext.Enabled = enableNextButton

            'set notification rule summary
            SetNotificationRuleSummary()

            'call function to set Finish enable/disable setting
            EnableFinish()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EnableFinish()
        Try

            ' Finish is cleared first and every Exit Sub below leaves it disabled; only passing
            ' all checks reaches the line that enables it.
            btnFinish.Enabled = False
            If txtDescription.Text = String.Empty Then Exit Sub

            'Users, Notification Type
            If pikUsers.Items Is Nothing OrElse pikUsers.Items.Count = 0 Then
                'check for email addresses
                If dgvEmailAddresses.Rows.Count = 0 Then
                    If chkEventCoordinatorEmail.Checked = False AndAlso chkEventCoordinatorDashboard.Checked = False AndAlso chkWebUserEmail.Checked = False AndAlso Not cbGroup.Checked AndAlso Not cbFirstContact.Checked Then Exit Sub
                End If
            End If

            'delivery options
            If chkClient.Checked = False AndAlso chkWeb.Checked = False Then Exit Sub

            'other object; bookings, serviceorders & UDFs
            If rdoBooking.Checked = True Then
                If chkNewBookings.Checked = False AndAlso chkBookingDateTimeChanges.Checked = False AndAlso chkBookingRoomChanges.Checked = False AndAlso chkBookingStatusChanges.Checked = False Then Exit Sub
                If rpRooms.Rooms Is Nothing OrElse rpRooms.Rooms.Count = 0 Then Exit Sub
                If pikStatuses.Items.Count = 0 Then Exit Sub
                If pikEventTypes.Items.Count = 0 Then Exit Sub

            ElseIf rdoServiceOrder.Checked OrElse rdoAttendees.Checked Then
                ' Service order and attendee rules share the category requirement, then add their
                ' own event checks before the rooms, statuses and event types checks that bookings
                ' also use.
                If cboCategory.CheckValueSelected = Common.Constants.EMSIDNothing Then Exit Sub
                If rdoAttendees.Checked AndAlso chkVisitorCheckIn.Checked = False Then Exit Sub
                If rdoServiceOrder.Checked AndAlso chkNewServiceOrders.Checked = False AndAlso chkServiceOrderChanges.Checked = False AndAlso chkServiceOrderDeletionCancellations.Checked = False Then Exit Sub
                If rpRooms.Rooms Is Nothing OrElse rpRooms.Rooms.Count = 0 Then Exit Sub
                If pikStatuses.Items.Count = 0 Then Exit Sub
                If pikEventTypes.Items.Count = 0 Then Exit Sub
            ElseIf rdoVIP.Checked = True Then
                ' VIP rules need only rooms here; statuses and event types are not checked.
                If rpRooms.Rooms Is Nothing OrElse rpRooms.Rooms.Count = 0 Then Exit Sub
            ElseIf rdoUDF.Checked = True Then
                If cboUDF.CheckValueSelected = Common.Constants.EMSIDNothing OrElse cboUDFValue.CheckValueSelected = Common.Constants.EMSIDNothing Then Exit Sub
                If rpRooms.Rooms Is Nothing OrElse rpRooms.Rooms.Count = 0 Then Exit Sub
                If pikStatuses.Items.Count = 0 Then Exit Sub
                If pikEventTypes.Items.Count = 0 Then Exit Sub
            End If

            ' When no type radio button is checked none of the branches runs, so description,
            ' recipients and delivery alone decide Finish.
            btnFinish.Enabled = True
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Panels are tested from the last step backwards so one call advances one panel: had
    ''' notification type been tested first, showing users would then pass the users test and the
    ''' move would cascade to event types, where no test matches and nothing moves.
    ''' </summary>
    Private Sub MoveNext()
        Try
            If pnlStatuses.Visible Then
                pnlActivePanel = pnlEventTypes
                pnlEventTypes.Visible = True
                pnlStatuses.Visible = False
            End If
            If pnlRooms.Visible Then
                pnlActivePanel = pnlStatuses
                pnlStatuses.Visible = True
                pnlRooms.Visible = False
            End If
            If pnlUsers.Visible Then
                pnlRooms.Visible = True
                pnlActivePanel = pnlRooms
                pnlUsers.Visible = False
            End If
            If pnlNotificationType.Visible Then
                pnlUsers.Visible = True
                pnlActivePanel = pnlUsers
                pnlNotificationType.Visible = False
            End If

            ' Any forward move leaves an earlier step behind, so Previous is shown.
            btnPrevious.Visible = True

            EnableNext()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Panels are tested in step order from users onward, so one call moves back exactly one panel;
    ''' on the notification type panel no test matches.
    ''' </summary>
    Private Sub MovePrevious()
        Try
            ' The & makes N the keyboard access key of the button.
            btnNext.Text = "&Next >"

            If pnlUsers.Visible Then
                pnlNotificationType.Visible = True
                pnlActivePanel = pnlNotificationType
                pnlUsers.Visible = False
            End If
            If pnlRooms.Visible Then
                pnlUsers.Visible = True
                pnlActivePanel = pnlUsers
                pnlRooms.Visible = False
            End If
            If pnlStatuses.Visible Then
                pnlRooms.Visible = True
                pnlActivePanel = pnlRooms
                pnlStatuses.Visible = False
            End If
            If pnlEventTypes.Visible Then
                pnlStatuses.Visible = True
                pnlActivePanel = pnlStatuses
                pnlEventTypes.Visible = False
            End If

            ' The second = is a comparison, so Previous is hidden only on the notification type
            ' panel.
            btnPrevious.Visible = pnlNotificationType.Visible = False

            EnableNext()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
