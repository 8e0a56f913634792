' Builds the second wizard panel's room grids, checks each wizard panel's required input, and
' fills in times, dates and web templates from stored settings and database lookups. SetListBoxes
' reads the shared room-date views (dvwRoomDates, dsRoomDates and dvwRoomDatesConflict) and binds
' filtered copies to the available, selected and conflict grids, then calls SetPanel2Buttons.
' ValidatePanel reports whether the visible panel, or panel 1 when initializing, has everything it
' needs. SetVCTimes turns vcAddBookingSettings into building-local times and shifted calendar
' dates using SetVCCalendarDates. SetWebTemplatesAsync uses blnLoadingTemplates so that a template
' list finishing late is bound only while that flag is still set.
Option Explicit On

Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Conflict
Imports TELLERA.Common.EventLog
Imports TELLERA.Common.Constants
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Classes
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.List
Imports TELLERA.Kernel
Imports TELLERA.Client.Core
Imports TELLERA.Common.DataAccess

Partial Public Class frmReservationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'for standard, bestfit reservations created from Location Screen
    'for web reservations



#Region " Set List Boxes "

    ''' <summary>
    ''' Rebinds the available, selected and conflict grids from the room-date data for the chosen
    ''' search method. When blnResetColumns is True it also clears the grids and rebuilds column
    ''' counts, headers, date columns and the conflict tab. When it is False it only rebinds the
    ''' data and keeps the current layout.
    ''' </summary>
    Private Sub SetListBoxes(ByVal blnResetColumns As Boolean)

        ' The method comes from whichever search radio button is checked and decides which filters
        ' and column layouts are applied below.
        Dim objSearchMethod As SearchMethod
        If rdoStandard.Checked Then
            objSearchMethod = SearchMethod.Standard
        ElseIf rdoBestFit.Checked Then
            objSearchMethod = SearchMethod.BestFit
        ElseIf rdoSpecificRoom.Checked Then
            objSearchMethod = SearchMethod.SpecificRoom
        End If

        ' Nothing is touched after the form is disposed, and that includes the SetPanel2Buttons
        ' call at the end.
        If Not IsDisposed Then

            Try
                'No need to set the list boxes if the 2nd wizard panel is not visible
                If blnSkipPanel2 OrElse pnlWizard2.Visible Then

                    ' A reset empties both grids so that the column setup below starts from
                    ' nothing rather than adding to the old layout.
                    If blnResetColumns Then

                        tabConflict.Text = "Conflict"

                        ' If nothing was bound yet, both grids stay hidden through the rebuild and
                        ' are shown again by the reset block near the end.
                        If dgvAvailable.DataSource Is Nothing Then
                            dgvAvailable.Visible = False
                            dgvSelected.Visible = False
                        End If

                        dgvAvailable.Clear(True)
                        dgvSelected.Clear(True)

                    End If

                    ' The default sort is taken from dvwRoomDates, but a grid that is already
                    ' bound keeps its own current sort. A refresh therefore does not lose the
                    ' order the user chose.
                    Dim strSortAvailable As String = dvwRoomDates.Sort
                    Dim strSortSelected As String = dvwRoomDates.Sort

                    'Save the last sort
                    If Not dgvAvailable.DataSource Is Nothing Then
                        strSortAvailable = CType(dgvAvailable.DataSource, DataView).Sort
                    End If

                    If Not dgvSelected.DataSource Is Nothing Then
                        strSortSelected = CType(dgvSelected.DataSource, DataView).Sort
                    End If

                    ' Each grid gets its own copy of the table, so the two row filters and sorts
                    ' are independent of each other and of dvwRoomDates. Changes made to the
                    ' source table later only appear after the next call.
                    Dim dvwTempAvailable As New DataView(dvwRoomDates.Table.Copy())
                    Dim dvwTempSelected As New DataView(dvwRoomDates.Table.Copy())

                    dvwTempAvailable.Sort = strSortAvailable
                    dvwTempSelected.Sort = strSortSelected

                    Select Case objSearchMethod

                        Case SearchMethod.Standard


                            If blnResetColumns Then
                                dgvAvailable.MultiSelect = True
                                dgvAvailable.ColumnsVisible = 5
                            End If

                            '** Available/Available Grid View
                            dvwTempAvailable.RowFilter = "AvailableAllDay <> 0"
                            ' The AllDay filter is applied only to decide whether the "available
                            ' all day" label shows. It is replaced by the real available filter
                            ' right after.
                            If dvwTempAvailable.Count > 0 Then
                                lblAvailableAllDay.Visible = True
                            Else
                                lblAvailableAllDay.Visible = False
                            End If

                            dvwTempAvailable.RowFilter = "Selected = 0 AND Available <> 0"
                            ' Available rows are those not yet selected and flagged available. The
                            ' Selected and Available columns are compared against 0, so any
                            ' nonzero value counts as set.
                            dgvAvailable.DataSource = dvwTempAvailable

                            If blnResetColumns Then
                                ' Headers use the configured singular titles for rooms and
                                ' buildings instead of fixed words.
                                dgvAvailable.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Description"
                                dgvAvailable.Columns(2).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
                            End If

                            '** don't overwrite column widths until grid view is loaded
                            If Not dgvAvailable.ColumnsSaved Then
                                ' Columns are auto-sized only when the grid has no saved widths,
                                ' so saved widths are never overwritten.
                                dgvAvailable.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                dgvAvailable.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            End If

                            '** Selected/Selected Grid View
                            dvwTempSelected.RowFilter = "Selected <> 0"

                            If blnResetColumns Then
                                dgvSelected.ColumnsVisible = 3
                            End If

                            dgvSelected.DataSource = dvwTempSelected
                            ' The count is read after binding, so the header shows the rows that
                            ' passed the "Selected <> 0" filter, for example "Selected (4)".
                            dgvSelected.Columns(0).HeaderText = "Selected (" & dgvSelected.Rows.Count & ")"
                            dgvSelected.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Description"
                            dgvSelected.Columns(2).HeaderText = Variables.TELLERASettings.BuildingTitleSingular

                            '** don't overwrite column widths until grid view is loaded
                            If Not dgvSelected.ColumnsSaved Then
                                dgvSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                dgvSelected.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                dgvSelected.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            End If

                            If blnResetColumns Then

                                '** Conflict Grid
                                If dvwRoomDatesConflict.Count = 0 Then
                                    ' With no conflicts the Conflict tab is removed. Otherwise it
                                    ' is added once, guarded by Contains so it is never added
                                    ' twice, and titled with the count, for example "Conflict
                                    ' (2)".
                                    If tabRoomsAvailable.TabPages.Contains(tabConflict) Then _
                                        tabRoomsAvailable.TabPages.Remove(tabConflict)
                                Else
                                    If Not tabRoomsAvailable.TabPages.Contains(tabConflict) Then _
                                        tabRoomsAvailable.TabPages.Add(tabConflict)
                                    tabConflict.Text = "Conflict (" & dvwRoomDatesConflict.Count & ")"
                                End If

                            End If


                        ' Best fit allows only one available row to be selected at a time. It
                        ' lists rows that are available and have at least one day available.
                        Case SearchMethod.BestFit

                            If blnResetColumns Then
                                dgvAvailable.MultiSelect = False
                                dgvAvailable.ColumnsVisible = 6
                            End If
                            dvwTempAvailable.RowFilter = "Available <> 0 AND [Days Available] > 0"
                            dgvAvailable.DataSource = dvwTempAvailable
                            If blnResetColumns Then
                                dgvAvailable.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Description"
                                dgvAvailable.Columns(2).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
                            End If
                            '** don't overwrite column widths until grid view is loaded
                            If Not dgvAvailable.ColumnsSaved Then
                                dgvAvailable.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                dgvAvailable.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            End If

                            ' In best fit the selected grid shows every row of the "Data" table in
                            ' dsRoomDates, unfiltered, with its first column formatted as a date.
                            Dim dvwTempSelect As New DataView
                            dvwTempSelect.Table = dsRoomDates.Tables("Data")
                            dvwTempSelect.RowFilter = String.Empty

                            If blnResetColumns Then
                                dgvSelected.ColumnsVisible = 2
                                dgvSelected.DateColumns.Add(0)
                            End If

                            dgvSelected.DataSource = dvwTempSelect
                            dgvSelected.Columns(0).HeaderText = "Dates (" & dgvSelected.Rows.Count & ")"

                            ' A separate filtered copy counts the rows that have a room assigned.
                            ' With 5 date rows and 3 holding a RoomID, the headers read "Dates
                            ' (5)" and the plural room title followed by "(3)".
                            dvwTempSelected = New DataView(dvwTempSelect.Table.Copy())
                            dvwTempSelected.RowFilter = "RoomID Is Not Null"
                            dgvSelected.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitlePlural & " (" & dvwTempSelected.Count & ")"
                            ' *Do not use auto resize for column size size for grid view because the width set in the view is important*
                            If Not dgvSelected.ColumnsSaved Then
                                dgvSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                dgvSelected.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            End If

                            If blnResetColumns Then
                                '** Conflict Grid
                                If dvwRoomDatesConflict.Count = 0 Then
                                    If tabRoomsAvailable.TabPages.Contains(tabConflict) Then _
                                        tabRoomsAvailable.TabPages.Remove(tabConflict)
                                Else
                                    If Not tabRoomsAvailable.TabPages.Contains(tabConflict) Then _
                                        tabRoomsAvailable.TabPages.Add(tabConflict)
                                    tabConflict.Text = "Conflict (" & dvwRoomDatesConflict.Count & ")"
                                End If

                            End If

                        ' For a specific room each row is a date, so both grids show a single date
                        ' column. Unselected dates go to the available grid and selected dates to
                        ' the selected grid.
                        Case SearchMethod.SpecificRoom

                            If blnResetColumns Then
                                dgvAvailable.ColumnsVisible = 1
                                dgvAvailable.DateColumns.Add(0)
                                dgvAvailable.MultiSelect = True
                            End If
                            dvwTempAvailable.RowFilter = "Selected = 0"
                            dgvAvailable.DataSource = dvwTempAvailable

                            If blnResetColumns Then
                                dgvSelected.ColumnsVisible = 1
                                dgvSelected.DateColumns.Add(0)
                            End If

                            dvwTempSelected.RowFilter = "Selected <> 0"
                            dgvSelected.DataSource = dvwTempSelected
                            dgvSelected.Columns(0).HeaderText = "Selected (" & dgvSelected.Rows.Count & ")"

                            '*Do not use auto resize for column size size for grid view because the width set in the view is important*
                            If Not dgvSelected.ColumnsSaved Then
                                dgvSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            End If

                            If blnResetColumns Then
                                '** Conflict Grid
                                If dvwRoomDatesConflict.Count = 0 Then
                                    If tabRoomsAvailable.TabPages.Contains(tabConflict) Then _
                                        tabRoomsAvailable.TabPages.Remove(tabConflict)
                                Else
                                    If Not tabRoomsAvailable.TabPages.Contains(tabConflict) Then _
                                        tabRoomsAvailable.TabPages.Add(tabConflict)
                                    tabConflict.Text = "Conflict (" & dvwRoomDatesConflict.Count & ")"
                                End If

                            End If

                    End Select

                    ' *** [165302] ***
                    ' Only filter for Calendar/Calendar Exchange search method for licensed users.
                    If rdoCalendarStandard.Checked And Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.Calendar) And objSearchMethod <> SearchMethod.SpecificRoom Then

                        ' With a licensed calendar standard search, and any method other than
                        ' specific room, rows with HasSyncMailboxes equal to 1 are hidden. The
                        ' existing filter is wrapped in parentheses so that it stays one
                        ' condition. For example, "Selected = 0 AND Available <> 0" becomes
                        ' "HasSyncMailboxes <> 1 AND (Selected = 0 AND Available <> 0)".
                        Dim strHasSync As String = "HasSyncMailboxes <> 1"
                        ' Available tab
                        If Not String.IsNullOrWhiteSpace(dvwTempAvailable.RowFilter) Then
                            dvwTempAvailable.RowFilter = strHasSync + " AND (" + dvwTempAvailable.RowFilter + ")"
                        Else
                            dvwTempAvailable.RowFilter = strHasSync
                        End If

                        ' Selected tab
                        If Not String.IsNullOrWhiteSpace(dvwTempSelected.RowFilter) Then
                            dvwTempSelected.RowFilter = strHasSync + " AND (" + dvwTempSelected.RowFilter + ")"
                        Else
                            dvwTempSelected.RowFilter = strHasSync
                        End If
                        ' In standard mode the selected grid is bound to this same view, so the
                        ' header count is taken again after the extra filter narrows it.
                        If objSearchMethod = SearchMethod.Standard Then dgvSelected.Columns(0).HeaderText = "Selected (" & dgvSelected.Rows.Count & ")"
                    End If

                    '*Do not use auto resize for column size size for grid view because the width set in the view is important*
                    dgvAvailable.Columns(0).HeaderText = "Available (" & dgvAvailable.Rows.Count & ")"
                    ' The available header is set here, after any extra filter, so its count
                    ' matches the rows actually shown.
                    If Not dgvAvailable.ColumnsSaved Then
                        dgvAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    End If

                    'show the legend if the any of the rooms go outside of building start/end times
                    lblLegend.Visible = dgvAvailable.ExceedsBuildingHours

                    '** Conflict tabs

                    If blnResetColumns Then

                        ' These lines show the grids again that were hidden earlier when nothing
                        ' was bound.
                        dgvAvailable.Visible = True
                        dgvSelected.Visible = True

                        ' The conflict grid follows the same layout as the other grids: one date
                        ' column for a specific room, five columns with room and building headers
                        ' otherwise.
                        If rdoSpecificRoom.Checked Then
                            dgvConflict.Clear(True)
                            dgvConflict.ColumnsVisible = 1
                            dgvConflict.DateColumns.Add(0)

                        Else
                            dgvConflict.Clear(True)
                            dgvConflict.ColumnsVisible = 5

                        End If

                        dgvConflict.DataSource = dvwRoomDatesConflict

                        ' The header and size code runs only when the bound conflict view produced
                        ' columns, because the code indexes columns 0 to 2.
                        If dgvConflict.Columns.Count > 0 Then
                            dgvConflict.Columns(0).HeaderText = "Unavailable (" & dgvConflict.Rows.Count & ")"
                            If Not rdoSpecificRoom.Checked Then
                                dgvConflict.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Description"
                                dgvConflict.Columns(2).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
                            End If

                            '*Do not use auto resize for column size size for grid view because the width set in the view is important*
                            If Not dgvConflict.ColumnsSaved Then
                                dgvConflict.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

                                ' once again [89549] don't needs its autoresize
                                If Not rdoSpecificRoom.Checked Then
                                    dgvConflict.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                    dgvConflict.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                End If
                            End If

                        End If
                    End If

                End If


                ' The panel 2 buttons are refreshed on every call that gets past the disposed
                ' check, even when the grids were not rebuilt.
                SetPanel2Buttons()

            Catch fatalExc As Exception
                ErrorHandler(fatalExc)
            End Try

        End If

    End Sub

