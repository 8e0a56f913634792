' Loads a course-date record from TELLERAObject into the edit form's controls, and keeps related
' controls consistent as the user edits them. FillForm runs the base fill and applies the user's
' date and time formats. It then copies each stored value into its control, builds building, area
' and view lists limited by unit access, and restores the preferred buildings, rooms and room
' types. After that it applies the same-room and SIS-room choices, final exam values and
' security-based enabling, and starts tmrStartup, whose first tick finishes cross-listing setup
' and sets blnLoaded. EnablePreferences and SetBuildingLabel run both while filling and from the
' handlers, so they read current control state; several handlers set other checkboxes, which
' raises those checkboxes' own CheckedChanged handlers in turn.
Imports System.ComponentModel
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Partial Public Class frmCourseDatesEdit
    Inherits EditForm

#Region " Controls "

    ' Event handler when cboBuilding changes value
    Private Sub cboBuilding2_Updated() Handles cboBuilding2.Updated
        ' The label is refreshed first so it matches the view type chosen in the combo before
        ' building preferences are recalculated.
        SetBuildingLabel(cboBuilding2, lblBuilding2)
        SetBuildingPreferences()
    End Sub

    ' Event handler when cboBuilding changes value
    Private Sub cboBuilding3_Updated() Handles cboBuilding3.Updated
        ' Same sequence as the second building combo: relabel for the current view type, then
        ' recalculate building preferences.
        SetBuildingLabel(cboBuilding3, lblBuilding3)
        SetBuildingPreferences()
    End Sub

    ' Event handler when chkFinalExamRequireCurrentRoom changes value
    Private Sub chkFinalExamRequireCurrentRoom_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFinalExamRequireCurrentRoom.CheckedChanged
        ' Setting chkCommonExamRoom.Checked here raises chkCommonExamRoom_CheckedChanged, so
        ' toggling this box can also change whether chkSpecialExam is checked or enabled.
        Try
            ' If selection is TRUE, disable final exam room search button and set Common Exam Room to nothing
            If chkFinalExamRequireCurrentRoom.Checked Then
                btnFinalExamSearchRoom.Enabled = False
                ' Requiring the current room excludes a common exam room, so the box is cleared
                ' before the stored final exam room is reset.
                chkCommonExamRoom.Checked = False
                ResetFinalExamRoom()
            Else
                ' If at least one course has a Common Exam Room, check this box
                If TELLERAObject.CommonExamRoom Then
                    ' Unchecking only restores the common exam room when the object reports one;
                    ' otherwise the box keeps whatever state it had.
                    chkCommonExamRoom.Checked = True
                End If

                ' Enable room search button
                btnFinalExamSearchRoom.Enabled = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ' Event handler when chkRoomRequired changes value
    Private Sub chkRoomRequired_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkRoomRequired.CheckedChanged, cboRoom3.SelectionChangeCommitted, cboRoom3.SelectedValueValidated, cboRoom2.SelectionChangeCommitted, cboRoom2.SelectedValueValidated
        ' One handler serves the room-required checkbox and the commit and validation events of
        ' the second and third room combos, so SetRoomRequired receives whichever control raised
        ' the event as sender.
        SetRoomRequired(sender)
    End Sub

    ' Event handler when chkCommonExamRoom changes value
    Private Sub chkCommonExamRoom_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkCommonExamRoom.CheckedChanged
        ' Also runs when chkFinalExamRequireCurrentRoom_CheckedChanged or FillForm sets this box
        ' in code, not only on user clicks.
        Try
            ' If course set to mark as Common Exam Room and a Common Exam Room has a different pattern, mark course
            '  as having a special exam and disable checkbox
            If chkCommonExamRoom.Checked AndAlso TELLERAObject.CommonExamRoomDifferentPattern Then
                ' Forcing and locking the special exam flag stops the user from clearing it while
                ' the common exam room has a different pattern; unchecking the common room
                ' re-enables the box but leaves it checked.
                chkSpecialExam.Checked = True
                chkSpecialExam.Enabled = False
            Else
                chkSpecialExam.Enabled = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ' Event handler when btnTimeBlocks is clicked
    Private Sub btnTimeBlocks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeBlocks.Click
        ' Time and day editing is delegated to SelectTimeBlock; FillForm enables this button only
        ' when the user may edit both course times and days of the week.
        SelectTimeBlock()
    End Sub

    ' Event handler when txtNotes control is entered
    Private Sub txtNotes_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtNotes.Enter
        Try
            ' With no AcceptButton, pressing Enter inside the notes box no longer clicks OK, so
            ' the user can type line breaks in the notes.
            AcceptButton = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ' Event handler when txtNotes control is left
    Private Sub txtNotes_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtNotes.Leave
        Try
            ' Restores OK as the Enter-key button once focus leaves the notes, undoing the change
            ' made on entry.
            Me.AcceptButton = btnOK
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ' Event handler when timer tmrStartup updates
    Private Sub tmrStartup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStartup.Tick
        ' Disable timer
        tmrStartup.Enabled = False

        ' Perform set up that cannot be done until form is finished loading
        SetCrosslistings()

        ' Loaded complete
        blnLoaded = True
    End Sub

