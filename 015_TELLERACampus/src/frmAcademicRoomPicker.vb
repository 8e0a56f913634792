' Shows a dialog for picking one room from a grid, filtered by the chosen building, the domain,
' the user's academic unit, an optional enrollment limit and an optional scenario. The
' constructors store the domain and an optional building. Callers can set EstimatedEnrollment,
' AccumulatedEnrollment and ScenarioID before showing the form. On load, FillForm fills the
' building combo and picks a starting building, then SetRooms loads the grid. Later building
' changes and checkbox toggles call SetRooms again. OK or a double-click runs SelectRoom, which
' copies the chosen values into fields read back through the properties and returns
' DialogResult.OK.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class frmAcademicRoomPicker
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Private Data Members "

    Private intDomainID As Integer
    Private intRoomID As Integer
    Private intBuildingID As Integer
    Private strRoom As String
    Private strBuilding As String
    Private dvwRooms As DataView
    ''' <summary>
    ''' Stays -1 unless EstimatedEnrollment is set; SetRooms then passes this value as the limit
    ''' only while the checkbox is checked.
    ''' </summary>
    Private intEstimatedEnrollment As Integer = -1
    Private intScenarioID As Integer

#End Region

#Region " Properties "

    Public ReadOnly Property RoomID() As Integer
        Get
            Return intRoomID
        End Get
    End Property

    Public Property BuildingID() As Integer
        Get
            Return intBuildingID
        End Get
        Set(ByVal value As Integer)
            intBuildingID = value
        End Set
    End Property

    Public WriteOnly Property EstimatedEnrollment() As Integer
        Set(ByVal Value As Integer)
            intEstimatedEnrollment = Value
            ' The CheckedChanged handler is attached only at the end of FillForm, so setting this
            ' before load does not reload rooms.
            chkLimitToEnrollment.Visible = True
            chkLimitToEnrollment.Checked = True
        End Set
    End Property

    Public WriteOnly Property AccumulatedEnrollment() As Integer
        Set(ByVal Value As Integer)
            If Value > 0 Then
                ' Appends the count to the caption, e.g. 25 adds " (25)"; each positive set
                ' appends again, and zero or less leaves the text as is.
                chkLimitToEnrollment.Text += " (" & Value & ")"
            End If
        End Set
    End Property

    Public WriteOnly Property ScenarioID() As Integer
        Set(ByVal Value As Integer)
            intScenarioID = Value
        End Set
    End Property

    Public ReadOnly Property Room() As String
        Get
            Return strRoom
        End Get
    End Property

    Public ReadOnly Property Building() As String
        Get
            Return strBuilding
        End Get
    End Property

#End Region

#Region " Event Handlers "

    Private Sub frmAcademicRoomPicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click, dgvRooms.DoubleClick

        SelectRoom()

    End Sub

    ''' <summary>
    ''' Has no Handles clause; FillForm attaches it after the first SetRooms, so the initial
    ''' checkbox state does not trigger an extra reload.
    ''' </summary>
    Private Sub chkLimitToEnrollment_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        SetRooms()

    End Sub

    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated

        SetRooms()

    End Sub

#End Region

#Region " Public Methods "

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal intDomain As Integer)

        ' A building of 0 means none preselected, so FillForm falls back to the user's default
        ' building.
        Me.New(intDomain, 0)

    End Sub

    Public Sub New(ByVal intDomain As Integer, ByVal intBuilding As Integer)

        Me.New()

        intDomainID = intDomain
        intBuildingID = intBuilding

    End Sub

#End Region

