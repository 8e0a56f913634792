Imports System.Reflection
Imports TELLERA.Campus
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' The SQL of the academic browser's filter: the default columns of each academic browse type,
''' with a day of the week chosen through the advanced filter's list window.
''' </summary>
Public Class AcademicBrowseSqlTests

    Public Sub New()
        TestGlobals.SetUp()
        TELLERA.Common.Globals.Variables.TELLERASettings.ServerFirstDayOfWeek = 1
        TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular = "Group"
        NoSavedGrids()
    End Sub

    ''' <summary>
    ''' Adds every day in the list window that the advanced filter opens and presses OK; any other
    ''' window the filter opens is closed.
    ''' </summary>
    Private Shared Sub AnswerDayList(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If frm.Modal AndAlso frm.Visible Then
                If TypeOf frm Is frmBrowseFilterList Then
                    CType(frm.Controls.Find("btnAddAll", True)(0), Button).PerformClick()
                    CType(frm.Controls.Find("btnOK", True)(0), Button).PerformClick()
                End If
                frm.Close()
            End If
        Next
    End Sub

    <Theory>
    <InlineData("Courses")>
    <InlineData("Course Dates")>
    Public Sub DefaultColumnsAndDayFilterNameOnlyJoinedTables(ByVal strRow As String)
        Using New MessageWatcher()
            Dim frm As New frmAcademicBrowse()
            frm.BindingContext = New BindingContext()
            Member(frm, "objFilter").SetValue(frm, New BrowseFilter(BrowseMode.Academic))
            ' The browse-type combo holds the form's own rows (the server, here the loopback host,
            ' adds no saved query), with the chosen one selected.
            Dim mcb As TELLERA.Common.Controls.MenuComboBox = CType(Member(frm, "_mcbBrowse").GetValue(frm), TELLERA.Common.Controls.MenuComboBox)
            Using New AppFacadeHost(Function(r) AppFacadeHost.Table({"Description:System.String", "ID:System.Int32", "Active:System.Int32", "DisplayInBrowser:System.Int32", "FilterType:System.Int32"}))
                mcb.DataSource = frm.BrowseTypes()
            End Using
            mcb.ValueMember = "ID"
            mcb.SelectedValue = CType(mcb.DataSource, DataView).Cast(Of DataRowView)().First(Function(r) CStr(r("Description")) = strRow)("ID")
            GetType(frmBrowse).GetMethod("InitializeFilter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)

            Using tmr As New Timer With {.Interval = 50}
                AddHandler tmr.Tick, AddressOf AnswerDayList
                tmr.Start()
                GetType(frmBrowse).GetMethod("SetAdvancedFieldFilter", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(BrowseFieldType), GetType(Boolean)}, Nothing).Invoke(frm, {BrowseFieldType.DayAliasDescription, False})
            End Using

            Dim objFilter As BrowseFilter = CType(Member(frm, "objFilter").GetValue(frm), BrowseFilter)
            ' The row's default columns, and the seven days as advanced filters.
            Assert.NotEmpty(objFilter.Fields.Cast(Of BrowseField)().Where(Function(f) f.Show))
            Assert.Equal(7, objFilter.Fields.Cast(Of BrowseField)().Count(Function(f) f.AdvancedFilter))
            Dim strSQL As String = BrowseSqlCheck.CheckedSQL(objFilter)
            Assert.Contains("tblCampusCourseDates.Monday = 1", strSQL)
        End Using
    End Sub

End Class
