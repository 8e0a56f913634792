' Lets a user move rooms between an "available" grid and one or two "selected" grids, filtering by
' building, view or area, room type, inactive state and academic flag. LoadRooms builds the combo
' sources and copies the already-selected rows into a separate table, and FillRooms then filters
' and binds the grids. MoveRooms changes the Selected column in both tables, commits the edits,
' calls FillRooms to rebind and raises Updated. LoadRooms must run before FillRooms or MoveRooms,
' because both expect the two room views and the selected table to exist.
Imports System.Data.SqlClient
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Public Class RoomPicker
    Inherits System.Windows.Forms.UserControl

#Region " Events"
    Public Event Updated()
    Public Event RoomsFilled()
#End Region

#Region " Variables"
#Region " Controls"
#End Region

#Region " Form Level"
    ''' <summary>
    ''' blnLoaded is set at the end of the first successful LoadRooms. It stops the Load event from
    ''' reloading, and stops the academic-only handler from being attached twice.
    ''' </summary>
    Dim blnShowBuildingAll, blnShowBuildingOther, blnDisplaySecondary, blnLockSelection, blnLoaded As Boolean
    Dim blnShowOverrideDescriptionLabel, blnHideOverrideDescriptionRooms, blnIgnoreOverrideDescriptionCheck As Boolean
    ''' <summary>
    ''' dvwRoomsAvailable is replaced whenever rooms are fetched again. dvwRoomsSelected sits over
    ''' dtbRoomsSelected, a separate table. Rows stay in that table after removal with Selected
    ''' reset to None, so filters, not deletions, decide which list a room shows in.
    ''' </summary>
    Dim dvwRoomsAvailable, dvwRoomsSelected As DataView
    Dim dtbRoomsSelected As DataTable
    Dim intSelectedBuildingID As Integer
    ''' <summary>
    ''' The Selected column holds a ListType value: None means available, Primary means the first
    ''' selected list, Secondary means the second. These three filter strings are built once from
    ''' those values and reused by FillRooms, MoveRooms and the Rooms getter.
    ''' </summary>
    Dim strFilterAvailable As String = "Selected = " & CInt(ListType.None)
    Dim strFilterSelected As String = "Selected = " & CInt(ListType.Primary)
    Dim strFilterSelected2 As String = "Selected = " & CInt(ListType.Secondary)
    ''' <summary>
    ''' intParentID is passed to Profile.GetRooms on every fetch. intDomainID is only stored and
    ''' read back through DomainID in this class.
    ''' </summary>
    Private intParentID, intDomainID As Integer
#End Region

#End Region

