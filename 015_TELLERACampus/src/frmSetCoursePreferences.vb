Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls

''' <summary>
''' Dialog that applies one set of room settings and preferences to a list of course dates, then
''' saves them all in one stored procedure call. Form data is loaded in Load; the building, room
''' type and course grid are filled on the first Activated.
''' </summary>
Public Class frmSetCoursePreferences

#Region " Private Constants "

    Private intBuildingID As Integer
    Private intRoomID As Integer
    Private intRoomTypeID As Integer
    Private intDomainID As Integer
    Private intSameRoomID As Integer
    Private gCourses As List(Of Integer)
    Private gFeatures As New List(Of CourseFeature)
    Private blnCourseDates As Boolean

#End Region

#Region " Constructors "

    Public Sub New(ByVal intDomain As Integer, ByVal gCourseList As List(Of Integer), ByVal blnListOfCourseDates As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'variables
        intDomainID = intDomain
        gCourses = gCourseList
        blnCourseDates = blnListOfCourseDates

    End Sub

#End Region

#Region " Form Events "

    Private Sub frmSetCoursePreferences_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        'show the form
        'initialize

        Static mblnActivated As Boolean

        Try
            ' Activated fires every time the form regains focus. The static flag makes this setup
            ' run only once.
            If Not mblnActivated Then

                'variables
                mblnActivated = True

                'set the combo box values and fill form info
                cboBuilding1.BuildingViewType = Constants.BuildingViewType.Building
                cboBuilding1.SelectedValue = 0
                ' SetBuilding(True) forces the first fill even though intBuildingID already equals
                ' 0.
                SetBuilding(True)
                cboRoomType.SelectedValue = 0
                SetRoomType(True)

                'fill courses
                FillCourses()


            End If

        Catch ex As Exception

            'handle this error
            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub frmSetCoursePreferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'fill the form
        FillForm()


    End Sub

#End Region

#Region " Control Events "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        'close the form
        Me.Close()

    End Sub

    Private Sub cboRoom_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRoom.SelectionChangeCommitted, cboRoom.SelectedValueValidated

        'Set the room
        SetRoom()

    End Sub

    Private Sub cboRoomType_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRoomType.SelectionChangeCommitted, cboRoomType.SelectedValueValidated

        'Set the room type
        SetRoomType()

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click

        'remove the selected rows
        RemoveCampusCourseDates()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'save the preferences
        SavePreferences()

    End Sub

    ''' <summary>
    ''' One handler serves all room-setting radios and the Different Room box. Any change
    ''' re-evaluates whether preferences are allowed.
    ''' </summary>
    Private Sub rdoUseSISRoom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoStandardPreferences.CheckedChanged, rdoUseSISRoom.CheckedChanged, rdoSameRoom.CheckedChanged, rdoPublishInSISRoom.CheckedChanged, rdoRoomNotRequired.CheckedChanged, chkRequiresDifferentRoom.CheckedChanged

        'set need for preferences
        EnablePreferences()

    End Sub

    ''' <summary>
    ''' Only building 1 drives the room, room type and feature lists. Buildings 2 and 3 only change
    ''' the label and which slots are enabled.
    ''' </summary>
    Private Sub cboBuilding1_Updated() Handles cboBuilding1.Updated

        'set label and building preference
        SetBuildingLabel(cboBuilding1, lblBuilding1)
        SetBuilding()
        SetBuildingPreferences()

    End Sub

    Private Sub cboBuilding2_Updated() Handles cboBuilding2.Updated

        'set label and building preference
        SetBuildingLabel(cboBuilding2, lblBuilding2)
        SetBuildingPreferences()

    End Sub

    Private Sub cboBuilding3_Updated() Handles cboBuilding3.Updated

        'set label and building preference
        SetBuildingLabel(cboBuilding3, lblBuilding3)
        SetBuildingPreferences()

    End Sub

    Private Sub chkRoomRequired_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRoomRequired.CheckedChanged, cboRoom2.SelectedValueValidated, cboRoom2.SelectionChangeCommitted, cboRoom3.SelectedValueValidated, cboRoom3.SelectionChangeCommitted

        'set room required preference
        SetRoomRequired(sender)

    End Sub

    Private Sub chkSeatFillPercentage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSeatFillPercentage.CheckedChanged

        'enable\disable seat fill percentage
        numLoadFactor.Enabled = chkSeatFillPercentage.Checked

    End Sub

    Private Sub chkIgnoreExcludedDates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIgnoreExcludedDates.CheckedChanged

        'enable\disable ignore excluded dates
        pnlIgnoreTermExcludedDates.Enabled = chkIgnoreExcludedDates.Checked

    End Sub

    Private Sub chkNotes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNotes.CheckedChanged

        'enable\disable notes
        txtNotes.Enabled = chkNotes.Checked

    End Sub

#End Region

#Region " Methods "

    Private Sub FillForm()

        Try
            'variables
            dgvFeatures.ReadOnly = False
            dgvFeatures.CellBorderStyle = DataGridViewCellBorderStyle.Single
            ' StandardTab False makes Tab move between cells inside the feature grid instead of
            ' leaving it.
            dgvFeatures.StandardTab = False

            'assign preference information
            lblBuilding1.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
            lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular & " 1:"
            lblRoom2.Text = Variables.TELLERASettings.RoomTitleSingular & " 2:"
            lblRoom3.Text = Variables.TELLERASettings.RoomTitleSingular & " 3:"
            lblRoomType.Text = Variables.TELLERASettings.RoomTitleSingular & " Type:"
            gbRoomSettings.Text = Variables.TELLERASettings.RoomTitleSingular & " Settings"
            rdoStandardPreferences.Text = "Set Standard " & Variables.TELLERASettings.RoomTitleSingular & " Preferences"
            rdoUseSISRoom.Text = "Require " & _
                                        Variables.TELLERASettings.SISTitle & " " & _
                                        Variables.TELLERASettings.RoomTitleSingular
            rdoRoomNotRequired.Text = Variables.TELLERASettings.RoomTitleSingular & " Not Required"
            rdoSameRoom.Text = "Same " & _
                               Variables.TELLERASettings.RoomTitleSingular & " (ALL Selected Course Dates are to be in the same " & _
                               Variables.TELLERASettings.RoomTitleSingular & ")"
            rdoPublishInSISRoom.Text = "Publish In " & _
                                               Variables.TELLERASettings.SISTitle & " " & _
                                               Variables.TELLERASettings.RoomTitleSingular & " (No Optimization)"
            chkRequiresDifferentRoom.Text = "Requires Different " & _
                                            Variables.TELLERASettings.RoomTitleSingular & " (For Courses That Share Space)"

            'variables
            dgvCourses.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvCourses.TimeFormat = Variables.TELLERAUser.FormatTime

            'fill buildings
            Dim dvwBuildings As DataView
            ' Supervisors list from their default domain across units. Other users are limited to
            ' their own domain and academic unit.
            If (Variables.TELLERAUser.Type = Constants.UserType.Supervisor) Then
                dvwBuildings = List.CampusBuildings(False, True, Variables.TELLERAUser.DefaultDomainID, Variables.TELLERAUser.AcademicUnitID)
            Else
                dvwBuildings = List.CampusBuildings(False, True, Variables.TELLERAUser.DomainID, Variables.TELLERAUser.AcademicUnitID)
            End If
            If Variables.TELLERAUser.AcademicType <> Constants.AcademicType.None Then
                If Variables.TELLERASettings.CampusLockUnitRooms Then
                    ' The ID = 0 row is kept so the empty choice still exists after the unit
                    ' filter. Without it, SelectedValue = 0 would not match any item.
                    dvwBuildings.RowFilter = "UnitAccess <> 0 OR ID = 0"
                End If
            End If

            Dim dvwAreas As DataView
            If (Variables.TELLERAUser.Type = Constants.UserType.Supervisor) Then
                dvwAreas = List.CampusAreas(Variables.TELLERAUser.DefaultDomainID)
            Else
                dvwAreas = List.CampusAreas(Variables.TELLERAUser.DomainID, Variables.TELLERAUser.AcademicUnitID)
            End If
            If Variables.TELLERAUser.AcademicType <> Constants.AcademicType.None Then
                If Variables.TELLERASettings.CampusLockUnitRooms Then
                    dvwAreas.RowFilter = "UnitAccess <> 0 OR ID = 0"
                End If
            End If

            Dim dvwViews As dataview
            If (Variables.TELLERAUser.Type = Constants.UserType.Supervisor) Then
                dvwViews = List.CampusViews(Variables.TELLERAUser.DefaultDomainID, Variables.TELLERAUser.ID)
            Else
                dvwViews = List.CampusViews(Variables.TELLERAUser.DomainID, Variables.TELLERAUser.AcademicUnitID, Variables.TELLERAUser.ID)
            End If
            If Variables.TELLERAUser.AcademicType <> Constants.AcademicType.None Then
                If Variables.TELLERASettings.CampusLockUnitRooms Then
                    dvwViews.RowFilter = "UnitAccess <> 0 OR ID = 0"
                End If
            End If

            SetBuildings(cboBuilding1, lblBuilding1, dvwBuildings, dvwAreas, dvwViews)
            SetBuildings(cboBuilding2, lblBuilding2, dvwBuildings, dvwAreas, dvwViews)
            SetBuildings(cboBuilding3, lblBuilding3, dvwBuildings, dvwAreas, dvwViews)
            SetBuildingPreferences()


            'make sure the intBuilding is selected at zero!!!! Otherwise that filter will malfunction
            'and show all room types.          

            'fill room type
            If (Variables.TELLERAUser.Type = Constants.UserType.Supervisor) Then
                If intBuildingID = 0 Then
                    cboRoomType.DataSource = List.CampusRoomTypes(True, -1, Variables.TELLERAUser.DefaultDomainID, intRoomTypeID)
                Else
                    cboRoomType.DataSource = List.CampusRoomTypes(True, intBuildingID, Variables.TELLERAUser.DefaultDomainID, intRoomTypeID)
                End If
            Else
                If intBuildingID = 0 Then
                    cboRoomType.DataSource = List.CampusRoomTypes(True, -1, Variables.TELLERAUser.DomainID, intRoomTypeID)
                Else
                    cboRoomType.DataSource = List.CampusRoomTypes(True, intBuildingID, Variables.TELLERAUser.DomainID, intRoomTypeID)
                End If
            End If


            'variables
            pnlRoom.Enabled = Variables.TELLERAUser.SecurityAccess(-348)
            pnlRoom2.Enabled = Variables.TELLERAUser.SecurityAccess(-348)
            pnlRoom3.Enabled = Variables.TELLERAUser.SecurityAccess(-348)

        Catch ex As Exception

            'handle this error
            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub EnablePreferences()

        'enable\disable preference panel depending upon what the user 
        'has selected as the room settings
        'if require a new room is selected then dont allow preferences to be set

        Try
            'enable \disable
            gbPreferences.Enabled = rdoStandardPreferences.Checked OrElse rdoSameRoom.Checked
            If Not gbPreferences.Enabled Then

                'set values of preferences that are necessary
                cboBuilding1.BuildingViewType = Constants.BuildingViewType.Building
                cboBuilding1.SelectedValue = 0
                SetBuildingLabel(cboBuilding1, lblBuilding1)
                SetBuildingPreferences()
                cboRoom.SelectedValue = 0
                cboRoom2.SelectedValue = 0
                cboRoom3.SelectedValue = 0
                cboRoomType.SelectedValue = 0
                For Each dgvRow As DataGridViewRow In dgvFeatures.Rows
                    dgvRow.Cells("Selection").Value = Constants.CampusFeatureSelectedMode.NotSelected
                Next

                'set the control values
                SetBuilding()
                SetRoom()
                SetRoomType()

            End If

        Catch ex As Exception

            'handle this error
            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub FillCourses()

        Try
            'fill the grid
            dgvCourses.DataSource = List.CampusCourseDates(gCourses, blnCourseDates)

            'if didnt send a list of course dates then
            'gCourses contains a list of course dates.
            'otherwise it contains a list of courses
            'depending upon the the users view, need to get the the filtered list of course date IDs. Otherwise it will not grab teh correct combination 
            'of course IDs and course date IDs so that it performs unions as expected
            Dim bolChildExists As Boolean

            If Not blnCourseDates Then
                ' gCourses is the same List object the caller passed in, so clearing and refilling
                ' it here also changes the caller's list.
                gCourses.Clear()
                For Each dgvRow As DataGridViewRow In dgvCourses.Rows
                    ' The ID column sits at index ColumnsVisible, just past the visible columns.
                    ' This replaces the caller's course IDs with the course date IDs the grid
                    ' actually shows. From here on blnCourseDates is True, so later calls and
                    ' removals treat gCourses as course date IDs.
                    gCourses.Add(CInt(dgvRow.Cells(dgvCourses.ColumnsVisible).Value))
                    If (dgvRow.Cells("SharesSpaceChild").Value <> 0) Then bolChildExists = True
                Next
                blnCourseDates = True
            Else
                For Each dgvRow As DataGridViewRow In dgvCourses.Rows
                    If (dgvRow.Cells("SharesSpaceChild").Value <> 0) Then bolChildExists = True
                Next
            End If

            ' If there are no parent child relationships in place then we should not allow the choice "Requires Different Room".
            If (Not bolChildExists) Then
                chkRequiresDifferentRoom.Checked = False
                chkRequiresDifferentRoom.Enabled = False
            End If
        Catch ex As Exception

            'handle this error
            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetBuilding()

        'set building
        SetBuilding(False)

    End Sub

    Private Sub SetBuilding(ByVal blnInitialize As Boolean)

        'variables
        Dim intSelectedRoomTypeID As Integer
        Dim dvwFeatures As DataView
        Dim dvwRooms, dvwRooms2, dvwRooms3, dvwLocation As DataView
        Dim dgvComboColumn As DataGridViewComboBoxColumn
        Dim feature As CourseFeature

        Try

            'make sure the building has changed
            If intBuildingID <> cboBuilding1.SelectedValue OrElse blnInitialize Then

                'variables
                intBuildingID = CInt(cboBuilding1.SelectedValue)

                'get the room type
                intSelectedRoomTypeID = cboRoomType.CheckValueSelected

                'depending on the building, the room types, features and rooms available changes. Default is always the first item on the combo box
                'and grids are always reset to "NotSelected"

                'fill room types
                If intBuildingID = 0 Then

                    If Variables.TELLERAUser.Type = Constants.UserType.Supervisor Then
                        cboRoomType.DataSource = List.CampusRoomTypes(True, -1, Variables.TELLERAUser.DefaultDomainID, intRoomTypeID)
                    Else
                        cboRoomType.DataSource = List.CampusRoomTypes(True, -1, Variables.TELLERAUser.DomainID, intRoomTypeID)
                    End If

                Else

                    If Variables.TELLERAUser.Type = Constants.UserType.Supervisor Then
                        cboRoomType.DataSource = List.CampusRoomTypes(True, intBuildingID, Variables.TELLERAUser.DefaultDomainID, intRoomTypeID)
                    Else
                        cboRoomType.DataSource = List.CampusRoomTypes(True, intBuildingID, Variables.TELLERAUser.DomainID, intRoomTypeID)
                    End If

                End If
                ' Keeps the room type the user had if the new building's list still contains it;
                ' otherwise it falls back to 0.
                cboRoomType.SelectedValue = intSelectedRoomTypeID
                If cboRoomType.CheckValueSelected = Constants.EMSIDNothing Then cboRoomType.SelectedValue = 0


                'fill features .. put the set item into the array list
                dvwFeatures = dgvFeatures.DataSource

                'if has not been already filled, do so.. it will be filled again below if the selection change
                If Not dvwFeatures Is Nothing Then

                    'assign 
                    'variables
                    dvwFeatures.RowFilter = "Selection > 0"
                    gFeatures.Clear()

                    For Each drv As DataRowView In dvwFeatures

                        'assign the id
                        feature = New CourseFeature(CInt(drv("ID")), drv("Selection") = Constants.CampusFeatureSelectedMode.Required)
                        gFeatures.Add(feature)

                    Next

                    ' The filter is cleared so the grid shows every feature again.
                    dvwFeatures.RowFilter = String.Empty
                End If


                'get the room lists filtered by building
                If (Variables.TELLERAUser.Type = Constants.UserType.Supervisor) Then
                    dvwRooms = List.CampusRooms(False, True, intBuildingID, Variables.TELLERAUser.DefaultDomainID, Variables.TELLERAUser.AcademicUnitID, intRoomID)
                Else
                    dvwRooms = List.CampusRooms(False, True, intBuildingID, Variables.TELLERAUser.DomainID, Variables.TELLERAUser.AcademicUnitID, intRoomID)
                    ' Supervisors never get the unit filter on rooms. Other users get it only with
                    ' an academic type and the lock setting on.
                    If Variables.TELLERAUser.AcademicType <> Constants.AcademicType.None Then
                        If Variables.TELLERASettings.CampusLockUnitRooms Then
                            dvwRooms.RowFilter = "UnitAccess <> 0 OR ID = 0"
                        End If
                    End If
                End If

                ' Each room combo gets its own DataView over the same table. Combos bound to one
                ' shared view share a currency position and would all move together.
                dvwRooms2 = New DataView(dvwRooms.Table)
                dvwRooms2.RowFilter = dvwRooms.RowFilter
                dvwRooms2.Sort = dvwRooms.Sort
                dvwRooms3 = New DataView(dvwRooms.Table)
                dvwRooms3.RowFilter = dvwRooms.RowFilter
                dvwRooms3.Sort = dvwRooms.Sort

                'set the room combo data
                cboRoom.DataSource = dvwRooms
                cboRoom2.DataSource = dvwRooms2
                cboRoom3.DataSource = dvwRooms3
                ' A building change resets all three rooms and the room Required tick. The rooms
                ' listed for the old building may not exist for the new one.
                cboRoom.SelectedValue = 0
                cboRoom2.SelectedValue = 0
                cboRoom3.SelectedValue = 0
                intRoomID = 0
                chkRoomRequired.Checked = False
                chkRoomRequired.Enabled = False

                'set room panel active or not ... if has update permissions for campus then can change rooms
                If intBuildingID = 0 Then
                    pnlRoom.Enabled = False
                    pnlRoom2.Enabled = False
                    pnlRoom3.Enabled = False
                Else
                    pnlRoom.Enabled = Variables.TELLERAUser.SecurityAccess(-348)
                    pnlRoom2.Enabled = Variables.TELLERAUser.SecurityAccess(-348)
                    pnlRoom3.Enabled = Variables.TELLERAUser.SecurityAccess(-348)
                End If

                'set the building unit access
                If (cboBuilding1.SelectedValue = 0) OrElse (Variables.TELLERAUser.Type <> Constants.UserType.Supervisor AndAlso cboBuilding1.UnitAccess = False) Then
                    chkBuildingRequired.Checked = False
                    chkBuildingRequired.Enabled = False
                Else
                    chkBuildingRequired.Enabled = True
                End If


                'get the campus feature list. filter on the building and add the selection column in order to set the selections
                dvwFeatures = List.CampusFeatures(intBuildingID)

                'make sure existing selections carry through
                For Each feature In gFeatures

                    'filter
                    dvwFeatures.RowFilter = "ID = " & feature.FeatureID

                    If dvwFeatures.Count > 0 Then
                        If feature.Required Then
                            dvwFeatures(0)("Selection") = Constants.CampusFeatureSelectedMode.Required
                        Else
                            dvwFeatures(0)("Selection") = Constants.CampusFeatureSelectedMode.Selected
                        End If
                    End If
                    'variables
                    dvwFeatures.RowFilter = String.Empty

                Next


                'fill the grid with features and set the combolumn for selection
                dgvFeatures.DataSource = dvwFeatures
                ' FillForm made the grid editable, so the first column is locked to leave only
                ' Selection editable.
                dgvFeatures.Columns(0).ReadOnly = True
                ' The raw ID and Selection columns are replaced by a combo column bound to the
                ' same Selection field. It keeps the name "Selection" so EnablePreferences can
                ' reset the cells by name.
                dgvFeatures.Columns.Remove("ID")
                dgvFeatures.Columns.Remove("Selection")
                dgvComboColumn = New DataGridViewComboBoxColumn
                dgvComboColumn.DataSource = LocalList.CampusFeatureSelectedModes
                dgvComboColumn.DisplayMember = "Description"
                dgvComboColumn.ValueMember = "ID"
                dgvComboColumn.DataPropertyName = "Selection"
                dgvComboColumn.HeaderText = "Selection"

                dgvComboColumn.Name = "Selection"
                dgvFeatures.Columns.Add(dgvComboColumn)
                dgvFeatures.AutoResizeColumns()

            End If

        Catch ex As Exception

            'handle this error
            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetRoom()

        'set the room
        SetRoom(False)

    End Sub

    Private Sub SetRoom(ByVal blnInitialize As Boolean)

        'set the room
        Dim drv As DataRowView

        Try
            'make sure the selected value is not -9999
            If cboRoom.CheckValueSelected = Constants.EMSIDNothing Then cboRoom.SelectedValue = 0

            'if changed or initailize then set
            If intRoomID <> cboRoom.SelectedValue OrElse blnInitialize Then

                'vraiables
                intRoomID = CInt(cboRoom.SelectedValue)
                drv = cboRoom.SelectedItem

                ' Non-supervisors may not require a room whose UnitAccess is 0.
                If Variables.TELLERAUser.Type <> Constants.UserType.Supervisor AndAlso drv("UnitAccess") = 0 Then
                    chkRoomRequired.Checked = False
                    chkRoomRequired.Enabled = False
                Else
                    chkRoomRequired.Enabled = True
                End If

            End If

            'if cleared the room1 then should clear the 2, 3 rooms as well
            If cboRoom.SelectedValue = 0 Then
                cboRoom2.SelectedValue = 0
                cboRoom3.SelectedValue = 0
            End If

        Catch ex As Exception

            'handle this error
            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetRoomType()

        'set the room type
        SetRoomType(False)

    End Sub

    Private Sub SetRoomType(ByVal blnInitialize As Boolean)

        'set room type

        Try
            'make sure the selected value is not -9999   
            If cboRoomType.CheckValueSelected = Constants.EMSIDNothing Then cboRoomType.SelectedValue = 0

            'if changed or initialize then set
            If intRoomTypeID <> cboRoomType.SelectedValue OrElse blnInitialize Then

                'variables
                intRoomTypeID = CInt(cboRoomType.SelectedValue)

                'set need for room type
                If cboRoomType.SelectedValue = 0 Then
                    chkRoomTypeRequired.Checked = False
                    chkRoomTypeRequired.Enabled = False
                Else
                    chkRoomTypeRequired.Enabled = True
                End If

            End If

        Catch ex As Exception

            'handle this error
            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub RemoveCampusCourseDates()

        'remove the selected rows from the array and refill grid

        Try
            'remove the selected rows
            For Each dgvRow As DataGridViewRow In dgvCourses.SelectedRows
                ' List.Remove drops only the first match, so a repeated ID would leave one copy
                ' behind.
                gCourses.Remove(CInt(dgvRow.Cells(dgvCourses.ColumnsVisible).Value))
            Next

            'refill the grid
            FillCourses()

        Catch ex As Exception

            'handle this error
            Call ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Builds XML with one attribute per course date, for example IDs 12 and 15 give
    ''' &lt;CourseDates&gt;&lt;Data ID="12" /&gt;&lt;Data ID="15" /&gt;&lt;/CourseDates&gt;. An
    ''' empty list gives no Data elements.
    ''' </summary>
    Private Function GetCourseDates() As String

        'build the dataset with course dates
        Dim dstCourseDates As DataSet
        Dim dtbData As DataTable
        Dim drwData As DataRow

        'initialize variables
        dstCourseDates = New DataSet("CourseDates")
        dtbData = dstCourseDates.Tables.Add("Data")
        dtbData.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

        'assign the values to the dataset
        For Each intCourseDateID As Integer In gCourses
            drwData = dtbData.NewRow()
            drwData("ID") = intCourseDateID
            dtbData.Rows.Add(drwData)
        Next

        'return the xml
        Return dstCourseDates.GetXml()

    End Function

    ''' <summary>
    ''' Builds the preference XML. A slot whose value is 0 adds no row, so a form with nothing
    ''' chosen yields a Preferences document with no Data elements.
    ''' </summary>
    Private Function GetPreferences() As String

        'preference type values depend on db settings.
        'build the course preference dataset
        Dim dstPreferences As DataSet
        Dim dtbData As DataTable
        Dim drwData As DataRow

        'initialize variables
        dstPreferences = New dataset("Preferences")
        dtbData = dstPreferences.Tables.Add("Data")
        dtbData.Columns.Add("PreferenceType", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
        dtbData.Columns.Add("PreferenceValue", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
        dtbData.Columns.Add("Required", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

        'assign the values to the dataset (only assign a preference if there is one selected)

        'first building
        If cboBuilding1.SelectedValue <> 0 Then
            drwData = dtbData.NewRow()
            drwData("PreferenceType") = Constants.CourseDatePreferenceType.Building1
            drwData("PreferenceValue") = cboBuilding1.SelectedValue
            ' CInt(True) is -1 in VB and CInt(False) is 0, so Required is written as the string
            ' "-1" or "0".
            drwData("Required") = CInt(chkBuildingRequired.Checked)
            dtbData.Rows.Add(drwData)
        End If

        'second building
        If cboBuilding2.SelectedValue <> 0 Then
            drwData = dtbData.NewRow()
            drwData("PreferenceType") = Constants.CourseDatePreferenceType.Building2
            drwData("PreferenceValue") = cboBuilding2.SelectedValue
            ' Only the first building, the first room and the room type carry the Required tick.
            ' Buildings 2 and 3 and rooms 2 and 3 are always sent with 0.
            drwData("Required") = CInt(False)
            dtbData.Rows.Add(drwData)
        End If

        'Third Building
        If cboBuilding3.SelectedValue <> 0 Then
            drwData = dtbData.NewRow()
            drwData("PreferenceType") = Constants.CourseDatePreferenceType.Building3
            drwData("PreferenceValue") = cboBuilding3.SelectedValue
            drwData("Required") = CInt(False)
            dtbData.Rows.Add(drwData)
        End If

        'first room
        If cboRoom.SelectedValue <> 0 Then
            drwData = dtbData.NewRow()
            drwData("PreferenceType") = Constants.CourseDatePreferenceType.Room1
            drwData("PreferenceValue") = cboRoom.SelectedValue
            drwData("Required") = CInt(chkRoomRequired.Checked)
            dtbData.Rows.Add(drwData)
        End If

        'second room
        If cboRoom2.SelectedValue <> 0 Then
            drwData = dtbData.NewRow()
            drwData("PreferenceType") = Constants.CourseDatePreferenceType.Room2
            drwData("PreferenceValue") = cboRoom2.SelectedValue
            drwData("Required") = CInt(False)
            dtbData.Rows.Add(drwData)
        End If

        'third room
        If cboRoom3.SelectedValue <> 0 Then
            drwData = dtbData.NewRow()
            drwData("PreferenceType") = Constants.CourseDatePreferenceType.Room3
            drwData("PreferenceValue") = cboRoom3.SelectedValue
            drwData("Required") = CInt(False)
            dtbData.Rows.Add(drwData)
        End If

        'room type
        If cboRoomType.SelectedValue <> 0 Then
            drwData = dtbData.NewRow()
            drwData("PreferenceType") = Constants.CourseDatePreferenceType.RoomType
            drwData("PreferenceValue") = cboRoomType.SelectedValue
            drwData("Required") = CInt(chkRoomTypeRequired.Checked)
            dtbData.Rows.Add(drwData)
        End If

        'features
        Dim dvwCourseFeatures As DataView = dgvFeatures.DataSource
        ' Rows whose Selection is above zero are the selected or required features. Each becomes
        ' one Feature row, with Required from the Required mode.
        dvwCourseFeatures.RowFilter = "Selection > 0"
        For Each drv As DataRowView In dvwCourseFeatures
            drwData = dtbData.NewRow()
            drwData("PreferenceType") = Constants.CourseDatePreferenceType.Feature
            drwData("PreferenceValue") = drv("ID")
            drwData("Required") = CInt(drv("Selection") = Constants.CampusFeatureSelectedMode.Required)
            dtbData.Rows.Add(drwData)
        Next
        dvwCourseFeatures.RowFilter = String.Empty

        'return the xml
        Return dstPreferences.GetXml()

    End Function

    Private Sub SavePreferences()

        'setpreferences
        Dim cmdSetPreferences As DataAccessComponent
        Dim paramcoll As SqlParameterCollection
        Dim dvwCrossListDates As DataView
        Dim frmCrossListDates As frmCrossListDates
        Dim strMessage As String

        Try
            'error check
            If cboRoom.SelectedValue <> 0 AndAlso (cboRoom.SelectedValue = cboRoom2.SelectedValue OrElse cboRoom.SelectedValue = cboRoom3.SelectedValue) Then
                cboRoom.Focus()
                Throw New Exception("Cannot select " & Variables.TELLERASettings.RoomTitleSingular & " more than once.", Variables.TELLERAException)
            End If
            If cboRoom2.SelectedValue <> 0 AndAlso cboRoom2.SelectedValue = cboRoom3.SelectedValue Then
                cboRoom2.Focus()
                Throw New Exception("Cannot select " & Variables.TELLERASettings.RoomTitleSingular & " more than once.", Variables.TELLERAException)
            End If

            'initialize variables
            cmdSetPreferences = New DataAccessComponent
            paramcoll = cmdSetPreferences.ParameterCollection()

            'get a list of crosslistings confirmation
            paramcoll.Add("@CourseDatesList", Data.SqlDbType.NVarChar).Value = GetCourseDates()
            ' The sort puts selected cross-listed dates first, then orders by start date, start
            ' time and location.
            dvwCrossListDates = cmdSetPreferences.Retrieve("tellera_CAM_List_CrossListDates", "Selected DESC, [Start Date], [Start Time], Location", paramcoll)
            If dvwCrossListDates.Count > 0 Then
                frmCrossListDates = New frmCrossListDates(dvwCrossListDates)
                ' Cancelling the cross-list confirmation leaves the whole save undone, because
                ' nothing has been written yet.
                If frmCrossListDates.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.Cancel Then
                    frmCrossListDates.Dispose()
                    Exit Sub
                End If
                ' The collection is reused for the save. Clearing it drops the @CourseDatesList
                ' used for the cross-list query, which is added again below. Without the clear,
                ' Add would throw on a duplicate name.
                paramcoll.Clear()
                paramcoll.Add("@CrossListDatesList", Data.SqlDbType.NVarChar).Value = frmCrossListDates.CrossListDates
                frmCrossListDates.Dispose()
                frmCrossListDates = Nothing
            Else
                paramcoll.Clear()
            End If

            'check with the user
            strMessage = String.Empty
            If rdoOverwrite.Checked Then
                strMessage = "Any Preferences that exist for the selected Course Dates will be overwritten. Is it OK to continue?"
            ElseIf rdoAddTo.Checked Then
                strMessage = "Preferences will be added to the selected Course Dates. Is it OK to continue?"
            End If
            If MessageBox.Show(strMessage, "Set Preferences", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

            'execute the retrieve proc
            paramcoll.Add("@DomainID", Data.SqlDbType.Int).Value = intDomainID
            paramcoll.Add("@CourseDatesList", Data.SqlDbType.NVarChar).Value = GetCourseDates()
            paramcoll.Add("@Preferences", Data.SqlDbType.NVarChar).Value = GetPreferences()
            ' Load factor and notes are always sent. @SetLoadFactor and @SetNotes carry whether
            ' their boxes were ticked.
            paramcoll.Add("@LoadFactor", Data.SqlDbType.Money).Value = numLoadFactor.Value
            paramcoll.Add("@Notes", Data.SqlDbType.NVarChar).Value = txtNotes.Text
            paramcoll.Add("@User", Data.SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            paramcoll.Add("@UseSISRoom", Data.SqlDbType.Bit).Value = rdoUseSISRoom.Checked
            paramcoll.Add("@RoomNotRequired", Data.SqlDbType.Bit).Value = rdoRoomNotRequired.Checked
            ' Add To and Overwrite are the only two options, so this one flag carries the choice.
            paramcoll.Add("@AddToExisting", Data.SqlDbType.Bit).Value = rdoAddTo.Checked
            paramcoll.Add("@SetIgnoreExcludedDates", Data.SqlDbType.Bit).Value = chkIgnoreExcludedDates.Checked
            paramcoll.Add("@IgnoreExcludedDates", Data.SqlDbType.Bit).Value = rdoIgnoreTermExcludedDatesYes.Checked
            paramcoll.Add("@SameRoom", Data.SqlDbType.Bit).Value = rdoSameRoom.Checked
            ' intSameRoomID is set by SetRoomRequired and refreshed here. It is room 1's ID when
            ' Same Room and Required are both chosen, and -1 after Required is unticked.
            If rdoSameRoom.Checked AndAlso chkRoomRequired.Checked Then intSameRoomID = CInt(cboRoom.SelectedValue)
            paramcoll.Add("@SameRoomID", Data.SqlDbType.Int).Value = intSameRoomID
            paramcoll.Add("@PublishInSISRoom", Data.SqlDbType.Bit).Value = rdoPublishInSISRoom.Checked
            paramcoll.Add("@IgnoreCrossListingMatch", Data.SqlDbType.Bit).Value = chkRequiresDifferentRoom.Checked
            paramcoll.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            paramcoll.Add("@SetLoadFactor", Data.SqlDbType.Bit).Value = chkSeatFillPercentage.Checked
            paramcoll.Add("@SetNotes", Data.SqlDbType.Bit).Value = chkNotes.Checked

            'execute
            cmdSetPreferences.Execute("tellera_CAM_SetPreferences", paramcoll)

            'inform the user
            MessageBox.Show("Preferences have been set successfully.", "Set Preferences", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'close the form
            Me.Close()

        Catch ex As Exception

            'handle this error
            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetRoomRequired(ByVal sender As Object)

        'depending upon the user's actions
        'determine if the rooms are required

        Try
            ' The same handler serves the room Required box and the room 2 and 3 combos, so sender
            ' decides the branch.
            If sender Is chkRoomRequired Then
                If chkRoomRequired.Checked Then

                    'clear out the rooms 2 and 3
                    cboRoom2.SelectedValue = 0
                    cboRoom3.SelectedValue = 0
                    pnlRoom2.Enabled = False
                    pnlRoom3.Enabled = False

                    'variables
                    If rdoSameRoom.Checked Then
                        'they have selected require that all selected dates be in the same room. This selection comes before the given course dates are selected. 
                        intSameRoomID = CInt(cboRoom.SelectedValue)
                    End If

                Else
                    pnlRoom2.Enabled = Variables.TELLERAUser.SecurityAccess(-348)
                    pnlRoom3.Enabled = Variables.TELLERAUser.SecurityAccess(-348)
                    intSameRoomID = -1
                End If
            Else

                'variables
                If cboRoom2.CheckValueSelected = Constants.EMSIDNothing Then cboRoom2.SelectedValue = 0
                If cboRoom3.CheckValueSelected = Constants.EMSIDNothing Then cboRoom3.SelectedValue = 0

                'room 1 must be set for room 2 and 3 to work
                If cboRoom.CheckValueSelected <= 0 Then
                    cboRoom2.SelectedValue = 0
                    cboRoom3.SelectedValue = 0
                End If

                'if require 2 and 3 rooms then cant check the first room as required
                Dim intRoomID As Integer

                If sender Is cboRoom2 Then
                    intRoomID = cboRoom2.SelectedValue
                    If cboRoom2.SelectedValue = 0 Then cboRoom3.SelectedValue = 0
                ElseIf sender Is cboRoom3 Then
                    If cboRoom2.SelectedValue = 0 Then cboRoom3.SelectedValue = 0
                    intRoomID = cboRoom3.SelectedValue
                End If

                ' Picking any alternative room unticks Required on room 1, since a required room
                ' cannot have alternatives.
                If intRoomID > 0 Then chkRoomRequired.Checked = False

            End If

        Catch ex As Exception

            'handle this error
            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetBuildingPreferences()

        'depending upon what building is selected, if none then no other building selections need exist
        'ior the room selection is changed from 0 then no other buildings can be selected other than building 1 with 0 selected. 
        'also if the preference is 0, disable it
        If cboBuilding1.SelectedValue > 0 AndAlso intRoomID = 0 Then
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
    ''' A disabled slot is also reset to a plain building view with value 0, so it adds no
    ''' preference row.
    ''' </summary>
    Private Sub DisableBuildingPreference(ByVal cboBuilding As BuildingComboBox, ByVal lblBuilding As Label)

        'variables
        cboBuilding.BuildingViewType = Constants.BuildingViewType.Building
        cboBuilding.SelectedValue = 0
        cboBuilding.Enabled = False
        SetBuildingLabel(cboBuilding, lblBuilding)

    End Sub

    Private Sub SetBuildingLabel(ByVal cboBuilding As BuildingComboBox, ByVal lblBuilding As Label)

        'setting label text based on whether user chose to display building, area, or view
        'building 1 - "Building", "Area", or "View"
        'building 2 - "Building", "Area", or "View"
        'building 3 - "Building", "Area", or "View"

        'variables
        Dim intBuildingNum As Integer

        Try
            'variables
            If lblBuilding Is lblBuilding1 Then
                intBuildingNum = 1
            ElseIf lblBuilding Is lblBuilding2 Then
                intBuildingNum = 2
            ElseIf lblBuilding Is lblBuilding3 Then
                intBuildingNum = 3
            End If

            'assign the proper label text
            Select Case cboBuilding.BuildingViewType
                Case Constants.BuildingViewType.Area
                    lblBuilding.Text = Variables.TELLERASettings.AreaTitleSingular & " " & intBuildingNum & ":"
                Case Constants.BuildingViewType.Building
                    lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & " " & intBuildingNum & ":"
                Case Constants.BuildingViewType.View
                    lblBuilding.Text = "View " & intBuildingNum & ":"
            End Select

        Catch ex As Exception

            'handle this error
            Call ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetBuildings(ByVal cboBuilding As BuildingComboBox, _
                             ByVal lblBuilding As Label, _
                             ByVal dvwBuildings As DataView, _
                             ByVal dvwAreas As DataView, _
                             ByVal dvwViews As DataView)

        'sets the building, area, and/or view combobox values
        Dim dvwTempBuildings As DataView
        Dim dvwTempAreas As DataView
        Dim dvwTempViews As DataView
        Dim dvwTemp As DataView

        'set values            
        dvwTempBuildings = New DataView(dvwBuildings.Table)
        dvwTempBuildings.RowFilter = dvwBuildings.RowFilter
        dvwTempBuildings.Sort = dvwBuildings.Sort
        dvwTempAreas = New DataView(dvwAreas.Table)
        dvwTempAreas.RowFilter = dvwAreas.RowFilter
        dvwTempAreas.Sort = dvwAreas.Sort
        dvwTempViews = New DataView(dvwViews.Table)
        dvwTempViews.RowFilter = dvwViews.RowFilter
        dvwTempViews.Sort = dvwViews.Sort

        'create duplicate dataview object
        dvwTemp = New DataView(dvwBuildings.Table)
        dvwTemp.RowFilter = dvwBuildings.RowFilter
        dvwTemp.Sort = dvwBuildings.Sort

        'set buildings
        cboBuilding.BuildingViewType = Constants.BuildingViewType.Building
        cboBuilding.DataSource = dvwTemp
        cboBuilding.Buildings = dvwTempBuildings
        cboBuilding.Areas = dvwTempAreas
        cboBuilding.Views = dvwTempViews

        'set the label
        SetBuildingLabel(cboBuilding, lblBuilding)

    End Sub


#End Region

End Class
