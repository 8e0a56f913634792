Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

''' <summary>
''' The Room Selector as its callers open it with a building: it lists the buildings, shows the one
''' it was given and lists that building's rooms, which the server (a loopback App Facade host)
''' returns here; and the course room search, whose lists the server returns too.
''' </summary>
Public Class RoomPickerTests
    Implements IDisposable

    Private ReadOnly host As AppFacadeHost
    Private ReadOnly watcher As New MessageWatcher()

    Public Sub New()
        TestGlobals.SetUp()
        host = New AppFacadeHost(AddressOf Reply)
    End Sub

    Private Shared Function Reply(ByVal strRequest As String) As String
        If strRequest.Contains("tellera_COM_List_Buildings") Then
            Return AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "TimeZoneID:System.Int32"},
                                       "{""ID"":3,""Description"":""North Hall"",""TimeZoneID"":1}", "{""ID"":7,""Description"":""South Hall"",""TimeZoneID"":1}")
        ElseIf strRequest.Contains("tellera_COM_List_Rooms") AndAlso strRequest.Contains("""@BuildingID"",""Value"":7") Then
            ' Cells the picker reads by position: 4 room, 6 room type, 8 building, 14 and 15
            ' building code and name, 19 view. RoomType is a standard room.
            Return AppFacadeHost.Table({"Room:System.String", "Description:System.String", "Building:System.String", "Capacity:System.Int32", "ID:System.Int32", "MinCapacity:System.Int32",
                                        "RoomTypeID:System.Int32", "RoomType:System.Int32", "BuildingID:System.Int32", "Active:System.Int32", "RoomAccess:System.Int32", "ViewRoom:System.Int32",
                                        "GroupingID:System.Int32", "SeqNo:System.Int32", "BuildingCode:System.String", "BuildingDescription:System.String", "HasSyncMailboxes:System.Int32",
                                        "RequiresCheckIn:System.Int32", "Available:System.String", "ViewID:System.Int32", "TimeZoneID:System.Int32", "Alert:System.String"},
                                       "{""Room"":""S-101"",""Description"":""Lecture Theatre"",""Building"":""South Hall"",""Capacity"":80,""ID"":41,""MinCapacity"":0,""RoomTypeID"":2,""RoomType"":" & CInt(RoomClassification.Standard) & ",""BuildingID"":7,""Active"":1,""RoomAccess"":1,""ViewRoom"":1,""GroupingID"":0,""SeqNo"":1,""BuildingCode"":""SH"",""BuildingDescription"":""South Hall"",""HasSyncMailboxes"":0,""RequiresCheckIn"":0,""Available"":"""",""ViewID"":0,""TimeZoneID"":1,""Alert"":""""}")
        ElseIf strRequest.Contains("tellera_CAM_List_RoomTypes") Then
            Return AppFacadeHost.Table({"ID:System.Int32", "Description:System.String"}, "{""ID"":2,""Description"":""Lecture""}")
        ElseIf strRequest.Contains("tellera_CAM_List_Features") Then
            Return AppFacadeHost.Table({"ID:System.Int32", "Feature:System.String"})
        ElseIf strRequest.Contains("tellera_COM_List_TimeZones") Then
            Return AppFacadeHost.Table({"ID:System.Int32", "Description:System.String"}, "{""ID"":1,""Description"":""Eastern""}")
        End If
        Return AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "PublicRecord:System.Int32"})
    End Function

    ''' <summary>
    ''' The AIU wizard's building type (Book, Booking Edit, Import Reservations and Campus Sync pass
    ''' theirs the same way): the building list is bound and the given building is shown.
    ''' </summary>
    <Fact>
    Public Sub OpenedWithABuilding_ListsTheBuildingsAndItsRooms()
        ' The user's own default lists views.
        Variables.TELLERAUser.DefaultBuildingType = BuildingViewType.Views
        Using frm As New frmRoomPicker(BuildingViewType.Room, 7)
            frm.Show()

            Dim cboBuilding As TELLERA.Common.Controls.BuildingComboBox = Find(Of TELLERA.Common.Controls.BuildingComboBox)(frm, "cboBuilding")
            Assert.Equal(BuildingViewType.Buildings, cboBuilding.BuildingViewType)
            Assert.Equal(7, CInt(cboBuilding.SelectedValue))
            Assert.Equal("S-101", CStr(Find(Of DataGridView)(frm, "dgvRooms").Rows(0).Cells("Room").Value))
        End Using
    End Sub

    ''' <summary>
    ''' The room display setting's own row "Room Description": OK on a room names it by its
    ''' description.
    ''' </summary>
    <Fact>
    Public Sub RoomDescriptionSetting_NamesTheChosenRoomByItsDescription()
        Dim dvwDisplays As DataView = LocalList.RoomDisplays()
        dvwDisplays.RowFilter = "Description = 'Room Description'"
        Variables.TELLERASettings.RoomDisplay = CInt(dvwDisplays(0)("ID"))
        Using frm As New frmRoomPicker(BuildingViewType.Building, 7)
            frm.Show()

            Find(Of DataGridView)(frm, "dgvRooms").Rows(0).Selected = True
            Find(Of Button)(frm, "btnOK").PerformClick()

            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal("Lecture Theatre", frm.RoomName)
        End Using
    End Sub

    ''' <summary>
    ''' The course room search: when the availability query fails, Next reports it and stays on the
    ''' search, so Finish cannot hand back a room from an earlier search.
    ''' </summary>
    <Fact>
    Public Sub CourseRoomSearch_FailedQueryStaysOnTheSearch()
        Using frm As New frmCourseRoomAvailability(5)
            frm.Show()
            Find(Of ComboBox)(frm, "cboRoomType").SelectedValue = 2
            host.StatusCode = 500
            Find(Of Button)(frm, "btnNext").PerformClick()

            Assert.True(Find(Of Panel)(frm, "pnlSearch").Visible)
            Assert.False(Find(Of Panel)(frm, "pnlRooms").Visible)
        End Using
    End Sub

    ''' <summary>
    ''' Booking Edit's call, with the booking and its times: the user clears Available Only, so the
    ''' rooms are listed again, and OK gives the room picked.
    ''' </summary>
    <Fact>
    Public Sub WithABooking_RoomsListedAgain_OKGivesThePickedRoom()
        Using frm As New frmRoomPicker(BuildingViewType.Booking, 7, 12, #3/2/2026 9:00:00 AM#, #3/2/2026 10:00:00 AM#) With {.BookableRoomsOnly = True}
            frm.Show()

            Find(Of CheckBox)(frm, "chkAvailableOnly").Checked = False
            Find(Of DataGridView)(frm, "dgvRooms").Rows(0).Selected = True
            Find(Of Button)(frm, "btnOK").PerformClick()

            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal(41, frm.RoomID)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        watcher.Dispose()
        host.Dispose()
    End Sub

End Class
