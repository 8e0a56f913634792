Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

''' <summary>
''' The navigator, for a selected node: its tabs (a service order or service order detail with
''' history shows the History tab, whether the user shows empty tabs or hides them) and its New
''' menu (a user who may add reservations but lacks the Reminders right is not offered a new
''' reminder; the categories the menus read come through the App Facade host as an empty list), and
''' the node it selects once a reservation's last comment is deleted.
''' </summary>
Public Class NavigatorTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub AServiceOrderWithHistory_ShowsTheHistoryTab()
        Assert.True(ShowsHistory(New TELLERA.Common.Controls.ServiceOrderNode With {.CategoryType = TELLERA.Common.Constants.CategoryType.Catering, .History = True}))
    End Sub

    <Fact>
    Public Sub ADetailWithHistory_ShowsTheHistoryTab_WhenEmptyTabsAreHidden()
        TELLERA.Common.Globals.Variables.TELLERAUser.NavigatorHideEmptyTabs = True
        Assert.True(ShowsHistory(New TELLERA.Common.Controls.ServiceOrderDetailNode With {.History = True}))
    End Sub

    ''' <summary>Whether the navigator's SetTabs, run for the node, puts the History tab among the tabs.</summary>
    Private Shared Function ShowsHistory(ByVal treNode As TELLERA.Common.Controls.NavigatorNode) As Boolean
        Using watcher As New MessageWatcher(), frm As New frmNavigator()
            FormReflection.Invoke(frm, "SetTabs", treNode, True)
            Return CType(FormReflection.Member(frm, "_tabNavigator").GetValue(frm), TabControl).TabPages.Contains(CType(FormReflection.Member(frm, "_tabHistory").GetValue(frm), TabPage))
        End Using
    End Function

    ''' <summary>
    ''' With its last comment deleted, a comments node is taken out of the tree, and the
    ''' reservation that held it is selected in its place.
    ''' </summary>
    <Fact>
    Public Sub DeletingTheLastComment_SelectsItsReservation()
        Using host As New AppFacadeHost(Function(r) AppFacadeHost.Table({"ID:System.Int32", "Deleted:System.Int32", "Type:System.String"})), watcher As New MessageWatcher(), frm As New frmNavigator()
            Dim treNavigator As TreeView = CType(FormReflection.Member(frm, "_treNavigator").GetValue(frm), TreeView)
            Dim treReservation As New TELLERA.Common.Controls.ReservationNode
            Dim treComments As New TELLERA.Common.Controls.CommentNode
            treReservation.Nodes.Add(treComments)
            treNavigator.Nodes.Add(treReservation)
            treNavigator.SelectedNode = treComments

            FormReflection.Invoke(frm, "RefreshComments", treComments)

            Assert.Same(treReservation, treNavigator.SelectedNode)
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutTheRemindersRight_TheReservationNewMenuOffersNoReminder()
        FormReflection.Member(Variables.TELLERAUser, "gintSecurityProcesses").SetValue(Variables.TELLERAUser, New List(Of SecurityProcess) From {SecurityProcess.ReservationAdd})
        Using host As New AppFacadeHost(Function(r) AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "Active:System.Boolean", "ResourceCategoryTypeCode:System.String"})), watcher As New MessageWatcher(), frm As New frmNavigator()
            FormReflection.Invoke(frm, "InitializeContextMenus")
            Dim strReminder As String = CType(FormReflection.Member(frm, "_mnuNewReminder").GetValue(frm), MenuItem).Text
            Dim mnuNew As MenuItem = CType(FormReflection.Member(frm, "_mnuReservationNew").GetValue(frm), MenuItem)
            Assert.DoesNotContain(strReminder, mnuNew.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text))
            Assert.Contains(CType(FormReflection.Member(frm, "_mnuNewComment").GetValue(frm), MenuItem).Text, mnuNew.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text))
        End Using
    End Sub

End Class
