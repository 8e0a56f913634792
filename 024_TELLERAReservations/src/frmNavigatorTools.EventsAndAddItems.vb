' Handles the control events of the navigator tools wizard form, builds the form, and saves new
' booking detail items. Many handlers change a control's state and then call EnableNext so the
' wizard's Next button is checked again. The constructor copies its arguments into form fields,
' checks the radio button for the requested Tool (or sets blnShowMenuPanel for Tool.None), and
' calls FillForm last. AddItems picks its stored procedure parameters by the category code of the
' selected category row, runs one procedure, and then calls ItemsAddedUpdateERS. Both ERS methods
' ask the database whether a meeting sync is needed, and only then call PAMUpdate.SyncERSMeeting
' with the start times it returned.
Option Explicit On

Imports System.ComponentModel
Imports System.Security.Permissions

Imports TELLERA.Common.Functions.Data
Imports TELLERA.Common.Functions.FileHandler
Imports TELLERA.Common.Functions.Modifiers
Imports TELLERA.Common.Functions.Validation
Imports TELLERA.Common.SharedWindows.Reports
Imports TELLERA.Configuration
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls.ComboBox
Imports TELLERA.Common.Controls.DateTimePicker
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Kernel
Imports TELLERA.Common.ReservationManager

Partial Public Class frmNavigatorTools
    Inherits GenericForm
    ''' <summary>
    ''' Re-entry guard for the rdoRoomSearch/rdoSpecificRoom pair; its handler sets it to True and
    ''' resets it to False at the end.
    ''' </summary>
    Private blnSettingRoomOption As Boolean
    ''' <summary>
    ''' Re-entry guard for the rdoCopyToNewReservation/rdoCopyToReservationID pair, used the same
    ''' way as blnSettingRoomOption.
    ''' </summary>
    Private blnSettingCopyTarget As Boolean

    ''' <summary>
    ''' IDs sent as XML by ItemsDeletedUpdateERS; while the list is empty that method does no
    ''' database work.
    ''' </summary>
    Private ersSODIDs As New List(Of Integer)

    ''' <summary>
    ''' The teardown amount and its unit can be edited only while teardown is checked, and
    ''' EnableNext then re-checks whether the wizard may go on.
    ''' </summary>
    Private Sub chkTeardown_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkTeardown.CheckedChanged
        Try
            txtTeardownHoursMinutes.Enabled = chkTeardown.Checked
            cboTeardownHoursMinutes.Enabled = chkTeardown.Checked
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both the user's commit and SelectedValueValidated, so the precision follows any
    ''' validated change. Only the item "Minutes" gives whole numbers; any other item allows two
    ''' decimals, e.g. 1.25 hours.
    ''' </summary>
    Private Sub cboHoursMinutes_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles cboHoursMinutes.SelectionChangeCommitted, cboHoursMinutes.SelectedValueValidated
        Try
            If cboHoursMinutes.SelectedItem = "Minutes" Then
                txtNumberOfHoursMinutes.DecimalPlaces = 0
            Else
                txtNumberOfHoursMinutes.DecimalPlaces = 2
            End If
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same unit rule as cboHoursMinutes, applied to the setup amount.
    ''' </summary>
    Private Sub cboSetupHoursMinutes_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles cboSetupHoursMinutes.SelectionChangeCommitted, cboSetupHoursMinutes.SelectedValueValidated
        Try
            If cboSetupHoursMinutes.SelectedItem = "Minutes" Then
                txtSetupHoursMinutes.DecimalPlaces = 0
            Else
                txtSetupHoursMinutes.DecimalPlaces = 2
            End If
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same unit rule as cboHoursMinutes, applied to the teardown amount.
    ''' </summary>
    Private Sub cboTeardownHoursMinutes_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles cboTeardownHoursMinutes.SelectionChangeCommitted, cboTeardownHoursMinutes.SelectedValueValidated
        Try
            If cboTeardownHoursMinutes.SelectedItem = "Minutes" Then
                txtTeardownHoursMinutes.DecimalPlaces = 0
            Else
                txtTeardownHoursMinutes.DecimalPlaces = 2
            End If
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every change of the conflict grid's selection reloads the conflict details through
    ''' GetConflictDetails.
    ''' </summary>
    Private Sub dgvConflict_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles dgvConflict.SelectionChanged
        GetConflictDetails()
    End Sub

    ''' <summary>
    ''' Which categories are selected feeds EnableNext, so it runs after the selection changes.
    ''' </summary>
    Private Sub btnSelectAllCategories_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectAllCategories.Click
        Try
            dgvDeleteBookingDetailCategories.SelectAll()
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnUnselectAllCategories_Click(sender As System.Object, e As System.EventArgs) Handles btnUnselectAllCategories.Click
        Try
            dgvDeleteBookingDetailCategories.ClearSelection()
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnSelectAllResources_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectAllResources.Click
        Try
            dgvDeleteItemResources.SelectAll()
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the selection can disable Next, so EnableNext runs after it.
    ''' </summary>
    Private Sub btnUnselectAllResources_Click(sender As System.Object, e As System.EventArgs) Handles btnUnselectAllResources.Click
        Try
            dgvDeleteItemResources.ClearSelection()
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reports that there are no booking details by throwing an exception into ErrorHandler, then
    ''' cancels and closes the form.
    ''' </summary>
    Private Sub tmrNoBookingDetails_Tick(sender As Object, e As EventArgs) Handles tmrNoBookingDetails.Tick
        Try

            ' The timer is turned off before the throw, so the message and close happen on one
            ' tick only.
            tmrNoBookingDetails.Enabled = False

            Throw New Exception("No Booking Details exist.", TELLERAException)

        Catch ex As Exception
            ErrorHandler(ex)

            ' DialogResult.Cancel lets whoever opened the form tell that the tool did nothing.
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Try
    End Sub

    Private Sub rdoRoomSearch_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoRoomSearch.CheckedChanged, rdoSpecificRoom.CheckedChanged
        Try
            ' blnSettingRoomOption stops re-entry. Setting Checked below raises CheckedChanged again on both
            ' buttons, and the nested calls must do nothing. Whichever button raised the event
            ' ends up checked, and the room panel is enabled only for a specific room.
            If blnSettingRoomOption = False Then
                blnSettingRoomOption = True
                If sender Is rdoRoomSearch Then
                    rdoRoomSearch.Checked = True
                    rdoSpecificRoom.Checked = False
                    pnlRoom.Enabled = False
                Else
                    rdoRoomSearch.Checked = False
                    rdoSpecificRoom.Checked = True
                    pnlRoom.Enabled = True
                End If
                EnableNext()
                blnSettingRoomOption = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each edit of the temporary room description re-runs EnableNext.
    ''' </summary>
    Private Sub txtTempRoomDescription_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTempRoomDescription.TextChanged
        EnableNext()
    End Sub

    Private Sub btnSearchRoom_Click(sender As System.Object, e As System.EventArgs) Handles btnSearchRoom.Click
        SelectRoom()
    End Sub

    Private Sub rdoCopyToNewReservation_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoCopyToNewReservation.CheckedChanged, rdoCopyToReservationID.CheckedChanged
        Try
            ' blnSettingCopyTarget guards against the same re-entry for the copy-target pair. The sender is
            ' forced to checked, and its partner is cleared.
            If blnSettingCopyTarget = False Then
                blnSettingCopyTarget = True
                ' The cast requires both handled controls to be Common.Controls.RadioButton; any
                ' other sender type throws and goes to ErrorHandler.
                CType(sender, Common.Controls.RadioButton).Checked = True
                ' Select Case True runs the first Case whose test is true, which here is the
                ' sender's identity.
                Select Case True

                    Case sender Is rdoCopyToNewReservation
                        rdoCopyToReservationID.Checked = False

                    Case sender Is rdoCopyToReservationID
                        rdoCopyToNewReservation.Checked = False

                End Select
                blnSettingCopyTarget = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnSearchCopyToReservationID_Click(sender As System.Object, e As System.EventArgs) Handles btnSearchCopyToReservationID.Click
        GetCopyToReservationID()
    End Sub

    ''' <summary>
    ''' Runs only while the items panel is shown. Setting dvwItems to Nothing discards the current
    ''' items view before SetFinalPanel runs again.
    ''' </summary>
    Private Sub chkItemsHideCancelledBookings_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkItemsHideCancelledBookings.CheckedChanged
        Try
            If pnlItems.Visible = True Then
                dvwItems = Nothing
                SetFinalPanel()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rows are gathered first and removed in a second loop, because removing rows while
    ''' enumerating SelectedRows changes the collection being walked.
    ''' </summary>
    Private Sub btnDeleteAttendee_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteAttendee.Click
        Try
            Dim lstToDelete As New List(Of DataGridViewRow)

            For Each curSelectedRow As DataGridViewRow In dgvAttendees.SelectedRows
                ' The grid's new-row placeholder cannot be removed, so it is skipped even when
                ' selected.
                If curSelectedRow.IsNewRow = False Then
                    lstToDelete.Add(curSelectedRow)
                End If
            Next

            For Each curDeleteRow As DataGridViewRow In lstToDelete
                dgvAttendees.Rows.Remove(curDeleteRow)
            Next

            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other select buttons, this one and its unselect partner neither call EnableNext
    ''' nor catch errors.
    ''' </summary>
    Private Sub btnReservationDiscountSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles btnReservationDiscountSelectAll.Click
        dgvReservationDiscountBookingDetails.SelectAll()
    End Sub

    Private Sub btnReservationDiscountUnselectAll_Click(sender As System.Object, e As System.EventArgs) Handles btnReservationDiscountUnselectAll.Click
        dgvReservationDiscountBookingDetails.ClearSelection()
    End Sub

    Private Sub btnDetails_Click(sender As System.Object, e As System.EventArgs) Handles btnDetails.Click
        SetResourceDetails()
    End Sub

    Private Sub dgvAttendees_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAttendees.CellValueChanged
        EnableNext()
    End Sub

    ''' <summary>
    ''' The building label and floor list are refreshed before EnableNext, so the check sees the new
    ''' building's floors.
    ''' </summary>
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
        SetBuildingLabel()
        SetFloors()
        EnableNext()
    End Sub

    Private Sub cboTimeZone_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles cboTimeZone.SelectionChangeCommitted, cboTimeZone.SelectedValueValidated
        EnableNext()
    End Sub

    Private Sub txtSearch_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSearch.TextChanged
        SetFilter()
    End Sub

    ''' <summary>
    ''' Rebinds the copy grid to a fresh ReservationCategoriesUsed(False) result each time the
    ''' checkbox changes.
    ''' </summary>
    Private Sub chkShowInactive_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowInactive.CheckedChanged
        Try
            dgvCopyReservationBookingDetails.DataSource = ReservationCategoriesUsed(False)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnImportAttendees_Click(sender As System.Object, e As System.EventArgs) Handles btnImportAttendees.Click
        ImportAttendees()
    End Sub

    Private Sub btnPrintImportFormat_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintImportFormat.Click
        PrintImportFormat()
    End Sub

    ''' <summary>
    ''' Copies the estimated count into the resource quantity, with a floor of 1. Example: a count
    ''' of 0 gives quantity 1, and a count of 25 gives 25.
    ''' </summary>
    Private Sub txtAddBookingDetailEstimatedCount_ValueValidated(sender As System.Object, e As System.EventArgs) Handles txtAddBookingDetailEstimatedCount.ValueValidated
        Try
            If txtAddBookingDetailEstimatedCount.Value = 0 Then
                txtResourceQuantity.Value = 1
            Else
                txtResourceQuantity.Value = txtAddBookingDetailEstimatedCount.Value
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the available grid does the same as the add button.
    ''' </summary>
    Private Sub btnPackagesAddSelected_Click(sender As Object, e As EventArgs) Handles btnPackagesAddSelected.Click, dgvPackagesAvailable.DoubleClick
        MovePackage(ListAction.AddSelected)
    End Sub

    Private Sub btnPackagesRemoveAll_Click(sender As Object, e As EventArgs) Handles btnPackagesRemoveAll.Click
        MovePackage(ListAction.RemoveAll)
    End Sub

    ''' <summary>
    ''' Double-clicking the selected grid does the same as the remove button.
    ''' </summary>
    Private Sub btnPackagesRemoveSelected_Click(sender As Object, e As EventArgs) Handles btnPackagesRemoveSelected.Click, dgvPackagesSelected.DoubleClick
        MovePackage(ListAction.RemoveSelected)
    End Sub

    ''' <summary>
    ''' The tab title shows how many features are selected. Example: 3 selected rows give "Features
    ''' (3)", and none gives "Features".
    ''' </summary>
    Private Sub dgvChangeRoomFeatures_SelectionChanged(sender As Object, e As EventArgs) Handles dgvChangeRoomFeatures.SelectionChanged
        Try
            If dgvChangeRoomFeatures.SelectedRows.Count = 0 Then
                tabFeatures.Text = "Features"
            Else
                tabFeatures.Text = "Features (" & dgvChangeRoomFeatures.SelectedRows.Count & ")"
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' InitializeComponent runs outside the Try, so the controls exist before any field or control
    ''' below is set.
    ''' </summary>
    Public Sub New(intID As Integer, intType As Tool, intReservationStatusID As Integer, strStatus As String, intRatePlan As Integer, strPAMID As String, blnKeepVCTogether As Boolean, blnChangeReservationStatus As Boolean, blnCourse As Boolean, intActualEnrollment As Integer)
        InitializeComponent()

        Try
            lblOldStatus.Text = "Current Reservation Status: " & strStatus
            intOldStatusID = intReservationStatusID
            intRatePlanID = intRatePlan
            intReservationID = intID
            intToolMode = intType
            ' A non-empty strPAMID turns on blnPAMID, which both ERS methods need before they
            ' query.
            blnPAMID = strPAMID <> String.Empty
            blnVCKeepTogether = blnKeepVCTogether
            blnCampusCourse = blnCourse
            intCourseActualEnrollment = intActualEnrollment

            ' Most tools only check their radio button here. ReservationDiscount and None also set
            ' the window title themselves.
            Select Case intToolMode
                Case Tool.AddBookingDetails
                    rdoAddBookingDetails.Checked = True

                Case Tool.AddItem
                    rdoAddItem.Checked = True

                Case Tool.ChangeBookingDateTime
                    rdoChangeBookingDateTime.Checked = True

                Case Tool.ChangeBookingStatus
                    rdoChangeBookingStatus.Checked = True

                Case Tool.ChangeRoom
                    rdoChangeBookingRooms.Text = "Change " & TELLERASettings.RoomTitlePlural
                    rdoChangeBookingRooms.Checked = True

                Case Tool.ChangeBookingMiscellaneous
                    rdoChangeBookingMiscelleous.Checked = True

                Case Tool.CopyBookingDetails
                    rdoCopyBookingDetails.Checked = True

                Case Tool.CopyReservation
                    rdoCopyReservation.Checked = True

                Case Tool.DeleteBookingDetails
                    rdoDeleteBookingDetails.Checked = True

                Case Tool.DeleteItem
                    rdoDeleteItem.Checked = True

                Case Tool.MoveBooking
                    rdoMoveBookings.Checked = True

                Case Tool.CopyBookings
                    rdoCopyBookings.Checked = True

                Case Tool.ReservationDiscount
                    ' The reservation is loaded here only to prefill the discount notes.
                    Dim objReservation As New Reservation
                    objReservation.Load(intReservationID)
                    txtReservationDiscountNotes.Text = objReservation.DiscountNotes
                    strToolMode = "Apply Reservation Discount"
                    EnableNext()
                    Me.Text = "(Reservation No. " & intReservationID & ") - " & strToolMode
                    hlpHelpProvider.SetHelpKeyword(Me, "")

                Case Tool.None
                    blnShowMenuPanel = True
                    Me.Text = "(Reservation No. " & intReservationID & ") - Pick A Wizard"

            End Select

            ' The confirmation checkbox stays hidden unless status changes are allowed; when
            ' shown, its default comes from the user's setting.
            If blnChangeReservationStatus Then
                chkSendConfirmation.Visible = True
                chkSendConfirmation.Checked = TELLERAUser.NavigatorBookingStatusChangeSendConfirmation
            End If

            ' FillForm runs after all fields and the tool radio button are set, so it sees the
            ' final mode.
            FillForm()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when blnPAMID is set, TELLERASettings.ExchangeRoomSyncLimit is above zero, the
    ''' database patch number is at least 201705231, and ersSODIDs holds at least one ID. This
    ''' method has no Try, so a failing query or sync reaches the caller.
    ''' </summary>
    Private Sub ItemsDeletedUpdateERS()
        If blnPAMID Then
            If TELLERASettings.ExchangeRoomSyncLimit > 0 Then
                If DataAccessComponent.PatchNumber >= 201705231 Then
                    If ersSODIDs.Count > 0 Then
                        Dim dac As New DataAccessComponent
                        Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
                        Dim soStarts As New List(Of Date)

                        prms.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                        ' GetIDsXML turns ersSODIDs into an XML list under the name "SODs" for the
                        ' @SODList parameter.
                        prms.Add("@SODList", SqlDbType.Xml).Value = GetIDsXML(ersSODIDs, "SODs")

                        Dim dtr As DataTableReader = dac.ExecuteReader("tellera_RES_Reservation_DeletedResources_CheckUpdateERS", prms)
                        Dim needsUpdate As Boolean

                        ' Each row adds its GMTStart (a null becomes Date.MinValue), but
                        ' needsUpdate keeps only the last row's flag. Example: three rows flagged
                        ' False, False, True sync with all three starts, while True, True, False
                        ' do not sync.
                        While dtr.Read
                            needsUpdate = CType(dtr("ItemsDeleted"), Boolean)
                            soStarts.Add(CDate(Nz(dtr("GMTStart"), Date.MinValue)))
                        End While

                        ' The reader and connection are released before the sync call and not in a
                        ' Finally, so an error in the read loop skips this cleanup.
                        dtr.Close()
                        dtr = Nothing
                        dac.Dispose()
                        dac = Nothing

                        If needsUpdate Then
                            Dim pum As New PAMUpdate
                            pum.SyncERSMeeting(intReservationID, soStarts)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same gates as ItemsDeletedUpdateERS except the ID-list check. It sends lastSODID instead of
    ''' a list, and its errors are caught here rather than passed to the caller.
    ''' </summary>
    Private Sub ItemsAddedUpdateERS()
        Try
            If blnPAMID Then
                If TELLERASettings.ExchangeRoomSyncLimit > 0 Then
                    If DataAccessComponent.PatchNumber >= 201705231 Then

                        Dim dac As New DataAccessComponent
                        Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
                        Dim soStarts As New List(Of Date)

                        prms.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                        prms.Add("@LastSODID", SqlDbType.Int).Value = lastSODID

                        Dim dtr As DataTableReader = dac.ExecuteReader("tellera_RES_Reservation_AddedResources_CheckUpdateERS", prms)
                        Dim needsUpdate As Boolean

                        ' As in the deletion check, every row adds a start time, and only the last
                        ' row's ItemsAdded flag decides whether to sync.
                        While dtr.Read
                            needsUpdate = CType(dtr("ItemsAdded"), Boolean)
                            soStarts.Add(CDate(Nz(dtr("GMTStart"), Date.MinValue)))
                        End While

                        dtr.Close()
                        dtr = Nothing
                        dac.Dispose()
                        dac = Nothing

                        If needsUpdate Then
                            Dim pam As New PAMUpdate
                            pam.SyncERSMeeting(intReservationID, soStarts)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#Region " (ADD/DELETE) Booking Detail Items "

    ''' <summary>
    ''' Returns True only after the stored procedure has run. A refused resource exclusion or any
    ''' exception returns False, the function's default value.
    ''' </summary>
    Private Function AddItems() As Boolean
        Dim dac As DataAccessComponent = Nothing
        Try
            dac = New DataAccessComponent
            Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection

            ' Column 2 of the selected category row holds the code that chooses the parameter set
            ' below.
            Dim dgrAddCategorySelected As DataGridViewRow = dgvAddItemCategories.RowSelected

            ' For CAT, RSO and RES, AllowResourceExclusions(True) must pass first. On False the
            ' method returns before anything is saved, and Finally still disposes dac.
            Select Case dgrAddCategorySelected.Cells(2).Value.ToString
                Case "CAT", "RSO", "RES"
                    If AllowResourceExclusions(True) = False Then Return False
            End Select

            ' SetPackageResources runs before dstResources is serialized below.
            SetPackageResources()
            ' The service order list is sent for every category code.
            prms.Add("@ServiceOrderList", SqlDbType.NVarChar).Value = GetItems(ItemType.ServiceOrders)
            ' A code not listed here adds no category parameters, but the procedure still runs
            ' with the common ones.
            Select Case dgrAddCategorySelected.Cells(2).Value.ToString
                Case "CAT", "RSO", "RES"
                    prms.Add("@ResourceList", SqlDbType.NVarChar).Value = dstResources.GetXml
                    prms.Add("@SelectionList", SqlDbType.NVarChar).Value = dstSelections.GetXml

                Case "ACT"
                    prms.Add("@ActivityStartTime", SqlDbType.DateTime).Value = timActivitiesStartTime.TimeSelected
                    prms.Add("@ActivityEndTime", SqlDbType.DateTime).Value = timActivitiesEndTime.TimeSelected
                    prms.Add("@Description", SqlDbType.NVarChar).Value = txtActivity.Text
                    ' CInt of a Boolean in Visual Basic gives -1 for True and 0 for False, so a
                    ' checked box sends -1.
                    prms.Add("@Internal", SqlDbType.Int).Value = CInt(chkInternalActivity.Checked)
                    prms.Add("@Notes", SqlDbType.NVarChar).Value = txtNotesActivity.Text

                Case "ATT"
                    ' Attendee rows with an empty Name are removed before saving. The grid's
                    ' new-row placeholder is left alone.
                    Dim lstToDelete As New List(Of DataGridViewRow)
                    For Each curDataRow As DataGridViewRow In dgvAttendees.Rows
                        If curDataRow.IsNewRow = False Then
                            If Nz(curDataRow.Cells("Name").Value, String.Empty) = String.Empty Then lstToDelete.Add(curDataRow)
                        End If
                    Next

                    For Each curDeleteRow As DataGridViewRow In lstToDelete
                        dgvAttendees.Rows.Remove(curDeleteRow)
                    Next
                    ' AcceptChanges commits the removals and edits in the table behind the grid
                    ' before dstAttendees is serialized.
                    CType(dgvAttendees.DataSource, DataView).Table.AcceptChanges()
                    prms.Add("@AttendeeList", SqlDbType.NVarChar).Value = dstAttendees.GetXml

                Case "NOT"
                    prms.Add("@Sequence", SqlDbType.Int).Value = txtSequenceNote.Value
                    ' As for activities, a checked box is sent as -1.
                    prms.Add("@Internal", SqlDbType.Int).Value = CInt(chkInternalNotes.Checked)
                    prms.Add("@Notes", SqlDbType.NVarChar).Value = txtNotesNote.Text

                ' Room items send every pricing field at once, whatever pricing method is
                ' selected.
                Case "ROM"
                    prms.Add("@Sequence", SqlDbType.Int).Value = txtSequenceRoom.Value
                    prms.Add("@Notes", SqlDbType.NVarChar).Value = txtNotesRoom.Text
                    prms.Add("@PricingMethodID", SqlDbType.Int).Value = cboPricingMethodRoom.SelectedValue
                    prms.Add("@DiscountPercent", SqlDbType.Real).Value = txtDiscountPercentRoom.Value
                    prms.Add("@UnitPrice", SqlDbType.Money).Value = txtUnitPriceRoom.Value
                    prms.Add("@MinCharge", SqlDbType.Money).Value = txtMinimumChargeRoom.Value
                    prms.Add("@MaxCharge", SqlDbType.Money).Value = txtMaxChargeRoom.Value
                    prms.Add("@HalfDayPrice", SqlDbType.Money).Value = txtHalfDayPriceRoom.Value
                    prms.Add("@FullDayPrice", SqlDbType.Money).Value = txtFullDayPriceRoom.Value
                    prms.Add("@FlatAmount", SqlDbType.Money).Value = txtFlatAmountRoom.Value
                    prms.Add("@Hours", SqlDbType.SmallMoney).Value = txtHoursRoom.Value

            End Select

            ' The user and notification source are added for every category code.
            prms.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            prms.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            prms.Add("@Source", SqlDbType.Int).Value = NotificationSource.None

            dac.Execute("tellera_RES_NavigatorTools_AddBookingDetailItems", prms)

            ' Runs only after a successful save. Its own errors are caught inside it, so the
            ' method still returns True.
            ItemsAddedUpdateERS()

            Return True

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' The connection is disposed on every path, including the early return for refused
            ' exclusions.
            If dac IsNot Nothing Then dac.Dispose()
        End Try
    End Function

#End Region

End Class
