' Relabels room, building and weekday controls from the configurable terminology in
' TELLERASettings, preselects a default course type for new records, and runs the dialogs and
' toggles that choose rooms, final-exam rooms and time blocks. Each picker dialog is modal, and
' its result is copied into form fields and controls only on OK, after which it is disposed.
' Final-exam room state is held in intFinalExamRoomID and intFinalExamBuildingID, where -1 for
' both means no preference; ResetFinalExamRoom writes that state and GetFinalExamRoom fills it
' from the picker. Every private routine here reports exceptions through Functions.ErrorHandler
' instead of letting them propagate.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Variables

Partial Public Class frmCourseDatesEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region "Custom Overrides"
    Protected Overrides Sub SetLabels()
        ' The base labels are applied first, so the setting-driven texts below are set last.
        MyBase.SetLabels()

        ' Trim strips surrounding whitespace from the joined title before the colon is appended.
        lblOriginalRoom.Text = Trim(TELLERASettings.SISTitle & " " & TELLERASettings.RoomTitleSingular) & ":"
        lblAssignedRoom.Text = "Assigned " & TELLERASettings.RoomTitleSingular & ":"
        gbBuildings.Text = TELLERASettings.BuildingTitlePlural
        lblBuilding1.Text = TELLERASettings.BuildingTitleSingular & " 1:"
        lblBuilding2.Text = TELLERASettings.BuildingTitleSingular & " 2:"
        lblBuilding3.Text = TELLERASettings.BuildingTitleSingular & " 3:"
        ' Rooms 1 to 3 label the three room preference combos (cboRoom, cboRoom2, cboRoom3).
        lblRoom.Text = TELLERASettings.RoomTitleSingular & " 1:"
        lblRoom2.Text = TELLERASettings.RoomTitleSingular & " 2:"
        lblRoom3.Text = TELLERASettings.RoomTitleSingular & " 3:"
        lblRoomType.Text = TELLERASettings.RoomTitleSingular & " Type:"
        rdoRoomNotRequired.Text = TELLERASettings.RoomTitleSingular & " Not Required"
        lblFinalExamRoom.Text = TELLERASettings.RoomTitleSingular & " Required:"
        chkRequiresDifferentRoom.Text = "Requires Different " & TELLERASettings.RoomTitleSingular
        rdoUseSISRoom.Text = "Require " & TELLERASettings.SISTitle & " " & TELLERASettings.RoomTitleSingular
        chkFinalExamRequireCurrentRoom.Text = "Require Current " & TELLERASettings.RoomTitleSingular & ":"
        chkCommonExamRoom.Text = "Common Exam " & TELLERASettings.RoomTitleSingular & ":"

        ' Weekday checkboxes take campus-defined day labels rather than fixed names.
        chkSunday.Text = TELLERASettings.CampusSundayLabel
        chkMonday.Text = TELLERASettings.CampusMondayLabel
        chkTuesday.Text = TELLERASettings.CampusTuesdayLabel
        chkWednesday.Text = TELLERASettings.CampusWednesdayLabel
        chkThursday.Text = TELLERASettings.CampusThursdayLabel
        chkFriday.Text = TELLERASettings.CampusFridayLabel
        chkSaturday.Text = TELLERASettings.CampusSaturdayLabel

        gbRoomSettings.Text = TELLERASettings.RoomTitleSingular & " Settings"
        rdoStandardPreferences.Text = "Set Standard " & TELLERASettings.RoomTitleSingular & " Preferences"
        rdoSameRoom.Text = "Same " & TELLERASettings.RoomTitleSingular
        rdoPublishInSISRoom.Text = "Publish In " & TELLERASettings.SISTitle & " " & TELLERASettings.RoomTitleSingular & " (No Optimization)"
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        Dim dtvCourseType As DataView = List.CampusCourseTypes(True, False)
        cboCourseType.DataSource = dtvCourseType

        ' Only for a new record (ID 0): the course type whose SISID is '0' becomes the default,
        ' and only when exactly one row matches; zero or several matches leave CourseTypeID as it
        ' was.
        If (DirectCast(TELLERAObject, CourseDates).ID = 0) Then
            ' The filter is applied to the underlying table's DefaultView.
            Dim view As DataView = dtvCourseType.Table.DefaultView
            view.RowFilter = "SISID = '0'"
            If view.Count = 1 Then
                DirectCast(TELLERAObject, CourseDates).CourseTypeID = CType(view(0)("ID"), Integer)
            End If
        End If
    End Sub

    Private Sub GetFinalExamRoom()

        Try
            Dim iBuildingID As Integer

            ' Both IDs at -1 means no final-exam preference yet, so the picker opens on the
            ' primary building.
            If (intFinalExamRoomID = -1 AndAlso intFinalExamBuildingID = -1) Then
                'BuildingID may be Blank, In such cases use primary building..
                iBuildingID = intBuildingID
            Else
                iBuildingID = intFinalExamBuildingID
            End If

            Dim frm As New frmAcademicRoomPicker(DirectCast(TELLERAObject, CourseDates).DomainID, iBuildingID)
            frm.ScenarioID = intScenarioID

            ' Cancelling leaves the stored IDs and the description text unchanged.
            If (frm.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK) Then
                intFinalExamRoomID = frm.RoomID
                intFinalExamBuildingID = frm.BuildingID
                ' The description joins the building and room names with a space.
                txtFinalExamRoomDescription.Text = frm.Building & " " & frm.Room
            End If

            frm.Dispose()
            frm = Nothing

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ResetFinalExamRoom()

        Try
            ' These -1 values are the sentinel GetFinalExamRoom tests for.
            intFinalExamRoomID = -1
            intFinalExamBuildingID = -1
            txtFinalExamRoomDescription.Text = "(no preference)"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ChangeRoom()

        Try
            ' The search dialog receives the scenario, the domain and the current CourseDates
            ' object.
            Dim frm As New frmScenarioResolveSearch(intScenarioID, DirectCast(TELLERAObject, CourseDates).DomainID, DirectCast(TELLERAObject, CourseDates))

            If (frm.ShowDialog(Me) = DialogResult.OK) Then

                Dim blnSuccess As Boolean
                Dim dac As New DataAccessComponent
                Dim cmd As Data.SqlClient.SqlParameterCollection = dac.ParameterCollection
                ' The three parameters identify which room to assign to which course dates within
                ' which scenario.
                cmd.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID
                cmd.Add("@RoomID", SqlDbType.Int).Value = frm.RoomID
                cmd.Add("@CourseDatesID", SqlDbType.Int).Value = DirectCast(TELLERAObject, CourseDates).ID
                ' The room is only assigned if the procedure returns a row with Success true. No
                ' row leaves blnSuccess False, so an empty result counts as a failed assignment.
                Dim dtr As DataTableReader = dac.ExecuteReader("tellera_CAM_ResolveRoom", cmd)
                If (dtr.Read) Then
                    blnSuccess = CBool(dtr("Success"))
                End If
                dtr.Close()

                ' The dialog is disposed before throwing because the throw skips the disposal
                ' below; ErrorHandler then reports the message and txtRoom keeps its old value.
                If (Not blnSuccess) Then
                    frm.Dispose()
                    frm = Nothing
                    Throw New Exception(TELLERASettings.RoomTitleSingular & " could not be Assigned due to a conflict and/or Capacity issue.", TELLERAException)
                Else
                    ' Only the room name is shown; the assignment itself was already made by the
                    ' procedure.
                    txtRoom.Text = frm.Room
                End If
            End If

            frm.Dispose()
            frm = Nothing

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SetRoomRequired(ByVal sender As Object)

        Dim RoomID As Integer = 0

        Try
            ' The sender decides the branch: the Room Required checkbox, or one of the room
            ' combos.
            If (sender Is chkRoomRequired) Then
                'Return room selections to default of "no preference".
                If chkRoomRequired.Checked Then
                    ' Checking Room Required clears rooms 2 and 3 and locks their panels; with
                    ' Same Room selected, room 1 is remembered in intSameRoomID.
                    cboRoom2.SelectedValue = 0
                    cboRoom3.SelectedValue = 0
                    pnlRoom2.Enabled = False
                    pnlRoom3.Enabled = False
                    If rdoSameRoom.Checked Then
                        intSameRoomID = CInt(cboRoom.SelectedValue)
                    End If
                Else
                    ' Unchecking re-enables the panels only for users allowed to create or edit
                    ' course dates, and clears intSameRoomID to -1.
                    pnlRoom2.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CreateEditCourseDates)
                    pnlRoom3.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CreateEditCourseDates)
                    intSameRoomID = -1
                End If
            Else
                ' A selection equal to EMSIDNothing is normalised to 0.
                If (cboRoom2.CheckValueSelected = Constants.EMSIDNothing) Then
                    cboRoom2.SelectedValue = 0
                End If
                If (cboRoom3.CheckValueSelected = Constants.EMSIDNothing) Then
                    cboRoom3.SelectedValue = 0
                End If

                ' Without a room 1 (value 0 or less), rooms 2 and 3 are cleared, so each later
                ' choice depends on the earlier one.
                If cboRoom.CheckValueSelected <= 0 Then
                    cboRoom2.SelectedValue = 0
                    cboRoom3.SelectedValue = 0
                End If
                If (sender Is cboRoom2) Then
                    RoomID = CInt(cboRoom2.SelectedValue)
                    ' Example: setting room 2 to 0 also clears room 3, RoomID stays 0 and Room
                    ' Required is left alone.
                    If cboRoom2.SelectedValue = 0 Then cboRoom3.SelectedValue = 0
                ElseIf (sender Is cboRoom3) Then
                    ' Room 3 is cleared before it is read, so with room 2 empty RoomID comes out
                    ' 0.
                    If cboRoom2.SelectedValue = 0 Then cboRoom3.SelectedValue = 0
                    RoomID = CInt(cboRoom3.SelectedValue)
                End If
                'Once a room choice has been made set Room Required to off.
                If RoomID > 0 Then
                    ' Example: picking room 12 in cboRoom2 while room 1 is set gives RoomID 12,
                    ' which turns Room Required off.
                    chkRoomRequired.Checked = False
                End If
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SetFinalExamNotRequired()

        Try
            ' Restores final-exam defaults: load factor 1, no room preference, options unchecked,
            ' notes emptied and the settings group disabled.
            numFinalExamLoadFactor.Value = 1
            ResetFinalExamRoom()
            chkFinalExamRequireCurrentRoom.Checked = False
            chkSpecialExam.Checked = False
            gbFinalExamSettings.Enabled = False
            txtFinalExamNotes.Text = String.Empty
            chkCommonExamRoom.Checked = False
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub


    Private Sub SelectTimeBlock()

        Try
            ' The selector lists time blocks for the record's domain term.
            Dim frm As New frmTimeBlockSelector(DirectCast(TELLERAObject, CourseDates).DomainTermID)

            If (frm.ShowDialog(Me) = DialogResult.OK) Then
                ' On OK the start and end times and all seven weekday flags are copied from the
                ' chosen block.
                timStartTime.TimeSelected = frm.TimeBlockDay.StartTime
                timEndTime.TimeSelected = frm.TimeBlockDay.EndTime
                chkSunday.Checked = frm.TimeBlockDay.Sunday
                chkMonday.Checked = frm.TimeBlockDay.Monday
                chkTuesday.Checked = frm.TimeBlockDay.Tuesday
                chkWednesday.Checked = frm.TimeBlockDay.Wednesday
                chkThursday.Checked = frm.TimeBlockDay.Thursday
                chkFriday.Checked = frm.TimeBlockDay.Friday
                chkSaturday.Checked = frm.TimeBlockDay.Saturday
            End If

            frm.Dispose()
            frm = Nothing

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetRequiresDifferentRoomRadioButtons()
        Try
            ' An enabled but unchecked Requires Different Room forces Standard Preferences and
            ' locks all four options.
            If chkRequiresDifferentRoom.Enabled AndAlso chkRequiresDifferentRoom.Checked = False Then
                rdoStandardPreferences.Checked = True
                rdoStandardPreferences.Enabled = False
                rdoRoomNotRequired.Enabled = False
                rdoPublishInSISRoom.Enabled = False
                rdoUseSISRoom.Enabled = False
            Else
                ' Otherwise Room Not Required is always available, while the other three need
                ' SetCoursePreferences on the record and course create or edit access.
                rdoStandardPreferences.Enabled = ((DirectCast(TELLERAObject, CourseDates).SetCoursePreferences) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.CreateEditCourses))
                rdoRoomNotRequired.Enabled = True
                rdoPublishInSISRoom.Enabled = ((DirectCast(TELLERAObject, CourseDates).SetCoursePreferences) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.CreateEditCourses))
                rdoUseSISRoom.Enabled = ((DirectCast(TELLERAObject, CourseDates).SetCoursePreferences) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.CreateEditCourses))
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region


End Class
