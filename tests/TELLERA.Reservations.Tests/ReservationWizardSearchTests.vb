Imports System.Reflection
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

Public Class ReservationWizardSearchTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>
    ''' With an App Facade URL the wizard's room search (the search Next runs on panel 1) goes to the
    ''' service as a GetDataSet request naming the procedure and its parameters; the service's error
    ''' is reported and no rooms are listed.
    ''' </summary>
    <Fact>
    Public Sub Search_WithAnAppFacadeUrl_PostsTheProcedureAndItsParameters_AndReportsTheServicesError()
        Using host As New AppFacadeHost(Function(strRequest) Nothing) With {.StatusCode = 503}
            Using watcher As New MessageWatcher()
                Dim frm As New frmReservationWizard()
                CType(frm.Controls.Find("calCalendar", True)(0), TELLERA.Common.BaseObjects.Calendar).AddDate(New Date(2027, 3, 15))
                ' The form's calendar has already asked the service for its own lists.
                host.Requests.Clear()
                watcher.Messages.Clear()

                GetType(frmReservationWizard).GetMethod("GetRoomDateList", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {SearchMethod.Standard})

                Dim strRequest As String = Assert.Single(host.Requests)
                Assert.StartsWith("/AppFacadeService.svc/GetDataSet {", strRequest)
                Assert.Contains("""StoredProcedure"":""tellera_RES_Availability_ListRooms""", strRequest)
                Assert.Contains("""ParameterName"":""@DateList""", strRequest)
                Assert.Contains("Date=\""3/15/2027\""", strRequest)
                Assert.Contains("""ParameterName"":""@SearchMode"",""Value"":0", strRequest)
                Assert.Contains("""ParameterName"":""@ShowAvailableAllDay""", strRequest)
                Assert.Contains("(503)", Assert.Single(watcher.Messages))
                Assert.Null(GetType(frmReservationWizard).GetField("dvwRoomDates", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
                frm.Dispose()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Standard search: Next lists the server's rooms on panel 2; Add Selected moves the highlighted
    ''' room to the chosen grid and Remove Selected moves it back, leaving the other room where it was.
    ''' </summary>
    <Fact>
    Public Sub StandardSearch_AddSelectedAndRemoveSelected_MoveTheHighlightedRoom()
        Using host As New AppFacadeHost(RoomsReply("{""Room"":""N-101"",""Description"":""Seminar Room"",""BuildingDescription"":""North Hall"",""ID"":11,""Available"":1,""AvailableAllDay"":1,""Selected"":0,""AssociatedRoomID"":0,""Alert"":""""}",
                                                   "{""Room"":""N-102"",""Description"":""Studio"",""BuildingDescription"":""North Hall"",""ID"":12,""Available"":1,""AvailableAllDay"":1,""Selected"":0,""AssociatedRoomID"":0,""Alert"":""""}"))
            Using watcher As New MessageWatcher With {.AnswerYes = True}
                Using frm As New frmReservationWizard()
                    OpenPanel2(frm)
                    Dim dgvAvailable As DataGridView = Find(Of DataGridView)(frm, "dgvAvailable")
                    Dim dgvSelected As DataGridView = Find(Of DataGridView)(frm, "dgvSelected")
                    Assert.Equal({11, 12}, RoomIDs(dgvAvailable))

                    dgvAvailable.ClearSelection()
                    dgvAvailable.Rows(1).Selected = True
                    Find(Of Button)(frm, "btnAddSelected").PerformClick()
                    Assert.Equal({12}, RoomIDs(dgvSelected))
                    Assert.Equal({11}, RoomIDs(dgvAvailable))

                    dgvSelected.Rows(0).Selected = True
                    Find(Of Button)(frm, "btnRemoveSelected").PerformClick()
                    Assert.Empty(RoomIDs(dgvSelected))
                    Assert.Equal({11, 12}, RoomIDs(dgvAvailable))
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Standard search: adding a room together with one of its own components (listed again as an
    ''' unavailable setup of the room) is refused and neither is chosen, so the same space is not
    ''' booked twice.
    ''' </summary>
    <Fact>
    Public Sub StandardSearch_AddingARoomWithItsComponent_IsRefused()
        Using host As New AppFacadeHost(RoomsReply("{""Room"":""N-200"",""Description"":""Great Hall"",""BuildingDescription"":""North Hall"",""ID"":20,""Available"":1,""AvailableAllDay"":1,""Selected"":0,""AssociatedRoomID"":0,""Alert"":""""}",
                                                   "{""Room"":""N-200A"",""Description"":""Great Hall A"",""BuildingDescription"":""North Hall"",""ID"":21,""Available"":1,""AvailableAllDay"":1,""Selected"":0,""AssociatedRoomID"":0,""Alert"":""""}",
                                                   "{""Room"":""N-200A"",""Description"":""Great Hall A"",""BuildingDescription"":""North Hall"",""ID"":21,""Available"":0,""AvailableAllDay"":0,""Selected"":0,""AssociatedRoomID"":20,""Alert"":""""}"))
            Using watcher As New MessageWatcher With {.AnswerYes = True}
                Using frm As New frmReservationWizard()
                    OpenPanel2(frm)
                    Dim dgvAvailable As DataGridView = Find(Of DataGridView)(frm, "dgvAvailable")
                    watcher.Messages.Clear()

                    dgvAvailable.Rows(0).Selected = True
                    dgvAvailable.Rows(1).Selected = True
                    Find(Of Button)(frm, "btnAddSelected").PerformClick()
                    Assert.Empty(RoomIDs(Find(Of DataGridView)(frm, "dgvSelected")))
                    Assert.Equal({20, 21}, RoomIDs(dgvAvailable))
                    Assert.Contains("Components is not allowed.", Assert.Single(watcher.Messages))
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>The server's answers to a standard search on 2027-03-15 that lists the given rooms.</summary>
    Private Shared Function RoomsReply(ByVal ParamArray astrRooms() As String) As Func(Of String, String)
        Dim strRooms As String = AppFacadeHost.DataSet(
            AppFacadeHost.Table({"Room:System.String", "Description:System.String", "BuildingDescription:System.String", "ID:System.Int32", "Available:System.Int32", "AvailableAllDay:System.Int32", "Selected:System.Int32", "AssociatedRoomID:System.Int32", "Alert:System.String"}, astrRooms),
            AppFacadeHost.Table({"Room:System.String"}))
        Return Function(strRequest)
                   If strRequest.Contains("tellera_RES_Availability_ListRooms") Then Return strRooms
                   ' The building is open on the date.
                   If strRequest.Contains("tellera_RES_SetHolidayBuildingClosures") Then Return AppFacadeHost.Table({"Date:System.DateTime"}, "{""Date"":""2027-03-15T00:00:00""}")
                   Return AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "Active:System.Int32", "PublicRecord:System.Int32", "SeqNo:System.Int32"})
               End Function
    End Function

    ''' <summary>Shows the wizard and runs a standard search on 2027-03-15, which opens panel 2.</summary>
    Private Shared Sub OpenPanel2(ByVal frm As frmReservationWizard)
        frm.Show()
        Find(Of RadioButton)(frm, "rdoStandard").Checked = True
        Find(Of TELLERA.Common.BaseObjects.Calendar)(frm, "calCalendar").AddDate(New Date(2027, 3, 15))
        FormReflection.Invoke(frm, "MoveNext")
    End Sub

    Private Shared Function RoomIDs(ByVal dgv As DataGridView) As Integer()
        Return dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells("ID").Value)).ToArray()
    End Function

End Class
