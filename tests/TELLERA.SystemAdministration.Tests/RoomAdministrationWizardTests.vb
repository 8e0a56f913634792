Imports TELLERA.SystemAdministration

''' <summary>
''' The room administration wizard's search box: a square bracket typed into it is matched as
''' itself, as a view's LIKE reads [ as the start of a set.
''' </summary>
Public Class RoomAdministrationWizardTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Search_WithASquareBracket_ListsTheRowsHoldingIt()
        Dim dtb As New DataTable
        dtb.Columns.Add("Room", GetType(String))
        dtb.Columns.Add("Description", GetType(String))
        dtb.Columns.Add("Active", GetType(Integer))
        dtb.Rows.Add("101", "Lab [B]", 1)
        dtb.Rows.Add("102", "Lab B", 1)
        Using frm As New frmRoomAdministrationWizard()
            Dim dgvRooms As DataGridView = Find(Of DataGridView)(frm, "dgvRooms")
            dgvRooms.DataSource = New DataView(dtb)
            Member(frm, "strFilter").SetValue(frm, "Active = 1")
            Find(Of TextBox)(frm, "txtSearch").Text = "Lab [B"

            Assert.Equal({"Lab [B]"}, CType(dgvRooms.DataSource, DataView).Cast(Of DataRowView).Select(Function(r) CStr(r("Description"))).ToArray())
        End Using
    End Sub

End Class
