' Keeps the course-dates edit form's room-preference controls consistent with each other and
' copies all controls back to the CourseDates object. SetBuilding, SetRoom and SetRoomType react
' to building, room and room-type choices. They refresh the dependent combo boxes, Required check
' boxes and panels, then call SetRoomsAvailable; SetBuilding skips that call during
' initialization. SetRoomsAvailable sends the current building, room type, enrollment and chosen
' features to a stored procedure and shows the room count it returns. The form fields
' intBuildingID, intRoomID and intRoomTypeID hold the last applied selection, so lists are rebuilt
' only on a real change unless blnInitialize is set. SetRoomsAvailable reads
' dgvFeatures.DataSource, so the features grid must be bound before it runs.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Functions
Imports TELLERA.Reservations

Partial Public Class frmCourseDatesEdit
    Inherits EditForm
#Region "Methods"

    ''' <summary>
    ''' Hides the cross-listing panel (Panel2 of splCoursePreferences) when the course must use a
    ''' different room or has no cross-listed dates, and shows it otherwise; any exception is passed
    ''' to ErrorHandler.
    ''' </summary>
    Private Sub SetCrosslistings()
        Try
            If chkRequiresDifferentRoom.Checked OrElse DirectCast(TELLERAObject, CourseDates).CrossListDates.Count = 0 Then
                splCoursePreferences.Panel2Collapsed = True
            Else
                splCoursePreferences.Panel2Collapsed = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enables the extra building choices as a chain. Building 2 opens only when building 1 is
    ''' chosen and intRoomID is 0, and building 3 only when building 2 is also chosen. Example:
    ''' building 1 = 5, intRoomID = 0, building 2 = 0 enables building 2 and clears building 3. Any
    ''' choice that is not allowed is reset through DisableBuildingPreference.
    ''' </summary>
    Private Sub SetBuildingPreferences()
        If cboBuilding1.SelectedValue > 0 AndAlso intRoomID = 0 Then
            ' Below patch number 201712180 only one building preference is offered; GetFieldValues
            ' applies the same threshold before it saves buildings 2 and 3.
            If DataAccessComponent.PatchNumber >= 201712180 Then
                cboBuilding2.Enabled = True
                If cboBuilding2.SelectedValue > 0 Then
                    cboBuilding3.Enabled = True
                Else
                    DisableBuildingPreference(cboBuilding3, lblBuilding3)
                End If
            Else
                DisableBuildingPreference(cboBuilding2, lblBuilding2)
                DisableBuildingPreference(cboBuilding3, lblBuilding3)
            End If
        Else
            DisableBuildingPreference(cboBuilding2, lblBuilding2)
            DisableBuildingPreference(cboBuilding3, lblBuilding3)
        End If
    End Sub
    ''' <summary>
    ''' Puts a building preference combo back to the plain Buildings view with value 0, disables it,
    ''' and refreshes its label through SetBuildingLabel.
    ''' </summary>
    Private Sub DisableBuildingPreference(ByVal cboBuilding As Common.Controls.BuildingComboBox, ByVal lblBuilding As Common.Controls.Label)
        cboBuilding.BuildingViewType = BuildingViewType.Buildings
        cboBuilding.SelectedValue = 0
        cboBuilding.Enabled = False
        SetBuildingLabel(cboBuilding, lblBuilding)
    End Sub
    ''' <summary>
    ''' Handler form: treats the call as a user change rather than initialization.
    ''' </summary>
    Private Sub SetBuilding()
        SetBuilding(False)
    End Sub
    ''' <summary>
    ''' Rebuilds everything that depends on building 1: the room-type list, the three room lists,
    ''' the Required check boxes, the room panels, buildings 2 and 3, and the feature grid. It runs
    ''' only when building 1 differs from intBuildingID or blnInitialize is set. With blnInitialize
    ''' the grid's current choices are not saved to gFeatures and the rooms-available count is not
    ''' refreshed.
    ''' </summary>
    Private Sub SetBuilding(ByVal blnInitialize As Boolean)
        Try
            If intBuildingID <> cboBuilding1.SelectedValue OrElse blnInitialize Then
                intBuildingID = cboBuilding1.SelectedValue
                ' Captured before the list is replaced so the same room type can be reselected if
                ' the new building still offers it.
                Dim intRoomType As Integer = cboRoomType.CheckValueSelected
                ' No building (0) is passed to CampusRoomTypes as -1. Everyone users are filtered
                ' by their default domain, all other users by their own domain.
                If intBuildingID = 0 Then
                    If TELLERAUser.Type = Common.Constants.UserType.Everyone Then
                        cboRoomType.DataSource = List.CampusRoomTypes(True, -1, TELLERAUser.DefaultDomainID, intRoomTypeID)
                    Else
                        cboRoomType.DataSource = List.CampusRoomTypes(True, -1, TELLERAUser.DomainID, intRoomTypeID)
                    End If
                Else
                    If TELLERAUser.Type = Common.Constants.UserType.Everyone Then
                        cboRoomType.DataSource = List.CampusRoomTypes(True, intBuildingID, TELLERAUser.DefaultDomainID, intRoomTypeID)
                    Else
                        cboRoomType.DataSource = List.CampusRoomTypes(True, intBuildingID, TELLERAUser.DomainID, intRoomTypeID)
                    End If
                End If
                cboRoomType.SelectedValue = intRoomType
                ' If the kept room type is not in the new list, CheckValueSelected reports
                ' EMSIDNothing and the selection falls back to 0.
                If cboRoomType.CheckValueSelected = Common.Constants.EMSIDNothing Then cboRoomType.SelectedValue = 0
                Dim dvFeatures As DataView = DirectCast(dgvFeatures.DataSource, DataView)
                ' Saves the feature choices into gFeatures because the grid is rebound below to
                ' the new building's feature list.
                If Not blnInitialize AndAlso dvFeatures IsNot Nothing Then
                    Dim feature As CourseFeature
                    dvFeatures.RowFilter = "Selection > 0"
                    gFeatures.Clear()
                    For Each drv As DataRowView In dvFeatures
                        feature = New CourseFeature(drv("ID"), (drv("Selection") = Common.Constants.CampusFeatureSelectedMode.Required))
                        gFeatures.Add(feature)
                    Next
                    dvFeatures.RowFilter = String.Empty
                End If
                Dim dvRooms, dvRooms2, dvRooms3 As DataView
                If TELLERAUser.Type = Common.Constants.UserType.Everyone Then
                    dvRooms = List.CampusRooms(False, True, intBuildingID, TELLERAUser.DefaultDomainID, TELLERAUser.AcademicUnitID, intRoomID, DirectCast(TELLERAObject, CourseDates).PreferencesEnrollment)
                Else
                    dvRooms = List.CampusRooms(False, True, intBuildingID, TELLERAUser.DomainID, TELLERAUser.AcademicUnitID, intRoomID, DirectCast(TELLERAObject, CourseDates).PreferencesEnrollment)
                    If TELLERAUser.AcademicType <> Common.Constants.AcademicType.Head Then
                        If TELLERASettings.CampusLockUnitRooms Then
                            ' Non-head academic users see only rooms their unit can access, plus
                            ' the empty row (ID 0) and the three currently held rooms, so existing
                            ' preferences stay listed. Example: intRoomID = 12 with the others 0
                            ' gives ID IN (12,0,0).
                            dvRooms.RowFilter = "UnitAccess <> 0 OR ID = 0 OR ID IN (" & intRoomID & "," & intRoomID2 & "," & intRoomID3 & ")"
                        End If
                    End If
                End If
                ' Rooms 2 and 3 get separate views over the same table, with the same filter and
                ' sort, so each combo keeps its own selection.
                dvRooms2 = New DataView(dvRooms.Table)
                dvRooms2.RowFilter = dvRooms.RowFilter
                dvRooms2.Sort = dvRooms.Sort
                dvRooms3 = New DataView(dvRooms.Table)
                dvRooms3.RowFilter = dvRooms.RowFilter
                dvRooms3.Sort = dvRooms.Sort
                cboRoom.DataSource = dvRooms
                cboRoom2.DataSource = dvRooms2
                cboRoom3.DataSource = dvRooms3
                cboRoom.SelectedValue = 0
                cboRoom2.SelectedValue = 0
                cboRoom3.SelectedValue = 0
                ' At initialization FillForm reselects the saved room from intRoomID afterwards.
                If Not blnInitialize Then intRoomID = 0
                chkRoomRequired.Checked = False
                chkRoomRequired.Enabled = False
                ' Room panels open only when a building is chosen and the user has campusRooms
                ' security access.
                If intBuildingID = 0 Then
                    pnlRoom.Enabled = False
                    pnlRoom2.Enabled = False
                    pnlRoom3.Enabled = False
                Else
                    pnlRoom.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.campusRooms)
                    pnlRoom2.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.campusRooms)
                    pnlRoom3.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.campusRooms)
                End If
                ' Building Required is allowed only when a building is chosen. For non-Everyone
                ' users the building combo must also report unit access.
                If cboBuilding1.SelectedValue = 0 OrElse (TELLERAUser.Type <> Common.Constants.UserType.Everyone AndAlso Not cboBuilding1.UnitAccess) Then
                    chkBuildingRequired.Checked = False
                    chkBuildingRequired.Enabled = False
                Else
                    chkBuildingRequired.Enabled = True
                End If
                SetBuildingPreferences()
                ' Loads the new building's features and reapplies the saved choices from gFeatures
                ' by ID. Saved features that this building does not offer match no row and are not
                ' shown. Example: feature 7 saved as Required and present here gets Selection =
                ' Required.
                dvFeatures = List.CampusFeatures(intBuildingID)
                For Each feature As CourseFeature In gFeatures
                    dvFeatures.RowFilter = "ID = " & feature.FeatureID
                    If dvFeatures.Count > 0 Then
                        If feature.Required Then
                            dvFeatures(0)("Selection") = CampusFeatureSelectedMode.Required
                        Else
                            dvFeatures(0)("Selection") = CampusFeatureSelectedMode.Available
                        End If
                    End If
                    dvFeatures.RowFilter = String.Empty
                Next
                ' The ID and Selection grid columns are removed after binding, but the data still
                ' holds both for SetRoomsAvailable and GetFieldValues. Selection is re-added as a
                ' combo column on the same field, showing descriptions from
                ' CampusFeatureSelectedModes.
                dgvFeatures.DataSource = dvFeatures
                dgvFeatures.Columns(0).ReadOnly = True
                dgvFeatures.Columns.Remove("ID")
                dgvFeatures.Columns.Remove("Selection")
                Dim newColumn As New DataGridViewComboBoxColumn
                newColumn.DataSource = LocalList.CampusFeatureSelectedModes
                newColumn.DisplayMember = "Description"
                newColumn.ValueMember = "ID"
                newColumn.DataPropertyName = "Selection"
                newColumn.HeaderText = "Selection"
                newColumn.Name = "Selection"
                dgvFeatures.Columns.Add(newColumn)
                dgvFeatures.AutoResizeColumns()
            End If
            If Not blnInitialize Then SetRoomsAvailable()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Handler form: treats the call as a user change rather than initialization.
    ''' </summary>
    Private Sub SetRoom()
        SetRoom(False)
    End Sub
    ''' <summary>
    ''' Applies a room 1 change. It updates intRoomID and the Room Required check box, then
    ''' refreshes the building preferences (which test intRoomID) and the rooms-available count.
    ''' </summary>
    Private Sub SetRoom(ByVal blnInitialize As Boolean)
        Try
            If cboRoom.CheckValueSelected = Common.Constants.EMSIDNothing Then cboRoom.SelectedValue = 0
            If intRoomID <> cboRoom.SelectedValue OrElse blnInitialize Then
                intRoomID = cboRoom.SelectedValue
                Dim drv As DataRowView = DirectCast(cboRoom.SelectedItem, DataRowView)
                ' Room Required is locked off when no room is chosen. It is also locked off when a
                ' non-Everyone faculty building admin picks a room whose UnitAccess is 0.
                If (drv IsNot Nothing AndAlso TELLERAUser.Type <> Common.Constants.UserType.Everyone AndAlso TELLERAUser.AcademicType = Common.Constants.AcademicType.FacultyBuildingAdmin AndAlso drv.Item("UnitAccess") = 0) OrElse intRoomID = 0 Then
                    chkRoomRequired.Checked = False
                    chkRoomRequired.Enabled = False
                Else
                    chkRoomRequired.Enabled = True
                End If
            End If
            ' This runs on every call, not only on a change, so rooms 2 and 3 can never be set
            ' while room 1 is empty.
            If cboRoom.SelectedValue = 0 Then
                cboRoom2.SelectedValue = 0
                cboRoom3.SelectedValue = 0
            End If
            ' Must follow the intRoomID update above: a chosen room makes SetBuildingPreferences
            ' clear and disable buildings 2 and 3.
            SetBuildingPreferences()
            SetRoomsAvailable()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub SetRoomType()
        SetRoomType(False)
    End Sub
    ''' <summary>
    ''' Room Type Required is enabled only for a room type other than 0. The rooms-available count
    ''' is refreshed even when the value did not change.
    ''' </summary>
    Private Sub SetRoomType(ByVal blnInitialize As Boolean)
        Try
            If cboRoomType.CheckValueSelected = Common.Constants.EMSIDNothing Then cboRoomType.SelectedValue = 0
            If intRoomTypeID <> cboRoomType.SelectedValue OrElse blnInitialize Then
                intRoomTypeID = cboRoomType.SelectedValue
                If cboRoomType.SelectedValue = 0 Then
                    chkRoomTypeRequired.Checked = False
                    chkRoomTypeRequired.Enabled = False
                Else
                    chkRoomTypeRequired.Enabled = True
                End If
            End If
            SetRoomsAvailable()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Without a building, all room, room-type and feature panels are disabled and room and room
    ''' type are reset to 0. With a specific room chosen, the room-type and feature panels are
    ''' disabled. Room panels also need campusRooms security access.
    ''' </summary>
    Private Sub SetPanels()
        Try
            If cboRoom.CheckValueSelected = Common.Constants.EMSIDNothing Then cboRoom.SelectedValue = 0
            If cboRoomType.CheckValueSelected = Common.Constants.EMSIDNothing Then cboRoomType.SelectedValue = 0
            If cboBuilding1.SelectedValue = 0 Then
                cboRoom.SelectedValue = 0
                cboRoomType.SelectedValue = 0
                pnlRoom.Enabled = False
                pnlRoom2.Enabled = False
                pnlRoom3.Enabled = False
                pnlRoomType.Enabled = False
                pnlFeatures.Enabled = False
            Else
                pnlRoom.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.campusRooms)
                pnlRoom2.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.campusRooms)
                pnlRoom3.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.campusRooms)
                If cboRoom.SelectedValue = 0 Then
                    pnlRoomType.Enabled = True
                    pnlFeatures.Enabled = True
                Else
                    pnlRoomType.Enabled = False
                    pnlFeatures.Enabled = False
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Counts rooms that match the current preferences by calling
    ''' tellera_CAM_Preferences_RoomsAvailable, then writes the result to lblRoomsAvailable. Chosen
    ''' features are sent as XML built from a one-column DataSet.
    ''' </summary>
    Private Sub SetRoomsAvailable()
        Try
            Dim objDB As New DataAccessComponent
            Dim prmParameters As SqlClient.SqlParameterCollection = objDB.ParameterCollection

            Dim dsFeatures As New DataSet("Features")
            Dim dtData As DataTable = dsFeatures.Tables.Add("Data")
            Dim dcID As DataColumn = dtData.Columns.Add("ID", Type.GetType("System.Int32"))

            Dim dvData As New DataView
            ' The table's changes are accepted and then the table is copied, so the filter below
            ' runs on the copy and leaves the grid's own view untouched.
            DirectCast(dgvFeatures.DataSource, DataView).Table.AcceptChanges()
            dvData.Table = DirectCast(dgvFeatures.DataSource, DataView).Table.Copy
            ' With attribute mapping, GetXml writes each chosen feature as a Data element with an
            ' ID attribute inside a Features root. With no features chosen, the root has no Data
            ' elements.
            dcID.ColumnMapping = MappingType.Attribute
            Dim drvNew As DataRow
            dvData.RowFilter = "Selection > 0"
            For Each drv As DataRowView In dvData
                drvNew = dtData.NewRow()
                drvNew("ID") = drv("ID")
                dtData.Rows.Add(drvNew)
            Next
            If TELLERAUser.Type = Common.Constants.UserType.Everyone Then
                prmParameters.Add("@DomainID", SqlDbType.Int).Value = TELLERAUser.DefaultDomainID
            Else
                prmParameters.Add("@DomainID", SqlDbType.Int).Value = TELLERAUser.DomainID
            End If
            prmParameters.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding1.SelectedValue
            prmParameters.Add("@RoomTypeID", SqlDbType.Int).Value = cboRoomType.SelectedValue
            prmParameters.Add("@FeatureList", SqlDbType.Xml).Value = dsFeatures.GetXml()
            prmParameters.Add("@EstimatedEnrollment", SqlDbType.Int).Value = DirectCast(TELLERAObject, CourseDates).PreferencesEnrollment
            Dim drReader As DataTableReader = objDB.ExecuteReader("tellera_CAM_Preferences_RoomsAvailable", prmParameters)
            Dim intRoomsAvailable As Integer
            ' If the procedure returns no row, the count stays 0.
            If drReader.Read Then
                intRoomsAvailable = drReader("RoomCount")
            End If
            drReader.Close()
            dvData.Dispose()
            dtData.Dispose()
            dsFeatures.Dispose()
            ' With a specific room and a nonzero count, the label shows 1. It shows 0 instead when
            ' a room type is chosen and the room's GroupingID differs from it, e.g. GroupingID 3
            ' against room type 5. Otherwise the returned count is shown, with the singular title
            ' only for exactly 1.
            If cboRoom.SelectedValue <> 0 AndAlso intRoomsAvailable > 0 Then
                Dim drv As DataRowView = DirectCast(cboRoom.SelectedItem, DataRowView)
                If cboRoomType.CheckValueSelected <> 0 AndAlso drv("GroupingID") <> cboRoomType.CheckValueSelected Then
                    lblRoomsAvailable.Text = "0 " & TELLERASettings.RoomTitlePlural & " Available"
                Else
                    lblRoomsAvailable.Text = "1 " & TELLERASettings.RoomTitleSingular & " Available"
                End If
            ElseIf intRoomsAvailable = 1 Then
                lblRoomsAvailable.Text = intRoomsAvailable & " " & TELLERASettings.RoomTitleSingular & " Available"
            Else
                lblRoomsAvailable.Text = intRoomsAvailable & " " & TELLERASettings.RoomTitlePlural & " Available"
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies every control to the CourseDates object after the base class copy. blnUpdate is
    ''' computed first, before the values are overwritten, from the schedule fields, course type and
    ''' notes. Only those fields, not room preferences, move a NoChange or SetupMode record to
    ''' NeedsUpdate.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        Dim blnUpdate As Boolean
        If DirectCast(TELLERAObject, CourseDates).StartDate <> calStartDate.DateSelected OrElse _
            DirectCast(TELLERAObject, CourseDates).EndDate <> calEndDate.DateSelected OrElse _
            DirectCast(TELLERAObject, CourseDates).StartTime <> timStartTime.TimeSelected OrElse _
            DirectCast(TELLERAObject, CourseDates).EndTime <> timEndTime.TimeSelected OrElse _
            DirectCast(TELLERAObject, CourseDates).Sunday <> chkSunday.Checked OrElse _
            DirectCast(TELLERAObject, CourseDates).Monday <> chkMonday.Checked OrElse _
            DirectCast(TELLERAObject, CourseDates).Tuesday <> chkTuesday.Checked OrElse _
            DirectCast(TELLERAObject, CourseDates).Wednesday <> chkWednesday.Checked OrElse _
            DirectCast(TELLERAObject, CourseDates).Thursday <> chkThursday.Checked OrElse _
            DirectCast(TELLERAObject, CourseDates).Friday <> chkFriday.Checked OrElse _
            DirectCast(TELLERAObject, CourseDates).Saturday <> chkSaturday.Checked OrElse _
            DirectCast(TELLERAObject, CourseDates).CourseTypeID <> cboCourseType.SelectedValue OrElse _
            DirectCast(TELLERAObject, CourseDates).Notes <> txtNotes.Text OrElse _
        False Then
            blnUpdate = True
        End If
        DirectCast(TELLERAObject, CourseDates).StartDate = calStartDate.DateSelected
        DirectCast(TELLERAObject, CourseDates).EndDate = calEndDate.DateSelected
        DirectCast(TELLERAObject, CourseDates).StartTime = timStartTime.TimeSelected
        DirectCast(TELLERAObject, CourseDates).EndTime = timEndTime.TimeSelected
        DirectCast(TELLERAObject, CourseDates).Sunday = chkSunday.Checked
        DirectCast(TELLERAObject, CourseDates).Monday = chkMonday.Checked
        DirectCast(TELLERAObject, CourseDates).Tuesday = chkTuesday.Checked
        DirectCast(TELLERAObject, CourseDates).Wednesday = chkWednesday.Checked
        DirectCast(TELLERAObject, CourseDates).Thursday = chkThursday.Checked
        DirectCast(TELLERAObject, CourseDates).Friday = chkFriday.Checked
        DirectCast(TELLERAObject, CourseDates).Saturday = chkSaturday.Checked
        DirectCast(TELLERAObject, CourseDates).Notes = txtNotes.Text
        DirectCast(TELLERAObject, CourseDates).PreferredBuildingID = cboBuilding1.SelectedValue
        DirectCast(TELLERAObject, CourseDates).BuildingRequired = chkBuildingRequired.Checked
        ' Buildings 2 and 3 are stored only at or above the patch number that
        ' SetBuildingPreferences also checks.
        If DataAccessComponent.PatchNumber >= 201712180 Then
            DirectCast(TELLERAObject, CourseDates).PreferredSecondBuildingID = cboBuilding2.SelectedValue
            DirectCast(TELLERAObject, CourseDates).PreferredThirdBuildingID = cboBuilding3.SelectedValue
        End If
        DirectCast(TELLERAObject, CourseDates).PreferredRoomID = cboRoom.SelectedValue
        DirectCast(TELLERAObject, CourseDates).PreferredRoomID2 = cboRoom2.SelectedValue
        DirectCast(TELLERAObject, CourseDates).PreferredRoomID3 = cboRoom3.SelectedValue
        DirectCast(TELLERAObject, CourseDates).RoomRequired = chkRoomRequired.Checked
        DirectCast(TELLERAObject, CourseDates).PreferredRoomTypeID = cboRoomType.SelectedValue
        DirectCast(TELLERAObject, CourseDates).RoomTypeRequired = chkRoomTypeRequired.Checked
        DirectCast(TELLERAObject, CourseDates).RoomNotRequired = rdoRoomNotRequired.Checked
        DirectCast(TELLERAObject, CourseDates).LoadFactor = numLoadFactor.Value
        DirectCast(TELLERAObject, CourseDates).IgnoreCrossListingMatch = chkRequiresDifferentRoom.Checked
        DirectCast(TELLERAObject, CourseDates).CourseTypeID = cboCourseType.SelectedValue
        ' The check box means Required while the property means NotRequired, hence the negation.
        DirectCast(TELLERAObject, CourseDates).FinalExamNotRequired = Not chkFinalExamRequired.Checked
        DirectCast(TELLERAObject, CourseDates).FinalExamLoadFactor = numFinalExamLoadFactor.Value
        DirectCast(TELLERAObject, CourseDates).FinalExamRoomID = intFinalExamRoomID
        DirectCast(TELLERAObject, CourseDates).SpecialExam = chkSpecialExam.Checked
        DirectCast(TELLERAObject, CourseDates).SpecialExamDate = calSpecialExamDate.DateSelected
        DirectCast(TELLERAObject, CourseDates).SpecialExamStartTime = timSpecialExamStartTime.TimeSelected
        DirectCast(TELLERAObject, CourseDates).SpecialExamEndTime = timSpecialExamEndTime.TimeSelected
        DirectCast(TELLERAObject, CourseDates).FinalExamNotes = txtFinalExamNotes.Text
        DirectCast(TELLERAObject, CourseDates).FinalExamRequireCurrentRoom = chkFinalExamRequireCurrentRoom.Checked
        DirectCast(TELLERAObject, CourseDates).CommonExamRoom = chkCommonExamRoom.Checked
        DirectCast(TELLERAObject, CourseDates).IgnoreExcludedDates = chkIgnoreExcludedDates.Checked
        DirectCast(TELLERAObject, CourseDates).SameRoom = rdoSameRoom.Checked
        ' Room 1 may have changed after Required was ticked, or Same Room chosen after it.
        If rdoSameRoom.Checked AndAlso chkRoomRequired.Checked Then intSameRoomID = CInt(cboRoom.SelectedValue)
        DirectCast(TELLERAObject, CourseDates).SameRoomID = intSameRoomID
        DirectCast(TELLERAObject, CourseDates).PublishInSISRoom = rdoPublishInSISRoom.Checked
        If DirectCast(TELLERAObject, CourseDates).RecordState = CampusRecordState.NoChange OrElse _
            DirectCast(TELLERAObject, CourseDates).RecordState = CampusRecordState.SetupMode Then
            If blnUpdate Then
                DirectCast(TELLERAObject, CourseDates).RecordState = CampusRecordState.NeedsUpdate
            End If
        End If
        ' Rebuilds the object's feature list from grid rows whose Selection is above 0, each
        ' marked Required when Selection equals the Required mode. The filter is cleared
        ' afterwards so the grid shows every feature again.
        Dim dvFeatures As DataView = DirectCast(dgvFeatures.DataSource, DataView)
        If dvFeatures IsNot Nothing Then
            Dim feature As CourseFeature
            dvFeatures.RowFilter = "Selection > 0"
            DirectCast(TELLERAObject, CourseDates).Features.Clear()
            For Each drv As DataRowView In dvFeatures
                feature = New CourseFeature(drv("ID"), (drv("Selection") = Common.Constants.CampusFeatureSelectedMode.Required))
                DirectCast(TELLERAObject, CourseDates).Features.Add(feature)
            Next
            dvFeatures.RowFilter = String.Empty
        End If
    End Sub
#End Region

End Class
