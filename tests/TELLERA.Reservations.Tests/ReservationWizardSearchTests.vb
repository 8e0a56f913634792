Imports System.Reflection
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

Public Class ReservationWizardSearchTests

    Public Sub New()
        TestGlobals.SetUp()
        Variables.TELLERAWindowSettings = CType(System.Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(WindowSettings)), WindowSettings)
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

End Class
