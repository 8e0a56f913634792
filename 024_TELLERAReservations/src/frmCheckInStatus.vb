' Drives a screen that lists groups for one date, building (or area or view), floor, group type,
' room type and event type, and lets staff record check-ins and check-outs, mark no-shows, end a
' running booking early and print a status report. FillForm fills the filter combos on load and
' restores the user's saved choices, FillListBox runs the status procedure and binds the main
' grid, and FormClosing writes the choices back to the user object. Selecting exactly one row in
' the main grid opens a lower panel through SetChildren, which shows either that group's bookings,
' split by the OtherBooking flag into two grids, or its check-in history. The main grid's
' selection handler is detached while the grid is rebound and reattached afterwards. Actions that
' change data refill the affected grid and restore the selection by ID.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data
Imports TELLERA.Common
Imports DataDynamics.ActiveReports
Imports Globals = TELLERA.Common.Globals

Public Class frmCheckInStatus

    Private Enum KioskTransactionType
        CheckIn
        CheckOut
    End Enum

#Region " Methods - Form "

    ''' <summary>
    ''' One handler serves the main Close button and the three Close buttons on the detail tabs, so
    ''' closing from any of them closes the whole form; btnClose itself is hidden while the detail
    ''' panel is open.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click, btnCloseHistory.Click, btnCloseBookings.Click, btnCloseOtherBookings.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Display reruns the search with the current filters; FillListBox checks the required combos
    ''' and the date first.
    ''' </summary>
    Private Sub btnDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisplay.Click
        FillListBox()
    End Sub

    Private blnFirstActivationDone As Boolean
    Private Sub frmCheckInStatus_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' blnFirstActivationDone limits the focus move to the first activation, so later returns to the form keep
            ' the user's focus.
            If Not blnFirstActivationDone Then
                blnFirstActivationDone = True
                'Useful if your focus is on the list when activating screen
                txtSearch.Focus()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Persists the current filter choices on the user object so FillForm can restore them next
    ''' time; the building and its view type are saved unconditionally.
    ''' </summary>
    Private Sub frmCheckInStatus_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            'save all options here
            Variables.TELLERAUser.CheckInStatusBuildingID = CType(cboBuilding.SelectedValue, Integer)
            Variables.TELLERAUser.CheckInStatusBuildingViewType = cboBuilding.BuildingViewType
            ' Floor, group type and room type are stored only when the combo holds a valid
            ' selection, so an empty choice leaves the earlier saved ID in place.
            If cboFloor.CheckValueSelected <> Constants.EMSIDNothing Then Variables.TELLERAUser.CheckInStatusFloorID = CType(cboFloor.SelectedValue, Integer)
            If cboGroupType.CheckValueSelected <> Constants.EMSIDNothing Then Variables.TELLERAUser.CheckInStatusGroupTypeID = CType(cboGroupType.SelectedValue, Integer)
            If cboRoomType.CheckValueSelected <> Constants.EMSIDNothing Then Variables.TELLERAUser.CheckInStatusRoomTypeID = CType(cboRoomType.SelectedValue, Integer)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmCheckInStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnCheckIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheckIn.Click
        CheckIn()
    End Sub

    Private Sub btnCheckOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheckOut.Click
        CheckOut()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Print()
    End Sub

    ''' <summary>
    ''' When the building, area or view changes, the label follows the view type and the floor list
    ''' is reloaded for the new selection, keeping the old floor where it still exists.
    ''' </summary>
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
        SetBuildingLabel()
        SetFloors()
    End Sub

    ''' <summary>
    ''' The options dialog is modal and owned by the MDI parent, and it is disposed as soon as it
    ''' closes; the error messages in CheckIn and CheckOut send users here when no check-in building
    ''' can be determined.
    ''' </summary>
    Private Sub mnuOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        Try
            Dim objCheckInStatusOptions As New frmCheckInStatusOptions
            objCheckInStatusOptions.ShowDialog(Me.MdiParent)
            objCheckInStatusOptions.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Has no Handles clause: FillForm and FillListBox attach and detach it with AddHandler and
    ''' RemoveHandler, so binding a new data source does not drive SetChildren while rows are
    ''' replaced.
    ''' </summary>
    Private Sub dgvCheckInStatus_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetChildren()
    End Sub

    ''' <summary>
    ''' The Bookings page reloads the bookings grids; any other page, Other Bookings included,
    ''' reloads history. Both read the selected row of the main grid.
    ''' </summary>
    Private Sub tabChildren_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabChildren.SelectedIndexChanged
        Try
            If tabChildren.SelectedTab Is tabBookings Then
                FillBookings()
            Else
                FillHistory()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvBookings_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBookings.SelectionChanged
        SetBookingButtons()
    End Sub

    Private Sub tabCheckInStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabCheckInStatus.SelectedIndexChanged
        FillListBox()
    End Sub

    ''' <summary>
    ''' Double-clicking a row in either bookings grid does the same as that grid's Go To button.
    ''' </summary>
    Private Sub btnGoToBookings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGoToBookings.Click, dgvBookings.DoubleClick
        GoToBooking()
    End Sub
    Private Sub btnGoToOtherBookings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGoToOtherBookings.Click, dgvOtherBookings.DoubleClick
        GoToOtherBooking()
    End Sub

    Private Sub btnEndNow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEndNow.Click
        EndNow()
    End Sub

    Private Sub btnNoShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNoShow.Click
        NoShow()
    End Sub

    ''' <summary>
    ''' Records a check-in for every selected row, one procedure call per group, then reloads the
    ''' list and reselects those groups.
    ''' </summary>
    Private Sub CheckIn()
        Try
            ' RowSelected only guards against an empty selection; the loop below walks all
            ' SelectedRows, so a multi-row selection checks in several groups in one action.
            If dgvCheckInStatus.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            ' A user-level building ID of -1 means none was set in options; the building combo can
            ' then stand in only while it is in Building mode, since an area or view does not name
            ' a single building. Example: ID -1 with the combo showing a view raises this message.
            If Variables.TELLERAUser.CheckInCheckOutBuildingID = -1 AndAlso cboBuilding.BuildingViewType <> Constants.BuildingViewType.Building Then
                Throw New Exception("Unable to determine Check In " & Variables.TELLERASettings.BuildingTitleSingular & ". Use 'Options' menu to set " & Variables.TELLERASettings.BuildingTitleSingular & ".", TELLERAException)
            End If
            Cursor.Current = Cursors.WaitCursor

            Dim objDataAccessComponent As New DataAccessComponent
            ' One parameter collection is reused for every row, so it is cleared at the top of
            ' each pass; without that, the second group would add duplicate parameter names.
            Dim objParameters As SqlClient.SqlParameterCollection = objDataAccessComponent.ParameterCollection

            Dim lstGroupIDs As New List(Of Integer)
            Dim objDataGridViewRow As DataGridViewRow

            For Each objDataGridViewRow In dgvCheckInStatus.SelectedRows

                ' IDs are gathered before FillListBox rebinds the grid, because the rebind drops
                ' the current selection.
                lstGroupIDs.Add(CType(objDataGridViewRow.Cells("ID").Value, Integer))

                objParameters.Clear()
                objParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Update
                objParameters.Add("@GroupID", SqlDbType.Int).Value = objDataGridViewRow.Cells("ID").Value
                objParameters.Add("@TransactionType", SqlDbType.Int).Value = KioskTransactionType.CheckIn
                objParameters.Add("@SourceID", SqlDbType.Int).Value = 1
                objParameters.Add("@Date", SqlDbType.DateTime).Value = calDate.DateSelected
                ' Same -1 rule as above: with no user building the combo value is sent, which the
                ' earlier check limits to Building mode; otherwise the user's fixed building is
                ' sent whatever the combo shows.
                If Variables.TELLERAUser.CheckInCheckOutBuildingID = -1 Then
                    objParameters.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue
                Else
                    objParameters.Add("@BuildingID", SqlDbType.Int).Value = Variables.TELLERAUser.CheckInCheckOutBuildingID
                End If

                objDataAccessComponent.Execute("tellera_RES_CheckInStatus", objParameters)

            Next objDataGridViewRow

            FillListBox()

            ' SelectItem is called once per saved ID so a multi-row selection is rebuilt after the
            ' refresh.
            For Each intGroupID As Integer In lstGroupIDs
                dgvCheckInStatus.SelectItem(intGroupID)
            Next

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub CheckOut()
        Try
            If dgvCheckInStatus.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            If Variables.TELLERAUser.CheckInCheckOutBuildingID = -1 AndAlso cboBuilding.BuildingViewType <> Constants.BuildingViewType.Building Then
                Throw New Exception("Unable to determine Check In " & Variables.TELLERASettings.BuildingTitleSingular & ". Use 'Options' menu to set " & Variables.TELLERASettings.BuildingTitleSingular & ".", TELLERAException)
            End If
            Cursor.Current = Cursors.WaitCursor

            Dim objDataAccessComponent As New DataAccessComponent
            Dim objParameters As SqlClient.SqlParameterCollection = objDataAccessComponent.ParameterCollection

            Dim lstGroupIDs As New List(Of Integer)
            Dim objDataGridViewRow As DataGridViewRow

            For Each objDataGridViewRow In dgvCheckInStatus.SelectedRows

                lstGroupIDs.Add(CType(objDataGridViewRow.Cells("ID").Value, Integer))

                objParameters.Clear()
                objParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Update
                objParameters.Add("@GroupID", SqlDbType.Int).Value = objDataGridViewRow.Cells("ID").Value
                objParameters.Add("@TransactionType", SqlDbType.Int).Value = KioskTransactionType.CheckOut
                objParameters.Add("@SourceID", SqlDbType.Int).Value = 1
                objParameters.Add("@Date", SqlDbType.DateTime).Value = calDate.DateSelected
                If Variables.TELLERAUser.CheckInCheckOutBuildingID = -1 Then
                    objParameters.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue
                Else
                    objParameters.Add("@BuildingID", SqlDbType.Int).Value = Variables.TELLERAUser.CheckInCheckOutBuildingID
                End If

                objDataAccessComponent.Execute("tellera_RES_CheckInStatus", objParameters)

            Next objDataGridViewRow

            FillListBox()

            For Each intGroupID As Integer In lstGroupIDs
                dgvCheckInStatus.SelectItem(intGroupID)
            Next

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads every filter combo once on form load and restores the user's saved choices.
    ''' </summary>
    Private Sub FillForm()
        Try
            splCheckInStatus.Panel2Collapsed = True
            btnClose.Visible = True
            ' PersistConnection is held True across the run of List calls below and reset to False
            ' both after them and in the Catch, so a failure does not leave the shared flag set.
            DataAccessComponent.PersistConnection = True

            ' All three lists are loaded because the building combo can switch between buildings,
            ' areas and views at run time; only one of them becomes its data source.
            Dim objDataViewBuildings As DataView = List.Buildings(False, False, Variables.TELLERAUser.ID)
            Dim objDataViewAreas As DataView = List.Areas(Variables.TELLERAUser.ID, True)
            Dim objDataViewViews As DataView = List.Views(False, Variables.TELLERAUser.ID, False, True)

            Dim objDataViewEditLookup As DataView = Nothing
            ' The combo gets a new DataView over the chosen table with the same filter and sort,
            ' so its view is separate from the views handed to Buildings, Areas and Views below.
            ' If the saved view type matches none of the cases, the data source stays Nothing.
            Select Case Variables.TELLERAUser.CheckInStatusBuildingViewType
                Case Constants.BuildingViewType.Area
                    objDataViewEditLookup = New DataView(objDataViewAreas.Table)
                    objDataViewEditLookup.RowFilter = objDataViewAreas.RowFilter
                    objDataViewEditLookup.Sort = objDataViewAreas.Sort
                Case Constants.BuildingViewType.Building
                    objDataViewEditLookup = New DataView(objDataViewBuildings.Table)
                    objDataViewEditLookup.RowFilter = objDataViewBuildings.RowFilter
                    objDataViewEditLookup.Sort = objDataViewBuildings.Sort
                Case Constants.BuildingViewType.View
                    objDataViewEditLookup = New DataView(objDataViewViews.Table)
                    objDataViewEditLookup.RowFilter = objDataViewViews.RowFilter
                    objDataViewEditLookup.Sort = objDataViewViews.Sort
            End Select
            cboBuilding.DataSource = objDataViewEditLookup
            cboBuilding.Buildings = objDataViewBuildings
            cboBuilding.Areas = objDataViewAreas
            cboBuilding.Views = objDataViewViews
            cboBuilding.BuildingViewType = Variables.TELLERAUser.CheckInStatusBuildingViewType

            ' A saved building ID of 0 means nothing has been saved, so the list is dropped open
            ' to prompt a choice.
            If Variables.TELLERAUser.CheckInStatusBuildingID <> 0 Then
                cboBuilding.SelectedValue = Variables.TELLERAUser.CheckInStatusBuildingID
            Else
                cboBuilding.DroppedDown = True
            End If

            SetBuildingLabel()
            ' Floors are loaded for the building just restored; SetFloors reloads them whenever
            ' the building changes later.
            cboFloor.DataSource = List.Floors(True, True, cboBuilding.SelectedValue)
            cboGroupType.DataSource = List.GroupTypes(True, True)
            cboRoomType.DataSource = List.RoomTypes(True, True)
            cboEventType.DataSource = List.EventTypes(True, True, True, False)
            DataAccessComponent.PersistConnection = False

            ' Saved IDs are applied only after all the data sources are bound, since a combo can
            ' select only values its source contains.
            cboFloor.SelectedValue = Variables.TELLERAUser.CheckInStatusFloorID
            cboGroupType.SelectedValue = Variables.TELLERAUser.CheckInStatusGroupTypeID
            cboRoomType.SelectedValue = Variables.TELLERAUser.CheckInStatusRoomTypeID

            dgvCheckInStatus.DateFormat = Variables.TELLERAUser.FormatDateTimeShort
            dgvHistory.DateFormat = Variables.TELLERAUser.FormatDateTimeShort
            calDate.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            ' The date starts at GetTodayOffSet, the same value EnableCheckInCheckOut compares
            ' against, so the first list shown allows check-in and check-out.
            calDate.DateSelected = GetTodayOffSet()

            Me.Text = Variables.TELLERASettings.BuildingTitleSingular & " Check In"
            lblGroupType.Text = Variables.TELLERASettings.GroupTitleSingular & " Type:"
            lblRoomType.Text = Variables.TELLERASettings.RoomTitleSingular & " Type:"

            dgvBookings.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvBookings.TimeFormat = Variables.TELLERAUser.FormatTime
            ' The booking ID is read from the last visible column, which SelectItem in EndNow
            ' relies on; adding or reordering visible columns moves it.
            dgvBookings.IDColumn = dgvBookings.ColumnsVisible - 1
            ' Without multiple time zones, grid column 5 is hidden.
            If Not Variables.TELLERASettings.MultipleTimeZones Then dgvBookings.HiddenColumns.Add(5)

            ' The selection handler is attached only now, after the grids are set up, so loading
            ' does not open the detail panel.
            AddHandler dgvCheckInStatus.SelectionChanged, AddressOf dgvCheckInStatus_SelectionChanged

        Catch ex As Exception
            DataAccessComponent.PersistConnection = False
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Validates the filters, runs the status procedure in view mode with the combo values as
    ''' parameters, builds a client-side row filter from the check boxes, and binds the result to
    ''' the main grid.
    ''' </summary>
    Private Sub FillListBox()
        Try
            ' Detached for the whole rebind and reattached near the end of the Try.
            RemoveHandler dgvCheckInStatus.SelectionChanged, AddressOf dgvCheckInStatus_SelectionChanged

            ' Each required filter is checked in screen order; the first missing one gets focus
            ' and its message is shown through ErrorHandler.
            If cboFloor.CheckValueSelected = Constants.EMSIDNothing Then
                cboFloor.Focus()
                Throw New Exception("Floor is required.", TELLERAException)
            End If
            If cboGroupType.CheckValueSelected = Constants.EMSIDNothing Then
                cboGroupType.Focus()
                Throw New Exception(Variables.TELLERASettings.GroupTitleSingular & " Type is required.", TELLERAException)
            End If
            If cboEventType.CheckValueSelected = Constants.EMSIDNothing Then
                cboEventType.Focus()
                Throw New Exception("Event Type is required.", TELLERAException)
            End If
            If cboRoomType.CheckValueSelected = Constants.EMSIDNothing Then
                cboRoomType.Focus()
                Throw New Exception(Variables.TELLERASettings.RoomTitleSingular & " Type is required.", TELLERAException)
            End If
            ' Nothing here is the default Date value, meaning no date has been chosen.
            If calDate.DateSelected = Nothing Then
                calDate.Focus()
                Throw New Exception("Date is required.", TELLERAException)
            End If

            ' The detail panel is closed before the rebind because its contents belong to the
            ' previous selection.
            splCheckInStatus.Panel2Collapsed = True
            btnClose.Visible = True
            Cursor.Current = Cursors.WaitCursor

            Dim objDataAccessComponent As New DataAccessComponent
            Dim objParameters As SqlClient.SqlParameterCollection = objDataAccessComponent.ParameterCollection

            Dim strRowFilter As String = String.Empty

            If chkNotCheckedInOnly.Checked Then
                ' In Building mode a group counts as not checked in when its status is empty or it
                ' is checked into a different building than the one shown; for areas and views
                ' only an empty status counts. Single quotes in the building name are doubled for
                ' the filter literal.
                If cboBuilding.BuildingViewType = Constants.BuildingViewType.Building Then
                    strRowFilter = "(Status = '' OR Building <> '" & cboBuilding.Text.Replace("'", "''") & "')"
                Else
                    strRowFilter = "Status = ''"
                End If
            End If
            If chkVisitorsOnly.Checked AndAlso Variables.TELLERAUser.CheckInHomeCities <> String.Empty Then
                If strRowFilter = String.Empty Then
                    ' The comma-separated home-city list becomes a quoted IN list: quotes are
                    ' doubled, single spaces around commas are removed, then each comma becomes
                    ' ','. Example: A , B,C becomes City NOT IN ('A','B','C'). Spaces inside names
                    ' are kept.
                    strRowFilter = "City NOT IN ('" & Variables.TELLERAUser.CheckInHomeCities.Replace("'", "''").Replace(" , ", ",").Replace(" ,", ",").Replace(", ", ",").Replace(",", "','") & "')"
                Else
                    strRowFilter &= " AND City NOT IN ('" & Variables.TELLERAUser.CheckInHomeCities.Replace("'", "''").Replace(" , ", ",").Replace(" ,", ",").Replace(", ", ",").Replace(",", "','") & "')"
                End If
            End If
            ' Each clause is joined with AND only when an earlier clause exists, so the filter
            ' never starts with AND.
            If chkMultipleBookingsOnly.Checked Then
                If strRowFilter = String.Empty Then
                    strRowFilter = "[Multiple Bookings] = 'Yes'"
                Else
                    strRowFilter &= " AND [Multiple Bookings] = 'Yes'"
                End If
            End If
            objParameters.Add("@EditType", SqlDbType.Int).Value = EditType.View
            ' A typed * becomes the SQL wildcard % and a % is appended after trimming. Example:
            ' sm*th is sent as sm%th%, and an empty box sends just %.
            objParameters.Add("@GroupName", SqlDbType.NVarChar).Value = txtSearch.Text.Replace("*", "%").Trim() & "%"
            objParameters.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue
            objParameters.Add("@FloorID", SqlDbType.Int).Value = cboFloor.SelectedValue
            objParameters.Add("@GroupTypeID", SqlDbType.Int).Value = cboGroupType.SelectedValue
            objParameters.Add("@RoomTypeID", SqlDbType.Int).Value = cboRoomType.SelectedValue
            objParameters.Add("@EventTypeID", SqlDbType.Int).Value = cboEventType.SelectedValue
            objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            objParameters.Add("@Date", SqlDbType.DateTime).Value = calDate.DateSelected
            ' True on the without-bookings tab; this is the only parameter that differs between
            ' the two tabs.
            objParameters.Add("@WithoutBookings", SqlDbType.Bit).Value = (tabCheckInStatus.SelectedTab Is tabWithoutBookings)

            ' The returned view is sorted by GroupName, with the check-box filter passed alongside
            ' the parameters.
            Dim dvwList As DataView = objDataAccessComponent.Retrieve("tellera_RES_CheckInStatus", "GroupName", strRowFilter, objParameters)

            'Convert GMT to Local Time
            For Each drvRow As DataRowView In dvwList
                If Not Globals.Functions.IsNull(drvRow("Date / Time")) Then drvRow("Date / Time") = ConvertAuditDate(drvRow("Date / Time"))
            Next

            dgvCheckInStatus.DataSource = dvwList
            ' The first header includes the row count, e.g. a group title of Group and 12 rows
            ' gives Group (12); the column indexes here assume the procedure's fixed column order.
            dgvCheckInStatus.Columns(0).HeaderText = Variables.TELLERASettings.GroupTitleSingular & " (" & dgvCheckInStatus.Rows.Count & ")"
            dgvCheckInStatus.Columns(1).HeaderText = Variables.TELLERASettings.GroupTitleSingular & " Type"
            dgvCheckInStatus.Columns(6).HeaderText = Variables.TELLERASettings.BuildingTitleSingular & " Checked Into"
            dgvCheckInStatus.Columns(7).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Booked"
            dgvCheckInStatus.Columns(10).HeaderText = "Multiple " & Variables.TELLERASettings.BuildingTitlePlural

            ' Columns are auto-sized only when the user has no saved layout, so a saved layout is
            ' not overwritten.
            If Not dgvCheckInStatus.ColumnsSaved Then
                dgvCheckInStatus.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvCheckInStatus.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvCheckInStatus.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvCheckInStatus.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvCheckInStatus.AutoResizeColumn(10, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            AddHandler dgvCheckInStatus.SelectionChanged, AddressOf dgvCheckInStatus_SelectionChanged

            ' Check-in and check-out depend on the date shown, so the buttons are re-evaluated
            ' after each load.
            EnableCheckInCheckOut()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub SetBuildingLabel()
        Try
            Select Case cboBuilding.BuildingViewType
                Case Constants.BuildingViewType.Area
                    lblBuilding.Text = Variables.TELLERASettings.AreaTitleSingular & ":"
                Case Constants.BuildingViewType.Building
                    lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
                Case Constants.BuildingViewType.View
                    lblBuilding.Text = "View:"
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads floors for the selected building while trying to keep the current floor; if that
    ''' floor is not in the new list, the selection falls back to -1.
    ''' </summary>
    Private Sub SetFloors()
        Try
            Dim intFloorID As Integer = cboFloor.SelectedValue
            cboFloor.DataSource = List.Floors(False, True, cboBuilding.SelectedValue)
            cboFloor.SelectedValue = intFloorID
            If cboFloor.CheckValueSelected = Constants.EMSIDNothing Then
                cboFloor.SelectedValue = -1
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetChildren()
        Try
            ' The detail panel shows one group only: no selection or several selected rows
            ' collapse it and bring back the main Close button.
            If dgvCheckInStatus.RowSelected Is Nothing OrElse dgvCheckInStatus.SelectedRows.Count > 1 Then

                splCheckInStatus.Panel2Collapsed = True
                btnClose.Visible = True

            Else

                RemoveHandler tabChildren.TabIndexChanged, AddressOf tabChildren_SelectedIndexChanged

                ' On the with-bookings tab the Bookings page is put back at the front if it is
                ' missing and then filled; on the other tab it is removed and the History page is
                ' filled instead.
                If tabCheckInStatus.SelectedTab Is tabWithBookings Then

                    If Not tabChildren.TabPages.Contains(tabBookings) Then
                        tabChildren.TabPages.Insert(0, tabBookings)
                    End If

                    tabChildren.SelectedTab = tabBookings
                    FillBookings()

                Else '(tabCheckInStatus.SelectedTab Is tabWithoutBookings)

                    If tabChildren.TabPages.Contains(tabBookings) Then
                        tabChildren.TabPages.Remove(tabBookings)
                    End If

                    tabChildren.SelectedTab = tabHistory
                    FillHistory()

                End If

                AddHandler tabChildren.TabIndexChanged, AddressOf tabChildren_SelectedIndexChanged

                ' The panel opens only after its grids are filled, and the main Close button is
                ' hidden because each detail tab has its own.
                splCheckInStatus.Panel2Collapsed = False
                btnClose.Visible = False

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected group's bookings for the chosen date and building in one call, then
    ''' splits them into the Bookings and Other Bookings grids.
    ''' </summary>
    Private Sub FillBookings()
        Try
            ' A cleared date falls back to today's offset date instead of sending an empty
            ' parameter.
            If calDate.DateSelected = Nothing Then
                calDate.DateSelected = GetTodayOffSet()
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim objDataAccessComponent As New DataAccessComponent
            Dim objParameters As SqlClient.SqlParameterCollection = objDataAccessComponent.ParameterCollection

            ' RowSelected is read without a check, so callers must make sure a row is selected, as
            ' SetChildren does.
            objParameters.Add("@GroupID", SqlDbType.Int).Value = dgvCheckInStatus.RowSelected.Cells("ID").Value
            objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            objParameters.Add("@Date", SqlDbType.DateTime).Value = calDate.DateSelected
            objParameters.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue

            Dim dvwBookings As DataView = objDataAccessComponent.Retrieve("tellera_RES_CheckInStatus_Bookings", "Date, [Res Start], Room", objParameters)
            ' Copying the table gives the other-bookings grid its own rows; the sort is copied
            ' explicitly because a new DataView starts without one.
            Dim dvwOtherBookings As New DataView(dvwBookings.Table.Copy)
            dvwOtherBookings.Sort = dvwBookings.Sort

            ' Rows whose RoomViewable is 0 appear in neither grid; the rest are split on whether
            ' OtherBooking is 0.
            dvwBookings.RowFilter = "RoomViewable <> 0 AND OtherBooking = 0"
            dvwOtherBookings.RowFilter = "RoomViewable <> 0 AND OtherBooking <> 0"

            dgvBookings.DataSource = dvwBookings
            dgvOtherBookings.DataSource = dvwOtherBookings
            dgvBookings.Columns(6).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            dgvBookings.Columns(7).HeaderText = Variables.TELLERASettings.RoomTitleSingular
            dgvBookings.Columns(9).HeaderText = Variables.TELLERASettings.GroupTitleSingular
            dgvOtherBookings.Columns(6).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            dgvOtherBookings.Columns(7).HeaderText = Variables.TELLERASettings.RoomTitleSingular
            dgvOtherBookings.Columns(9).HeaderText = Variables.TELLERASettings.GroupTitleSingular
            If Not dgvBookings.ColumnsSaved Then
                dgvBookings.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvOtherBookings.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvOtherBookings.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvOtherBookings.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' The Other Bookings page is shown only when it has rows, and is reinserted at index 1
            ' so it stays right after Bookings.
            If dvwOtherBookings.Count = 0 Then
                If tabChildren.TabPages.Contains(tabOtherBookings) Then
                    tabChildren.TabPages.Remove(tabOtherBookings)
                End If
            Else
                If Not tabChildren.TabPages.Contains(tabOtherBookings) Then
                    tabChildren.TabPages.Insert(1, tabOtherBookings)
                End If
            End If
            ' The caption follows the combo text, e.g. a building named North gives North
            ' Bookings.
            tabBookings.Text = cboBuilding.Text & " Bookings"
            tabChildren.SelectedTab = tabBookings

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected group's history for the chosen date, newest first, and converts its times
    ''' before binding.
    ''' </summary>
    Private Sub FillHistory()
        Try
            If calDate.DateSelected = Nothing Then
                calDate.DateSelected = GetTodayOffSet()
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim objDataAccessComponent As New DataAccessComponent
            Dim objParameters As SqlClient.SqlParameterCollection = objDataAccessComponent.ParameterCollection

            objParameters.Add("@GroupID", SqlDbType.Int).Value = dgvCheckInStatus.RowSelected.Cells("ID").Value
            objParameters.Add("@Date", SqlDbType.DateTime).Value = calDate.DateSelected

            Dim dvwHistory As DataView = objDataAccessComponent.Retrieve("tellera_RES_CheckInStatus_History", "[Date / Time] DESC", objParameters)

            'Convert GMT to Local Time
            For Each drvRow As DataRowView In dvwHistory
                If Not Globals.Functions.IsNull(drvRow("Date / Time")) Then drvRow("Date / Time") = ConvertAuditDate(drvRow("Date / Time"))
            Next

            dgvHistory.DataSource = dvwHistory
            dgvHistory.Columns(3).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            If Not dgvHistory.ColumnsSaved Then
                dgvHistory.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Sets the booking action buttons from the selected booking row's state and the user's rights.
    ''' </summary>
    Private Sub SetBookingButtons()
        Try
            ' With no booking row selected, both buttons stay enabled; GoToBooking and EndNow then
            ' report the missing selection themselves.
            If dgvBookings.RowSelected Is Nothing Then
                btnGoToBookings.Enabled = True
                btnEndNow.Enabled = True
                Exit Sub
            End If

            With dgvBookings.RowSelected
                btnGoToBookings.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[OpenNavigator])
                ' End Now needs all of these: an unlocked date, End Now rights, a booking that is
                ' not invoiced, room and status access, no parent cross-list booking, and the
                ' booking running now in UTC. Example: GMTStartTime 14:00 and GMTEndTime 16:00
                ' qualify at 15:00 UTC but not at 16:00.
                btnEndNow.Enabled = ( _
                    Not Globals.Functions.DateIsLocked(CType(.Cells("Date").Value, Date)) AndAlso _
                    Variables.TELLERAUser.SecurityAccess(SecurityProcess.ReservationsEndNow) AndAlso _
                    .Cells("Invoiced").Value = 0 AndAlso _
                    .Cells("RoomAccess").Value <> 0 AndAlso _
                    .Cells("StatusAccess").Value <> 0 AndAlso _
                    .Cells("ParentCrossListBookingID").Value = 0 AndAlso _
                    .Cells("GMTStartTime").Value < Date.UtcNow AndAlso _
                    .Cells("GMTEndTime").Value > Date.UtcNow _
                )
            End With

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Compares the chosen date with GetTodayOffSet, so any other date disables check-in and
    ''' check-out.
    ''' </summary>
    Private Sub EnableCheckInCheckOut()
        Try
            If calDate.DateSelected = GetTodayOffSet() Then
                btnCheckIn.Enabled = True
                btnCheckOut.Enabled = True
            Else
                btnCheckIn.Enabled = False
                btnCheckOut.Enabled = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shortens the selected booking so it ends now, pulls the event end back by the same number of
    ''' minutes, and keeps the event end after the event start.
    ''' </summary>
    Private Sub EndNow()
        Try
            If dgvBookings.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            Dim objBooking As New Booking
            ' One UTC timestamp is taken up front and used for every check and shift, so the
            ' checks and the new end times agree.
            Dim dtmDateTimeChanged As DateTime = Date.Now.ToUniversalTime
            ' The booking is loaded from its ID instead of being read from the grid row, and the
            ' running checks are repeated because time may have passed since the button was
            ' enabled.
            objBooking.Load(dgvBookings.RowSelected.Cells("Booking ID").Value)
            If objBooking.GMTStartTime >= dtmDateTimeChanged Then Throw New Exception("Booking has not started yet.", TELLERAException)
            If objBooking.GMTEndTime <= dtmDateTimeChanged Then Throw New Exception("Booking has already ended.", TELLERAException)
            ' No is the default button, so pressing Enter by accident does not end the booking.
            If System.Windows.Forms.MessageBox.Show("This Booking will end immediately. Is it OK to continue?", "End Now", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

            Cursor.Current = Cursors.WaitCursor

            'Get Original GMT End Time and Booking End Time
            Dim dtmGMTEndTimeOriginal As DateTime = objBooking.GMTEndTime
            Dim dtmTimeBookingEndOriginal As DateTime = objBooking.TimeBookingEnd
            Dim dtmTimeEventEndOriginal As DateTime = objBooking.TimeEventEnd
            ' Negative for a booking still running: a GMT end of 16:00 and a now of 14:45 give
            ' -75, the number of minutes each end time is pulled back.
            Dim intMinutesFromOriginalEndToNow As Integer = DateDiff(DateInterval.Minute, dtmGMTEndTimeOriginal, dtmDateTimeChanged)
            ' This is the gap between event end and booking end. For example, an event end of
            ' 11:30 and a booking end of 12:00 give 30. It is added back to the booking end in the
            ' collapsed case.
            Dim intMinutesEventToBookingEndTimeOriginal As Integer = DateDiff(DateInterval.Minute, dtmTimeEventEndOriginal, dtmTimeBookingEndOriginal)

            'Make adjustments to Event times
            If dtmGMTEndTimeOriginal.AddMinutes(DateDiff(DateInterval.Minute, dtmTimeBookingEndOriginal, dtmTimeEventEndOriginal)) > dtmDateTimeChanged Then
                ' Reached when the event end, taken as the GMT end plus the gap from booking end
                ' back to event end, is still in the future. The event end moves back by the shift
                ' but is never left at or before the event start; it is then pinned one minute
                ' after the start. Example: event start 10:00, event end 10:30, booking end 11:00
                ' and a shift of -75 give 09:15, so the event end becomes 10:01.
                If dtmTimeEventEndOriginal.AddMinutes(intMinutesFromOriginalEndToNow) <= objBooking.TimeEventStart Then
                    dtmTimeEventEndOriginal = objBooking.TimeEventStart.AddMinutes(1)
                Else
                    dtmTimeEventEndOriginal = dtmTimeEventEndOriginal.AddMinutes(intMinutesFromOriginalEndToNow)
                End If
            End If

            'Make adjustments to Booking End time then Event times if needed
            If dtmTimeBookingEndOriginal.AddMinutes(intMinutesFromOriginalEndToNow) <= objBooking.TimeEventStart OrElse _
               dtmTimeBookingEndOriginal.AddMinutes(intMinutesFromOriginalEndToNow) < dtmTimeEventEndOriginal Then
                ' Collapsed case: the shifted booking end would reach the event start or fall
                ' before the adjusted event end. Continuing the example, 11:00 shifted by -75 is
                ' 09:45, at or before 10:00, so the event end and the booking end both become
                ' 10:01, and the 30-minute gap then brings the booking end to 10:31.
                dtmTimeBookingEndOriginal = objBooking.TimeEventStart.AddMinutes(1)
                dtmTimeEventEndOriginal = dtmTimeBookingEndOriginal
                ' The collapsed case gets the original gap added back.
                dtmTimeBookingEndOriginal = DateAdd(DateInterval.Minute, intMinutesEventToBookingEndTimeOriginal, dtmTimeBookingEndOriginal)
            Else
                ' Normal case: the booking end moves back by the full shift. Example: event start
                ' 10:00, event end 11:30, booking end 12:00, GMT end 17:00 and a now of 16:15 give
                ' -45, so the event end becomes 10:45 and the booking end 11:15.
                dtmTimeBookingEndOriginal = dtmTimeBookingEndOriginal.AddMinutes(intMinutesFromOriginalEndToNow)
            End If

            objBooking.TimeBookingEnd = dtmTimeBookingEndOriginal
            objBooking.TimeEventEnd = dtmTimeEventEndOriginal
            ' The new end times are saved through Booking.Save, then the grid is refilled and the
            ' same booking is reselected by its ID.
            objBooking.Save(True, True)

            FillBookings()
            dgvBookings.SelectItem(objBooking.ID)

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens the booking in a navigator on the MDI parent; the DirectCast requires that parent to
    ''' be a BaseForm, and any failure goes to ErrorHandler.
    ''' </summary>
    Private Sub GoToBooking()
        Try
            If dgvBookings.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            With dgvBookings.RowSelected
                DirectCast(Me.MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(CType(.Cells("ReservationID").Value, Integer), CType(.Cells("Booking ID").Value, Integer))
            End With
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same as GoToBooking but reads the Other Bookings grid.
    ''' </summary>
    Private Sub GoToOtherBooking()
        Try
            If dgvOtherBookings.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            With dgvOtherBookings.RowSelected
                DirectCast(Me.MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(CType(.Cells("ReservationID").Value, Integer), CType(.Cells("Booking ID").Value, Integer))
            End With
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' On the without-bookings tab the grid is printed as shown; on the with-bookings tab rows come
    ''' from a separate report procedure, sorted by building, floor and group name, and are printed
    ''' through rptCheckInStatus.
    ''' </summary>
    Private Sub Print()
        Try
            If tabCheckInStatus.SelectedTab Is tabWithoutBookings Then
                Me.PrintList(Variables.TELLERASettings.GroupTitleSingular & " Check In Status", dgvCheckInStatus)
            Else
                Dim objDataAccessComponent As New DataAccessComponent
                Dim objParameters As SqlClient.SqlParameterCollection = objDataAccessComponent.ParameterCollection

                Dim strRowFilter As String = String.Empty

                ' Uses the same search pattern and filter parameters as FillListBox, but sends no
                ' @EditType or @WithoutBookings.
                objParameters.Add("@GroupName", SqlDbType.NVarChar).Value = txtSearch.Text.Replace("*", "%").Trim() & "%"
                objParameters.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue
                objParameters.Add("@FloorID", SqlDbType.Int).Value = cboFloor.SelectedValue
                objParameters.Add("@GroupTypeID", SqlDbType.Int).Value = cboGroupType.SelectedValue
                objParameters.Add("@RoomTypeID", SqlDbType.Int).Value = cboRoomType.SelectedValue
                objParameters.Add("@EventTypeID", SqlDbType.Int).Value = cboEventType.SelectedValue
                objParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                objParameters.Add("@Date", SqlDbType.DateTime).Value = calDate.DateSelected

                Dim dvwList As DataView = objDataAccessComponent.Retrieve("tellera_RPT_CheckInStatus", "Building, Floor, GroupName", objParameters)

                'Convert GMT to Local Time
                For Each drvRow As DataRowView In dvwList
                    If Not Globals.Functions.IsNull(drvRow("TransactionDate")) Then drvRow("TransactionDate") = ConvertAuditDate(drvRow("TransactionDate"))
                Next

                ' Unlike FillListBox, not checked in here always means just an empty status, with
                ' no exception for groups checked into another building.
                If chkNotCheckedInOnly.Checked Then
                    strRowFilter = "Status = ''"
                End If
                If chkVisitorsOnly.Checked AndAlso Variables.TELLERAUser.CheckInHomeCities <> String.Empty Then
                    If strRowFilter = String.Empty Then
                        strRowFilter = "City NOT IN ('" & Variables.TELLERAUser.CheckInHomeCities.Replace("'", "''").Replace(" , ", ",").Replace(" ,", ",").Replace(", ", ",").Replace(",", "','") & "')"
                    Else
                        strRowFilter &= " AND City NOT IN ('" & Variables.TELLERAUser.CheckInHomeCities.Replace("'", "''").Replace(" , ", ",").Replace(" ,", ",").Replace(", ", ",").Replace(",", "','") & "')"
                    End If
                End If
                If chkMultipleBookingsOnly.Checked Then
                    If strRowFilter = String.Empty Then
                        strRowFilter = "[Multiple Bookings] = 'Yes'"
                    Else
                        strRowFilter &= " AND [Multiple Bookings] = 'Yes'"
                    End If
                End If


                ' The filter is applied after the time conversion loop and before the view is
                ' handed to the report.
                dvwList.RowFilter = strRowFilter

                ' The report, its data source and the run are set on the base form in that order.
                MyBase.Report = New rptCheckInStatus
                MyBase.ReportDataSource = dvwList
                MyBase.RunReport()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the selected groups, the date and the building to the no-show wizard; the list is
    ''' reloaded only if the wizard returns OK.
    ''' </summary>
    Private Sub NoShow()
        Try
            If dgvCheckInStatus.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Dim frmNoShowsWizard As New frmNoShowWizard
            Dim objDataGridViewRow As DataGridViewRow

            frmNoShowsWizard.NoShowDate = calDate.DateSelected
            frmNoShowsWizard.BuildingID = cboBuilding.SelectedValue

            ' Every selected row is passed, so no-shows can be recorded for several groups at
            ' once.
            For Each objDataGridViewRow In dgvCheckInStatus.SelectedRows
                frmNoShowsWizard.GroupIDs.Add(CType(objDataGridViewRow.Cells("ID").Value, Integer))
            Next objDataGridViewRow

            If frmNoShowsWizard.ShowDialog(Me.MdiParent) = DialogResult.OK Then FillListBox()

            frmNoShowsWizard.Dispose()
            frmNoShowsWizard = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
