Imports TELLERA.Configuration

''' <summary>
''' The Web Template's LDAP Groups tab: Add Selected and Remove Selected move the highlighted
''' group in and out of the selected list. The groups come from the directory, which is off here,
''' so two are put in the list that FillLDAPGroups loads (each move reloads it, empty). Without the
''' user's saved grid layouts (read at log-in) the grids report an error, so an empty set stands in.
''' </summary>
Public Class WebTemplateEditTests

    Public Sub New()
        TestGlobals.SetUp()
        NoSavedGrids()
    End Sub

    <Fact>
    Public Sub LDAPGroups_AddAndRemoveSelected_MoveTheHighlightedGroup()
        Using host As New AppFacadeHost(Function(r) Nothing), watcher As New MessageWatcher()
            Using frm As New frmWebTemplateEdit(New WebTemplate())
                frm.BindingContext = New BindingContext
                Invoke(frm, "FillLDAPGroups", True)
                Dim dvwAvailable As DataView = CType(Member(frm, "dvwAttendeesAvailable").GetValue(frm), DataView)
                dvwAvailable.Table.Rows.Add("Faculty", "F-2", 0)
                dvwAvailable.Table.Rows.Add("Staff", "S-1", 0)
                Dim dgvAvailable As DataGridView = CType(Member(frm, "_dgvAvailable").GetValue(frm), DataGridView)
                Dim dgvSelected As DataGridView = CType(Member(frm, "_dgvSelected").GetValue(frm), DataGridView)

                dgvAvailable.Rows(1).Selected = True
                Invoke(frm, "btnAddSelected_Click", Member(frm, "_btnAddSelected").GetValue(frm), EventArgs.Empty)
                Assert.Equal("S-1", CStr(Assert.Single(dgvSelected.Rows.Cast(Of DataGridViewRow)).Cells(1).Value))

                dgvSelected.Rows(0).Selected = True
                Invoke(frm, "btnRemoveSelected_Click", Member(frm, "_btnRemoveSelected").GetValue(frm), EventArgs.Empty)
                Assert.Equal(0, dgvSelected.Rows.Count)
                Assert.Empty(watcher.Messages)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The Registry tab lists the rows of the template's mode: after Request, a mode without its own
    ''' set (Self Serve) lists every row again, and a search then narrows them.
    ''' </summary>
    <Fact>
    Public Sub Registry_ModeChangedFromRequestToSelfServe_ListsEveryRowAgain()
        Using host As New AppFacadeHost(Function(r) Nothing), watcher As New MessageWatcher()
            Using frm As New frmWebTemplateEdit(New WebTemplate())
                frm.BindingContext = New BindingContext
                Dim dtbRegistry As New DataTable("Data")
                dtbRegistry.Columns.Add("WebTemplateMode", GetType(Integer))
                dtbRegistry.Columns.Add("Area", GetType(String))
                dtbRegistry.Columns.Add("Description", GetType(String))
                dtbRegistry.Rows.Add(2, "Booking", "Approval note")
                dtbRegistry.Rows.Add(3, "Booking", "Calendar colour")
                dtbRegistry.Rows.Add(-1, "General", "Site title")
                Dim dvwRegistry As New DataView(dtbRegistry)
                Member(frm, "dvwRegistry").SetValue(frm, dvwRegistry)
                Dim cboArea As TELLERA.Common.Controls.ComboBox = CType(Member(frm, "_cboArea").GetValue(frm), TELLERA.Common.Controls.ComboBox)
                TELLERA.Common.BaseObjects.Functions.SetAreas(dvwRegistry, cboArea)
                Dim cboMode As TELLERA.Common.Controls.ComboBox = CType(Member(frm, "_cboMode").GetValue(frm), TELLERA.Common.Controls.ComboBox)
                cboMode.DataSource = TELLERA.Common.LocalList.WebTemplateModes(False, False, True)

                cboMode.SelectedValue = TELLERA.Common.Constants.WebTemplateMode.Request
                Invoke(frm, "FillRegistry")
                Assert.Equal(1, dvwRegistry.Count)

                cboMode.SelectedValue = TELLERA.Common.Constants.WebTemplateMode.Reserve
                Invoke(frm, "FillRegistry")
                Assert.Equal(3, dvwRegistry.Count)
                frm.Controls.Find("txtSearchParameters", True)(0).Text = "Site"
                Assert.Equal(1, dvwRegistry.Count)
                Assert.Empty(watcher.Messages)
            End Using
        End Using
    End Sub

End Class