#Region " Properties"
    Public Property ParentID() As Integer
        Get
            Return intParentID
        End Get
        Set(ByVal Value As Integer)
            intParentID = Value
        End Set
    End Property

    Public Property DomainID() As Integer
        Get
            Return intDomainID
        End Get
        Set(ByVal Value As Integer)
            intDomainID = Value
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

    ''' <summary>
    ''' Reads and writes the caption label straight away. No field backs this property, so it takes
    ''' effect even before the control has loaded.
    ''' </summary>
    Public Property SelectedText() As String
        Get
            Return lblSelected.Text
        End Get
        Set(ByVal Value As String)
            lblSelected.Text = Value
        End Set
    End Property

    Public Property SelectedText2() As String
        Get
            Return lblSelected2.Text
        End Get
        Set(ByVal Value As String)
            lblSelected2.Text = Value
        End Set
    End Property

    Public Property DisplaySecondary() As Boolean
        Get
            Return blnDisplaySecondary
        End Get
        Set(ByVal Value As Boolean)
            ' A Static local in an instance property is kept per instance. The first assignment
            ' therefore always runs the body, even for False, when the value matches the default
            ' field. Without this, the double-click handler on the available grid would never be
            ' attached when secondary display is switched off.
            Static blnRun As Boolean
            If blnDisplaySecondary <> Value OrElse (Not blnRun AndAlso Not Value) Then
                blnDisplaySecondary = Value
                lblAvailableTop.Visible = Value
                lblSelected.Visible = Value
                lblSelected2.Visible = Value
                lblSeparatorH.Visible = Value
                splSecondary.Visible = Value
                pnlSecondary.Visible = Value
                ' With two target lists, a double-click could not tell which list to add to. The
                ' handler is removed in that case, and added only when there is a single list.
                If Value Then
                    RemoveHandler dgvAvailable.DoubleClick, AddressOf btnAddSelected_Click
                Else
                    AddHandler dgvAvailable.DoubleClick, AddressOf btnAddSelected_Click
                End If
            End If
            blnRun = True
        End Set
    End Property

    Public Property Rooms() As DataView
        Get
            ' The getter narrows the shared selected view to Primary rows before returning it. The
            ' filter stays on the view afterwards, so secondary rooms are not in what callers
            ' receive.
            If Not dvwRoomsSelected Is Nothing Then
                dvwRoomsSelected.RowFilter = strFilterSelected
            End If
            Return dvwRoomsSelected
        End Get
        Set(ByVal Value As DataView)
            ' Assigning a view here before LoadRooms stops LoadRooms from fetching its own initial
            ' rooms. The getter still returns the selected view, not this one.
            dvwRoomsAvailable = Value
        End Set
    End Property

    Public Property LockSelection() As Boolean
        Get
            Return blnLockSelection
        End Get
        Set(ByVal Value As Boolean)
            blnLockSelection = Value
            ' Re-evaluates the button states at once, so locking disables the add and remove
            ' buttons without waiting for a selection change.
            ButtonControl()
        End Set
    End Property

    Public ReadOnly Property RoomsSelected() As Boolean
        Get
            ' Checks the bound grid rows rather than the tables. The answer therefore reflects the
            ' filtered lists as last bound by FillRooms, including the secondary list.
            If dgvSelected.Rows.Count > 0 OrElse dgvSelected2.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public Property ShowInactiveCheckBox() As Boolean
        Get
            Return chkShowInactive.Visible
        End Get
        Set(ByVal Value As Boolean)
            chkShowInactive.Visible = Value
        End Set
    End Property

    Public Property ShowOverrideDescriptionLabel() As Boolean
        Get
            Return blnShowOverrideDescriptionLabel
        End Get
        Set(ByVal Value As Boolean)
            blnShowOverrideDescriptionLabel = Value
            lblOverrideDescription.Visible = blnShowOverrideDescriptionLabel
        End Set
    End Property

    Public Property IgnoreOverrideDescriptionCheck() As Boolean
        Get
            Return blnIgnoreOverrideDescriptionCheck
        End Get
        Set(ByVal Value As Boolean)
            blnIgnoreOverrideDescriptionCheck = Value
        End Set
    End Property

    Public Property HideOverrideDescriptionRooms() As Boolean
        Get
            Return blnHideOverrideDescriptionRooms
        End Get
        Set(ByVal Value As Boolean)
            blnHideOverrideDescriptionRooms = Value
        End Set
    End Property
#End Region

#Region " Methods"
#Region " Private"

#Region " Form Events"

    Private Sub RoomPicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the first Load does setup. A control that is re-parented or shown again keeps its
        ' in-progress selection.
        If blnLoaded = False Then
            dgvAvailable.PickerName = Me.Name
            dgvSelected.PickerName = Me.Name
            dgvSelected2.PickerName = Me.Name
            LoadRooms()
        End If
    End Sub


#End Region

#Region " Selection Events"
    ''' <summary>
    ''' All three grids share this handler, so any selection change in any list refreshes the button
    ''' states.
    ''' </summary>
    Private Sub dgvAvailable_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAvailable.SelectionChanged, dgvSelected.SelectionChanged, dgvSelected2.SelectionChanged
        ButtonControl()
    End Sub

    Private Sub btnAddSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddSelected.Click
        MoveRooms(Common.Constants.ListAction.Add)
    End Sub

    Private Sub btnAddAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddAll.Click
        MoveRooms(Common.Constants.ListAction.AddAll)
    End Sub

    Private Sub btnAddAll2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddAll2.Click
        MoveRooms(Common.Constants.ListAction.AddAll, True)
    End Sub

    Private Sub btnAddSelected2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddSelected2.Click
        MoveRooms(Common.Constants.ListAction.Add, True)
    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        MoveRooms(Common.Constants.ListAction.RemoveAll)
    End Sub

    Private Sub btnRemoveAll2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveAll2.Click
        MoveRooms(Common.Constants.ListAction.RemoveAll, True)
    End Sub

    ''' <summary>
    ''' Double-clicking a selected grid removes its highlighted rows, and each list is wired to its
    ''' own removal.
    ''' </summary>
    Private Sub btnRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveSelected.Click, dgvSelected.DoubleClick
        MoveRooms(Common.Constants.ListAction.Remove)
    End Sub

    Private Sub btnRemoveSelected2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveSelected2.Click, dgvSelected2.DoubleClick
        MoveRooms(Common.Constants.ListAction.Remove, True)
    End Sub

