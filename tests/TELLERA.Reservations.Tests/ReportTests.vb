Imports System.Net
Imports System.Reflection
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

Public Class ReportTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub RemindersReportPrintsEachReminder()
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("ID", GetType(Integer))
        tbl.Columns.Add("DateDue", GetType(Date))
        tbl.Columns.Add("BookingDate", GetType(Date))
        tbl.Columns.Add("EventName", GetType(String))
        tbl.Columns.Add("RoomDescription", GetType(String))
        tbl.Columns.Add("UserName", GetType(String))
        tbl.Columns.Add("Description", GetType(String))
        tbl.Columns.Add("GroupName", GetType(String))
        tbl.Columns.Add("ParentType", GetType(String))
        tbl.Rows.Add(1, #3/2/2026#, #3/9/2026#, "Spring Gala", "Great Hall", "jsmith", "Order flowers", "Drama Club", "Booking")

        Dim rpt As New rptReminders
        rpt.DataSource = New DataView(tbl)
        rpt.Run()

        Dim strText As String = String.Join(vbLf, rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines))
        Assert.Contains("Test College", strText)
        Assert.Contains("Spring Gala", strText)
        Assert.Contains("Order flowers", strText)
    End Sub

    ''' <summary>
    ''' An automated report whose setup is a room-card setup (ReportType.RoomCards) is built by
    ''' RoomCards, which reads its setup over the connection the automated run gives it.
    ''' </summary>
    <Fact>
    Public Sub AnAutomatedRoomCardReport_IsBuiltByRoomCards_OnTheGivenConnection()
        Dim tcp As New Sockets.TcpListener(IPAddress.Loopback, 0)
        tcp.Start()
        Dim intConnections As Integer
        Dim worker As New Threading.Thread(
            Sub()
                Try
                    Do
                        tcp.AcceptTcpClient().Close()
                        Threading.Interlocked.Increment(intConnections)
                    Loop
                Catch ex As Exception
                End Try
            End Sub) With {.IsBackground = True}
        worker.Start()
        Dim cnn As New SqlClient.SqlConnection("Data Source=127.0.0.1," & CType(tcp.LocalEndpoint, IPEndPoint).Port & ";Initial Catalog=TELLERA;User ID=u;Password=p;Connect Timeout=1")
        Try
            Using watcher As New MessageWatcher()
                Dim rpt As Object = GetType(Functions).GetMethod("GetActiveReport", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, New Object() {cnn, 4, ReportType.RoomCards, #3/9/2026#, #3/9/2026 11:59:59 PM#, 1})

                ' No server answers, so no report comes back, but RoomCards asked for its setup.
                Assert.Null(rpt)
                Assert.True(intConnections > 0)
                Assert.NotEmpty(watcher.Messages)
            End Using
        Finally
            tcp.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' A no-show run told to use the program's SQL login logs in with that login, not with the Windows
    ''' account, even where the shared flag of the main program says Windows account. The loopback
    ''' host answers the pre-login (no encryption) and keeps the login packet that follows.
    ''' </summary>
    <Fact>
    Public Sub NoShowNotifications_InTELLERAAuthenticationMode_LogInWithTheSQLLogin()
        Common.DataAccessComponent.SQLAuthentication = False
        Dim tcp As New Sockets.TcpListener(IPAddress.Loopback, 0)
        tcp.Start()
        Dim abytLogin() As Byte = {}
        Dim worker As New Threading.Thread(
            Sub()
                Try
                    Using client As Sockets.TcpClient = tcp.AcceptTcpClient()
                        Dim abytBuffer(4095) As Byte
                        client.GetStream().Read(abytBuffer, 0, abytBuffer.Length)
                        Dim abytPreLogin() As Byte = {4, 1, 0, 26, 0, 0, 1, 0, 0, 0, 11, 0, 6, 1, 0, 17, 0, 1, 255, 14, 0, 0, 0, 0, 0, 2}
                        client.GetStream().Write(abytPreLogin, 0, abytPreLogin.Length)
                        abytLogin = abytBuffer.Take(client.GetStream().Read(abytBuffer, 0, abytBuffer.Length)).ToArray()
                    End Using
                Catch ex As Exception
                End Try
            End Sub) With {.IsBackground = True}
        worker.Start()
        Try
            Dim tsk As Task(Of Integer) = Functions.GenerateNoShowNotifications(SMTPMode.Unauthenticated, "localhost", String.Empty, String.Empty, 25, False, "127.0.0.1," & CType(tcp.LocalEndpoint, IPEndPoint).Port, "TELLERA", Functions.DatabaseConnectionMode.TELLERAAuthentication, "desk@example.com", "desk@example.com")

            ' The host closes after the login packet, so the run fails.
            Assert.ThrowsAny(Of Exception)(Sub() tsk.Wait())
            Assert.True(worker.Join(5000))
            ' A login packet (type 0x10) whose OptionFlags2 (byte 8 + 25) lacks fIntSecurity (0x80).
            Assert.True(abytLogin.Length > 33 AndAlso abytLogin(0) = &H10)
            Assert.Equal(0, abytLogin(33) And &H80)
        Finally
            tcp.Stop()
        End Try
    End Sub

End Class
