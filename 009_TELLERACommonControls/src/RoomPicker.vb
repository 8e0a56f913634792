Imports D = DevExpress.XtraGrid
Imports System.Collections.Generic

<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Public Class RoomPicker
    Inherits System.Windows.Forms.UserControl

#Region "Variables"
    'Define Local Variables
    Dim blnShowBuildingAll As Boolean
    Dim blnShowBuildingOther As Boolean
    Dim blnDisplaySecondary As Boolean
    Dim blnLockSelection As Boolean
    Dim blnLoaded As Boolean
    Dim blnShowOverrideDescriptionLabel As Boolean
    Dim blnHideOverrideDescriptionRooms As Boolean
    ''' <summary>
    ''' Applies to AddAll only; AddSelected always runs the check.
    ''' </summary>
    Dim blnIgnoreOverrideDescriptionCheck As Boolean
    ''' <summary>
    ''' dvwRoomsAvailable holds every room, and dtbRoomsSelected holds copies of rooms ever
    ''' selected. MoveRooms updates Selected in both tables, matching rows by ID.
    ''' </summary>
    Dim dvwRoomsAvailable As DataView
    Dim dvwRoomsSelected As DataView
    Dim dtbRoomsSelected As DataTable
    ''' <summary>
    ''' Each row carries its list in the Selected column. These filters pick one list from either
    ''' table.
    ''' </summary>
    Dim strFilterAvailable As String = "Selected = " & Constants.ListType.Available
    Dim strFilterSelected As String = "Selected = " & Constants.ListType.Selected
    Dim strFilterSelected2 As String = "Selected = " & Constants.ListType.Selected2
    Dim intParentID As Integer
    Dim intParentType As Constants.RoomParentType
    Dim intDomainID As Integer
#End Region

#Region "Events"
    Public Event Updated()
    Public Event RoomsFilled()
#End Region

#Region "Properties"
    Public Property ParentID As Integer
        Get
            Return intParentID
        End Get
        Set(value As Integer)
            intParentID = value
        End Set
    End Property

    Public Property ParentType As Constants.RoomParentType
        Get
            Return intParentType
        End Get
        Set(value As Constants.RoomParentType)
            intParentType = value
        End Set
    End Property

    Public Property DomainID As Integer
        Get
            Return intDomainID
        End Get
        Set(value As Integer)
            intDomainID = value
        End Set
    End Property

    Public Property ShowBuildingAll() As Boolean
        Get
            Return blnShowBuildingAll
        End Get
        Set(ByVal Value As Boolean)
            blnShowBuildingAll = Value
        End Set
    End Property

    Public Property ShowBuildingOther() As Boolean
        Get
            Return blnShowBuildingOther
        End Get
        Set(ByVal Value As Boolean)
            blnShowBuildingOther = Value
        End Set
    End Property

    Public Property SelectedText() As String
        Get
            Return lblSelected.Text
        End Get
        Set(ByVal strText As String)
            lblSelected.Text = strText
        End Set
    End Property

    Public Property SelectedText2() As String
        Get
            Return lblSelected2.Text
        End Get
        Set(ByVal strText As String)
            lblSelected2.Text = strText
        End Set
    End Property

    Public Property DisplaySecondary() As Boolean
        Get
            Return blnDisplaySecondary
        End Get
        Set(ByVal Value As Boolean)
            Static blnSet As Boolean
            ' Static blnSet makes the first assignment run even when Value is False, the default,
            ' so the double-click handler gets attached. Later repeats of the same value are
            ' skipped, so AddHandler is never doubled. Until this property has been set once, a
            ' double-click on the available list does nothing.
            If blnDisplaySecondary <> Value OrElse (Not blnSet AndAlso Not Value) Then
                blnDisplaySecondary = Value

                'Display the top heading for Available list
                lblAvailableTop.Visible = Value
                lblSelected.Visible = Value
                lblSelected2.Visible = Value
                lblSeparatorH.Visible = Value
                splSecondary.Visible = Value
                pnlSecondary.Visible = Value

                ' With two target lists shown, a double-click on the available list adds nothing;
                ' the buttons choose the list.
                If Value = True Then
                    RemoveHandler dgvAvailable.DoubleClick, AddressOf btnAddSelected_Click
                Else
                    AddHandler dgvAvailable.DoubleClick, AddressOf btnAddSelected_Click
                End If

            End If
            blnSet = True
        End Set
    End Property

    Public Property Rooms() As DataView
        Get
            If dvwRoomsSelected IsNot Nothing Then
                ' The getter narrows the shared view to the primary list, so callers never see
                ' secondary rows. The filter change stays on that view.
                dvwRoomsSelected.RowFilter = strFilterSelected
            End If
            Return dvwRoomsSelected
        End Get
        Set(ByVal dvwNewRooms As DataView)
            ' Setting this before LoadRooms supplies the rooms in place of a query. FillRooms
            ' replaces them with a fresh query whenever the building changes.
            dvwRoomsAvailable = dvwNewRooms
        End Set
    End Property

    Public Property LockSelection() As Boolean
        Get
            Return blnLockSelection
        End Get
        Set(blnNewLock As Boolean)
            blnLockSelection = blnNewLock
            ButtonControl()
        End Set
    End Property

    Public ReadOnly Property RoomsSelected() As Boolean
        Get
            ' Reads the grid rows, so it covers both lists as of the last FillRooms.
            If dgvSelected.Rows.Count > 0 OrElse dgvSelected2.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public Property ShowInactiveCheckBox As Boolean
        Get
            Return chkShowInactive.Visible
        End Get
        Set(ByVal value As Boolean)
            chkShowInactive.Visible = value
        End Set
    End Property

    Public Property ShowOverrideDescriptionLabel As Boolean
        Get
            Return blnShowOverrideDescriptionLabel
        End Get
        Set(value As Boolean)
            blnShowOverrideDescriptionLabel = value
            lblOverrideDescription.Visible = blnShowOverrideDescriptionLabel
        End Set
    End Property

    Public Property IgnoreOverrideDescriptionCheck As Boolean
        Get
            Return blnIgnoreOverrideDescriptionCheck
        End Get
        Set(value As Boolean)
            blnIgnoreOverrideDescriptionCheck = value
        End Set
    End Property

    Public Property HideOverrideDescriptionRooms As Boolean
        Get
            Return blnHideOverrideDescriptionRooms
        End Get
        Set(value As Boolean)
            blnHideOverrideDescriptionRooms = value
        End Set
    End Property
#End Region

#Region "Event Handlers"
    ''' <summary>
    ''' blnLoaded is set by LoadRooms, so Load skips loading when the host has already called
    ''' LoadRooms.
    ''' </summary>
    Private Sub RoomPicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not blnLoaded Then
            dgvAvailable.PickerName = Name
            dgvSelected.PickerName = Name
            dgvSelected2.PickerName = Name
            LoadRooms()
        End If
    End Sub

    Private Sub dgvAvailable_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAvailable.SelectionChanged, dgvSelected.SelectionChanged, dgvSelected2.SelectionChanged
        ButtonControl()
    End Sub

    Private Sub btnAddSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSelected.Click
        MoveRooms(Constants.ListAction.AddSelected)
    End Sub

    Private Sub btnAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAll.Click
        MoveRooms(Constants.ListAction.AddAll)
    End Sub

    Private Sub btnAddAll2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAll2.Click
        MoveRooms(Constants.ListAction.AddAll, True)
    End Sub

    Private Sub btnAddSelected2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSelected2.Click
        MoveRooms(Constants.ListAction.AddSelected, True)
    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        MoveRooms(Constants.ListAction.RemoveAll)
    End Sub
    Private Sub btnRemoveAll2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll2.Click
        MoveRooms(Constants.ListAction.RemoveAll, True)
    End Sub

    Private Sub btnRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveSelected.Click, dgvSelected.DoubleClick
        MoveRooms(Constants.ListAction.RemoveSelected)
    End Sub

    Private Sub btnRemoveSelected2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveSelected2.Click, dgvSelected2.DoubleClick
        MoveRooms(Constants.ListAction.RemoveSelected, True)
    End Sub

    ''' <summary>
    ''' LoadRooms also attaches this to chkAcademicOnly.CheckedChanged.
    ''' </summary>
    Private Sub cboRoomType_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboRoomType.SelectedValueValidated, cboRoomType.SelectionChangeCommitted
        FillRooms()
    End Sub

    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
        FillRooms()
    End Sub

    Private Sub RoomPicker_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            ' SplitPosition on this bottom-docked splitter is the secondary panel's height. Once
            ' the primary area falls under MinSize (130 pixels), setting SplitPosition to 130
            ' shrinks the secondary list and returns the space to the primary list.
            If splSecondary.Visible = True AndAlso splSecondary.Top < splSecondary.MinSize Then
                splSecondary.SplitPosition = splSecondary.MinSize
            End If
        Catch ex As Exception
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub RoomPicker_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If splSecondary.Visible = True AndAlso splSecondary.Top < splSecondary.MinSize Then
                splSecondary.SplitPosition = splSecondary.MinSize
            End If
        Catch ex As Exception
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkShowInactive_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowInactive.CheckedChanged
        FillRooms()
    End Sub

    Private Sub RoomPicker_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Try
            ' Applies only when the parent is a TabPage; dgvSelected2 is skipped while hidden.
            If TypeOf Parent Is System.Windows.Forms.TabPage Then
                dgvAvailable.SetLastColumnWidth()
                dgvSelected.SetLastColumnWidth()
                If dgvSelected2.Visible Then dgvSelected2.SetLastColumnWidth()
            End If
        Catch ex As Exception
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Subs"
    Private Sub FillRooms()
        'Filters the available rooms to those in the selected building and of the selected room type.
        FillRooms(False)
    End Sub

    Private Sub FillRooms(blnRefresh As Boolean)
        'Filters the available rooms to those in the selected building and of the selected room type.
        '   blnRefresh : Recalculates edu over-segments and group mappings
        Dim dvwAvailable As DataView
        Dim dvwSelected As DataView
        ' Static keeps the last building per instance across calls. It starts at 0 and is stored
        ' only after a fill succeeds, so a failed fill queries again on the next call.
        Static intLastBuildingID As Integer

        Try
            Select Case cboBuilding.BuildingViewType
                Case Constants.BuildingViewType.Buildings
                    lblBuilding.Text = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & ":"
                Case Constants.BuildingViewType.Views
                    lblBuilding.Text = "View:"
                Case Constants.BuildingViewType.Areas
                    lblBuilding.Text = TELLERA.Common.Globals.Variables.TELLERASettings.AreaTitleSingular & ":"
            End Select

            'If building has changed, grab the updated Edu version of rooms
            If blnRefresh OrElse cboBuilding.SelectedValue <> intLastBuildingID Then
                ' On the Select entry, rooms are queried with parent and building 0.
                If cboBuilding.SelectedValue = Constants.CustomValue.Selected Then
                    dvwRoomsAvailable = List.Rooms(intParentType, 0, 0)
                ElseIf intParentType = Constants.RoomParentType.Event OrElse intParentType = Constants.RoomParentType.FieldTrip OrElse intParentType = Constants.RoomParentType.InteractiveVideoNetwork Then
                    dvwRoomsAvailable = List.Rooms(intParentType, intParentID, cboBuilding.SelectedValue, TELLERA.Common.Globals.Variables.TELLERAUser.ID, intDomainID)
                Else
                    dvwRoomsAvailable = List.Rooms(intParentType, intParentID, cboBuilding.SelectedValue, TELLERA.Common.Globals.Variables.TELLERAUser.ID)
                    ' Without the AllowWhenRoomsAreLocked key, a reservation loads nothing into
                    ' the secondary list; those rows start as Available.
                    If intParentType = Constants.RoomParentType.Reservation AndAlso Not TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.AllowWhenRoomsAreLocked) Then
                        For Each dr As DataRowView In dvwRoomsAvailable
                            ' OriginalValue is reset too, so the loop below does not count the
                            ' demoted rows as pending moves.
                            If dr("Selected") = Constants.ListType.Selected2 Then
                                dr("Selected") = Constants.ListType.Available
                                dr("OriginalValue") = Constants.ListType.Available
                            End If
                        Next
                        dvwRoomsAvailable.Table.AcceptChanges()
                    End If
                End If

                'Update the selected values for the building
                dvwRoomsSelected.RowFilter = "Selected <> OriginalValue"
                For Each drwSelected As DataRowView In dvwRoomsSelected
                    If cboBuilding.SelectedValue = Constants.CustomValue.All OrElse cboBuilding.BuildingViewType <> Constants.BuildingViewType.Buildings Then
                        dvwRoomsAvailable.RowFilter = "ID = " & drwSelected.Item("ID")
                    Else
                        dvwRoomsAvailable.RowFilter = "ID = " & drwSelected.Item("ID") & " AND BuildingID = " & CInt(cboBuilding.SelectedValue)
                    End If
                    If dvwRoomsAvailable.Count > 0 Then
                        For Each drwAvailable As DataRowView In dvwRoomsAvailable
                            drwAvailable("Selected") = drwSelected.Item("Selected")
                        Next
                    End If
                Next

            End If

            'Check to see if the ID exists
            If cboRoomType.CheckValueSelected() = Constants.CustomValue.Selected Then
                cboRoomType.SelectedValue = Constants.RoomType.All
            End If

            'The following filters return all the rooms that belong to the specified building and specified room type (groupingID)

            'Isolate rooms in selected building
            If cboBuilding.SelectedValue = Constants.CustomValue.All OrElse cboBuilding.BuildingViewType <> Constants.BuildingViewType.Buildings Then
                'If no bldg is selected, then group is ignored or 
                'if a group is selected then filter based on selected group
                '   Working with Edu over-segments and rollups, building is ignored
                If cboRoomType.SelectedValue = Constants.RoomType.All Then
                    If chkShowInactive.Checked Then
                        dvwRoomsAvailable.RowFilter = strFilterAvailable & " AND BuildingMatch = 1"
                    Else
                        dvwRoomsAvailable.RowFilter = strFilterAvailable & " AND BuildingMatch = 1" & " AND Active <> 0"
                    End If
                Else
                    If chkShowInactive.Checked Then
                        dvwRoomsAvailable.RowFilter = strFilterAvailable & " AND BuildingMatch = 1" & " AND GroupingID = " & cboRoomType.SelectedValue
                    Else
                        dvwRoomsAvailable.RowFilter = strFilterAvailable & " AND BuildingMatch = 1" & " AND Active <> 0 AND GroupingID = " & cboRoomType.SelectedValue
                    End If
                End If
            Else
                'If a bldg is selected, then 
                '   1) filter on bldg and 
                '   2) either ignore grouping if selected 'All' group based on room type
                '      or filter on selected group
                '   Note: this is the code that handles room groups which do not have 
                '         rooms from across a campus.
                If cboRoomType.SelectedValue = Constants.RoomType.All Then
                    If chkShowInactive.Checked Then
                        dvwRoomsAvailable.RowFilter = strFilterAvailable & " AND BuildingID = " & CInt(cboBuilding.SelectedValue)
                    Else
                        dvwRoomsAvailable.RowFilter = strFilterAvailable & " AND Active <> 0 AND BuildingID = " & CInt(cboBuilding.SelectedValue)
                    End If
                Else
                    If chkShowInactive.Checked Then
                        dvwRoomsAvailable.RowFilter = strFilterAvailable & " AND BuildingID = " & CInt(cboBuilding.SelectedValue) & " AND GroupingID = " & cboRoomType.SelectedValue
                    Else
                        dvwRoomsAvailable.RowFilter = strFilterAvailable & " AND Active <> 0 AND BuildingID = " & CInt(cboBuilding.SelectedValue) & " AND GroupingID = " & cboRoomType.SelectedValue
                    End If
                End If
            End If

            If blnHideOverrideDescriptionRooms Then
                ' Appended after the branches above, so it narrows every one of them.
                dvwRoomsAvailable.RowFilter = dvwRoomsAvailable.RowFilter & " AND RoomType <> " & Constants.RoomType.OverrideDescription
            End If

            If chkAcademicOnly.Checked = True Then
                dvwRoomsAvailable.RowFilter = "(" & dvwRoomsAvailable.RowFilter & ") AND Academic <> 0"
            End If

            ' The grids bind to copies, so later RowFilter changes on the master views, by
            ' MoveRooms or the Rooms getter, do not alter what the grids display. Grid rows lead
            ' back to master rows only through their ID values.
            dvwAvailable = New DataView(dvwRoomsAvailable.Table.Copy)
            dvwSelected = New DataView(dvwRoomsSelected.Table.Copy)

            dvwAvailable.RowFilter = dvwRoomsAvailable.RowFilter
            dvwAvailable.Sort = dvwRoomsAvailable.Sort
            dgvAvailable.DataSource = dvwAvailable

            ' The count is the grid's row count after binding, so it reflects all the filters.
            dgvAvailable.Columns(0).HeaderText = "Available (" & dgvAvailable.Rows.Count & ")"
            If dgvAvailable.ColumnsVisible > 1 AndAlso Not dgvAvailable.ColumnsSaved Then dgvAvailable.AutoResizeColumn(0, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)

            dvwRoomsSelected.RowFilter = strFilterSelected
            dvwSelected.RowFilter = dvwRoomsSelected.RowFilter
            dvwSelected.Sort = dvwRoomsSelected.Sort
            dgvSelected.DataSource = dvwSelected

            dgvSelected.Columns(0).HeaderText = "Selected (" & dgvSelected.Rows.Count & ")"

            If blnShowBuildingAll Then
                dgvAvailable.Columns(2).HeaderText = Global.TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular
                dgvAvailable.Columns(3).HeaderText = Global.TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"
                If Not dgvAvailable.ColumnsSaved Then dgvAvailable.AutoResizeColumn(2, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' Columns are addressed by positions 0, 2 and 3, so the room query must keep that
            ' column order.
            dgvSelected.Columns(2).HeaderText = Global.TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular
            dgvSelected.Columns(3).HeaderText = Global.TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"
            If dgvSelected.ColumnsVisible > 1 AndAlso Not dgvSelected.ColumnsSaved Then
                dgvSelected.AutoResizeColumn(0, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvSelected.AutoResizeColumn(2, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            'For the second list
            If blnDisplaySecondary = True Then
                ' The secondary list is rebound only while DisplaySecondary is True; otherwise
                ' dgvSelected2 keeps its last data.
                Dim dvwSelected2 As New DataView(dvwRoomsSelected.Table.Copy)
                dvwSelected2.RowFilter = strFilterSelected2
                dgvSelected2.DataSource = dvwSelected2

                dgvSelected2.Columns(0).HeaderText = "Selected (" & dgvSelected2.Rows.Count & ")"
                dgvSelected2.Columns(2).HeaderText = Global.TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular
                dgvSelected2.Columns(3).HeaderText = Global.TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"
                If dgvSelected2.ColumnsVisible > 1 AndAlso Not dgvSelected2.ColumnsSaved Then
                    dgvSelected2.AutoResizeColumn(0, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvSelected2.AutoResizeColumn(2, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            End If

            ButtonControl()
            intLastBuildingID = cboBuilding.SelectedValue

            If splSecondary.Visible = True AndAlso splSecondary.Top < splSecondary.MinSize Then
                splSecondary.SplitPosition = splSecondary.MinSize
            End If

            ' Raised before ClearSelection, so any row a handler selects is cleared. Clearing also
            ' leaves the single-row move buttons disabled through SelectionChanged.
            RaiseEvent RoomsFilled()

            dgvAvailable.ClearSelection()
            dgvSelected.ClearSelection()
            dgvSelected2.ClearSelection()
        Catch ex As Exception
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ButtonControl()
        'Sets the buttons to enabled or not based on whether items are selected or not
        Try
            ' Only the single-row buttons depend on grid selection. btnAddSelected2 follows the
            ' available grid, like btnAddSelected, because both add from that list.
            btnAddSelected.Enabled = dgvAvailable.SelectedRows.Count > 0 AndAlso Not blnLockSelection
            btnRemoveSelected.Enabled = dgvSelected.SelectedRows.Count > 0 AndAlso Not blnLockSelection
            btnAddSelected2.Enabled = dgvAvailable.SelectedRows.Count > 0 AndAlso Not blnLockSelection
            btnRemoveSelected2.Enabled = dgvSelected2.SelectedRows.Count > 0 AndAlso Not blnLockSelection
        Catch ex As Exception
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Public Sub LoadRooms()
        LoadRooms(0)
    End Sub

    ''' <summary>
    ''' The parameter shadows the DomainID field. The building, area and view lists use the
    ''' parameter, which is 0 through LoadRooms(), while FillRooms queries rooms with the field.
    ''' </summary>
    Public Sub LoadRooms(ByVal intDomainID As Integer)
        ' Keeps the List queries from running in the designer.
        If DesignMode Then Exit Sub

        Try
            lblRoomType.Text = Global.TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type:"
            lblOverrideDescription.Text = "* Override Description " & Global.TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular

            Dim dvwBuildings As DataView
            Dim dvwAreas As DataView
            Dim dvwViews As DataView

            Select Case intParentType
                Case Constants.RoomParentType.ScheduledEvent
                    dvwBuildings = List.CampusBuildings(True, False, intParentID, 0, True, False)
                    dvwAreas = List.CampusAreas(intParentID, 0, True, False)
                    dvwViews = List.CampusViews(intParentID, 0, TELLERA.Common.Globals.Variables.TELLERAUser.ID, 0, True, False)
                Case Constants.RoomParentType.Event
                    dvwBuildings = List.CampusBuildings(True, False, intDomainID, intParentID, False, True)
                    dvwAreas = List.CampusAreas(intDomainID, intParentID, False, True)
                    dvwViews = List.CampusViews(intDomainID, intParentID, TELLERA.Common.Globals.Variables.TELLERAUser.ID, 0, False, True)
                Case Constants.RoomParentType.InteractiveVideoNetwork, Constants.RoomParentType.FieldTrip
                    dvwBuildings = List.CampusBuildings(True, False, intDomainID, 0, False, False)
                    dvwAreas = List.CampusAreas(intDomainID)
                    dvwViews = List.CampusViews(intDomainID, TELLERA.Common.Globals.Variables.TELLERAUser.ID)
                Case Constants.RoomParentType.None, Constants.RoomParentType.Booking
                    If TELLERA.Common.Globals.Variables.TELLERAUser.Type = Constants.UserType.Viewer Then
                        dvwBuildings = List.Buildings(blnShowBuildingAll, blnShowBuildingOther, True)
                    Else
                        dvwBuildings = List.Buildings(blnShowBuildingAll, blnShowBuildingOther, True, TELLERA.Common.Globals.Variables.TELLERAUser.ID, False, True)
                    End If
                    dvwAreas = List.Areas(TELLERA.Common.Globals.Variables.TELLERAUser.ID, True)
                    dvwViews = List.Views(False, TELLERA.Common.Globals.Variables.TELLERAUser.ID, False, True)
                Case Else
                    dvwBuildings = List.Buildings(blnShowBuildingAll, blnShowBuildingOther)
                    dvwAreas = List.Areas(TELLERA.Common.Globals.Variables.TELLERAUser.ID, True)
                    dvwViews = List.Views(False, TELLERA.Common.Globals.Variables.TELLERAUser.ID, False, True)
            End Select

            ' A separate view over the same table keeps filter and sort changes made through the
            ' combo's data source off dvwBuildings, which is handed over as Buildings.
            Dim dvwBuildingDisplay As New DataView(dvwBuildings.Table)
            dvwBuildingDisplay.RowFilter = dvwBuildings.RowFilter
            dvwBuildingDisplay.Sort = dvwBuildings.Sort

            cboBuilding.DataSource = dvwBuildingDisplay
            cboBuilding.BuildingViewType = Constants.BuildingViewType.Buildings
            cboBuilding.Areas = dvwAreas
            cboBuilding.Buildings = dvwBuildings
            cboBuilding.Views = dvwViews
            cboBuilding.SelectNothing()

            cboRoomType.DataSource = List.RoomTypes(True, True)
            cboRoomType.SelectedValue = Constants.RoomType.All

            ' Queried only when the Rooms property was not set beforehand.
            If dvwRoomsAvailable Is Nothing Then
                dvwRoomsAvailable = List.Rooms(intParentType, intParentID, 0)
            End If

            dtbRoomsSelected = New DataTable("Data")
            dvwRoomsSelected = New DataView
            dtbRoomsSelected = dvwRoomsAvailable.Table.Clone

            ' Rooms already in either list (Selected nonzero) are copied into the selected table,
            ' which Clone gives the same columns. FillRooms replaces this filter.
            dvwRoomsAvailable.RowFilter = "Selected <> 0"
            For Each drwRoomSelected As DataRowView In dvwRoomsAvailable
                Dim drwNew As DataRow = dtbRoomsSelected.NewRow
                For Each dccColumn As DataColumn In dtbRoomsSelected.Columns
                    drwNew(dccColumn.ColumnName) = drwRoomSelected.Row(dccColumn.ColumnName)
                Next
                dtbRoomsSelected.Rows.Add(drwNew)
            Next
            ' Marks the copied rows as unchanged.
            dtbRoomsSelected.AcceptChanges()

            dvwRoomsSelected.Table = dtbRoomsSelected
            dvwRoomsSelected.Sort = "Room"

            If Not blnShowBuildingAll Then
                dgvAvailable.ColumnsVisible = 2
            Else
                dgvAvailable.ColumnsVisible = 4
            End If

            If TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.AllowAcademicRoomFiltering) Then
                ' For these parent types the academic filter is forced on and hidden. Without the
                ' license key the check box stays hidden and unchecked.
                If intParentType = Constants.RoomParentType.InteractiveVideoNetwork OrElse intParentType = Constants.RoomParentType.FieldTrip _
                    OrElse intParentType = Constants.RoomParentType.Event OrElse intParentType = Constants.RoomParentType.ScheduledEvent Then
                    chkAcademicOnly.Visible = False
                    ' On first load this runs before the handler below is attached, so it triggers
                    ' no fill of its own.
                    chkAcademicOnly.Checked = True
                Else
                    chkAcademicOnly.Visible = True
                End If
            End If

            ' Refresh forces a room query even though the building value has not changed.
            FillRooms(True)
            If splSecondary.Visible = True AndAlso splSecondary.Top < splSecondary.MinSize Then
                splSecondary.SplitPosition = splSecondary.MinSize
            End If

            lblOverrideDescription.Visible = blnShowOverrideDescriptionLabel

            ' Attached only once; a second AddHandler on reload would run FillRooms twice per
            ' click.
            If blnLoaded = False Then
                AddHandler chkAcademicOnly.CheckedChanged, AddressOf cboRoomType_SelectionChangeCommitted
            End If
            blnLoaded = True

        Catch ex As Exception
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Public Sub MoveRooms(ByVal intAction As Constants.ListAction)
        MoveRooms(intAction, False)
    End Sub

    Public Sub MoveRooms(ByVal intAction As Constants.ListAction, ByVal blnSecondary As Boolean)
        '20090114 : 01287 added ListType parameter

        Try
            ' A locked picker ignores every action without a message. ButtonControl leaves the
            ' AddAll and RemoveAll buttons enabled, so this check is what blocks them.
            If blnLockSelection Then Exit Sub
            '   20090114 : 01287 - replace check for building 'All' with check for Nothing ("Select")
            If cboBuilding.SelectedValue = Constants.CustomValue.Selected Then
                If intAction = Constants.ListAction.AddAll OrElse intAction = Constants.ListAction.AddSelected Then
                    ' This is thrown into the Catch below, so the message goes to ErrorHandler.
                    ' The caller gets no exception and Updated is not raised.
                    Throw New Exception(Global.TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " is required.", TELLERA.Common.Globals.Variables.TELLERAException)
                End If
            End If

            Dim drwAvailable As DataRowView
            Dim strFilter As String = String.Empty
            Dim drwNew As DataRow
            Dim dccColumn As DataColumn

            Dim intListType As Constants.ListType
            If blnSecondary = False Then
                intListType = Constants.ListType.Selected
            Else
                intListType = Constants.ListType.Selected2
            End If

            Select Case intAction
                Case Constants.ListAction.AddAll
                    ' AddAll takes exactly the rows the available grid shows, because that grid's
                    ' copy uses this same filter.
                    strFilter = dvwRoomsAvailable.RowFilter

                    '20090212 : 01397 add code to add one 'Override' roomtype room per building if desc booking
                    If Me.ParentType = Constants.RoomParentType.Request AndAlso Not blnIgnoreOverrideDescriptionCheck Then
                        Dim bldglst As New ArrayList
                        Dim drwBldg As DataRowView
                        Dim blnFound = False
                        Dim blnRepeat = False
                        dvwRoomsAvailable.RowFilter = strFilter & " AND RoomType = " & Constants.RoomType.OverrideDescription
                        For Each drwBldg In dvwRoomsAvailable
                            If Not bldglst.Contains(drwBldg("BuildingID")) Then
                                bldglst.Add(drwBldg("BuildingID"))
                                blnFound = True
                            Else
                                blnFound = True
                                blnRepeat = True
                            End If
                        Next

                        If blnFound = True AndAlso blnRepeat = False Then
                            For Each intBldg As Integer In bldglst
                                dvwRoomsSelected.RowFilter = "Selected <> 0 AND RoomType = " & Constants.RoomType.OverrideDescription & " AND BuildingID = " & intBldg
                                If dvwRoomsSelected.Count > 0 Then
                                    blnRepeat = True
                                End If
                                If blnRepeat = True Then
                                    Exit For
                                End If
                            Next
                        End If

                        If blnRepeat = True Then
                            Throw New Exception("Only one Override Description " & Global.TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " per " & Global.TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " can be selected for Reserve or Request.", TELLERA.Common.Globals.Variables.TELLERAException)
                        End If
                    End If

                    dvwRoomsAvailable.RowFilter = strFilter
                    ' With an empty selected table there is no row to reuse, so each room is
                    ' copied without a lookup.
                    If dtbRoomsSelected.Rows.Count = 0 Then
                        For Each drwAvailable In dvwRoomsAvailable
                            drwNew = dtbRoomsSelected.NewRow
                            For Each dccColumn In dtbRoomsSelected.Columns
                                If dccColumn.ColumnName = "Selected" Then
                                    drwNew(dccColumn.ColumnName) = intListType
                                Else
                                    drwNew(dccColumn.ColumnName) = drwAvailable.Row(dccColumn.ColumnName)
                                End If
                            Next
                            dtbRoomsSelected.Rows.Add(drwNew)
                            ' BeginEdit keeps the new Selected value pending, so the row stays in
                            ' this view, whose filter tests Selected, while the view is being
                            ' enumerated. AcceptChanges at the end of MoveRooms commits every
                            ' pending edit.
                            drwAvailable.BeginEdit()
                            If blnSecondary = False Then
                                drwAvailable("Selected") = Constants.ListType.Selected
                            Else
                                drwAvailable("Selected") = Constants.ListType.Selected2
                            End If
                        Next
                    Else
                        For Each drwAvailable In dvwRoomsAvailable
                            ' The selected table keeps one row per room once selected, because
                            ' removals only set Selected back to Available. The lookup by ID lets
                            ' a room added again reuse its row instead of being duplicated.
                            dvwRoomsSelected.RowFilter = "ID = " & drwAvailable("ID")
                            If dvwRoomsSelected.Count = 0 Then
                                drwNew = dtbRoomsSelected.NewRow
                                For Each dccColumn In dtbRoomsSelected.Columns
                                    If dccColumn.ColumnName = "Selected" Then
                                        drwNew(dccColumn.ColumnName) = intListType
                                    Else
                                        drwNew(dccColumn.ColumnName) = drwAvailable.Row(dccColumn.ColumnName)
                                    End If
                                Next
                                dtbRoomsSelected.Rows.Add(drwNew)
                            Else
                                For Each drwSelected As DataRowView In dvwRoomsSelected
                                    drwSelected.BeginEdit()
                                    drwSelected("Selected") = intListType
                                Next
                            End If
                            drwAvailable.BeginEdit()
                            If blnSecondary = False Then
                                drwAvailable("Selected") = Constants.ListType.Selected
                            Else
                                drwAvailable("Selected") = Constants.ListType.Selected2
                            End If
                        Next
                    End If
                Case Constants.ListAction.AddSelected
                    For Each dgrAvailable As DataGridViewRow In dgvAvailable.SelectedRows
                        strFilter &= dgrAvailable.Cells("ID").Value & ","
                    Next

                    ' This drops the trailing comma, so IDs 12 and 40 give "ID In (12,40)". With
                    ' no grid row selected, nothing is moved.
                    If strFilter.Length = 0 Then Exit Sub
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"

                    '20090212 : 01397 add code to add one 'Override' roomtype room per building if desc booking
                    If Me.ParentType = Constants.RoomParentType.Request Then
                        Dim bldglst As New ArrayList
                        Dim drwBldg As DataRowView
                        Dim blnFound = False
                        Dim blnRepeat = False
                        Dim intBldg As Integer
                        dvwRoomsAvailable.RowFilter = strFilter & " AND RoomType = " & Constants.RoomType.OverrideDescription
                        For Each drwBldg In dvwRoomsAvailable
                            If Not bldglst.Contains(drwBldg("BuildingID")) Then
                                bldglst.Add(drwBldg("BuildingID"))
                                blnFound = True
                            Else
                                blnFound = True
                                blnRepeat = True
                            End If
                        Next

                        If blnFound = True AndAlso blnRepeat = False Then
                            For Each intBldg In bldglst
                                dvwRoomsSelected.RowFilter = "Selected <> 0 AND RoomType = " & Constants.RoomType.OverrideDescription & " AND BuildingID = " & intBldg
                                If dvwRoomsSelected.Count > 0 Then
                                    blnRepeat = True
                                End If
                                If blnRepeat = True Then
                                    Exit For
                                End If
                            Next
                        End If

                        If blnRepeat = True Then
                            Throw New Exception("Only one Override Description " & Global.TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " per " & Global.TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " can be selected for Reserve or Request.", TELLERA.Common.Globals.Variables.TELLERAException)
                        End If
                    End If

                    dvwRoomsAvailable.RowFilter = strFilter
                    If dtbRoomsSelected.Rows.Count = 0 Then
                        For Each drwAvailable In dvwRoomsAvailable
                            drwNew = dtbRoomsSelected.NewRow
                            For Each dccColumn In dtbRoomsSelected.Columns
                                If dccColumn.ColumnName = "Selected" Then
                                    drwNew(dccColumn.ColumnName) = intListType
                                Else
                                    drwNew(dccColumn.ColumnName) = drwAvailable.Row(dccColumn.ColumnName)
                                End If
                            Next
                            dtbRoomsSelected.Rows.Add(drwNew)
                            drwAvailable.BeginEdit()
                            If blnSecondary = False Then
                                drwAvailable("Selected") = Constants.ListType.Selected
                            Else
                                drwAvailable("Selected") = Constants.ListType.Selected2
                            End If
                        Next
                    Else
                        For Each drwAvailable In dvwRoomsAvailable
                            dvwRoomsSelected.RowFilter = "ID = " & drwAvailable("ID")
                            If dvwRoomsSelected.Count = 0 Then
                                drwNew = dtbRoomsSelected.NewRow
                                For Each dccColumn In dtbRoomsSelected.Columns
                                    If dccColumn.ColumnName = "Selected" Then
                                        drwNew(dccColumn.ColumnName) = intListType
                                    Else
                                        drwNew(dccColumn.ColumnName) = drwAvailable.Row(dccColumn.ColumnName)
                                    End If
                                Next
                                dtbRoomsSelected.Rows.Add(drwNew)
                            Else
                                For Each drwSelected As DataRowView In dvwRoomsSelected
                                    drwSelected("Selected") = intListType
                                Next
                            End If
                            drwAvailable.BeginEdit()
                            If blnSecondary = False Then
                                drwAvailable("Selected") = Constants.ListType.Selected
                            Else
                                drwAvailable("Selected") = Constants.ListType.Selected2
                            End If
                        Next
                    End If
                Case Constants.ListAction.RemoveAll
                    ' Both tables hold the room, so each one is filtered on the list being cleared
                    ' and reset to Available.
                    If intListType = Constants.ListType.Selected Then
                        dvwRoomsSelected.RowFilter = strFilterSelected
                        dvwRoomsAvailable.RowFilter = strFilterSelected
                    Else
                        dvwRoomsSelected.RowFilter = strFilterSelected2
                        dvwRoomsAvailable.RowFilter = strFilterSelected2
                    End If
                    For Each drwSelected As DataRowView In dvwRoomsSelected
                        ' The edit stays pending because both views are filtered on Selected; this
                        ' keeps the rows in them until AcceptChanges.
                        drwSelected.BeginEdit()
                        drwSelected("Selected") = Constants.ListType.Available
                    Next
                    For Each drwAvailable In dvwRoomsAvailable
                        drwAvailable.BeginEdit()
                        drwAvailable("Selected") = Constants.ListType.Available
                    Next
                Case Constants.ListAction.RemoveSelected
                    If blnSecondary Then
                        For Each drwSelected As DataGridViewRow In dgvSelected2.SelectedRows
                            strFilter += drwSelected.Cells("ID").Value & ","
                        Next
                    Else
                        For Each drwSelected As DataGridViewRow In dgvSelected.SelectedRows
                            strFilter += drwSelected.Cells("ID").Value & ","
                        Next
                    End If

                    ' Same trimming as for adds; with no row of the chosen selected list selected,
                    ' nothing is moved.
                    If strFilter.Length = 0 Then Exit Sub
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"
                    dvwRoomsSelected.RowFilter = strFilter
                    dvwRoomsAvailable.RowFilter = strFilter

                    For Each drwSelected As DataRowView In dvwRoomsSelected
                        drwSelected.BeginEdit()
                        drwSelected("Selected") = Constants.ListType.Available
                    Next
                    For Each drwAvailable In dvwRoomsAvailable
                        drwAvailable.BeginEdit()
                        drwAvailable("Selected") = Constants.ListType.Available
                    Next
            End Select

            ' AcceptChanges ends the pending edits on both tables. OriginalValue is an ordinary
            ' column and is left untouched, so FillRooms still finds these moves as unsaved
            ' through Selected <> OriginalValue.
            dvwRoomsAvailable.Table.AcceptChanges()
            dvwRoomsSelected.Table.AcceptChanges()
            ' The grids show copies of the tables, so they change only when FillRooms rebinds
            ' them.
            FillRooms()

            ' Raised only after the move and refill have completed without error.
            RaiseEvent Updated()
        Catch ex As Exception
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
