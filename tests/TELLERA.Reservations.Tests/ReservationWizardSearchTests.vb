Imports System.IO
Imports System.Net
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
        Dim tcp As New Sockets.TcpListener(IPAddress.Loopback, 0)
        tcp.Start()
        Dim intPort As Integer = CType(tcp.LocalEndpoint, IPEndPoint).Port
        tcp.Stop()
        Dim requests As New List(Of String)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://localhost:" & intPort & "/")
        listener.Start()
        Dim worker As New Threading.Thread(
            Sub()
                Try
                    Do
                        Dim ctx As HttpListenerContext = listener.GetContext()
                        Using rdr As New StreamReader(ctx.Request.InputStream)
                            SyncLock requests
                                requests.Add(ctx.Request.Url.AbsolutePath & " " & rdr.ReadToEnd())
                            End SyncLock
                        End Using
                        ctx.Response.StatusCode = 503
                        ctx.Response.Close()
                    Loop
                Catch ex As Exception
                End Try
            End Sub) With {.IsBackground = True}
        worker.Start()
        DataAccessComponent.AppFacadeUrl = "http://localhost:" & intPort
        Try
            Using watcher As New MessageWatcher()
                Dim frm As New frmReservationWizard()
                CType(frm.Controls.Find("calCalendar", True)(0), TELLERA.Common.BaseObjects.Calendar).AddDate(New Date(2027, 3, 15))
                ' The form's calendar has already asked the service for its own lists.
                requests.Clear()
                watcher.Messages.Clear()

                GetType(frmReservationWizard).GetMethod("GetRoomDateList", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {SearchMethod.Standard})

                Dim strRequest As String = Assert.Single(requests)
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
        Finally
            DataAccessComponent.AppFacadeUrl = String.Empty
            listener.Close()
        End Try
    End Sub

End Class