#End Region

#Region " Change Events"
    ''' <summary>
    ''' The academic-only check box is also wired to this handler in LoadRooms, so toggling it
    ''' refilters the same way as a room type change.
    ''' </summary>
    Private Sub cboRoomType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRoomType.SelectionChangeCommitted, cboRoomType.SelectedValueValidated
        FillRooms()
    End Sub

    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
        FillRooms()
    End Sub
#End Region

    Private Sub RoomPicker_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' When the secondary splitter sits above its minimum size, its split position is
            ' pushed back to MinSize. Resize, Paint, FillRooms and LoadRooms all repeat this guard
            ' so the second panel keeps its space.
            If splSecondary.Visible AndAlso splSecondary.Top < splSecondary.MinSize Then
                splSecondary.SplitPosition = splSecondary.MinSize
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub RoomPicker_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If splSecondary.Visible AndAlso splSecondary.Top < splSecondary.MinSize Then
                splSecondary.SplitPosition = splSecondary.MinSize
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkShowInactive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowInactive.CheckedChanged
        FillRooms()
    End Sub

    Private Sub RoomPicker_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Try
            ' Only runs when the control is hosted on a tab page. It refits the last column of
            ' each grid when visibility changes, and of the second selected grid only while that
            ' grid is visible.
            If TypeOf Me.Parent Is TabPage Then
                dgvAvailable.SetLastColumnWidth()
                dgvSelected.SetLastColumnWidth()
                If dgvSelected2.Visible Then
                    dgvSelected2.SetLastColumnWidth()
                End If
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Data Methods"
    Private Sub FillRooms()
        ' A non-refresh fill refetches rooms only when the building combo's value differs from the
        ' last one filled.
        FillRooms(False)
    End Sub

    Private Sub FillRooms(ByVal blnRefresh As Boolean)
        Try
            ' The building label follows whichever mode the combo is in: building, view or area.
            Select Case cboBuilding.BuildingViewType
                Case BuildingViewType.Building
                    lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"
                Case BuildingViewType.View
                    lblBuilding.Text = "View:"
                Case BuildingViewType.Area
                    lblBuilding.Text = TELLERASettings.AreaTitleSingular & ":"
            End Select

            ' The refetch is skipped when the building is unchanged and blnRefresh is False, as
            ' after each MoveRooms. Only the filters and bindings are then rebuilt.
            If blnRefresh OrElse cboBuilding.SelectedValue <> intSelectedBuildingID Then

                If cboBuilding.SelectedValue = CheckValue.SelectNothing Then
                    ' With no building chosen, rooms are fetched with zero arguments rather than
                    ' the parent ID.
                    dvwRoomsAvailable = Profile.GetRooms(0, 0)
                Else
                    dvwRoomsAvailable = Profile.GetRooms(intParentID, CInt(cboBuilding.SelectedValue))
                End If

                ' Picks out the selected-table rows whose Selected differs from their
                ' OriginalValue column, which are this session's unsaved moves. Removed rooms are
                ' among them, because they remain in the table with Selected set to None.
                dvwRoomsSelected.RowFilter = "Selected <> OriginalValue"

                For Each drvSelected As DataRowView In dvwRoomsSelected
                    ' Each pending move is copied onto the freshly fetched available rows with the
                    ' same ID, so a room moved earlier does not reappear as available. In building
                    ' mode with a specific building, the match is also limited to that BuildingID.
                    If cboBuilding.SelectedValue = CheckValue.SelectAll OrElse cboBuilding.BuildingViewType <> BuildingViewType.Building Then
                        dvwRoomsAvailable.RowFilter = "ID = " & drvSelected("ID")
                    Else
                        dvwRoomsAvailable.RowFilter = "ID = " & drvSelected("ID") & " AND BuildingID = " & CInt(cboBuilding.SelectedValue)
                    End If
                    If dvwRoomsAvailable.Count > 0 Then
                        For Each drvAvailable As DataRowView In dvwRoomsAvailable
                            drvAvailable("Selected") = drvSelected("Selected")
                        Next
                    End If
                Next
            End If

            ' A room type combo left on "nothing" is switched to "all", so the filters below
            ' always get a usable GroupingID choice.
            If cboRoomType.CheckValueSelected = CheckValue.SelectNothing Then
                cboRoomType.SelectedValue = CheckValue.SelectAll
            End If

            ' Views, areas and the "all" building entry filter on the BuildingMatch column, while
            ' a specific building filters on BuildingID. For example, building 5, room type 2 and
            ' inactive rooms hidden gives "Selected = <None value> AND Active <> 0 AND BuildingID
            ' = 5 AND GroupingID = 2".
            If cboBuilding.SelectedValue = CheckValue.SelectAll OrElse cboBuilding.BuildingViewType <> BuildingViewType.Building Then
                If cboRoomType.SelectedValue = CheckValue.SelectAll Then
                    If chkShowInactive.Checked Then
                        dvwRoomsAvailable.RowFilter = strFilterAvailable & " AND BuildingMatch = 1"
                    Else
                        dvwRoomsAvailable.RowFilter = strFilterAvailable & " AND BuildingMatch = 1 AND Active <> 0"
                    End If
                Else
                    If chkShowInactive.Checked Then
                        dvwRoomsAvailable.RowFilter = strFilterAvailable & " AND BuildingMatch = 1 AND GroupingID = " & cboRoomType.SelectedValue
                    Else
                        dvwRoomsAvailable.RowFilter = strFilterAvailable & " AND BuildingMatch = 1 AND Active <> 0 AND GroupingID = " & cboRoomType.SelectedValue
                    End If
                End If
            Else
                If cboRoomType.SelectedValue = CheckValue.SelectAll Then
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

            ' Rooms with RoomType 3 are dropped from the available list when override-description
            ' rooms are hidden.
            If blnHideOverrideDescriptionRooms Then
                dvwRoomsAvailable.RowFilter &= " AND RoomType <> 3"
            End If

            If chkAcademicOnly.Checked Then
                ' The existing filter is wrapped in parentheses before the academic condition is
                ' added, so the new AND applies to the whole expression.
                dvwRoomsAvailable.RowFilter = "(" & dvwRoomsAvailable.RowFilter & ") AND Academic <> 0"
            End If

            ' Each grid binds to a copy of its table. Later RowFilter changes on the master views,
            ' which MoveRooms makes repeatedly, therefore do not change what the grids show until
            ' the next fill.
            Dim dvwAvailable As New DataView(dvwRoomsAvailable.Table.Copy)
            Dim dvwSelected As New DataView(dvwRoomsSelected.Table.Copy)

            dvwAvailable.RowFilter = dvwRoomsAvailable.RowFilter
            dvwAvailable.Sort = dvwRoomsAvailable.Sort
            dgvAvailable.DataSource = dvwAvailable

            ' Column 0's header shows the visible row count, for example "Available (12)". Column
            ' width is auto-fitted only when more than one column shows and no saved layout
            ' exists.
            dgvAvailable.Columns(0).HeaderText = "Available (" & dgvAvailable.Rows.Count & ")"
            If dgvAvailable.ColumnsVisible > 1 AndAlso Not dgvAvailable.ColumnsSaved Then
                dgvAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' The master selected view is set back to the Primary filter here. Its filter was left
            ' as "Selected <> OriginalValue" above, or as an ID filter by MoveRooms.
            dvwRoomsSelected.RowFilter = strFilterSelected
            dvwSelected.RowFilter = dvwRoomsSelected.RowFilter
            dvwSelected.Sort = dvwRoomsSelected.Sort
            dgvSelected.DataSource = dvwSelected
            dgvSelected.Columns(0).HeaderText = "Selected (" & dgvSelected.Rows.Count & ")"

            ' Columns 2 and 3 are expected to hold building and room type. They are renamed with
            ' the configured singular titles, and on the available grid only when all buildings
            ' are shown, which is also when LoadRooms makes four columns visible.
            If blnShowBuildingAll Then
                dgvAvailable.Columns(2).HeaderText = TELLERASettings.BuildingTitleSingular
                dgvAvailable.Columns(3).HeaderText = TELLERASettings.RoomTitleSingular & " Type"
                If Not dgvAvailable.ColumnsSaved Then
                    dgvAvailable.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            End If

            dgvSelected.Columns(2).HeaderText = TELLERASettings.BuildingTitleSingular
            dgvSelected.Columns(3).HeaderText = TELLERASettings.RoomTitleSingular & " Type"

            If dgvSelected.ColumnsVisible > 1 AndAlso Not dgvSelected.ColumnsSaved Then
                dgvSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvSelected.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' The second list is bound only when secondary display is on, from its own copy
            ' filtered to Secondary rows.
            If blnDisplaySecondary Then
                Dim dvwSelected2 As New DataView(dvwRoomsSelected.Table.Copy)
                dvwSelected2.RowFilter = strFilterSelected2
                dgvSelected2.DataSource = dvwSelected2
                dgvSelected2.Columns(0).HeaderText = "Selected (" & dgvSelected2.Rows.Count & ")"
                dgvSelected2.Columns(2).HeaderText = TELLERASettings.BuildingTitleSingular
                dgvSelected2.Columns(3).HeaderText = TELLERASettings.RoomTitleSingular & " Type"
                If dgvSelected2.ColumnsVisible > 1 AndAlso Not dgvSelected2.ColumnsSaved Then
                    dgvSelected2.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvSelected2.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            End If

            ButtonControl()

            ' The building filled is recorded here, so the next non-refresh call can tell whether
            ' the building changed.
            intSelectedBuildingID = cboBuilding.SelectedValue

            If splSecondary.Visible AndAlso splSecondary.Top < splSecondary.MinSize Then
                splSecondary.SplitPosition = splSecondary.MinSize
            End If

            ' RoomsFilled is raised after the grids are bound and the header counts are set, but
            ' before the selections are cleared.
            RaiseEvent RoomsFilled()

            ' Binding can leave the first row highlighted. Clearing all three grids means the add
            ' and remove buttons are disabled until the user picks rows.
            dgvAvailable.ClearSelection()
            dgvSelected.ClearSelection()
            dgvSelected2.ClearSelection()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ButtonControl()
        Try
            ' Both add buttons depend only on a selection in the available grid. Each remove
            ' button depends on its own selected grid, and every button is disabled while the
            ' selection is locked.
            btnAddSelected.Enabled = (dgvAvailable.SelectedRows.Count > 0 AndAlso Not blnLockSelection)
            btnRemoveSelected.Enabled = (dgvSelected.SelectedRows.Count > 0 AndAlso Not blnLockSelection)
            btnAddSelected2.Enabled = (dgvAvailable.SelectedRows.Count > 0 AndAlso Not blnLockSelection)
            btnRemoveSelected2.Enabled = (dgvSelected2.SelectedRows.Count > 0 AndAlso Not blnLockSelection)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

