Imports TELLERA.Campus
Imports TELLERA.Common

''' <summary>
''' The status filter of the campus sync screens: frmSyncBase binds LocalList.CampusStatuses and
''' picks (all); each screen's SetItems filters its list on the row picked. The list comes from the
''' campus web service and the import procedure, which do not answer here, so the rows they return
''' stand in the screen's cache before it opens.
''' </summary>
Public Class SyncScreenTests

    Public Sub New()
        TestGlobals.SetUp()
        NoSavedGrids()
    End Sub

    <Theory>
    <InlineData(GetType(frmSyncBuildings))>
    <InlineData(GetType(frmSyncInstructors))>
    <InlineData(GetType(frmSyncUnits))>
    Public Sub StatusFilter_OpensOnAll_AndAnyNotSynchronizedLeavesOutTheSynchronized(ByVal typForm As Type)
        Dim tbl As New DataTable("Data")
        For Each strColumn As String In {"Status", "SISCode", "SISName", "Code", "Name", "ID"}
            tbl.Columns.Add(strColumn)
        Next
        For Each intStatus As Common.Constants.CampusStatus In {Common.Constants.CampusStatus.Synchronized, Common.Constants.CampusStatus.New, Common.Constants.CampusStatus.DoNotImport}
            tbl.Rows.Add(Globals.Functions.GetCampusStatus(intStatus), "C", "N", "C", "N", tbl.Rows.Count + 1)
        Next
        Using watcher As New MessageWatcher()
            Using frm As Form = CType(Activator.CreateInstance(typForm), Form)
                FormReflection.Member(frm, "dvwItems").SetValue(frm, New DataView(tbl))
                frm.Show()
                Dim cbo As TELLERA.Common.Controls.ComboBox = FormReflection.Find(Of TELLERA.Common.Controls.ComboBox)(frm, "cboStatus")
                Dim dgv As DataGridView = FormReflection.Find(Of DataGridView)(frm, "dgvItems")
                Assert.Equal("(all)", cbo.Text)
                Assert.Equal(3, CType(dgv.DataSource, DataView).Count)
                cbo.SelectedIndex = cbo.FindStringExact("(any not synchronized)")
                FormReflection.Invoke(frm, "cboStatus_SelectionChangeCommitted", cbo, EventArgs.Empty)
                Assert.Equal({"Do Not Import", "New"}, CType(dgv.DataSource, DataView).Cast(Of DataRowView).Select(Function(drv) CStr(drv("Status"))).OrderBy(Function(s) s))
                Assert.Empty(watcher.Messages)
            End Using
        End Using
    End Sub

End Class
