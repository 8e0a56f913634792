' Shows a modal dialog for picking a room. The caller passes a view type, a building, area or view
' ID and, optionally, a booking ID and a GMT time window, then sets the filter properties before
' showing the form. On load, FillForm fills the location combo and picks its starting entry, then
' SetRooms queries the rooms and binds the grid. Changing the combo or ticking the availability
' checkbox runs SetRooms again. OK or a grid double-click runs SelectRoom, which copies the
' highlighted row into the fields behind the read-only properties, sets DialogResult to OK and
' closes; Cancel closes without setting it.
Imports TELLERA.Common

''' <summary>
''' Contains a list of rooms.
''' </summary>
Public Class frmRoomPicker
    Inherits Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Starts as the constructor's view type; SelectRoom overwrites it with the combo's current
    ''' type, so after OK it reports the type the user ended on.
    ''' </summary>
    Private intBuildingViewType As Common.Constants.BuildingViewType
    ''' <summary>
    ''' Starts as the entry to preselect. SetRooms replaces it with the combo's selected value, and
    ''' SelectRoom replaces it with the building of the chosen row.
    ''' </summary>
    Private intBuildingID As Integer
    Private intRoomID As Integer
    ''' <summary>
    ''' A nonzero booking ID adds the Available grid column in SetRooms and shifts the positional
    ''' cell indexes that SelectRoom reads.
    ''' </summary>
    Private intBookingID As Integer
    Private intViewID As Integer
    Private intAreaID As Integer
    Private intTimeZoneID As Integer
    Private intRoomTypeID As Common.Constants.RoomClassification
    Private strRoomCode As String
    Private strRoomDescription As String
    Private strRoomDisplay As String
    Private strBuilding As String
    Private strBuildingCode As String
    Private strAlert As String
    ''' <summary>
    ''' Replaced on every SetRooms call; the grid is bound to whichever view was built last.
    ''' </summary>
    Private dvwRooms As DataView
    ''' <summary>
    ''' Kept between SetRooms calls so the previously inserted Available column can be removed
    ''' before a new one is added.
    ''' </summary>
    Private dgvcolAvailable As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Chooses between the two List.Rooms calls in SetRooms and controls whether the availability
    ''' checkbox can appear.
    ''' </summary>
    Private blnBookableRoomsOnly As Boolean
    Private blnOverrideDescriptionRoomsOnly As Boolean
    Private blnExcludeOverrideDescriptionRooms As Boolean
    Private blnIncludeBuildingOther As Boolean = True
    'True by default to preserve existing behavior elsewhere in the application
    Private intRoomDisplay As Common.Constants.RoomDisplay
    ''' <summary>
    ''' Left as Nothing (Date.MinValue) by the shorter constructors; FillForm uses that value to
    ''' keep the availability checkbox hidden.
    ''' </summary>
    Private dteGMTStartTime As Date
    Private dteGMTEndTime As Date

    ''' <summary>
    ''' Passed unchanged as the last argument of both List.Rooms calls.
    ''' </summary>
    Private excludeEriFromResults As Boolean

    ''' <summary>
    ''' Every other constructor chains here first, so the designer controls exist before any field
    ''' or control is touched.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public ReadOnly Property BuildingID() As Integer
        Get
            Return intBuildingID
        End Get
    End Property

    Public ReadOnly Property ViewID() As Integer
        Get
            Return intViewID
        End Get
    End Property

    Public ReadOnly Property RoomID() As Integer
        Get
            Return intRoomID
        End Get
    End Property

    Public ReadOnly Property TimeZoneID() As Integer
        Get
            Return intTimeZoneID
        End Get
    End Property

    Public ReadOnly Property RoomName() As String
        Get
            Return strRoomDisplay
        End Get
    End Property

    Public ReadOnly Property RoomDescription() As String
        Get
            Return strRoomDescription
        End Get
    End Property

    Public ReadOnly Property RoomCode() As String
        Get
            Return strRoomCode
        End Get
    End Property

    Public ReadOnly Property RoomTypeID() As Common.Constants.RoomClassification
        Get
            Return intRoomTypeID
        End Get
    End Property

    Public ReadOnly Property Alert() As String
        Get
            Return strAlert
        End Get
    End Property

    Public ReadOnly Property BuildingName() As String
        Get
            Return strBuilding
        End Get
    End Property

    Public ReadOnly Property BuildingCode() As String
        Get
            Return strBuildingCode
        End Get
    End Property

    Public ReadOnly Property BuildingViewType() As Common.Constants.BuildingViewType
        Get
            Return intBuildingViewType
        End Get
    End Property

    Public WriteOnly Property BookableRoomsOnly() As Boolean
        Set(ByVal value As Boolean)
            blnBookableRoomsOnly = value
        End Set
    End Property

    Public WriteOnly Property OverrideDescriptionRoomsOnly() As Boolean
        Set(ByVal value As Boolean)
            blnOverrideDescriptionRoomsOnly = value
        End Set
    End Property

    Public WriteOnly Property SelectRoomDisplay() As Common.Constants.RoomDisplay
        Set(ByVal value As Common.Constants.RoomDisplay)
            intRoomDisplay = value
        End Set
    End Property

    Public WriteOnly Property IncludeBuildingOther() As Boolean
        Set(ByVal value As Boolean)
            blnIncludeBuildingOther = value
        End Set
    End Property

    Public WriteOnly Property ExcludeOverrideDescriptionRooms() As Boolean
        Set(ByVal value As Boolean)
            blnExcludeOverrideDescriptionRooms = value
        End Set
    End Property

    Public WriteOnly Property LockBuilding() As Boolean
        Set(ByVal value As Boolean)
            ' Acts on the combo at once rather than being stored, so it works at any point after
            ' construction.
            cboBuilding.Enabled = (Not value)
        End Set
    End Property

    Private Sub frmRoomPicker_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The OK button and a double-click on the grid share one handler.
    ''' </summary>
    Private Sub btnOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOK.Click, dgvRooms.DoubleClick
        SelectRoom()
    End Sub

    ''' <summary>
    ''' Refreshes the label before the rooms, so the caption matches the new view type when the grid
    ''' reloads.
    ''' </summary>
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
        SetBuildingLabel()
        SetRooms()
    End Sub

    ''' <summary>
    ''' Has no Handles clause; FillForm attaches it only after the first SetRooms, so loading the
    ''' form doesn't query rooms twice.
    ''' </summary>
    Private Sub chkAvailableOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetRooms()
    End Sub

    Public Sub New(ByVal intType As Common.Constants.BuildingViewType, ByVal intID As Integer)
        ' Booking 0 with Nothing dates means no availability window, and SelectRoom reads the
        ' unshifted column positions.
        Me.New(intType, intID, 0, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal intType As Common.Constants.BuildingViewType, ByVal intID As Integer, ByVal excludeEri As Boolean)
        Me.New(intType, intID, 0, Nothing, Nothing, excludeEri)
    End Sub

    Public Sub New(ByVal intType As Common.Constants.BuildingViewType, ByVal intID As Integer, ByVal intBooking As Integer, ByVal dteGMTStart As Date, ByVal dteGMTEnd As Date)
        Me.New(intType, intID, intBooking, dteGMTStart, dteGMTEnd, False)
    End Sub

    Public Sub New(ByVal intType As Common.Constants.BuildingViewType, ByVal intID As Integer, ByVal intBooking As Integer,
                   ByVal dteGMTStart As Date, ByVal dteGMTEnd As Date, ByVal excludeEri As Boolean)
        Me.New()
        intBuildingViewType = intType
        intBuildingID = intID
        ' Room display mode comes from the global settings; the SelectRoomDisplay property can
        ' override it afterwards.
        intRoomDisplay = TELLERA.Common.Globals.Variables.TELLERASettings.RoomDisplay
        intBookingID = intBooking
        dteGMTStartTime = dteGMTStart
        dteGMTEndTime = dteGMTEnd
        excludeEriFromResults = excludeEri
    End Sub

    ''' <summary>
    ''' Load form parameters.
    ''' </summary>
    Private Sub FillForm()
        Try
            'Update the form text for Rooms/Locations
            Me.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Selector"

            'If the availability filter is specified and a date/time is specified, display the checkbox for the user
            chkAvailableOnly.Visible = ((blnBookableRoomsOnly) AndAlso (dteGMTStartTime <> Nothing))

            'Get the lists of data needed to fill the combo box
            Dim dvwBuildings, dvwAreas, dvwViews, dvwTemp As DataView
            ' The override-description branch uses a different Buildings overload and passes 0 as
            ' the user to Areas and Views; it also skips applying the user's default view type and
            ' building.
            If Me.blnOverrideDescriptionRoomsOnly Then
                'Only buildings that have the Override Room Description assigned
                dvwBuildings = TELLERA.Common.List.Buildings(True, Common.Globals.Variables.TELLERAUser.ID)
                dvwAreas = TELLERA.Common.List.Areas(0, False)
                dvwViews = TELLERA.Common.List.Views(False, 0, False)
            Else
                dvwBuildings = TELLERA.Common.List.Buildings(True, blnIncludeBuildingOther, False, TELLERA.Common.Globals.Variables.TELLERAUser.ID, True)
                dvwAreas = TELLERA.Common.List.Areas(TELLERA.Common.Globals.Variables.TELLERAUser.ID, False)
                dvwViews = TELLERA.Common.List.Views(False, TELLERA.Common.Globals.Variables.TELLERAUser.ID, False)
                ' These defaults can be replaced right away by the Select Case below and by the
                ' selection made after the data source is set.
                cboBuilding.BuildingViewType = TELLERA.Common.Globals.Variables.TELLERAUser.DefaultBuildingType
                cboBuilding.SelectedValue = TELLERA.Common.Globals.Variables.TELLERAUser.DefaultBuildingID
            End If
            ' Each case builds a new DataView over the same table, copying the filter and sort, so
            ' the combo's data source is a separate view object from the one stored in Buildings,
            ' Areas or Views. Any other view type leaves the combo without a data source.
            Select Case Me.BuildingViewType
                Case Common.Constants.BuildingViewType.Building
                    dvwTemp = New DataView(dvwBuildings.Table)
                    dvwTemp.RowFilter = dvwBuildings.RowFilter
                    dvwTemp.Sort = dvwBuildings.Sort
                    cboBuilding.BuildingViewType = Common.Constants.BuildingViewType.Building
                Case Common.Constants.BuildingViewType.View
                    dvwTemp = New DataView(dvwViews.Table)
                    dvwTemp.RowFilter = dvwViews.RowFilter
                    dvwTemp.Sort = dvwViews.Sort
                    cboBuilding.BuildingViewType = Common.Constants.BuildingViewType.View
                Case Common.Constants.BuildingViewType.Area
                    dvwTemp = New DataView(dvwAreas.Table)
                    dvwTemp.RowFilter = dvwAreas.RowFilter
                    dvwTemp.Sort = dvwAreas.Sort
                    cboBuilding.BuildingViewType = Common.Constants.BuildingViewType.Area
                Case Else
                    dvwTemp = Nothing
            End Select
            cboBuilding.DataSource = dvwTemp

            cboBuilding.Buildings = dvwBuildings
            cboBuilding.Areas = dvwAreas
            cboBuilding.Views = dvwViews

            ' Runs after the combo's BuildingViewType has been set, so the label matches the list
            ' being shown.
            SetBuildingLabel()
            'Fill combo box
            If intBuildingID = 0 Then
                ' With no ID passed, the user's default building is preselected only for the
                ' Building view and only when that default isn't -1. Otherwise nothing is
                ' selected, and SetRooms then reads CInt(Nothing) as building 0.
                If intBuildingViewType = Common.Constants.BuildingViewType.Building _
                        AndAlso Common.Globals.Variables.TELLERAUser.DefaultBuildingID <> -1 Then
                    cboBuilding.SelectedValue = Common.Globals.Variables.TELLERAUser.DefaultBuildingID
                Else
                    cboBuilding.SelectedIndex = -1
                End If
            Else
                cboBuilding.SelectedValue = intBuildingID
            End If

            If (Not blnBookableRoomsOnly) Then
                ' When the bookable filter is off, the grid grows into the space the checkbox
                ' would have used, plus 4 pixels.
                dgvRooms.Height += (chkAvailableOnly.Height + 4)
            End If

            'Set rooms for grid
            SetRooms()
            'Set the event handler for the checkbox after filling the control so that SetRooms is only called once during FillForm
            AddHandler chkAvailableOnly.CheckedChanged, AddressOf chkAvailableOnly_CheckedChanged
        Catch ex As Exception
            ' Load errors go to the shared handler, and the form still opens with whatever was
            ' filled before the failure.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the selected room.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelectRoom()
        Try
            Dim dgvrSelectedRow As DataGridViewRow
            dgvrSelectedRow = dgvRooms.RowSelected
            If dgvrSelectedRow Is Nothing Then
                ' Thrown with the shared exception as its inner exception and caught by the Catch
                ' below, so the message reaches ErrorHandler, the dialog stays open and
                ' DialogResult stays unset.
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If
            strRoomCode = CStr(dgvrSelectedRow.Cells("Room").Value)
            strRoomDescription = CStr(dgvrSelectedRow.Cells("Description").Value)

            'Prepare the display name
            Select Case intRoomDisplay
                ' Only the Code and Name modes are handled here; any other mode leaves the display
                ' name as it was before this call.
                Case Common.Constants.RoomDisplay.Code
                    strRoomDisplay = CStr(dgvrSelectedRow.Cells("Room").Value)
                Case Common.Constants.RoomDisplay.Name
                    strRoomDisplay = CStr(dgvrSelectedRow.Cells("Description").Value)
            End Select

            'Set the building view
            intBuildingViewType = cboBuilding.BuildingViewType

            ' SetRooms inserts the Available column at index 3 whenever a booking ID is set, which
            ' pushes every later column one place right. For example, the room ID at cell 4 moves
            ' to cell 5 and the view ID at 19 moves to 20. TimeZoneID and Alert are read by name,
            ' so they need no shift.
            If intBookingID = 0 Then
                intRoomID = CInt(dgvrSelectedRow.Cells(4).Value)
                intRoomTypeID = CInt(dgvrSelectedRow.Cells(6).Value)
                intBuildingID = CInt(dgvrSelectedRow.Cells(8).Value)
                ' Nz replaces a null building code or name with an empty string before CStr
                ' converts it.
                strBuildingCode = CStr(TELLERA.Common.Globals.Functions.Nz(dgvrSelectedRow.Cells(14).Value, String.Empty))
                strBuilding = CStr(TELLERA.Common.Globals.Functions.Nz(dgvrSelectedRow.Cells(15).Value, String.Empty))
                intViewID = CInt(dgvrSelectedRow.Cells(19).Value)
                intTimeZoneID = CInt(dgvrSelectedRow.Cells("TimeZoneID").Value)
            Else
                intRoomID = CInt(dgvrSelectedRow.Cells(5).Value)
                intRoomTypeID = CInt(dgvrSelectedRow.Cells(7).Value)
                intBuildingID = CInt(dgvrSelectedRow.Cells(9).Value)
                strBuildingCode = CStr(TELLERA.Common.Globals.Functions.Nz(dgvrSelectedRow.Cells(15).Value, String.Empty))
                strBuilding = CStr(TELLERA.Common.Globals.Functions.Nz(dgvrSelectedRow.Cells(16).Value, String.Empty))
                intViewID = CInt(dgvrSelectedRow.Cells(20).Value)
                intTimeZoneID = CInt(dgvrSelectedRow.Cells("TimeZoneID").Value)
            End If
            strAlert = CStr(TELLERA.Common.Globals.Functions.Nz(dgvrSelectedRow.Cells("Alert").Value, String.Empty))

            ' OK tells the caller that the read-only properties now hold the chosen room; Cancel
            ' leaves the default result.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Set rooms for the grid.
    ''' </summary>
    ''' <remarks>Called on form load and after building combo change.</remarks>
    Private Sub SetRooms()
        Dim blnAvailableRoomsOnly As Boolean
        Dim blnExcludeAreaAllocators As Boolean
        Dim blnIncludeAreaAllocatorGroup As Boolean
        Dim blnIncludeInsideAreaOffsiteRoom As Boolean
        Dim blnExcludeDataEntry As Boolean
        Dim blnExcludePseudoRooms As Boolean
        Dim blnExcludeTemporarySchedulingRooms As Boolean
        Dim intExcludeLocationRoomClassification As Integer
        Dim intUserID As Integer
        Dim blnExclusionGroupIDInverted As Boolean
        Dim intGroupID As Integer
        Dim dteClientSchedulingPermissionsDate As Date
        Dim blnAssignedRoomsOnly As Boolean
        Dim blnIncludeDefinedLocationTypesOnly As Boolean
        Dim intLocationTypeGroup As Integer
        Dim blnIncludeEventPlanningRoomsOnly As Boolean

        ' With no combo selection SelectedValue is Nothing, and CInt turns it into 0, which is
        ' passed on as the building ID.
        intBuildingID = CInt(cboBuilding.SelectedValue)
        strBuilding = cboBuilding.Text

        'SET PARAMETERS
        blnAvailableRoomsOnly = True
        blnExcludeTemporarySchedulingRooms = False
        blnExcludePseudoRooms = False
        ' Area allocators are excluded only when the selected location value is -10.
        blnExcludeAreaAllocators = (intBuildingID = -10)
        blnIncludeAreaAllocatorGroup = True
        blnIncludeInsideAreaOffsiteRoom = False
        intExcludeLocationRoomClassification = CInt(Common.Constants.RoomClassification.None)

        intUserID = TELLERA.Common.Globals.Variables.TELLERAUser.ID
        blnExcludeDataEntry = False
        intGroupID = -1

        ' The ExcludeOverrideDescriptionRooms property feeds the inverted-exclusion flag, used
        ' together with group -1.
        blnExclusionGroupIDInverted = blnExcludeOverrideDescriptionRooms
        dteClientSchedulingPermissionsDate = Nothing

        blnAssignedRoomsOnly = False
        blnIncludeDefinedLocationTypesOnly = False
        intLocationTypeGroup = 0

        blnIncludeEventPlanningRoomsOnly = False

        ' The two calls differ only in two flags. Bookable-only turns on availability and keeps
        ' data-entry rooms; otherwise availability is off and data-entry rooms are excluded.
        If Me.blnBookableRoomsOnly Then
            dvwRooms = TELLERA.Common.List.Rooms(intBuildingID, blnExcludePseudoRooms, blnExcludeAreaAllocators,
                                             blnIncludeAreaAllocatorGroup, blnIncludeInsideAreaOffsiteRoom,
                                             CType(intExcludeLocationRoomClassification, Common.Constants.RoomClassification),
                                             intGroupID, intUserID, blnExcludeTemporarySchedulingRooms,
                                             blnAvailableRoomsOnly, blnExcludeDataEntry, blnExclusionGroupIDInverted,
                                             intBookingID, Me.dteGMTStartTime, Me.dteGMTEndTime,
                                             dteClientSchedulingPermissionsDate, intLocationTypeGroup,
                                             blnAssignedRoomsOnly, blnIncludeDefinedLocationTypesOnly,
                                             blnIncludeEventPlanningRoomsOnly, excludeEriFromResults)
        Else
            blnAvailableRoomsOnly = False
            blnExcludeDataEntry = True
            dvwRooms = TELLERA.Common.List.Rooms(intBuildingID, blnExcludePseudoRooms, blnExcludeAreaAllocators,
                                             blnIncludeAreaAllocatorGroup, blnIncludeInsideAreaOffsiteRoom,
                                             CType(intExcludeLocationRoomClassification, Common.Constants.RoomClassification),
                                             intGroupID, intUserID, blnExcludeTemporarySchedulingRooms,
                                             blnAvailableRoomsOnly, blnExcludeDataEntry, blnExclusionGroupIDInverted,
                                             intBookingID, Me.dteGMTStartTime, Me.dteGMTEndTime,
                                             dteClientSchedulingPermissionsDate, intLocationTypeGroup,
                                             blnAssignedRoomsOnly, blnIncludeDefinedLocationTypesOnly,
                                             blnIncludeEventPlanningRoomsOnly, excludeEriFromResults)
        End If

        If Me.blnOverrideDescriptionRoomsOnly Then
            ' Appends to any filter List.Rooms already set instead of replacing it; an existing
            ' filter "X" becomes "X AND RoomType = 3".
            If dvwRooms.RowFilter = String.Empty Then
                dvwRooms.RowFilter = "RoomType = 3"
            Else
                dvwRooms.RowFilter &= " AND RoomType = 3"
            End If
        End If

        'Filter available rooms if checkbox is checked
        If chkAvailableOnly.Visible AndAlso chkAvailableOnly.Checked Then
            ' Applied only while the checkbox is visible and checked, so it never applies without
            ' a start time; it keeps rows whose Available value isn't empty.
            If dvwRooms.RowFilter = String.Empty Then
                dvwRooms.RowFilter = "Available <> ''"
            Else
                dvwRooms.RowFilter &= " AND Available <> ''"
            End If
        End If

        ' After binding, the Room header shows the grid row count; with singular title "Room" and
        ' 12 rows it reads "Room Code (12)".
        dgvRooms.DataSource = dvwRooms

        'Fix the room header to use the terminology globals
        dgvRooms.Columns("Room").HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Code" & " " & "(" & dgvRooms.Rows.Count & ")"

        dgvRooms.Columns("Building").HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular
        dgvRooms.Columns("Description").HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Name"

        ' Sizes the first three columns to their visible cells only when ColumnsSaved is false, so
        ' a saved layout keeps its widths.
        If Not dgvRooms.ColumnsSaved Then
            dgvRooms.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            dgvRooms.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
            dgvRooms.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
        End If

        ' Runs on every reload, so any earlier Available column is removed first; otherwise each
        ' combo change or checkbox toggle would add another copy. Inserting at index 3 causes the
        ' column shift that SelectRoom's indexes allow for.
        If intBookingID <> 0 Then
            dgvRooms.ColumnsVisible = 4
            If dgvcolAvailable IsNot Nothing AndAlso dgvRooms.Columns.Contains(dgvcolAvailable) Then
                dgvRooms.Columns.Remove(dgvcolAvailable)
            End If
            dgvcolAvailable = New DataGridViewTextBoxColumn
            dgvcolAvailable.DataPropertyName = "Available"
            dgvcolAvailable.Name = "Available"
            dgvcolAvailable.HeaderText = "Available"
            dgvRooms.Columns.Insert(3, dgvcolAvailable)
        End If

        ' Each reload starts with no highlighted row, so the user has to pick a room again before
        ' OK succeeds.
        dgvRooms.ClearSelection()
    End Sub

    ''' <summary>
    ''' Adjust the label text.
    ''' </summary>
    Private Sub SetBuildingLabel()
        ' The label follows the combo's current view type; any other type leaves the previous
        ' label text in place.
        Try
            'Determine the label text
            Select Case cboBuilding.BuildingViewType
                Case Common.Constants.BuildingViewType.Area
                    lblBuilding.Text = TELLERA.Common.Globals.Variables.TELLERASettings.AreaTitleSingular & ":"
                Case Common.Constants.BuildingViewType.Building
                    lblBuilding.Text = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & ":"
                Case Common.Constants.BuildingViewType.View
                    lblBuilding.Text = "View:"
            End Select
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
