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
        TestGlobals.NoSavedGrids()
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
    <InlineData(BrowseType.AcademicGeneral)>
    <InlineData(BrowseType.AcademicSchedule)>
    Public Sub DefaultColumnsAndDayFilterNameOnlyJoinedTables(ByVal intType As BrowseType)
        Using New MessageWatcher()
            Dim frm As New frmAcademicBrowse()
            frm.BindingContext = New BindingContext()
            Member(frm, "objFilter").SetValue(frm, New BrowseFilter(BrowseMode.Academic))
            Dim tbl As New DataTable("Data")
            tbl.Columns.Add("Description", GetType(String))
            tbl.Columns.Add("ID", GetType(Integer))
            tbl.Rows.Add(intType.ToString(), CInt(intType))
            Dim mcb As TELLERA.Common.Controls.MenuComboBox = CType(Member(frm, "_mcbBrowse").GetValue(frm), TELLERA.Common.Controls.MenuComboBox)
            mcb.DataSource = New DataView(tbl)
            mcb.ValueMember = "ID"
            mcb.SelectedValue = CInt(intType)
            GetType(frmBrowse).GetMethod("InitializeFilter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)

            Using tmr As New Timer With {.Interval = 50}
                AddHandler tmr.Tick, AddressOf AnswerDayList
                tmr.Start()
                GetType(frmBrowse).GetMethod("SetAdvancedFieldFilter", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(BrowseFieldType), GetType(Boolean)}, Nothing).Invoke(frm, {BrowseFieldType.DayAliasDescription, False})
            End Using

            Dim objFilter As BrowseFilter = CType(Member(frm, "objFilter").GetValue(frm), BrowseFilter)
            Assert.Equal(7, objFilter.Fields.Cast(Of BrowseField)().Count(Function(f) f.AdvancedFilter))
            Dim strSQL As String = BrowseSqlCheck.CheckedSQL(objFilter)
            Assert.Contains("tblCampusCourseDates.Monday = 1", strSQL)
        End Using
    End Sub

End Class
