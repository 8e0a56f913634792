' Implements a two-step dialog for choosing a room for a set of course dates. A search panel
' collects a building, room type, time zone, required features and a capacity override, and a
' results panel lists matching rooms from the tellera_CAM_RoomAvailability procedure. The caller
' passes the course dates ID to the constructor and must set DomainID before the form loads,
' because Load builds every campus list from it. Next runs the search and swaps the panels. On the
' results panel, the same button or a double-click on the grid copies the chosen row into RoomID,
' Room and Capacity and closes the form with DialogResult.OK.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants

Public Class frmCourseRoomAvailability
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Declarations"
    Private intCourseDatesID As Integer
    ''' <summary>
    ''' Room, RoomID and Capacity keep their defaults until Finish succeeds, so callers should read
    ''' them only after DialogResult.OK.
    ''' </summary>
    Private strRoom As String
    Private intRoomID As Integer
    ''' <summary>
    ''' Set through DomainID. FillForm and the building change handler use it to scope the campus
    ''' lists.
    ''' </summary>
    Private intDomainID As Integer
    Private intCapacity As Integer

#End Region

#Region "Constructors"
    Public Sub New(ByVal intCourseDates As Integer)

        MyBase.New()

        InitializeComponent()

        intCourseDatesID = intCourseDates

    End Sub
#End Region

#Region "Properties"
    Public ReadOnly Property RoomID() As Integer
        Get
            Return intRoomID
        End Get
    End Property
    Public ReadOnly Property Room() As String
        Get
            Return strRoom
        End Get
    End Property
    Public ReadOnly Property Capacity() As Integer
        Get
            Return intCapacity
        End Get
    End Property
    Public WriteOnly Property DomainID() As Integer
        Set(ByVal Value As Integer)
            intDomainID = Value
        End Set
    End Property
#End Region

