' Drives several steps of the reservation tools wizard: it loads the source reservation for
' copying booking details, enables or clears the reconfirm-date and conflict-status controls from
' the selected status row, filters the reservation's resources for deleting an item, and builds
' the last step before Finish. The last step is one of three views, chosen by intToolMode: a grid
' of bookings or booking details, a grid of booking details that can take a discount, or the
' change-room assignment lists. SetDeleteItemResources must run before SetFinalPanel in DeleteItem
' mode, because SetFinalPanel sets blnDeleteAttendeeItem from the visibility of
' pnlDeleteItemResources. Most of the handlers end by calling EnableNext, so the Next/Finish
' button tracks every change.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Imports TELLERA.Outlook
Imports System.Data.SqlClient
Imports TELLERA.Common.Controls
Imports System.Web.UI

Partial Public Class frmNavigatorTools
    Inherits GenericForm

#Region "Member Variables"

    ''' <summary>
    ''' Set True the first time SetFinalPanel selects grid rows whose status matches intOldStatusID,
    ''' so that selection is attempted only once.
    ''' </summary>
    Private blnOldStatusRowsSelected As Boolean

#End Region

#Region "Controls"

#End Region


#Region "Set Routines"

    ''' <summary>
    ''' Fills the copy source's event and group labels. An empty reservation ID box first gets the
    ''' current reservation's ID.
    ''' </summary>
    Private Sub SetCopyBookingDetailsReservation()
        Try
            If Me.txtCopyBookingDetailsReservationID.Text = String.Empty Then
                Me.txtCopyBookingDetailsReservationID.Text = CStr(Me.intReservationID)
            End If

            Dim objDA As DataAccessComponent = New DataAccessComponent
            Dim rdrReader As DataTableReader
            Dim strSQL As String

            ' The box text is parsed to an Integer before it is joined into the SQL, so
            ' non-numeric text raises in Integer.Parse and goes to ErrorHandler before any query
            ' runs.
            strSQL = "SELECT tblReservation.EventName, tblGroup.GroupName " & _
                "FROM tblReservation INNER JOIN tblGroup ON tblReservation.GroupID = tblGroup.ID " & _
                "WHERE tblReservation.ID = " & Integer.Parse(Me.txtCopyBookingDetailsReservationID.Text)

            rdrReader = objDA.ExecuteReader(strSQL)
            ' Only the first row is read. Because of the inner join, a reservation whose GroupID
            ' has no tblGroup row returns nothing, and both labels keep their earlier text.
            If rdrReader.Read Then
                Me.lblCopyBookingDetailsEventName.Text = CStr(rdrReader("EventName"))
                Me.lblCopyBookingDetailsGroup.Text = CStr(rdrReader("GroupName"))
            End If

            rdrReader.Close()
            objDA.Dispose()

            rdrReader = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Despite their names, booEnableDate and booStatusTypeCode mark controls to be disabled and
    ''' cleared. When no new status is selected, neither flag is set, so every control keeps its
    ''' current state and only EnableNext runs.
    ''' </summary>
    Private Sub SetCopyReservationStatus()
        Dim booEnableDate As Boolean
        Dim booStatusTypeCode As Boolean

        Try
            'add logic for enabling only the new reconfirm date based on the status chosen in the new status combo
            If Not (Me.cboCopyReservationNewStatus.CheckValueSelected = Constants.EMSIDNothing) Then
                'we want to look at the "new" status combo to see if the ReconfirmDate column of the combo for the selected row is > 0 - if so enable the calendar dropdown for the reconfirm date
                Dim vSelectedStatusID As DataRowView = CType(cboCopyReservationNewStatus.SelectedItem, DataRowView)

                ' Any nonzero ReconfirmDate on the selected status row turns the reconfirm
                ' calendar on. A zero sets booEnableDate, and further down that disables the
                ' calendar and resets its date to Date.MinValue.
                If Not (vSelectedStatusID("ReconfirmDate") = 0) Then
                    Me.calCopyReservationNewStatusReconfirmDate.Enabled = True
                    Me.lblCopyReservationNewStatusReconfirmDate.Enabled = True
                Else
                    booEnableDate = True
                End If


                ' Only a status of type Conflict unlocks the conflict-status combo. Example: a row
                ' with ReconfirmDate 0 and a non-conflict type sets both flags, so both calendars
                ' are disabled and reset, and the conflict combo is emptied.
                If vSelectedStatusID("StatusTypeID") = StatusType.Conflict Then
                    Me.cboCopyReservationConflictStatus.Enabled = True
                    Me.lblCopyReservationConflictStatus.Enabled = True
                Else
                    booStatusTypeCode = True
                End If
            End If
            ' The conflict reconfirm calendar is also disabled and cleared here, because it only
            ' applies while a conflict status can be chosen.
            If booStatusTypeCode Then
                Me.cboCopyReservationConflictStatus.Enabled = False
                Me.lblCopyReservationConflictStatus.Enabled = False

                Me.lblCopyReservationConflictStatusReconfirmDate.Enabled = False
                Me.calCopyReservationConflictStatusReconfirmDate.Enabled = False
                Me.cboCopyReservationConflictStatus.SelectNothing()
                Me.calCopyReservationConflictStatusReconfirmDate.DateSelected = Date.MinValue
            End If
            'disable calendar if applicable
            If booEnableDate Then
                Me.calCopyReservationNewStatusReconfirmDate.Enabled = False
                Me.lblCopyReservationNewStatusReconfirmDate.Enabled = False
                Me.calCopyReservationNewStatusReconfirmDate.DateSelected = Date.MinValue
            End If
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same logic as SetCopyReservationStatus, applied to the conflict combo: a nonzero
    ''' ReconfirmDate on the chosen conflict status enables its calendar, and zero disables it and
    ''' resets the date. With nothing selected, the controls are left as they are.
    ''' </summary>
    Private Sub SetCopyReservationConflictStatus()
        Try
            If (Not Me.cboCopyReservationConflictStatus.CheckValueSelected = Constants.EMSIDNothing) Then
                'we want to look at the "conflict" status combo to see if the ReconfirmDate column of the combo for the selected row is > 0 - if so enable the calendar dropdown for the reconfirm date
                Dim vSelectedConflictID As DataRowView = CType(Me.cboCopyReservationConflictStatus.SelectedItem, DataRowView)
                Dim booEnableDate As Boolean

                ' Guards against SelectedItem being Nothing even when CheckValueSelected reports a
                ' value.
                If Not vSelectedConflictID Is Nothing Then
                    If Not (vSelectedConflictID("ReconfirmDate") = 0) Then
                        Me.calCopyReservationConflictStatusReconfirmDate.Enabled = True
                        Me.lblCopyReservationConflictStatusReconfirmDate.Enabled = True
                    Else
                        booEnableDate = True
                    End If
                End If

                If booEnableDate Then
                    Me.calCopyReservationConflictStatusReconfirmDate.DateSelected = Date.MinValue
                    Me.calCopyReservationConflictStatusReconfirmDate.Enabled = False
                    Me.lblCopyReservationConflictStatusReconfirmDate.Enabled = False
                End If
            End If

            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Shows or hides the resource picker for the Delete Item tool. Category type "ATT" hides the
    ''' whole panel. With no category, the group combo and grid are emptied and disabled. Otherwise
    ''' the groups are reloaded when blnResetCategoryGroups is True, and the reservation's resources
    ''' are filtered by category and group.
    ''' </summary>
    Private Sub SetDeleteItemResources(ByVal blnResetCategoryGroups As Boolean)

        Try
            ' Get the category type ID and make the category group, resource category group and resource available/select ability false if ALL attendees is selected
            Dim vData As DataRowView = CType(cboDeleteItemCategory.SelectedItem, DataRowView)

            If Not vData Is Nothing Then
                ' Whether pnlDeleteItemResources is visible after this Select is the signal
                ' SetFinalPanel later reads to decide whether all attendees are being deleted.
                Select Case vData("ResourceCategoryTypeCode").ToString()

                    Case "ATT"
                        ' All attendees have been selected
                        pnlDeleteItemResources.Visible = False

                    Case Else
                        pnlDeleteItemResources.Visible = True
                        If Me.cboDeleteItemCategory.CheckValueSelected = Constants.EMSIDNothing Then
                            Me.cboDeleteItemCategoryGroup.SelectNothing()
                            Me.cboDeleteItemCategoryGroup.DataSource = Nothing
                            Me.dgvDeleteItemResources.Clear()

                            Me.lblDeleteItemCategoryGroup.Enabled = False
                            Me.cboDeleteItemCategoryGroup.Enabled = False
                            Me.lblDeleteItemResource.Enabled = False
                            Me.dgvDeleteItemResources.Enabled = False

                        Else

                            Me.lblDeleteItemCategoryGroup.Enabled = True
                            Me.cboDeleteItemCategoryGroup.Enabled = True
                            Me.lblDeleteItemResource.Enabled = True
                            Me.dgvDeleteItemResources.Enabled = True

                            If blnResetCategoryGroups Then
                                ' Reloading the groups resets the group combo to -1, so no
                                ' CategoryGroupID clause is added to the filter below until the
                                ' user picks a group.
                                Me.cboDeleteItemCategoryGroup.DataSource = TELLERA.Common.List.CategoryGroups(CInt(Me.cboDeleteItemCategory.SelectedValue), True, True)
                                Me.cboDeleteItemCategoryGroup.DisplayMember = "Description"
                                Me.cboDeleteItemCategoryGroup.ValueMember = "ID"
                                Me.cboDeleteItemCategoryGroup.SelectedValue = -1
                            End If

                            ' SelectNothingFlag is used up here: it is cleared and the group is
                            ' forced back to -1, which drops the group clause from the filter.
                            If Me.cboDeleteItemCategoryGroup.SelectNothingFlag Then
                                ' Occurs when double-clicking the tree view to remove the resource category group selection
                                Me.cboDeleteItemCategoryGroup.SelectNothingFlag = False
                                Me.cboDeleteItemCategoryGroup.SelectedValue = -1
                            End If
                            Dim vwResources As DataView
                            ' The reservation's resources are fetched only while the grid has no
                            ' DataSource. Later calls reuse the same DataView and only rewrite its
                            ' RowFilter.
                            If Me.dgvDeleteItemResources.DataSource Is Nothing Then
                                ' Get the resources (in the reservation) so that the grid can be populated
                                vwResources = ReservationResources()
                            Else
                                vwResources = CType(Me.dgvDeleteItemResources.DataSource, DataView)
                            End If

                            ' Rows with CategoryID -3 always pass alongside the chosen category.
                            ' Example: category 12 gives "(CategoryID = 12 OR CategoryID = -3)".
                            vwResources.RowFilter = "(CategoryID = " & Me.cboDeleteItemCategory.SelectedValue & " " & "OR CategoryID = -3)"

                            '-1 is the value for both "apply to future bookings" and "ungrouped". If the filter is set to those, we don't want to select any rows (do nothing here)
                            If Not Me.cboDeleteItemCategoryGroup.SelectedValue = -1 Then
                                '-9999 is the value that represents "no grouping". If the filter is set to that we have other logic for selecting rows
                                If Me.cboDeleteItemCategoryGroup.CheckValueSelected = Constants.EMSIDNothing Then
                                    ' Example: category 12 with no group selected gives
                                    ' "(CategoryID = 12 OR CategoryID = -3) AND CategoryGroupID =
                                    ' -9999".
                                    vwResources.RowFilter = vwResources.RowFilter & " AND CategoryGroupID = " & -9999

                                Else
                                    ' Example: category 12 and group 5 give "(CategoryID = 12 OR
                                    ' CategoryID = -3) AND CategoryGroupID = 5".
                                    vwResources.RowFilter = vwResources.RowFilter & " AND CategoryGroupID = " & Me.cboDeleteItemCategoryGroup.SelectedValue

                                End If
                            End If

                            Me.dgvDeleteItemResources.DataSource = vwResources
                            ' The header shows the row count after filtering, for example
                            ' "Resources (4)". The cast gives access to the base DataGridView
                            ' column collection.
                            CType(Me.dgvDeleteItemResources, DataGridView).Columns(0).HeaderText = "Resources (" & Me.dgvDeleteItemResources.Rows.Count & ")"

                        End If
                End Select
            End If
            ' Runs even when the category combo has no selected row, so the Next button is
            ' refreshed on every call.
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the last wizard step, renames Next to Finish and sets the window title. An exception,
    ''' including the duplicate-selection one, skips the rename and title change. The Finally block
    ''' always turns pnlItems redraw back on and restores the cursor.
    ''' </summary>
    Private Sub SetFinalPanel()
        Dim blnNoAvailableRooms As Boolean


        Try
            ' AndAlso binds tighter than OrElse, so the items grid is used for every mode except
            ' ChangeRoom and ReservationDiscount, and for those two as well when rdoSpecificRoom
            ' is checked. Example: ChangeRoom with rdoSpecificRoom unchecked goes to the Else
            ' branch.
            If Me.intToolMode <> Tool.ChangeRoom AndAlso Me.intToolMode <> Tool.ReservationDiscount _
                OrElse Me.rdoSpecificRoom.Checked Then

                ' Only certain tool modes utilized the Items controls (grid)
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                ' Stops pnlItems from repainting while the grid is rebuilt. The Finally block
                ' sends redraw 1 so painting resumes on every path.
                SendMessage(Me.pnlItems.Handle, WM_SETREDRAW, 0, 0)

                ' The grid is cleared and its date/time formats come from the user's settings. The
                ' column index lists below are then added before any DataSource is assigned.
                Me.dgvItems.Clear(True)
                Me.dgvItems.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
                Me.dgvItems.TimeFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime

                Select Case Me.intToolMode
                    Case Tool.CopyReservation, Tool.ChangeBookingDateTime, Tool.ChangeBookingStatus, Tool.ChangeRoom, Tool.ChangeBookingMiscellaneous, Tool.MoveBooking, Tool.CopyBookingDetails, Tool.AddBookingDetails, Tool.CopyBookings
                        ' Booking rows
                        Me.lblSelectItems.Text = "Select Bookings:"
                        ' Booking layout: 9 visible columns, with the date in column 0, the
                        ' weekday in column 1 and times in columns 2 and 3. This extra weekday
                        ' column shifts building and room to columns 4 and 5.
                        Me.dgvItems.ColumnsVisible = 9
                        Me.dgvItems.DateColumns.Add(0)
                        Me.dgvItems.WeekdayColumns.Add(1)
                        Me.dgvItems.TimeColumns.Add(2)
                        Me.dgvItems.TimeColumns.Add(3)

                        ' Hide previous tool's panel
                        Select Case Me.intToolMode
                            Case Tool.AddBookingDetails
                                Me.pnlAddBookingDetails.Visible = False
                                Me.pnlResources.Visible = False
                                Me.pnlActivities.Visible = False
                                Me.pnlAttendees.Visible = False
                                Me.pnlNotes.Visible = False
                                Me.pnlRoomCharge.Visible = False

                            Case Tool.ChangeBookingDateTime
                                Me.pnlChangeBookingDateTime.Visible = False

                            Case Tool.ChangeBookingStatus
                                Me.pnlChangeBookingStatus.Visible = False

                            Case Tool.ChangeBookingMiscellaneous
                                Me.pnlChangeBookingMiscellaneous.Visible = False

                            Case Tool.CopyBookingDetails
                                Me.pnlCopyBookingDetails.Visible = False

                            Case Tool.CopyReservation, Tool.CopyBookings
                                Me.pnlCopyReservation.Visible = False

                            Case Tool.MoveBooking
                                Me.pnlMoveBookings.Visible = False

                            Case Tool.ChangeRoom
                                Me.pnlChangeRoomOptions.Visible = False

                        End Select

                    Case Tool.DeleteBookingDetails, Tool.AddItem
                        Me.lblSelectItems.Text = "Select Booking Details:"

                        ' Booking-detail layout: 8 visible columns, with the date in column 0 and
                        ' times in columns 1 and 2, with no weekday. So building and room sit in
                        ' columns 3 and 4.
                        Me.dgvItems.ColumnsVisible = 8
                        Me.dgvItems.DateColumns.Add(0)
                        Me.dgvItems.TimeColumns.Add(1)
                        Me.dgvItems.TimeColumns.Add(2)

                        Me.pnlDeleteBookingDetails.Visible = False
                        Me.pnlResources.Visible = False
                        Me.pnlActivities.Visible = False
                        Me.pnlAttendees.Visible = False
                        Me.pnlNotes.Visible = False
                        Me.pnlRoomCharge.Visible = False

                    Case Tool.DeleteItem
                        ' pnlDeleteItemResources is hidden only when SetDeleteItemResources saw
                        ' category type "ATT". That makes the panel's visibility the attendee
                        ' flag.
                        If Not Me.pnlDeleteItemResources.Visible Then
                            ' All attendees have been selected
                            Me.blnDeleteAttendeeItem = True

                        Else
                            Me.blnDeleteAttendeeItem = False

                        End If

                        Me.lblSelectItems.Text = "Select Items:"

                        Me.dgvItems.ColumnsVisible = 8
                        Me.dgvItems.DateColumns.Add(0)
                        Me.dgvItems.TimeColumns.Add(1)
                        Me.dgvItems.TimeColumns.Add(2)
                        ' Column 7 is formatted as a decimal for item rows. It is hidden again
                        ' below when the category is attendees.
                        Me.dgvItems.DecimalColumns.Add(7)

                        Me.pnlDeleteItem.Visible = False

                End Select

                ' Set the items
                SetItems()

                ' Hide certain columns based in item type selection
                If Me.intToolMode = Tool.DeleteItem Then
                    ' Get the category type ID
                    Dim vData As DataRowView = CType(Me.cboDeleteItemCategory.SelectedItem, DataRowView)

                    If Not vData Is Nothing Then
                        ' Attendee items hide columns 5 and 7, and resource items hide column 5.
                        ' Other category types keep every column.
                        Select Case vData("ResourceCategoryTypeCode").ToString()

                            Case "ATT"
                                ' All attendees have been selected
                                Me.dgvItems.HiddenColumns.Add(5)
                                Me.dgvItems.HiddenColumns.Add(7)

                            Case "RES"
                                Me.dgvItems.HiddenColumns.Add(5)

                        End Select
                    End If
                End If

                ' Show the items control
                Me.pnlItems.Visible = True

                ' Set the data source after exported fields settings (default date sort)
                Me.dgvItems.DataSource = Me.dvwItems

                Select Case Me.intToolMode
                    ' Header and auto-size positions follow the layouts set above: building and
                    ' room are columns 3 and 4 for detail-based modes and columns 4 and 5 for
                    ' booking modes. Columns are auto-sized only when no saved layout exists.
                    Case Tool.CopyReservation, Tool.ChangeBookingDateTime, Tool.ChangeBookingStatus, Tool.ChangeRoom, Tool.ChangeBookingMiscellaneous, Tool.MoveBooking, Tool.CopyBookingDetails, Tool.DeleteBookingDetails, Tool.AddItem, Tool.DeleteItem, Tool.CopyBookings
                        If (Me.intToolMode = Tool.DeleteBookingDetails) OrElse (Me.intToolMode = Tool.DeleteItem) OrElse (Me.intToolMode = Tool.AddItem) Then
                            Me.dgvItems.Columns(3).HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular
                            Me.dgvItems.Columns(4).HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular

                            If Me.dgvItems.ColumnsSaved = False Then
                                Me.dgvItems.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                Me.dgvItems.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            End If
                        Else
                            Me.dgvItems.Columns(4).HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular
                            Me.dgvItems.Columns(5).HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular

                            If Me.dgvItems.ColumnsSaved = False Then
                                Me.dgvItems.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                Me.dgvItems.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            End If
                        End If
                        If Me.intToolMode = Tool.ChangeBookingStatus Then
                            ' An intOldStatusID of 0 means no old status is known, so no rows are
                            ' pre-selected.
                            If Not Me.intOldStatusID = 0 Then
                                Me.pnlItems.Visible = True
                                ' blnOldStatusRowsSelected is never reset in the code shown. The match on the old status
                                ' therefore runs once per form instance, even if the final step is
                                ' prepared again.
                                If blnOldStatusRowsSelected = False Then
                                    blnOldStatusRowsSelected = True
                                    For Each dgrRow As DataGridViewRow In Me.dgvItems.Rows
                                        ' Column 14 of the booking rows is compared with the old
                                        ' status ID. Matching rows are marked selected.
                                        If dgrRow.Cells(14).Value = intOldStatusID Then
                                            dgrRow.Selected = True
                                        End If
                                    Next
                                End If

                            End If
                        End If
                        ' SelectAll runs after the status match for ChangeBookingStatus, so every
                        ' row ends up selected.
                        If Me.intToolMode = Tool.ChangeBookingStatus Then
                            Me.dgvItems.SelectAll()
                        End If

                    Case Else
                        ' Do Nothing

                End Select

                ' Focus moves to the grid so the user can change the selection at once.
                Me.ActiveControl = Me.dgvItems

            ElseIf Me.intToolMode = Tool.ReservationDiscount Then
                ' The discount view replaces the items grid. Previous is hidden so this step
                ' cannot be backed out of.
                Me.pnlReservationDiscount.Visible = True
                Me.pnlReservationDiscount.BringToFront()
                Me.SetReservationDiscountBookingDetails()
                Me.dgvReservationDiscountBookingDetails.Focus()
                Me.btnPrevious.Visible = False

            Else
                ' Change Room is required since the tool can be a part of the copy reservation
                Dim alBookingDetails As ArrayList = New ArrayList

                ' Make sure no booking details have been selected more than once
                For Each dgrRow As DataGridViewRow In Me.dgvChangeRoomBookings.SelectedRows
                    ' Column 0 of every selected change-room row must be unique. A repeat throws
                    ' an exception that ErrorHandler receives, so the room lists are not built and
                    ' the button stays Next.
                    If alBookingDetails.Contains(dgrRow.Cells(0).Value) Then
                        ' The booking time is selected more than once
                        Throw New Exception("'" & dgrRow.Cells(0).Value & "' cannot be selected more than once.", Variables.TELLERAException)
                    Else
                        ' Add the booking detail to the array list
                        alBookingDetails.Add(dgrRow.Cells(0).Value)
                    End If
                Next

                ' The list is only used for the duplicate check and is released once the check
                ' passes.
                alBookingDetails = Nothing

                ' One or more booking details are selected only once
                SetChangeRoomAvailability()
                ' Runs after SetChangeRoomAvailability, then shows the assignment panel with
                ' nothing pre-selected in either grid.
                SetChangeRoomListBoxes()

                Me.pnlChangeRoomSearch.Visible = False
                Me.pnlChangeRoomAssignRooms.Visible = True
                Me.pnlChangeRoomAssignRooms.BringToFront()
                Me.dgvAvailable.ClearSelection() ' Remove any pre-selected rooms
                Me.dgvSelected.ClearSelection() ' Remove any pre-selected rooms

                ' The empty-grid check is stored here and reported only after the title and button
                ' are updated, so the message appears over the finished step.
                If Me.dgvAvailable.Rows.Count = 0 Then
                    blnNoAvailableRooms = True
                Else
                    blnNoAvailableRooms = False
                End If

            End If

            Me.btnNext.Text = "&Finish"

            ' Example: reservation 1042 in a mode whose strToolMode is "Copy Reservation" gives
            ' "(Reservation No. 1042) - Copy Reservation".
            Me.Text = "(Reservation No. " & Me.intReservationID & ") - " & strToolMode

            EnableNext()

            If blnNoAvailableRooms Then
                System.Windows.Forms.MessageBox.Show("No " & Variables.TELLERASettings.RoomTitlePlural & " Available.", "Availability", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ErrorHandler(ex)

        Finally
            ' Sends redraw 1 even on paths that never turned it off. Invalidate(True) repaints the
            ' child controls, and DoEvents lets the repaint run before returning.
            SendMessage(Me.pnlItems.Handle, WM_SETREDRAW, 1, 0)
            Me.Invalidate(True)
            System.Windows.Forms.Cursor.Current = Cursors.Default
            System.Windows.Forms.Application.DoEvents()

        End Try
    End Sub


    ''' <summary>
    ''' Forwards to the overload with the current tool mode.
    ''' </summary>
    Private Sub SetItems()
        SetItems(Me.intToolMode)
    End Sub

    ''' <summary>
    ''' Loads the reservation's booking details only once, while the view is still Nothing, sorted
    ''' by date, service start and room, and fills the category combo with its value set to -1.
    ''' Every call then rewrites the row filter from the category choice and rebinds the grid.
    ''' </summary>
    Private Sub SetReservationDiscountBookingDetails()
        Try
            If Me.dvwReservationDiscountBookingDetails Is Nothing Then
                Dim objDA As DataAccessComponent = New DataAccessComponent
                Dim objSqlParams As SqlParameterCollection = objDA.ParameterCollection

                ' The procedure is given the reservation, the current user and CopyBookingDetails
                ' = 1.
                objSqlParams.Add("@ReservationID", SqlDbType.Int).Value = Me.intReservationID
                objSqlParams.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                objSqlParams.Add("@CopyBookingDetails", SqlDbType.Bit).Value = 1

                dvwReservationDiscountBookingDetails = objDA.Retrieve("tellera_RES_Reservation_BookingDetails", "Date, [Service Start], Room", objSqlParams)

                cboReservationDiscountCategory.DataSource = ReservationCategoriesUsed(True, Me.intReservationID, Me.intReservationID)
                cboReservationDiscountCategory.DisplayMember = "Description"
                cboReservationDiscountCategory.ValueMember = "ID"
                cboReservationDiscountCategory.SelectedValue = -1

                objDA.Dispose()
                objDA = Nothing
                objSqlParams = Nothing
            End If

            ' Every branch keeps "Invoiced = 0", so invoiced booking details never appear for a
            ' discount. With no category value, only rows with CategoryID -9999 show.
            If Me.cboReservationDiscountCategory.CheckValueSelected = Constants.EMSIDNothing Then
                'set filter on the data view
                dvwReservationDiscountBookingDetails.RowFilter = "CategoryID" & " = " & -9999 & " AND Invoiced" & "" _
                               & " = " & "0"

            ElseIf Not (Me.cboReservationDiscountCategory.SelectedValue = -1) Then
                ' Example: category 7 gives "CategoryID = 7 AND Invoiced = 0".
                dvwReservationDiscountBookingDetails.RowFilter = "CategoryID" & " = " _
                               & Me.cboReservationDiscountCategory.SelectedValue & " AND Invoiced" & "" _
                               & " = " & "0"
            Else
                'remove filter
                dvwReservationDiscountBookingDetails.RowFilter = "ResourceCategoryTypeCode NOT IN ('ACT', 'ATT', 'NOT') AND Invoiced = 0"
            End If

            Me.dgvReservationDiscountBookingDetails.DataSource = Me.dvwReservationDiscountBookingDetails

            ' Building and room are columns 3 and 4 of this grid. They are auto-sized only when no
            ' saved layout exists.
            Me.dgvReservationDiscountBookingDetails.Columns(3).HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular
            Me.dgvReservationDiscountBookingDetails.Columns(4).HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular

            If Not Me.dgvReservationDiscountBookingDetails.ColumnsSaved Then
                Me.dgvReservationDiscountBookingDetails.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                Me.dgvReservationDiscountBookingDetails.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch ex As Exception
            ErrorHandler(ex)

        Finally
            ' Restores redraw, the cursor and pending paint messages even when loading or
            ' filtering fails.
            SendMessage(Me.pnlReservationDiscount.Handle, WM_SETREDRAW, 1, 0)
            Me.Invalidate(True)
            System.Windows.Forms.Cursor.Current = Cursors.Default
            System.Windows.Forms.Application.DoEvents()

        End Try
    End Sub

#End Region
#Region "ReadOnly Properties"
#End Region


End Class