#End Region

#Region " Validate Panel "

    '##############################################################################################################################################################
    'Before changing the panels check that all required fields have been filled in.  If the user enters all the required information then return TRUE.
    'If not required information was entered then display a required information message and return FALSE
    'IMPORTANT:  The string that is used to display the required information message is builders in the GetLabels method from this form.
    '##############################################################################################################################################################

    Private Function ValidatePanel() As Boolean

        ' Validates only the visible panel, without forcing the panel 1 checks.
        Return ValidatePanel(False)

    End Function

    ''' <summary>
    ''' Returns False at the first missing value, in the order the checks appear. blnInitialize runs
    ''' the panel 1 checks even when that panel is hidden. If an exception is handled, execution
    ''' falls out of the Try block and the function returns False, the Boolean default.
    ''' </summary>
    Private Function ValidatePanel(ByVal blnInitialize As Boolean) As Boolean

        Try

            ' Validate Panel 1
            If pnlWizard1.Visible OrElse blnInitialize Then

                ' No start date selected
                If calCalendar.DatesSelected.Count = 0 Then Return False

                ' No start time
                If timStartTime.TimeSelected = Nothing OrElse timStartTime.TimeSelected = #1/2/1900# Then Return False

                ' No end time
                If timEndTime.TimeSelected = Nothing OrElse timEndTime.TimeSelected = #1/2/1900# Then Return False

                ' No time zone
                If cboTimeZone.CheckValueSelected() = Constants.EMSIDNothing Then Return False

                ' No setup teardown selected (only necessary if not running Location screen with build to specifications checked)
                If (Not chkDefaultSetupTeardown.Checked) AndAlso cboSetupTeardown.CheckValueSelected() = Constants.EMSIDNothing Then Return False

                ' A specific-room search needs a chosen room ID. A temporary room also needs a
                ' description that is not blank after trimming.
                If rdoSpecificRoom.Checked AndAlso intSpecificRoomID = 0 Then Return False

                If rdoSpecificRoom.Checked AndAlso intSpecificRoomType = RoomClassification.TemporaryRoom AndAlso Trim(txtTempRoomDescription.Text) = String.Empty Then Return False

                ' No attendees, equipment or building selected when the rdoSpecificRoom radio button is checked
                If pnlRoomSpecifications.Enabled Then

                    ' No room type selected
                    If cboRoomType.CheckValueSelected() = Constants.EMSIDNothing Then Return False

                    ' No floor selected
                    If cboFloor.CheckValueSelected() = Constants.EMSIDNothing Then Return False

                    ' No setup type selected
                    If cboSetupType.CheckValueSelected() = Constants.EMSIDNothing Then Return False

                End If

                ' No status selected
                If cboStatus.CheckValueSelected() = Constants.EMSIDNothing Then Return False

                ' No reconfirm date
                If calReconfirmDate.Enabled AndAlso calReconfirmDate.DateSelected = Nothing Then Return False

                Return True

            ElseIf pnlWizard2.Visible Then

                ' BestFit
                If rdoBestFit.Checked Then
                    ' In best fit a panel 2 row counts only if a room has been assigned to it. A
                    ' grid full of dates with no rooms fails validation.
                    Dim dvwTempSelected As New DataView(CType(dgvSelected.DataSource, DataView).Table.Copy())
                    dvwTempSelected.RowFilter = "RoomID Is Not Null"
                    Return dvwTempSelected.Count > 0

                Else

                    ' Other search methods pass as soon as the selected grid holds at least one
                    ' row.
                    Return dgvSelected.Rows.Count <> 0

                End If

            ElseIf pnlWizard3.Visible Then

                ' Specific Local wizard
                If Not rdoCalendarExchange.Checked Then Return True
                ' Panel 3 needs a web user only when the calendar exchange option is checked. All
                ' other choices pass.
                If intWebUserID = 0 Then Return False

            End If

            ' A state where no wizard panel is visible, and any panel 3 case that passes, counts
            ' as valid.
            Return True


        Catch fatalExc As Exception
            ErrorHandler(fatalExc)
        End Try

    End Function

#End Region

#Region " Group Info "

    ''' <summary>
    ''' Opens the group details dialog for intGroupID. A zero group ID is reported through
    ''' ErrorHandler instead.
    ''' </summary>
    Private Sub GetGroupInfo()

        Try
            ' The exception is raised as an TELLERAException so ErrorHandler reports the
            ' message, and no dialog opens without a group.
            If intGroupID = 0 Then Throw New Exception(Variables.TELLERASettings.GroupTitleSingular & " is required.", Variables.TELLERAException)

            ' The dialog is modal and owned by the MDI parent. It is disposed explicitly because
            ' closing a form shown with ShowDialog does not dispose it.
            Dim objGroupInfo As New frmGroupInfo(intGroupID)
            objGroupInfo.ShowDialog(MdiParent)
            objGroupInfo.Dispose()
        Catch fatalExc As Exception
            ErrorHandler(fatalExc)
        End Try

    End Sub

    ''' <summary>
    ''' The group info button is enabled only when a group ID is set, which matches the check in
    ''' GetGroupInfo.
    ''' </summary>
    Private Sub EnableGroupInfoButton()

        Try
            'enable/disable group info button depending whether in reservation wizard used for creating web reservations
            btnGroupInfo.Enabled = (intGroupID <> 0)

        Catch fatalExc As Exception
            ErrorHandler(fatalExc)
        End Try

    End Sub

#End Region

#Region " Set VC Times "

    ''' <summary>
    ''' Copies the start and end times from vcAddBookingSettings into the time pickers and shifts
    ''' the calendar dates to match. When the selected building is not the settings' building, it
    ''' converts the stored GMT times using the time zone offset from the database. Nothing is done
    ''' after the user has changed the dates or times by hand, or when there are no settings.
    ''' </summary>
    Private Sub SetVCTimes()

        Dim datStartTime As DateTime
        Dim myParamCollection As SqlClient.SqlParameterCollection
        Dim intBuildingOffset As Integer

        Try
            If blnManualDateTimeChange Then Return

            If Not vcAddBookingSettings Is Nothing Then

                ' TELLERA used to store 24:00 as 00:00.  Now we need to append the date for times without date.
                ' otherwise, 24:00 turns into 00:00 on the wrong date.
                datStartTime = CombineDateTime(vcAddBookingSettings.Dates(0).Date, vcAddBookingSettings.StartTime)

                '** SET TIMES **
                If cboBuilding.SelectedValue = vcAddBookingSettings.BuildingID Then

                    ' For the same building the stored times are used as they are. datStartTime
                    ' keeps the combined date and time, so the day shift below is 0.
                    timStartTime.TimeSelected = vcAddBookingSettings.StartTime

                    timEndTime.TimeSelected = vcAddBookingSettings.EndTime

                Else

                    '** SET TIME ZONE INFO *
                    Dim objDataComponent As New DataAccessComponent
                    Dim tableNew As DataTableReader = Nothing
                    Try
                        ' The offset in minutes is looked up for the selected time zone on the
                        ' first booking date.
                        myParamCollection = objDataComponent.ParameterCollection
                        myParamCollection.Add("@TimeZoneID", SqlDbType.Int).Value = cboTimeZone.SelectedValue
                        myParamCollection.Add("@Date", SqlDbType.DateTime).Value = vcAddBookingSettings.Dates(0)

                        tableNew = objDataComponent.ExecuteReader("tellera_RES_TimeZoneOffset", myParamCollection)

                        ' If no row comes back, the offset stays 0 and the GMT times are used
                        ' unchanged.
                        If tableNew.Read Then intBuildingOffset = CInt(tableNew("Minutes"))
                    Finally
                        ' The reader is closed and the component disposed even when the lookup
                        ' throws. The exception then reaches the outer handler.
                        If tableNew IsNot Nothing Then tableNew.Close()
                        objDataComponent.Dispose()
                    End Try

                    tableNew = Nothing

                    'Exchange uses GMT time in the calendar.  We need to figure out the offset before converting time to BuildingLocal
                    datStartTime = vcAddBookingSettings.GMTStartTime.AddMinutes(CDbl(intBuildingOffset))
                    ' Example: a GMT start of 02:00 on the 10th with an offset of -420 minutes
                    ' gives 19:00 on the 9th.
                    timStartTime.TimeSelected = datStartTime
                    timEndTime.TimeSelected = vcAddBookingSettings.GMTEndTime.AddMinutes(CDbl(intBuildingOffset))

                End If

                '** CALCULATE DATELINE
                Dim datesLocal As ArrayList = Nothing
                ' SET DATELINE WHEN EVENT STARTS ON THE DATELINE
                If CombineDateTime(vcAddBookingSettings.Dates(0).Date, vcAddBookingSettings.StartTime).Date < datStartTime.Date Then

                    ' The local start falls on a later day than the stored date, so every date
                    ' moves forward one day.
                    datesLocal = SetVCCalendarDates(1)

                    'SET DATELINE EVENT STARTS THE DAY BEFORE THE DATE LINE
                    ' (eg. times between 4pm and midnight PDT = the next day between midnight and 8am GMT)
                ElseIf CombineDateTime(vcAddBookingSettings.Dates(0).Date, vcAddBookingSettings.StartTime).Date > datStartTime.Date Then

                    ' In the example above, the 9th is earlier than the stored 10th, so every
                    ' calendar date moves back one day.
                    datesLocal = SetVCCalendarDates(-1)

                Else

                    datesLocal = SetVCCalendarDates(0)

                End If

                ' REFRESH CALENDAR DATES
                calCalendar.ClearAllDates()
                ' The calendar is cleared first, so the shifted dates replace the old selection
                ' instead of adding to it.
                calCalendar.AddDates(datesLocal)

            End If
        Catch fatEx As Exception

            ErrorHandler(fatEx)

        End Try

    End Sub

    ''' <summary>
    ''' Returns a new list with each date from vcAddBookingSettings moved by the given number of
    ''' days. For example, the 10th and 11th with -1 become the 9th and 10th. The settings' own date
    ''' list is not changed.
    ''' </summary>
    Private Function SetVCCalendarDates(ByVal intlDateLineOffset As Integer) As ArrayList

        ' eg changes dateline to relative time (aka building time)
        ' reservationwizard object increments by 1 for the dateline
        Dim al As New ArrayList
        For Each datGMTStartDate As Date In vcAddBookingSettings.Dates
            al.Add(datGMTStartDate.AddDays(intlDateLineOffset))
        Next
        Return al

    End Function

