Imports TELLERA.Campus

''' <summary>
''' The date range of the room utilization by hour setup follows the term picked for the domain.
''' The form's lists come from the loopback App Facade host, which answers the term list with the row
''' made here; the domain list is bound by the test.
''' </summary>
Public Class ReportSetupDateRangeTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub RoomUtilizationByHour_ChangingTheDomain_TakesTheDatesOfItsTerm()
        Dim strTerms As String = AppFacadeHost.Table({"Description:System.String", "ID:System.Int32", "DomainTermID:System.Int32", "Published:System.Int32", "ScenarioID:System.Int32", "Active:System.Int32", "AvailableToUnits:System.Int32", "Start Date:System.DateTime", "EndDate:System.DateTime"},
                                                     "{""Description"":""Spring"",""ID"":5,""DomainTermID"":9,""Published"":0,""ScenarioID"":0,""Active"":1,""AvailableToUnits"":1,""Start Date"":""2026-01-12T00:00:00"",""EndDate"":""2026-05-01T00:00:00""}")
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) If(r.Contains("tellera_CAM_List_Terms"), strTerms, AppFacadeHost.Table({"Description:System.String", "ID:System.Int32"}))),
              frm As New frmReportSetupRoomUtilizationByHour(New ReportSetupCampus)
            frm.Show()
            Dim tblDomains As New DataTable("Data")
            tblDomains.Columns.Add("Description", GetType(String))
            tblDomains.Columns.Add("ID", GetType(Integer))
            tblDomains.Rows.Add("Main Campus", 2)
            Dim cboDomain As TELLERA.Common.Controls.ComboBox = FormReflection.Find(Of TELLERA.Common.Controls.ComboBox)(frm, "cboDomain")
            cboDomain.DataSource = New DataView(tblDomains)
            cboDomain.DisplayMember = "Description"
            cboDomain.ValueMember = "ID"
            cboDomain.SelectedValue = 2
            Dim calStart As TELLERA.Common.Controls.CalendarDropDown = FormReflection.Find(Of TELLERA.Common.Controls.CalendarDropDown)(frm, "calDateStart")
            Dim calEnd As TELLERA.Common.Controls.CalendarDropDown = FormReflection.Find(Of TELLERA.Common.Controls.CalendarDropDown)(frm, "calDateEnd")
            calStart.DateSelected = #6/1/2025#
            calEnd.DateSelected = #8/1/2025#

            FormReflection.Invoke(frm, "cboDomain_SelectionChangeCommitted", cboDomain, EventArgs.Empty)

            Assert.Equal(#1/12/2026#, calStart.DateSelected)
            Assert.Equal(#5/1/2026#, calEnd.DateSelected)
        End Using
    End Sub

End Class