#Region " Public"

#Region "Load"
    Public Sub LoadRooms()
        LoadRooms(0)
    End Sub

    Public Sub LoadRooms(ByVal intDomainID As Integer)
        Try
            ' Returns straight away in the designer, where the settings, user and data calls would
            ' not be usable.
            If Me.DesignMode Then Exit Sub

            lblRoomType.Text = TELLERASettings.RoomTitleSingular & " Type:"
            lblOverrideDescription.Text = "* Override Description " & TELLERASettings.RoomTitleSingular

            ' The building combo gets its own view over the buildings table, with the same filter
            ' and sort, so it can be filtered independently of the Buildings list it also
            ' receives. It starts in building mode with nothing selected.
            Dim dvwBuildings As DataView = Common.List.Buildings(blnShowBuildingAll, blnShowBuildingOther)
            Dim dvwAreas As DataView = Common.List.Areas(TELLERAUser.ID, True)
            Dim dvwViews As DataView = Common.List.Views(False, TELLERAUser.ID, False, True)
            Dim dvwBuildingsView As New DataView(dvwBuildings.Table)
            dvwBuildingsView.RowFilter = dvwBuildings.RowFilter
            dvwBuildingsView.Sort = dvwBuildings.Sort
            cboBuilding.DataSource = dvwBuildingsView
            cboBuilding.BuildingViewType = BuildingViewType.Building
            cboBuilding.Areas = dvwAreas
            cboBuilding.Buildings = dvwBuildings
            cboBuilding.Views = dvwViews
            cboBuilding.SelectNothing()
            cboRoomType.DataSource = Common.List.RoomTypes(True, True)
            cboRoomType.SelectedValue = CheckValue.SelectAll

            If dvwRoomsAvailable Is Nothing Then
                ' Rooms are fetched here only if no view was assigned through Rooms beforehand.
                dvwRoomsAvailable = Profile.GetRooms(intParentID, 0)
            End If

            dtbRoomsSelected = New DataTable("Data")
            dvwRoomsSelected = New DataView
            ' Clone copies only the schema. The loop below then fills the selected table with the
            ' rows already marked Selected, copying each row's values column by column.
            dtbRoomsSelected = dvwRoomsAvailable.Table.Clone
            dvwRoomsAvailable.RowFilter = "Selected <> 0"

            For Each drvAvailable As DataRowView In dvwRoomsAvailable
                Dim drwNew As DataRow = dtbRoomsSelected.NewRow
                For Each dcoColumn As DataColumn In dtbRoomsSelected.Columns
                    drwNew(dcoColumn.ColumnName) = drvAvailable.Row(dcoColumn.ColumnName)
                Next
                dtbRoomsSelected.Rows.Add(drwNew)
            Next
            ' AcceptChanges marks the copied rows as unchanged, so the initial selections count as
            ' the starting state.
            dtbRoomsSelected.AcceptChanges()
            dvwRoomsSelected.Table = dtbRoomsSelected

            dvwRoomsSelected.Sort = "Room"

            ' The available grid shows two columns normally, or four (adding building and room
            ' type) when all buildings are listed. The academic-only filter starts hidden.
            If Not blnShowBuildingAll Then
                dgvAvailable.ColumnsVisible = 2
            Else
                dgvAvailable.ColumnsVisible = 4
            End If
            chkAcademicOnly.Visible = False

            ' A forced refresh refetches rooms for the current combo state and applies every
            ' filter, whatever building was filled last.
            FillRooms(True)

            If splSecondary.Visible AndAlso splSecondary.Top < splSecondary.MinSize Then
                splSecondary.SplitPosition = splSecondary.MinSize
            End If

            lblOverrideDescription.Visible = blnShowOverrideDescriptionLabel
            If blnLoaded = False Then
                AddHandler chkAcademicOnly.CheckedChanged, AddressOf cboRoomType_SelectionChangeCommitted
            End If
            blnLoaded = True

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Move Rooms"
    Public Sub MoveRooms(ByVal intAction As Common.Constants.ListAction)
        MoveRooms(intAction, False)
    End Sub

    Public Sub MoveRooms(ByVal intAction As Common.Constants.ListAction, ByVal blnSecondary As Boolean)
        Try
            ' A locked picker ignores every move, including calls from code, not just button
            ' clicks.
            If blnLockSelection Then Exit Sub

            ' Adding requires a building choice and throws a message that ErrorHandler reports.
            ' Removing is still allowed with no building chosen.
            If cboBuilding.SelectedValue = CheckValue.SelectNothing Then
                If intAction = Common.Constants.ListAction.AddAll OrElse intAction = Common.Constants.ListAction.Add Then
                    Throw New Exception(TELLERASettings.BuildingTitleSingular & " is required.", TELLERAException)
                End If
            End If

            Dim strFilter As String = String.Empty
            Dim intSelected As Common.Constants.ListType
            Dim drwNew As DataRow

            If blnSecondary Then
                intSelected = ListType.Secondary
            Else
                intSelected = ListType.Primary
            End If

            Select Case intAction
                Case Common.Constants.ListAction.AddAll
                    ' AddAll reuses the available filter that FillRooms left in place, so it adds
                    ' exactly the rooms currently listed as available.
                    strFilter = dvwRoomsAvailable.RowFilter
                    dvwRoomsAvailable.RowFilter = strFilter
                    ' When the selected table is empty, no ID lookup is needed: each available row
                    ' is copied in with Selected set to the target list.
                    If dtbRoomsSelected.Rows.Count = 0 Then
                        For Each drvAvailable As DataRowView In dvwRoomsAvailable
                            drwNew = dtbRoomsSelected.NewRow
                            For Each dcoColumn As DataColumn In dtbRoomsSelected.Columns
                                If dcoColumn.ColumnName = "Selected" Then
                                    drwNew(dcoColumn.ColumnName) = intSelected
                                Else
                                    drwNew(dcoColumn.ColumnName) = drvAvailable.Row(dcoColumn.ColumnName)
                                End If
                            Next
                            dtbRoomsSelected.Rows.Add(drwNew)
                            ' Marking the available row as Primary or Secondary makes it fail the
                            ' "Selected = None" filter, so it drops out of the available list on
                            ' the next fill.
                            drvAvailable.BeginEdit()
                            If blnSecondary Then
                                drvAvailable.Item("Selected") = Common.Constants.ListType.Secondary
                            Else
                                drvAvailable.Item("Selected") = Common.Constants.ListType.Primary
                            End If
                        Next
                    Else
                        For Each drvAvailable As DataRowView In dvwRoomsAvailable
                            ' Rooms already in the selected table, for example ones removed
                            ' earlier and left with Selected = None, are updated in place. This
                            ' keeps each room ID to one row; only rooms not found are added.
                            dvwRoomsSelected.RowFilter = "ID = " & drvAvailable("ID")
                            If dvwRoomsSelected.Count = 0 Then
                                drwNew = dtbRoomsSelected.NewRow
                                For Each dcoColumn As DataColumn In dtbRoomsSelected.Columns
                                    If dcoColumn.ColumnName = "Selected" Then
                                        drwNew(dcoColumn.ColumnName) = intSelected
                                    Else
                                        drwNew(dcoColumn.ColumnName) = drvAvailable.Row(dcoColumn.ColumnName)
                                    End If
                                Next
                                dtbRoomsSelected.Rows.Add(drwNew)
                            Else
                                For Each drvSelected As DataRowView In dvwRoomsSelected
                                    drvSelected.BeginEdit()
                                    drvSelected("Selected") = intSelected
                                Next
                            End If
                            drvAvailable.BeginEdit()
                            If blnSecondary Then
                                drvAvailable.Item("Selected") = Common.Constants.ListType.Secondary
                            Else
                                drvAvailable.Item("Selected") = Common.Constants.ListType.Primary
                            End If
                        Next
                    End If

                Case Common.Constants.ListAction.Add
                    ' Builds an ID list from the highlighted available rows. For example, IDs 4
                    ' and 9 give "4,9,", which is trimmed to "4,9" and becomes "ID In (4,9)". With
                    ' nothing highlighted the method returns before changing anything.
                    For Each drvwRow As DataGridViewRow In dgvAvailable.SelectedRows
                        strFilter &= drvwRow.Cells("ID").Value & ","
                    Next
                    If strFilter.Length = 0 Then Exit Sub
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"
                    dvwRoomsAvailable.RowFilter = strFilter
                    If dtbRoomsSelected.Rows.Count = 0 Then
                        For Each drvAvailable As DataRowView In dvwRoomsAvailable
                            drwNew = dtbRoomsSelected.NewRow
                            For Each dcoColumn As DataColumn In dtbRoomsSelected.Columns
                                If dcoColumn.ColumnName = "Selected" Then
                                    drwNew(dcoColumn.ColumnName) = intSelected
                                Else
                                    drwNew(dcoColumn.ColumnName) = drvAvailable.Row(dcoColumn.ColumnName)
                                End If
                            Next
                            dtbRoomsSelected.Rows.Add(drwNew)
                            drvAvailable.BeginEdit()
                            If blnSecondary Then
                                drvAvailable.Item("Selected") = Common.Constants.ListType.Secondary
                            Else
                                drvAvailable.Item("Selected") = Common.Constants.ListType.Primary
                            End If
                        Next
                    Else
                        For Each drvAvailable As DataRowView In dvwRoomsAvailable
                            ' Rooms found by ID have their Selected value changed; rooms not found
                            ' are copied in as new rows.
                            dvwRoomsSelected.RowFilter = "ID = " & drvAvailable("ID")
                            If dvwRoomsSelected.Count = 0 Then
                                drwNew = dtbRoomsSelected.NewRow
                                For Each dcoColumn As DataColumn In dtbRoomsSelected.Columns
                                    If dcoColumn.ColumnName = "Selected" Then
                                        drwNew(dcoColumn.ColumnName) = intSelected
                                    Else
                                        drwNew(dcoColumn.ColumnName) = drvAvailable.Row(dcoColumn.ColumnName)
                                    End If
                                Next
                                dtbRoomsSelected.Rows.Add(drwNew)
                            Else
                                For Each drvSelected As DataRowView In dvwRoomsSelected
                                    drvSelected("Selected") = intSelected
                                Next
                            End If
                            drvAvailable.BeginEdit()
                            If blnSecondary Then
                                drvAvailable.Item("Selected") = Common.Constants.ListType.Secondary
                            Else
                                drvAvailable.Item("Selected") = Common.Constants.ListType.Primary
                            End If
                        Next
                    End If

                Case Common.Constants.ListAction.RemoveAll
                    ' Both views are narrowed to the rows of the list being cleared, and all of
                    ' them are set back to None. The rows stay in the selected table and are
                    ' hidden by its filter.
                    If intSelected = Common.Constants.ListType.Primary Then
                        dvwRoomsSelected.RowFilter = strFilterSelected
                        dvwRoomsAvailable.RowFilter = strFilterSelected
                    Else
                        dvwRoomsSelected.RowFilter = strFilterSelected2
                        dvwRoomsAvailable.RowFilter = strFilterSelected2
                    End If
                    For Each drvSelected As DataRowView In dvwRoomsSelected
                        drvSelected.BeginEdit()
                        drvSelected.Item("Selected") = Common.Constants.ListType.None
                    Next
                    For Each drvAvailable As DataRowView In dvwRoomsAvailable
                        drvAvailable.BeginEdit()
                        drvAvailable.Item("Selected") = Common.Constants.ListType.None
                    Next

                Case Common.Constants.ListAction.Remove
                    If blnSecondary Then
                        ' Only the grid for the chosen list supplies IDs. The same ID filter is
                        ' then applied to both tables so the room is released in each.
                        For Each drvwRow As DataGridViewRow In dgvSelected2.SelectedRows
                            strFilter += drvwRow.Cells("ID").Value & ","
                        Next
                    Else
                        For Each drvwRow As DataGridViewRow In dgvSelected.SelectedRows
                            strFilter += drvwRow.Cells("ID").Value & ","
                        Next
                    End If
                    If strFilter.Length = 0 Then Exit Sub
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"
                    dvwRoomsSelected.RowFilter = strFilter
                    dvwRoomsAvailable.RowFilter = strFilter
                    For Each drvSelected As DataRowView In dvwRoomsSelected
                        drvSelected.BeginEdit()
                        drvSelected.Item("Selected") = Common.Constants.ListType.None
                    Next
                    For Each drvAvailable As DataRowView In dvwRoomsAvailable
                        drvAvailable.BeginEdit()
                        drvAvailable.Item("Selected") = Common.Constants.ListType.None
                    Next
            End Select

            ' AcceptChanges commits the edits opened with BeginEdit. FillRooms then rebinds
            ' without refetching, because the building is unchanged, and Updated fires last, after
            ' the grids show the new lists.
            dvwRoomsAvailable.Table.AcceptChanges()
            dvwRoomsSelected.Table.AcceptChanges()
            FillRooms()
            RaiseEvent Updated()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region
#End Region

End Class
