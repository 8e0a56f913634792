' Event handlers and helpers for the reservation wizard form, covering date and time selection,
' location and room choices, setup and teardown amounts, and the user's saved preferences. Most
' handlers pass straight to form-wide routines such as SetRequiredField, SetRooms, SetVCTimes and
' ValidatePanel, so control and data move through the shared controls and fields rather than
' through return values. Every user edit to dates or times sets blnManualDateTimeChange, and
' picking calendar days clears blnDatePatternSelection, which SelectDatePattern can set.
' Preferences are written to Variables.TELLERAUser when menus are toggled and again when the form
' closes, and the setup and teardown unit combo sets the limits that Exceeds24Hours checks.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.AppFacadeTranslator
Imports System.Collections.Generic
Imports System.Linq
Imports Button = TELLERA.Common.Controls.Button
Imports ComboBox = TELLERA.Common.Controls.ComboBox
Imports Label = TELLERA.Common.Controls.Label
Imports Panel = System.Windows.Forms.Panel
Imports RadioButton = TELLERA.Common.Controls.RadioButton
Imports TabControl = System.Windows.Forms.TabControl
Imports TabPage = System.Windows.Forms.TabPage
Imports MenuItem = System.Windows.Forms.MenuItem

Partial Public Class frmReservationWizard
    Inherits GenericForm

#Region "Class level fields"

#End Region

#Region "Form Properties"

    Public ReadOnly Property BookingDate() As Date
        Get
            ' Only the first entry of DatesSelected is used, so at least one date must be
            ' selected, and with several dates the booking date comes from the first one only.
            Return Functions.CombineDateTime(CType(calCalendar.DatesSelected.Item(0), Date), timStartTime.TimeSelected)
        End Get
    End Property

    Public ReadOnly Property RoomID() As Integer
        Get
            ' Exposes the specific room chosen in the wizard, as held in intSpecificRoomID.
            Return intSpecificRoomID
        End Get
    End Property

    Public ReadOnly Property NavigatorForm() As frmNavigator
        Get
            Return Me.frmNavigator
        End Get
    End Property


#End Region

#Region "Button Clicks"

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing raises FormClosing, which saves the preferences and disposes the data views.
        Me.Close()
    End Sub

#End Region

#Region "Menu Item Clicks"

    'END USER OPTIONS MENU

    Private Sub mnuShowAvailableAllDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuShowAvailableAllDay.Click
        Try
            ' The check is flipped first and then stored, so the saved preference always matches
            ' what the menu shows.
            mnuShowAvailableAllDay.Checked = Not mnuShowAvailableAllDay.Checked
            Variables.TELLERAUser.ReservationWizardAvailableAllDay = mnuShowAvailableAllDay.Checked
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuSortRoomsBySequence_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSortRoomsBySequence.Click
        Try
            mnuSortRoomsBySequence.Checked = Not mnuSortRoomsBySequence.Checked
            Variables.TELLERAUser.ReservationWizardSortRoomsByBookSequence = mnuSortRoomsBySequence.Checked
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Panel Workflows"

    'PICK DATES

#Region "PanelCalendarButtons"

    'RESIZE PANEL
    Private Sub pnlCalendarButtons_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles pnlCalendarButtons.Resize
        ' The calendar buttons are laid out again each time the panel changes size.
        SetCalendarButtons()
    End Sub

#End Region

#Region "Calendar"

    Private Sub btnClearMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearMonth.Click
        ClearMonth()
        ' Clearing dates counts as a manual change, like day clicks, time edits and date patterns
        ' elsewhere in this file.
        blnManualDateTimeChange = True
    End Sub

    Private Sub btnClearAllDates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearAllDates.Click
        ClearAllDates()
        blnManualDateTimeChange = True
    End Sub

    Private Sub calCalendar_Updated() Handles calCalendar.Updated
        ' Updated fires on every change to the calendar, so the selected-dates list is rebuilt
        ' from it each time.
        SetSelectedDates()
    End Sub

    Private Sub calCalendar_DayClicked() Handles calCalendar.ManuallyUpdated
        blnManualDateTimeChange = True
        ' A hand-picked day means the dates no longer come only from a date pattern, so the
        ' pattern flag is cleared.
        blnDatePatternSelection = False
    End Sub

    Private Sub timStartTime_ManuallyChanged() Handles timStartTime.ManuallyChanged, timEndTime.ManuallyChanged
        ' One handler serves both the start and end pickers.
        blnManualDateTimeChange = True
    End Sub

