' A wizard form for bulk booking edits: it lets a user filter bookings by date range, building (or
' area or view), status and event type, lists the matches in a grid, and then either moves the
' selected bookings' dates or changes their status. On load, FillForm sets up the combos and date
' formats. Get Data checks the filter, runs the bookings query and swaps the filter panel for the
' grid. Move and Change Status each open a dialog, pass the grid's selected booking IDs as XML to
' a stored procedure, report any unchanged rows, and then call GetData again so the grid reflects
' the new state.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class frmBookingMoveChangeStatusWizard

#Region "Form Events"

#Region "Load"

    Private Sub frmBookingMoveChangeStatusWizard_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        FillForm()

    End Sub

#End Region

#Region "Close Button Clicked"

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

#End Region

#Region "Filter Button Clicked"

    ''' <summary>
    ''' Returns to the filter panel. btnFilter and btnGetData are swapped so that only one of them
    ''' is visible at a time; GetData reverses this swap.
    ''' </summary>
    Private Sub btnFilter_Click(sender As System.Object, e As System.EventArgs) Handles btnFilter.Click

        pnlFilter.Visible = True
        pnlBookings.Visible = False
        btnFilter.Visible = False
        btnGetData.Visible = True

    End Sub

#End Region

#Region "Get Data Button Clicked"

    Private Sub btnGetData_Click(sender As System.Object, e As System.EventArgs) Handles btnGetData.Click

        GetData()

    End Sub

#End Region

#Region "Move Button Clicked"

    Private Sub btnMove_Click(sender As Object, e As EventArgs) Handles btnMove.Click

        MoveBookings()

    End Sub

#End Region

#Region "Change Status Button Clicked"

    Private Sub btnChangeStatus_Click(sender As Object, e As EventArgs) Handles btnChangeStatus.Click

        ChangeStatus()

    End Sub

#End Region