#End Region

#Region " Functions "

    ' Displays the form
    Protected Overrides Sub FillForm()
        ' Each DataView is fetched once and shared by the three building combos; SetBuildings
        ' takes copies so that per-combo filtering does not leak between them.
        Dim dvwBuildings, dvwAreas, dvwViews As DataView

        Try
            ' The base fill runs first; any exception later in this Try jumps to ErrorHandler and
            ' skips every remaining step, including enabling tmrStartup, so blnLoaded would stay
            ' unset.
            MyBase.FillForm()

            ' Disable read-only on grid
            dgvFeatures.ReadOnly = False
            ' Single cell borders and StandardTab = False make Tab move between grid cells instead
            ' of leaving the grid, which suits editing the feature selections.
            dgvFeatures.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvFeatures.StandardTab = False

            ' Add Spell Check Controls
            Call AddSpellCheckControls(txtNotes, txtFinalExamNotes)

            If strScenario <> String.Empty Then
                ' The title only shows a scenario when strScenario has text; otherwise the
                ' designer caption is kept.
                Me.Text = "Course Dates - " & strScenario
            End If

            ' Set to not show the Inactive checkbox
            ShowInActiveCheckBox = False

            ' If campus uses Sunday as first day of week, switch Sunday checkbox to be first
            If TELLERASettings.CampusFirstDayOfWeek = CampusFirstDayOfWeek.Sunday Then
                ' Changes the z-order of the Sunday checkbox so that its placement follows the
                ' campus setting for the first day of the week.
                chkSunday.BringToFront()
            End If

            ' Formats are assigned before the values at the next step, so dates and times are
            ' shown in the user's format from the start.
            dgvCrossListDates.DateFormat = TELLERAUser.FormatDateShortPlusDay
            dgvCrossListDates.TimeFormat = TELLERAUser.FormatTime

            calStartDate.DateFormat = TELLERAUser.FormatDateShort
            calEndDate.DateFormat = TELLERAUser.FormatDateShort
            timStartTime.TimeFormat = TELLERAUser.FormatTime
            timEndTime.TimeFormat = TELLERAUser.FormatTime

            ' Display the data
            calStartDate.DateSelected = TELLERAObject.StartDate
            calEndDate.DateSelected = TELLERAObject.EndDate
            timStartTime.TimeSelected = TELLERAObject.StartTime
            timEndTime.TimeSelected = TELLERAObject.EndTime
            chkSunday.Checked = TELLERAObject.Sunday
            chkMonday.Checked = TELLERAObject.Monday
            chkTuesday.Checked = TELLERAObject.Tuesday
            chkWednesday.Checked = TELLERAObject.Wednesday
            chkThursday.Checked = TELLERAObject.Thursday
            chkFriday.Checked = TELLERAObject.Friday
            chkSaturday.Checked = TELLERAObject.Saturday
            rdoRoomNotRequired.Checked = TELLERAObject.RoomNotRequired
            ' A NumericUpDown rejects values outside its Minimum and Maximum, so an out-of-range
            ' stored load factor would end FillForm through the Catch.
            numLoadFactor.Value = TELLERAObject.LoadFactor
            chkRequiresDifferentRoom.Checked = TELLERAObject.IgnoreCrossListingMatch
            txtNotes.Text = TELLERAObject.Notes
            txtOriginalRoom.Text = TELLERAObject.OriginalRoom
            txtRoom.Text = TELLERAObject.Room
            cboCourseType.SelectedValue = TELLERAObject.CourseTypeID
            chkIgnoreExcludedDates.Checked = TELLERAObject.IgnoreExcludedDates
            rdoPublishInSISRoom.Checked = TELLERAObject.PublishInSISRoom

            ' Get the building ID
            intBuildingID = TELLERAObject.PreferredBuildingID

            ' Bind buildings, accounting for User.UnitAccess
            If TELLERAUser.Type = UserType.Administrator Then
                ' Administrators list buildings for their default domain, while other users use
                ' their own domain; both pass the academic unit.
                dvwBuildings = List.CampusBuildings(False, True, TELLERAUser.DefaultDomainID, TELLERAUser.AcademicUnitID)
            Else
                dvwBuildings = List.CampusBuildings(False, True, TELLERAUser.DomainID, TELLERAUser.AcademicUnitID)
            End If
            If TELLERAUser.AcademicType <> AcademicType.AcademicAdmin AndAlso TELLERASettings.CampusLockUnitRooms Then
                ' The filter keeps buildings the unit can access plus the one already stored as
                ' preferred, so an existing preference stays selectable. For example, with
                ' intBuildingID = 12 the filter is "UnitAccess <> 0 OR ID = 12".
                dvwBuildings.RowFilter = "UnitAccess <> 0 OR ID = " & intBuildingID
            End If

            If TELLERAUser.Type = UserType.Administrator Then
                dvwAreas = List.CampusAreas(TELLERAUser.DefaultDomainID)
            Else
                ' Unlike the administrator call, the non-administrator area list is also limited
                ' by academic unit.
                dvwAreas = List.CampusAreas(TELLERAUser.DomainID, TELLERAUser.AcademicUnitID)
            End If
            If TELLERAUser.AcademicType <> AcademicType.AcademicAdmin AndAlso TELLERASettings.CampusLockUnitRooms Then
                ' Areas get the same unit-access filter, keyed on intBuildingID.
                dvwAreas.RowFilter = "UnitAccess <> 0 OR ID = " & intBuildingID
            End If

            If TELLERAUser.Type = UserType.Administrator Then
                dvwViews = List.CampusViews(TELLERAUser.DefaultDomainID, TELLERAUser.ID, intBuildingID)
            Else
                ' Views are fetched per user ID and the preferred building, with the academic unit
                ' added for non-administrators.
                dvwViews = List.CampusViews(TELLERAUser.DomainID, TELLERAUser.AcademicUnitID, TELLERAUser.ID, intBuildingID)
            End If
            If TELLERAUser.AcademicType <> AcademicType.AcademicAdmin AndAlso TELLERASettings.CampusLockUnitRooms Then
                dvwViews.RowFilter = "UnitAccess <> 0 OR ID = " & intBuildingID
            End If

            ' All three combos receive the same source views; SetBuildings gives each one
            ' independent copies and resets it to the Buildings view type.
            SetBuildings(cboBuilding1, lblBuilding1, dvwBuildings, dvwAreas, dvwViews)
            SetBuildings(cboBuilding2, lblBuilding2, dvwBuildings, dvwAreas, dvwViews)
            SetBuildings(cboBuilding3, lblBuilding3, dvwBuildings, dvwAreas, dvwViews)

            intRoomID = TELLERAObject.PreferredRoomID
            intRoomID2 = TELLERAObject.PreferredRoomID2
            intRoomID3 = TELLERAObject.PreferredRoomID3

            intRoomTypeID = TELLERAObject.PreferredRoomTypeID
            ' With no preferred building (ID 0), -1 is passed as the building argument, so the
            ' room-type list is not tied to a building.
            If intBuildingID = 0 Then
                If TELLERAUser.Type = UserType.Administrator Then
                    cboRoomType.DataSource = List.CampusRoomTypes(True, -1, TELLERAUser.DefaultDomainID, intRoomTypeID)
                Else
                    cboRoomType.DataSource = List.CampusRoomTypes(True, -1, TELLERAUser.DomainID, intRoomTypeID)
                End If
            Else
                If TELLERAUser.Type = UserType.Administrator Then
                    cboRoomType.DataSource = List.CampusRoomTypes(True, intBuildingID, TELLERAUser.DefaultDomainID, intRoomTypeID)
                Else
                    cboRoomType.DataSource = List.CampusRoomTypes(True, intBuildingID, TELLERAUser.DomainID, intRoomTypeID)
                End If
            End If

            ' Load course preferences
            For Each p As CourseFeature In TELLERAObject.Features
                ' The object's features are added to gFeatures one by one, so the grid's data
                ' comes from this list, not from TELLERAObject.Features directly.
                gFeatures.Add(p)
            Next

            ' The view type is set before SelectedValue, the same order used for every building
            ' combo in this file.
            cboBuilding1.BuildingViewType = TELLERAObject.PreferredBuildingViewType
            cboBuilding1.SelectedValue = intBuildingID
            SetBuilding(True)
            SetBuildingLabel(cboBuilding1, lblBuilding1)
            chkBuildingRequired.Checked = TELLERAObject.BuildingRequired

            ' Second and third building preferences are only read when
            ' DataAccessComponent.PatchNumber is at or above this threshold; otherwise those
            ' combos stay as SetBuildings left them.
            If DataAccessComponent.PatchNumber >= 201712180 Then
                cboBuilding2.BuildingViewType = TELLERAObject.PreferredSecondBuildingViewType
                cboBuilding2.SelectedValue = TELLERAObject.PreferredSecondBuildingID
                SetBuildingLabel(cboBuilding2, lblBuilding2)
                cboBuilding3.BuildingViewType = TELLERAObject.PreferredThirdBuildingViewType
                cboBuilding3.SelectedValue = TELLERAObject.PreferredThirdBuildingID
                SetBuildingLabel(cboBuilding3, lblBuilding3)
            End If

            ' Rooms are selected only after the buildings and SetBuilding(True) have run, and
            ' SetRoom(True) follows all three room selections.
            cboRoom.SelectedValue = intRoomID
            cboRoom2.SelectedValue = intRoomID2
            cboRoom3.SelectedValue = intRoomID3
            SetRoom(True)
            chkRoomRequired.Checked = TELLERAObject.RoomRequired

            cboRoomType.SelectedValue = intRoomTypeID
            SetRoomType(True)
            chkRoomTypeRequired.Checked = TELLERAObject.RoomTypeRequired

            ' Enable/Disable  description items
            pnlDescription.Enabled = TELLERAObject.DefineEditCourses AndAlso TELLERAUser.SecurityAccess(SecurityProcess.eCoursePreferencesEdit)
            rdoUseSISRoom.Enabled = (TELLERAObject.OriginalRoomID <> -1) AndAlso ((TELLERAUser.Type = UserType.Administrator) OrElse (TELLERAObject.UnitRoomAccess OrElse TELLERAObject.DomainRoomAccess))
            ' The same-room option is only offered when the object reports a same room.
            rdoSameRoom.Enabled = TELLERAObject.SameRoom

            ' If SameRoom is not null, set controls to show the SameRoom
            If TELLERAObject.SameRoom Then
                rdoSameRoom.Checked = True
                intSameRoomBuildingID = TELLERAObject.SameRoomBuildingID
                intSameRoomID = TELLERAObject.SameRoomID
                ' A SameRoomID of -1 means there is no specific room. In that case the else branch
                ' reloads the preferred building, rooms and room type exactly as above instead of
                ' the same-room values.
                If intSameRoomID <> -1 Then
                    ' The same room is always shown through the plain Buildings list, whatever
                    ' preferred view type is stored, and the room is marked required.
                    cboBuilding1.BuildingViewType = BuildingViewType.Buildings
                    cboBuilding1.SelectedValue = intSameRoomBuildingID
                    SetBuilding(True)
                    SetBuildingLabel(cboBuilding1, lblBuilding1)
                    cboRoom.SelectedValue = intSameRoomID
                    SetRoom(True)
                    chkRoomRequired.Checked = True
                    ' No secondary or tertiary buildings or rooms when setting the same room
                    cboBuilding2.BuildingViewType = BuildingViewType.Buildings
                    cboBuilding2.SelectedValue = 0
                    cboBuilding3.BuildingViewType = BuildingViewType.Buildings
                    cboBuilding3.SelectedValue = 0
                Else
                    ' Set preferred rooms
                    intBuildingID = TELLERAObject.PreferredBuildingID
                    intRoomID = TELLERAObject.PreferredRoomID
                    intRoomID2 = TELLERAObject.PreferredRoomID2
                    intRoomID3 = TELLERAObject.PreferredRoomID3
                    intRoomTypeID = TELLERAObject.PreferredRoomTypeID
                    cboBuilding1.BuildingViewType = TELLERAObject.PreferredBuildingViewType
                    cboBuilding1.SelectedValue = intBuildingID
                    SetBuilding(True)
                    SetBuildingLabel(cboBuilding1, lblBuilding1)
                    chkBuildingRequired.Checked = TELLERAObject.BuildingRequired

                    If DataAccessComponent.PatchNumber >= 201712180 Then
                        cboBuilding2.BuildingViewType = TELLERAObject.PreferredSecondBuildingViewType
                        cboBuilding2.SelectedValue = TELLERAObject.PreferredSecondBuildingID
                        SetBuildingLabel(cboBuilding2, lblBuilding2)
                        cboBuilding3.BuildingViewType = TELLERAObject.PreferredThirdBuildingViewType
                        cboBuilding3.SelectedValue = TELLERAObject.PreferredThirdBuildingID
                        SetBuildingLabel(cboBuilding3, lblBuilding3)
                    End If

                    cboRoom.SelectedValue = intRoomID
                    cboRoom2.SelectedValue = intRoomID2
                    cboRoom3.SelectedValue = intRoomID3
                    SetRoom(True)
                    chkRoomRequired.Checked = TELLERAObject.RoomRequired

                    cboRoomType.SelectedValue = intRoomTypeID
                    SetRoomType(True)
                    chkRoomTypeRequired.Checked = TELLERAObject.RoomTypeRequired
                End If
            Else
                ' The SIS-room option is chosen when the preferred room equals the original SIS
                ' room. A shared ID of 0 is excluded, so a blank original room never selects it.
                If TELLERAObject.OriginalRoomID = intRoomID AndAlso TELLERAObject.OriginalRoomID <> 0 Then
                    rdoUseSISRoom.Checked = True
                End If
            End If

            ' Requiring a different room only makes sense for a cross-listed child course; with no
            ' cross-list dates, or on the parent, the checkbox is locked.
            If TELLERAObject.CrossListDates.Count = 0 OrElse TELLERAObject.IsParent Then
                chkRequiresDifferentRoom.Enabled = False
            End If

            ' The cross-list grid is bound directly to the object's collection, using the date and
            ' time formats set earlier.
            dgvCrossListDates.DataSource = TELLERAObject.CrossListDates

            ' Assigned after the same-room and SIS-room logic, so this preference and security
            ' check is what decides these three options when FillForm ends.
            rdoUseSISRoom.Enabled = (TELLERAObject.SetCoursePreferences AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[CampusSetPreferences]))
            rdoStandardPreferences.Enabled = (TELLERAObject.SetCoursePreferences AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[CampusSetPreferences]))
            rdoPublishInSISRoom.Enabled = (TELLERAObject.SetCoursePreferences AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[CampusSetPreferences]))

            ' Order matters: EnablePreferences reads the radio buttons and the enabled and checked
            ' state of chkRequiresDifferentRoom, so it runs only after all of them are set.
            SetRequiresDifferentRoomRadioButtons()
            EnablePreferences()

            ' Final Exam preferences
            chkFinalExamRequired.Checked = Not TELLERAObject.FinalExamNotRequired
            ' Add final exam load factor
            numFinalExamLoadFactor.Value = TELLERAObject.FinalExamLoadFactor
            intFinalExamRoomID = TELLERAObject.FinalExamRoomID
            intFinalExamBuildingID = TELLERAObject.FinalExamBuildingID
            txtFinalExamRoomDescription.Text = TELLERAObject.FinalExamRoom
            chkSpecialExam.Checked = TELLERAObject.SpecialExam
            calSpecialExamDate.DateSelected = TELLERAObject.SpecialExamDate
            timSpecialExamStartTime.TimeSelected = TELLERAObject.SpecialExamStartTime
            timSpecialExamEndTime.TimeSelected = TELLERAObject.SpecialExamEndTime
            txtFinalExamNotes.Text = TELLERAObject.FinalExamNotes
            ' Setting this box raises its CheckedChanged handler, which can disable the room
            ' search, clear chkCommonExamRoom and reset the final exam room just loaded.
            chkFinalExamRequireCurrentRoom.Checked = TELLERAObject.FinalExamRequireCurrentRoom
            ' Runs after every final exam value has been loaded, so the clearing is applied last.
            If Not chkFinalExamRequired.Checked Then
                ' If Final Exam not required, disable items and set all values to blank
                SetFinalExamNotRequired()
            End If

            SetRoomsAvailable()

            ' Change Room is offered only when the course neither defines/edits courses nor sets
            ' preferences, and a scenario is open (intScenarioID not 0).
            btnChangeRoom.Enabled = ((Not TELLERAObject.DefineEditCourses AndAlso Not TELLERAObject.SetCoursePreferences) AndAlso intScenarioID <> 0)

            ' Shown and checked together, so the option only appears for courses that have a
            ' common exam room; checking it raises chkCommonExamRoom_CheckedChanged.
            chkCommonExamRoom.Visible = TELLERAObject.CommonExamRoom
            chkCommonExamRoom.Checked = TELLERAObject.CommonExamRoom

            ' Allow editing of date/times
            calStartDate.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseDates])
            calEndDate.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseDates])
            timStartTime.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseTimes])
            timEndTime.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseTimes])
            chkSunday.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            chkMonday.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            chkTuesday.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            chkWednesday.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            chkThursday.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            chkFriday.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            chkSaturday.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            cboCourseType.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseCourseType])
            numLoadFactor.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseSeatFill])
            ' Time blocks set both times and days, so the button needs both permissions.
            btnTimeBlocks.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseTimes]) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseDaysOfTheWeek])

            ' Enable timer
            tmrStartup.Enabled = True

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ' Sets the appropriate preference controls to be enabled/disabled
    Private Sub EnablePreferences()
        Try
            ' The panel is enabled only when preferences may be set and allowed. Standard or
            ' same-room preferences must be chosen. If chkRequiresDifferentRoom is enabled it must
            ' also be checked; when it is disabled that part counts as True.
            pnlPreferences.Enabled = (TELLERAObject.SetCoursePreferences AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[CampusSetPreferences])) AndAlso ((rdoStandardPreferences.Checked OrElse rdoSameRoom.Checked) AndAlso (If(chkRequiresDifferentRoom.Enabled, chkRequiresDifferentRoom.Checked, True)))

            ' Clears every preference whenever the room is not required, SIS publishing is chosen,
            ' or an enabled different-room checkbox is unchecked. For example, a cross-listed
            ' child course with that box unchecked loses its stored buildings and rooms here.
            If rdoRoomNotRequired.Checked OrElse rdoPublishInSISRoom.Checked OrElse (chkRequiresDifferentRoom.Enabled AndAlso Not chkRequiresDifferentRoom.Checked) Then
                ' Reset values if rdoRoomNotRequired or rdoPublishInSISRoom is checked
                cboBuilding1.BuildingViewType = BuildingViewType.Buildings
                ' Each building goes back to the Buildings view with value 0 before its label is
                ' refreshed, so the label reads as a building again.
                cboBuilding1.SelectedValue = 0
                SetBuildingLabel(cboBuilding1, lblBuilding1)
                cboBuilding2.BuildingViewType = BuildingViewType.Buildings
                cboBuilding2.SelectedValue = 0
                SetBuildingLabel(cboBuilding2, lblBuilding2)
                cboBuilding3.BuildingViewType = BuildingViewType.Buildings
                cboBuilding3.SelectedValue = 0
                SetBuildingLabel(cboBuilding3, lblBuilding3)
                cboRoom.SelectedValue = 0
                cboRoom2.SelectedValue = 0
                cboRoom3.SelectedValue = 0
                cboRoomType.SelectedValue = 0

                ' Set features
                For Each FeatureRow As DataGridViewRow In dgvFeatures.Rows
                    ' Every feature row is set to unchecked through the grid's "Selection" cell.
                    FeatureRow.Cells("Selection").Value = CampusFeatureSelectedMode.eUnchecked
                Next
                ' Called without arguments after the values are cleared, so dependent controls are
                ' recalculated from the now-empty selections.
                SetBuilding()
                SetRoom()
                SetRoomType()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ' Helper routine used to initialize data in cboBuilding components
    Private Sub SetBuildings(ByVal cboBuilding As BuildingComboBox, ByVal lblBuilding As Label, ByVal dvwBuildings As DataView, ByVal dvwAreas As DataView, ByVal dvwViews As DataView)
        ' Four views are built: the combo's own list and the Buildings, Areas and Views lists the
        ' combo switches between.
        Dim drvBuildingCopy, drvAreaCopy, drvViewCopy, drvCboBuildingCopy As DataView

        ' Make copies to avoid overwriting original RowFilter and Sort elements
        drvBuildingCopy = New DataView(dvwBuildings.Table)
        With drvBuildingCopy
            .RowFilter = dvwBuildings.RowFilter
            .Sort = dvwBuildings.Sort
        End With
        drvAreaCopy = New DataView(dvwAreas.Table)
        With drvAreaCopy
            .RowFilter = dvwAreas.RowFilter
            .Sort = dvwAreas.Sort
        End With
        drvViewCopy = New DataView(dvwViews.Table)
        With drvViewCopy
            .RowFilter = dvwViews.RowFilter
            .Sort = dvwViews.Sort
        End With

        ' A separate copy is used as DataSource, so filtering or sorting the combo's displayed
        ' list does not change the Buildings list it keeps.
        drvCboBuildingCopy = New DataView(dvwBuildings.Table)
        With drvCboBuildingCopy
            .RowFilter = dvwBuildings.RowFilter
            .Sort = dvwBuildings.Sort
        End With

        ' Each combo starts in the Buildings view; FillForm sets the stored view type afterwards.
        cboBuilding.BuildingViewType = BuildingViewType.Buildings
        cboBuilding.DataSource = drvCboBuildingCopy
        cboBuilding.Buildings = drvBuildingCopy
        cboBuilding.Areas = drvAreaCopy
        cboBuilding.Views = drvViewCopy

        ' Refreshes the label to the Buildings title now that the view type has been reset.
        SetBuildingLabel(cboBuilding, lblBuilding)
    End Sub

    ' Sets the appropriate label format for the cboBuilding depending on the selected type
    Private Sub SetBuildingLabel(ByVal cboBuilding As BuildingComboBox, ByVal lblBuilding As Label)
        Dim intBuilding As Integer

        Try
            ' The label's identity decides the number shown: lblBuilding1, 2 and 3 give 1, 2 and
            ' 3. Any other label leaves intBuilding at 0.
            If lblBuilding Is lblBuilding1 Then
                intBuilding = 1
            ElseIf lblBuilding Is lblBuilding2 Then
                intBuilding = 2
            ElseIf lblBuilding Is lblBuilding3 Then
                intBuilding = 3
            End If

            ' The label title comes from the combo's view type. For example, Areas on lblBuilding2
            ' gives the campus area title followed by " 2:". A view type not listed here leaves
            ' the text unchanged.
            Select Case cboBuilding.BuildingViewType
                Case BuildingViewType.Areas
                    lblBuilding.Text = TELLERASettings.AreaTitleSingular & " " & intBuilding & ":"
                Case BuildingViewType.Buildings
                    lblBuilding.Text = TELLERASettings.BuildingTitleSingular & " " & intBuilding & ":"
                Case BuildingViewType.Views
                    lblBuilding.Text = "View " & intBuilding & ":"
            End Select

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
