' Drives a multi-page wizard for reservation tools, where the shared counter intPageCount records
' the current page (0 is the tool menu) and intToolMode decides which panels and actions each page
' uses. MoveNext raises the counter, checks the input for the page being entered, and then either
' shows the next panel or runs the chosen action and closes the dialog with OK. MovePrevious
' lowers the counter and restores the panels for the page being returned to. MoveNext also calls
' MovePrevious repeatedly to rewind when the user wants to add more booking details or change more
' rooms. MovePackage keeps the package view dvwPackages and the sub-item selection table
' dstPackageSelections in step as packages are added or removed.
#Region "Imports"

Imports TELLERA.Configuration
Imports TELLERA.Common.Globals


#End Region

''' <summary>
''' The main form for the Navigator Tools.
''' </summary>
Partial Public Class frmNavigatorTools
    Inherits Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Advances one wizard page. The counter is raised before the branch, so each Case value is the
    ''' page being entered. Any path that aborts must lower it again: thrown validation errors are
    ''' undone in the Catch block, while the "No" answers to truncation prompts undo it themselves
    ''' and exit. Finally resets the cursor on every path.
    ''' </summary>
    Private Sub MoveNext()

        Try

            Me.Cursor = Cursors.WaitCursor
            btnCancel.Text = "&Cancel"
            ' From here on, intPageCount is the target page. For example, moving from the menu (0)
            ' goes to Case 1.
            intPageCount += 1

            pnlMenu.Visible = False
            btnPrevious.Visible = True

            Select Case intPageCount
                Case 1  'Second Page

                    ' A reservation discount skips the second panel. Its next step (page 2)
                    ' applies the discount and closes the dialog.
                    If intToolMode = Tool.ReservationDiscount Then
                        SetFinalPanel()
                    Else
                        SetPanel2()
                    End If

                Case 2  'Third Page
                    Select Case intToolMode
                        Case Tool.ChangeBookingDateTime, Tool.ChangeBookingStatus, Tool.ChangeBookingMiscellaneous
                            Dim dttReservedStart As DateTime
                            Dim dttEventStart As DateTime
                            Dim dttReservedEnd As DateTime
                            Dim dttEventEnd As DateTime
                            ' Time validation runs only for a date/time change whose
                            ' cboChangeBookingTime value is 1. The other modes in this Case go
                            ' straight to the length checks.
                            If intToolMode = Tool.ChangeBookingDateTime AndAlso CInt(cboChangeBookingTime.SelectedValue) = 1 Then
                                'Allow Selection across midnight
                                dttReservedStart = timReservedStart.TimeSelected
                                ' Each later time is moved forward one day when it is earlier than
                                ' an earlier time in the order reserved start, event start, event
                                ' end, reserved end. For example, with reserved 22:00, event
                                ' 23:00–01:00 and reserved end 02:00, the event end and the
                                ' reserved end both move to the next day.
                                If timEventStart.TimeSelected < timReservedStart.TimeSelected Then
                                    dttEventStart = DateAdd(DateInterval.Day, 1, timEventStart.TimeSelected)
                                Else
                                    dttEventStart = timEventStart.TimeSelected
                                End If
                                ' The comparisons use the raw picker values, not the already
                                ' shifted dttEventStart. A value moves forward by at most one day.
                                If timEventEnd.TimeSelected < timReservedStart.TimeSelected OrElse timEventEnd.TimeSelected < timEventStart.TimeSelected Then
                                    dttEventEnd = DateAdd(DateInterval.Day, 1, timEventEnd.TimeSelected)
                                Else
                                    dttEventEnd = timEventEnd.TimeSelected
                                End If
                                If timReservedEnd.TimeSelected < timReservedStart.TimeSelected OrElse timReservedEnd.TimeSelected < timEventStart.TimeSelected OrElse timReservedEnd.TimeSelected < timEventEnd.TimeSelected Then
                                    dttReservedEnd = DateAdd(DateInterval.Day, 1, timReservedEnd.TimeSelected)
                                Else
                                    dttReservedEnd = timReservedEnd.TimeSelected
                                End If

                                ' After shifting, the times must keep the order reserved start ≤
                                ' event start ≤ event end ≤ reserved end. Otherwise the exception
                                ' is caught below and the page rolls back.
                                If dttEventStart < dttReservedStart OrElse dttEventStart > dttEventEnd OrElse dttEventStart > dttReservedEnd Then
                                    Throw New Exception("Event Start Time must be within Reserved Start and End Times and must be before Event End Time.", TELLERAException)
                                End If
                                If dttEventEnd < dttReservedStart OrElse dttEventEnd < dttEventStart OrElse dttEventEnd > dttReservedEnd Then
                                    Throw New Exception("Event End Time must be within Reserved Start and End Times and must be after Event Start Time.", TELLERAException)
                                End If

                                ' Shifting can stretch the reservation past a day. With reserved
                                ' start 08:00, event 10:00–11:00 and reserved end 09:00, the
                                ' reserved end is earlier than the event start, so it becomes
                                ' 09:00 the next day. That gives 1500 minutes, so this check
                                ' throws. Exactly 1440 minutes passes.
                                If DateDiff(DateInterval.Minute, dttReservedStart, dttReservedEnd) > 1440 Then
                                    Throw New Exception("Reserved Time cannot extend past 24 hours.", TELLERAException)
                                End If
                            End If

                            ' When the user answers No to the truncation warning, focus returns to
                            ' the field, the page increment is undone, and the method exits
                            ' without changing any panel. EnableNext is not called on this path.
                            If intToolMode = Tool.ChangeBookingMiscellaneous AndAlso chkChangeBookingEventName.Checked AndAlso txtChangeBookingEventName.Text.Length > 255 Then
                                If MessageBox.Show("Event Name contains more than 255 characters and will be truncated. Is it OK to continue?", "Event Name", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                                    txtChangeBookingEventName.Focus()
                                    intPageCount -= 1
                                    ' Previous is hidden on the menu page (0). On page 1 it shows
                                    ' only when blnShowMenuPanel is set, and on any later page it
                                    ' always shows.
                                    btnPrevious.Visible = (intPageCount <> 0 AndAlso (intPageCount <> 1 OrElse blnShowMenuPanel))
                                    Exit Sub
                                End If
                            End If
                            ' The two cancellation fields are checked in turn against their limits
                            ' (50 and 255 characters). A No on either prompt stops at that field.
                            If intToolMode = Tool.ChangeBookingStatus Then
                                If txtCanceledBy.Text.Length > 50 Then
                                    If MessageBox.Show("Who Cancelled contains more than 50 characters and will be truncated. Is it OK to continue?", "Who Cancelled", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                                        txtCanceledBy.Focus()
                                        intPageCount -= 1
                                        btnPrevious.Visible = (intPageCount <> 0 AndAlso (intPageCount <> 1 OrElse blnShowMenuPanel))
                                        Exit Sub
                                    End If
                                End If
                                If txtCancelReason.Text.Length > 255 Then
                                    If MessageBox.Show("Cancel Reason contains more than 255 characters and will be truncated. Is it OK to continue?", "Cancel Reason", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                                        txtCancelReason.Focus()
                                        intPageCount -= 1
                                        btnPrevious.Visible = (intPageCount <> 0 AndAlso (intPageCount <> 1 OrElse blnShowMenuPanel))
                                        Exit Sub
                                    End If
                                End If
                            End If
                            SetFinalPanel()
                        Case Tool.AddBookingDetails, Tool.AddItem
                            SetPanel3()
                        Case Tool.CopyBookingDetails
                            ' A failed category check lowers the counter without throwing. The
                            ' wizard stays on the current page, and EnableNext still runs
                            ' afterwards.
                            If VerifyCopyBookingDetailCategories() Then
                                SetFinalPanel()
                            Else
                                intPageCount -= 1
                            End If
                        Case Tool.ChangeRoom
                            ' The length limit applies only when a specific room is chosen. The
                            ' room search option goes to SetPanel3 with no prompt.
                            If rdoSpecificRoom.Checked AndAlso txtTempRoomDescription.Text.Length > 50 Then
                                If MessageBox.Show(TELLERASettings.RoomTitleSingular & " contains more than 50 characters and will be truncated. Is it OK to continue?", TELLERASettings.RoomTitleSingular & " Description", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                                    txtTempRoomDescription.Focus()
                                    intPageCount -= 1
                                    btnPrevious.Visible = (intPageCount <> 0 AndAlso (intPageCount <> 1 OrElse blnShowMenuPanel))
                                    Exit Sub
                                End If
                            End If
                            SetPanel3()
                        Case Tool.ReservationDiscount
                            ' A reservation discount finishes here on page 2, because page 1
                            ' already showed the final panel.
                            ApplyReservationDiscount()
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        Case Tool.MoveBooking
                            ' An invalid existing reservation number is reported by throwing, so
                            ' the Catch block restores the page and Previous. The focus set just
                            ' before the throw keeps the cursor in the reservation box.
                            If rdoMoveBookingsExistingReservation.Checked AndAlso VerifyMoveBookingReservation() = False Then
                                txtMoveBookingExistingReservation.Focus()
                                Throw New Exception("Reservation number is not valid.", TELLERAException)
                            Else
                                SetFinalPanel()
                            End If

                        Case Else
                            SetFinalPanel()
                    End Select

                ' On page 3 most tools perform their change and close with OK. Adding booking
                ' details or items still needs the final panel, and a room change by search goes
                ' on to the assign panel.
                Case 3   'Fourth Page   
                    Select Case intToolMode
                        Case Tool.AddBookingDetails, Tool.AddItem

                            SetFinalPanel()
                        Case Tool.ChangeBookingStatus
                            ChangeBookingStatus()
                            ' These user settings are stored only after ChangeBookingStatus
                            ' returns without an exception. A failure leaves the previous values
                            ' in place.
                            TELLERAUser.NavigatorChangeStatusUpdateReservation = chkChangeBookingUpdateReservationStatus.Checked
                            TELLERAUser.NavigatorToolsChangeStatusStatusID = CInt(cboChangeBookingStatus.SelectedValue)
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        Case Tool.ChangeBookingDateTime
                            ChangeBookingDateTime()
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        Case Tool.ChangeBookingMiscellaneous
                            ChangeMiscellaneousBookingInformation()
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        Case Tool.ChangeRoom
                            If rdoRoomSearch.Checked = True Then
                                SetPanel4()
                            Else
                                ChangeRoomsSpecific()
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()
                            End If

                        Case Tool.CopyBookingDetails
                            ' If the copy reports failure, the counter is lowered and the dialog
                            ' stays open on the final panel so the user can adjust and retry.
                            If CopyBookingDetails() = False Then
                                intPageCount -= 1
                                Exit Sub
                            Else
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()
                            End If

                        Case Tool.CopyReservation
                            CopyReservation()
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()

                        ' Copying bookings uses the same CopyReservation routine as copying the
                        ' whole reservation.
                        Case Tool.CopyBookings
                            CopyReservation()
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()

                        Case Tool.DeleteBookingDetails
                            DeleteBookingDetails()
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()

                        Case Tool.DeleteItem
                            DeleteItems()
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()

                        Case Tool.MoveBooking
                            MoveBookings()
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()

                        Case Else
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()

                    End Select

                Case 4
                    Select Case intToolMode

                        ' If the user wants more booking details, the wizard rewinds to page 2 and
                        ' resets the category, attendee, package and quantity state. Trace: the
                        ' counter is 4, the manual decrement makes it 3, and the two MovePrevious
                        ' calls make it 2 and then 1. SetPanel2 then redraws the category page.
                        Case Tool.AddBookingDetails
                            If AddBookingDetails() = False Then
                                intPageCount -= 1
                                Exit Sub
                            Else
                                Dim result As DialogResult = MessageBox.Show("Do you wish to add any more Booking Details?", "Add Booking Details", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                If result = Windows.Forms.DialogResult.Yes Then
                                    ' Clearing the category and the cached attendee and package
                                    ' data makes the next pass reload them for whatever category
                                    ' is picked next.
                                    intSelectedCategoryID = 0
                                    blnBookingDetailsAdded = True
                                    intPageCount -= 1
                                    MovePrevious()
                                    MovePrevious()
                                    dgvAddBookingDetailCategories.ClearSelection()
                                    Me.EnableNext()
                                    dgvAddBookingDetailCategories.Clear()
                                    dstAttendees = Nothing
                                    dvwPackages = Nothing
                                    txtResourceQuantity.Value = 1
                                    Me.SetPanel2()
                                    Exit Sub
                                End If
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()
                            End If

                        Case Tool.AddItem
                            ' A failed add lowers the counter and leaves the dialog open. Success
                            ' closes it with OK.
                            If AddItems() = False Then
                                intPageCount -= 1
                                Exit Sub
                            End If
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()

                        Case Tool.ChangeRoom
                            Me.SetFinalPanel()
                        Case Else
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                    End Select

                ' Page 5 is the end of the room search path. ChangeRooms runs before the tool mode
                ' is checked.
                Case 5
                    ChangeRooms()
                    If Me.intToolMode = Tool.ChangeRoom Then
                        If rdoRoomSearch.Checked = True Then
                            ' Answering Yes rewinds for another change. The counter goes from 5 to
                            ' 4 by hand and then to 2 through two MovePrevious calls, and the
                            ' times panel is rebuilt with SetPanel3, which is the page 2 panel of
                            ' the room change flow.
                            Dim result As DialogResult = MessageBox.Show("Do you wish to change any more " & Variables.TELLERASettings.RoomTitlePlural & "?", "Change " & Variables.TELLERASettings.RoomTitlePlural, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                            If result = Windows.Forms.DialogResult.Yes Then
                                blnRoomChanged = True
                                intPageCount -= 1
                                MovePrevious()
                                MovePrevious()
                                SetChangeRoomTimes(True)
                                SetPanel3()
                                ' Cancel is relabelled Close because rooms have already been
                                ' changed on this pass. MoveNext sets it back to Cancel on the
                                ' next step.
                                btnCancel.Text = "&Close"
                                dsRoomDates = Nothing
                            Else
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()
                            End If
                        Else
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    Else
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
            End Select

            ' Refreshes the Next button for whichever page is now current. This also runs after a
            ' branch that has already closed the form.
            Call EnableNext()


        Catch ex As Exception

            ' Any exception raised after the increment puts the counter back on the page the user
            ' was on, and Previous visibility is recomputed with the same rule used elsewhere.
            intPageCount -= 1
            btnPrevious.Visible = (intPageCount <> 0 AndAlso (intPageCount <> 1 OrElse blnShowMenuPanel))

            ErrorHandler(ex)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Steps back one page, hides the panels of the page being left and shows those of the page
    ''' being returned to. MoveNext also calls it repeatedly to rewind several pages, and each call
    ''' runs EnableNext.
    ''' </summary>
    Private Sub MovePrevious()
        Dim blnShowMenu As Boolean
        Dim strScreen As String = String.Empty

        intPageCount -= 1
        btnNext.Text = "&Next >"
        pnlItems.Visible = False
        ' blnShowMenu is True on every page except 0. The single-panel tools below use it to show
        ' their panel, or to hide it when back on the menu.
        If intPageCount = 0 Then
            pnlMenu.Visible = True
            blnShowMenu = False
        Else
            blnShowMenu = True
        End If

        Select Case intToolMode

            ' These three tools have several pages, so visibility is set per page rather than with
            ' one panel flag.
            Case Tool.ChangeRoom, Tool.AddBookingDetails, Tool.AddItem
                Select Case intPageCount
                    Case 0  'First Page
                        pnlAddBookingDetails.Visible = False
                        pnlAddItem.Visible = False
                        pnlChangeRoomOptions.Visible = False
                    ' On the second page, the category or options panel reappears and every detail
                    ' panel is hidden, whichever one was open.
                    Case 1  'Second Page
                        Select Case intToolMode
                            Case Tool.AddBookingDetails
                                pnlAddBookingDetails.Visible = True
                            Case Tool.AddItem
                                pnlAddItem.Visible = True
                            Case Tool.ChangeRoom
                                pnlChangeRoomOptions.Visible = True
                                pnlChangeRoomTimes.Visible = False ' There may have been changes in times, and this forces a recalc of the packages
                        End Select
                        pnlResources.Visible = False
                        pnlActivities.Visible = False
                        pnlAttendees.Visible = False
                        pnlNotes.Visible = False
                        pnlRoomCharge.Visible = False

                    Case 2  'Third Page
                        If intToolMode = Tool.ChangeRoom Then
                            pnlChangeRoomTimes.Visible = True
                            pnlChangeRoomSearch.Visible = False

                        Else

                            Select Case intToolMode
                                Case Tool.AddBookingDetails
                                    ' The text in cell 2 of the selected category row picks which
                                    ' detail panel to show again. This needs a selected row in the
                                    ' category grid.
                                    strScreen = CStr(dgvAddBookingDetailCategories.RowSelected.Cells(2).Value)
                                Case Tool.AddItem
                                    strScreen = CStr(dgvAddItemCategories.RowSelected.Cells(2).Value)
                            End Select
                            Select Case strScreen
                                Case "CAT", "RSO", "RES"
                                    pnlResources.Visible = True
                                Case "ACT"
                                    pnlActivities.Visible = True
                                Case "ATT"
                                    pnlAttendees.Visible = True
                                Case "NOT"
                                    pnlNotes.Visible = True
                                Case "ROM"

                                    pnlRoomCharge.Visible = True
                            End Select


                        End If
                    ' For a room change, returning to page 3 goes from room assignment back to the
                    ' search panel.
                    Case 3  'Fourth page
                        If intToolMode = Tool.ChangeRoom Then
                            pnlChangeRoomSearch.Visible = True
                            pnlChangeRoomAssignRooms.Visible = False
                        End If
                End Select

            Case Tool.ChangeBookingDateTime
                pnlChangeBookingDateTime.Visible = blnShowMenu

            Case Tool.ChangeBookingStatus
                pnlChangeBookingStatus.Visible = blnShowMenu

            Case Tool.ChangeBookingMiscellaneous
                pnlChangeBookingMiscellaneous.Visible = blnShowMenu

            Case Tool.CopyBookingDetails
                pnlCopyBookingDetails.Visible = blnShowMenu

            Case Tool.CopyReservation, Tool.CopyBookings
                pnlCopyReservation.Visible = blnShowMenu

            Case Tool.DeleteBookingDetails
                pnlDeleteBookingDetails.Visible = blnShowMenu

            Case Tool.DeleteItem
                pnlDeleteItem.Visible = blnShowMenu

            Case Tool.MoveBooking
                pnlMoveBookings.Visible = blnShowMenu


        End Select

        btnPrevious.Visible = (intPageCount <> 0 AndAlso (intPageCount <> 1 OrElse blnShowMenuPanel))
        ' The title is rebuilt from the reservation ID and the tool mode text on every backward
        ' step.
        Me.Text = "(Reservation No. " & CStr(intReservationID) & ") - " & strToolMode

        EnableNext()

    End Sub

    ''' <summary>
    ''' Applies an add, remove or remove-all action to the package lists. Each package's Selected
    ''' and Quantity values in dvwPackages are changed, and its rows in dstPackageSelections are
    ''' added or removed. The edits are then committed, and SetPackages and EnableNext refresh the
    ''' display.
    ''' </summary>
    Private Sub MovePackage(ByVal intAction As ListAction)
        Dim sdgSelections As List(Of Integer)
        Dim rscPackageItem As Resource
        Dim PackageList As List(Of DataRow)
        Dim lngPackageID As Integer
        Dim frmSelect As frmSelections
        Dim dsSubItems As DataView
        Dim drSelection As DataRow

        Try
            sdgSelections = New List(Of Integer)
            rscPackageItem = Nothing

            Select Case intAction

                Case ListAction.AddSelected
                    ' The selected IDs are copied out first, so the filtering and edits below work
                    ' from a fixed list.
                    For Each Row As DataGridViewRow In dgvPackagesAvailable.SelectedRows
                        sdgSelections.Add(CInt(Row.Cells("ID").Value))
                    Next
                    For Each intID As Integer In sdgSelections
                        ' The view is filtered to a single package ID, and Item(0) is that row. If
                        ' the ID has no match, Item(0) throws and ErrorHandler reports it.
                        dvwPackages.RowFilter = "ID = " & intID
                        dvwPackages.Item(0)("Selected") = 1
                        dvwPackages.Item(0)("Quantity") = numPackageQuantity.Value
                        ' The package is loaded as a Resource with RoomID -1 and the current rate
                        ' plan. Only its items with a positive quantity are then checked for
                        ' alerts and sub-items.
                        rscPackageItem = New Resource
                        rscPackageItem.RoomID = -1
                        rscPackageItem.RatePlanID = intRatePlanID
                        rscPackageItem.Load(intID)
                        rscPackageItem.PackageItems.RowFilter = "Quantity > 0"
                        For Each dvr As DataRowView In rscPackageItem.PackageItems
                            If Nz(dvr("Alert"), String.Empty) <> String.Empty Then
                                MessageBox.Show(dvr("Resource") & ": " & dvr("Alert"), "Resource Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If

                            ' Items with sub-items open a modal picker whose Cancel is disabled.
                            ' Every selected sub-item becomes one dstPackageSelections row keyed
                            ' by package, resource and item ID.
                            If CBool(dvr("SubItemsExist")) Then

                                frmSelect = New frmSelections(CInt(dvr("ID")))
                                frmSelect.CancelButtonEnabled = False

                                If frmSelect.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                    For Each sel As Selection In frmSelect.Selections.Items
                                        dsSubItems = sel.Items
                                        ' The existing filter on each selection's items is
                                        ' narrowed to rows marked as selected.
                                        dsSubItems.RowFilter &= " AND Selected <> 0"

                                        For Each drv As DataRowView In dsSubItems
                                            drSelection = dstPackageSelections.Tables(0).NewRow
                                            drSelection("PackageID") = intID
                                            drSelection("ResourceID") = dvr("ID")
                                            drSelection("ItemID") = drv("ID")
                                            dstPackageSelections.Tables(0).Rows.Add(drSelection)
                                        Next
                                    Next

                                End If
                                ' The picker is disposed whether or not the user confirmed it.
                                frmSelect.Dispose()
                            End If
                        Next


                    Next

                Case ListAction.RemoveSelected
                    For Each Row As DataGridViewRow In dgvPackagesSelected.SelectedRows
                        sdgSelections.Add(CInt(Row.Cells("ID").Value))
                    Next
                    PackageList = New List(Of DataRow)

                    ' The matching selection rows are gathered into PackageList and removed in a
                    ' second loop, because removing rows from a DataTable while enumerating its
                    ' Rows collection throws.
                    For Each lngPackageID In sdgSelections
                        PackageList.Clear()
                        dvwPackages.RowFilter = "ID = " & lngPackageID
                        dvwPackages.Item(0)("Selected") = 0
                        dvwPackages.Item(0)("Quantity") = 0
                        For Each drw As DataRow In dstPackageSelections.Tables(0).Rows
                            If drw("PackageID") = lngPackageID Then
                                PackageList.Add(drw)
                            End If
                        Next
                        For Each drw As DataRow In PackageList
                            dstPackageSelections.Tables(0).Rows.Remove(drw)
                        Next
                    Next

                Case ListAction.RemoveAll
                    ' The filter is cleared first so that every package row is reset, not just the
                    ' last filtered one.
                    dvwPackages.RowFilter = String.Empty
                    For Each drv As DataRowView In dvwPackages
                        drv("Selected") = 0
                        drv("Quantity") = 0
                    Next
                    dstPackageSelections.Tables(0).Rows.Clear()

            End Select

            ' AcceptChanges commits the Selected, Quantity and row edits, so neither table reports
            ' pending changes before SetPackages redraws the lists.
            dvwPackages.Table.AcceptChanges()
            dstPackageSelections.Tables(0).AcceptChanges()
            SetPackages()

            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

End Class
