' Shows a modal dialog for filtering the Book's room list. The caller sets the properties: the
' check-box ones go straight into the controls, and the others are held in fields until Load binds
' the view-type, building, floor and room-type combos to them. The building list depends on the
' view type and the floor list on the building, so each fill cascades to the next. The room list
' is a second DataView over the Book's own table, so OK writes the Selected marks back into the
' rows the Book shows. Only OK copies the combo choices back into the fields, and Cancel leaves
' them as they were.
Imports TELLERA.Common

''' <summary>
''' The Book's room filter: which building (or area or view), floor and room type to show, only
''' specific rooms (marked in the Selected column of the Book's room list), only available, booked or
''' academic rooms, and a capacity. The caller sets the properties, shows the dialog and reads them
''' back on OK.
''' </summary>
Public Class frmBookRoomFilter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A second view over the caller's table, restricted by strRoomFilter and sorted like the
    ''' caller's view, so the dialog lists only the allowed rooms while each row it holds is a row
    ''' of the Book's table.
    ''' </summary>
    Private ReadOnly dvwRooms As DataView

    Private ReadOnly lblViewType As New System.Windows.Forms.Label
    Private WithEvents cboViewType As New System.Windows.Forms.ComboBox
    Private ReadOnly lblBuilding As New System.Windows.Forms.Label
    Private WithEvents cboBuilding As New System.Windows.Forms.ComboBox
    Private ReadOnly lblFloor As New System.Windows.Forms.Label
    Private ReadOnly cboFloor As New System.Windows.Forms.ComboBox
    Private ReadOnly lblRoomType As New System.Windows.Forms.Label
    Private ReadOnly cboRoomType As New System.Windows.Forms.ComboBox
    Private WithEvents chkSpecificRoom As New System.Windows.Forms.CheckBox
    Private ReadOnly lstRooms As New System.Windows.Forms.CheckedListBox
    Private ReadOnly chkAvailableOnly As New System.Windows.Forms.CheckBox
    Private ReadOnly chkBookedOnly As New System.Windows.Forms.CheckBox
    Private ReadOnly chkAcademicOnly As New System.Windows.Forms.CheckBox
    Private WithEvents chkCapacity As New System.Windows.Forms.CheckBox
    Private ReadOnly txtCapacity As New System.Windows.Forms.NumericUpDown
    Private WithEvents btnOK As New System.Windows.Forms.Button
    Private ReadOnly btnCancel As New System.Windows.Forms.Button

    ''' <summary>
    ''' The combo choices are kept in these fields rather than read from the combos, because the
    ''' combos are only bound in Load; the caller sets them before showing, and only btnOK_Click
    ''' overwrites them.
    ''' </summary>
    Private intBuildingID As Integer
    Private intViewType As Constants.BuildingViewType
    ''' <summary>
    ''' -1 means no floor or room type is chosen; btnOK_Click also stores -1 when its combo has no
    ''' selection.
    ''' </summary>
    Private intFloorID As Integer = -1
    Private intRoomTypeID As Integer = -1

    ''' <summary>
    ''' dvwRooms is the Book's room list; strRoomFilter the filter of the rooms it may show.
    ''' </summary>
    Public Sub New(ByVal dvwRoomList As DataView, ByVal strRoomFilter As String)
        MyBase.New()
        ' Using the same table means the Selected values written in btnOK_Click land in the rows
        ' the Book's list shows; with CurrentRows, deleted rows are left out.
        dvwRooms = New DataView(dvwRoomList.Table, strRoomFilter, dvwRoomList.Sort, DataViewRowState.CurrentRows)

        Me.Text = "Filter Rooms"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        Me.ShowInTaskbar = False
        Me.ClientSize = New Size(400, 470)

        ' Each label and combo pair sits 30 pixels below the last, so the four rows start at 12,
        ' 42, 72 and 102, and intTop ends at 132 for the room section.
        Dim intTop As Integer = 12
        For Each pair As Object() In New Object()() {
                New Object() {lblViewType, "View by:", cboViewType},
                New Object() {lblBuilding, "Building:", cboBuilding},
                New Object() {lblFloor, "Floor:", cboFloor},
                New Object() {lblRoomType, "Room Type:", cboRoomType}}
            Dim lbl As System.Windows.Forms.Label = CType(pair(0), System.Windows.Forms.Label)
            Dim cbo As System.Windows.Forms.ComboBox = CType(pair(2), System.Windows.Forms.ComboBox)
            lbl.Text = CStr(pair(1))
            lbl.SetBounds(12, intTop + 3, 80, 20)
            cbo.DropDownStyle = ComboBoxStyle.DropDownList
            cbo.SetBounds(96, intTop, 292, 21)
            Me.Controls.Add(lbl)
            Me.Controls.Add(cbo)
            intTop += 30
        Next

        chkSpecificRoom.Text = "Specific rooms:"
        chkSpecificRoom.SetBounds(12, intTop, 200, 20)
        lstRooms.SetBounds(12, intTop + 22, 376, 160)
        lstRooms.CheckOnClick = True
        ' 190 covers the check box line, the 160-pixel list and a gap: the list spans 154 to 314,
        ' and the check boxes start at 322.
        intTop += 190
        chkAvailableOnly.Text = "Available rooms only"
        chkAvailableOnly.SetBounds(12, intTop, 250, 20)
        chkBookedOnly.Text = "Booked rooms only"
        chkBookedOnly.SetBounds(12, intTop + 24, 250, 20)
        chkAcademicOnly.Text = "Academic rooms only"
        chkAcademicOnly.SetBounds(12, intTop + 48, 250, 20)
        chkCapacity.Text = "Capacity:"
        chkCapacity.SetBounds(12, intTop + 72, 90, 20)
        txtCapacity.Maximum = 999999
        txtCapacity.SetBounds(104, intTop + 72, 80, 20)
        ' btnOK has no DialogResult, so the form stays open until btnOK_Click sets one, which lets
        ' a failed check keep it open.
        btnOK.Text = "OK"
        ' Buttons are placed from the bottom edge, at 470 - 37 = 433.
        btnOK.SetBounds(232, Me.ClientSize.Height - 37, 75, 25)
        btnCancel.Text = "Cancel"
        ' Cancel closes the form without touching the fields or the Selected column.
        btnCancel.DialogResult = DialogResult.Cancel
        btnCancel.SetBounds(313, Me.ClientSize.Height - 37, 75, 25)
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
        Me.Controls.AddRange(New Control() {chkSpecificRoom, lstRooms, chkAvailableOnly, chkBookedOnly, chkAcademicOnly, chkCapacity, txtCapacity, btnOK, btnCancel})
    End Sub

#Region " Properties "

    Public Property BuildingID() As Integer
        Get
            Return intBuildingID
        End Get
        Set(ByVal value As Integer)
            intBuildingID = value
        End Set
    End Property

    Public Property ViewType() As Constants.BuildingViewType
        Get
            Return intViewType
        End Get
        Set(ByVal value As Constants.BuildingViewType)
            intViewType = value
        End Set
    End Property

    ''' <summary>
    ''' -1 for every floor.
    ''' </summary>
    Public Property FloorID() As Integer
        Get
            Return intFloorID
        End Get
        Set(ByVal value As Integer)
            intFloorID = value
        End Set
    End Property

    ''' <summary>
    ''' -1 for every room type.
    ''' </summary>
    Public Property RoomTypeID() As Integer
        Get
            Return intRoomTypeID
        End Get
        Set(ByVal value As Integer)
            intRoomTypeID = value
        End Set
    End Property

    ''' <summary>
    ''' The check-box properties read and write the controls directly; the controls exist from
    ''' construction, so they can be set before the dialog is shown.
    ''' </summary>
    Public Property FilterSpecificRoom() As Boolean
        Get
            Return chkSpecificRoom.Checked
        End Get
        Set(ByVal value As Boolean)
            chkSpecificRoom.Checked = value
        End Set
    End Property

    Public Property AvailableOnly() As Boolean
        Get
            Return chkAvailableOnly.Checked
        End Get
        Set(ByVal value As Boolean)
            chkAvailableOnly.Checked = value
        End Set
    End Property

    Public Property BookedOnly() As Boolean
        Get
            Return chkBookedOnly.Checked
        End Get
        Set(ByVal value As Boolean)
            chkBookedOnly.Checked = value
        End Set
    End Property

    Public Property AcademicOnly() As Boolean
        Get
            Return chkAcademicOnly.Checked
        End Get
        Set(ByVal value As Boolean)
            chkAcademicOnly.Checked = value
        End Set
    End Property

    Public Property Capacity() As Boolean
        Get
            Return chkCapacity.Checked
        End Get
        Set(ByVal value As Boolean)
            chkCapacity.Checked = value
        End Set
    End Property

    Public Property CapacityValue() As Integer
        Get
            Return CInt(txtCapacity.Value)
        End Get
        Set(ByVal value As Integer)
            ' The value is clamped to 0..999999 before it is assigned, because NumericUpDown
            ' throws for a value outside its Minimum (0 by default) and Maximum; for example, -5
            ' becomes 0 and 1000000 becomes 999999.
            txtCapacity.Value = Math.Max(0, Math.Min(value, CInt(txtCapacity.Maximum)))
        End Set
    End Property

#End Region

    Private Sub frmBookRoomFilter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The view types come from a local table whose IDs are the enum values, so
            ' SelectedValue can match intViewType.
            Dim dtbTypes As New DataTable
            dtbTypes.Columns.Add("ID", GetType(Integer))
            dtbTypes.Columns.Add("Description", GetType(String))
            dtbTypes.Rows.Add(Constants.BuildingViewType.AllBuildings, "Buildings")
            dtbTypes.Rows.Add(Constants.BuildingViewType.Areas, "Areas")
            dtbTypes.Rows.Add(Constants.BuildingViewType.Views, "Views")
            cboViewType.DisplayMember = "Description"
            cboViewType.ValueMember = "ID"
            ' DisplayMember and ValueMember are set before DataSource, and SelectedValue after it,
            ' since the value can only be found once the items are bound.
            cboViewType.DataSource = dtbTypes
            cboViewType.SelectedValue = CInt(intViewType)
            ' Buildings must be filled after the view type is selected, since FillBuildings picks
            ' its list from it, and FillBuildings in turn fills the floors.
            FillBuildings()

            cboRoomType.DisplayMember = "Description"
            cboRoomType.ValueMember = "ID"
            cboRoomType.DataSource = List.RoomTypes(False, True)
            cboRoomType.SelectedValue = intRoomTypeID

            For Each drv As DataRowView In dvwRooms
                ' Each room starts checked from its Selected column, and a null counts as
                ' unchecked.
                lstRooms.Items.Add(New RoomItem(drv), CBool(Nz(drv("Selected"), False)))
            Next
            ' CheckedChanged fires only on a change, so the enabled states are set here for the
            ' starting values.
            lstRooms.Enabled = chkSpecificRoom.Checked
            txtCapacity.Enabled = chkCapacity.Checked
        Catch ex As Exception
            ' Errors are reported, and the dialog still opens with whatever was filled.
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub FillBuildings()
        Dim dvwBuildings As DataView
        ' Any value other than Areas or Views, including AllBuildings, lists buildings.
        Select Case CType(cboViewType.SelectedValue, Constants.BuildingViewType)
            Case Constants.BuildingViewType.Areas
                dvwBuildings = List.Areas(Variables.TELLERAUser.ID, True)
            Case Constants.BuildingViewType.Views
                dvwBuildings = List.Views(False, Variables.TELLERAUser.ID, False, True)
            Case Else
                dvwBuildings = List.Buildings(Variables.TELLERAUser.BookViewAllBuildings, False, Variables.TELLERAUser.ID)
        End Select
        cboBuilding.DisplayMember = "Description"
        cboBuilding.ValueMember = "ID"
        cboBuilding.DataSource = dvwBuildings
        ' This reselects the building held in intBuildingID, not the one last shown, so after a
        ' view-type change the original building is chosen again when it is in the new list.
        cboBuilding.SelectedValue = intBuildingID
        FillFloors()
    End Sub

    Private Sub FillFloors()
        cboFloor.DisplayMember = "Description"
        cboFloor.ValueMember = "ID"
        ' With no building selected there are no floors to list, so the floor combo is cleared.
        If cboBuilding.SelectedValue Is Nothing Then
            cboFloor.DataSource = Nothing
        Else
            cboFloor.DataSource = List.Floors(False, True, CInt(cboBuilding.SelectedValue))
            ' intFloorID still holds the caller's or last committed floor, so a building change
            ' reselects that floor ID when the new building has it.
            cboFloor.SelectedValue = intFloorID
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for the user's choice, so the DataSource and
    ''' SelectedValue sets inside FillBuildings and FillFloors do not re-enter these handlers.
    ''' </summary>
    Private Sub cboViewType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboViewType.SelectionChangeCommitted
        Try
            FillBuildings()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboBuilding_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBuilding.SelectionChangeCommitted
        Try
            FillFloors()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkSpecificRoom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSpecificRoom.CheckedChanged
        lstRooms.Enabled = chkSpecificRoom.Checked
    End Sub

    Private Sub chkCapacity_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCapacity.CheckedChanged
        txtCapacity.Enabled = chkCapacity.Checked
    End Sub

    ''' <summary>
    ''' Copies the choices to the properties and marks the chosen rooms Selected in the Book's list.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' This check runs before anything is copied, so a rejected OK changes no field or row,
            ' and the dialog stays open.
            If chkSpecificRoom.Checked AndAlso lstRooms.CheckedItems.Count = 0 Then
                MessageBox.Show("Select (check) at least one room.", "Filter Rooms", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' With no building selected, the previous BuildingID is kept, while floor and room
            ' type fall back to -1.
            If cboBuilding.SelectedValue IsNot Nothing Then intBuildingID = CInt(cboBuilding.SelectedValue)
            intViewType = CType(cboViewType.SelectedValue, Constants.BuildingViewType)
            intFloorID = If(cboFloor.SelectedValue Is Nothing, -1, CInt(cboFloor.SelectedValue))
            intRoomTypeID = If(cboRoomType.SelectedValue Is Nothing, -1, CInt(cboRoomType.SelectedValue))
            ' Every listed row is written, not only the checked ones: with Specific rooms off, all
            ' get False, which clears marks left from an earlier filter.
            For i As Integer = 0 To lstRooms.Items.Count - 1
                CType(lstRooms.Items(i), RoomItem).Row("Selected") = chkSpecificRoom.Checked AndAlso lstRooms.GetItemChecked(i)
            Next
            ' Setting DialogResult closes the modal dialog; the caller reads the properties back
            ' only after OK.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One room of the list, shown by its description.
    ''' </summary>
    Private Class RoomItem
        Public ReadOnly Row As DataRowView

        Public Sub New(ByVal drv As DataRowView)
            Row = drv
        End Sub

        Public Overrides Function ToString() As String
            ' The CheckedListBox displays items through ToString, and a null description shows as
            ' empty.
            Return CStr(Nz(Row("Description"), String.Empty))
        End Function
    End Class
End Class
