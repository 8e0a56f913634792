' Runs a two-step room search for one course-dates record within a scenario. The first panel
' collects a building, area or view, a room type, required features, a load factor and a capacity
' switch. The second panel shows the matching rooms, plus conflict tabs when the search returns
' any. FillForm seeds the state from the CourseDates object. SetBuilding reloads the room type
' list and the feature lists whenever the building changes. MoveFeatures flips a Selected flag in
' one shared feature table that both feature grids filter, and MoveNext sends all the choices to
' tellera_CAM_ResolveRoomSearch. On the second click MoveNext stores the chosen room in RoomID and
' Room and closes with DialogResult OK for the caller to read.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmScenarioResolveSearch
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Source of the preferences, notes, enrollments, preferred building and room type, and the ID
    ''' sent with both stored procedure calls. It is read here but never written back.
    ''' </summary>
    Private objCurrentCourseDates As CourseDates
    ''' <summary>
    ''' Last building value applied by SetBuilding. It is compared with the combo's value so the
    ''' room types and features reload only when the building really changes.
    ''' </summary>
    Private intBuildingID As Integer
    ''' <summary>
    ''' Set only when a room is chosen on the results step, so it still holds 0 if the form is
    ''' cancelled.
    ''' </summary>
    Private intRoomID As Integer
    ''' <summary>
    ''' Last room type applied by SetRoomType. It is also passed to List.CampusRoomTypes when the
    ''' list is rebuilt.
    ''' </summary>
    Private intRoomTypeID As Integer
    Private intScenarioID As Integer
    Private intDomainID As Integer
    Private strRoom As String
    ''' <summary>
    ''' Filled from the course dates' features in FillForm. The feature grids are driven by
    ''' dvwFeatures instead.
    ''' </summary>
    Private gFeatures As New List(Of CourseFeature)
    ''' <summary>
    ''' Holds every feature returned for the current building. Its Selected column decides which
    ''' grid a feature appears in.
    ''' </summary>
    Private dvwFeatures As DataView
    ''' <summary>
    ''' Row filters over the Selected column. MoveFeatures writes Show to move a feature into the
    ''' Selected grid and Hidden to move it back to the Available grid.
    ''' </summary>
    Private strFilterAvailable As String = "Selected = " & Constants.ListMemberAction.Hidden
    Private strFilterSelected As String = "Selected = " & Constants.ListMemberAction.Show

    ''' <summary>
    ''' Read by the caller after a DialogResult of OK.
    ''' </summary>
    Public ReadOnly Property RoomID() As Integer
        Get
            Return Me.intRoomID
        End Get
    End Property

    ''' <summary>
    ''' Building code and room code joined by a space and trimmed, as built in MoveNext.
    ''' </summary>
    Public ReadOnly Property Room() As String
        Get
            Return Me.strRoom
        End Get
    End Property

    ''' <summary>
    ''' Only stores the arguments. All data loading waits for the Load event, so the constructor
    ''' does no database work.
    ''' </summary>
    Public Sub New(ByVal intScenario As Integer, ByVal intDomain As Integer, ByVal objCourseDates As CourseDates)

        '' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        '' Add any initialization after the InitializeComponent() call

        Me.intScenarioID = intScenario
        Me.intDomainID = intDomain
        Me.objCurrentCourseDates = objCourseDates

    End Sub

    '#######################################################################################################################################################################
    '#######################################################################################################################################################################
    '########################################################################### EVENTS ####################################################################################
    '#######################################################################################################################################################################
    '#######################################################################################################################################################################

    Private Sub frmScenarioResolveSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Runs once per showing of the form and seeds every control from objCurrentCourseDates.
        Me.FillForm()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Closes without setting DialogResult to OK, so the caller should ignore RoomID and Room.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Sets the label first, because the combo may have switched between buildings, areas and
    ''' views. SetBuilding then reloads only if the selected value changed.
    ''' </summary>
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated

        Me.SetBuildingLabel()
        Me.SetBuilding()

    End Sub

    ''' <summary>
    ''' Handles both a committed pick and a validated typed value, so either way of choosing updates
    ''' intRoomTypeID.
    ''' </summary>
    Private Sub cboRoomType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRoomType.SelectionChangeCommitted, cboRoomType.SelectedValueValidated

        Me.SetRoomType()

    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click

        Me.MovePrevious()

    End Sub

    ''' <summary>
    ''' A double-click on the results grid acts like the Select button, picking the highlighted
    ''' room.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click, dgvRooms.DoubleClick

        Me.MoveNext()

    End Sub

    ''' <summary>
    ''' Shared by both feature grids, so the Add and Remove buttons follow whichever grid's
    ''' selection changed.
    ''' </summary>
    Private Sub dgvFeaturesAvailable_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvFeaturesAvailable.SelectionChanged, dgvFeaturesSelected.SelectionChanged

        Try

            Me.ButtonControlFeatures()

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking the Selected grid removes the highlighted features, just as the button does.
    ''' </summary>
    Private Sub btnFeaturesRemoveSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFeaturesRemoveSelected.Click, dgvFeaturesSelected.DoubleClick

        Try

            Me.MoveFeatures(Constants.ListAction.Remove)

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking the Available grid adds the highlighted features, just as the button does.
    ''' </summary>
    Private Sub btnFeaturesAddSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFeaturesAddSelected.Click, dgvFeaturesAvailable.DoubleClick

        Try

            Me.MoveFeatures(Constants.ListAction.Add)

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub txtNotes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNotes.TextChanged

        Try

            ' Any edit is immediately replaced by the stored notes, so the box only ever shows
            ' objCurrentCourseDates.Notes.
            Me.txtNotes.Text = Me.objCurrentCourseDates.Notes

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub btnRoomInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRoomInfo.Click

        ' Opens the room details dialog for the highlighted result row.
        Me.GetRoomInfo()

    End Sub

    '#######################################################################################################################################################################
    '#######################################################################################################################################################################
    '########################################################################### METHODS ###################################################################################
    '#######################################################################################################################################################################
    '#######################################################################################################################################################################

    '############################################################################################################
    '### FillForm ################################################################################################
    '############################################################################################################
    Private Sub FillForm()

        ' The three lists come from List.CampusBuildings, CampusAreas and CampusViews.
        ' dvwBuildingView is a separate copy of one of them that the combo binds to.
        Dim dvwBuildings As DataView
        Dim dvwAreas As DataView
        Dim dvwViews As DataView

        Dim dvwBuildingView As DataView

        Dim objFeature As CourseFeature

        Try

            '## Set the form objects here instead of the designer so that we can pass different words
            '## for the Aggie / Non-Aggie product lines instead of right in the designer.
            Me.Text = Variables.TELLERASettings.RoomTitleSingular & " Search"
            Me.lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
            Me.lblRoomType.Text = Variables.TELLERASettings.RoomTitleSingular & " Type:"

            Me.lblRoomExcluded.Text = "* " & Variables.TELLERASettings.RoomTitleSingular & " Excluded From Scenario"

            Me.chkIgnoreCapacity.Text = "Ignore " + Variables.TELLERASettings.RoomTitleSingular + " Capacity:"

            '########### Set the time format for Conflict Grid ######################
            dgvConflicts.TimeFormat = Variables.TELLERAUser.FormatTime

            ' Leaves the conflict grid's first 16 columns on display.
            dgvConflicts.ColumnsVisible = 16

            '## Only set these on first time into the form
            Me.dgvPreferences.DataSource = Me.objCurrentCourseDates.Preferences

            '## Setup the notes bar
            Me.txtNotes.Text = Me.objCurrentCourseDates.Notes

            dvwBuildings = List.CampusBuildings(False, True, Me.intDomainID, Variables.TELLERAUser.AcademicUnitID)
            dvwAreas = List.CampusAreas(Me.intDomainID)
            dvwViews = List.CampusViews(Me.intDomainID, Variables.TELLERAUser.ID)

            ' Builds a new DataView over the chosen list's table with the same filter and sort.
            ' The combo's DataSource is therefore a separate view from the three lists handed to
            ' its Buildings, Areas and Views properties. An unrecognised view type falls back to
            ' buildings.
            Select Case Me.objCurrentCourseDates.PreferredBuildingViewType
                Case Constants.BuildingViewType.Building
                    dvwBuildingView = New DataView(dvwBuildings.Table)
                    dvwBuildingView.RowFilter = dvwBuildings.RowFilter
                    dvwBuildingView.Sort = dvwBuildings.Sort
                Case Constants.BuildingViewType.View
                    dvwBuildingView = New DataView(dvwViews.Table)
                    dvwBuildingView.RowFilter = dvwViews.RowFilter
                    dvwBuildingView.Sort = dvwViews.Sort
                Case Constants.BuildingViewType.Area
                    dvwBuildingView = New DataView(dvwAreas.Table)
                    dvwBuildingView.RowFilter = dvwAreas.RowFilter
                    dvwBuildingView.Sort = dvwAreas.Sort
                Case Else
                    dvwBuildingView = New DataView(dvwBuildings.Table)
                    dvwBuildingView.RowFilter = dvwBuildings.RowFilter
                    dvwBuildingView.Sort = dvwBuildings.Sort
            End Select

            '## Fill Building/Areas/Views
            Me.cboBuilding.DataSource = dvwBuildingView
            Me.cboBuilding.Buildings = dvwBuildings
            Me.cboBuilding.Areas = dvwAreas
            Me.cboBuilding.Views = dvwViews

            ' Both IDs must be set before SetBuilding(True), which uses intRoomTypeID to preselect
            ' the room type.
            Me.intBuildingID = Me.objCurrentCourseDates.PreferredBuildingID
            Me.intRoomTypeID = Me.objCurrentCourseDates.PreferredRoomTypeID

            For Each objFeature In Me.objCurrentCourseDates.Features

                Me.gFeatures.Add(objFeature)

            Next

            ' The view type is set before SelectedValue, so the value is looked up in the right
            ' list.
            Me.cboBuilding.BuildingViewType = Me.objCurrentCourseDates.PreferredBuildingViewType
            Me.cboBuilding.SelectedValue = Me.intBuildingID
            ' Forced with True because intBuildingID already equals the combo value. For example,
            ' with PreferredBuildingID 12 the comparison is 12 <> 12, which is False, and without
            ' the flag the room types and features would never load.
            Me.SetBuilding(True)

            Me.SetBuildingLabel()
            Me.numLoadFactor.Value = Me.objCurrentCourseDates.LoadFactor
            Me.numEstimatedEnrollment.Value = Me.objCurrentCourseDates.EstimatedEnrollment
            Me.numActualEnrollment.Value = Me.objCurrentCourseDates.ActualEnrollment

            ' The shared-space label appears only when the accumulated enrollment is non-zero. For
            ' example, 45 gives "Shared Space Enrollment: 45".
            If Me.objCurrentCourseDates.AccumulatedEnrollment = 0 Then
                lblSharedSpaceEnrollment.Visible = False
            Else
                lblSharedSpaceEnrollment.Text = "Shared Space Enrollment: " & Me.objCurrentCourseDates.AccumulatedEnrollment
                lblSharedSpaceEnrollment.Visible = True
            End If

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    '############################################################################################################
    '### SetBuildingLabel #######################################################################################
    '############################################################################################################
    Private Sub SetBuildingLabel()

        Try

            ' Any other view type leaves the label text as it was.
            Select Case Me.cboBuilding.BuildingViewType

                Case Constants.BuildingViewType.Area

                    Me.lblBuilding.Text = Variables.TELLERASettings.AreaTitleSingular & ":"

                Case Constants.BuildingViewType.Building

                    Me.lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"

                Case Constants.BuildingViewType.View

                    Me.lblBuilding.Text = "View:"

            End Select

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    '############################################################################################################
    '### SetBuilding ############################################################################################
    '############################################################################################################
    Private Sub SetBuilding()

        ' Used by the combo's Updated event, so it reloads only when the selection differs from
        ' intBuildingID.
        Me.SetBuilding(False)

    End Sub

    Private Sub SetBuilding(ByVal blnInitialize As Boolean)

        Try

            ' blnInitialize forces the reload even when the value has not changed. FillForm relies
            ' on this on first load.
            If Me.intBuildingID <> Me.cboBuilding.SelectedValue OrElse blnInitialize Then

                Me.intBuildingID = CInt(Me.cboBuilding.SelectedValue)
                ' Features are reloaded for the new building, which discards any features the user
                ' had moved between the grids.
                Me.SetFeatures()

                ' Building 0 asks for room types with -1 in place of a building ID. NonAggie users
                ' pass their DefaultDomainID and other users their DomainID. The form's
                ' intDomainID is not used for this list.
                If Me.intBuildingID = 0 Then

                    If Variables.TELLERAUser.Type = TELLERA.Common.Constants.UserType.NonAggie Then

                        Me.cboRoomType.DataSource = List.CampusRoomTypes(True, -1, Variables.TELLERAUser.DefaultDomainID, Me.intRoomTypeID)

                    Else

                        Me.cboRoomType.DataSource = List.CampusRoomTypes(True, -1, Variables.TELLERAUser.DomainID, Me.intRoomTypeID)

                    End If

                Else
                    If Variables.TELLERAUser.Type = TELLERA.Common.Constants.UserType.NonAggie Then

                        Me.cboRoomType.DataSource = List.CampusRoomTypes(True, Me.intBuildingID, Variables.TELLERAUser.DefaultDomainID, Me.intRoomTypeID)

                    Else

                        Me.cboRoomType.DataSource = List.CampusRoomTypes(True, Me.intBuildingID, Variables.TELLERAUser.DomainID, Me.intRoomTypeID)

                    End If
                End If

                ' Keeps the earlier room type if the new list still offers it. If the new list
                ' lacks it, SelectedIndex is -1, and the selection drops to 0. For example, if
                ' type 5 is not offered for building 12, the combo is set to 0.
                Me.cboRoomType.SelectedValue = Me.intRoomTypeID

                If Me.cboRoomType.SelectedIndex = -1 Then
                    Me.cboRoomType.SelectedValue = 0
                End If

                ' Passes blnInitialize on so that first load also copies the combo value into
                ' intRoomTypeID.
                Me.SetRoomType(blnInitialize)

            End If

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    '############################################################################################################
    '### SetRoomType ############################################################################################
    '############################################################################################################
    Private Sub SetRoomType()

        Me.SetRoomType(False)

    End Sub

    Private Sub SetRoomType(ByVal blnInitialize As Boolean)

        Try

            ' A room type combo with nothing valid picked is forced to 0 before its value is read.
            If Me.cboRoomType.CheckValueSelected() = Constants.EMSIDNothing Then

                Me.cboRoomType.SelectedValue = 0

            End If

            ' After the line above, SelectedValue holds either the picked type or 0, and the CInt
            ' stores it as the current room type.
            If Me.intRoomTypeID <> Me.cboRoomType.SelectedValue OrElse blnInitialize Then

                Me.intRoomTypeID = CInt(Me.cboRoomType.SelectedValue)

            End If

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    '############################################################################################################
    '### MovePrevious############################################################################################
    '############################################################################################################
    Private Sub MovePrevious()

        Try

            ' Returns to the search panel without clearing results. The next MoveNext reruns the
            ' search from the current inputs.
            Me.pnlSearch.Visible = True
            Me.pnlRooms.Visible = False
            Me.btnPrevious.Visible = False
            Me.btnNext.Text = "&Next >"

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    '############################################################################################################
    '### MoveNext################################################################################################
    '############################################################################################################
    Private Sub MoveNext()

        Dim objData As DataAccessComponent
        Dim colParameterCollection As SqlClient.SqlParameterCollection
        Dim dstData As DataSet
        Dim dvwRooms As DataView
        Dim dvwConflicts As DataView
        Dim dvwTeamExceptions As DataView

        Try

            ' The same button serves both steps. While the search panel is visible it runs the
            ' search, and otherwise it confirms the highlighted room.
            If Me.pnlSearch.Visible = True Then

                '## Check for some required fields
                If Me.cboRoomType.CheckValueSelected() = Constants.EMSIDNothing Then

                    ' Uses Variables.TELLERAException as the inner exception, which
                    ' Functions.ErrorHandler receives along with the message.
                    Throw New Exception(Variables.TELLERASettings.RoomTitleSingular & " Type is required.", Variables.TELLERAException)

                End If

                '## Setup the tabs, make sure the conflict tab is shown properly.
                If Me.tabRooms.TabPages.Contains(Me.tabConflict) Then Me.tabRooms.TabPages.Remove(Me.tabConflict)
                ' Both conflict tabs are removed before every search, so each is re-added only
                ' when its result set has rows and never appears twice.
                If Me.tabRooms.TabPages.Contains(Me.tabEventConflicts) Then Me.tabRooms.TabPages.Remove(Me.tabEventConflicts)

                objData = New DataAccessComponent
                colParameterCollection = objData.ParameterCollection

                '## build up the prarameter collection, also add our 3 values for input to the form
                '## as these will be returned with our new information
                colParameterCollection.Add("@ScenarioID", SqlDbType.Int).Value = Me.intScenarioID
                colParameterCollection.Add("@CourseDatesID", SqlDbType.Int).Value = Me.objCurrentCourseDates.ID
                colParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = Me.cboBuilding.SelectedValue
                colParameterCollection.Add("@RoomTypeID", SqlDbType.Int).Value = Me.cboRoomType.SelectedValue
                ' Sends the features in the Selected grid as XML built by GetFeatures.
                colParameterCollection.Add("@FeatureList", SqlDbType.Xml).Value = Me.GetFeatures()
                colParameterCollection.Add("@LoadFactor", SqlDbType.Money).Value = Me.numLoadFactor.Value
                colParameterCollection.Add("@IgnoreCapacity", SqlDbType.Bit).Value = Me.chkIgnoreCapacity.Checked

                ' The procedure must return three tables in order: available rooms, conflicts, and
                ' booking conflicts. Each needs Building and Description columns for the sorts
                ' below.
                dstData = objData.RetrieveDataset("tellera_CAM_ResolveRoomSearch", colParameterCollection)
                objData.Dispose()

                dvwRooms = New DataView(dstData.Tables(0))
                dvwConflicts = New DataView(dstData.Tables(1))
                dvwTeamExceptions = New DataView(dstData.Tables(2))

                dvwRooms.Sort = "Building, Description"
                dvwConflicts.Sort = "Building, Description"
                dvwTeamExceptions.Sort = "Building, Description"

                Me.dgvRooms.DataSource = dvwRooms
                ' Headers are renamed by position, so the first three columns of each result set
                ' must be building, room code and room name.
                Me.dgvRooms.Columns(0).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
                Me.dgvRooms.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Code"
                Me.dgvRooms.Columns(2).HeaderText = Variables.TELLERASettings.RoomTitleSingular

                ' Auto-sizing is skipped once the grid has saved column widths, so a user's layout
                ' is kept.
                If Me.dgvRooms.ColumnsSaved = False Then
                    Me.dgvRooms.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    Me.dgvRooms.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    Me.dgvRooms.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If

                If dvwConflicts.Count > 0 Then
                    ' TabPages.Add appends, so the conflict tab sits after the available tab,
                    ' followed by the event conflicts tab when both appear.
                    Me.tabRooms.TabPages.Add(Me.tabConflict)
                    Me.dgvConflicts.DataSource = dvwConflicts
                    Me.dgvConflicts.Columns(0).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
                    Me.dgvConflicts.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Code"
                    Me.dgvConflicts.Columns(2).HeaderText = Variables.TELLERASettings.RoomTitleSingular

                    If Me.dgvConflicts.ColumnsSaved = False Then
                        Me.dgvConflicts.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                        Me.dgvConflicts.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                        Me.dgvConflicts.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    End If
                End If

                If dvwTeamExceptions.Count > 0 Then
                    Me.tabRooms.TabPages.Add(Me.tabEventConflicts)
                    Me.dgvBookingConflicts.DataSource = dvwTeamExceptions
                    Me.dgvBookingConflicts.Columns(0).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
                    Me.dgvBookingConflicts.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Code"
                    Me.dgvBookingConflicts.Columns(2).HeaderText = Variables.TELLERASettings.RoomTitleSingular
                    ' Column 12 of the booking conflicts result set is relabelled with the group
                    ' title, so that set must keep the group at that position.
                    Me.dgvBookingConflicts.Columns(12).HeaderText = Variables.TELLERASettings.GroupTitleSingular

                    If Me.dgvBookingConflicts.ColumnsSaved = False Then
                        Me.dgvBookingConflicts.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                        Me.dgvBookingConflicts.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                        Me.dgvBookingConflicts.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                        Me.dgvBookingConflicts.AutoResizeColumn(12, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    End If
                End If

                ' Always lands on the available rooms tab, even if a conflict tab was the last one
                ' viewed.
                Me.tabRooms.SelectedTab = Me.tabAvailable
                Me.pnlRooms.Visible = True
                Me.pnlSearch.Visible = False
                Me.btnPrevious.Visible = True
                Me.btnNext.Text = "&Select"
                Me.tabRooms.SelectedTab = Me.tabAvailable

            Else
                ' RowSelected being Nothing means no result row is highlighted. This includes an
                ' empty result.
                If Me.dgvRooms.RowSelected Is Nothing Then

                    Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

                Else

                    ' The room ID sits in the cell at index ColumnsVisible, the first column after
                    ' the visible ones. The designer sets ColumnsVisible and IDColumn to 5 for
                    ' this grid, so the first result set of tellera_CAM_ResolveRoomSearch must keep
                    ' five display columns ahead of the ID.
                    Me.intRoomID = CInt(Me.dgvRooms.RowSelected.Cells(Me.dgvRooms.ColumnsVisible).Value)

                    ' Joins the BuildingCode column with column 1, the room code. For example,
                    ' "ENG" and "101" give "ENG 101". Trim strips the spaces at the ends of the
                    ' joined string.
                    Me.strRoom = Me.dgvRooms.RowSelected.Cells("BuildingCode").Value & " " & Me.dgvRooms.RowSelected.Cells(1).Value
                    Me.strRoom = Me.strRoom.Trim
                    ' Setting DialogResult tells the caller to read RoomID and Room.
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()

                End If

            End If

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    '############################################################################################################
    '### GetFeatures ############################################################################################
    '############################################################################################################
    Private Function GetFeatures() As String

        Dim dstFeatures As New DataSet("Features")
        Dim dtbFeatures As DataTable
        Dim drowFeatures As DataRow
        Dim row As DataGridViewRow

        dtbFeatures = dstFeatures.Tables.Add("Data")
        ' ID is mapped as an attribute. With IDs 4 and 7 selected, GetXml returns Features with
        ' two Data elements, ID="4" and ID="7". With no selected features, no Data elements are
        ' written.
        dtbFeatures.Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        For Each row In Me.dgvFeaturesSelected.Rows

            drowFeatures = dtbFeatures.NewRow
            ' Reads the ID from the first column after the visible ones, the same layout MoveNext
            ' uses for rooms.
            drowFeatures("ID") = row.Cells(Me.dgvFeaturesSelected.ColumnsVisible).Value
            dtbFeatures.Rows.Add(drowFeatures)

        Next

        Return dstFeatures.GetXml

    End Function

    '############################################################################################################
    '### SetFeatures ############################################################################################
    '############################################################################################################
    Private Sub SetFeatures()

        Try

            Dim objData As New DataAccessComponent
            Dim colParameterCollection As SqlClient.SqlParameterCollection = objData.ParameterCollection

            ' Features are fetched for the scenario, course dates and building currently in the
            ' combo. The result's Selected column sets the initial Available and Selected split.
            colParameterCollection.Add("@ScenarioID", SqlDbType.Int).Value = Me.intScenarioID
            colParameterCollection.Add("@CourseDatesID", SqlDbType.Int).Value = Me.objCurrentCourseDates.ID
            colParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = Me.cboBuilding.SelectedValue

            Me.dvwFeatures = objData.Retrieve("tellera_CAM_CourseDates_Features", "Description", colParameterCollection)

            objData.Dispose()
            objData = Nothing
            colParameterCollection = Nothing

            ' Rebuilds both feature grids from the newly loaded view.
            Me.FillFeatures()

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    '############################################################################################################
    '### FillFeatures ###########################################################################################
    '############################################################################################################
    Private Sub FillFeatures()

        Try

            Dim dvwCategoryAvailable As DataView
            Dim dvwCategorySelected As DataView

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            '## setup the DataView for Available
            dvwCategoryAvailable = New DataView(Me.dvwFeatures.Table)
            dvwCategorySelected = New DataView(Me.dvwFeatures.Table)

            ' The sort is copied from dvwFeatures, so both grids keep its order.
            dvwCategoryAvailable.Sort = Me.dvwFeatures.Sort
            dvwCategorySelected.Sort = Me.dvwFeatures.Sort

            '## set the RowFilter to only display non-shared featurd data
            dvwCategoryAvailable.RowFilter = Me.strFilterAvailable

            '## Fill the grid.
            Me.dgvFeaturesAvailable.DataSource = dvwCategoryAvailable

            '## setup the DataView for Selected
            dvwCategorySelected.RowFilter = Me.strFilterSelected

            '## Fill the grid.
            Me.dgvFeaturesSelected.DataSource = dvwCategorySelected

            '### Put the total number in the available header
            Me.dgvFeaturesAvailable.Columns(0).HeaderText = "Available (" & Me.dgvFeaturesAvailable.Rows.Count & ")"
            Me.dgvFeaturesSelected.Columns(0).HeaderText = "Selected (" & Me.dgvFeaturesSelected.Rows.Count & ")"
            If Me.dgvFeaturesAvailable.ColumnsSaved = False Then Me.dgvFeaturesAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            If Me.dgvFeaturesSelected.ColumnsSaved = False Then Me.dgvFeaturesSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            ' The grids were just rebound, so the Add and Remove buttons are re-evaluated against
            ' the new selections.
            Me.ButtonControlFeatures()

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        Finally

            ' Runs even after an error, so the wait cursor never stays on.
            Me.Cursor = System.Windows.Forms.Cursors.Default

        End Try

    End Sub

    '############################################################################################################
    '### ButtonControlFeatures ##################################################################################
    '############################################################################################################
    Private Sub ButtonControlFeatures()

        Try

            ' Each button is enabled only while its source grid has at least one highlighted row.
            Me.btnFeaturesAddSelected.Enabled = (Me.dgvFeaturesAvailable.SelectedRows.Count > 0)
            Me.btnFeaturesRemoveSelected.Enabled = (Me.dgvFeaturesSelected.SelectedRows.Count > 0)

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    '############################################################################################################
    '### MoveFeatures ###########################################################################################
    '############################################################################################################
    Private Sub MoveFeatures(ByVal intAction As Constants.ListAction)

        Dim strSelectable As String
        Dim intChangeFlag As Integer
        Dim row As DataGridViewRow
        Dim drow As DataRowView

        Try

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            strSelectable = String.Empty

            Select Case intAction

                Case Constants.ListAction.Add

                    intChangeFlag = Constants.ListMemberAction.Show
                    For Each row In Me.dgvFeaturesAvailable.SelectedRows
                        ' Column 1 of the feature grids holds the ID used in the "ID In" filter
                        ' below.
                        strSelectable += row.Cells(1).Value & ","
                    Next
                    ' A double-click with no selection moves nothing. With IDs 4 and 7, "4,7,"
                    ' becomes "ID In (4,7)".
                    If strSelectable.Length = 0 Then Exit Sub
                    strSelectable = Mid(strSelectable, 1, strSelectable.Length - 1)
                    strSelectable = "ID In (" & strSelectable & ")"

                Case Constants.ListAction.Remove

                    intChangeFlag = Constants.ListMemberAction.Hidden
                    For Each row In Me.dgvFeaturesSelected.SelectedRows
                        strSelectable += row.Cells(1).Value & ","
                    Next
                    ' If nothing is highlighted in the Selected grid, the method returns before
                    ' any filter or flag is changed.
                    If strSelectable.Length = 0 Then Exit Sub
                    strSelectable = Mid(strSelectable, 1, strSelectable.Length - 1)
                    strSelectable = "ID In (" & strSelectable & ")"
            End Select

            ' The filter narrows dvwFeatures to the moved IDs. It does not affect the grids, which
            ' use their own views built in FillFeatures.
            Me.dvwFeatures.RowFilter = strSelectable
            For Each drow In Me.dvwFeatures
                drow.BeginEdit()
                ' Changing Selected does not drop the row from this loop, because this view
                ' filters on ID rather than Selected.
                drow("Selected") = intChangeFlag
            Next

            ' Commits the edits started by BeginEdit, so the new Selected values count when
            ' FillFeatures rebuilds the grids.
            Me.dvwFeatures.Table.AcceptChanges()
            Me.FillFeatures()

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        Finally

            Me.Cursor = System.Windows.Forms.Cursors.Default

        End Try

    End Sub

    '############################################################################################################
    '### GetRoomInfo ############################################################################################
    '############################################################################################################
    Private Sub GetRoomInfo()

        Dim row As DataGridViewRow
        Dim intRoomID As Integer

        Try

            ' Does nothing unless a result row is highlighted.
            row = Me.dgvRooms.RowSelected

            If Not row Is Nothing Then

                ' This local ID comes from the ID column by name and does not change the RoomID
                ' property.
                intRoomID = CInt(row.Cells("ID").Value)

                Dim objRoomInfo As New TELLERA.Reservations.frmRoomInfo(intRoomID)
                ' Shown modally with the MDI parent as owner, then disposed once it closes.
                objRoomInfo.ShowDialog(Me.MdiParent)
                objRoomInfo.Dispose()

            End If

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

End Class