#Region " Private Methods "

    Private Sub FillForm()

        Dim dvwBuildings As DataView
        Dim dvwAreas As DataView
        Dim dvwViews As DataView

        Try

            Text = TELLERASettings.RoomTitleSingular & " Selector"
            lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"
            lblRoomExcluded.Text = "* " & TELLERASettings.RoomTitleSingular & " Excluded From Scenario"

            dvwBuildings = List.CampusBuildings(True, False, intDomainID, TELLERAUser.AcademicUnitID)
            dvwAreas = List.CampusAreas(intDomainID)
            dvwViews = List.CampusViews(intDomainID, TELLERAUser.ID)

            cboBuilding.BuildingViewType = TELLERAUser.DefaultBuildingType
            cboBuilding.SelectedValue = TELLERAUser.DefaultBuildingID

            ' A separate view with the same filter and sort becomes the combo's list, while the
            ' original view goes to the Buildings property.
            Dim dvwNew As New DataView(dvwBuildings.Table)
            dvwNew.RowFilter = dvwBuildings.RowFilter
            dvwNew.Sort = dvwBuildings.Sort

            cboBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Buildings
            cboBuilding.DataSource = dvwNew
            cboBuilding.Buildings = dvwBuildings
            cboBuilding.Areas = dvwAreas
            cboBuilding.Views = dvwViews

            SetBuildingLabel()

            ' Precedence: constructor building first, then the user default unless it is -1,
            ' otherwise no selection.
            If intBuildingID <> 0 Then
                cboBuilding.SelectedValue = intBuildingID
            Else
                If TELLERAUser.DefaultBuildingID <> -1 Then
                    cboBuilding.SelectedValue = TELLERAUser.DefaultBuildingID
                Else
                    cboBuilding.SelectedIndex = -1
                End If
            End If

            ' ScenarioID must be set before load for this to apply; the grid shrinks by the label
            ' height plus 2 to fit the footnote.
            If intScenarioID <> 0 Then
                lblRoomExcluded.Visible = True
                With dgvRooms
                    .Height -= (lblRoomExcluded.Height + 2)
                End With
            End If

            SetRooms()

            AddHandler chkLimitToEnrollment.CheckedChanged, AddressOf chkLimitToEnrollment_CheckChanged

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SelectRoom()

        Try

            ' Get the selected row.
            Dim drwSelected As DataGridViewRow = dgvRooms.RowSelected

            If drwSelected Is Nothing Then
                ' The exception reaches ErrorHandler below, so the dialog stays open with no
                ' result set.
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            intRoomID = drwSelected.Cells(dgvRooms.ColumnsVisible).Value
            strRoom = drwSelected.Cells("Room").Value
            ' The building ID comes from the combo, not the row, while the building code comes
            ' from the row, with null becoming an empty string.
            intBuildingID = cboBuilding.SelectedValue
            strBuilding = Nz(drwSelected.Cells("BuildingCode").Value, String.Empty)

            DialogResult = System.Windows.Forms.DialogResult.OK
            Close()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetRooms()

        Dim dvwRooms As DataView
        ' -1 is passed when the checkbox is unchecked.
        Dim intLimitToEnrollment As Integer = -1

        If chkLimitToEnrollment.Checked Then
            intLimitToEnrollment = intEstimatedEnrollment
        End If

        dvwRooms = List.CampusRooms(False, False, cboBuilding.SelectedValue, _
            intDomainID, TELLERAUser.AcademicUnitID, 0, intLimitToEnrollment, intScenarioID)
        ' Restricted users (not administrators and not data-authorized) see only rooms with
        ' nonzero UnitAccess and a positive ID, but only when the unit-room lock setting is on.
        If (TELLERAUser.Type <> UserType.Administrator AndAlso _
            TELLERAUser.AcademicType <> AcademicType.DataAuthorized) AndAlso _
            TELLERASettings.CampusLockUnitRooms Then
            dvwRooms.RowFilter = "UnitAccess <> 0 AND ID > 0"
        End If
        dgvRooms.DataSource = dvwRooms
        ' The header shows the row count after filtering, e.g. 12 rows gives "Code (12)" after the
        ' room title.
        dgvRooms.Columns(0).HeaderText = TELLERASettings.RoomTitleSingular & " Code (" & dgvRooms.Rows.Count & ")"
        dgvRooms.Columns(1).HeaderText = TELLERASettings.RoomTitleSingular & " Name"
        ' Columns are auto-sized only when no saved layout exists, so saved widths are kept.
        If Not dgvRooms.ColumnsSaved Then
            dgvRooms.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            dgvRooms.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
        End If
        SetBuildingLabel()

    End Sub

    Private Sub SetBuildingLabel()

        Try

            ' BuildingViewType.Buildings has no case here, so with the type forced in FillForm the
            ' label keeps the building caption set at load.
            Select Case cboBuilding.BuildingViewType

                Case TELLERA.Common.Constants.BuildingViewType.Area
                    lblBuilding.Text = TELLERASettings.AreaTitleSingular & ":"
                Case TELLERA.Common.Constants.BuildingViewType.Campus
                    lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"
                Case TELLERA.Common.Constants.BuildingViewType.View
                    lblBuilding.Text = "View:"

            End Select

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
