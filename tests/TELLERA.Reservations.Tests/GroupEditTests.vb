Imports TELLERA.Reservations

''' <summary>
''' The group's Web Users tab: Add Selected and Remove Selected move the highlighted web user in
''' and out of the selected list. The web users are the server's answer to the group's list; every
''' other list is answered empty.
''' </summary>
Public Class GroupEditTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    Private Shared Function WebUsers(ByVal strRequest As String) As String
        If Not strRequest.Contains("tellera_CFG_Group_Edit_WebUsers") Then Return AppFacadeHost.Table({"BillingReference:System.String", "PONumber:System.String", "Description:System.String", "ID:System.Int32", "Active:System.Boolean", "Selected:System.Int32"})
        Return AppFacadeHost.Table({"Everyday User:System.String", "Email Address:System.String", "WebUserID:System.Int32", "Selected:System.Int32", "OriginalValue:System.Int32"},
                                   "{""Everyday User"":""Ann Lee"",""Email Address"":""ann@test.edu"",""WebUserID"":5,""Selected"":0,""OriginalValue"":0}",
                                   "{""Everyday User"":""Bo Diaz"",""Email Address"":""bo@test.edu"",""WebUserID"":9,""Selected"":0,""OriginalValue"":0}")
    End Function

    <Fact>
    Public Sub WebUsers_AddAndRemoveSelected_MoveTheHighlightedUser()
        Using host As New AppFacadeHost(AddressOf WebUsers), watcher As New MessageWatcher()
            Using frm As New frmGroupEdit(New Group())
                frm.BindingContext = New BindingContext
                Invoke(frm, "FillForm")
                Dim dgvAvailable As DataGridView = CType(Member(frm, "_dgvWebUsersAvailable").GetValue(frm), DataGridView)
                Dim dgvSelected As DataGridView = CType(Member(frm, "_dgvWebUsersSelected").GetValue(frm), DataGridView)
                ' Without the user's saved grid layouts (read at log-in) filling the grids reports
                ' errors; the messages of interest come after.
                watcher.Messages.Clear()

                dgvAvailable.Rows(1).Selected = True
                Invoke(frm, "btnAddWebUsersSelected_Click", Member(frm, "_btnWebUsersAddSelected").GetValue(frm), EventArgs.Empty)
                Assert.Equal(9, CInt(Assert.Single(dgvSelected.Rows.Cast(Of DataGridViewRow)).Cells(2).Value))
                Assert.Equal(5, CInt(Assert.Single(dgvAvailable.Rows.Cast(Of DataGridViewRow)).Cells(2).Value))

                dgvSelected.Rows(0).Selected = True
                Invoke(frm, "btnWebUsersRemoveSelected_Click", Member(frm, "_btnWebUsersRemoveSelected").GetValue(frm), EventArgs.Empty)
                Assert.Equal(0, dgvSelected.Rows.Count)
                Assert.Equal(2, dgvAvailable.Rows.Count)
                Assert.Empty(watcher.Messages)
            End Using
        End Using
    End Sub

End Class
