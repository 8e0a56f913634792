Imports TELLERA.Campus

''' <summary>
''' The units browse under Xvfb, its domain and unit lists read through a loopback App Facade host:
''' Delete follows the selected unit's allow-delete flag (the fifth column of the list).
''' </summary>
Public Class UnitBrowseTests

    Public Sub New()
        TestGlobals.SetUp()
        NoSavedGrids()
    End Sub

    Private Shared Function Reply(ByVal strRequest As String) As String
        If strRequest.Contains("tellera_CAM_List_Domains") Then
            Return AppFacadeHost.Table({"ID:System.Int32", "Description:System.String"}, "{""ID"":1,""Description"":""Main""}")
        ElseIf strRequest.Contains("tellera_CAM_List_Units") Then
            Return AppFacadeHost.Table({"UnitCode:System.String", "Description:System.String", "ID:System.Int32", "DomainID:System.Int32", "AllowDelete:System.Int32"},
                                       "{""UnitCode"":""ART"",""Description"":""Art"",""ID"":3,""DomainID"":1,""AllowDelete"":0}",
                                       "{""UnitCode"":""BIO"",""Description"":""Biology"",""ID"":4,""DomainID"":1,""AllowDelete"":1}")
        End If
        ' The new unit's room and subject lists, empty.
        Return AppFacadeHost.Table({"ID:System.Int32", "Room:System.String", "Description:System.String"})
    End Function

    <Fact>
    Public Sub Delete_IsEnabledOnlyForASelectedUnitThatMayBeDeleted()
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(AddressOf Reply), frm As New frmUnitBrowse()
            frm.Show()
            Application.DoEvents()
            Dim dgv As DataGridView = FormReflection.Find(Of DataGridView)(frm, "dgvBrowse")
            Dim btn As Button = FormReflection.Find(Of Button)(frm, "btnDelete")
            Assert.Equal(2, dgv.Rows.Count)

            Dim lstEnabled As New List(Of Boolean)
            dgv.ClearSelection()
            lstEnabled.Add(btn.Enabled)
            For Each row As DataGridViewRow In dgv.Rows
                dgv.ClearSelection()
                row.Selected = True
                lstEnabled.Add(btn.Enabled)
            Next
            ' Picking the domain again fills the list anew, with its first unit (Art) selected.
            FormReflection.Invoke(frm, "cboDomain_SelectionChangeCommitted", frm, EventArgs.Empty)
            lstEnabled.Add(btn.Enabled)
            Assert.Equal({False, False, True, False}, lstEnabled)
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

End Class