#Region "Form Events"
    Private Sub frmCourseRoomAvailability_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub
    ''' <summary>
    ''' Runs when the building selection changes and rebinds the dependent lists so that room types,
    ''' features and time zones match the new building.
    ''' </summary>
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated

        Try

            SetBuildingLabel()
            SetTimeZone()

            cboRoomType.DataSource = TELLERA.Common.List.CampusRoomTypes(True, False, cboBuilding.SelectedValue, intDomainID, -9999)
            ' IIf turns the -1 "no building" value into 0. For example, -1 requests
            ' CampusFeatures(0), the list FillForm loads, while 12 requests CampusFeatures(12).
            dgvFeatures.DataSource = TELLERA.Common.List.CampusFeatures(IIf(cboBuilding.SelectedValue = -1, 0, cboBuilding.SelectedValue))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub
    ''' <summary>
    ''' The rooms grid double-click is routed here as well, so once the results panel is showing it
    ''' behaves like Finish.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click, dgvRooms.DoubleClick

        MoveNext()

    End Sub
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click

        MovePrevious()

    End Sub
#End Region

#Region "Methods -> Misc"
    Private Sub FillForm()

        Try

            Me.Text = "Select A " & TELLERASettings.RoomTitleSingular
            lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"
            lblRoomType.Text = TELLERASettings.RoomTitleSingular & " Type:"
            chkIgnoreCapacity.Text = "Ignore " & TELLERASettings.RoomTitleSingular & " Capacity:"

            'Get the Campus specific drop down lists.
            Dim dvBuildings As DataView = TELLERA.Common.List.CampusBuildings(True, False, intDomainID, TELLERAUser.AcademicUnitID)
            Dim dvAreas As DataView = TELLERA.Common.List.CampusAreas(intDomainID)
            Dim dvViews As DataView = TELLERA.Common.List.CampusViews(intDomainID, TELLERAUser.ID)

            cboBuilding.BuildingViewType = TELLERAUser.DefaultBuildingType
            ' The user's default view type and building are applied first. The view type is then
            ' reset to 0 before binding, and the selection is cleared to -1 further down.
            cboBuilding.SelectedValue = TELLERAUser.DefaultBuildingID

            'Set the Choose Building drop down list.
            Dim dvChoose As New DataView(dvBuildings.Table)
            ' A second view over the same table, with the same filter and sort, so the choose list
            ' gets its own view instead of the one assigned to Buildings.
            dvChoose.RowFilter = dvBuildings.RowFilter
            dvChoose.Sort = dvBuildings.Sort

            'Fill the "Choose Building" filter with all of the campus buildings.
            cboBuilding.BuildingViewType = 0
            cboBuilding.DataSource = dvChoose

            'Fill the "Select Available Building(s)" list with all of the campus buildings.
            cboBuilding.Buildings = dvBuildings
            cboBuilding.Areas = dvAreas
            cboBuilding.Views = dvViews

            'Set the building label
            SetBuildingLabel()

            ' The starting lists use -1 for the building and 0 for features, which matches what
            ' the change handler loads for an unselected building.
            cboRoomType.DataSource = TELLERA.Common.List.CampusRoomTypes(True, False, -1, intDomainID, -9999)
            dgvFeatures.DataSource = TELLERA.Common.List.CampusFeatures(0)

            cboBuilding.SelectedValue = -1
            cboRoomType.SelectedValue = -1

            ' Called after the building is cleared, so the time zone list is first built for
            ' building -1.
            SetTimeZone()

            lblTimeZone.Visible = TELLERASettings.MultipleTimeZones
            cboTimeZone.Visible = TELLERASettings.MultipleTimeZones

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    Private Sub SetBuildingLabel()

        Try

            ' A view type not listed here leaves the label unchanged.
            Select Case cboBuilding.BuildingViewType
                Case TELLERA.Common.Constants.BuildingViewType.Areas
                    lblBuilding.Text = TELLERASettings.AreaTitleSingular & ":"
                Case TELLERA.Common.Constants.BuildingViewType.Buildings
                    lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"
                Case TELLERA.Common.Constants.BuildingViewType.Views
                    lblBuilding.Text = "View:"
            End Select

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    Private Sub MovePrevious()

        Try

            pnlSearch.Visible = True
            pnlRooms.Visible = False

            btnNext.Text = "&Next >"
            btnPrevious.Visible = False

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    Private Sub MoveNext()

        Try

            ' Panel visibility is the wizard's only step state. A visible search panel means this
            ' click is Next; otherwise it is Finish.
            If pnlSearch.Visible Then
                FillRooms()
                pnlRooms.Visible = True
                pnlSearch.Visible = False

                btnPrevious.Visible = True
                btnNext.Text = "&Finish"
            Else

                If dgvRooms.RowSelected Is Nothing Then
                    ' The handler below catches this, so the dialog stays open and no room is
                    ' chosen.
                    Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
                End If

                'Set the Room value
                strRoom = dgvRooms.RowSelected.Cells("BuildingDescription").Value & " " & _
                          dgvRooms.RowSelected.Cells("Room").Value
                ' The Room text joins building description and room with a space, so "Main Hall"
                ' and "101" give "Main Hall 101". ID and Capacity come from the same selected row.
                intRoomID = dgvRooms.RowSelected.Cells("ID").Value
                intCapacity = dgvRooms.RowSelected.Cells("Capacity").Value

                ' Setting OK before Close lets a ShowDialog caller tell Finish apart from Cancel,
                ' which closes without setting it.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region "Methods -> Database"
    ''' <summary>
    ''' Validates the search inputs, runs the availability query and binds the grid. It throws
    ''' rather than returning a status, so MoveNext stops before switching panels.
    ''' </summary>
    Private Sub FillRooms()

        ' Both checks throw before the wait cursor is set, so the Finally block is not needed for
        ' them.
        If cboRoomType.CheckValueSelected() = TELLERA.Common.Constants.EMSIDNothing Then
            cboRoomType.Focus()
            Throw New Exception(TELLERASettings.RoomTitleSingular & " Type is required.", TELLERAException)
        End If

        If cboTimeZone.CheckValueSelected() = TELLERA.Common.Constants.EMSIDNothing Then
            cboTimeZone.Focus()
            Throw New Exception("Time Zone is required.", TELLERAException)
        End If

        ' Errors from here on are passed on to MoveNext, whose handler reports them and leaves the
        ' search panel showing when the query fails.
        Try

            'change the cursor into a hour glass in case
            'the function takes a long time to execute
            Me.Cursor = Cursors.WaitCursor

            Dim dac As New TELLERA.Common.DataAccessComponent
            Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection

            params.Add("@CourseDatesID", SqlDbType.Int).Value = intCourseDatesID
            params.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue
            params.Add("@RoomTypeID", SqlDbType.Int).Value = cboRoomType.SelectedValue
            params.Add("@IgnoreCapacity", SqlDbType.Bit).Value = chkIgnoreCapacity.Checked
            params.Add("@TimeZoneID", SqlDbType.Int).Value = cboTimeZone.SelectedValue
            ' The selected features go to the procedure as an XML document built by GetFeatures.
            params.Add("@FeatureList", SqlDbType.Xml).Value = GetFeatures()

            dgvRooms.DataSource = dac.Retrieve("tellera_CAM_RoomAvailability", "Room", params)

            ' Column 0's header includes the result count. For example, 14 rows with a room title
            ' of "Room" give "Room Code (14)".
            dgvRooms.Columns(0).HeaderText = TELLERASettings.RoomTitleSingular & " Code (" & dgvRooms.Rows.Count & ")"
            dgvRooms.Columns(1).HeaderText = TELLERASettings.RoomTitleSingular
            dgvRooms.Columns(2).HeaderText = TELLERASettings.BuildingTitleSingular

            ' Auto-sizing is skipped when the grid already has a saved column layout, which keeps
            ' the saved widths.
            If Not dgvRooms.ColumnsSaved Then
                dgvRooms.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvRooms.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvRooms.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            'dispose of the dac object
            dac.Dispose()
            params = Nothing

            'change the cursor back to the default cursor
        Finally
            ' Runs whether or not the query throws, so the wait cursor never stays on.
            Me.Cursor = Cursors.Default

        End Try

    End Sub
    Private Function GetFeatures() As String

        Dim ds As New DataSet("Features")
        Dim dt As DataTable = ds.Tables.Add("Data")
        dt.Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        Dim dr As DataRow

        For Each r As DataGridViewRow In dgvFeatures.SelectedRows
            dr = dt.NewRow
            ' The ID is read from the cell at index ColumnsVisible + 1, so with 2 visible columns
            ' it comes from cell 3. With no rows selected, the XML has a Features root and no Data
            ' elements.
            dr("ID") = r.Cells(dgvFeatures.ColumnsVisible + 1).Value
            dt.Rows.Add(dr)
        Next

        Return ds.GetXml

    End Function
    ''' <summary>
    ''' Rebinds the time zone list for the current building and keeps the previous choice where the
    ''' new list allows it.
    ''' </summary>
    Private Sub SetTimeZone()

        Try

            Dim intTimeZone As Integer

            ' On the first call from FillForm nothing is bound yet, so intTimeZone stays 0 and the
            ' user's default time zone is selected.
            If cboTimeZone.DataSource IsNot Nothing Then
                intTimeZone = cboTimeZone.SelectedValue
            End If

            cboTimeZone.DataSource = TELLERA.Common.List.TimeZones(False, cboBuilding.SelectedValue, False, False, False, TELLERAUser.ID)

            If TELLERASettings.MultipleTimeZones Then
                If intTimeZone <> 0 Then
                    cboTimeZone.SelectedValue = intTimeZone
                    ' When there was a previous zone, the order tried is the previous zone, then
                    ' the user's time zone, then the first entry. A building whose list lacks the
                    ' previous zone gets the user's zone, or the first item if that is also
                    ' missing.
                    If cboTimeZone.CheckValueSelected() = TELLERA.Common.Constants.EMSIDNothing Then
                        cboTimeZone.SelectedValue = TELLERAUser.TimeZoneID

                        If cboTimeZone.CheckValueSelected() = TELLERA.Common.Constants.EMSIDNothing Then
                            cboTimeZone.SelectedIndex = 0
                        End If
                    End If
                Else
                    cboTimeZone.SelectedValue = TELLERAUser.TimeZoneID
                End If
            Else
                ' With a single time zone, FillForm hides the combo, so the first entry is used
                ' without the user seeing it.
                cboTimeZone.SelectedIndex = 0
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
#End Region

End Class