#End Region

    'FILL FORM
    Private Sub frmReservationWizard_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Activated fires each time the form regains focus, so this flag decides whether the
            ' hoteling values are loaded on that pass.
            If blnLoadHotelingValues = True Then
                GetGroupHotelingValues()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    'END FILL FORM
    Private Sub frmReservationWizard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            'SET PREFS
            Variables.TELLERAUser.ReservationWizardSetupTeardown = cboSetupTeardown.Text

            ' The search method is stored only when lblBooking and objWebRequest are both Nothing
            ' and the specific-room option is off; if neither radio is checked, nothing is written
            ' and the old preference stays.
            If (lblBooking Is Nothing AndAlso objWebRequest Is Nothing) AndAlso rdoSpecificRoom.Checked = False Then
                If rdoStandard.Checked Then
                    Variables.TELLERAUser.ReservationWizardSearchMethod = SearchMethod.Standard
                ElseIf rdoBestFit.Checked Then
                    Variables.TELLERAUser.ReservationWizardSearchMethod = SearchMethod.BestFit
                End If
            End If

            ' Same mapping as mnuNumber_Click, with unlimited stored as 0; if no item is checked,
            ' the saved count is left unchanged.
            If mnu1000.Checked Then
                Variables.TELLERAUser.ReservationNumberOfRooms = 1000
            ElseIf mnu2500.Checked Then
                Variables.TELLERAUser.ReservationNumberOfRooms = 2500
            ElseIf mnu5000.Checked Then
                Variables.TELLERAUser.ReservationNumberOfRooms = 5000
            ElseIf mnuUnlimited.Checked Then
                Variables.TELLERAUser.ReservationNumberOfRooms = 0
            End If

            'DISPOSE OF DATAVIEWS
            If Not dvwRoomDates Is Nothing Then
                ' Setting each view to Nothing after Dispose keeps these checks from disposing it
                ' twice if this handler runs again.
                dvwRoomDates.Dispose()
                dvwRoomDates = Nothing
            End If

            If Not dvwRoomDatesConflict Is Nothing Then
                dvwRoomDatesConflict.Dispose()
                dvwRoomDatesConflict = Nothing
            End If

            If Not dvwRoomDatesDates Is Nothing Then
                dvwRoomDatesDates.Dispose()
                dvwRoomDatesDates = Nothing
            End If

            If Not dvwUDFs Is Nothing Then
                dvwUDFs.Dispose()
                dvwUDFs = Nothing
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    'FILL FORM
    Private Sub frmReservationWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

#End Region

#Region "List Choices"

    Private Sub chkDefaultSetupTeardown_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' With defaults on, the three custom inputs are disabled and both amounts are zeroed, so
        ' the 24-hour check in the time handler has nothing extra to count.
        txtSetupHours.Enabled = Not chkDefaultSetupTeardown.Checked
        txtTeardownHours.Enabled = Not chkDefaultSetupTeardown.Checked
        cboSetupTeardown.Enabled = Not chkDefaultSetupTeardown.Checked
        If cboSetupTeardown.Enabled Then
            cboSetupTeardown.Focus()
        Else
            txtSetupHours.Value = 0
            txtTeardownHours.Value = 0
        End If

    End Sub

#Region "Selected Dates"

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        RemoveSelectedDates()
    End Sub

#End Region

#End Region

#Region "Space Requirements"

#Region "Facilities and Features"

