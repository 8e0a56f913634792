' Loads reservation data through stored procedures and fills this form's tool pages for choosing
' booking-detail categories, copying booking details and changing rooms. Each query builds its own
' DataAccessComponent parameter set, then filters, sorts and binds the returned DataViews to grids
' and combo boxes. State is shared across calls: intID and dvwCopyBookingDetails decide whether
' booking details must be reloaded, dvwChangeRoomTimes is cached until a refresh is asked for, and
' dsDates is built once and then reused. SetChangeRoomListBoxes reads dvwRoomDates and
' dvwRoomDatesConflict, so SetChangeRoomAvailability must have set them, and it also needs
' dsRoomDates to hold a "Data" table.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums

Partial Public Class frmNavigatorTools
    Inherits TELLERA.Common.BaseObjects.GenericForm
    ''' <summary>
    ''' Reservation whose booking details were last loaded by
    ''' SetCopyBookingDetailsReservationBookingDetails; comparing it with the text box decides
    ''' whether to query again or only refilter.
    ''' </summary>
    Private intID As Integer

    Private Function ReservationCategoriesUsed(ByVal blnShowAll As Boolean, ByVal intID As Integer) As System.Data.DataView
        Return ReservationCategoriesUsed(blnShowAll, intID, -9999)
    End Function

    ''' <summary>
    ''' Returns the categories used by reservation intID, with Description passed as the sort, and
    ''' adds optional parameters only for the current tool mode. Returns Nothing after reporting an
    ''' error, so callers bind Nothing.
    ''' </summary>
    Private Function ReservationCategoriesUsed(ByVal blnShowAll As Boolean, ByVal intID As Integer, ByVal intCompareID As Integer) As System.Data.DataView
        Try
            Dim dac As New TELLERA.Common.DataAccessComponent
            Dim prm As System.Data.SqlClient.SqlParameterCollection = dac.ParameterCollection
            With prm
                .Add("@ReservationID", System.Data.SqlDbType.Int).Value = intID
                .Add("@UserID", System.Data.SqlDbType.Int).Value = TELLERAUser.ID
                ' Both CopyBookingDetails and ReservationDiscount send @CopyBookingDetails = 1; in
                ' other modes the parameter is left out rather than sent as 0.
                If intToolMode = Tool.CopyBookingDetails OrElse intToolMode = Tool.ReservationDiscount Then
                    .Add("@CopyBookingDetails", System.Data.SqlDbType.Bit).Value = 1
                End If
                ' The comparison is sent only when one was given and it differs: (5, 5) sends
                ' none, while (5, 7) sends 7.
                If intCompareID <> -9999 AndAlso intID <> intCompareID Then
                    .Add("@CompareReservationID", System.Data.SqlDbType.Int).Value = intCompareID
                End If
                If intToolMode = Tool.CopyReservation Then
                    .Add("@CopyReservation", System.Data.SqlDbType.Bit).Value = 1
                End If
            End With
            Dim dvw As System.Data.DataView = dac.Retrieve("tellera_RES_Reservation_Categories_Used", "Description", prm)
            ' The "(all)" row is written by column position (text in the first column, -1 in the
            ' second), so the procedure must keep that column order; it goes into the underlying
            ' table and is therefore visible through the view.
            If blnShowAll Then
                Dim dtbl As System.Data.DataTable = dvw.Table
                Dim dRow As System.Data.DataRow = dtbl.NewRow
                dRow(0) = "(all)"
                dRow(1) = -1
                dtbl.Rows.Add(dRow)
            End If
            ' Discount mode hides the ATT, ACT and NOT category types, and the OR clause keeps the
            ' ID -1 "(all)" row through the filter.
            If intToolMode = Tool.ReservationDiscount Then
                dvw.RowFilter = "ResourceCategoryTypeCode NOT IN ('ATT', 'ACT', 'NOT') OR ID = " & -1
            End If
            ' In the copy modes inactive categories stay hidden unless chkShowInactive is checked,
            ' and the clause is ANDed so any earlier filter is kept.
            If intToolMode = Tool.CopyReservation OrElse intToolMode = Tool.CopyBookings Then
                If chkShowInactive.Checked = False Then
                    If dvw.RowFilter = String.Empty Then
                        dvw.RowFilter = "Active <> 0"
                    Else
                        dvw.RowFilter = dvw.RowFilter & " AND Active <> 0"
                    End If
                End If
            End If
            Return dvw
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Uses intReservationID, the current reservation, not intID, and sorts by WebSequence then
    ''' Description; returns Nothing on error.
    ''' </summary>
    Private Function ReservationResources() As System.Data.DataView
        Try
            Dim dac As New TELLERA.Common.DataAccessComponent
            Dim prm As System.Data.SqlClient.SqlParameterCollection = dac.ParameterCollection
            With prm
                .Add("@ReservationID", System.Data.SqlDbType.Int).Value = intReservationID
                .Add("@UserID", System.Data.SqlDbType.Int).Value = TELLERAUser.ID
            End With
            Return dac.Retrieve("tellera_RES_Reservation_Resources", "WebSequence, Description", prm)
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lets the user pick a bookable room, starting from their default building, and records its ID
    ''' and name for the change-room step.
    ''' </summary>
    Private Sub SelectRoom()
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim frmChild As New frmRoomPicker(TELLERAUser.DefaultBuildingType, TELLERAUser.DefaultBuildingID)
            frmChild.BookableRoomsOnly = True
            ' Any result other than Cancel counts as a pick.
            If frmChild.ShowDialog(Me.MdiParent) <> System.Windows.Forms.DialogResult.Cancel Then
                intRoomID = frmChild.RoomID
                txtRoomDescription.Text = frmChild.RoomName
                If frmChild.Alert <> String.Empty Then
                    System.Windows.Forms.MessageBox.Show(frmChild.Alert, TELLERASettings.RoomTitleSingular & " Alert", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                End If
                ' Only temporary rooms need the extra description, so other rooms disable and
                ' clear it and no earlier text carries over.
                If frmChild.RoomTypeID = RoomClassification.Temporary Then
                    lblTempRoomDescription.Enabled = True
                    txtTempRoomDescription.Enabled = True
                    txtTempRoomDescription.Focus()
                Else
                    lblTempRoomDescription.Enabled = False
                    txtTempRoomDescription.Enabled = False
                    txtTempRoomDescription.Text = String.Empty
                End If
            End If
            ' The picker is disposed and EnableNext runs whether or not a room was chosen.
            frmChild.Dispose() : frmChild = Nothing
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Restored in Finally so an error does not leave the wait cursor showing.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Shows the service, reviewed, state, time and count panels that suit the selected category,
    ''' fills their combos, restacks the panels and resets the time and count inputs.
    ''' </summary>
    Private Sub SetAddBookingDetailCategory()
        Try
            Dim r As System.Windows.Forms.DataGridViewRow = dgvAddBookingDetailCategories.RowSelected
            Dim useService As Boolean
            Dim useReviewed As Boolean
            Dim useState As Boolean
            Dim useCount As Boolean
            ' With no selected category every optional panel is hidden.
            If r Is Nothing Then
                useService = False
                useReviewed = False
                useState = False
                useCount = False
            Else
                ' Column 2 holds the category type. CAT and RSO show the service and time panels,
                ' the count panel only for CAT, the reviewed panel only with the Housekeeping
                ' license key, and the state panel when UseStates is set.
                Select Case r.Cells(2).Value.ToString
                    Case "CAT", "RSO"
                        useCount = r.Cells("ResourceCategoryTypeCode").Value = "CAT"
                        useService = True
                        useReviewed = TELLERASettings.LicenseKeys.Contains(LicenseKey.Housekeeping)
                        useState = r.Cells("UseStates").Value
                    ' RES bookings show no service or counts, and dvwItems is cleared so that
                    ' SetItems reloads the item list.
                    Case "RES"
                        useService = False
                        useCount = False
                        useReviewed = TELLERASettings.LicenseKeys.Contains(LicenseKey.Housekeeping)
                        useState = r.Cells("UseStates").Value
                        dvwItems = Nothing
                        SetItems()
                    ' Any other type hides every optional panel.
                    Case Else
                        useService = False
                        useCount = False
                        useReviewed = False
                        useState = False
                End Select
            End If

            Me.pnlService.Visible = useService
            cboAddBookingDetailService.Visible = useService
            lblAddBookingDetailService.Visible = useService
            Me.pnlAddBookingDetailTime.Visible = useService
            Me.pnlAddBookingDetailCount.Visible = useCount
            Me.pnlReviewed.Visible = useReviewed
            Me.pnlState.Visible = useState
            If useService Then
                Me.cboAddBookingDetailService.DataSource = TELLERA.Common.List.CategoryServices(r.Cells("ID").Value, False)
                cboAddBookingDetailService.DisplayMember = "Description"
                ' A DefaultServeTypeID of 0 means no default, so nothing is selected; otherwise
                ' SelectNothingFlag is cleared before the default is assigned.
                If Not r.Cells("DefaultServeTypeID").Value = 0 Then
                    cboAddBookingDetailService.SelectNothingFlag = False
                    cboAddBookingDetailService.SelectedValue = r.Cells("DefaultServeTypeID").Value
                Else
                    cboAddBookingDetailService.SelectNothing()
                End If
                Me.cboAddBookingDetailService.Focus()
            Else
                ' Clearing the DataSource leaves no stale services from a previous category.
                Me.cboAddBookingDetailService.DataSource = Nothing
            End If

            If useState Then
                Me.cboState.DataSource = TELLERA.Common.List.CategoryStates(r.Cells("ID").Value, True)
                cboState.SelectedValue = r.Cells("DefaultStateID").Value
                Me.cboState.DisplayMember = "Description"
            Else
                Me.cboState.DataSource = Nothing
            End If

            pnlReviewed.Top = pnlService.Top + pnlService.Height
            pnlState.Top = pnlReviewed.Top + pnlReviewed.Height
            pnlAddBookingDetailTime.Top = pnlState.Top + pnlState.Height
            pnlAddBookingDetailCount.Top = pnlAddBookingDetailTime.Top + pnlAddBookingDetailTime.Height

            ' Each panel is placed below the previous visible one, and hidden panels add no
            ' height. For example, with service shown (top 0, height 40), reviewed hidden and
            ' state shown (height 30), reviewed and state both get top 40 and time gets 70. Count
            ' always sits directly under time.
            Dim intTop As Integer = pnlService.Top
            If useService Then intTop += pnlService.Height
            Me.pnlReviewed.Top = intTop
            intTop = pnlReviewed.Top
            If useReviewed Then intTop += pnlReviewed.Height
            Me.pnlState.Top = intTop
            intTop = pnlState.Top
            If useState Then intTop += pnlState.Height
            Me.pnlAddBookingDetailTime.Top = intTop
            intTop = pnlAddBookingDetailTime.Top
            Me.pnlAddBookingDetailCount.Top = pnlAddBookingDetailTime.Top + pnlAddBookingDetailTime.Height


            ' Times and counts are reset on every category change so values entered for another
            ' category are not carried over.
            timAddBookingDetailStartTime.TimeSelected = Nothing
            timAddBookingDetailEndTime.TimeSelected = Nothing
            txtAddBookingDetailEstimatedCount.Value = 0
            txtAddBookingDetailGuaranteedCount.Value = 0
            txtAddBookingDetailActualCount.Value = 0
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Default search uses SearchMethod.EverySelected.
    ''' </summary>
    Private Sub SetChangeRoomAvailability()
        SetChangeRoomAvailability(SearchMethod.EverySelected)
    End Sub

    ''' <summary>
    ''' Sends the selected booking dates and features as XML, together with the filter combos, to
    ''' tellera_RES_Availability_ListRoomDates, and stores the resulting room, date and conflict
    ''' views.
    ''' </summary>
    Private Sub SetChangeRoomAvailability(ByVal intSearchMethod As SearchMethod)
        Try
            Cursor = Cursors.WaitCursor

            ' Start and end come from cells 0 and 1 of the selected time row, so a row must be
            ' selected in dgvChangeRoomTimes.
            Dim dStartTime As Date = TELLERA.Common.Globals.Functions.TimeOnly(dgvChangeRoomTimes.RowSelected.Cells(0).Value, True)
            Dim dEndTime As Date = TELLERA.Common.Globals.Functions.TimeOnly(dgvChangeRoomTimes.RowSelected.Cells(1).Value, True)

            ' dsDates is built once with a "Date" column mapped as an attribute, then cleared and
            ' reused, so GetXml yields a Dates element holding one Data element per date with a
            ' Date attribute.
            If dsDates Is Nothing Then
                dsDates = New System.Data.DataSet("Dates")
                dsDates.Tables.Add("Data")
                dsDates.Tables("Data").Columns.Add("Date", Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
            Else
                dsDates.Clear()
            End If
            Dim drw As System.Data.DataRow
            Dim dtmDate As Date
            ' Each selected booking adds its cell 4 date as month/day/year without leading zeros;
            ' duplicate dates are added again.
            For Each dgrw As DataGridViewRow In dgvChangeRoomBookings.SelectedRows
                dtmDate = dgrw.Cells(4).Value
                drw = dsDates.Tables("Data").NewRow
                drw.Item("Date") = Month(dtmDate) & "/" & DateAndTime.Day(dtmDate) & "/" & Year(dtmDate)
                dsDates.Tables("Data").Rows.Add(drw)
            Next
            Dim strDates As String = dsDates.GetXml

            ' Features use the same XML shape, built fresh on each call from cell 1 of each
            ' selected feature row and disposed at the end.
            Dim dsFeatures As New System.Data.DataSet("Features")
            dsFeatures.Tables.Add("Data")
            dsFeatures.Tables("Data").Columns.Add("FeatureID", Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

            For Each dgrw As DataGridViewRow In dgvChangeRoomFeatures.SelectedRows
                drw = dsFeatures.Tables("Data").NewRow
                drw.Item("FeatureID") = dgrw.Cells(1).Value
                dsFeatures.Tables("Data").Rows.Add(drw)
            Next
            Dim strFeatures As String = dsFeatures.GetXml

            Dim dac As New TELLERA.Common.DataAccessComponent
            Dim prm As System.Data.SqlClient.SqlParameterCollection = dac.ParameterCollection
            With prm
                .Add("@DateList", System.Data.SqlDbType.NVarChar).Value = strDates
                .Add("@SearchMode", System.Data.SqlDbType.Int).Value = intSearchMethod
                .Add("@TimeZoneID", System.Data.SqlDbType.Int).Value = dgvChangeRoomTimes.RowSelected.Cells(6).Value
                .Add("@StatusID", System.Data.SqlDbType.Int).Value = cboStatus.CheckValueSelected
                .Add("@UseRoomSetupTeardown", System.Data.SqlDbType.Int).Value = 0      '=False because there's no Custom Times
                ' The same start and end are sent as both the reserved and the event times.
                .Add("@ReservedStartTime", System.Data.SqlDbType.DateTime).Value = dStartTime
                .Add("@ReservedEndTime", System.Data.SqlDbType.DateTime).Value = dEndTime
                .Add("@EventStartTime", System.Data.SqlDbType.DateTime).Value = dStartTime
                .Add("@EventEndTime", System.Data.SqlDbType.DateTime).Value = dEndTime
                .Add("@BuildingID", System.Data.SqlDbType.Int).Value = cboBuilding.SelectedValue
                .Add("@RoomTypeID", System.Data.SqlDbType.Int).Value = cboRoomType.CheckValueSelected
                .Add("@FloorID", System.Data.SqlDbType.Int).Value = cboFloor.CheckValueSelected
                .Add("@SetupTypeID", System.Data.SqlDbType.Int).Value = cboSetupType.CheckValueSelected
                .Add("@SetupCapacity", System.Data.SqlDbType.Int).Value = txtCapacity.Value
                .Add("@FeatureList", System.Data.SqlDbType.NVarChar).Value = strFeatures
                .Add("@UserID", System.Data.SqlDbType.Int).Value = TELLERAUser.ID
            End With
            ' For every method except BestFit, the procedure returns three tables (room summary,
            ' per-date rows and conflicts); the summary is sorted by most days available, then
            ' building, then room, before GetBestFitDates runs. BestFit reads a single result into
            ' the conflict view and leaves dvwRoomDates unchanged.
            If intSearchMethod <> SearchMethod.BestFit Then
                Dim ds As System.Data.DataSet = dac.RetrieveDataset("tellera_RES_Availability_ListRoomDates", prm)
                dvwRoomDates = New System.Data.DataView(ds.Tables(0))
                dvwRoomDates.Sort = "[Days Available] DESC, BuildingDescription, Room"
                dvwRoomDatesDates = New System.Data.DataView(ds.Tables(1))
                dvwRoomDatesConflict = New System.Data.DataView(ds.Tables(2))
                dvwRoomDatesConflict.Sort = "Room"

                GetBestFitDates()
            Else
                dvwRoomDatesConflict = dac.Retrieve("tellera_RES_Availability_ListRoomDates", "Room", prm)
            End If
            dsFeatures.Dispose()
            dsFeatures = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Add needs any available room selected, while Room Info and Building Hours need exactly one.
    ''' </summary>
    Private Sub SetChangeRoomButtons()
        btnAddSelected.Enabled = (dgvAvailable.SelectedRows.Count <> 0)
        btnRoomInfo.Enabled = (dgvAvailable.SelectedRows.Count = 1)
        btnBuildingHours.Enabled = (dgvAvailable.SelectedRows.Count = 1)

        ' Remove All is enabled when any row in dsRoomDates has a room assigned.
        Dim dvw As New System.Data.DataView
        dvw.Table = dsRoomDates.Tables("Data")
        dvw.RowFilter = "RoomID Is Not Null"
        btnRemoveAll.Enabled = (dvw.Count <> 0)
        dvw.Dispose() : dvw = Nothing

        Dim blnControlledRoom As Boolean
        ' Remove Selected is enabled when at least one selected row has a non-empty RoomID in cell
        ' 2; a DBNull cell's ToString is empty, so unassigned dates don't count. The loop stops at
        ' the first match.
        For Each grDataGridViewRow As System.Windows.Forms.DataGridViewRow In dgvSelected.SelectedRows
            If grDataGridViewRow.Cells(2).Value.ToString.Length <> 0 Then       'RoomID
                blnControlledRoom = True
                Exit For
            End If
        Next
        btnRemoveSelected.Enabled = blnControlledRoom
    End Sub

    ''' <summary>
    ''' Rebinds the selected, available and conflict grids with counts in their headers, shows the
    ''' Conflict tab only when there are conflicts, then clears selections and updates the buttons.
    ''' </summary>
    Private Sub SetChangeRoomListBoxes()
        Try
            Dim dvw As New System.Data.DataView
            Dim dvwSearch As System.Data.DataView
            dvw.Table = dsRoomDates.Tables("Data")
            dvw.RowFilter = String.Empty
            ' The grid is bound to a copy of the table, so dsRoomDates itself is not bound. The
            ' same view is then filtered to count assigned rows: 5 dates with 3 rooms gives "Dates
            ' (5)" and "(RoomTitlePlural) (3)".
            dgvSelected.DataSource = New System.Data.DataView(dvw.Table.Copy)
            dgvSelected.Columns(0).HeaderText = "Dates" & " (" & dgvSelected.Rows.Count & ")"
            dvw.RowFilter = "RoomID Is Not Null"
            dgvSelected.Columns(1).HeaderText = TELLERASettings.RoomTitlePlural & " (" & dvw.Count & ")"
            ' Columns are auto-sized only when ColumnsSaved is False, so a saved layout is kept.
            If dgvSelected.ColumnsSaved = False Then
                Me.dgvSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                Me.dgvSelected.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' The tab is removed when there are no conflicts and added back when there are; the
            ' Contains checks prevent adding or removing it twice.
            If dvwRoomDatesConflict.Count = 0 Then
                If tabChangeRoomAssignRooms.Contains(tabConflict) Then
                    tabChangeRoomAssignRooms.Controls.Remove(tabConflict)
                End If
            Else
                If tabChangeRoomAssignRooms.Contains(tabConflict) = False Then
                    tabChangeRoomAssignRooms.Controls.Add(tabConflict)
                End If
                tabConflict.Text = "Conflict" & " (" & dvwRoomDatesConflict.Count & ")"
            End If

            ' The available list is a copy of the room summary with the same sort, limited to
            ' rooms flagged Available that have at least one available day.
            dvwSearch = New System.Data.DataView(dvwRoomDates.Table.Copy)
            dvwSearch.Sort = dvwRoomDates.Sort
            dvwSearch.RowFilter = "Available <> 0 AND [Days Available] > 0"
            dgvAvailable.DataSource = dvwSearch
            Me.dgvAvailable.Columns(1).HeaderText = TELLERASettings.RoomTitleSingular & " Description"

            Me.dgvAvailable.Columns(2).HeaderText = TELLERASettings.BuildingTitleSingular
            dgvAvailable.Columns(0).HeaderText = "Available" & " (" & Me.dgvAvailable.Rows.Count & ")"

            lblLegend.Visible = dgvAvailable.ExceedsBuildingHours

            If dgvAvailable.ColumnsSaved = False Then
                dgvAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvAvailable.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvAvailable.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            If dvwRoomDatesConflict.Count <> 0 Then
                Me.dgvConflict.DataSource = dvwRoomDatesConflict

                dgvConflict.Columns(0).HeaderText = "Unavailable" & " (" & Me.dgvConflict.Rows.Count & ")"
                Me.dgvConflict.Columns(1).HeaderText = TELLERASettings.RoomTitleSingular & " Description"

                Me.dgvConflict.Columns(2).HeaderText = TELLERASettings.BuildingTitleSingular
                If dgvConflict.ColumnsSaved = False Then
                    Me.dgvConflict.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    Me.dgvConflict.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    Me.dgvConflict.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
                dgvConflict.ClearSelection()
            End If

            ' Selections are cleared before SetChangeRoomButtons, so buttons that depend on a
            ' selection start disabled, while Remove All still reflects the data.
            dgvAvailable.ClearSelection()
            dgvSelected.ClearSelection()
            SetChangeRoomButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the cached times unless a refresh is requested.
    ''' </summary>
    Private Sub SetChangeRoomTimes()
        SetChangeRoomTimes(False)
    End Sub

    ''' <summary>
    ''' Queries the room times for the current reservation only when none are loaded yet or
    ''' blnRefresh is True, so toggling the hide options needs a refresh call to take effect. CInt
    ''' of a checked box is -1 in Visual Basic.
    ''' </summary>
    Private Sub SetChangeRoomTimes(ByVal blnRefresh As Boolean)
        '1) Reservation level
        If dvwChangeRoomTimes Is Nothing OrElse blnRefresh Then
            Dim dac As New TELLERA.Common.DataAccessComponent
            Dim prm As System.Data.SqlClient.SqlParameterCollection = dac.ParameterCollection
            With prm
                .Add("@ReservationID", System.Data.SqlDbType.Int).Value = intReservationID
                .Add("@HideCanceledBookings", System.Data.SqlDbType.Bit).Value = CInt(chkHideCanceledBookings.Checked)
                .Add("@HideOldBookings", System.Data.SqlDbType.Bit).Value = CInt(chkHideOldBookings.Checked)
                .Add("@UserID", System.Data.SqlDbType.Int).Value = TELLERAUser.ID
            End With
            dvwChangeRoomTimes = dac.Retrieve("tellera_RES_NavigatorTools_ChangeRoom_RoomTimes", prm)
            ' Sorted by start time, then room.
            dvwChangeRoomTimes.Sort = "Start, Room"
        End If
    End Sub

    ''' <summary>
    ''' Shows the booking details of the reservation typed in the text box, filtered by the chosen
    ''' category, for copying into the current reservation.
    ''' </summary>
    Private Sub SetCopyBookingDetailsReservationBookingDetails()
        Try
            Dim dac As New TELLERA.Common.DataAccessComponent()
            Dim prm As System.Data.SqlClient.SqlParameterCollection = dac.ParameterCollection
            With prm
                ' A query runs only when the typed ID differs from intID or nothing is loaded yet;
                ' otherwise only the category filter is reapplied. For example, typing 120 when
                ' intID is 0 reloads, and doing it again only refilters. Non-numeric text throws
                ' and goes to ErrorHandler.
                If intID <> CDbl(txtCopyBookingDetailsReservationID.Text) OrElse dvwCopyBookingDetails Is Nothing Then
                    intID = CInt(txtCopyBookingDetailsReservationID.Text)
                    .Add("@ReservationID", System.Data.SqlDbType.Int).Value = intID
                    ' Same comparison rule as ReservationCategoriesUsed: it is sent only when the
                    ' source is another reservation.
                    If intID <> intReservationID Then
                        .Add("@CompareReservationID", System.Data.SqlDbType.Int).Value = intReservationID
                    End If
                    .Add("@UserID", System.Data.SqlDbType.Int).Value = TELLERAUser.ID
                    .Add("@CopyBookingDetails", System.Data.SqlDbType.Bit).Value = 1

                    dvwCopyBookingDetails = dac.Retrieve("tellera_RES_Reservation_BookingDetails", "Date, [Service Start], Room", prm)

                    ' The list includes the "(all)" row, which is selected through its ID of -1.
                    Me.cboCopyBookingDetailsCategory.DataSource = ReservationCategoriesUsed(True, intID, intReservationID)
                    Me.cboCopyBookingDetailsCategory.DisplayMember = "Description"
                    Me.cboCopyBookingDetailsCategory.ValueMember = "ID"
                    Me.cboCopyBookingDetailsCategory.SelectedValue = CInt(-1)
                End If
                ' With no category selected the filter uses the -9999 sentinel, a specific
                ' category filters to that CategoryID, and "(all)" (-1) removes the filter.
                If Me.cboCopyBookingDetailsCategory.CheckValueSelected() = Constants.EMSIDNothing Then
                    dvwCopyBookingDetails.RowFilter = "CategoryID = " & -9999
                ElseIf Not Me.cboCopyBookingDetailsCategory.SelectedValue = -1 Then
                    dvwCopyBookingDetails.RowFilter = "CategoryID = " & Me.cboCopyBookingDetailsCategory.SelectedValue
                Else
                    dvwCopyBookingDetails.RowFilter = String.Empty
                End If
                Me.dgvCopyBookingDetails.DataSource = dvwCopyBookingDetails

                Me.dgvCopyBookingDetails.Columns(3).HeaderText = TELLERASettings.BuildingTitleSingular
                ' Columns 3 and 4 are renamed to the configured building and room titles and
                ' auto-sized only when no layout is saved.
                If Me.dgvCopyBookingDetails.ColumnsSaved = False Then Me.dgvCopyBookingDetails.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                Me.dgvCopyBookingDetails.Columns(4).HeaderText = TELLERASettings.RoomTitleSingular
                If Me.dgvCopyBookingDetails.ColumnsSaved = False Then Me.dgvCopyBookingDetails.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End With
            dac.Dispose() : dac = Nothing
            prm = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' In Finally so it runs after errors too: WM_SETREDRAW with 1 turns drawing of the
            ' panel back on, Invalidate(True) repaints the form and its children, and DoEvents
            ' processes the pending paint right away.
            SendMessage(Me.pnlCopyBookingDetails.Handle, WM_SETREDRAW, 1, 0)
            Me.Invalidate(True)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            System.Windows.Forms.Application.DoEvents()
        End Try
    End Sub

End Class