#End Region

#Region " Web Templates "

    ''' <summary>
    ''' Loads the web templates for the given room IDs and the web user's directory groups while the
    ''' combo box is disabled and a loading indicator is shown. Because this is an Async Sub,
    ''' callers cannot await it. The busy state is carried by blnLoadingTemplates.
    ''' </summary>
    Private Async Sub SetWebTemplatesAsync(ByVal gintRoomIDs As List(Of Integer))

        blnLoadingTemplates = True
        lblWebTemplate.Enabled = False
        cboWebTemplate.Enabled = False
        lblLoadingTemplates.Visible = True
        picLoadingTemplates.Visible = True
        ' DoEvents lets the disabled controls and the loading indicator paint before the database
        ' query runs on the UI thread.
        Application.DoEvents()

        Try
            Dim objDataComponent As New DataAccessComponent
            Dim tableUser As DataTableReader = objDataComponent.ExecuteReader("SELECT NetworkID FROM dbo.sWebUser WHERE WebUserID = " & intWebUserID)
            Dim strNetworkID As String = ""
            While tableUser.Read
                ' If several rows match, the last one wins. A null NetworkID becomes an empty
                ' string.
                strNetworkID = CStr(Nz(tableUser("NetworkID"), ""))
            End While
            tableUser.Close()
            objDataComponent.Dispose()
            objDataComponent = Nothing
            tableUser = Nothing

            ' The group lookup runs on a pool thread. The code after Await resumes on the UI
            ' thread, so it can update the controls.
            Dim lstGroups As List(Of String) = Await Task.Run(Function() GetLDAPGroupsForUser(strNetworkID))

            ' If the flag was cleared while the lookup ran, the result is discarded and the
            ' controls are left as they are.
            If blnLoadingTemplates Then
                cboWebTemplate.DataSource = TELLERA.Common.List.WebTemplates(False, intWebUserID, gintRoomIDs, -9999, lstGroups)
                lblWebTemplate.Enabled = True
                cboWebTemplate.Enabled = True
                ' A single template is selected automatically. With none or several, the selection
                ' is cleared so the user must choose.
                If CType(cboWebTemplate.DataSource, DataView).Count = 1 Then
                    cboWebTemplate.SelectNothingFlag = False
                    cboWebTemplate.SelectedIndex = 0
                Else
                    cboWebTemplate.SelectNothing()
                End If
            End If

        Catch fatalExc As Exception
            ErrorHandler(fatalExc)
            ' After an error the controls are enabled again, but only if this load is still the
            ' current one.
            If blnLoadingTemplates Then
                lblWebTemplate.Enabled = True
                cboWebTemplate.Enabled = True
            End If
        Finally
            ' The loading indicator is always hidden and the flag cleared, on success, on error,
            ' or when the result was discarded.
            lblLoadingTemplates.Visible = False
            picLoadingTemplates.Visible = False
            blnLoadingTemplates = False
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Pairs a description with an integer ID.
    ''' </summary>
    Private Structure HostLocation

        Public Description As String
        Public ID As Integer

    End Structure

End Class
