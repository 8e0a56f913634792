Imports TELLERA.Reports

''' <summary>
''' The report setups' rules that need no server: the calendar's date range, the reporting period
''' of the report comment, the menu entry that opens a setup form, and the connection that a
''' setup built on one reads through.
''' </summary>
Public Class ReportSetupTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Calendar_WithoutItsForm_WidensTheDatesToTheWeeksAroundTheMonths()
        Using watcher As New MessageWatcher()
            Dim objCalendar As New Calendar()
            objCalendar.StartDate = #3/17/2026#
            objCalendar.EndDate = #3/20/2026#

            ' The query goes to the data layer, whose server does not answer: the failed
            ' connection is reported and no report comes back, but the dates are widened before
            ' the query.
            Assert.Null(objCalendar.GetReport())
            Assert.NotEmpty(watcher.Messages)

            ' March 1, 2026 is a Sunday, the first day of the week, so the start moves back a
            ' whole week. April 1 is a Wednesday: the end moves 6 - 4 + 35 days past it, to 23:59.
            Assert.Equal(#2/22/2026#, objCalendar.StartDate)
            Assert.Equal(#5/8/2026 11:59:00 PM#, objCalendar.EndDate)
        End Using
    End Sub

    <Fact>
    Public Sub NoShowReport_CommentGivesTheReportingPeriod_OneDateWhenStartAndEndFallOnOneDay()
        Dim frmBase As New Form With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim objSetup As New NoShowReport()
            objSetup.ShowForm(frmBase)
            objSetup.FormatID = 1

            objSetup.StartDate = #3/2/2026 8:00:00 AM#
            objSetup.EndDate = #3/2/2026 5:00:00 PM#
            Assert.Equal("Reporting Period: 3/2/2026", ReportComment(objSetup.GetReport()))

            objSetup.EndDate = #3/6/2026#
            Assert.Equal("Reporting Period: 3/2/2026 thru 3/6/2026", ReportComment(objSetup.GetReport()))
            objSetup.Form.Close()
        End Using
        frmBase.Close()
    End Sub

    ''' <summary>
    ''' A one-date setup hides its end-date box: the filter ends on the start date's day, not on
    ''' whatever the hidden box still holds.
    ''' </summary>
    <Fact>
    Public Sub NoShowReport_FilterOfAOneDateSetup_EndsOnItsStartDate()
        Dim frmBase As New Form With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            Dim objSetup As New NoShowReport()
            objSetup.ShowForm(frmBase)
            Dim frmSetup As frmReportSetupNoOptions = CType(objSetup.Form, frmReportSetupNoOptions)
            frmSetup.calDateStart.DateSelected = #3/2/2026#
            frmSetup.calDateEnd.DateSelected = #3/9/2026#

            GetType(Common.BaseObjects.ReportSetupForm).GetMethod("SetFilter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmSetup, Nothing)
            Assert.Equal(#3/2/2026#, objSetup.StartDate)
            Assert.Equal(#3/2/2026 11:59:00 PM#, objSetup.EndDate)
            frmSetup.Close()
        End Using
        frmBase.Close()
    End Sub

    ''' <summary>
    ''' A setup form opened with SettingsOnly saves the settings and builds no report. The setup
    ''' is a memorized one that is only run, whose settings are not written back, so no server is
    ''' asked before the report would be built.
    ''' </summary>
    <Fact>
    Public Sub NoShowReport_SetupOpenedWithSettingsOnly_BuildsNoReport()
        Dim frmBase As New Form With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            Dim objSetup As New NoShowReport With {.UseBuildings = False, .UseStatuses = False, .ReportSetupID = 7, .Memorized = True, .IsNew = False}
            objSetup.ShowForm(frmBase)
            objSetup.Form.SettingsOnly = True
            ' The lists that the setup and its form read are reported missing; SetReport asks nothing.
            watcher.Messages.Clear()

            Dim blnSet As Boolean = CBool(GetType(Common.BaseObjects.ReportSetupForm).GetMethod("SetReport", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(objSetup.Form, New Object() {False}))
            Assert.True(blnSet)
            Assert.Null(objSetup.Form.Report)
            Assert.Empty(watcher.Messages)
            objSetup.Form.Close()
        End Using
        frmBase.Close()
    End Sub

    Private Shared Function ReportComment(ByVal rpt As DataDynamics.ActiveReports.ActiveReport) As String
        Return rpt.Sections("PageHeader").Controls.OfType(Of DataDynamics.ActiveReports.TextBox)().First(Function(txt) txt.Name = "txtReportComment").Text
    End Function

    <Fact>
    Public Sub RunReport_OpensTheSetupFormOfTheMenuEntryInTheBaseScreen()
        Dim frmBase As New Form With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Functions.RunReport("Reports", "NoShowReport", frmBase)
            Application.DoEvents()

            Dim frmSetup As Form = frmBase.MdiChildren.Single()
            Assert.IsType(Of frmReportSetupNoOptions)(frmSetup)
            Assert.True(frmSetup.Visible)
            frmSetup.Close()
        End Using
        frmBase.Close()
    End Sub

    ''' <summary>
    ''' A run whose data cannot be read gives no report, not one that shows the rows of the run
    ''' before. The data comes from a loopback host in the place of the server.
    ''' </summary>
    <Fact>
    Public Sub ReservationSummary_RunWhoseDataFails_GivesNoReport_NotTheRowsOfTheRunBefore()
        Dim frmBase As New Form With {.IsMdiContainer = True}
        Dim strReservations As String = AppFacadeHost.Table({"ReservationID:System.Int32", "FirstBooking:System.DateTime", "GroupName:System.String"},
                                                            "{""ReservationID"":12,""FirstBooking"":""2026-03-02T09:00:00"",""GroupName"":""Drama Club""}")
        Dim strUDFs As String = AppFacadeHost.Table({"Sequence:System.Int32", "Field:System.String"})
        Using watcher As New MessageWatcher()
            Dim objSetup As New ReservationSummary()
            objSetup.ShowForm(frmBase)
            objSetup.FormatID = ReservationSummary.ReportFormats.Standard
            Using host As New AppFacadeHost(Function(r) If(r.Contains("GetDataSet"), AppFacadeHost.DataSet(strReservations, strUDFs), Nothing))
                Assert.Equal(1, CType(objSetup.GetReport().DataSource, DataView).Count)

                host.StatusCode = 500
                Assert.Null(objSetup.GetReport())
            End Using
            objSetup.Form.Close()
        End Using
        frmBase.Close()
    End Sub

    ''' <summary>
    ''' A setup built on a given connection, as the automated reports build it, reads its data
    ''' through that connection, not through a reporting database connection that an earlier
    ''' report left set.
    ''' </summary>
    <Fact>
    Public Sub RoomUtilizationByHour_BuiltOnAConnection_ReadsItsDataThroughIt_NotThroughAReportingConnectionLeftSet()
        Dim tcp As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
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
        Dim tblSettings As New DataTable("Data")
        tblSettings.Columns.Add("FieldName", GetType(String))
        tblSettings.Columns.Add("FieldValue", GetType(String))
        Try
            Using watcher As New MessageWatcher()
                Dim objSetup As New RoomUtilizationByHour(0, New SqlClient.SqlConnection("Data Source=localhost," & CType(tcp.LocalEndpoint, Net.IPEndPoint).Port & ";Initial Catalog=TELLERA;User ID=u;Password=p;Connect Timeout=1;Pooling=false"))
                objSetup.Settings = New DataView(tblSettings)
                objSetup.FormatID = RoomUtilizationByHour.CustomFormats.DetailByBuilding
                ' The reporting database of an earlier report; no server answers there.
                Common.DataAccessComponent.ReportingDatabaseConnection = New SqlClient.SqlConnection("Data Source=localhost,1;Initial Catalog=Reporting;User ID=u;Password=p;Connect Timeout=1")
                Dim intBefore As Integer = intConnections

                objSetup.GetReport()
                Assert.True(Threading.SpinWait.SpinUntil(Function() intConnections > intBefore, 2000))
            End Using
        Finally
            Common.DataAccessComponent.ReportingDatabaseConnection = Nothing
            tcp.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' In the by-building format with charts, each chart reloads the rows of one building; the
    ''' analysis drill-down keeps the parameters of the main report, all buildings (-1).
    ''' </summary>
    <Theory>
    <InlineData(GetType(EventTypeAnalysis), "@BuildingID")>
    <InlineData(GetType(ReservationSourceAnalysis), "@ChartBuildingID")>
    Public Sub AnalysisByBuildingWithCharts_KeepsAllBuildings_NotTheLastChartsBuilding(ByVal typReport As Type, ByVal strParameter As String)
        Dim strRows As String = AppFacadeHost.Table({"BuildingID:System.Int32", "BuildingDescription:System.String", "Building:System.String", "EventTypeDescription:System.String", "ReservationSourceDescription:System.String"},
            "{""BuildingID"":3,""BuildingDescription"":""North Hall"",""Building"":""North Hall"",""EventTypeDescription"":""Lecture"",""ReservationSourceDescription"":""Web""}",
            "{""BuildingID"":8,""BuildingDescription"":""South Hall"",""Building"":""South Hall"",""EventTypeDescription"":""Lecture"",""ReservationSourceDescription"":""Web""}")
        Dim tblSettings As New DataTable("Data")
        tblSettings.Columns.Add("FieldName", GetType(String))
        tblSettings.Columns.Add("FieldValue", GetType(String))
        tblSettings.Rows.Add("DisplayChart", "-1")
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) If(r.Contains("tellera_RPT_" & typReport.Name), strRows, Nothing))
            Dim objSetup As Common.BaseObjects.ReportSetup = CType(Activator.CreateInstance(typReport), Common.BaseObjects.ReportSetup)
            objSetup.Settings = New DataView(tblSettings)
            objSetup.FormatID = 2
            objSetup.GetReport()
            Assert.Equal(2, objSetup.MergeReports.Count)
            Assert.Equal(-1, CInt(objSetup.AnalysisSettings.Parameters(strParameter).Value))
        End Using
    End Sub

End Class
