' Checks the SQL built by the Query Builder edit and view forms, the Analyze form and the
' Dashboard, with each form driven through reflection into its own filter-building methods. The
' forms write into a BrowseFilter that the test creates, and the test reads it back with
' BrowseSqlCheck.CheckedSQL. The Analyze query is taken instead from the request that
' AppFacadeHost captured, and is checked for tables used without a join. Server calls go to
' AppFacadeHost, which answers either with Terms or with nothing. MessageWatcher collects the
' messages the forms report, so a test can require that there were none. Modal dialogs are handled
' by a WinForms timer, or closed after the call returns.
Imports System.Reflection
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' The filters that the Query Builder (edit and view), Analyze and the Dashboard build with their
''' own methods, read back as SQL: each names its columns and joins each table it names.
''' </summary>
Public Class QueryBuilderSqlTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>A domain or term list as the forms' combo boxes hold it.</summary>
    Private Shared Sub Fill(ByVal cbo As System.Windows.Forms.ComboBox, ByVal intSelected As Integer, ParamArray aintIDs() As Integer)
        ' Every row is marked Published 1, and its Description is built from its ID.
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("Description", GetType(String))
        tbl.Columns.Add("ID", GetType(Integer))
        tbl.Columns.Add("Published", GetType(Integer))
        For Each intID As Integer In aintIDs
            tbl.Rows.Add("Item " & intID, intID, 1)
        Next
        cbo.DataSource = New DataView(tbl)
        cbo.DisplayMember = "Description"
        cbo.ValueMember = "ID"
        ' SelectedValue is set last, once the data source and ValueMember are in place, so it
        ' matches on the ID column.
        cbo.SelectedValue = intSelected
    End Sub

    ''' <summary>The term list that the data layer returns for the chosen domain: domain term 7, published.</summary>
    Private Shared Function Terms(ByVal strRequest As String) As String
        ' The same one-row table answers every request. Its DomainTermID 7 matches the
        ' DefaultDomainTermID that the view test sets, and Published 1 makes it a published term.
        Return AppFacadeHost.Table({"Description:System.String", "DomainTermID:System.Int32", "ID:System.Int32", "Published:System.Int32", "Active:System.Int32", "AvailableToUnits:System.Int32", "Start Date:System.DateTime"},
                                   "{""Description"":""Item 7"",""DomainTermID"":7,""ID"":2,""Published"":1,""Active"":1,""AvailableToUnits"":1,""Start Date"":""2024-01-08T00:00:00""}")
    End Function

    <Fact>
    Public Sub EditFormDayFilterNamesTheCourseDateDays()
        ' The test keeps its own reference to the filter handed to the form, so it can read back
        ' whatever the form writes into it.
        Dim objFilter As New BrowseFilter(BrowseMode.Academic)
        ' The day list numbers the days from the server's first day of the week.
        Variables.TELLERASettings.ServerFirstDayOfWeek = 1
        Using watcher As New MessageWatcher()
            Dim frm As New frmDataExtractionEdit(objFilter)
            frm.BindingContext = New BindingContext()
            ' The user picks Monday and Sunday from the day list and presses OK.
            Dim tmr As New Timer With {.Interval = 100}
            ' SetAdvancedFieldFilter opens the list dialog modally, so the user's part runs from a
            ' WinForms timer; its ticks are still handled by the dialog's message loop on the UI
            ' thread.
            AddHandler tmr.Tick, Sub()
                                     For Each frmList As frmBrowseFilterList In Application.OpenForms.OfType(Of frmBrowseFilterList)().ToList()
                                         Dim dgv As DataGridView = CType(frmList.Controls.Find("dgvAvailable", True)(0), DataGridView)
                                         ' A list dialog whose available grid is still empty is
                                         ' left alone until a later tick.
                                         If dgv.Rows.Count = 0 Then Continue For
                                         Dim dvwDays As DataView = CType(dgv.DataSource, DataView)
                                         ' Rows 0 and 6 of the day list are taken; with
                                         ' ServerFirstDayOfWeek 1, the assertions expect these to
                                         ' be Monday and Sunday.
                                         For Each intRow As Integer In {0, 6}
                                             ' The picked days go straight into the dialog's
                                             ' Values table as Description and ID pairs, without
                                             ' using its add buttons.
                                             frmList.Values.Table.Rows.Add(dvwDays(intRow)("Description"), dvwDays(intRow)("ID"))
                                         Next
                                         CType(frmList.Controls.Find("btnOK", True)(0), Button).PerformClick()
                                     Next
                                     ' A field that is no list opens the single-value dialog instead; it is cancelled.
                                     For Each frmValue As frmBrowseFilter In Application.OpenForms.OfType(Of frmBrowseFilter)().ToList()
                                         frmValue.Close()
                                     Next
                                 End Sub
            tmr.Start()
            Invoke(frm, "SetAdvancedFieldFilter", BrowseFieldType.OccurFilter, False)
            ' SetAdvancedFieldFilter has returned by this point, so the timer has no dialogs left
            ' to answer.
            tmr.Stop()
        End Using

        Dim strSQL As String = BrowseSqlCheck.CheckedSQL(objFilter)
        Assert.Contains("tblCampusCourseDates.Monday = 1", strSQL)
        Assert.Contains("tblCampusCourseDates.Sunday = 1", strSQL)
    End Sub

    <Theory>
    <InlineData(BrowseMode.Academic, False, "tblCampusDomain.ID = 3|tblCampusDomainTerm.ID = 7|tblBooking.TimeBookingStart BETWEEN")>
    <InlineData(BrowseMode.Reservation, False, "tblBooking.TimeBookingStart BETWEEN")>
    <InlineData(BrowseMode.Reservation, True, "tblBooking.TimeBookingEnd <=|tblBooking.TimeBookingStart >=")>
    Public Sub ViewFormDateDomainAndTermFiltersNameTheirColumns(ByVal intMode As BrowseMode, ByVal blnStartsOrEnds As Boolean, ByVal strWhere As String)
        Dim objFilter As New BrowseFilter(intMode)
        ' The default term 7 matches the DomainTermID in the Terms answer.
        Variables.TELLERAUser.DefaultDomainTermID = 7
        Using watcher As New MessageWatcher()
            Using New AppFacadeHost(AddressOf Terms)
                Dim frm As New frmDataExtractionView(objFilter)
                ' Shown, so that the academic date boxes it shows for a published term count as
                ' visible.
                frm.Show()
                ' DoEvents runs the messages that Show queued before the menu and date boxes are
                ' set.
                Application.DoEvents()
                ' With this item checked, the date filter becomes an end bound and a start bound
                ' instead of a single BETWEEN on the start, as the third data row expects.
                CType(Member(frm, "_mnuBookingStartsOrEnds").GetValue(frm), MenuItem).Checked = blnStartsOrEnds
                CType(frm.Controls.Find("calDateStart", True)(0), TELLERA.Common.Controls.CalendarDropDown).DateSelected = #3/1/2024#
                CType(frm.Controls.Find("calDateEnd", True)(0), TELLERA.Common.Controls.CalendarDropDown).DateSelected = #3/31/2024#
                CType(frm.Controls.Find("calAcademicStartDate", True)(0), TELLERA.Common.Controls.CalendarDropDown).DateSelected = #1/8/2024#
                CType(frm.Controls.Find("calAcademicEndDate", True)(0), TELLERA.Common.Controls.CalendarDropDown).DateSelected = #5/3/2024#

                ' In Academic mode the domain combo is set to 3 and SetDomain is called, which the
                ' first data row expects as tblCampusDomain.ID = 3 next to tblCampusDomainTerm.ID
                ' = 7. Other modes call SetFilterSimple.
                If intMode = BrowseMode.Academic Then
                    Fill(CType(frm.Controls.Find("cboDomain", True)(0), System.Windows.Forms.ComboBox), 3, 3)
                    Invoke(frm, "SetDomain")
                Else
                    Invoke(frm, "SetFilterSimple")
                End If
            End Using
            ' The collected messages become the assertion's failure text, so a failing run shows
            ' what the form reported.
            Assert.True(watcher.Messages.Count = 0, String.Join(vbNewLine, watcher.Messages))
        End Using

        Dim strSQL As String = BrowseSqlCheck.CheckedSQL(objFilter)
        ' strWhere holds several expected fragments joined by "|". Each one must appear somewhere
        ' in the SQL, in any order.
        For Each strColumn As String In strWhere.Split("|"c)
            Assert.Contains(strColumn, strSQL)
        Next
    End Sub

    <Fact>
    Public Sub AnalyzeDetailsQueryNamesEachColumnAndJoinsItsTables()
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("Count", GetType(Integer))
        tbl.Rows.Add(3)
        ' Parameters comes from a new SqlCommand, so the details query starts with an empty
        ' parameter collection.
        Dim objSettings As New TELLERA.Common.BaseObjects.DXGridSettings With {.IDLevel = AnalysisIDLevel.SecondSub, .StoredProcedure = "AnalysisIDs"}
        objSettings.Parameters = New SqlClient.SqlCommand().Parameters
        ' The host is declared outside the Using so that its Requests can still be read after it
        ' is disposed.
        Dim host As New AppFacadeHost(Function(s) Nothing)
        Using New MessageWatcher()
            Using host
                Dim frm As New frmAnalyze(New DataView(tbl), objSettings)
                frm.Show()
                Application.DoEvents()

                ' The user asks for the details of the summary row.
                Invoke(frm, "GetDetails")
                ' Every form left open, the Analyze form included, is closed before the host is
                ' disposed.
                For Each frmOpen As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    frmOpen.Close()
                Next
            End Using
        End Using

        ' The details query is the one request that sends SQL; the data layer passes it as the
        ' request's Sql value.
        Dim strRequest As String = host.Requests.Single(Function(s) s.Contains("SELECT"))
        Dim strSQL As String = BrowseSqlCheck.SentSQL(strRequest)
        Assert.Contains("tblServiceOrderDetail", strSQL)
        ' The failure message lists the tables that UnopenedTables found, followed by the whole
        ' SQL.
        Assert.True(BrowseSqlCheck.UnopenedTables(strSQL).Count = 0, String.Join(", ", BrowseSqlCheck.UnopenedTables(strSQL)) & vbNewLine & strSQL)
    End Sub

    ''' <summary>The dashboard's filters name their columns; a range without times starts with its first day.</summary>
    <Theory>
    <InlineData(BrowseMode.Reservation, False, "tblReservation.DateAdded BETWEEN")>
    <InlineData(BrowseMode.Reservation, True, "tblBooking.TimeBookingEnd <=|tblBooking.TimeBookingStart >")>
    <InlineData(BrowseMode.Reservation, True, "tblBooking.TimeBookingStart >= '3/1/2024 0:0'")>
    <InlineData(BrowseMode.Academic, False, "tblCampusDomain.ID = 3|tblCampusDomainTerm.ID = 7")>
    Public Sub DashboardQueryFiltersNameTheirColumns(ByVal intMode As BrowseMode, ByVal blnStartsOrEnds As Boolean, ByVal strWhere As String)
        Dim objFilter As New BrowseFilter(intMode)
        Using watcher As New MessageWatcher()
            Using New AppFacadeHost(AddressOf Terms)
                Dim frm As New frmDashboard()
                frm.BindingContext = New BindingContext()
                ' The test's filter is put into objCurrentFilter by reflection, so the SQL read
                ' back afterwards is what the dashboard's own methods wrote.
                Member(frm, "objCurrentFilter").SetValue(frm, objFilter)
                CType(Member(frm, "_mnuBookingStartsOrEnds").GetValue(frm), MenuItem).Checked = blnStartsOrEnds
                ' The third data row expects the start bound at midnight of the start day, since
                ' these dates carry no time.
                CType(frm.Controls.Find("calDateStart", True)(0), TELLERA.Common.Controls.CalendarDropDown).DateSelected = #3/1/2024#
                CType(frm.Controls.Find("calDateEnd", True)(0), TELLERA.Common.Controls.CalendarDropDown).DateSelected = #3/31/2024#

                If intMode = BrowseMode.Academic Then
                    Fill(CType(frm.Controls.Find("cboDomain", True)(0), System.Windows.Forms.ComboBox), 3, 3)
                    Invoke(frm, "SetDomain")
                    ' The term box, chosen again, sets the term through its own handler.
                    Invoke(frm, "cboTerm_SelectionChangeCommitted", Nothing, EventArgs.Empty)
                Else
                    Invoke(frm, "SetFilterSimple")
                End If
            End Using
            Assert.True(watcher.Messages.Count = 0, String.Join(vbNewLine, watcher.Messages))
        End Using

        ' As in the view test, each "|"-separated fragment in strWhere must appear in the filter's
        ' SQL.
        Dim strSQL As String = BrowseSqlCheck.CheckedSQL(objFilter)
        For Each strColumn As String In strWhere.Split("|"c)
            Assert.Contains(strColumn, strSQL)
        Next
    End Sub

End Class
