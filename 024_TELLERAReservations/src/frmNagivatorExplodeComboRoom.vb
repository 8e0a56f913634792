' Walks the user through a two-step wizard that splits, or explodes, a set of bookings onto other
' rooms and then runs one stored procedure to apply it. The caller sets the write-only properties
' and then shows the form. Load fills both steps, and a single booking skips straight to the room
' step. Each step has an Available grid and a Selected grid. Both are rebuilt from copies of a
' shared table whose Selected column is the only place the choice is kept. EnableNext gates the
' Next button, and on the room step Next sends the chosen booking and room IDs as XML.
#Region " Imports "
Imports TELLERA.Common.Globals

#End Region
Public Class frmNagivatorExplodeComboRoom
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Class Level Variables "

    ''' <summary>
    ''' The caller's bookings view, used directly, not copied. MoveBookings writes the Selected
    ''' column and calls AcceptChanges on its table, and FillForm clears its RowFilter, so these
    ''' changes are visible to the caller.
    ''' </summary>
    Private dvwBookings As DataView
    ''' <summary>
    ''' Rooms returned by GetRooms. FillRooms, MoveRooms and SetRoomButtons all reuse its RowFilter,
    ''' and each sets its own filter before reading it.
    ''' </summary>
    Private dvwRooms As DataView
    ''' <summary>
    ''' Status ID preselected in the new-bookings combo when the form loads.
    ''' </summary>
    Private intStatusID As Integer
    Private intRoomID As Integer
    Private intRatePlanID As Integer
    ''' <summary>
    ''' Set only when the caller passed more than one booking. MoveNext uses it to decide whether
    ''' the Previous button appears on the room step.
    ''' </summary>
    Private blnMultipleBookings As Boolean
    ''' <summary>
    ''' Status type of the bookings being exploded. FillForm passes whether it is Space to both
    ''' status list queries.
    ''' </summary>
    Private intStatusTypeID As Common.Constants.StatusType
    ''' <summary>
    ''' Row filters that split one table into the Available and Selected grids. Concatenating the
    ''' enum gives its numeric value, so the filter reads like "Selected = n".
    ''' </summary>
    Private strFilterAvailable As String = "Selected = " & Common.Constants.ListItemSelected.Passive
    Private strFilterSelected As String = "Selected = " & Common.Constants.ListItemSelected.Active

#End Region
#Region " Form Properties "

    ''' <summary>
    ''' Must be set before the form loads. FillForm and FillBookings read it at once and throw if it
    ''' is Nothing, and ErrorHandler receives the error.
    ''' </summary>
    Public WriteOnly Property Bookings() As DataView
        Set(ByVal Value As DataView)
            dvwBookings = Value
        End Set
    End Property
    Public WriteOnly Property Room() As String
        Set(ByVal Value As String)
            txtRoom.Text = Value
        End Set
    End Property
    Public WriteOnly Property Status() As String
        Set(ByVal Value As String)
            txtStatus.Text = Value
        End Set
    End Property
    Public WriteOnly Property StatusID() As Integer
        Set(ByVal Value As Integer)
            intStatusID = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored without change; FillForm only compares it with StatusType.Space.
    ''' </summary>
    Public WriteOnly Property OldBookingStatusType() As TELLERA.Common.Constants.StatusType
        Set(ByVal Value As TELLERA.Common.Constants.StatusType)
            intStatusTypeID = Value
        End Set
    End Property
    Public WriteOnly Property RoomID() As Integer
        Set(ByVal Value As Integer)
            intRoomID = Value
        End Set
    End Property
    ''' <summary>
    ''' Also enables the price check box in FillForm, where any nonzero ID converts to True.
    ''' </summary>
    Public WriteOnly Property RatePlanID() As Integer
        Set(ByVal Value As Integer)
            intRatePlanID = Value
        End Set
    End Property


