Imports TELLERA.Reservations

''' <summary>
''' The Navigator Tools' list of resources to add: removing resources also removes the sub-item
''' choices recorded for them.
''' </summary>
Public Class NavigatorToolsResourceTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub RemoveAll_RemovesEveryResource_AndTheirSubItems()
        Using watcher As New MessageWatcher(), frm As New frmNavigatorTools()
            ' The category's resources are loaded and no grouping is picked.
            Dim dtbAvailable As New DataTable()
            dtbAvailable.Columns.Add("Description", GetType(String))
            FormReflection.Member(frm, "dvwResources").SetValue(frm, New DataView(dtbAvailable))
            Dim dtbGroups As New DataTable()
            dtbGroups.Columns.Add("ID", GetType(Integer))
            dtbGroups.Rows.Add(-1)
            Dim cboGrouping As ComboBox = FormReflection.Find(Of ComboBox)(frm, "cboResourceGrouping")
            cboGrouping.DataSource = dtbGroups
            cboGrouping.ValueMember = "ID"
            ' The form builds its selected-resources table and sub-item set on the first visit.
            FormReflection.Invoke(frm, "SetResources")
            Dim dtbResources As DataTable = CType(FormReflection.Member(frm, "dvwResourcesSelected").GetValue(frm), DataView).Table
            Dim dtbSubItems As DataTable = CType(FormReflection.Member(frm, "dstSelections").GetValue(frm), DataSet).Tables(0)
            ' Two resources, each with a sub-item chosen.
            For intID As Integer = 1 To 2
                Dim drw As DataRow = dtbResources.NewRow()
                drw("ID") = intID
                drw("Sequence") = intID
                dtbResources.Rows.Add(drw)
                dtbSubItems.Rows.Add(intID, 10 + intID)
            Next

            FormReflection.Invoke(frm, "btnResourceRemoveAll_Click", frm, EventArgs.Empty)

            Assert.Empty(watcher.Messages)
            Assert.Equal(0, dtbResources.Rows.Count)
            Assert.Equal(0, dtbSubItems.Rows.Count)
        End Using
    End Sub

End Class
