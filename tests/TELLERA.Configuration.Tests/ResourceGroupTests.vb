' Saves a ResourceGroup through an AppFacadeHost whose Reply answers the group procedure with ID
' 12 and the items procedure with an empty item table. It also edits items through
' frmResourceGroupEdit's grid. One test checks that Save inserts only the named new item. The
' other checks that a rejected over-long description does not stop a later edit being flagged.
Imports TELLERA.Configuration

''' <summary>
''' A resource group saved through the loopback host in the place of the server.
''' </summary>
Public Class ResourceGroupTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>The new group gets ID 12 and an empty item list; every other call gets an empty table.</summary>
    Private Shared Function Reply(ByVal strRequest As String) As String
        ' The closing quote makes this match only the group procedure, since its name is a prefix
        ' of tellera_CFG_ResourceGroup_Edit_Items.
        If strRequest.Contains("""StoredProcedure"":""tellera_CFG_ResourceGroup_Edit""") Then
            Return AppFacadeHost.Table({"NextCounter:System.Int32"}, "{""NextCounter"":12}")
        End If
        If strRequest.Contains("tellera_CFG_ResourceGroup_Edit_Items") Then
            Return AppFacadeHost.Table({"ID:System.Int32", "PreExisting:System.Int32", "Description:System.String", "Sequence:System.Int32", "Notes:System.String", "Edited:System.Int32"})
        End If
        Return Nothing
    End Function

    <Fact>
    Public Sub Save_NewItemLeftWithAnEmptyDescription_IsNotInserted()
        Using host As New AppFacadeHost(AddressOf Reply), watcher As New MessageWatcher()
            Dim objGroup As New ResourceGroup()
            ' Two new edited rows: one named, one with an empty name.
            objGroup.Items.Table.Rows.Add(-10000, 0, "Fries", 1, DBNull.Value, 1)
            objGroup.Items.Table.Rows.Add(-10001, 0, String.Empty, 2, DBNull.Value, 1)
            objGroup.Columns = TestGlobals.Columns("Description", 50, False)
            objGroup.Description = "Sides"
            ' Drops requests made while setting up, so only Save's requests are searched.
            host.Requests.Clear()

            Assert.True(objGroup.Save())

            SyncLock host.Requests
                ' A single items request, and it holds Fries, so the empty-named row sent nothing.
                Dim strInsert As String = Assert.Single(host.Requests, Function(r) r.Contains("""StoredProcedure"":""tellera_CFG_ResourceGroup_Edit_Items"""))
                Assert.Contains("""Value"":""Fries""", strInsert)
            End SyncLock
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ItemEdit_AfterATooLongDescriptionIsRejected_IsStillMarkedEdited()
        Using host As New AppFacadeHost(AddressOf Reply), watcher As New MessageWatcher()
            Dim objGroup As New ResourceGroup()
            ' Two stored rows, neither yet edited.
            objGroup.Items.Table.Rows.Add(5, 1, "Fries", 1, DBNull.Value, 0)
            objGroup.Items.Table.Rows.Add(6, 1, "Salad", 2, DBNull.Value, 0)
            ' Limits Description to 10 characters, so "Fries and more" (14) is rejected while
            ' "Greens" (6) fits.
            Member(objGroup, "dtbItemColumns").SetValue(objGroup, TestGlobals.Columns("Description", 10, False))
            Using frm As New frmResourceGroupEdit(objGroup, "Sides")
                frm.Show()
                Dim dgvItems As DataGridView = Find(Of DataGridView)(frm, "dgvItems")

                dgvItems.Rows(0).Cells("Description").Value = "Fries and more"
                dgvItems.Rows(1).Cells("Description").Value = "Greens"

                ' The second row's Edited flag is 1 after the first row's edit was turned down.
                Assert.Equal(1, CInt(dgvItems.Rows(1).Cells("Edited").Value))
            End Using
        End Using
    End Sub

End Class