#Region "Location and Capacity Requirement"

    ''' <summary>
    ''' The building list is refreshed before the specific room and before any building is chosen.
    ''' The user's default building is selected, or else the first one, and then the time zone is
    ''' chosen the same way.
    ''' </summary>
    Private Sub cboLocation_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            'GET SPECIFIC ROOM'S SETUP BEST DETAILS IF NOT NULL AND SELECTED
            SetBuildings(True)
            ' Runs after SetBuildings so the room is checked against the new location's buildings.
            SetSpecificRoom()

            If cboBuilding.Enabled Then
                ' An empty building list takes the other branch, which disables and clears the
                ' time zone.
                If cboBuilding.DataSource.Count <> 0 Then
                    'SET THE BUILDING
                    cboBuilding.SelectedValue = Variables.TELLERAUser.DefaultBuildingID
                    ' If the default building is not in this location's list, SelectedValue stays
                    ' Nothing and the first building is used.
                    If cboBuilding.SelectedValue = Nothing Then
                        cboBuilding.SelectedIndex = 0
                    End If
                    'REFRESH ROOM LIST-BUILDING CHANGE CODE SHOULD DO THIS BUT IT DOESN'T
                    SetRooms()

                    'SET TIME ZONES IF ANY BUILDINGS EXIST FOR THAT LOCATION
                    lblTimeZone.Enabled = True
                    cboTimeZone.Enabled = True
                    ' The count check keeps the combo from selecting a value in an empty time zone
                    ' list.
                    If CType(cboTimeZone.DataSource, DataView).Count <> 0 Then
                        cboTimeZone.SelectedValue = Variables.TELLERAUser.TimeZoneID
                        If cboTimeZone.SelectedValue = Nothing Then
                            SelectFirstTimeZone()
                        End If
                    End If
                Else
                    'CLEAR TIME ZONES IF NO BUILDINGS EXIST FOR LOCATION
                    lblTimeZone.Enabled = False
                    cboTimeZone.Enabled = False
                    ' An index of -1 leaves no time zone selected.
                    cboTimeZone.SelectedIndex = -1
                End If

                cboBuilding.Focus()
            End If


        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboSetupType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSetupType.SelectionChangeCommitted, cboSetupType.SelectedValueValidated
        Try
            ' A value of -1 counts as no setup type, which disables capacity and resets it to its
            ' default; any other value enables capacity and moves focus to it.
            Dim blnCapacity As Boolean = Not cboSetupType.SelectedValue = (-1)
            txtCapacity.Enabled = blnCapacity
            If blnCapacity Then
                txtCapacity.Focus()
            Else
                txtCapacity.Value = txtCapacity.DefaultValue
            End If
            ' Each handler passes its own fixed code to SetRequiredField: -10 setup type, -11
            ' floor, -12 room type, -13 temporary description, -14 time zone, -15 and -16 the time
            ' pickers.
            SetRequiredField(-10)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboRoomType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRoomType.SelectionChangeCommitted, cboRoomType.SelectedValueValidated
        SetRequiredField(-12)
    End Sub

    Private Sub cboFloor_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFloor.SelectionChangeCommitted, cboFloor.SelectedValueValidated
        SetRequiredField(-11)
    End Sub

    Private Sub txtTempRoomDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTempRoomDescription.TextChanged
        SetRequiredField(-13)
    End Sub

    Private Sub rdoSpecificRoom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Switching to or from a specific room resets which search options apply.
        SetSearchMethod()
    End Sub

    Private Sub cboBuilding_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBuilding.DataSourceChanged
        ' The building label is refreshed whenever the list is replaced.
        SetBuildingLabel()
    End Sub

    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
        ' A new building changes the room list and the VC times, so both are refreshed.
        SetRooms()
        SetVCTimes()
    End Sub

    Private Sub btnSearchRoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchRoom.Click
        SelectSpecificRoom()
    End Sub

#End Region

#End Region

#End Region

#Region "Purpose & Status"

    Private Sub cboStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.SelectionChangeCommitted, cboStatus.SelectedValueValidated
        ' SetStatus runs first so the reconfirm date's enabled state is current before focus is
        ' decided.
        SetStatus()
        If calReconfirmDate.Enabled = True Then calReconfirmDate.Focus()
    End Sub

#End Region

#Region "Time Frame"

#Region "Common Button Clicks"

    Private Sub btnDatePattern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDatePattern.Click
        SelectDatePattern()
    End Sub

    Private Sub dgvSelectedDates_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSelectedDates.DoubleClick, btnGoToDate.Click
        ' Double-clicking a row and the Go To button share one routine.
        GoToSelectedDate()
    End Sub

#End Region

#Region "End Time"

    Private Sub cboTimeZone_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTimeZone.SelectionChangeCommitted, cboTimeZone.SelectedValueValidated
        ''GRAB THE TIME ZONE ID
        intTimeZoneID = CInt(cboTimeZone.CheckValueSelected)
        SetRequiredField(-14)
        SetVCTimes()
    End Sub

#End Region

#Region "Reconfirm Date"

    Private Sub calReconfirmDate_DateValidated() Handles calReconfirmDate.DateValidated
        Try
            ' An empty date skips the check, but the Next button is still re-evaluated.
            If Not calReconfirmDate.DateSelected = Nothing Then
                ' A date earlier than GetTodayOffSet is rejected: the message is shown, the date
                ' is cleared and focus goes back, so the invalid value never stays in place.
                If calReconfirmDate.DateSelected < TELLERA.Common.Functions.GetTodayOffSet() Then
                    MessageBox.Show("Reconfirm Date cannot be prior to today.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    calReconfirmDate.DateSelected = Nothing
                    calReconfirmDate.Focus()
                End If
            End If

            btnNext.Enabled = ValidatePanel()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

#Region "Time Frame Detail"

    ''' <summary>
    ''' Both pickers share this handler. lblNextDay is shown only when both times are set and the
    ''' end is not after the start, for example 22:00 to 02:00, or 09:00 to 09:00.
    ''' </summary>
    Private Sub timStartTime_Updated() Handles timEndTime.Updated, timStartTime.Updated
        Try
            btnNext.Enabled = ValidatePanel()

            ' A time of Nothing or of that default both count as no time chosen, which hides the
            ' label.
            If timStartTime.TimeSelected <> Nothing AndAlso timStartTime.TimeSelected <> #12/30/1899# Then   ' the default time
                If timEndTime.TimeSelected <> Nothing AndAlso timEndTime.TimeSelected <> #12/30/1899# Then
                    If timEndTime.TimeSelected <= timStartTime.TimeSelected Then
                        lblNextDay.Visible = True
                    Else
                        lblNextDay.Visible = False
                    End If
                Else
                    lblNextDay.Visible = False
                End If
            Else
                lblNextDay.Visible = False
            End If
            SetRequiredField(-16)
            SetRequiredField(-15)

            'CHECK END AND/OR START TIME.  CAN'T BE MORE THAN 24 HOURS IF SETUP OR TEARDOWN IS BEING USED
            If Not chkDefaultSetupTeardown.Checked AndAlso Exceeds24Hours() Then
                txtSetupHours.Value = 0
                txtTeardownHours.Value = 0
                txtSetupHours.Focus()
                ' The handler's own Catch takes this exception, so the message reaches
                ' Functions.ErrorHandler rather than the caller.
                Throw New Exception("Invalid Setup and/or Teardown " & cboSetupTeardown.Text & ". Time cannot exceed 24 hours.", Variables.TELLERAException)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnHolidays_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHolidays.Click
        ViewHolidays()
    End Sub

    Private Sub dgvSelectedDates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSelectedDates.Click
        EnableSelectedDatesButtons()
    End Sub

#End Region

#Region "Buttons"

    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ResetWizard()
    End Sub

#End Region

#Region "Other Events"

    ''' <summary>
    ''' Runs when a unit is picked or typed, so leaving the box unchanged keeps the values.
    ''' </summary>
    Private Sub cboSetupTeardown_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSetupTeardown.SelectionChangeCommitted, cboSetupTeardown.SelectedValueValidated
        Try
            ' Both units cap the amounts at one day: 1440 whole minutes or 24 hours with two
            ' decimals. Any other text leaves the limits as they were.
            Select Case cboSetupTeardown.Text
                Case "Minutes"
                    txtSetupHours.MaximumValue = 1440
                    txtTeardownHours.MaximumValue = 1440
                    txtSetupHours.DecimalPlaces = 0
                    txtTeardownHours.DecimalPlaces = 0
                Case "Hours"
                    txtSetupHours.MaximumValue = 24
                    txtTeardownHours.MaximumValue = 24
                    txtSetupHours.DecimalPlaces = 2
                    txtTeardownHours.DecimalPlaces = 2
            End Select
            ' Both amounts are zeroed on every unit change, so an old number is not read in the
            ' new unit; for example, 90 minutes would otherwise become 90 hours, past the 24-hour
            ' cap.
            txtSetupHours.Value = 0
            txtTeardownHours.Value = 0
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboSetupTeardown_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSetupTeardown.Leave
        Try
            'If user chooses none then default to minutes, max 1440 is set
            If cboSetupTeardown.CheckValueSelected = Constants.EMSIDNothing Then
                cboSetupTeardown.Text = "Minutes"
                txtSetupHours.MaximumValue = 1440
                txtTeardownHours.MaximumValue = 1440
                txtSetupHours.DecimalPlaces = 0
                txtTeardownHours.DecimalPlaces = 0
                txtSetupHours.Value = 0
                txtTeardownHours.Value = 0
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtSetupHours_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTeardownHours.Leave, txtSetupHours.Leave
        Try
            ' The sender decides which amount is zeroed and named in the message. The thrown
            ' exception is caught below and reported through Functions.ErrorHandler.
            If Me.Exceeds24Hours Then
                '24 HOURS

                If sender Is txtSetupHours Then
                    ''IF SETUP HOURS ARE INVALID ERROR, SET TO ZERO
                    txtSetupHours.Value = 0
                    SelectControl(txtSetupHours)
                    Throw New Exception("Invalid Setup " & cboSetupTeardown.Text & ". Time cannot exceed 24 hours.", Variables.TELLERAException)
                Else
                    ''IF TEARDOWN HOURS ARE INVALID ERROR, SET TO ZERO
                    txtTeardownHours.Value = 0
                    SelectControl(txtTeardownHours)
                    Throw New Exception("Invalid Teardown " & cboSetupTeardown.Text & ". Time cannot exceed 24 hours.", Variables.TELLERAException)
                End If
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvFeatures_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvFeatures.SelectionChanged
        Try
            ' The tab caption carries the number of selected feature rows; for example, three
            ' selected rows give "Features (3)".
            If dgvFeatures.SelectedRows.Count = 0 Then
                'NO ITEMS SELECTED
                tabFeatures.Text = "Features"
            Else
                'ITEM(S) SELECTED, DISPLAY COUNT
                tabFeatures.Text = "Features (" & dgvFeatures.SelectedRows.Count & ")"
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnFeaturesUnselectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFeaturesUnselectAll.Click
        Try
            ' Clearing the selection raises SelectionChanged when rows were selected, which resets
            ' the tab caption.
            dgvFeatures.ClearSelection()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The four items act as one choice: the clicked item is checked and the others under the same
    ''' parent are unchecked. The numbered items' counts come from CInt on their captions, so those
    ''' captions must be numeric.
    ''' </summary>
    Private Sub mnuNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu1000.Click, mnu2500.Click, mnu5000.Click, mnuUnlimited.Click
        Dim mnuSender As MenuItem = CType(sender, MenuItem)

        mnuSender.Checked = True
        If mnuSender Is mnuUnlimited Then
            Variables.TELLERAUser.ReservationNumberOfRooms = 0
        Else
            Variables.TELLERAUser.ReservationNumberOfRooms = CInt(mnuSender.Text)
        End If

        Dim mnuCurrent As MenuItem
        ' Every other item under the same parent is unchecked, not only the four number items.
        For Each mnuCurrent In mnuSender.Parent.MenuItems
            If Not (mnuCurrent Is mnuSender) Then
                mnuCurrent.Checked = False
            End If
        Next
    End Sub

#End Region

    Private Sub mcbWizardTemplate_Updated() Handles mcbWizardTemplate.Updated
        ' Applies the chosen wizard template to the form.
        SetWizardTemplate()
    End Sub

#Region "Calendar"

    Private Sub ClearAllDates()
        Try
            ' The wrapper adds error handling around the calendar call; the button handler then
            ' marks the change as manual.
            calCalendar.ClearAllDates()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ClearMonth()
        Try
            calCalendar.ClearMonth()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EnableSelectedDatesButtons()
        Try
            ' Go To and Holidays need exactly one selected row, and Holidays also needs non-empty
            ' text in column 1, with a null value read as empty by Nz.
            If dgvSelectedDates.SelectedRows.Count <> 1 Then
                btnGoToDate.Enabled = False
                btnHolidays.Enabled = False
            Else
                btnGoToDate.Enabled = True
                btnHolidays.Enabled = Not Functions.Nz((dgvSelectedDates.RowSelected.Cells.Item(1).Value), String.Empty).ToString.Length = 0
            End If

            ' Remove is enabled whenever the list has rows, even if none is selected;
            ' RemoveSelectedDates then shows its message.
            btnRemove.Enabled = dgvSelectedDates.Rows.Count > 0
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the booking span plus setup and teardown is over 1440 minutes. An end time
    ''' not after the start is taken as the next day. For example, 22:00 to 02:00 gives 240 minutes,
    ''' and with 2 hours setup and 1.5 hours teardown the total is 450, so the result is False.
    ''' Equal start and end times give 1440 on their own, so any nonzero setup or teardown exceeds
    ''' the limit.
    ''' </summary>
    Private Function Exceeds24Hours() As Boolean
        Try
            ' With either time unset, there is nothing to measure, so the result is False.
            If timStartTime.TimeSelected = Nothing OrElse timStartTime.TimeSelected = #12/30/1899# Then Return False
            If timEndTime.TimeSelected = Nothing OrElse timEndTime.TimeSelected = #12/30/1899# Then Return False

            Dim intMinutes As Single

            If timEndTime.TimeSelected <= timStartTime.TimeSelected Then
                ' Adding a day to the end time makes the difference positive across midnight.
                intMinutes = CType(DateDiff(DateInterval.Minute, timStartTime.TimeSelected, DateAdd(DateInterval.Day, 1, timEndTime.TimeSelected)), Single)
            Else
                intMinutes = CType(DateDiff(DateInterval.Minute, timStartTime.TimeSelected, timEndTime.TimeSelected), Single)
            End If

            'ACCOUNT FOR SETUP AND TEARDOWN TIMES
            If cboSetupTeardown.Text = "Minutes" Then
                intMinutes = intMinutes + txtSetupHours.Value
                intMinutes = intMinutes + txtTeardownHours.Value
            Else
                intMinutes = intMinutes + (txtSetupHours.Value * 60)
                intMinutes = intMinutes + (txtTeardownHours.Value * 60)
            End If

            If intMinutes > 1440 Then Return True
        Catch ex As Exception
            ' On error, the problem is reported and the function falls through to False.
            Functions.ErrorHandler(ex)
        End Try

        Return False
    End Function

    Private Sub GoToSelectedDate()
        Try
            If dgvSelectedDates.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ''GO TO DATE IN CALENDAR
            Dim dtmDate As Date = CType(dgvSelectedDates.RowSelected.Cells(2).Value, Date)
            calCalendar.GoToDate(dtmDate)

            ' The tab is switched so the user sees the date the calendar just moved to.
            tabDates.SelectedTab = tabCalendar
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub RemoveSelectedDates()
        Try
            If dgvSelectedDates.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim alsRemoveDates As New ArrayList
            ' Dates are gathered from every selected row and removed in one call.
            For Each dgvCurrent As DataGridViewRow In dgvSelectedDates.SelectedRows
                alsRemoveDates.Add(CType(dgvCurrent.Cells(2).Value, Date))
            Next

            calCalendar.RemoveDates(alsRemoveDates)
            ' The list may now be empty or have lost its selection, so the button states are
            ' refreshed.
            EnableSelectedDatesButtons()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SelectDatePattern()
        Try
            ' The dialog is built for the currently selected building.
            Dim frm As New frmDatePattern(CInt(cboBuilding.SelectedValue))
            If frm.ShowDialog(Me.MdiParent) <> Windows.Forms.DialogResult.Cancel Then
                ' With the calendar-exchange option, the pattern replaces the existing dates and
                ' blnDatePatternSelection is set; otherwise the pattern's dates are added to those
                ' already chosen.
                If rdoCalendarExchange.Checked Then
                    calCalendar.ClearAllDatesWithoutEvent()
                    blnDatePatternSelection = True
                End If

                calCalendar.AddDates(frm.DatesSelected)

                'SET PRIVATE PAM FIELDS BEFORE DISPOSE 
                recurrencyType = frm.ReccurencyType
                pamInterval = frm.PAMInterval
                pamMonthDayNumber = frm.MonthDayNumber
                pamByDay = frm.PamByDay
                selectedWeekDaysForWeekly = frm.SelectedWeekDaysForWeekly

                PamRecurrencyStartDate = frm.calDateStart.DateSelected
                PamRecurrencyEndDate = frm.calDateEnd.DateSelected

                ' The extra fields copied depend on recurrencyType: 0 takes the month day number
                ' and day indexes, 1 takes the absolute day of the month.
                If (recurrencyType = 0) Then
                    pamDayOfWeekIndex = frm.MonthDayNumberSelectedIndex
                    pamMonthlyDayOfWeek = frm.MonthDaySelectedIndex
                End If
                If (recurrencyType = 1) Then
                    pamAbsoluteDayOfMonth = frm.AbsoluteDayOfMonth
                End If

                blnManualDateTimeChange = True
            End If

            ' The holiday notice is checked after the dialog whatever its result.
            If frm.HolidaysSelected Then
                MessageBox.Show("One or more of the dates selected is a holiday.", "Holidays Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            frm.Dispose()
            frm = Nothing

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetDatesTimeZones()
        ' Calls the overload with True.
        SetDatesTimeZones(True)
    End Sub

#End Region

#Region "Friend Controls"
#End Region

#Region "Recurrency pattern"

#End Region

End Class
