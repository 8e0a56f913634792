Imports TELLERA.Common.Controls
Imports TELLERA.Reservations

''' <summary>
''' The group navigator's default selection: the node chosen with "Default Selection On Open" is
''' the one the navigator selects when the group browser next opens it (no initial node given).
''' The group and its lists come through the App Facade host as empty lists with the columns they
''' are sorted on; the details they leave blank are reported and closed.
''' </summary>
Public Class GroupNavigatorTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub CommentsSetAsDefault_AreSelectedOnTheNextOpen()
        Using New MessageWatcher()
            Using New AppFacadeHost(Function(r) AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "Everyday User:System.String", "BillingReference:System.String", "PONumber:System.String"}))
                Using frm As New frmGroupNavigator(1)
                    frm.Show()
                    Dim tre As TreeView = FormReflection.Find(Of TreeView)(frm, "treNavigator")
                    tre.SelectedNode = tre.Nodes(0).Nodes.OfType(Of GroupCommentNode)().Single()
                    FormReflection.Invoke(frm, "DefaultSelectionOnOpenToolStripMenuItem_Click", Nothing, EventArgs.Empty)
                End Using
                Using frm As New frmGroupNavigator(1)
                    frm.Show()
                    Assert.IsType(Of GroupCommentNode)(FormReflection.Find(Of TreeView)(frm, "treNavigator").SelectedNode)
                End Using
            End Using
        End Using
    End Sub

End Class
