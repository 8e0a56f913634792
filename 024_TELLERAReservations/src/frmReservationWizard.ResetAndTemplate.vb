' Resets the reservation wizard's inputs, applies a saved wizard template on top of them, sends
' the panel 2 list buttons to the handler for the checked room-selection mode, and opens helper
' dialogs for holidays and building hours. SetWizardTemplate first calls ResetWizard and then
' overlays the template's features and field defaults. The two methods share the flag
' blnWizardTemplateChanged: once it is set, ResetWizard no longer puts the template combo back to
' 0. When lblBooking is Nothing, dates, times, search method, building and rooms are reset and may
' be replaced by template values; otherwise they are kept. Errors go to ErrorHandler rather than
' propagating.
Imports TELLERA.Reports
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions
Imports TELLERA.Common.BaseObjects.Calendar
Imports TELLERA.Common.Controls
Imports TELLERA.Common.LocalData
Imports TELLERA.Outlook
Imports TELLERA.QueryRequestDtos
Imports TELLERA.AppFacadeTranslator
Imports System.Globalization
Imports TELLERA.Configuration

Partial Public Class frmReservationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Passsed to the wizard

    'Panel 2
    'Panel 3

    'Booking from Office Calendar

    'Reservation Wizard Template

    '************************** General Functions *************************
    Private Sub ViewHolidays()
        Try
            ' A selected date row is required; without one the user is told to highlight a row and
            ' no dialog opens.
            If dgvSelectedDates.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            ' The holidays dialog is built from the third cell of the selected date row and the
            ' building currently chosen in the building combo.
            Dim frmType As New Common.BaseObjects.frmHolidays(dgvSelectedDates.RowSelected.Cells(2).Value, cboBuilding.SelectedValue)
            frmType.ShowDialog(MdiParent)
            frmType.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The parameterless overload performs a full reset that includes dates, times and room
    ''' selection.
    ''' </summary>
    Private Sub ResetWizard()
        ResetWizard(True)
    End Sub
    ''' <summary>
    ''' With blnResetDateTimesRoom False, the selected dates, start and end times, search method,
    ''' building and room list are kept, while setup/teardown, room filters, capacity, status,
    ''' proximity code and feature selection are still reset.
    ''' </summary>
    Private Sub ResetWizard(ByVal blnResetDateTimesRoom As Boolean)
        Try
            'Panel1
            If Not blnWizardTemplateChanged AndAlso mcbWizardTemplate.SelectedValue <> 0 Then
                mcbWizardTemplate.SelectedValue = 0
            End If
            If blnResetDateTimesRoom Then
                ClearAllDates()
                ' After the dates are cleared, the calendar shows the month and year of
                ' GetTodayOffSet.
                calCalendar.SetCalendar(Common.Functions.GetTodayOffSet.Month, Common.Functions.GetTodayOffSet.Year)
            End If
            If blnResetDateTimesRoom Then
                timStartTime.TimeSelected = Variables.TELLERAUser.DefaultStartTime
                timEndTime.TimeSelected = Variables.TELLERAUser.DefaultEndTime
            End If
            chkDefaultSetupTeardown.Checked = True
            ' Setup and teardown go back to whole numbers in minutes, up to 1440.
            txtSetupHours.MaximumValue = 1440
            txtTeardownHours.MaximumValue = 1440
            txtSetupHours.DecimalPlaces = 0
            txtTeardownHours.DecimalPlaces = 0
            txtSetupHours.Value = 0
            txtTeardownHours.Value = 0
            ' The unit text is reset to Minutes so it matches the whole-minute limits set just
            ' above.
            cboSetupTeardown.Text = "Minutes"
            ' The search method comes from user settings; the Select Case has no Case Else, so a
            ' stored value other than Standard or BestFit leaves the radio buttons unchanged.
            If blnResetDateTimesRoom Then
                'Room selection method
                Select Case Variables.TELLERAUser.ReservationWizardSearchMethod
                    Case SearchMethod.Standard
                        rdoStandard.Checked = True
                    Case SearchMethod.BestFit
                        rdoBestFit.Checked = True
                End Select
                cboBuilding.BuildingViewType = Variables.TELLERAUser.DefaultBuildingType
                ' The building list is filled under the user's default view type before the
                ' default building ID is assigned, so the ID is set on a populated list, and
                ' SetRooms runs last so it sees that building.
                SetBuildings(True)
                SetSpecificRoom()
                cboBuilding.SelectedValue = Variables.TELLERAUser.DefaultBuildingID
                SetRooms()
            End If
            cboRoomType.SelectedValue = -1
            cboFloor.SelectedValue = -1
            cboSetupType.SelectedValue = -1
            txtCapacity.Value = 0
            ' Capacity stays disabled unless a template supplies a setup count while a setup type
            ' is selected.
            txtCapacity.Enabled = False
            ' A DefaultStatusID of 0 means no default status, so the combo is emptied with
            ' SelectNothing rather than being given 0.
            If Variables.TELLERAUser.DefaultStatusID = 0 Then
                cboStatus.SelectNothing()
            Else
                cboStatus.SelectedValue = Variables.TELLERAUser.DefaultStatusID
            End If
            calReconfirmDate.DateSelected = Nothing
            ' SetStatus runs only after both the status and the reconfirm date have been reset.
            SetStatus()

            txtProximityCode.Text = String.Empty

            'Unclick chosen features
            dgvFeatures.ClearSelection()

            'Set focus to start time
            timStartTime.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The parameterless overload is the non-initial path: it reads the template ID from the combo
    ''' and resets the wizard first.
    ''' </summary>
    Private Sub SetWizardTemplate()
        SetWizardTemplate(False)
    End Sub
    ''' <summary>
    ''' On initial load the template ID already in intWizardTemplateID is used and no reset happens;
    ''' otherwise the ID is taken from the combo and ResetWizard runs, resetting dates, times and
    ''' room only when lblBooking is Nothing.
    ''' </summary>
    Private Sub SetWizardTemplate(ByVal blnInitialLoad As Boolean)
        Try
            ' The flag is set before the ResetWizard call below so that the reset does not set the
            ' template combo back to 0.
            blnWizardTemplateChanged = True

            If Not blnInitialLoad Then
                intWizardTemplateID = mcbWizardTemplate.SelectedValue
                ResetWizard(lblBooking Is Nothing)
            End If

            ' A template ID of 0 means no template, so after the reset there is nothing to apply.
            If intWizardTemplateID = 0 Then Exit Sub

            Dim objWizardTemplate As New ReservationWizardTemplate
            objWizardTemplate.Load(intWizardTemplateID)

            tabRooms.SelectedTab = tabFeatures
            ' The filter limits the template's feature view to rows with Selected = 1, and each of
            ' their IDs is then selected in the features grid.
            objWizardTemplate.Features.RowFilter = "Selected = 1"
            For Each drv As DataRowView In objWizardTemplate.Features
                dgvFeatures.SelectItem(drv("ID"))
            Next

            tabRooms.SelectedTab = tabLocation

            ' Panel 3 data is loaded for a new reservation when intExistingReservationID is 0 and
            ' for added bookings otherwise; because this runs before the defaults loop, template
            ' defaults override whatever those methods put in the same controls.
            If intExistingReservationID = 0 Then
                SetPanel3MainData()
            Else
                SetPanel3AddBookingsMainData()
            End If

            chkVideoConference.Checked = objWizardTemplate.VideoConference

            'Defaults
            For Each drv As DataRowView In objWizardTemplate.Defaults
                ' Each default row is matched by its Field name, and unknown names are ignored. Nz
                ' turns a null Value into an empty string, so null and empty are both treated as
                ' "no value".
                Select Case drv("Field").ToString
                    Case Is = "StartTime"
                        If Nz(drv("Value"), String.Empty) <> String.Empty Then
                            timStartTime.TimeSelected = drv("Value")
                        ElseIf lblBooking Is Nothing Then
                            timStartTime.TimeSelected = Nothing
                        End If
                    Case Is = "EndTime"
                        If Nz(drv("Value"), String.Empty) <> String.Empty Then
                            timEndTime.TimeSelected = drv("Value")
                        ElseIf lblBooking Is Nothing Then
                            timEndTime.TimeSelected = Nothing
                        End If
                    Case Is = "SearchMethod"
                        ' Search method and building defaults apply only when lblBooking is
                        ' Nothing, the same condition under which ResetWizard resets them.
                        If lblBooking Is Nothing Then
                            If drv("Value") = SearchMethod.BestFit Then
                                rdoBestFit.Checked = True
                            Else
                                rdoStandard.Checked = True
                            End If
                        End If
                    Case Is = "BuildingID"
                        If lblBooking Is Nothing Then
                            ' The view type is set before the building ID, in the same order used
                            ' in ResetWizard.
                            cboBuilding.BuildingViewType = CInt(drv("BuildingViewType"))
                            cboBuilding.SelectedValue = drv("Value")
                        End If
                    Case Is = "StatusID"
                        If Nz(drv("Value"), String.Empty) <> String.Empty Then
                            ' Each combo default uses the same pattern: SelectNothingFlag is
                            ' turned off before a value is assigned, and SelectNothing is used
                            ' when the value is empty.
                            cboStatus.SelectNothingFlag = False
                            cboStatus.SelectedValue = drv("Value")
                        Else
                            cboStatus.SelectNothing()
                        End If
                        ' SetStatus runs after every status change, whether a value was assigned
                        ' or cleared.
                        SetStatus()
                    Case Is = "RoomTypeID"
                        If Nz(drv("Value"), String.Empty) <> String.Empty Then
                            cboRoomType.SelectNothingFlag = False
                            cboRoomType.SelectedValue = drv("Value")
                        Else
                            cboRoomType.SelectNothing()
                        End If
                    Case Is = "EventName"
                        ' The textbox shows the name with %1% replaced by strGroupName, while the
                        ' raw text is kept in strWizardTemplateEventName; for example, "Review
                        ' %1%" with group "Sales" shows "Review Sales".
                        txtEventName.Text = Nz(drv("Value"), String.Empty).ToString.Replace("%1%", strGroupName)
                        strWizardTemplateEventName = Nz(drv("Value"), String.Empty)
                    Case Is = "EventTypeID"
                        If Nz(drv("Value"), String.Empty) <> String.Empty Then
                            cboEventType.SelectNothingFlag = False
                            ' The event type is copied to both the main and the add-bookings event
                            ' type combos.
                            cboEventType.SelectedValue = drv("Value")
                            cboAddBookingsEventType.SelectNothingFlag = False
                            cboAddBookingsEventType.SelectedValue = drv("Value")
                        Else
                            cboEventType.SelectNothing()
                            cboAddBookingsEventType.SelectNothing()
                        End If
                    Case Is = "ReservationSourceID"
                        If Nz(drv("Value"), String.Empty) <> String.Empty Then
                            cboReservationSource.SelectNothingFlag = False
                            cboReservationSource.SelectedValue = drv("Value")
                        Else
                            cboReservationSource.SelectNothing()
                        End If
                    Case Is = "SetupTypeID"
                        If Nz(drv("Value"), String.Empty) <> String.Empty Then
                            cboSetupType.SelectNothingFlag = False
                            cboSetupType.SelectedValue = drv("Value")
                            cboRoomSetupType.SelectNothingFlag = False
                            cboRoomSetupType.SelectedValue = drv("Value")
                            cboAddBookingsSetupType.SelectNothingFlag = False
                            cboAddBookingsSetupType.SelectedValue = drv("Value")
                        Else
                            ' An empty setup type sets cboSetupType to -1, as ResetWizard does,
                            ' while the other two setup type combos use SelectNothing.
                            cboSetupType.SelectedValue = -1
                            cboRoomSetupType.SelectNothing()
                            cboAddBookingsSetupType.SelectNothing()
                        End If
                    Case Is = "SetupCount"
                        If Nz(drv("Value"), String.Empty) <> String.Empty Then
                            ' Capacity is filled and enabled only if cboSetupType already holds a
                            ' value other than Constants.EMSIDNothing, so the result depends on
                            ' the SetupTypeID row coming earlier in Defaults. A non-numeric value
                            ' makes CDbl throw, which ends the loop in ErrorHandler.
                            If cboSetupType.CheckValueSelected <> Constants.EMSIDNothing Then
                                txtCapacity.Value = CDbl(drv("Value"))
                                txtCapacity.Enabled = True
                            End If
                            txtSetupCount.Value = CDbl(drv("Value"))
                            txtAddBookingsSetupCount.Value = CDbl(drv("Value"))
                        Else
                            txtCapacity.Value = 0
                            txtSetupCount.Value = 0
                            txtAddBookingsSetupCount.Value = 0
                        End If
                End Select
            Next
            'Set Rooms
            If lblBooking Is Nothing Then SetRooms()

            ' For templates that prompt for a date, confirming the picker adds the chosen day and
            ' the NumberOfDays - 1 days after it; for example, a pick of the 10th with
            ' NumberOfDays 3 adds the 10th, 11th and 12th. With NumberOfDays 0 or 1 the loop is
            ' empty, and cancelling adds no dates.
            If lblBooking Is Nothing AndAlso objWizardTemplate.PromptForDate Then
                Dim dtePicker As New frmDatePicker
                If dtePicker.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Dim objDates As New ArrayList
                    Dim dteDate As Date = dtePicker.DateSelected
                    objDates.Add(dteDate)
                    calCalendar.AddDate(dteDate)
                    For intCount As Integer = 1 To objWizardTemplate.NumberOfDays - 1
                        objDates.Add(dteDate.AddDays(intCount))
                    Next
                    calCalendar.AddDates(objDates)
                    ' The calendar moves to the picked date so the added range is visible.
                    calCalendar.GoToDate(dteDate)
                End If
                dtePicker.Dispose()
                dtePicker = Nothing
            End If
            SetRequiredField(CType(-1, ReservationRequiredFields))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    '************************* Panel 2 Functions **************************
    Private Sub btnAddAll_Click(sender As Object, e As EventArgs) Handles btnAddAll.Click
        MoveDatesSpecificRoom(ListAction.AddAll)
    End Sub
    ''' <summary>
    ''' Double-clicking the available grid behaves the same as Add Selected; if no mode radio is
    ''' checked, nothing happens.
    ''' </summary>
    Private Sub AddSelected_Click(sender As Object, e As EventArgs) Handles dgvAvailable.DoubleClick, btnAddSelected.Click
        If rdoStandard.Checked Then
            MoveRoomsStandard(ListAction.Add)
        ElseIf rdoBestFit.Checked Then
            MoveRoomsBestFit(ListAction.Add)
        ElseIf rdoSpecificRoom.Checked Then
            MoveDatesSpecificRoom(ListAction.Add)
        End If
    End Sub
    Private Sub RemoveSelected_Click(sender As Object, e As EventArgs) Handles dgvSelected.DoubleClick, btnRemoveSelected.Click
        If rdoStandard.Checked Then
            MoveRoomsStandard(ListAction.Remove)
        ElseIf rdoBestFit.Checked Then
            MoveRoomsBestFit(ListAction.Remove)
        ElseIf rdoSpecificRoom.Checked Then
            MoveDatesSpecificRoom(ListAction.Remove)
        End If
    End Sub
    Private Sub btnRemoveAll_Click(sender As Object, e As EventArgs) Handles btnRemoveAll.Click
        If rdoStandard.Checked Then
            MoveRoomsStandard(ListAction.RemoveAll)
        ElseIf rdoBestFit.Checked Then
            MoveRoomsBestFit(ListAction.RemoveAll)
        ElseIf rdoSpecificRoom.Checked Then
            MoveDatesSpecificRoom(ListAction.RemoveAll)
        End If
    End Sub
    Private Sub btnBuildingHours_Click(sender As Object, e As EventArgs) Handles btnBuildingHours.Click
        GetBuildingHours()
    End Sub
    Private Sub btnRoomInfo_Click(sender As Object, e As EventArgs) Handles btnRoomInfo.Click
        GetRoomInfo()
    End Sub
    ''' <summary>
    ''' Both grids share this handler, and the panel 2 buttons are refreshed only while panel 2 is
    ''' visible.
    ''' </summary>
    Private Sub dgvAvailable_SelectionChanged(sender As Object, e As EventArgs) Handles dgvAvailable.SelectionChanged, dgvSelected.SelectionChanged
        Try
            If pnlWizard2.Visible Then
                SetPanel2Buttons()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub dgvAvailable_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles dgvAvailable.MouseUp
        ' The static flag persists across calls and keeps a nested MouseUp from reopening room
        ' info while GetRoomInfo is still running; only a right click on the available grid opens
        ' it.
        Static blnShowingRoomInfo As Boolean
        Try
            If Not blnShowingRoomInfo Then
                blnShowingRoomInfo = True
                If sender Is dgvAvailable AndAlso e.Button = MouseButtons.Right Then
                    GetRoomInfo()
                End If
                blnShowingRoomInfo = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub dgvConflict_SelectionChanged(sender As Object, e As EventArgs) Handles dgvConflict.SelectionChanged
        ' Conflict details are loaded only when a row is selected and the grid is visible, and the
        ' grid is made the active control first.
        If dgvConflict.RowSelected IsNot Nothing AndAlso dgvConflict.Visible Then
            Me.ActiveControl = dgvConflict
            GetConflictDetails()
        End If
    End Sub

    '************************* Panel 3 Functions **************************
    Private Sub splPanel2_SplitterMoved(sender As Object, e As SplitterEventArgs)
        Try
            ' The splitter position is saved to the user's settings on every move.
            Variables.TELLERAUser.ReservationWizardPanel2SplitterPosition = splPanel2.SplitterDistance
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds dsRoomDates on first use or empties it afterwards, then adds one row per selected
    ''' calendar date, formatted with the user's short date format and with "( )" as the room text;
    ''' RoomID and HasSyncMailboxes are left unset.
    ''' </summary>
    Private Sub GetBestFitDates()
        Dim datDate As Date
        Dim drwNewRow As DataRow

        If dsRoomDates Is Nothing Then
            dsRoomDates = New DataSet("RoomDates")
            dsRoomDates.Tables.Add("Data")
            ' Attribute mapping makes XML output of the DataSet write each column as an attribute
            ' of its Data element.
            dsRoomDates.Tables("Data").Columns.Add("Date", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            dsRoomDates.Tables("Data").Columns.Add("Room", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            dsRoomDates.Tables("Data").Columns.Add("RoomID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
            dsRoomDates.Tables("Data").Columns.Add("HasSyncMailboxes", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
        Else
            ' Clear removes the rows but keeps the table and its columns for reuse.
            dsRoomDates.Clear()
        End If

        For Each datDate In calCalendar.DatesSelected
            drwNewRow = dsRoomDates.Tables("Data").NewRow()
            drwNewRow("Date") = Format(datDate, Variables.TELLERAUser.FormatDateShort)
            drwNewRow("Room") = "( )"
            dsRoomDates.Tables("Data").Rows.Add(drwNewRow)
        Next
    End Sub
    Private Sub GetBuildingHours()
        Try
            Dim intBuildingID As Integer
            Dim drwRow As DataGridViewRow
            drwRow = dgvAvailable.RowSelected
            ' In specific-room mode the building comes from the building combo; otherwise it comes
            ' from the BuildingID cell of the selected available row, and with no row selected the
            ' access throws and goes to ErrorHandler.
            If rdoSpecificRoom.Checked Then
                intBuildingID = cboBuilding.SelectedValue
            Else
                intBuildingID = drwRow.Cells("BuildingID").Value
            End If
            Dim frmHours As New frmBuildingHours
            frmHours.BuildingID = intBuildingID
            ' The hours dialog receives both the building and the currently selected calendar
            ' dates.
            frmHours.Dates = calCalendar.DatesSelected
            frmHours.ShowDialog(Me.MdiParent)
            frmHours.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
