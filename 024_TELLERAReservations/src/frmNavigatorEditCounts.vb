' Loads one reservation's bookings, their service orders and those orders' item lines into three
' linked grids, lets the user edit counts and quantities, and writes the edited rows back when the
' form closes. The constructors store the IDs. Load runs FillForm, which fills the category combo,
' pulls all three DataViews through SetData and binds the bookings grid. SetBookingDetails then
' filters the shared detail view by the selected booking and category and calls
' SetBookingDetailItems, which filters the item view by the selected service order. Each edit
' flags its row's Edited column, and Closing runs SaveCounts, which sends only flagged rows to
' stored procedures and sets DataChanged.
#Region " Imports "
Imports System.ComponentModel
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
#End Region

Public Class frmNavigatorEditCounts

#Region " Windows Form Designer generated code "

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Declarations "

    Private intReservationID As Int32
    Private intBookingID As Int32
    Private intPreviousBookingRow As Int32
    Private intPreviousBookingDetailRow As Int32
    Private intPreviousBookingDetailItemRow As Int32
    ''' <summary>
    ''' When not zero, FillForm preselects this category and moves focus to the service order grid.
    ''' </summary>
    Private intCategoryID As Int32

    ' records
    Private dvwBookings As DataView
    ''' <summary>
    ''' One unfiltered load shared by every booking. SetBookingDetails narrows it with RowFilter
    ''' instead of querying again.
    ''' </summary>
    Private dvwBookingDetails As DataView
    ''' <summary>
    ''' Like the detail view, this is loaded once and then narrowed by ServiceOrderID each time the
    ''' selected service order changes.
    ''' </summary>
    Private dvwBookingDetailItems As DataView

    ''' <summary>
    ''' Set only by SaveCounts, and only when at least one flagged row was found in any of the three
    ''' views.
    ''' </summary>
    Private blnDataChanged As Boolean

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' The caller can read this after the form closes to learn whether any counts were written
    ''' back.
    ''' </summary>
    Public ReadOnly Property DataChanged() As Boolean
        Get
            Return blnDataChanged
        End Get
    End Property

#End Region

#Region " Control Events "

#Region " Form "

    Private Sub frmNavigatorEditCounts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

#End Region

#Region " Category Combo Box "

    Private Sub cboCategory_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.SelectionChangeCommitted, cboCategory.SelectedValueValidated

        SetBookingDetails()

    End Sub

#End Region

#Region " Bookings Grid "

    Private Sub dgvBookings_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBookings.SelectionChanged

        Try

            Dim dgrCurrentRow As DataGridViewRow = dgvBookings.RowSelected

            If dgrCurrentRow Is Nothing = False Then
                ' Setup Count becomes editable only when the user holds the historical counts
                ' right, the date is not locked, room and status access are both non-zero and the
                ' booking is not invoiced. Failing any one test locks the cell.
                If TELLERAUser.SecurityAccess(SecurityProcess.fncRESEditNavigatorHistoricalCounts) = False OrElse DateIsLocked(dgrCurrentRow.Cells("Date").Value) OrElse dgrCurrentRow.Cells("RoomAccess").Value = 0 OrElse dgrCurrentRow.Cells("StatusAccess").Value = 0 OrElse dgrCurrentRow.Cells("Invoiced").Value <> 0 Then
                    dgrCurrentRow.Cells("Setup Count").ReadOnly = True
                Else
                    dgrCurrentRow.Cells("Setup Count").ReadOnly = False
                End If
            End If

            ' The service order grid is refiltered after every booking selection change, including
            ' a change to no row.
            SetBookingDetails()


        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvBookings_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBookings.CellValueChanged

        Try

            If e.RowIndex >= 0 Then
                ' When no row is selected, the edited row is selected first, so the child grids
                ' follow the row being changed.
                If dgvBookings.RowSelected Is Nothing = True Then dgvBookings.Rows(e.RowIndex).Selected = True
                ' SaveCounts finds changes through this flag, not through DataRow state, because
                ' the views call AcceptChanges before every refilter.
                dgvBookings.Rows(e.RowIndex).Cells("Edited").Value = 1
                ' Null becomes 0. Any value outside 0 to 999999 is also reset to 0 and reported.
                ' For example, 1000000 shows the message and stores 0, and that 0 passes both
                ' checks if the event fires again.
                If IsNull(dgvBookings.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                    dgvBookings.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                ElseIf (dgvBookings.Rows(e.RowIndex).Cells(e.ColumnIndex).Value < 0 OrElse dgvBookings.Rows(e.RowIndex).Cells(e.ColumnIndex).Value > 999999) Then
                    dgvBookings.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                    ' The throw is caught a few lines below and sent to ErrorHandler, so the
                    ' message is shown without the exception leaving the event.
                    Throw New System.Exception("Value must be a numeric value between 0 and " & 999999 & ".", TELLERAException)
                End If
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvBookings_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvBookings.DataError

        Try

            ' A FormatException means the typed text could not be converted to the column type. It
            ' is passed to ErrorHandler with False, and the readable range message is then raised.
            ' Any other error is rethrown into the same catch.
            If TypeOf e.Exception Is FormatException Then
                ErrorHandler(e.Exception, False)
                Throw New System.Exception("Value must be a numeric value between 0 and " & 999999 & ".", TELLERAException)
            Else
                Throw e.Exception
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Booking Details Grid "

    Private Sub dgvBookingDetails_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBookingDetails.SelectionChanged

        ' Each service order selection change rebinds the item grid to that order's lines.
        SetBookingDetailItems()

    End Sub

    Private Sub dgvBookingDetails_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvBookingDetails.DataError

        Try

            ' Works like the bookings grid handler, with the same 0 to 999999 range in the
            ' message.
            If TypeOf e.Exception Is FormatException Then
                ErrorHandler(e.Exception, False)
                Throw New System.Exception("Value must be a numeric value between 0 and " & 999999 & ".", TELLERAException)
            Else
                Throw e.Exception
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvBookingDetails_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBookingDetails.CellValueChanged

        Try

            If e.RowIndex >= 0 Then
                If dgvBookingDetails.RowSelected Is Nothing = True Then dgvBookingDetails.Rows(e.RowIndex).Selected = True
                dgvBookingDetails.Rows(e.RowIndex).Cells("Edited").Value = 1
                ' Null and negative values are both silently set to 0 here. With negatives already
                ' handled, only values above 999999 reach the reported branch. For example, -3
                ' becomes 0 with no message.
                If IsNull(dgvBookingDetails.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) OrElse dgvBookingDetails.Rows(e.RowIndex).Cells(e.ColumnIndex).Value < 0 Then
                    dgvBookingDetails.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                ElseIf (dgvBookingDetails.Rows(e.RowIndex).Cells(e.ColumnIndex).Value < 0 OrElse dgvBookingDetails.Rows(e.RowIndex).Cells(e.ColumnIndex).Value > 999999) Then
                    dgvBookingDetails.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                    Throw New System.Exception("Value must be a numeric value between 0 and " & 999999 & ".", TELLERAException)

                End If
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Booking Details Items Grid "

    Private Sub dgvBookingDetailItems_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvBookingDetailItems.DataError

        Try

            If TypeOf e.Exception Is FormatException Then
                ErrorHandler(e.Exception, False)
                ' Item quantities may be negative, so the message gives a range from -999999 to
                ' 999999.
                Throw New System.Exception("Value must be a numeric value between " & -999999 & " and " & 999999 & ".", TELLERAException)
            Else
                Throw e.Exception
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvBookingDetailItems_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBookingDetailItems.CellValueChanged

        Try

            If e.RowIndex >= 0 Then
                If dgvBookingDetailItems.RowSelected Is Nothing = True Then dgvBookingDetailItems.Rows(e.RowIndex).Selected = True
                dgvBookingDetailItems.Rows(e.RowIndex).Cells("Edited").Value = 1
                ' Null becomes 0. Values from -999999 to 999999 are kept; for example, -5 stays
                ' and -1000000 is reset to 0 and reported.
                If IsNull(dgvBookingDetailItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                    dgvBookingDetailItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                ElseIf (dgvBookingDetailItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value < -999999 OrElse dgvBookingDetailItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value > 999999) Then
                    dgvBookingDetailItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                    Throw New System.Exception("Value must be a numeric value between " & -999999 & " and " & 999999 & ".", TELLERAException)
                End If
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#End Region

#Region " Form Events "

    Private Sub frmNavigatorEditCounts_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Try

            ' Moving focus to the button takes it out of the grids. That commits any cell still
            ' being edited to its view before SaveCounts reads the views.
            btnClose.Focus()

            ' Every way of closing the form saves, because the close is never cancelled here.
            SaveCounts()

            ' Clears the shared static connection flag again after the save.
            DataAccessComponent.PersistConnection = False

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Button Events "

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

#End Region

#Region " Public Methods "

    Public Sub New(ByVal intReservationID As Int32)

        ' Zero stands in for booking and category, so the form covers the whole reservation with
        ' no category preselected.
        Me.New(intReservationID, 0, 0)

    End Sub

    Public Sub New(ByVal intReservation As Int32, ByVal intBooking As Int32)

        Me.New(intReservation, intBooking, 0)

    End Sub

    ''' <summary>
    ''' All constructors end here. Only the IDs are stored; no data is loaded until the form's Load
    ''' event.
    ''' </summary>
    Public Sub New(ByVal intReservation As Int32, ByVal intBooking As Int32, ByVal intCategory As Int32)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        intReservationID = intReservation
        intBookingID = intBooking
        intCategoryID = intCategory

    End Sub

#End Region

#Region " Private Methods "

    Private Sub FillForm()

        Try

            ' The wait cursor is restored in Finally, even when loading fails.
            Me.Cursor = Cursors.WaitCursor

            ' Each grid is made editable as a whole, and then its leading columns are locked one
            ' by one after binding.
            dgvBookings.ReadOnly = False
            dgvBookings.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvBookings.StandardTab = False

            dgvBookingDetails.ReadOnly = False
            dgvBookingDetails.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvBookingDetails.StandardTab = False

            dgvBookingDetailItems.ReadOnly = False
            dgvBookingDetailItems.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvBookingDetailItems.StandardTab = False

            If intBookingID <> 0 Then
                Me.Text = "Edit Counts (Booking No. " & intBookingID & ")"
            Else
                Me.Text = "Edit Counts (Reservation No. " & intReservationID & ")"
            End If

            dgvBookings.DateFormat = TELLERAUser.FormatDateShortPlusDay
            dgvBookings.TimeFormat = TELLERAUser.FormatTime

            dgvBookingDetails.TimeFormat = TELLERAUser.FormatTime

            cboCategory.DataSource = ReservationCategories()

            ' With no usable categories the lower panel is collapsed. SetBookingDetails then skips
            ' binding, so the service order and item grids stay empty.
            If CType(cboCategory.DataSource, DataView).Count <> 0 Then
                If intCategoryID <> 0 Then
                    cboCategory.SelectedValue = intCategoryID
                    Me.ActiveControl = dgvBookingDetails
                Else
                    ' With no category given, the first entry in Description order is selected.
                    cboCategory.SelectedIndex = 0
                End If
            Else
                splEditCounts.Panel2Collapsed = True
            End If

            ' Must run before the bookings grid is bound and before SetBookingDetails, because
            ' both use the views this creates.
            SetData()

            dgvBookings.DataSource = dvwBookings

            ' Columns 0 to 7 are fixed booking details. Later columns, such as Setup Count and
            ' Attendance, stay editable subject to the SelectionChanged rules.
            dgvBookings.Columns(0).ReadOnly = True
            dgvBookings.Columns(1).ReadOnly = True
            dgvBookings.Columns(2).ReadOnly = True
            dgvBookings.Columns(3).ReadOnly = True
            dgvBookings.Columns(4).ReadOnly = True
            dgvBookings.Columns(5).ReadOnly = True
            dgvBookings.Columns(6).ReadOnly = True
            dgvBookings.Columns(7).ReadOnly = True

            ' Columns 4 and 5 take their headers from the configured building and room titles.
            dgvBookings.Columns(4).HeaderText = TELLERASettings.BuildingTitleSingular
            dgvBookings.Columns(5).HeaderText = TELLERASettings.RoomTitleSingular

            ' Auto sizing is applied only when ColumnsSaved is False, so it does not replace saved
            ' column widths.
            If dgvBookings.ColumnsSaved = False Then
                dgvBookings.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            SetBookingDetails()


        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Function ReservationCategories() As DataView

        Dim dacCategory As New DataAccessComponent
        Dim spcParameterCollection As SqlClient.SqlParameterCollection = dacCategory.ParameterCollection
        Dim dvwCategory As DataView

        ' @EditChargesMode is always 1 for this query. The result is sorted by Description.
        spcParameterCollection.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
        spcParameterCollection.Add("@BookingID", SqlDbType.Int).Value = intBookingID
        spcParameterCollection.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
        spcParameterCollection.Add("@EditChargesMode", SqlDbType.Int).Value = 1

        dvwCategory = dacCategory.Retrieve("tellera_RES_Reservation_Categories_Used", "Description", spcParameterCollection)
        Dim dtbCategory As DataTable = dvwCategory.Table

        ' Only categories whose type code is CAT, RSO or RES are offered.
        dvwCategory.RowFilter = "ResourceCategoryTypeCode IN('CAT', 'RSO', 'RES')"

        dacCategory.Dispose()
        spcParameterCollection = Nothing

        Return dvwCategory

    End Function

    Private Sub SetBookingDetails()

        Dim drwCategory As DataRowView
        Dim dgrCurrentRow As DataGridViewRow

        Try

            Me.Cursor = Cursors.WaitCursor

            ' With no booking selected, both child grids are unbound, leaving them empty.
            If dgvBookings.RowSelected Is Nothing = True Then
                dgvBookingDetails.DataSource = Nothing
                dgvBookingDetailItems.DataSource = Nothing
            Else

                If splEditCounts.Panel2Collapsed = False Then

                    ' Accepting changes before refiltering is safe for saving, because SaveCounts
                    ' relies on the Edited column rather than on row state.
                    dvwBookingDetails.Table.AcceptChanges()
                    dgvBookingDetails.Clear()

                    dgrCurrentRow = dgvBookings.RowSelected
                    ' For example, with booking 42 selected and category 7 chosen, the filter
                    ' becomes "BookingID = 42 AND CategoryID = 7". A selected value of -1 leaves
                    ' the category clause off.
                    dvwBookingDetails.RowFilter = "BookingID = " & dgrCurrentRow.Cells("ID").Value

                    If cboCategory.SelectedValue <> -1 Then
                        dvwBookingDetails.RowFilter &= " AND CategoryID = " & cboCategory.CheckValueSelected
                    End If

                    drwCategory = cboCategory.SelectedItem
                    If drwCategory Is Nothing = False Then

                        ' CAT categories show seven columns and all others show four. The grid is
                        ' unbound before ColumnsVisible changes and is rebound just below.
                        If drwCategory("ResourceCategoryTypeCode") = "CAT" AndAlso dgvBookingDetails.ColumnsVisible <> 7 Then
                            dgvBookingDetails.DataSource = Nothing
                            dgvBookingDetails.ColumnsVisible = 7
                        ElseIf Not drwCategory("ResourceCategoryTypeCode") = "CAT" AndAlso dgvBookingDetails.ColumnsVisible <> 4 Then
                            dgvBookingDetails.DataSource = Nothing
                            dgvBookingDetails.ColumnsVisible = 4
                        End If

                    End If

                    dgvBookingDetails.DataSource = dvwBookingDetails

                    ' The first four columns are fixed details. The count columns after them stay
                    ' editable.
                    dgvBookingDetails.Columns(0).ReadOnly = True
                    dgvBookingDetails.Columns(1).ReadOnly = True
                    dgvBookingDetails.Columns(2).ReadOnly = True
                    dgvBookingDetails.Columns(3).ReadOnly = True

                    ' The item grid is refreshed every time, because the selected service order
                    ' may have changed with the new filter.
                    SetBookingDetailItems()

                End If

            End If


        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub SetBookingDetailItems()

        Dim dgrCurrentRow As DataGridViewRow

        Try

            Me.Cursor = Cursors.WaitCursor

            ' With no service order selected, the item grid is unbound.
            If dgvBookingDetails.RowSelected Is Nothing = True Then
                dgvBookingDetailItems.DataSource = Nothing
            Else
                dgrCurrentRow = dgvBookingDetails.RowSelected
                dvwBookingDetailItems.Table.AcceptChanges()
                ' The detail row's ID is a service order ID; SaveCounts sends the same ID as
                ' @ServiceOrderID.
                dvwBookingDetailItems.RowFilter = "ServiceOrderID = " & dgrCurrentRow.Cells("ID").Value
                dgvBookingDetailItems.DataSource = dvwBookingDetailItems

                dgvBookingDetailItems.Columns(0).ReadOnly = True
                dgvBookingDetailItems.Columns(1).ReadOnly = True
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub SaveCounts()

        Try

            Me.Cursor = Cursors.WaitCursor

            ' All three views are accepted first, so values committed by the focus change are
            ' settled before the Edited filters are applied.
            dvwBookings.Table.AcceptChanges()
            dvwBookingDetails.Table.AcceptChanges()
            dvwBookingDetailItems.Table.AcceptChanges()

            ' This filter replaces the booking, category and service order filters. Rows edited
            ' under any earlier selection are therefore all included, not just the ones currently
            ' shown.
            dvwBookings.RowFilter = "Edited <> 0"
            dvwBookingDetails.RowFilter = "Edited <> 0"
            dvwBookingDetailItems.RowFilter = "Edited <> 0"

            ' One component and one parameter collection serve every Execute below. The collection
            ' is cleared and refilled for each row.
            Dim dacNavigator As New DataAccessComponent(True)
            Dim spcParameterCollection As SqlClient.SqlParameterCollection = dacNavigator.ParameterCollection

            If dvwBookings.Count > 0 Then

                ' DataChanged becomes True as soon as any booking row is flagged, before any
                ' procedure is run.
                blnDataChanged = True

                ' One procedure call per flagged booking sends its setup count and attendance
                ' together with the user's name.
                For Each drvRow As DataRowView In dvwBookings
                    spcParameterCollection.Clear()
                    spcParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.EditCounts
                    spcParameterCollection.Add("@BookingID", SqlDbType.Int).Value = drvRow("ID")
                    spcParameterCollection.Add("@SetupCount", SqlDbType.Int).Value = drvRow("Setup Count")
                    spcParameterCollection.Add("@ActualAttendance", SqlDbType.Int).Value = drvRow("Attendance")
                    spcParameterCollection.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                    dacNavigator.Execute("tellera_RES_Navigator_EditCounts_Bookings", spcParameterCollection)
                Next

            End If

            If dvwBookingDetails.Count > 0 Then

                blnDataChanged = True

                ' Each flagged service order sends its estimated, guaranteed and actual counts,
                ' with the user's ID and the Bookings notification source.
                For Each drvRow As DataRowView In dvwBookingDetails
                    spcParameterCollection.Clear()
                    spcParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.EditCounts
                    spcParameterCollection.Add("@ServiceOrderID", SqlDbType.Int).Value = drvRow("ID")
                    spcParameterCollection.Add("@EstimatedCount", SqlDbType.Int).Value = drvRow("Estimated Count")
                    spcParameterCollection.Add("@GuaranteedCount", SqlDbType.Int).Value = drvRow("Guaranteed Count")
                    spcParameterCollection.Add("@ActualCount", SqlDbType.Int).Value = drvRow("Actual Count")
                    spcParameterCollection.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                    spcParameterCollection.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
                    spcParameterCollection.Add("@Source", SqlDbType.Int).Value = NotificationSource.Bookings
                    dacNavigator.Execute("tellera_RES_Navigator_EditCounts_BookingDetails", spcParameterCollection)
                Next

            End If

            If dvwBookingDetailItems.Count > 0 Then

                blnDataChanged = True

                ' Quantities are sent as Float, unlike the Int counts above, so fractional item
                ' quantities can pass through.
                For Each drvRow As DataRowView In dvwBookingDetailItems
                    spcParameterCollection.Clear()
                    spcParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.EditCounts
                    spcParameterCollection.Add("@ServiceOrderDetailID", SqlDbType.Int).Value = drvRow("ID")
                    spcParameterCollection.Add("@Quantity", SqlDbType.Float).Value = drvRow("Quantity")
                    spcParameterCollection.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                    spcParameterCollection.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
                    spcParameterCollection.Add("@Source", SqlDbType.Int).Value = NotificationSource.Bookings
                    dacNavigator.Execute("tellera_RES_Navigator_EditCounts_BookingDetailItems", spcParameterCollection)
                Next

            End If

            ' If any Execute throws, control goes straight to ErrorHandler. The remaining rows are
            ' not sent, and the steps from here on are skipped.
            DataAccessComponent.PersistConnection = False

            dacNavigator.Dispose()
            dacNavigator = Nothing
            spcParameterCollection = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub SetData()

        Dim dacEditCounts As New DataAccessComponent(True)
        ' The same parameter set, with EditType.SelectForGrid, feeds all three Retrieve calls, so
        ' the three queries get the same reservation, booking and user.
        Dim spcParameterCollection As SqlClient.SqlParameterCollection = dacEditCounts.ParameterCollection

        spcParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.SelectForGrid
        spcParameterCollection.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
        spcParameterCollection.Add("@BookingID", SqlDbType.Int).Value = intBookingID
        spcParameterCollection.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

        dvwBookings = New DataView
        dvwBookingDetails = New DataView

        dvwBookings = dacEditCounts.Retrieve("tellera_RES_Navigator_EditCounts_Bookings", spcParameterCollection)
        ' Bookings are listed by date, then start time, then room.
        dvwBookings.Sort = "Date, Start, Room"

        dvwBookingDetails = dacEditCounts.Retrieve("tellera_RES_Navigator_EditCounts_BookingDetails", spcParameterCollection)
        dvwBookingDetails.Sort = "Category, Start"

        dvwBookingDetailItems = dacEditCounts.Retrieve("tellera_RES_Navigator_EditCounts_BookingDetailItems", spcParameterCollection)
        dvwBookingDetailItems.Sort = "Sequence, Resource"

        ' New rows and deletions are blocked in all three views, so the grids can only change
        ' values in existing rows.
        dvwBookings.AllowNew = False
        dvwBookings.AllowDelete = False

        dvwBookingDetails.AllowNew = False
        dvwBookingDetails.AllowDelete = False

        dvwBookingDetailItems.AllowNew = False
        dvwBookingDetailItems.AllowDelete = False

        ' Like SaveCounts, this clears the shared connection flag before disposing the component.
        DataAccessComponent.PersistConnection = False

        dacEditCounts.Dispose()
        dacEditCounts = Nothing
        spcParameterCollection = Nothing

    End Sub

#End Region

End Class