#Region "Building Label"

    ''' <summary>
    ''' Keeps the label's caption in step with whichever view type the combo is currently showing.
    ''' </summary>
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated

        SetBuildingLabel()

    End Sub

#End Region

#Region "Start Date Validated"

    ''' <summary>
    ''' SetDates pulls the end date forward so it is never earlier than the start date. Its Boolean
    ''' result is not used here.
    ''' </summary>
    Private Sub calStartDate_DateValidated() Handles calStartDate.DateValidated

        SetDates()

    End Sub

#End Region

#Region "Unselect All"

    Private Sub btnUnselectAll_Click(sender As Object, e As EventArgs) Handles btnUnselectAll.Click

        ' The grid selection is exactly what GetBookings sends to the move and status procedures,
        ' so clearing it leaves nothing to act on.
        dgvBookings.ClearSelection()

    End Sub

#End Region

#Region "Select All"

    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click

        dgvBookings.SelectAll()

    End Sub

#End Region

#End Region

#Region "Subroutines"

#Region "FillForm"

    Private Sub FillForm()

        Try

            calStartDate.DateFormat = TELLERAUser.FormatDateShortPlusDay
            calEndDate.DateFormat = TELLERAUser.FormatDateShortPlusDay
            dgvBookings.DateFormat = TELLERAUser.FormatDateShortPlusDay
            dgvBookings.TimeFormat = TELLERAUser.FormatTime

            Dim BuildingsView As DataView = List.Buildings(True, False, True)
            Dim AreasView As DataView = List.Areas(TELLERAUser.ID, True)
            Dim ViewsView As DataView = List.Views(False, TELLERAUser.ID, False)

            ' The user's default view type and building are applied first. The type is then forced
            ' to BuildingList before binding, and the selection is reset to -1 further down.
            cboBuilding.BuildingViewType = TELLERAUser.DefaultBuildingType
            cboBuilding.SelectedValue = TELLERAUser.DefaultBuildingID

            ' A second DataView over the same table, with the same filter and sort, gives the
            ' combo a DataSource that is separate from the view held in Buildings. A RowFilter
            ' change on one view then does not affect the other.
            Dim CopyView As DataView = New DataView(BuildingsView.Table)
            CopyView.RowFilter = BuildingsView.RowFilter
            CopyView.Sort = BuildingsView.Sort

            cboBuilding.BuildingViewType = Common.Constants.BuildingViewType.BuildingList
            cboBuilding.DataSource = CopyView
            cboBuilding.Buildings = BuildingsView
            cboBuilding.Areas = AreasView
            cboBuilding.Views = ViewsView

            ' SetBuildingLabel only handles AreaView, BuildingView and ViewView. For any other
            ' view type the label keeps its current text.
            SetBuildingLabel()

            ' -1 leaves no building preselected. GetData does not require a building and passes
            ' whatever SelectedValue holds as @BuildingID.
            cboBuilding.SelectedValue = -1

            cboEventType.DataSource = List.EventTypes(True, True, True, False)
            cboStatus.DataSource = List.Statuses(False, TELLERAUser.ID, True)

            ' The Filter button stays hidden until the first successful GetData, which shows the
            ' grid.
            btnFilter.Visible = False

        Catch ex As Exception

            ErrorHandler(ex)

        End Try


    End Sub

#End Region

#Region "GetData"

    Private Sub GetData()

        Try

            ' Each missing input throws, with TELLERAException as the inner exception. This skips
            ' the query, and the catch hands the error to ErrorHandler.
            If calStartDate.DateSelected = Nothing Then
                Throw New Exception("Start Date is required.", TELLERAException)
            End If

            If calEndDate.DateSelected = Nothing Then
                Throw New Exception("End Date is required.", TELLERAException)
            End If

            If cboStatus.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                Throw New Exception("Status is required.", TELLERAException)
            End If

            If cboEventType.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                Throw New Exception("Event Type is required.", TELLERAException)
            End If

            Dim _DA As DataAccessComponent = New DataAccessComponent
            Dim _SPC As SqlClient.SqlParameterCollection = _DA.ParameterCollection

            _SPC.Add("@StartDate", SqlDbType.DateTime).Value = calStartDate.DateSelected
            ' Adding 1439 minutes (23h59m) stretches a midnight end date to the end of that day.
            ' For example, 5 Mar 00:00 becomes 5 Mar 23:59, so bookings on the last day are
            ' included.
            _SPC.Add("@EndDate", SqlDbType.DateTime).Value = calEndDate.DateSelected.AddMinutes(1439)
            _SPC.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue
            _SPC.Add("@StatusID", SqlDbType.Int).Value = cboStatus.SelectedValue
            _SPC.Add("@EventTypeID", SqlDbType.Int).Value = cboEventType.SelectedValue

            ' The second argument is the sort order for the returned view. The view is still used
            ' after the component is disposed on the next line.
            Dim _DV As DataView = _DA.Retrieve("tellera_ADM_CancelMoveBookingWizard_Bookings", "Date, Start, Room", _SPC)
            _DA.Dispose()
            ' Only rows with Invoiced = 0 and ParentCrossListBookingID = 0 stay visible. Invoiced
            ' bookings and cross-listed child bookings therefore cannot be selected, moved or
            ' changed.
            _DV.RowFilter = "Invoiced = 0 AND ParentCrossListBookingID = 0"

            dgvBookings.DataSource = _DV

            ' Columns 3 and 4 are addressed by position, so they depend on the column order the
            ' procedure returns. Columns are only auto-sized when the user has no saved layout.
            dgvBookings.Columns(3).HeaderText = TELLERASettings.BuildingTitleSingular
            If Not dgvBookings.ColumnsSaved Then
                dgvBookings.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            dgvBookings.Columns(4).HeaderText = TELLERASettings.RoomTitleSingular
            If Not dgvBookings.ColumnsSaved Then
                dgvBookings.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            pnlBookings.Visible = True
            pnlFilter.Visible = False
            btnFilter.Visible = True
            btnGetData.Visible = False

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

#End Region

#Region "Move"

    Private Sub MoveBookings()

        Try

            If dgvBookings.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Dim _MoveBooking As frmMoveBookingDate = New frmMoveBookingDate

            ' Nothing is sent unless the dialog returns OK. Either way, the dialog is disposed and
            ' the grid is refreshed afterwards.
            If _MoveBooking.ShowDialog(MdiParent) = System.Windows.Forms.DialogResult.OK Then

                Dim _DA As DataAccessComponent = New DataAccessComponent
                Dim _SPC As SqlClient.SqlParameterCollection = _DA.ParameterCollection

                _SPC.Add("@BookingList", SqlDbType.NVarChar).Value = GetBookings()
                ' The dialog's move type is passed as the date-change mode, and the time-change
                ' mode is fixed at 0.
                _SPC.Add("@ChangeDateMode", SqlDbType.Int).Value = _MoveBooking.MoveType
                _SPC.Add("@ChangeTimeMode", SqlDbType.Int).Value = 0

                ' Only one extra parameter is added: @NumberOfDays for forward or backward moves,
                ' or @SpecificDate for a move to a fixed date. Any other move type adds neither.
                Select Case _MoveBooking.MoveType

                    Case frmMoveBookingDate.DateChangeType.MoveForward, frmMoveBookingDate.DateChangeType.MoveBackward
                        _SPC.Add("@NumberOfDays", SqlDbType.Int).Value = _MoveBooking.NumberOfDays

                    Case frmMoveBookingDate.DateChangeType.MoveSpecific
                        _SPC.Add("@SpecificDate", SqlDbType.DateTime).Value = _MoveBooking.SpecificDate

                End Select

                _SPC.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                _SPC.Add("@Source", SqlDbType.Int).Value = NotificationSource.EventsDiaryNavToolsChangeDateTime
                _SPC.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

                Dim _DV As DataView = _DA.Retrieve("tellera_RES_NavigatorTools_ChangeBooking_DateTime", "Date, Start, Room", _SPC)
                _DA.Dispose()
                _DA = Nothing
                _SPC = Nothing

                ' After filtering, only the bookings the procedure reports as not changed remain,
                ' and only these reach the results form.
                _DV.RowFilter = "Changed = 0"
                ' The results form opens when the user has not asked for unchanged-only results,
                ' or when at least one booking was left unchanged. For example, if the setting is
                ' True and every booking changed, the count is 0 and only the success message
                ' appears.
                If TELLERAUser.NavigatorToolsShowUnchangedResultsOnly = False OrElse _DV.Count > 0 Then
                    Dim _MoveResults As TELLERA.Reservations.frmNavigatorToolsResults = New TELLERA.Reservations.frmNavigatorToolsResults("Change Booking Date", 0, _DV)
                    _MoveResults.MdiParent = MdiParent
                    _MoveResults.Show()
                Else
                    MessageBox.Show("Changes made successfully.", "Change Booking Date", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If
            _MoveBooking.Dispose()
            _MoveBooking = Nothing

            'refresh the data grid
            GetData()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

#End Region

#Region "Change Status"

    Private Sub ChangeStatus()

        Try

            If dgvBookings.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Dim _ChangeStatus As TELLERA.Common.BaseObjects.frmChangeStatus = New TELLERA.Common.BaseObjects.frmChangeStatus
            ' The dialog is configured before it is shown; DefaultUpdateReservationStatus is
            ' turned off here.
            _ChangeStatus.HideMultiple = True
            _ChangeStatus.DefaultUpdateReservationStatus = False

            If _ChangeStatus.ShowDialog(MdiParent) = System.Windows.Forms.DialogResult.OK Then

                Dim _DA As DataAccessComponent = New DataAccessComponent
                Dim _SPC As SqlClient.SqlParameterCollection = _DA.ParameterCollection

                _SPC.Add("@BookingList", SqlDbType.NVarChar).Value = GetBookings()
                _SPC.Add("@StatusID", SqlDbType.Int).Value = _ChangeStatus.StatusID

                ' A reconfirm date is sent only when the dialog flags one.
                If _ChangeStatus.ReconfirmDate Then
                    _SPC.Add("@ReconfirmDate", SqlDbType.DateTime).Value = _ChangeStatus.StatusDate
                End If

                ' The cancellation details are sent only for a cancel-type status. The cancel date
                ' is taken from GetNowOffSet at the moment of sending, not from the dialog.
                If _ChangeStatus.StatusType = BookingStatusType.Cancel Then
                    _SPC.Add("@CancelBy", SqlDbType.NVarChar).Value = _ChangeStatus.CancelledBy
                    _SPC.Add("@CancelReason", SqlDbType.NVarChar).Value = _ChangeStatus.CancelReason
                    _SPC.Add("@CancelDate", SqlDbType.DateTime).Value = Common.Functions.GetNowOffSet()
                    _SPC.Add("@CancelReasonID", SqlDbType.Int).Value = _ChangeStatus.CancelReasonID
                End If

                _SPC.Add("@UpdateReservationStatus", SqlDbType.Bit).Value = _ChangeStatus.UpdateReservationStatus
                _SPC.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

                _SPC.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

                Dim _DV As DataView = _DA.Retrieve("tellera_RES_NavigatorTools_ChangeBooking_Status", "Date, Start, Room", _SPC)
                _DA.Dispose()
                _SPC = Nothing

                _DV.RowFilter = "Changed = 0"
                If TELLERAUser.NavigatorToolsShowUnchangedResultsOnly = False OrElse _DV.Count > 0 Then
                    Dim _ChangeResults As TELLERA.Reservations.frmNavigatorToolsResults = New TELLERA.Reservations.frmNavigatorToolsResults("Change Booking Status", 0, _DV)
                    ' Unlike the move results, this results form is parented to
                    ' DataAccessComponent.BaseForm rather than this form's MdiParent.
                    _ChangeResults.MdiParent = TELLERA.Common.DataAccessComponent.BaseForm
                    _ChangeResults.Show()
                Else
                    MessageBox.Show("Changes made successfully.", "Change Booking Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If
            ' Disposed whether or not the user confirmed, then the grid is reloaded below.
            _ChangeStatus.Dispose()
            _ChangeStatus = Nothing

            'refresh the data grid
            GetData()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

#End Region

#Region "Get Bookings"

    Private Function GetBookings() As String

        'build the Bookings dataset object
        Dim BookingsDS As DataSet = New DataSet("Bookings")

        'create the tables
        'Booking table
        BookingsDS.Tables.Add("Data")
        ' Because the column is mapped as an attribute, GetXml writes one empty Data element per
        ' row. For example, IDs 12 and 40 produce <Bookings><Data ID="12" /><Data ID="40"
        ' /></Bookings>.
        BookingsDS.Tables("Data").Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

        Dim myRow As DataRow

        ' Rows are added in the order of the SelectedRows collection, not necessarily in grid
        ' order.
        For Each bookingRow As DataGridViewRow In dgvBookings.SelectedRows

            myRow = BookingsDS.Tables("Data").NewRow

            myRow.Item("ID") = bookingRow.Cells("ID").Value

            BookingsDS.Tables("Data").Rows.Add(myRow)

        Next bookingRow


        Return BookingsDS.GetXml

    End Function

#End Region

    Private Sub SetBuildingLabel()

        Try

            Select Case cboBuilding.BuildingViewType

                Case Common.Constants.BuildingViewType.AreaView
                    lblBuilding.Text = TELLERASettings.AreaTitleSingular & ":"

                Case Common.Constants.BuildingViewType.BuildingView
                    lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"

                Case Common.Constants.BuildingViewType.ViewView
                    lblBuilding.Text = "View:"

            End Select

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Returns False, without changing anything, when the start date is empty or equal to 1/1/1900.
    ''' Otherwise it makes sure the end date is set and is not before the start, and returns True.
    ''' If an exception occurs, the function ends without a Return and yields False.
    ''' </summary>
    Private Function SetDates() As Boolean

        Try

            If calStartDate.DateSelected = Nothing OrElse calStartDate.DateSelected = #1/1/1900# Then
                Return False
            End If

            ' An empty end date, or one of 1/1/1900, is copied from the start date.
            If calEndDate.DateSelected = Nothing OrElse calEndDate.DateSelected = #1/1/1900# Then
                calEndDate.DateSelected = calStartDate.DateSelected
            End If

            ' An end date before the start is raised to match it. For example, a start of 10 Mar
            ' with an end of 8 Mar sets the end to 10 Mar.
            If calStartDate.DateSelected <> Nothing AndAlso calEndDate.DateSelected <> Nothing AndAlso calEndDate.DateSelected < calStartDate.DateSelected Then
                calEndDate.DateSelected = calStartDate.DateSelected
            End If

            Return True

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Function

#End Region

End Class
