' Decides which navigation and resource-list buttons on the navigator tools form are enabled, by
' reading the current state of its panels, grids, combos and pickers. EnableNext works out whether
' the user may continue. It checks the visible panel first (menu, item list or a tool page), then
' applies the rules for whichever tool intToolMode holds. EnableResourceButtons sets the move,
' remove, details and add buttons around the selected and available resource grids. Both methods
' only read control state and write Enabled flags, so they can be called again after any change in
' selection or input.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects

Partial Public Class frmNavigatorTools
    Inherits GenericForm

    ''' <summary>
    ''' Starts from enabled and lets each failed rule clear the flag, so one missing input is enough
    ''' to disable Next. It relies on the panel Visible flags and intToolMode matching the page that
    ''' is on screen.
    ''' </summary>
    Private Sub EnableNext()
        Try
            Dim blnEnable As Boolean = True
            ' On the menu page, Next needs only a chosen tool, meaning intToolMode is non-zero.
            If pnlMenu.Visible Then
                blnEnable = intToolMode <> 0
            ElseIf pnlItems.Visible Then
                ' On the item list, Next needs at least one selected row in dgvItems.
                blnEnable = dgvItems.SelectedRows.Count <> 0
            Else
                Select Case intToolMode
                    Case Tool.AddItem
                        ' A missing category row clears the flag, and the AndAlso on the next line
                        ' then keeps the row from being read.
                        If dgvAddItemCategories.RowSelected Is Nothing Then blnEnable = False
                        If blnEnable AndAlso Not pnlAddItem.Visible Then
                            Dim dgvrChecking As DataGridViewRow = dgvAddItemCategories.RowSelected
                            ' The category type code is read from column index 2 by position, so
                            ' reordering the grid columns would change which value is tested.
                            Select Case dgvrChecking.Cells(2).Value.ToString
                                Case "CAT", "RSO", "RES"
                                    ' Resource-like categories need at least one entry in either
                                    ' the selected resources grid or the selected packages grid.
                                    If dgvResourcesSelected.Rows.Count = 0 AndAlso dgvPackagesSelected.Rows.Count = 0 Then blnEnable = False
                                Case "ACT"
                                    ' A time picker counts as unset when its value is
                                    ' DateTime.MinValue or the fixed date literal used here. The
                                    ' same test is repeated for every time picker in this method.
                                    If timActivitiesStartTime.TimeSelected = DateTime.MinValue OrElse timActivitiesStartTime.TimeSelected = #1/2/1900# Then blnEnable = False
                                    If timActivitiesEndTime.TimeSelected = DateTime.MinValue OrElse timActivitiesEndTime.TimeSelected = #1/2/1900# Then blnEnable = False
                                    If txtActivity.Text = String.Empty Then blnEnable = False
                                Case "ATT"
                                    ' In this path the attendee check counts rows of the first
                                    ' table of dstAttendees, not grid rows.
                                    If dstAttendees.Tables(0).Rows.Count = 0 Then blnEnable = False
                                Case "NOT"
                                    If txtNotesNote.Text = String.Empty Then blnEnable = False
                                Case "ROM"
                                    If cboPricingMethodRoom.CheckValueSelected = Constants.EMSIDNothing Then blnEnable = False
                            End Select
                        End If
                    Case Tool.AddBookingDetails
                        ' With no category row, nothing else is checked. The visible-panel branch
                        ' below then reads the type code by column name rather than by position.
                        If dgvAddBookingDetailCategories.RowSelected Is Nothing Then
                            blnEnable = False
                        ElseIf pnlAddBookingDetails.Visible Then
                            Dim dgvrChecking As DataGridViewRow = dgvAddBookingDetailCategories.RowSelected
                            Select Case dgvrChecking.Cells("ResourceCategoryTypeCode").Value.ToString
                                Case "CAT", "RSO"
                                    If cboAddBookingDetailService.CheckValueSelected = Constants.EMSIDNothing Then blnEnable = False
                                    If timAddBookingDetailStartTime.TimeSelected = DateTime.MinValue OrElse timAddBookingDetailStartTime.TimeSelected = #1/2/1900# Then blnEnable = False
                            End Select
                            ' Whatever the category type, a row flagged UseStates also needs a
                            ' state chosen in cboState.
                            If CType(dgvrChecking.Cells("UseStates").Value, Boolean) = True Then
                                If cboState.CheckValueSelected = Constants.EMSIDNothing Then blnEnable = False
                            End If
                        Else
                            Dim dgvrChecking As DataGridViewRow = dgvAddBookingDetailCategories.RowSelected
                            ' CAT, RSO and RES are listed with no checks, so those types leave
                            ' Next enabled on this page.
                            Select Case dgvrChecking.Cells(2).Value.ToString
                                Case "CAT", "RSO", "RES"
                                Case "ACT"
                                    If timActivitiesStartTime.TimeSelected = DateTime.MinValue OrElse timActivitiesStartTime.TimeSelected = #1/2/1900# Then blnEnable = False
                                    If timActivitiesEndTime.TimeSelected = DateTime.MinValue OrElse timActivitiesEndTime.TimeSelected = #1/2/1900# Then blnEnable = False
                                    If txtActivity.Text = String.Empty Then blnEnable = False
                                Case "ATT"
                                    ' The attendee grid must hold more than one row; a grid with 0
                                    ' or 1 rows disables Next.
                                    If dgvAttendees.Rows.Count <= 1 Then blnEnable = False
                                Case "NOT"
                                    If txtNotesNote.Text = String.Empty Then blnEnable = False
                                Case "ROM"
                                    If cboPricingMethodRoom.CheckValueSelected = Constants.EMSIDNothing Then blnEnable = False
                            End Select
                        End If
                    Case Tool.ChangeBookingDateTime
                        ' Both change-type combos need a choice, and at least one of them must be
                        ' non-zero. For example, a date value of 0 with a time value of 0 means
                        ' nothing would change, so Next stays disabled.
                        If cboChangeBookingDate.CheckValueSelected = Constants.EMSIDNothing OrElse cboChangeBookingTime.CheckValueSelected = Constants.EMSIDNothing _
                                OrElse (CInt(cboChangeBookingDate.SelectedValue) = 0 AndAlso CInt(cboChangeBookingTime.SelectedValue) = 0) Then
                            blnEnable = False
                        Else
                            ' Date rules assign blnEnable directly, replacing the true value from
                            ' above. Any other date change type leaves it true.
                            Select Case CType(cboChangeBookingDate.SelectedValue, DateChangeType)
                                Case DateChangeType.MoveForward, DateChangeType.MoveBackward
                                    ' Moving forward or backward needs a non-zero day count;
                                    ' MoveSpecific needs a calendar date.
                                    blnEnable = (txtNumberOfDays.ProposedValue <> 0)
                                Case DateChangeType.MoveSpecific
                                    blnEnable = (calBookingDate.DateSelected <> DateTime.MinValue)
                            End Select
                            Select Case CType(cboChangeBookingTime.SelectedValue, TimeChangeType)
                                Case TimeChangeType.MoveAllForward, TimeChangeType.MoveAllBackward, TimeChangeType.MoveStartTimeForward,
                                        TimeChangeType.MoveStartTimeBackward, TimeChangeType.MoveEndTimeForward, TimeChangeType.MoveEndTimeBackward
                                    ' Relative time moves combine with the date result through
                                    ' AndAlso, so a failed date rule is not undone. They also need
                                    ' a non-zero amount and an hours/minutes unit.
                                    blnEnable = blnEnable AndAlso (txtNumberOfHoursMinutes.ProposedValue <> 0) AndAlso Not (cboHoursMinutes.CheckValueSelected = Constants.EMSIDNothing)
                                Case TimeChangeType.MoveSpecific
                                    ' A specific time move needs all four times (reserved start,
                                    ' event start, event end and reserved end) plus a time zone.
                                    If timReservedStart.TimeSelected = DateTime.MinValue OrElse timReservedStart.TimeSelected = #1/2/1900# Then blnEnable = False
                                    If timEventStart.TimeSelected = DateTime.MinValue OrElse timEventStart.TimeSelected = #1/2/1900# Then blnEnable = False
                                    If timEventEnd.TimeSelected = DateTime.MinValue OrElse timEventEnd.TimeSelected = #1/2/1900# Then blnEnable = False
                                    If timReservedEnd.TimeSelected = DateTime.MinValue OrElse timReservedEnd.TimeSelected = #1/2/1900# Then blnEnable = False
                                    If cboTimeZone.CheckValueSelected = Constants.EMSIDNothing Then blnEnable = False
                                Case TimeChangeType.SetSetupTeardown
                                    ' At least one of setup or teardown must be checked. Each
                                    ' hours/minutes combo is checked only while it is enabled.
                                    If Not chkSetup.Checked AndAlso Not chkTeardown.Checked Then blnEnable = False
                                    If cboSetupHoursMinutes.Enabled AndAlso cboSetupHoursMinutes.CheckValueSelected = Constants.EMSIDNothing Then blnEnable = False
                                    If cboTeardownHoursMinutes.Enabled AndAlso cboTeardownHoursMinutes.CheckValueSelected = Constants.EMSIDNothing Then blnEnable = False
                            End Select
                        End If
                    Case Tool.ChangeBookingStatus
                        ' A status whose ReconfirmDate column is non-zero also needs a reconfirm
                        ' date picked. A zero ReconfirmDate skips that requirement.
                        If cboChangeBookingStatus.CheckValueSelected = Constants.EMSIDNothing OrElse ( _
                                Not CType(cboChangeBookingStatus.SelectedItem, DataRowView)("ReconfirmDate") = 0 AndAlso _
                                calChangeBookingReconfirmDate.DateSelected = DateTime.MinValue) Then blnEnable = False
                        ' When the cancel panel shows, a reason and a canceled-by name are
                        ' required. A reason whose RequireNotes is non-zero also needs note text.
                        If pnlStatusCancel.Visible Then
                            If cboCancelReason.CheckValueSelected = Constants.EMSIDNothing OrElse txtCanceledBy.Text = String.Empty Then
                                blnEnable = False
                            ElseIf CType(cboCancelReason.SelectedItem, DataRowView)("RequireNotes") <> 0 AndAlso txtCancelReason.Text = String.Empty Then
                                blnEnable = False
                            End If
                        End If
                    Case Tool.ChangeBookingMiscellaneous
                        ' At least one of the five change boxes must be checked. Only the event
                        ' name, event type and setup type boxes need a matching value here.
                        If Not chkChangeBookingEventName.Checked AndAlso Not chkChangeBookingEventType.Checked AndAlso _
                            Not chkChangeBookingSetupType.Checked AndAlso Not chkChangeBookingSetupCount.Checked AndAlso Not chkChangeBookingAttendance.Checked Then
                            blnEnable = False
                        End If
                        If chkChangeBookingEventName.Checked AndAlso txtChangeBookingEventName.Text = String.Empty Then blnEnable = False
                        If chkChangeBookingEventType.Checked AndAlso cboChangeBookingEventType.CheckValueSelected = Constants.EMSIDNothing Then blnEnable = False
                        If chkChangeBookingSetupType.Checked AndAlso cboChangeBookingSetupType.CheckValueSelected = Constants.EMSIDNothing Then blnEnable = False
                    Case Tool.ChangeRoom
                        ' A specific room needs a non-zero intRoomID. When the temporary
                        ' description box is enabled, it also needs text.
                        If pnlChangeRoomOptions.Visible AndAlso rdoSpecificRoom.Checked Then
                            If intRoomID = 0 OrElse (txtTempRoomDescription.Enabled AndAlso txtTempRoomDescription.Text = String.Empty) Then
                                blnEnable = False
                            End If
                        End If
                        ' Each later room step is gated by blnEnable AndAlso its panel being
                        ' visible, so the checks stop once one has failed.
                        If blnEnable AndAlso pnlChangeRoomTimes.Visible Then
                            If dgvChangeRoomTimes.RowSelected Is Nothing Then blnEnable = False
                        End If
                        If blnEnable AndAlso pnlChangeRoomSearch.Visible Then
                            If dgvChangeRoomBookings.SelectedRows.Count = 0 Then
                                blnEnable = False
                            End If
                            If cboRoomType.CheckValueSelected = Constants.EMSIDNothing Then
                                blnEnable = False
                            End If
                            If cboFloor.CheckValueSelected = Constants.EMSIDNothing Then
                                blnEnable = False
                            End If
                            If cboSetupType.CheckValueSelected = Constants.EMSIDNothing Then
                                blnEnable = False
                            End If
                            ' The reconfirm date counts only when its calendar is enabled. The
                            ' ElseIf means it is tested only after a status has been chosen.
                            If cboStatus.CheckValueSelected = Constants.EMSIDNothing Then
                                blnEnable = False
                            ElseIf calReconfirmDate.Enabled AndAlso calReconfirmDate.DateSelected = DateTime.MinValue Then
                                blnEnable = False
                            End If
                        End If
                        If blnEnable AndAlso pnlChangeRoomAssignRooms.Visible Then
                            ' The grid's bound table is copied before filtering, so RowFilter does
                            ' not change the view the grid shows. Next is enabled when at least
                            ' one row has a RoomID; for example, 3 rows with 1 assigned gives a
                            ' count of 1. The cast assumes dgvSelected is bound to a DataView.
                            Dim dv As New DataView(CType(dgvSelected.DataSource, DataView).Table.Copy) With {.RowFilter = "RoomID Is Not Null"}
                            blnEnable = (dv.Count > 0)
                            dv.Dispose()
                        End If
                    Case Tool.CopyBookingDetails
                        If dgvCopyBookingDetails.SelectedRows.Count = 0 Then blnEnable = False
                    ' Copying a reservation and copying bookings share the same checks: a target
                    ' date and a new status.
                    Case Tool.CopyReservation, Tool.CopyBookings
                        If calCopyReservationDate.DateSelected = DateTime.MinValue Then blnEnable = False
                        ' new status
                        If cboCopyReservationNewStatus.CheckValueSelected = Constants.EMSIDNothing Then
                            blnEnable = False
                        Else
                            ' The selected new status row supplies both the ReconfirmDate flag and
                            ' the StatusTypeID used below.
                            Dim drw As DataRowView = CType(cboCopyReservationNewStatus.SelectedItem, DataRowView)
                            If drw("ReconfirmDate") <> 0 AndAlso calCopyReservationNewStatusReconfirmDate.DateSelected = DateTime.MinValue Then
                                blnEnable = False
                            End If
                            ' only check conflict status if status is tentative
                            If drw("StatusTypeID") = StatusType.Tentative Then
                                If cboCopyReservationConflictStatus.CheckValueSelected = Constants.EMSIDNothing Then
                                    blnEnable = False
                                ElseIf CType(cboCopyReservationConflictStatus.SelectedItem, DataRowView)("ReconfirmDate") <> 0 AndAlso _
                                        calCopyReservationConflictStatusReconfirmDate.DateSelected = DateTime.MinValue Then
                                    blnEnable = False
                                End If
                            End If
                        End If
                    Case Tool.DeleteBookingDetails
                        If dgvDeleteBookingDetailCategories.SelectedRows.Count = 0 Then blnEnable = False
                    Case Tool.DeleteItem
                        ' A category is always required. The resource selection is checked only
                        ' while its panel is visible.
                        If cboDeleteItemCategory.CheckValueSelected = Constants.EMSIDNothing Then
                            blnEnable = False
                        ElseIf pnlDeleteItemResources.Visible AndAlso dgvDeleteItemResources.SelectedRows.Count = 0 Then
                            blnEnable = False
                        End If
                    Case Tool.ReservationDiscount
                        If dgvReservationDiscountBookingDetails.SelectedRows.Count = 0 Then blnEnable = False
                End Select
            End If
            ' The result is written only when no exception occurs. After an error, btnNext keeps
            ' its previous state.
            btnNext.Enabled = blnEnable
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the resource buttons from the selected resources grid, then sets the add button from
    ''' the available resources grid.
    ''' </summary>
    Private Sub EnableResourceButtons()
        Try
            ' With no rows or no selection, only Remove All can be enabled, and only when rows
            ' exist.
            If dgvResourcesSelected.Rows.Count = 0 OrElse dgvResourcesSelected.SelectedRows.Count = 0 Then
                btnMoveUp.Enabled = False
                btnMoveDown.Enabled = False
                btnResourceRemoveAll.Enabled = (dgvResourcesSelected.Rows.Count <> 0)
                btnResourceRemoveSelected.Enabled = False
                btnDetails.Enabled = False
            Else
                ' Move Up is disabled when the first row is selected, and Move Down when the last
                ' row is. For example, with 3 rows and row 0 selected, Up is off and Down is on.
                btnMoveUp.Enabled = Not dgvResourcesSelected.Rows(0).Selected
                btnMoveDown.Enabled = Not dgvResourcesSelected.Rows(dgvResourcesSelected.Rows.Count - 1).Selected
                btnResourceRemoveAll.Enabled = True
                btnResourceRemoveSelected.Enabled = (dgvResourcesSelected.SelectedRows.Count <> 0)
                ' Details needs exactly one selected row.
                btnDetails.Enabled = (dgvResourcesSelected.SelectedRows.Count = 1)
            End If
            Dim blnTempDescription As Boolean
            ' Stops at the first selected available row whose OverrideDescription is true. Such
            ' rows need a temporary description before they can be added.
            For Each drv As DataGridViewRow In dgvResourcesAvailable.SelectedRows
                If CType(drv.Cells("OverrideDescription").Value, Boolean) Then
                    blnTempDescription = True
                    Exit For
                End If
            Next
            ' Adding needs a selected available row. If any selected row allows an override
            ' description, txtTempResourceDescription must also be filled in.
            If dgvResourcesAvailable.RowSelected Is Nothing OrElse (blnTempDescription AndAlso _
                    (txtTempResourceDescription.Text = String.Empty)) Then
                btnResourceAddSelected.Enabled = False
            Else
                btnResourceAddSelected.Enabled = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
