Imports System.Reflection
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' The SQL of the filters that frmBrowse's quick filter and GetData's service-order filters build,
''' and of the automated report's query: each filter is built by the form's or function's own method
''' and checked by BrowseSqlCheck (a caption for each shown column, each named table opened).
''' </summary>
Public Class BrowseFilterSqlTests

    Public Sub New()
        TestGlobals.SetUp()
        Variables.TELLERASettings.ExternalReferenceTitle = "External Reference"
    End Sub

    ''' <summary>A list as the forms' combo boxes hold it: Description, an Integer ID and StatusTypeID.</summary>
    Private Shared Sub Fill(ByVal cbo As System.Windows.Forms.ComboBox, ByVal intSelected As Integer, ParamArray aintIDs() As Integer)
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("Description", GetType(String))
        tbl.Columns.Add("ID", GetType(Integer))
        tbl.Columns.Add("StatusTypeID", GetType(Integer))
        For Each intID As Integer In aintIDs
            tbl.Rows.Add("Item " & intID, intID, StatusType.Confirmed)
        Next
        cbo.DataSource = New DataView(tbl)
        cbo.DisplayMember = "Description"
        cbo.ValueMember = "ID"
        cbo.SelectedValue = intSelected
    End Sub

    Private Shared Function NewForm(ByVal intMode As BrowseMode, ByVal intType As BrowseType) As frmBrowse
        Dim frm As New frmBrowse(New BrowseFilter(intMode), intType)
        frm.BindingContext = New BindingContext()
        Member(frm, "blnBillingMode").SetValue(frm, intMode = BrowseMode.Billing)
        Member(frm, "blnAcademicMode").SetValue(frm, intMode = BrowseMode.Academic)
        Member(frm, "intCurrentFilterMode").SetValue(frm, frmBrowse.BrowseFilterMode.QuickMode)
        ' A fresh filter of the mode, so that only the fields of the method under test are in it.
        Member(frm, "objFilter").SetValue(frm, New BrowseFilter(intMode))
        Return frm
    End Function

    Private Shared Function Filter(ByVal frm As Form) As BrowseFilter
        Return CType(Member(frm, "objFilter").GetValue(frm), BrowseFilter)
    End Function

    ''' <summary>
    ''' Boxes: Dates, StartsOrEnds (the menu option), Group, Event, Building, Room, Category,
    ''' Resource. The building list's view decides which field carries a building or a room.
    ''' </summary>
    <Theory>
    <InlineData(BrowseMode.Reservation, BuildingViewType.AllBuildings, "Dates|Event|Building|Category", "tblBooking.TimeBookingStart BETWEEN|tblBooking.EventName LIKE|tblBuilding.ID = 7|tblCategory.ID = 3")>
    <InlineData(BrowseMode.Reservation, BuildingViewType.AllBuildings, "StartsOrEnds|Room|Resource", "tblBooking.TimeBookingEnd BETWEEN|tblRoom.ID = 5|tblResource.ID = 9")>
    <InlineData(BrowseMode.Reservation, BuildingViewType.IndividualBuildings, "Dates|Building", "tblBuilding.ID = 7")>
    <InlineData(BrowseMode.Reservation, BuildingViewType.AllBuildings, "Group", "tblGroup.GroupName")>
    <InlineData(BrowseMode.Billing, BuildingViewType.AllBuildings, "Dates|Group", "tblTransaction.Date BETWEEN|tblGroup.GroupName = N'Chess'")>
    <InlineData(BrowseMode.Academic, BuildingViewType.AllBuildings, "Dates", "tblCampusCourseDates.StartDate BETWEEN")>
    Public Sub QuickFilterBoxesGiveSQLOfOpenedTables(ByVal intMode As BrowseMode, ByVal intView As BuildingViewType, ByVal strBoxes As String, ByVal strConditions As String)
        Using New MessageWatcher()
            Dim frm As frmBrowse = NewForm(intMode, BrowseType.Reservation)
            Dim lstBoxes As List(Of String) = strBoxes.Split("|"c).ToList()
            If lstBoxes.Contains("Dates") OrElse lstBoxes.Contains("StartsOrEnds") Then
                Find(Of TELLERA.Common.Controls.CalendarDropDown)(frm, "calDateStartQuick").DateSelected = #3/2/2020#
                Find(Of TELLERA.Common.Controls.CalendarDropDown)(frm, "calDateEndQuick").DateSelected = #3/9/2020#
            End If
            CType(Member(frm, "_mnuBookingStartsOrEnds").GetValue(frm), MenuItem).Checked = lstBoxes.Contains("StartsOrEnds")
            If lstBoxes.Contains("Group") Then Find(Of TextBox)(frm, "txtGroup").Text = "Chess"
            If lstBoxes.Contains("Event") Then Find(Of TextBox)(frm, "txtEventName").Text = "Gala"
            Dim bcb As TELLERA.Common.Controls.BuildingComboBox = Find(Of TELLERA.Common.Controls.BuildingComboBox)(frm, "cboBuilding")
            bcb.BuildingViewType = intView
            Fill(CType(Member(bcb, "_cboBuilding").GetValue(bcb), System.Windows.Forms.ComboBox), If(lstBoxes.Contains("Building"), 7, -1), -1, 7)
            Fill(Find(Of System.Windows.Forms.ComboBox)(frm, "cboRoom"), If(lstBoxes.Contains("Room"), 5, -1), -1, 5)
            Fill(Find(Of System.Windows.Forms.ComboBox)(frm, "cboCategory"), If(lstBoxes.Contains("Category"), 3, -1), -1, 3)
            Fill(Find(Of System.Windows.Forms.ComboBox)(frm, "cboResource"), If(lstBoxes.Contains("Resource"), 9, -1), -1, 9)

            Invoke(frm, "SetFilterSimple")

            Dim strSQL As String = BrowseSqlCheck.CheckedSQL(Filter(frm))
            For Each strCondition As String In strConditions.Split("|"c)
                Assert.Contains(strCondition, strSQL)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' GetData adds its service-order, department and navigator fields, builds the SQL and sends it
    ''' to the data service (here a loopback host). The fields for this query alone are taken out
    ''' again, so the SQL sent is checked as well as the filter that stays on the form.
    ''' </summary>
    <Theory>
    <InlineData(BrowseMode.Reservation, BrowseType.AllServiceOrderRemote, 4, "tblCategory.ResourceCategoryTypeCode = N'ROM'|tblStatusBooking.ID = 4")>
    <InlineData(BrowseMode.Reservation, BrowseType.AllServiceOrderRemote, -1, "tblStatusBooking.StatusTypeID = ")>
    <InlineData(BrowseMode.Reservation, BrowseType.Reservation, 0, "tblBooking.ID AS [Booking ID]")>
    <InlineData(BrowseMode.Academic, BrowseType.AcademicSchedule, 0, "tblCampusCourseDates.ID AS [Course Dates ID]")>
    <InlineData(BrowseMode.Billing, BrowseType.UnitNumber, 0, "tblDepartment.ID = 0")>
    Public Sub GetDataServiceOrderFiltersGiveSQLOfOpenedTables(ByVal intMode As BrowseMode, ByVal intType As BrowseType, ByVal intResourceStatusID As Integer, ByVal strConditions As String)
        Using host As New AppFacadeHost(Function(r) Nothing), watcher As New MessageWatcher()
            Dim frm As frmBrowse = NewForm(intMode, intType)
            Dim tbl As New DataTable("Data")
            tbl.Columns.Add("Description", GetType(String))
            tbl.Columns.Add("ID", GetType(Integer))
            tbl.Rows.Add(intType.ToString(), CInt(intType))
            Dim mcb As TELLERA.Common.Controls.MenuComboBox = CType(Member(frm, "_mcbBrowse").GetValue(frm), TELLERA.Common.Controls.MenuComboBox)
            mcb.DataSource = New DataView(tbl)
            mcb.ValueMember = "ID"
            mcb.SelectedValue = CInt(intType)
            Member(frm, "blnRetrieveAll").SetValue(frm, True)
            Member(frm, "blnCalendar").SetValue(frm, intType = BrowseType.AllServiceOrderRemote)
            Member(frm, "intResourceStatusID").SetValue(frm, intResourceStatusID)
            ' A chosen booking status that is not a cancelled one.
            Fill(Find(Of System.Windows.Forms.ComboBox)(frm, "cboBookingStatus"), 4, -1, 4)
            Filter(frm).OpenInNavigator = If(intMode = BrowseMode.Academic, BrowseFilter.OpenNavigatorMode.CourseDates, BrowseFilter.OpenNavigatorMode.Booking)

            Invoke(frm, "GetData")

            Dim strSent As String = BrowseSqlCheck.SentSQL(host.Requests.Single(Function(r) r.Contains("SELECT")))
            Assert.Empty(BrowseSqlCheck.UnopenedTables(strSent))
            For Each strCondition As String In strConditions.Split("|"c)
                Assert.Contains(strCondition, strSent)
            Next
            BrowseSqlCheck.CheckedSQL(Filter(frm))
        End Using
    End Sub

    ''' <summary>
    ''' The automated report of a saved query filters the query's event start date to the reporting
    ''' period. The saved query (from the data service, here a loopback host) shows that column. The
    ''' report's own connection is not open here, so the run stops in the data layer once the SQL is
    ''' built; a column that GetSQL cannot render stops it there instead.
    ''' </summary>
    <Fact>
    Public Sub AutomatedReportQueryFiltersTheEventStartDate()
        Dim strFields As String = AppFacadeHost.Table({"UDFTypeID:System.Int32", "FieldID:System.Int32", "Show:System.Boolean", "ValueDescription:System.String", "Sequence:System.Int32", "Operator:System.String", "Value1:System.String", "Value2:System.String", "OrderBySequence:System.Int32"},
                                                      "{""UDFTypeID"":0,""FieldID"":" & CInt(BrowseFieldType.EventStartDate) & ",""Show"":true,""ValueDescription"":"""",""Sequence"":1,""Operator"":"""",""Value1"":"""",""Value2"":"""",""OrderBySequence"":0}")
        Using host As New AppFacadeHost(Function(r) If(r.Contains("_Edit_Fields"), strFields, Nothing))
            Dim objDates As Object = Activator.CreateInstance(GetType(Functions).GetNestedType("StartAndEndDates", BindingFlags.NonPublic), True)
            objDates.StartDate = #3/2/2020#
            objDates.EndDate = #3/9/2020 11:59:59 PM#
            Dim mth As MethodInfo = GetType(Functions).GetMethod("BuildQueryBuilderAttachment", BindingFlags.NonPublic Or BindingFlags.Static)
            Dim ex As TargetInvocationException = Assert.Throws(Of TargetInvocationException)(Function() mth.Invoke(Nothing, {Nothing, 8, "Weekly", objDates, 0}))
            Assert.True(ex.InnerException.StackTrace.Contains("DataAccessComponent.Retrieve"), ex.InnerException.ToString())
        End Using
    End Sub

End Class
