' Shows the rows of one report setup (InactiveGroups, InactiveWebTemplates or InactiveRooms) in a
' grid and lets the user act on the selected rows. The form gets the setup in its constructor. On
' load, FillForm sets the caption, grid formats and button visibility for the setup's runtime
' type, then FillBookings binds the grid to the setup's Reservations or Bookings. Each selection
' change re-runs EnableButtons. GoToBooking, ChangeStatus and Email read IDs from the selected
' rows. ChangeStatus sends those IDs as XML to a stored procedure and then reloads the grid from
' the setup.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class frmReportSetupBookings
    Inherits GenericForm

#Region " Private Members "

    ''' <summary>
    ''' Every branch in this form tests this object's runtime type. For any other ReportSetup
    ''' subtype, FillForm only sets the date and time formats, and FillBookings binds nothing.
    ''' </summary>
    Private objCurrentReportSetup As ReportSetup

#End Region

#Region " Construction "

    ''' <summary>
    ''' Only stores the setup. Nothing is loaded or bound until the Load event runs FillForm.
    ''' </summary>
    Public Sub New(objReportSetup As ReportSetup)
        InitializeComponent()
        objCurrentReportSetup = objReportSetup
    End Sub

#End Region

#Region " Event Handlers "

    Private Sub frmReportSetupBookings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Double-clicking the grid runs the same navigation as the Go To button.
    ''' </summary>
    Private Sub btnGoTo_Click(sender As Object, e As EventArgs) Handles btnGoTo.Click, dgvBookings.DoubleClick
        GoToBooking()
    End Sub

    Private Sub btnChangeStatus_Click(sender As Object, e As EventArgs) Handles btnChangeStatus.Click
        ChangeStatus()
    End Sub

    Private Sub btnEmail_Click(sender As Object, e As EventArgs) Handles btnEmail.Click
        Email()
    End Sub

    ''' <summary>
    ''' Re-checks on every selection change whether Go To and Change Status may be used.
    ''' </summary>
    Private Sub dgvBookings_SelectionChanged(sender As Object, e As EventArgs) Handles dgvBookings.SelectionChanged
        EnableButtons()
    End Sub

    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        Try
            dgvBookings.SelectAll()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnUnselectAll_Click(sender As Object, e As EventArgs) Handles btnUnselectAll.Click
        Try
            dgvBookings.ClearSelection()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' Passing True makes the setup reload its data before the grid is rebound. The initial
        ' load in FillForm reuses the data the setup already holds.
        FillBookings(True)
    End Sub

#End Region

#Region " Private Methods "

    Private Sub FillForm()
        Try
            ' Groups and web templates share one grid layout: eight visible columns, with columns
            ' 6 and 7 shown as dates. Email is hidden for both, since Email reads a BookingID cell
            ' from each row.
            If TypeOf objCurrentReportSetup Is InactiveGroups OrElse TypeOf objCurrentReportSetup Is InactiveWebTemplates Then
                If TypeOf objCurrentReportSetup Is InactiveGroups Then
                    Text = GetReportType(ReportType.InactiveGroups)
                ElseIf TypeOf objCurrentReportSetup Is InactiveWebTemplates Then
                    Text = GetReportType(ReportType.InactiveWebTemplates)
                End If
                btnEmail.Visible = False
                dgvBookings.Clear(True)
                dgvBookings.DateFormat = TELLERAUser.FormatDateShortPlusDay
                dgvBookings.ColumnsVisible = 8
                dgvBookings.DateColumns.Add(6)
                dgvBookings.DateColumns.Add(7)
                ' Web templates are limited further to single selection, with Change Status and
                ' the bulk selection buttons hidden.
                If TypeOf objCurrentReportSetup Is InactiveWebTemplates Then
                    dgvBookings.MultiSelect = False : btnChangeStatus.Visible = False : btnSelectAll.Visible = False : btnUnselectAll.Visible = False
                End If
            ElseIf TypeOf objCurrentReportSetup Is InactiveRooms Then
                Text = GetReportType(ReportType.InactiveRooms)
                ' Email is enabled only when email is on and one of these holds: the user uses
                ' global settings while EmailMode is not Global, the user uses Lotus Notes, or the
                ' user does not use Outlook and has an SMTP server set. Example: a user on global
                ' settings with Mode Global, using Outlook and not Lotus Notes, gets a disabled
                ' button.
                btnEmail.Enabled = (TELLERASettings.UseEmail AndAlso (Not (Not TELLERAUser.UseGlobalEmailSettings OrElse TELLERASettings.EmailMode = EmailMode.Global) OrElse TELLERAUser.UseLotusNotes OrElse (Not TELLERAUser.UseOutlook AndAlso TELLERAUser.SMTPServer <> String.Empty)))
            End If
            ' These formats are applied after the type-specific setup so the rooms branch gets
            ' them too, before FillBookings binds the data.
            dgvBookings.DateFormat = TELLERAUser.FormatDateShortPlusDay
            dgvBookings.TimeFormat = TELLERAUser.FormatTime
            FillBookings()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub FillBookings()
        FillBookings(False)
    End Sub

    ''' <summary>
    ''' Headers are renamed after DataSource is set because binding regenerates the columns. The
    ''' column indexes are positional and depend on the column order the setup's data supplies.
    ''' Auto-resize runs only when the grid has no saved layout, so saved widths are kept.
    ''' </summary>
    Private Sub FillBookings(ByVal blnRefresh As Boolean)
        Try
            If TypeOf objCurrentReportSetup Is InactiveGroups Then
                ' Reloads using the setup's own FormatID, so a refresh repeats the same report
                ' query.
                If blnRefresh Then CType(objCurrentReportSetup, InactiveGroups).LoadReportData(CType(objCurrentReportSetup, InactiveGroups).FormatID)
                dgvBookings.DataSource = CType(objCurrentReportSetup, InactiveGroups).Reservations
                dgvBookings.Columns(1).HeaderText = TELLERASettings.GroupTitleSingular
                dgvBookings.Columns(2).HeaderText = TELLERASettings.GroupTitleSingular & " Type"
                dgvBookings.Columns(3).HeaderText = TELLERASettings.FirstContactTitle
                If Not dgvBookings.ColumnsSaved Then
                    dgvBookings.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvBookings.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvBookings.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            ElseIf TypeOf objCurrentReportSetup Is InactiveWebTemplates Then
                If blnRefresh Then CType(objCurrentReportSetup, InactiveWebTemplates).LoadReportData(CType(objCurrentReportSetup, InactiveWebTemplates).FormatID)
                dgvBookings.DataSource = CType(objCurrentReportSetup, InactiveWebTemplates).Reservations
                dgvBookings.Columns(2).HeaderText = TELLERASettings.GroupTitleSingular
                dgvBookings.Columns(3).HeaderText = TELLERASettings.FirstContactTitle
                If Not dgvBookings.ColumnsSaved Then
                    dgvBookings.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvBookings.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If

            ElseIf TypeOf objCurrentReportSetup Is InactiveRooms Then
                If blnRefresh Then CType(objCurrentReportSetup, InactiveRooms).LoadReportData(CType(objCurrentReportSetup, InactiveRooms).FormatID)
                ' Room reports bind to Bookings rather than Reservations, giving the ReservationID
                ' and BookingID columns used by GoToBooking, ChangeStatus, Email and
                ' EnableButtons.
                dgvBookings.DataSource = CType(objCurrentReportSetup, InactiveRooms).Bookings
                dgvBookings.Columns(6).HeaderText = TELLERASettings.BuildingTitleSingular
                dgvBookings.Columns(7).HeaderText = TELLERASettings.RoomTitleSingular
                dgvBookings.Columns(9).HeaderText = TELLERASettings.GroupTitleSingular
                If Not dgvBookings.ColumnsSaved Then
                    dgvBookings.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvBookings.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvBookings.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub GoToBooking()
        Try
            ' Throwing sends control to the Catch, so ErrorHandler reports the selection message
            ' instead of navigating.
            If dgvBookings.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            With dgvBookings.RowSelected
                If TypeOf objCurrentReportSetup Is InactiveGroups OrElse TypeOf objCurrentReportSetup Is InactiveWebTemplates Then
                    ' Groups and web templates open the navigator by the row's ID alone. Room
                    ' bookings pass both the reservation and the booking ID.
                    CType(MdiParent, BaseForm).NewNavigator(CInt(.Cells("ID").Value))

                Else
                    CType(MdiParent, BaseForm).NewNavigator(CInt(.Cells("ReservationID").Value), CInt(.Cells("BookingID").Value))
                End If
            End With
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ChangeStatus()
        Try
            ' The same selection guard as GoToBooking. The dialog is configured before ShowDialog
            ' so its choices are in place when it opens.
            If dgvBookings.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            Dim blnLockedBookings As Boolean, objChangeStatus As New frmChangeStatus
            objChangeStatus.HideMultiple = True
            objChangeStatus.DefaultUpdateReservationStatus = True
            If objChangeStatus.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
                Cursor = Cursors.WaitCursor
                Dim objData As New DataAccessComponent, spcParameters As SqlClient.SqlParameterCollection = objData.ParameterCollection
                Dim dstBookings As DataSet
                ' The DataSet name becomes the XML root and the table name becomes each row
                ' element, with ID mapped as an attribute. For two selected bookings 12 and 15,
                ' GetXml yields <Bookings><Data ID="12" /><Data ID="15" /></Bookings>.
                If TypeOf objCurrentReportSetup Is InactiveGroups Then
                    dstBookings = New DataSet("Reservations")
                Else
                    dstBookings = New DataSet("Bookings")
                End If
                Dim dtbData As DataTable = dstBookings.Tables.Add("Data")
                dstBookings.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                ' Takes every selected row, not only RowSelected. Groups contribute their ID; all
                ' other types contribute BookingID.
                For Each objRow As DataGridViewRow In dgvBookings.SelectedRows
                    Dim objNewRow As DataRow = dtbData.NewRow
                    If TypeOf objCurrentReportSetup Is InactiveGroups Then
                        objNewRow("ID") = objRow.Cells("ID").Value
                    Else
                        objNewRow("ID") = objRow.Cells("BookingID").Value
                    End If
                    dtbData.Rows.Add(objNewRow)
                Next
                If TypeOf objCurrentReportSetup Is InactiveGroups Then
                    spcParameters.Add("@ReservationList", SqlDbType.NVarChar).Value = dstBookings.GetXml
                Else
                    spcParameters.Add("@BookingList", SqlDbType.NVarChar).Value = dstBookings.GetXml
                End If
                spcParameters.Add("@StatusID", SqlDbType.Int).Value = objChangeStatus.StatusID
                ' The reconfirm date and cancellation fields are added only when the dialog calls
                ' for them, so the procedure receives only the parameters that apply.
                If objChangeStatus.ReconfirmDate Then spcParameters.Add("@ReconfirmDate", SqlDbType.DateTime).Value = objChangeStatus.StatusDate
                If objChangeStatus.StatusType = BookingStatusType.Cancelled Then
                    spcParameters.Add("@CancelBy", SqlDbType.NVarChar).Value = objChangeStatus.CancelledBy
                    spcParameters.Add("@CancelReason", SqlDbType.NVarChar).Value = objChangeStatus.CancelReason
                    spcParameters.Add("@CancelDate", SqlDbType.DateTime).Value = GetNowOffSet()
                    spcParameters.Add("@CancelReasonID", SqlDbType.Int).Value = objChangeStatus.CancelReasonID
                End If
                spcParameters.Add("@UpdateReservationStatus", SqlDbType.Bit).Value = objChangeStatus.UpdateReservationStatus
                spcParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                spcParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
                ' The procedure returns one row per processed item, sorted by Date, Start and
                ' Room. The filters below rely on that result.
                Dim dtvBookings As DataView = objData.Retrieve("tellera_RES_NavigatorTools_ChangeBooking_Status", "Date, Start, Room", spcParameters)
                ' The data component is released here. The returned view is still used afterwards.
                objData.Dispose() : objData = Nothing : spcParameters = Nothing
                If Not TypeOf objCurrentReportSetup Is InactiveGroups Then
                    ' Rows with Changed = 0 were not updated. Any such row switches the final
                    ' message to the conflict warning.
                    dtvBookings.RowFilter = "Changed = 0"
                    If dtvBookings.Count > 0 Then blnLockedBookings = True
                    If objChangeStatus.StatusType = BookingStatusType.Cancelled Then
                        ' For cancellations, rows that carry a PAMID are passed with the grid to
                        ' the parent form's UpdatePAM.
                        dtvBookings.RowFilter = "PAMID Is Not Null"
                        If dtvBookings.Count > 0 Then CType(MdiParent, BaseForm).UpdatePAM(dgvBookings, dtvBookings)
                    End If
                End If
                ' The grid is reloaded before the message so it already shows the new statuses
                ' when the user reads it.
                FillBookings(True)
                If Not blnLockedBookings Then
                    MessageBox.Show("Changes made successfully.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("One or more Bookings could not be changed due to a conflict.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            ' The dialog is disposed whether the user confirmed it or cancelled it.
            objChangeStatus.Dispose()
            objChangeStatus = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Restores the cursor even when the change fails, since the wait cursor is set only
            ' after confirmation.
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub Email()
        Try
            If dgvBookings.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            ' Collects the BookingID of every selected row and hands the whole list to the parent
            ' form in one call.
            Dim lstBookingIDs As New List(Of Integer)
            For Each objRow As DataGridViewRow In dgvBookings.SelectedRows
                lstBookingIDs.Add(CInt(objRow.Cells("BookingID").Value))
            Next
            CType(MdiParent, BaseForm).EmailBookings(lstBookingIDs)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EnableButtons()
        Try
            ' Go To stays enabled for zero or one selected row. With zero, GoToBooking reports the
            ' selection message. With two or more, it is disabled because navigation uses a single
            ' row.
            btnGoTo.Enabled = (dgvBookings.SelectedRows.Count <= 1)
            Dim blnEnable As Boolean = True
            ' For room bookings, one selected row that is date-locked, lacks room or status
            ' access, is invoiced, or is a cross-list child disables Change Status. The loop stops
            ' at the first such row, and an empty selection leaves the button enabled.
            If Not TypeOf objCurrentReportSetup Is InactiveGroups AndAlso Not TypeOf objCurrentReportSetup Is InactiveWebTemplates Then
                For Each objRow As DataGridViewRow In dgvBookings.SelectedRows
                    If DateIsLocked(CDate(objRow.Cells("Date").Value)) OrElse objRow.Cells("RoomAccess").Value = 0 OrElse objRow.Cells("StatusAccess").Value = 0 OrElse objRow.Cells("Invoiced").Value <> 0 OrElse objRow.Cells("ParentCrossListBookingID").Value <> 0 Then
                        blnEnable = False
                        Exit For
                    End If
                Next
            End If
            btnChangeStatus.Enabled = blnEnable
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