#End Region
#Region " Form Events "

    ''' <summary>
    ''' All lists are built once here. Later moves only rewrite the Selected flags and rebind.
    ''' </summary>
    Private Sub frmNagivatorExplodeComboRoom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

#End Region
#Region " Control Events "

    ''' <summary>
    ''' Runs both on a committed pick and on validation, so typing a value also updates the
    ''' reconfirm date controls.
    ''' </summary>
    Private Sub cboNewBookingStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNewBookingStatus.SelectedValueValidated, cboNewBookingStatus.SelectionChangeCommitted
        SetNewBookingStatus()
    End Sub
    Private Sub cboOldBookingStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOldBookingStatus.SelectedValueValidated, cboOldBookingStatus.SelectionChangeCommitted
        SetOldBookingStatus()
    End Sub


    Private Sub btnBookingsAddAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBookingsAddAll.Click
        MoveBookings(Common.Constants.ListAction.AddAll)
    End Sub
    ''' <summary>
    ''' Double-clicking an available row does the same as the Add Selected button.
    ''' </summary>
    Private Sub btnBookingsAddSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBookingsAddSelected.Click, dgvBookingsAvailable.DoubleClick
        MoveBookings(Common.Constants.ListAction.AddSelected)
    End Sub
    Private Sub btnBookingsRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBookingsRemoveSelected.Click, dgvBookingsSelected.DoubleClick
        MoveBookings(Common.Constants.ListAction.RemoveSelected)
    End Sub
    Private Sub btnBookingsRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBookingsRemoveAll.Click
        MoveBookings(Common.Constants.ListAction.RemoveAll)
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext()
    End Sub
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MovePrevious()
    End Sub


    Private Sub btnRoomsAddAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRoomsAddAll.Click
        MoveRooms(Common.Constants.ListAction.AddAll)
    End Sub
    Private Sub btnRoomsAddSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRoomsAddSelected.Click, dgvRoomsAvailable.DoubleClick
        MoveRooms(Common.Constants.ListAction.AddSelected)
    End Sub
    Private Sub btnRoomsRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRoomsRemoveAll.Click
        MoveRooms(Common.Constants.ListAction.RemoveAll)
    End Sub
    Private Sub btnRoomsRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRoomsRemoveSelected.Click, dgvRoomsSelected.DoubleClick
        MoveRooms(Common.Constants.ListAction.RemoveSelected)
    End Sub


    ''' <summary>
    ''' Shared by both room grids, because a click changes which rows are selected and so which move
    ''' buttons apply.
    ''' </summary>
    Private Sub dgvRoomsAvailable_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvRoomsAvailable.MouseUp, dgvRoomsSelected.MouseUp
        SetRoomButtons()
    End Sub

    Private Sub dgvBookingsAvailable_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvBookingsAvailable.MouseUp, dgvBookingsSelected.MouseUp
        SetBookingButtons()
    End Sub

    ''' <summary>
    ''' A date choice can complete the room step, so Next is rechecked.
    ''' </summary>
    Private Sub calNewBookingReconfirmDate_DateValidated() Handles calNewBookingReconfirmDate.DateValidated, calOldBookingReconfirmDate.DateValidated
        EnableNext()
    End Sub
#End Region
#Region " Form Methods "

    ''' <summary>
    ''' Recomputes Next from whichever panel is visible. The booking step needs at least one
    ''' selected booking. The room step needs both statuses chosen, a date in each reconfirm
    ''' calendar that is showing, and at least one selected room.
    ''' </summary>
    Private Sub EnableNext()
        Dim blnEnabled As Boolean = True

        If pnlBookings.Visible Then
            If dgvBookingsSelected.Rows.Count <= 0 Then
                blnEnabled = False
            End If
        ElseIf pnlRooms.Visible Then
            'New Bookings
            If cboNewBookingStatus.CheckValueSelected = Constants.EMSIDNothing Then
                blnEnabled = False
            End If
            If calNewBookingReconfirmDate.Visible Then
                ' New Date is the default 1/1/0001, which SetNewBookingStatus and
                ' SetOldBookingStatus also assign to mean no date picked.
                If calNewBookingReconfirmDate.DateSelected = New Date Then
                    blnEnabled = False
                End If
            End If
            'Old Bookings
            If cboOldBookingStatus.CheckValueSelected = Constants.EMSIDNothing Then
                blnEnabled = False
            End If
            If calOldBookingReconfirmDate.Visible Then
                If calOldBookingReconfirmDate.DateSelected = New Date Then
                    blnEnabled = False
                End If
            End If
            If dgvRoomsSelected.Rows.Count <= 0 Then
                blnEnabled = False
            End If
        End If

        btnNext.Enabled = blnEnabled

    End Sub
    ''' <summary>
    ''' Checks the two statuses again and then builds the parameters for the stored procedure. It
    ''' does not catch its own errors: MoveNext's handler reports them, and the form stays open.
    ''' </summary>
    Private Sub ExplodeBookings()
        Dim dr As DataRow
        Dim oRow As DataGridViewRow


        ' Make sure they enter status for *BOTH* new and old bookings!
        If Me.cboNewBookingStatus.CheckValueSelected = Constants.EMSIDNothing Then

            Throw (New Exception("Status for New Bookings is required.", Common.Globals.Variables.TELLERAException))
        End If
        If Me.cboOldBookingStatus.CheckValueSelected = Constants.EMSIDNothing Then

            Throw (New Exception("Status for Old Bookings is required.", Common.Globals.Variables.TELLERAException))
        End If

        ' The combos are bound to DataRowViews from the status list, so StatusTypeID is read from
        ' the row and not from the combo value.
        Dim drvwNewStatus As DataRowView = CType(Me.cboNewBookingStatus.SelectedItem, DataRowView)
        Dim drvwOldStatus As DataRowView = CType(Me.cboOldBookingStatus.SelectedItem, DataRowView)

        ' Verify they are not both booked spaces!
        If drvwNewStatus.Item("StatusTypeID") = Common.Constants.StatusType.Space AndAlso drvwOldStatus.Item("StatusTypeID") = Common.Constants.StatusType.Space Then

            Me.cboOldBookingStatus.Focus()
            Throw (New Exception("Both Statuses cannot be Booked Space.", Common.Globals.Variables.TELLERAException))
        End If

        Dim dac As New TELLERA.Common.DataAccessComponent
        Dim pc As SqlClient.SqlParameterCollection = dac.ParameterCollection


        ' Setup XML variables for bookings and rooms lists
        Dim dsBookings As New DataSet("Bookings")
        ' Each DataSet has one table named Data whose ID column maps to an attribute. GetXml then
        ' yields for example <Bookings><Data ID="12" /><Data ID="15" /></Bookings>.
        Dim dsRooms As New DataSet("Rooms")

        dsBookings.Tables.Add("Data")
        dsBookings.Tables.Item("Data").Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        dsRooms.Tables.Add("Data")
        dsRooms.Tables.Item("Data").Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        ' Reads the IDs from the Selected grid's rows, which FillBookings bound to the rows
        ' flagged Selected.
        For Each oRow In DirectCast(Me.dgvBookingsSelected.Rows, System.Windows.Forms.DataGridViewRowCollection)

            dr = dsBookings.Tables("Data").NewRow
            dr("ID") = oRow.Cells("ID").Value
            dsBookings.Tables("Data").Rows.Add(dr)
        Next
        For Each oRow In DirectCast(Me.dgvRoomsSelected.Rows, System.Windows.Forms.DataGridViewRowCollection)

            dr = dsRooms.Tables("Data").NewRow
            dr("ID") = oRow.Cells("ID").Value
            dsRooms.Tables("Data").Rows.Add(dr)
        Next

        'List (XML) of selected ID's from the bookings list.
        pc.Add("@BookingList", SqlDbType.NVarChar).Value = dsBookings.GetXml
        'List (XML) of selected ID's from the rooms list.
        pc.Add("@RoomList", SqlDbType.NVarChar).Value = dsRooms.GetXml

        'Status ID(s) 
        pc.Add("@NewBookingStatusID", SqlDbType.Int).Value = Me.cboNewBookingStatus.SelectedValue
        ' A date parameter is added only when its calendar is showing, that is, only when the
        ' chosen status has a reconfirm date. Otherwise it is not sent at all.
        If Me.calNewBookingReconfirmDate.Visible = True Then

            pc.Add("@NewBookingStatusDate", SqlDbType.DateTime).Value = Me.calNewBookingReconfirmDate.DateSelected
        End If
        pc.Add("@OldBookingStatusID", SqlDbType.Int).Value = Me.cboOldBookingStatus.SelectedValue
        If Me.calOldBookingReconfirmDate.Visible = True Then

            pc.Add("@OldBookingStatusDate", SqlDbType.DateTime).Value = Me.calOldBookingReconfirmDate.DateSelected
        End If
        pc.Add("@RatePlanID", SqlDbType.Int).Value = intRatePlanID
        ' CInt turns the check state into -1 for True or 0 for False.
        pc.Add("@PriceNewBookings", SqlDbType.Bit).Value = CInt(Me.chkPriceNewBookings.Checked)
        'Resonses for Folio Notes
        pc.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
        pc.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
        pc.Add("@Source", SqlDbType.Int).Value = Common.Constants.NotificationSource.None

        ' The data component is disposed whether or not Execute throws. On a throw the lines after
        ' Finally are skipped, so the form does not close.
        Try
            dac.Execute("tellera_RES_Navigator_ExplodeCombo", pc)
        Finally
            dac.Dispose()
        End Try
        ' OK tells the caller that the explode ran.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub
    ''' <summary>
    ''' Rebinds both booking grids. Each grid gets its own DataView over a separate copy of the
    ''' table, so the shared view's current RowFilter has no effect here and only its Sort is
    ''' carried over.
    ''' </summary>
    Private Sub FillBookings()
        Try

            Dim dvAvailable As DataView = New DataView(dvwBookings.Table.Copy())
            Dim dvSelected As DataView = New DataView(dvwBookings.Table.Copy())

            'Copy the main dataview's sort to the other views' sorts
            dvAvailable.Sort = dvwBookings.Sort
            dvSelected.Sort = dvwBookings.Sort

            ' Which grid a row lands in depends only on its Selected value at the time of the
            ' copy.
            dvAvailable.RowFilter = strFilterAvailable
            Me.dgvBookingsAvailable.DataSource = dvAvailable
            ' The header shows the bound row count, e.g. four available bookings give "Available
            ' (4)".
            Me.dgvBookingsAvailable.Columns(0).HeaderText = "Available (" & Me.dgvBookingsAvailable.Rows.Count & ")"
            If Me.dgvBookingsAvailable.ColumnsSaved = False Then Me.dgvBookingsAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            dvSelected.RowFilter = strFilterSelected
            Me.dgvBookingsSelected.DataSource = dvSelected
            Me.dgvBookingsSelected.Columns(0).HeaderText = "Selected (" & Me.dgvBookingsSelected.Rows.Count & ")"
            If Me.dgvBookingsSelected.ColumnsSaved = False Then Me.dgvBookingsSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            SetBookingButtons()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Order matters. Bookings and rooms must be bound before the status combos, because
    ''' SetNewBookingStatus calls EnableNext, which reads the grids.
    ''' </summary>
    Private Sub FillForm()
        Try

            Me.lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular & ":"

            Me.dgvBookingsAvailable.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            Me.dgvBookingsAvailable.TimeFormat = Variables.TELLERAUser.FormatTime
            Me.dgvBookingsSelected.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            Me.dgvBookingsSelected.TimeFormat = Variables.TELLERAUser.FormatTime

            ' Pricing new bookings can be chosen only when a rate plan ID other than zero was
            ' supplied.
            Me.chkPriceNewBookings.Enabled = intRatePlanID

            FillBookings()
            GetRooms()
            FillRooms()


            'Fill New Bookings Status Combo Box
            Me.cboNewBookingStatus.DataSource = Common.List.Statuses(False, True, False, Me.intStatusTypeID = Common.Constants.StatusType.Space, True, True, True, -9999, Common.Globals.Variables.TELLERAUser.ID)
            Me.cboNewBookingStatus.DisplayMember = "Description"
            Me.cboNewBookingStatus.ValueMember = "ID"
            ' Preselects the caller's status and then shows or hides the reconfirm date to match
            ' it. The old-bookings combo gets no preset.
            Me.cboNewBookingStatus.SelectedValue = intStatusID
            SetNewBookingStatus()


            'Fill Old Bookings Status Combo Box
            'When the old bookings are put in a reserved status, let them all be viewed 
            'again to be explodable as in there might be a hold allowing a reserved 
            'booking to be put on hold and then displayed again.
            Me.cboOldBookingStatus.DataSource = Common.List.Statuses(False, True, False, Me.intStatusTypeID = Common.Constants.StatusType.Space, True, True, True, -9999, Common.Globals.Variables.TELLERAUser.ID)
            Me.cboOldBookingStatus.DisplayMember = "Description"
            Me.cboOldBookingStatus.ValueMember = "ID"

            ' Clears any filter so the count covers every booking passed in.
            dvwBookings.RowFilter = String.Empty
            ' With one booking there is nothing to choose, so the wizard opens on the room step
            ' and Next reads OK.
            If dvwBookings.Count = 1 Then
                Me.btnNext.Text = "&OK"

                Me.pnlRooms.Visible = True
                Me.pnlBookings.Visible = False
            Else
                blnMultipleBookings = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds both room grids from table copies, as FillBookings does. The Available grid also
    ''' hides rows whose Available flag is 0, so such rooms can never be picked.
    ''' </summary>
    Private Sub FillRooms()
        Try
            Dim dvAvailable As DataView = New DataView(dvwRooms.Table.Copy())
            Dim dvSelected As DataView = New DataView(dvwRooms.Table.Copy())

            'Copy the main dataview's sort to the other views' sorts
            dvAvailable.Sort = dvwRooms.Sort
            dvSelected.Sort = dvwRooms.Sort

            dvAvailable.RowFilter = strFilterAvailable & " AND Available <> 0"

            Me.dgvRoomsAvailable.DataSource = dvAvailable
            Me.dgvRoomsAvailable.Columns(0).HeaderText = "Available (" & Me.dgvRoomsAvailable.Rows.Count & ")"
            Me.dgvRoomsAvailable.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Description"
            Me.dgvRoomsAvailable.Columns(2).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            If Me.dgvRoomsAvailable.ColumnsSaved = False Then
                Me.dgvRoomsAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                Me.dgvRoomsAvailable.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                Me.dgvRoomsAvailable.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
            ' Processes pending window messages after the first grid is bound and before the
            ' second one is.
            Application.DoEvents()

            dvSelected.RowFilter = strFilterSelected
            Me.dgvRoomsSelected.DataSource = dvSelected
            Me.dgvRoomsSelected.Columns(0).HeaderText = "Selected (" & Me.dgvRoomsSelected.Rows.Count & ")"
            Me.dgvRoomsSelected.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Description"
            Me.dgvRoomsSelected.Columns(2).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            If Me.dgvRoomsSelected.ColumnsSaved = False Then
                Me.dgvRoomsSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                Me.dgvRoomsSelected.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                Me.dgvRoomsSelected.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            SetRoomButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the candidate rooms for the current room and user into dvwRooms. The component is
    ''' disposed only on success, because a Retrieve error skips the Dispose line.
    ''' </summary>
    Private Sub GetRooms()
        Dim dac As TELLERA.Common.DataAccessComponent = New TELLERA.Common.DataAccessComponent
        Dim plc As SqlClient.SqlParameterCollection = dac.ParameterCollection

        plc.Add("@RoomID", SqlDbType.Int).Value = intRoomID
        plc.Add("@UserID", System.Data.SqlDbType.Int).Value = Variables.TELLERAUser.ID

        dvwRooms = dac.Retrieve("tellera_RES_Navigator_ExplodeCombo_Rooms", "Room", plc)

        dac.Dispose()
        dac = Nothing
        plc = Nothing

    End Sub
    ''' <summary>
    ''' Sets Selected on the bookings that match the action, then rebuilds both grids from the
    ''' updated table. Add writes 1 and remove writes 0.
    ''' </summary>
    Private Sub MoveBookings(ByVal intAction As Common.Constants.ListAction)
        Try
            Dim strFilter As String = String.Empty
            Dim intSelected As Integer
            Dim drvw As DataRowView
            Dim row As DataGridViewRow

            Select Case intAction
                Case Common.Constants.ListAction.AddAll
                    intSelected = 1
                    strFilter = strFilterAvailable
                Case Common.Constants.ListAction.AddSelected
                    intSelected = 1
                    For Each row In Me.dgvBookingsAvailable.SelectedRows
                        strFilter += row.Cells("ID").Value & ","
                    Next
                    ' Drops the trailing comma. For example, IDs 12 and 15 give "12,15," and then
                    ' "ID In (12,15)". With no selected rows the length is -1, Mid raises an
                    ' exception and ErrorHandler receives it.
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"

                Case Common.Constants.ListAction.RemoveAll
                    intSelected = 0
                    strFilter = strFilterSelected
                Case Common.Constants.ListAction.RemoveSelected
                    intSelected = 0
                    For Each row In Me.dgvBookingsSelected.SelectedRows
                        strFilter += row.Cells("ID").Value & ","
                    Next
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"
            End Select

            ' Filtering the shared view limits the loop below to the target rows. The filter is
            ' left in place afterwards, which FillBookings ignores because it copies the table.
            dvwBookings.RowFilter = strFilter
            For Each drvw In dvwBookings
                drvw.BeginEdit()
                drvw.Item("Selected") = intSelected
            Next
            ' Commits the edits to the table so the copies made by FillBookings contain the new
            ' Selected values.
            dvwBookings.Table.AcceptChanges()

            FillBookings()

            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' On the booking step, Next only switches to the room step. On the room step it runs the
    ''' explode. Previous is offered only when there was a booking step to return to.
    ''' </summary>
    Private Sub MoveNext()
        Try
            Cursor.Current = Cursors.WaitCursor
            If Me.pnlRooms.Visible Then
                ExplodeBookings()

            Else
                ' With one booking the room step is the only step, so the button reads OK instead
                ' of Finish.
                If blnMultipleBookings Then
                    Me.btnPrevious.Visible = True
                    Me.btnNext.Text = "&Finish"

                Else
                    Me.btnNext.Text = "&OK"
                End If

                Me.pnlRooms.Visible = True
                Me.pnlBookings.Visible = False
                EnableNext()

            End If
        Catch ex As Exception
            ErrorHandler(ex)

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Sub
    ''' <summary>
    ''' Returns to the booking step and restores the Next label. Room and status choices are kept
    ''' because they live in dvwRooms and the combos.
    ''' </summary>
    Private Sub MovePrevious()
        Try
            Me.btnPrevious.Visible = False
            Me.btnNext.Text = "&Next >"

            Me.pnlBookings.Visible = True
            Me.pnlRooms.Visible = False
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Works like MoveBookings, but room IDs come from grid column 3, and adding rooms first checks
    ''' the rooms associated with each pick.
    ''' </summary>
    Private Sub MoveRooms(ByVal intAction As Common.Constants.ListAction)
        Try
            Dim strFilter As String = String.Empty
            Dim intSelected As Integer
            Dim drvw As DataRowView
            Dim alist As New ArrayList

            Select Case intAction
                Case Common.Constants.ListAction.AddAll
                    intSelected = 1
                    strFilter = strFilterAvailable
                    strFilter &= " AND Available <> 0"
                Case Common.Constants.ListAction.AddSelected
                    intSelected = 1

                    Dim drvw2 As DataRowView
                    Dim strOnesToCheck As String


                    For Each row As DataGridViewRow In Me.dgvRoomsAvailable.SelectedRows
                        ' Column 3 holds the room ID; columns 0 to 2 are the displayed name,
                        ' description and building.
                        strFilter += row.Cells(3).Value & ","

                        ' Check to see if any of the rooms being added to the grid have any associated
                        ' rooms.  We do not want 2 components of the same super room - they should
                        ' be added as a group.  Therefore, get the associated ID and look for it.
                        ' Lastly, we need to do a relookup with a Selected <> 0 to make sure none
                        ' of the components are already in the grid.
                        dvwRooms.RowFilter = "Available = 0 AND AssociatedRoomID = " & row.Cells(3).Value

                        ' Finds unavailable rows tied to this room through AssociatedRoomID. Their
                        ' IDs are collected in alist, which keeps growing across the loop, so IDs
                        ' found for earlier picks also count for later ones.
                        If dvwRooms.Count Then
                            strOnesToCheck = String.Empty

                            For Each drvw2 In dvwRooms
                                alist.Add(drvw2("ID"))
                                strOnesToCheck = strOnesToCheck & drvw2("ID") & ","
                            Next

                            strOnesToCheck = Mid(strOnesToCheck, 1, strOnesToCheck.Length - 1)
                            strOnesToCheck = "ID In (" & strOnesToCheck & ")"
                            strOnesToCheck = strOnesToCheck & " AND Selected <> 0"

                            dvwRooms.RowFilter = strOnesToCheck
                            ' Any of those associated rooms that is already selected blocks the
                            ' add, and the exception leaves every flag unchanged.
                            If dvwRooms.Count Then
                                Throw (New Exception("A related " & Variables.TELLERASettings.RoomTitleSingular & " Component to '" & row.Cells(0).Value & "' is already selected.", Common.Globals.Variables.TELLERAException))
                            End If
                            ' Also blocks the add when this row's own ID was collected as an
                            ' associated room, either for this pick or for an earlier row in the
                            ' same selection.
                            If alist.Contains(CInt(row.Cells(3).Value)) Then
                                alist = Nothing
                                Throw (New Exception("Selecting related " & Variables.TELLERASettings.RoomTitleSingular & " Components is not allowed.", Common.Globals.Variables.TELLERAException))
                            End If
                        End If
                    Next

                    ' For example, picks 7 and 9 give "ID In (7,9) AND Available <> 0", so
                    ' unavailable rows are never flagged even if their IDs match.
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"
                    strFilter = strFilter & " AND Available <> 0"

                Case Common.Constants.ListAction.RemoveAll
                    intSelected = 0
                    strFilter = strFilterSelected
                Case Common.Constants.ListAction.RemoveSelected
                    intSelected = 0

                    For Each row As DataGridViewRow In Me.dgvRoomsSelected.SelectedRows
                        strFilter += row.Cells(3).Value & ","
                    Next
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"
            End Select

            ' The loop above changed the filter while checking associations, so the target filter
            ' must be set again here before the flags are written.
            dvwRooms.RowFilter = strFilter
            For Each drvw In dvwRooms
                drvw.BeginEdit()
                drvw.Item("Selected") = intSelected
            Next
            dvwRooms.Table.AcceptChanges()

            FillRooms()
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' The single-row move buttons work only with a selection in their grid. The Add All and Remove
    ''' All booking buttons stay enabled.
    ''' </summary>
    Private Sub SetBookingButtons()
        Try
            Me.btnBookingsAddSelected.Enabled = Me.dgvBookingsAvailable.SelectedRows.Count > 0
            Me.btnBookingsRemoveSelected.Enabled = Me.dgvBookingsSelected.SelectedRows.Count > 0

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the reconfirm date only when the chosen new status has a nonzero ReconfirmDate flag.
    ''' When it is hidden, the calendar is reset to the default date so EnableNext and
    ''' ExplodeBookings ignore it.
    ''' </summary>
    Private Sub SetNewBookingStatus()
        Try
            Dim drowSelected As DataRowView = CType(Me.cboNewBookingStatus.SelectedItem, DataRowView)

            ' OrElse stops before the item lookup when nothing is selected.
            If drowSelected Is Nothing OrElse drowSelected.Item("ReconfirmDate") = 0 Then
                Me.calNewBookingReconfirmDate.DateSelected = New Date
                lblNewBookingReconfirmDate.Visible = False
                calNewBookingReconfirmDate.Visible = False
            Else
                lblNewBookingReconfirmDate.Visible = True
                calNewBookingReconfirmDate.Visible = True
            End If

            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same rule as SetNewBookingStatus, applied to the old-bookings combo and calendar.
    ''' </summary>
    Private Sub SetOldBookingStatus()
        Try
            Dim drowSelected As DataRowView = CType(Me.cboOldBookingStatus.SelectedItem, DataRowView)

            If drowSelected Is Nothing OrElse drowSelected.Item("ReconfirmDate") = 0 Then
                Me.calOldBookingReconfirmDate.DateSelected = New Date
                lblOldBookingReconfirmDate.Visible = False
                calOldBookingReconfirmDate.Visible = False
            Else
                lblOldBookingReconfirmDate.Visible = True
                calOldBookingReconfirmDate.Visible = True
            End If

            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Add All is allowed only when no row in the room table has Available = 0. Any unavailable row
    ''' disables it, even though AddAll's filter would skip such rows.
    ''' </summary>
    Private Sub SetRoomButtons()
        Try
            ' Leaves this filter on dvwRooms; every later reader sets its own filter first.
            dvwRooms.RowFilter = "Available = 0"
            Me.btnRoomsAddAll.Enabled = dvwRooms.Count = 0
            Me.btnRoomsAddSelected.Enabled = Me.dgvRoomsAvailable.SelectedRows.Count > 0
            Me.btnRoomsRemoveSelected.Enabled = Me.dgvRoomsSelected.SelectedRows.Count > 0

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region


End Class
