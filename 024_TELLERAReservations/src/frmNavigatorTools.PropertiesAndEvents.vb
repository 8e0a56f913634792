' Partial form class for a multi-step tool window that runs bulk changes against one reservation.
' The user picks a tool with a radio button, and the form records the mode, window title and help
' topic. Next, Previous and the Activated event move between steps through MoveNext and
' MovePrevious. Almost every input change on the step panels ends in EnableNext, which keeps the
' Next button in step with the current inputs. The read-only properties let the caller read the
' chosen mode and the results once the form closes.
#Region " Namespaces "

Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports System.Data.SqlClient

#End Region

Partial Public Class frmNavigatorTools

    Inherits TELLERA.Common.BaseObjects.GenericForm
    ''' <summary>
    ''' Set to True at the end of the first Activated event, so the automatic first step runs once
    ''' per form instance even though Activated fires each time the window regains focus.
    ''' </summary>
    Private blnFirstTimeThrough As Boolean
    ''' <summary>
    ''' Re-entrancy guard for the move-target radio handler; it is True only while that handler is
    ''' changing the two move-target buttons itself.
    ''' </summary>
    Private blnSettingMoveTarget As Boolean

#Region " Public Properties "

    ''' <summary>
    ''' Returns the tool chosen by the radio handler, or the mode the form already held; Tool.None
    ''' means no tool is chosen and the Activated handler does not auto-advance.
    ''' </summary>
    Public ReadOnly Property ToolMode() As Tool

        Get

            Return intToolMode

        End Get

    End Property

    ''' <summary>
    ''' Returns the caption of the last radio button that became checked; the same text is used in
    ''' the window title.
    ''' </summary>
    Public ReadOnly Property ToolModeDescription() As String

        Get

            Return strToolMode

        End Get

    End Property

    Public ReadOnly Property ReservationID() As Integer

        Get

            Return intReservationID

        End Get

    End Property

    ''' <summary>
    ''' Exposes the view held in dvwResults so the caller can read the outcome of the tool after the
    ''' form closes.
    ''' </summary>
    Public ReadOnly Property Results() As DataView

        Get

            Return dvwResults

        End Get

    End Property

    Public ReadOnly Property CopyReservationBuildingClosuresCount() As Integer

        Get

            Return intCopyReservationBuildingClosuresCount

        End Get

    End Property

    Public ReadOnly Property RoomChanged() As Boolean

        Get

            Return blnRoomChanged

        End Get

    End Property

    Public ReadOnly Property BookingDetailsAdded() As Boolean

        Get

            Return blnBookingDetailsAdded

        End Get

    End Property

    ''' <summary>
    ''' Despite the name, this returns a Boolean: True when the specific-room option is checked.
    ''' </summary>
    Public ReadOnly Property RoomChangeOverrideDescription() As Boolean

        Get

            Return rdoSpecificRoom.Checked

        End Get

    End Property

    ''' <summary>
    ''' Read live from the checkbox, so the value reflects its state when the caller asks, including
    ''' after the form has closed.
    ''' </summary>
    Public ReadOnly Property SendConfirmation() As Boolean

        Get

            Return chkSendConfirmation.Checked

        End Get

    End Property

#End Region

#Region " Private Event Handlers "

    ''' <summary>
    ''' One handler for all twelve tool radio buttons. Switching tools raises CheckedChanged on both
    ''' the button being cleared and the one being checked, so the handler runs twice. The If chain
    ''' tests every button, not the sender, so both runs end with the mode of whichever button is
    ''' checked now.
    ''' </summary>
    Private Sub rdoCopyReservation_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoCopyReservation.CheckedChanged, rdoChangeBookingDateTime.CheckedChanged, rdoChangeBookingStatus.CheckedChanged, rdoChangeBookingRooms.CheckedChanged, rdoChangeBookingMiscelleous.CheckedChanged, rdoCopyBookings.CheckedChanged, rdoMoveBookings.CheckedChanged, rdoCopyBookingDetails.CheckedChanged, rdoAddBookingDetails.CheckedChanged, rdoDeleteBookingDetails.CheckedChanged, rdoAddItem.CheckedChanged, rdoDeleteItem.CheckedChanged

        Try

            ' Starts from the form's current keyword, so the help topic stays as it was when no
            ' tool button is checked.
            Dim strHelpTopic As String = hlpHelpProvider.GetHelpKeyword(Me)

            ' Each tool hides old bookings by default; only the copy-reservation and copy-bookings
            ' tools clear this again below.
            chkItemsHideOldBookings.Checked = True

            ' sender is typed Object, so .Checked is resolved at run time. Only the newly checked
            ' button updates the mode caption; the button being cleared is ignored here.
            If sender.Checked Then strToolMode = CType(sender, TELLERA.Common.Controls.RadioButton).Text

            If rdoAddBookingDetails.Checked Then
                intToolMode = Tool.AddBookingDetails
                strHelpTopic = "AddBookingDetailMultiBookingsTask.html"
            End If
            If rdoAddItem.Checked Then
                intToolMode = Tool.AddItem
                strHelpTopic = "AddItemsMultiBookingDetails.html"
            End If
            If rdoChangeBookingDateTime.Checked Then
                intToolMode = Tool.ChangeBookingDateTime
                strHelpTopic = "ChangeBookingTimeMultiBookingTask.html"
            End If
            If rdoChangeBookingStatus.Checked Then
                intToolMode = Tool.ChangeBookingStatus
                strHelpTopic = "ChangeBookingStatusTask.html"
            End If
            If rdoChangeBookingMiscelleous.Checked Then
                intToolMode = Tool.ChangeBookingMiscellaneous
                strHelpTopic = "ChangeBookingMiscInfoMultiBookingTask.html"
            End If
            If rdoChangeBookingRooms.Checked Then
                intToolMode = Tool.ChangeRoom
                strHelpTopic = "ChangeBookingRoomsTask.html"
            End If
            If rdoCopyBookingDetails.Checked Then
                intToolMode = Tool.CopyBookingDetails
                strHelpTopic = "CopyBookingDetailsTask.html"
            End If
            If rdoCopyReservation.Checked Then
                intToolMode = Tool.CopyReservation
                strHelpTopic = "CopyReservationTask.html"
                ' Copying a whole reservation needs its older bookings in the item list as well,
                ' so they are not hidden.
                chkItemsHideOldBookings.Checked = False
            End If
            If rdoDeleteBookingDetails.Checked Then
                intToolMode = Tool.DeleteBookingDetails
                strHelpTopic = "DeleteBookingDetailsMultiBookingsTask.html"
            End If
            If rdoDeleteItem.Checked Then
                intToolMode = Tool.DeleteItem
                strHelpTopic = "DeleteItemMultiServices.html"
            End If
            If rdoMoveBookings.Checked Then
                intToolMode = Tool.MoveBooking
                strHelpTopic = "MoveBookingDiffReservationTask.html"
            End If
            If rdoCopyBookings.Checked Then
                intToolMode = Tool.CopyBookings
                strHelpTopic = "CopyMultiBookingsTask.html"
                ' As with copy-reservation, copying bookings shows old bookings too.
                chkItemsHideOldBookings.Checked = False
            End If

            ' The rules for enabling Next depend on the tool, so they are checked again after the
            ' mode changes.
            EnableNext()

            ' Only the checked sender rewrites the title, for example "(Reservation No. 1234) -
            ' Copy Reservation", so the caption comes from the new tool.
            If sender.Checked Then Text = "(Reservation No. " & intReservationID & ") - " & strToolMode
            ' The help keyword is applied on both runs; each run computes the same topic because
            ' the If chain reads the current checked state.
            hlpHelpProvider.SetHelpKeyword(Me, strHelpTopic)


        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Shared by Select All and Unselect All; the sender picks which one runs.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click, btnUnselectAll.Click

        Try

            ' The wait cursor is restored in Finally, so the cursor resets even when selection or
            ' EnableNext throws.
            Cursor = Cursors.WaitCursor

            If sender Is btnSelectAll Then
                dgvItems.SelectAll()
            Else
                dgvItems.ClearSelection()
            End If

            ' Selection count affects whether Next is allowed, so the button state is refreshed
            ' after a bulk selection change.
            EnableNext()

            ' Focus goes back to the grid so that keyboard selection can continue straight away.
            dgvItems.Focus()

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        MoveNext()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Close()

    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click

        MovePrevious()

    End Sub

    ''' <summary>
    ''' Runs on every activation. Only the first pass acts, and only when a tool mode is already
    ''' set; it then advances one step without a Next click.
    ''' </summary>
    Private Sub frmNavigatorTools_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Try

            If Not blnFirstTimeThrough Then

                If Not intToolMode = Tool.None Then

                    MoveNext()

                    ' Starts the timer only after the automatic step, when the blnNoBookingDetails
                    ' flag is set at that point.
                    If blnNoBookingDetails Then tmrNoBookingDetails.Enabled = True

                End If

                ' Set even when no tool was preset, so later activations never trigger the
                ' automatic step.
                blnFirstTimeThrough = True

            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Any date or time edit on any step can change whether the step is complete, so each one
    ''' re-checks Next. calBookingDate and calCopyReservationDate also have their own lock-date
    ''' handlers, and both handlers run on the same event.
    ''' </summary>
    Private Sub Date_DateValidated() Handles calBookingDate.DateValidated, calReconfirmDate.DateValidated, timAddBookingDetailStartTime.Updated, timAddBookingDetailEndTime.Updated, calCopyReservationNewStatusReconfirmDate.DateValidated, calCopyReservationConflictStatusReconfirmDate.DateValidated, _
            timActivitiesStartTime.Updated, timActivitiesEndTime.Updated, calCopyReservationDate.DateValidated, timReservedStart.Updated, timReservedEnd.Updated, timEventStart.Updated, timEventEnd.Updated

        EnableNext()

    End Sub

    Private Sub calBookingDate_DateValidated() Handles calBookingDate.DateValidated

        SetDate(calBookingDate)

    End Sub

    Private Sub calCopyReservationDate_DateValidated() Handles calCopyReservationDate.DateValidated

        SetDate(calCopyReservationDate)

    End Sub

    ''' <summary>
    ''' Lock-date check shared by the booking-date and copy-reservation-date calendars. An empty
    ''' selection (the default Date value) is skipped. A date that DateIsLocked rejects is replaced
    ''' with BookingLockDate(), the user is told the earliest allowed date, and focus goes back to
    ''' the calendar.
    ''' </summary>
    Private Sub SetDate(ByVal cal As TELLERA.Common.Controls.CalendarDropDown)

        Try

            If Not cal.DateSelected = Nothing Then
                If DateIsLocked(cal.DateSelected) Then
                    cal.DateSelected = BookingLockDate()
                    MessageBox.Show("Date cannot be prior to " & BookingLockDate() & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    SelectControl(cal)
                End If
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Handles both the commit event and the validated event, so typing a value and picking one
    ''' from the list both reach SetCopyReservationStatus.
    ''' </summary>
    Private Sub cboCopyReservationNewStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCopyReservationNewStatus.SelectedValueValidated, cboCopyReservationNewStatus.SelectionChangeCommitted

        SetCopyReservationStatus()

    End Sub

    Private Sub cboCopyReservationConflictStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCopyReservationConflictStatus.SelectedValueValidated, cboCopyReservationConflictStatus.SelectionChangeCommitted

        SetCopyReservationConflictStatus()

    End Sub

    ''' <summary>
    ''' Keyboard selection changes in the item grids (arrows, Shift or Ctrl with arrows) re-check
    ''' Next, because the grids have no click to catch.
    ''' </summary>
    Private Sub dgvItems_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvItems.KeyUp, dgvChangeRoomBookings.KeyUp

        EnableNext()

    End Sub

    ''' <summary>
    ''' Mouse selection in any of these grids re-checks Next once the button is released and the
    ''' selection is final.
    ''' </summary>
    Private Sub dgvItems_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvItems.MouseUp, dgvChangeRoomBookings.MouseUp, dgvDeleteBookingDetailCategories.MouseUp, dgvDeleteItemResources.MouseUp, dgvAddItemCategories.MouseUp, dgvChangeRoomTimes.MouseUp

        EnableNext()

    End Sub

    ''' <summary>
    ''' The copy-booking-details categories are verified before Next is re-checked, so the button
    ''' state reflects the verified selection.
    ''' </summary>
    Private Sub dgvCopyBookingDetails_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvCopyBookingDetails.MouseUp
        Try
            VerifyCopyBookingDetailCategories()
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvReservationDiscountBookingDetails_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvReservationDiscountBookingDetails.SelectionChanged

        EnableNext()

    End Sub

    Private Sub dgvAddBookingDetailCategories_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAddBookingDetailCategories.SelectionChanged

        SetAddBookingDetailCategory()

    End Sub

    ''' <summary>
    ''' Whichever of the two move-target radio buttons raised the event becomes the checked one,
    ''' and the other is cleared here by hand. Those assignments raise CheckedChanged again, so
    ''' blnSettingMoveTarget stops the handler from re-entering itself until both buttons are settled.
    ''' </summary>
    Private Sub rdoMoveBookingsExistingReservation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMoveBookingsExistingReservation.CheckedChanged, rdoMoveBookingsNewReservation.CheckedChanged

        ' The logic inside runs only when the guard is off. The guard goes up before either
        ' Checked value is set and comes down only after both buttons and the text box are
        ' settled.
        Try


            If Not blnSettingMoveTarget Then

                blnSettingMoveTarget = True

                CType(sender, TELLERA.Common.Controls.RadioButton).Checked = True

                If sender Is rdoMoveBookingsExistingReservation Then

                    rdoMoveBookingsNewReservation.Checked = False
                    ' Choosing an existing reservation enables its number box and puts the cursor
                    ' there for entry.
                    txtMoveBookingExistingReservation.Enabled = True
                    txtMoveBookingExistingReservation.Focus()

                Else

                    rdoMoveBookingsExistingReservation.Checked = False
                    txtMoveBookingExistingReservation.Enabled = False
                    ' Choosing a new reservation disables the number box and clears it, so an
                    ' earlier entry cannot be carried into the move.
                    txtMoveBookingExistingReservation.Text = String.Empty

                End If

                blnSettingMoveTarget = False

            End If


        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Shared handler for add-booking-detail and booking-change inputs that only need Next
    ''' re-checked. cboPricingMethodRoom is also handled by its own pricing handler, so both run on
    ''' the same change.
    ''' </summary>
    Private Sub cboAddBookingDetailService_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAddBookingDetailService.SelectedValueValidated, cboAddBookingDetailService.SelectionChangeCommitted, txtActivity.TextChanged, txtNotesNote.TextChanged, cboPricingMethodRoom.SelectedValueValidated, cboPricingMethodRoom.SelectionChangeCommitted, txtNumberOfHoursMinutes.ValueChanged, txtNumberOfDays.ValueChanged, cboState.SelectionChangeCommitted, cboState.SelectedValueValidated, txtCanceledBy.TextChanged, txtCancelReason.TextChanged, cboFloor.SelectionChangeCommitted, cboFloor.SelectedValueValidated, cboRoomType.SelectionChangeCommitted, cboRoomType.SelectedValueValidated

        EnableNext()

    End Sub

    Private Sub btnCopyReservationBookingDetailsSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyReservationBookingDetailsSelectAll.Click

        Try

            dgvCopyReservationBookingDetails.SelectAll()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub btnCopyReservationBookingDetailsUnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyReservationBookingDetailsUnSelectAll.Click

        Try

            dgvCopyReservationBookingDetails.ClearSelection()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub cboResourceGrouping_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboResourceGrouping.SelectionChangeCommitted, cboResourceGrouping.SelectedValueValidated

        SetResources()

    End Sub

    Private Sub dgvResourcesAvailable_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvResourcesAvailable.MouseUp

        SetTempResourceDescription()

    End Sub

    ''' <summary>
    ''' Runs for the Add button and for a double-click in the available grid. A button click always
    ''' goes ahead, because the button is forced to enabled first. A double-click adds only while
    ''' the button is already enabled, so double-clicking cannot bypass the enable rules.
    ''' </summary>
    Private Sub btnResourceAddSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResourceAddSelected.Click, dgvResourcesAvailable.DoubleClick

        If sender Is btnResourceAddSelected Then btnResourceAddSelected.Enabled = True

        If btnResourceAddSelected.Enabled Then MoveResource(ListAction.AddSelected)

    End Sub

    Private Sub btnResourceRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResourceRemoveAll.Click

        MoveResource(ListAction.RemoveAll)

    End Sub

    ''' <summary>
    ''' Same rule as adding: a Remove click always goes ahead, while a double-click in the selected
    ''' grid removes only while Remove is enabled.
    ''' </summary>
    Private Sub btnResourceRemoveSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResourceRemoveSelected.Click, dgvResourcesSelected.DoubleClick

        If sender Is btnResourceRemoveSelected Then btnResourceRemoveSelected.Enabled = True

        If btnResourceRemoveSelected.Enabled Then MoveResource(ListAction.RemoveSelected)

    End Sub

    ''' <summary>
    ''' True moves the selected resources up in sequence and False moves them down.
    ''' </summary>
    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click

        ResequenceSelectedResources(True)

    End Sub

    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click

        ResequenceSelectedResources(False)

    End Sub

    ''' <summary>
    ''' Also handles MouseUp on the available grid, which SetTempResourceDescription handles as
    ''' well, so both handlers run after a click there.
    ''' </summary>
    Private Sub dgvResourcesSelected_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvResourcesSelected.MouseUp, dgvResourcesAvailable.MouseUp

        EnableResourceButtons()

    End Sub

    Private Sub txtResourceQuantity_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            EnableResourceButtons()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' A temporary resource can be added only once it has a description; clearing the text disables
    ''' Add again.
    ''' </summary>
    Private Sub txtTempResourceDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTempResourceDescription.TextChanged

        Try

            btnResourceAddSelected.Enabled = (Not txtTempResourceDescription.Text = String.Empty)

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Room pricing is recalculated whenever the pricing method is committed or validated.
    ''' </summary>
    Private Sub cboPricingMethodRoom_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPricingMethodRoom.SelectedValueValidated, cboPricingMethodRoom.SelectionChangeCommitted

        SetRoomPricing()

    End Sub

    ''' <summary>
    ''' On every repaint of the room-charge panel, if the pricing combo does not have focus, its
    ''' text highlight is cleared with Select(0, 0). The highlight is left alone while the user is
    ''' working in the combo.
    ''' </summary>
    Private Sub pnlRoomCharge_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlRoomCharge.Paint

        Try

            If Not ActiveControl Is cboPricingMethodRoom Then
                cboPricingMethodRoom.Select(0, 0)
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' True and False tell SetDeleteItemResources whether the category or the category group
    ''' changed; the resource list is rebuilt in both cases.
    ''' </summary>
    Private Sub cboDeleteItemCategory_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDeleteItemCategory.SelectionChangeCommitted, cboDeleteItemCategory.SelectedValueValidated

        SetDeleteItemResources(True)

    End Sub

    Private Sub cboDeleteItemCategoryGroup_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDeleteItemCategoryGroup.SelectionChangeCommitted, cboDeleteItemCategoryGroup.SelectedValueValidated

        SetDeleteItemResources(False)

    End Sub

    ''' <summary>
    ''' Looks up the reservation entered as the source for copying booking details.
    ''' </summary>
    Private Sub btnSearchReservation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchReservation.Click

        GetCopyBookingDetailsReservation()

    End Sub

    Private Sub cboCopyBookingDetailsCategory_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCopyBookingDetailsCategory.SelectionChangeCommitted, cboCopyBookingDetailsCategory.SelectedValueValidated

        SetCopyBookingDetailsReservationBookingDetails()

    End Sub

    Private Sub cboReservationDiscountCategory_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReservationDiscountCategory.SelectionChangeCommitted, cboReservationDiscountCategory.SelectedValueValidated

        SetReservationDiscountBookingDetails()

    End Sub

    Private Sub ChangeBooking(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeBookingEventName.TextChanged, cboChangeBookingEventType.SelectionChangeCommitted, cboChangeBookingEventType.SelectedValueValidated, cboChangeBookingEventType.Leave, cboChangeBookingSetupType.SelectionChangeCommitted, cboChangeBookingSetupType.SelectedValueValidated, cboChangeBookingSetupType.Leave

        EnableNext()

    End Sub

    ''' <summary>
    ''' On entering the combo, the status already selected is saved in intStatusID, so it is still
    ''' known after a new selection is committed. Nothing is saved when no value is selected.
    ''' </summary>
    Private Sub cboChangeBookingStatus_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChangeBookingStatus.Enter

        Try

            If Not cboChangeBookingStatus.CheckValueSelected() = Constants.EMSIDNothing Then intStatusID = cboChangeBookingStatus.SelectedValue

        Catch ex As Exception

            ErrorHandler(ex)

        End Try
    End Sub

    Private Sub cboChangeBookingStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChangeBookingStatus.SelectionChangeCommitted, cboChangeBookingStatus.SelectedValueValidated

        SetChangeBookingStatus()

    End Sub

    ''' <summary>
    ''' Each change-booking checkbox from here on enables its matching input only while checked,
    ''' then re-checks Next. A field that is left unchecked cannot be edited.
    ''' </summary>
    Private Sub chkChangeBookingEventName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChangeBookingEventName.CheckedChanged

        Try

            If chkChangeBookingEventName.Checked Then
                txtChangeBookingEventName.Enabled = True
            Else
                txtChangeBookingEventName.Enabled = False
            End If

            EnableNext()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try
    End Sub

    Private Sub chkChangeBookingEventType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChangeBookingEventType.CheckedChanged

        Try

            If chkChangeBookingEventType.Checked Then
                cboChangeBookingEventType.Enabled = True
            Else
                cboChangeBookingEventType.Enabled = False
            End If

            EnableNext()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try
    End Sub

    Private Sub chkChangeBookingSetupType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChangeBookingSetupType.CheckedChanged

        Try

            If chkChangeBookingSetupType.Checked Then
                cboChangeBookingSetupType.Enabled = True
            Else
                cboChangeBookingSetupType.Enabled = False
            End If

            EnableNext()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try
    End Sub

    Private Sub chkChangeBookingSetupCount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChangeBookingSetupCount.CheckedChanged

        Try

            If chkChangeBookingSetupCount.Checked Then
                txtChangeBookingSetupCount.Enabled = True
            Else
                txtChangeBookingSetupCount.Enabled = False
            End If

            EnableNext()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try
    End Sub

    Private Sub chkChangeBookingAttendance_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChangeBookingAttendance.CheckedChanged

        Try

            If chkChangeBookingAttendance.Checked Then
                txtChangeBookingAttendance.Enabled = True
            Else
                txtChangeBookingAttendance.Enabled = False
            End If

            EnableNext()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try
    End Sub

    Private Sub calChangeBookingReconfirmDate_DateValidated() Handles calChangeBookingReconfirmDate.DateValidated

        EnableNext()

    End Sub

    ''' <summary>
    ''' Picks which date panel to show. No selection or NoChange hides both. Forward or backward
    ''' moves show the number-of-days panel. A specific move shows the date panel. Any other value
    ''' leaves both panels as they are.
    ''' </summary>
    Private Sub cboChangeBookingDate_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChangeBookingDate.SelectionChangeCommitted, cboChangeBookingDate.SelectedValueValidated

        Try

            If cboChangeBookingDate.CheckValueSelected() = Constants.EMSIDNothing OrElse cboChangeBookingDate.SelectedValue = DateChangeType.NoChange Then
                pnlNumberOfDays.Visible = False
                pnlSpecificDate.Visible = False
            Else
                Select Case CType(cboChangeBookingDate.SelectedValue, DateChangeType)
                    Case DateChangeType.MoveForward, DateChangeType.MoveBackward
                        pnlNumberOfDays.Visible = True
                        pnlSpecificDate.Visible = False
                    Case DateChangeType.MoveSpecific
                        pnlNumberOfDays.Visible = False
                        pnlSpecificDate.Visible = True
                End Select
            End If

            EnableNext()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Picks the time-change panel. Each non-NoChange choice first resets the hours/minutes amount
    ''' to 0 in hours and clears all four specific times, so values from an earlier choice cannot
    ''' carry over into the new one.
    ''' </summary>
    Private Sub cboChangeBookingTime_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChangeBookingTime.SelectionChangeCommitted, cboChangeBookingTime.SelectedValueValidated

        Try

            If cboChangeBookingTime.CheckValueSelected() = Constants.EMSIDNothing OrElse cboChangeBookingTime.SelectedValue = TimeChangeType.NoChange Then
                pnlSpecificTimes.Visible = False
                pnlSetSetupTeardown.Visible = False
                pnlNumberOfHoursMinutes.Visible = False
            Else

                txtNumberOfHoursMinutes.DecimalPlaces = 2
                txtNumberOfHoursMinutes.Value = 0
                cboHoursMinutes.SelectedItem = "Hours"

                timReservedStart.TimeSelected = Nothing
                timReservedEnd.TimeSelected = Nothing
                timEventStart.TimeSelected = Nothing
                timEventEnd.TimeSelected = Nothing

                Select Case CType(cboChangeBookingTime.SelectedValue, TimeChangeType)
                    ' All six relative moves (whole booking, start only or end only, forward or
                    ' back) share the single amount panel; the direction and target come from the
                    ' selected value, not from separate inputs.
                    Case TimeChangeType.MoveAllForward, TimeChangeType.MoveAllBackward, TimeChangeType.MoveStartTimeForward, TimeChangeType.MoveStartTimeBackward, TimeChangeType.MoveEndTimeForward, TimeChangeType.MoveEndTimeBackward
                        pnlSetSetupTeardown.Visible = False
                        pnlNumberOfHoursMinutes.Visible = True
                        pnlSpecificTimes.Visible = False
                        txtNumberOfHoursMinutes.Focus()
                    Case TimeChangeType.MoveSpecific
                        pnlSetSetupTeardown.Visible = False
                        pnlNumberOfHoursMinutes.Visible = False
                        pnlSpecificTimes.Visible = True
                        timReservedStart.Focus()
                    Case TimeChangeType.SetSetupTeardown
                        ' Setup and teardown amounts default to hours with two decimal places, so
                        ' a value of 1.5 means ninety minutes.
                        txtSetupHoursMinutes.DecimalPlaces = 2
                        txtTeardownHoursMinutes.DecimalPlaces = 2
                        cboSetupHoursMinutes.SelectedItem = "Hours"
                        cboTeardownHoursMinutes.SelectedItem = "Hours"
                        pnlSetSetupTeardown.Visible = True
                        pnlNumberOfHoursMinutes.Visible = False
                        pnlSpecificTimes.Visible = False
                End Select
            End If

            EnableNext()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Either filter checkbox rebuilds the change-room time list and rebinds the grid. The headers
    ''' of columns 2 and 3 are then set from the configured building and room titles, since the grid
    ''' has just been given its data source again.
    ''' </summary>
    Private Sub chkHideCanceledBookings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHideCanceledBookings.CheckedChanged, chkHideOldBookings.CheckedChanged

        Try

            SetChangeRoomTimes(True)

            dgvChangeRoomTimes.DataSource = dvwChangeRoomTimes

            dgvChangeRoomTimes.Columns(2).HeaderText = TELLERASettings.BuildingTitleSingular
            dgvChangeRoomTimes.Columns(3).HeaderText = TELLERASettings.RoomTitleSingular

            ' Column widths are fitted to the visible cells only when the grid has no saved column
            ' layout, so widths the user saved are kept.
            If Not dgvChangeRoomTimes.ColumnsSaved Then
                dgvChangeRoomTimes.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvChangeRoomTimes.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            EnableNext()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try
    End Sub

    Private Sub btnChangeRoomSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeRoomSelectAll.Click

        Try

            dgvChangeRoomBookings.SelectAll()
            EnableNext()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub btnChangeRoomUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeRoomUnselectAll.Click

        Try

            dgvChangeRoomBookings.ClearSelection()
            EnableNext()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub cboSetupType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSetupType.SelectionChangeCommitted, cboSetupType.SelectedValueValidated

        SetSetupType()

    End Sub

    ''' <summary>
    ''' The reconfirm date is enabled only when the selected status row has a non-zero ReconfirmDate
    ''' value. With no selection, or with a zero value, both the label and the calendar are
    ''' disabled.
    ''' </summary>
    Private Sub cboStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.SelectionChangeCommitted, cboStatus.SelectedValueValidated

        Try

            If cboStatus.CheckValueSelected() = Constants.EMSIDNothing Then
                lblReconfirmDate.Enabled = False
                calReconfirmDate.Enabled = False
            ElseIf CType(cboStatus.SelectedItem, DataRowView).Item("ReconfirmDate") <> 0 Then
                lblReconfirmDate.Enabled = True
                calReconfirmDate.Enabled = True
            Else
                lblReconfirmDate.Enabled = False
                calReconfirmDate.Enabled = False
            End If

            EnableNext()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Adding, removing and removing all rooms go through MoveRoomsBestFit; a double-click in the
    ''' available or selected grid acts like the matching button, with no enable check.
    ''' </summary>
    Private Sub btnAddSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSelected.Click, dgvAvailable.DoubleClick

        MoveRoomsBestFit(ListAction.AddSelected)

    End Sub

    Private Sub btnRemoveSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveSelected.Click, dgvSelected.DoubleClick

        MoveRoomsBestFit(ListAction.RemoveSelected)

    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click

        MoveRoomsBestFit(ListAction.RemoveAll)

    End Sub

    ''' <summary>
    ''' Room button states are refreshed after a click in either room grid, since they depend on
    ''' what each grid has selected.
    ''' </summary>
    Private Sub dgvAvailable_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvAvailable.MouseUp, dgvSelected.MouseUp

        SetChangeRoomButtons()

    End Sub

    Private Sub btnRoomInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoomInfo.Click

        GetRoomInfo()

    End Sub

    Private Sub btnBuildingHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuildingHours.Click

        GetBuildingHours()

    End Sub

    ''' <summary>
    ''' Enables the setup amount and its unit together with the setup checkbox, then re-checks Next.
    ''' The teardown inputs are not changed here.
    ''' </summary>
    Private Sub chkSetup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSetup.CheckedChanged

        Try

            txtSetupHoursMinutes.Enabled = chkSetup.Checked
            cboSetupHoursMinutes.Enabled = chkSetup.Checked

            EnableNext()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
