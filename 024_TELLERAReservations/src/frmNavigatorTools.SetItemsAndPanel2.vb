' Builds the bookings or items view behind the navigator tools' list and prepares each tool's
' second panel. SetPanel2 runs when a tool is chosen. It hides the menu, clears the shared
' dvwItems view and shows the tool's panel, loading that panel's lookup lists only the first time.
' SetItems fills dvwItems from a stored procedure while it is Nothing and otherwise only replaces
' its RowFilter, except for AddBookingDetails and CopyBookingDetails, which query again on every
' call. ReservationCategoriesAvailable supplies the category list for adding booking details.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient

Partial Public Class frmNavigatorTools
    Inherits GenericForm

    ' Form Level Variables

#Region " Methods & Functions "

    ''' <summary>
    ''' Fills or refilters dvwItems for the given tool. Tools that pass a grid selection to the
    ''' procedure re-query on every call. The others query only while dvwItems is Nothing, so a
    ''' later change of selection only swaps the RowFilter. The hide-old and hide-cancelled check
    ''' boxes are shown only for tools whose procedure call carries those two parameters.
    ''' </summary>
    Private Sub SetItems(ByVal intTool As Tool)
        Dim objDataAccess As New DataAccessComponent
        Dim objParameters As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim objRow As DataGridViewRow
        Dim strFilter As String = String.Empty

        Select Case intTool
            Case Tool.None
                ' None loads the reservation's booking details with no row filter and hides both
                ' hide options.
                If dvwItems Is Nothing Then
                    objParameters.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                    objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

                    ' The column is bracketed because its name contains a space. This
                    ' procedure names it [Service Start], while
                    ' tellera_RES_NavigatorTools_Bookings names it Start.
                    dvwItems = objDataAccess.Retrieve("tellera_RES_Reservation_BookingDetails", "Date, [Service Start], Room", objParameters)
                End If

                chkItemsHideOldBookings.Visible = False
                chkItemsHideCancelledBookings.Visible = False

            Case Tool.AddBookingDetails
                ' Column 1 of the selected category row holds the category ID. With no selected
                ' row the procedure is called without @CategoryID.
                objRow = dgvAddBookingDetailCategories.RowSelected

                objParameters.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                objParameters.Add("@HideOldBookings", SqlDbType.Bit).Value = CInt(chkItemsHideOldBookings.Checked)
                objParameters.Add("@HideCancelledBookings", SqlDbType.Bit).Value = CInt(chkItemsHideCancelledBookings.Checked)

                If objRow IsNot Nothing Then
                    objParameters.Add("@CategoryID", SqlDbType.Int).Value = objRow.Cells(1).Value
                End If

                ' With CascadeBookingLock on, a booking must allow both room and status changes
                ' and be uninvoiced to receive details. Otherwise view access to the room is
                ' enough. Both filters require AllowAdd and drop rows whose
                ' ParentCrossListBookingID is nonzero.
                If Variables.TELLERASettings.CascadeBookingLock Then
                    strFilter = "RoomAccess <> 0 AND StatusAccess <> 0 AND Invoiced = 0 AND AllowAdd <> 0 AND ParentCrossListBookingID = 0"
                Else
                    strFilter = "RoomViewAccess <> 0 AND AllowAdd <> 0 AND ParentCrossListBookingID = 0"
                End If

                ' Here the filter is passed to Retrieve along with the sort, and the sort uses the
                ' column name Start as this procedure returns it.
                dvwItems = objDataAccess.Retrieve("tellera_RES_NavigatorTools_Bookings", "Date, Start, Room", strFilter, objParameters)

                chkItemsHideOldBookings.Visible = True
                chkItemsHideCancelledBookings.Visible = True

            Case Tool.CopyReservation, Tool.ChangeBookingDateTime, Tool.ChangeBookingStatus, Tool.ChangeRoom, Tool.ChangeBookingMiscellaneous, Tool.MoveBooking, Tool.CopyBookings
                If dvwItems Is Nothing Then
                    objParameters.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                    objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                    objParameters.Add("@HideOldBookings", SqlDbType.Bit).Value = CInt(chkItemsHideOldBookings.Checked)
                    objParameters.Add("@HideCancelledBookings", SqlDbType.Bit).Value = CInt(chkItemsHideCancelledBookings.Checked)

                    ' Only the two copy tools send @CopyReservation = 1. The others in this group
                    ' omit it.
                    If intTool = Tool.CopyReservation OrElse intTool = Tool.CopyBookings Then
                        objParameters.Add("@CopyReservation", SqlDbType.Int).Value = 1
                    End If

                    dvwItems = objDataAccess.Retrieve("tellera_RES_NavigatorTools_Bookings", "Date, Start, Room", objParameters)
                End If

                ' This inner selection runs on every call, including when the cached view was
                ' kept, so switching tools replaces the earlier RowFilter rather than adding to
                ' it.
                Select Case intTool
                    Case Tool.CopyReservation
                        ' Do nothing

                    Case Tool.ChangeBookingStatus
                        dvwItems.RowFilter = "RoomAccess <> 0 AND StatusAccess <> 0 AND Invoiced = 0 AND ParentCrossListBookingID = 0"

                    Case Tool.ChangeBookingMiscellaneous
                        dvwItems.RowFilter = "RoomAccess <> 0 AND StatusAccess <> 0 AND Invoiced = 0 AND MultiLocationPAM = 0"

                    ' Date and time changes admit either a standalone booking (not multi-location,
                    ' and not a video conference kept together) or the host row of a linked set,
                    ' so a grouped set is changed through its host. For example, VideoConference =
                    ' 1, VCKeepTogether = 1, VCHost = 0 fails both branches and is hidden, while
                    ' the same row with VCHost = 1 passes.
                    Case Tool.ChangeBookingDateTime
                        dvwItems.RowFilter = "RoomAccess <> 0 AND StatusAccess <> 0 AND Invoiced = 0 AND ParentCrossListBookingID = 0 " + _
                            "AND ((MultiLocationPAM = 0 AND (VideoConference = 0 OR (VideoConference = 1 AND VCKeepTogether = 0))) " + _
                            "OR ((MultiLocationPAM = 1 OR (VideoConference = 1 AND VCKeepTogether = 1)) AND VCHost = 1))"

                    Case Tool.ChangeRoom
                        dvwItems.RowFilter = "RoomAccess <> 0 AND StatusAccess <> 0 AND Invoiced = 0 AND ParentCrossListBookingID = 0 AND MultiLocationPAM = 0"

                    ' Copying bookings needs only room access. Status, invoicing and cross-listing
                    ' do not limit the source rows.
                    Case Tool.CopyBookings
                        dvwItems.RowFilter = "RoomAccess <> 0"

                    Case Else
                        dvwItems.RowFilter = "RoomAccess <> 0 AND StatusAccess <> 0 AND Invoiced = 0 AND ParentCrossListBookingID = 0 AND MultiLocationPAM = 0"

                End Select

                chkItemsHideOldBookings.Visible = True
                chkItemsHideCancelledBookings.Visible = True

            Case Tool.CopyBookingDetails
                ' The selected booking details are sent as XML in @CategoryList. Because ID is
                ' mapped as an attribute, GetXml yields a Categories root element holding one Data
                ' element per selected row, with the ID as an attribute.
                Dim objDataSet As New DataSet("Categories")
                Dim objDataTable As New DataTable("Data")
                Dim objColumnID As DataColumn = objDataTable.Columns.Add("ID")
                Dim objDestinyRow As DataRow
                Dim objArrayList As New ArrayList

                objColumnID.ColumnMapping = MappingType.Attribute

                ' Column 9 supplies the ID sent to the procedure. objArrayList gathers the
                ' distinct column 7 values, which are later compared with the view's ID column.
                For Each objRow In dgvCopyBookingDetails.SelectedRows
                    objDestinyRow = objDataTable.NewRow
                    objDestinyRow("ID") = objRow.Cells(9).Value
                    objDataTable.Rows.Add(objDestinyRow)

                    If Not objArrayList.Contains(objRow.Cells(7).Value) Then
                        objArrayList.Add(objRow.Cells(7).Value)
                    End If
                Next

                objDataSet.Tables.Add(objDataTable)

                objParameters.Add("@CategoryList", SqlDbType.NVarChar).Value = objDataSet.GetXml
                objParameters.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                objParameters.Add("@HideOldBookings", SqlDbType.Bit).Value = CInt(chkItemsHideOldBookings.Checked)
                objParameters.Add("@HideCancelledBookings", SqlDbType.Bit).Value = CInt(chkItemsHideCancelledBookings.Checked)

                If Variables.TELLERASettings.CascadeBookingLock Then
                    strFilter = "RoomAccess <> 0 AND StatusAccess <> 0 AND Invoiced = 0 AND ParentCrossListBookingID = 0"
                Else
                    strFilter = "RoomViewAccess <> 0 AND ParentCrossListBookingID = 0"
                End If

                dvwItems = objDataAccess.Retrieve("tellera_RES_NavigatorTools_Bookings", "Date, Start, Room", strFilter, objParameters)

                ' When every selected detail shares one column 7 value, that ID is excluded from
                ' the list, so the single source is not offered as its own target. With two
                ' distinct values nothing is excluded. The clause is appended to the filter that
                ' Retrieve already applied and reads RowSelected, so a current row must exist.
                If objArrayList.Count = 1 Then
                    dvwItems.RowFilter &= " AND ID <> " & dgvCopyBookingDetails.RowSelected.Cells(7).Value
                End If

                chkItemsHideOldBookings.Visible = True
                chkItemsHideCancelledBookings.Visible = True

            Case Tool.DeleteBookingDetails, Tool.AddItem
                If dvwItems Is Nothing Then
                    objParameters.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                    objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

                    dvwItems = objDataAccess.Retrieve("tellera_RES_Reservation_BookingDetails", "Date, [Service Start], Room", objParameters)
                End If

                Select Case intTool
                    Case Tool.DeleteBookingDetails
                        ' The selected category IDs are joined into a comma list. For IDs 5 and 8
                        ' the loop gives "5,8," and Mid drops the last character to leave "5,8",
                        ' ready for the In clause.
                        If dgvDeleteBookingDetailCategories.SelectedRows.Count <> 0 Then
                            For Each objRow In dgvDeleteBookingDetailCategories.SelectedRows
                                strFilter &= objRow.Cells(1).Value & ","
                            Next

                            strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                        End If

                    Case Tool.AddItem
                        If dgvAddItemCategories.RowSelected IsNot Nothing Then
                            strFilter = dgvAddItemCategories.RowSelected.Cells(1).Value
                        End If

                End Select

                ' DeleteBookingDetails always hides invoiced rows, whether or not a category is
                ' chosen. AddItem with no category selected leaves the current RowFilter as it
                ' was.
                If strFilter <> String.Empty Then
                    If intTool = Tool.DeleteBookingDetails Then
                        dvwItems.RowFilter = "CategoryID In (" & strFilter & ") AND Invoiced = 0"
                    Else
                        dvwItems.RowFilter = "CategoryID In (" & strFilter & ")"
                    End If
                ElseIf intTool = Tool.DeleteBookingDetails Then
                    dvwItems.RowFilter = "Invoiced = 0"
                End If

                chkItemsHideOldBookings.Visible = False
                chkItemsHideCancelledBookings.Visible = False

            Case Tool.DeleteItem
                If dvwItems Is Nothing Then
                    objParameters.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                    objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

                    ' This Retrieve call takes no sort string, so the sort is set here. BookingID
                    ' and Sequence order the items within one date, start and room.
                    dvwItems = objDataAccess.Retrieve("tellera_RES_Reservation_BookingDetailItems", objParameters)
                    dvwItems.Sort = "Date, Start, Room, BookingID, Sequence"
                    dvwItems.RowFilter = "Invoiced = 0"
                End If

                ' Resource mode filters by the ResourceIDs selected in the grid, joined and
                ' trimmed as for categories above. Attendee mode, or resource mode with nothing
                ' selected, filters by the category in the combo box. Column 6 is renamed in each
                ' branch so its name matches the mode.
                If blnDeleteAttendeeItem = False AndAlso dgvDeleteItemResources.SelectedRows.Count <> 0 Then
                    For Each objRow In dgvDeleteItemResources.SelectedRows
                        strFilter &= objRow.Cells(1).Value & ","
                    Next

                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    dvwItems.Table.Columns(6).ColumnName = "Resource"
                    dvwItems.RowFilter = "ResourceID In (" & strFilter & ") AND Invoiced = 0"
                Else
                    dvwItems.Table.Columns(6).ColumnName = "Attendee"
                    dvwItems.RowFilter = "CategoryID = " & cboDeleteItemCategory.SelectedValue & " AND Invoiced = 0"
                End If

                chkItemsHideOldBookings.Visible = False
                chkItemsHideCancelledBookings.Visible = False

        End Select

        ' The data access component is released once the view has been built or refiltered.
        objParameters = Nothing
        objDataAccess.Dispose()
        objDataAccess = Nothing
    End Sub

    ''' <summary>
    ''' Returns the reservation's categories that allow adding, sorted by Description. After an
    ''' error it reports the error and returns Nothing. Finally disposes the component on both
    ''' paths, including after Return.
    ''' </summary>
    Private Function ReservationCategoriesAvailable() As DataView
        Dim objDataAccess As DataAccessComponent = Nothing

        Try
            objDataAccess = New DataAccessComponent
            Dim objParameters As SqlParameterCollection = objDataAccess.ParameterCollection
            Dim strFilter As String = "AllowAdd <> 0"

            objParameters.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
            objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

            Return objDataAccess.Retrieve("tellera_RES_Reservation_Categories_Available", "Description", strFilter, objParameters)
        Catch objException As Exception
            Functions.ErrorHandler(objException)
            Return Nothing
        Finally
            If objDataAccess IsNot Nothing Then
                objDataAccess.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Shows the panel for intToolMode in place of the menu. Each panel binds its lookup lists only
    ''' while the control's DataSource is Nothing, so returning to a panel keeps the lists loaded
    ''' earlier.
    ''' </summary>
    Private Sub SetPanel2()
        pnlMenu.Visible = False
        btnPrevious.Visible = blnShowMenuPanel
        ' Clearing dvwItems makes the next SetItems call query the database instead of refiltering
        ' the previous tool's view.
        dvwItems = Nothing

        Select Case intToolMode
            Case Tool.AddItem
                pnlAddItem.Visible = True

                If dgvAddItemCategories.DataSource Is Nothing Then
                    dgvAddItemCategories.DataSource = ReservationCategoriesUsed(False)
                    ' The header shows the bound row count; for example, four categories give
                    ' Categories (4).
                    dgvAddItemCategories.Columns(0).HeaderText = "Categories (" & dgvAddItemCategories.Rows.Count & ")"
                End If

                dgvAddItemCategories.Focus()

            Case Tool.AddBookingDetails
                pnlAddBookingDetails.Visible = True

                If dgvAddBookingDetailCategories.DataSource Is Nothing Then
                    ' The item list is loaded before the category grid gets its DataSource. If
                    ' ReservationCategoriesAvailable failed, the grid is bound to Nothing.
                    Dim objDataView As DataView = ReservationCategoriesAvailable()

                    SetItems()

                    dgvAddBookingDetailCategories.DataSource = objDataView
                    dgvAddBookingDetailCategories.Columns(0).HeaderText = "Categories (" & dgvAddBookingDetailCategories.Rows.Count & ")"
                End If

                dgvAddBookingDetailCategories.Focus()

            Case Tool.ChangeBookingDateTime
                If cboChangeBookingDate.DataSource Is Nothing Then
                    cboChangeBookingDate.DataSource = DateChangeTypes()
                    cboChangeBookingDate.DisplayMember = "Description"
                    cboChangeBookingDate.ValueMember = "ID"
                    ' Both combo boxes start at NoChange, so no date or time change is chosen
                    ' until the user picks one.
                    cboChangeBookingDate.SelectedValue = DateChangeType.NoChange

                    cboChangeBookingTime.DataSource = TimeChangeTypes()
                    cboChangeBookingTime.DisplayMember = "Description"
                    cboChangeBookingTime.ValueMember = "ID"
                    cboChangeBookingTime.SelectedValue = TimeChangeType.NoChange
                End If

                pnlChangeBookingDateTime.Visible = True
                cboChangeBookingDate.Focus()

            Case Tool.ChangeBookingStatus
                If cboChangeBookingStatus.DataSource Is Nothing Then
                    cboChangeBookingStatus.DataSource = List.Statuses(False, Variables.TELLERAUser.ID)
                    cboChangeBookingStatus.DisplayMember = "Description"
                    cboChangeBookingStatus.ValueMember = "ID"

                    cboCancelReason.DataSource = List.CancelReasons(True)
                    cboCancelReason.DisplayMember = "Description"
                    cboCancelReason.ValueMember = "ID"
                    cboCancelReason.SelectedValue = 0

                    pnlChangeBookingStatus.Visible = True
                    cboChangeBookingStatus.SelectNothing()

                    ' A saved default status, when nonzero, is preselected, and
                    ' SetChangeBookingStatus runs so the panel reflects that choice on first
                    ' entry.
                    If Variables.TELLERAUser.NavigatorToolsChangeStatusStatusID <> 0 Then
                        cboChangeBookingStatus.SelectNothingFlag = False
                        cboChangeBookingStatus.SelectedValue = Variables.TELLERAUser.NavigatorToolsChangeStatusStatusID
                        SetChangeBookingStatus()
                    End If
                Else
                    ' On later visits the lists and the current status selection are kept, and
                    ' only the panel is shown.
                    pnlChangeBookingStatus.Visible = True
                End If
                cboChangeBookingStatus.Focus()

            Case Tool.ChangeRoom
                pnlChangeRoomOptions.Visible = True

            Case Tool.ChangeBookingMiscellaneous
                If cboChangeBookingEventType.DataSource Is Nothing Then
                    cboChangeBookingEventType.DataSource = List.EventTypes(True)
                    cboChangeBookingEventType.DisplayMember = "Description"
                    cboChangeBookingEventType.ValueMember = "ID"

                    cboChangeBookingSetupType.DataSource = List.SetupTypes(True, False, False)
                    cboChangeBookingSetupType.DisplayMember = "Description"
                    cboChangeBookingSetupType.ValueMember = "ID"

                    pnlChangeBookingMiscellaneous.Visible = True
                    cboChangeBookingStatus.SelectNothing()
                    cboChangeBookingEventType.SelectNothing()
                    cboChangeBookingSetupType.SelectNothing()
                Else
                    pnlChangeBookingMiscellaneous.Visible = True
                End If

                chkChangeBookingEventName.Focus()

            Case Tool.CopyBookingDetails
                pnlCopyBookingDetails.Visible = True
                SetCopyBookingDetailsReservation()
                SetCopyBookingDetailsReservationBookingDetails()
                dgvCopyBookingDetails.Focus()

            Case Tool.CopyBookings, Tool.CopyReservation
                ' The target reservation number defaults to the current reservation only while it
                ' is still zero, so a number entered earlier survives re-entry.
                If numCopyToReservationID.Value = 0 Then
                    numCopyToReservationID.Value = intReservationID
                End If

                ' CopyBookings places the details panel below the visible target-reservation panel
                ' and preselects copying into a reservation by ID. CopyReservation hides that
                ' panel, moves the details up into its place and preselects a new reservation.
                If intToolMode = Tool.CopyBookings Then
                    pnlCopyReservationDetails.Top = pnlCopyToReservation.Top + pnlCopyToReservation.Height
                    pnlCopyToReservation.Visible = True
                    rdoCopyToReservationID.Checked = True

                ElseIf intToolMode = Tool.CopyReservation Then
                    pnlCopyReservationDetails.Top = pnlCopyToReservation.Top
                    pnlCopyToReservation.Visible = False
                    rdoCopyToNewReservation.Checked = True

                End If

                pnlCopyReservation.Visible = True

                If cboCopyReservationNewStatus.DataSource Is Nothing Then
                    cboCopyReservationNewStatus.DataSource = List.Statuses(False, True, False, True, True, True, False, -9999, Variables.TELLERAUser.ID)
                    cboCopyReservationNewStatus.DisplayMember = "Description"
                    cboCopyReservationNewStatus.ValueMember = "ID"

                    cboCopyReservationConflictStatus.DataSource = List.Statuses(False, True, False, False, True, True, True, -9999, Variables.TELLERAUser.ID)
                    cboCopyReservationConflictStatus.DisplayMember = "Description"
                    cboCopyReservationConflictStatus.ValueMember = "ID"

                    dgvCopyReservationBookingDetails.DataSource = ReservationCategoriesUsed(False)
                    ' All used categories start selected, so by default every category is
                    ' included.
                    If dgvCopyReservationBookingDetails.Rows.Count <> 0 Then
                        dgvCopyReservationBookingDetails.SelectAll()
                    End If
                End If

                ' Unlike the lists, the two status choices are cleared on every entry, so they
                ' must be picked again each time.
                cboCopyReservationNewStatus.SelectNothing()
                cboCopyReservationConflictStatus.SelectNothing()
                calCopyReservationDate.Focus()

            Case Tool.DeleteBookingDetails
                pnlDeleteBookingDetails.Visible = True

                If dgvDeleteBookingDetailCategories.DataSource Is Nothing Then
                    dgvDeleteBookingDetailCategories.DataSource = ReservationCategoriesUsed(False)
                    dgvDeleteBookingDetailCategories.Columns(0).HeaderText = "Categories (" & dgvDeleteBookingDetailCategories.Rows.Count & ")"
                End If

                dgvDeleteBookingDetailCategories.Focus()

            Case Tool.DeleteItem
                pnlDeleteItem.Visible = True

                If cboDeleteItemCategory.DataSource Is Nothing Then
                    Dim objDataView As DataView = ReservationCategoriesUsed(False)

                    ' Only categories with these type codes are offered for item deletion.
                    objDataView.RowFilter = "ResourceCategoryTypeCode In ('CAT', 'RSO', 'RES', 'ATT')"
                    cboDeleteItemCategory.DataSource = objDataView

                    cboDeleteItemCategory.DisplayMember = "Description"
                    cboDeleteItemCategory.ValueMember = "ID"
                End If

                ' The group combo box and the resource grid depend on the chosen category, so they
                ' are reset on each entry.
                cboDeleteItemCategoryGroup.SelectNothing()
                cboDeleteItemCategoryGroup.DataSource = Nothing
                dgvDeleteItemResources.Clear()
                cboDeleteItemCategory.SelectNothing()
                cboDeleteItemCategory.Focus()

            Case Tool.MoveBooking
                pnlMoveBookings.Visible = True
                txtMoveBookingExistingReservation.Focus()
        End Select

        ' For reservation 1234 the title reads (Reservation No. 1234) - followed by strToolMode.
        ' EnableNext runs last, once the panel and its controls are set.
        Me.Text = "(Reservation No. " & intReservationID & ") - " & strToolMode
        EnableNext()
    End Sub

#End Region

End Class
