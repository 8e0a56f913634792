Imports System.Reflection
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

''' <summary>
''' The navigator's New menu of a reservation: a user who may add reservations but lacks the
''' Reminders right is not offered a new reminder. The categories the menus read come through the
''' App Facade host as an empty list.
''' </summary>
Public Class NavigatorNewMenuTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub WithoutTheRemindersRight_TheReservationNewMenuOffersNoReminder()
        GetType(User).GetField("gintSecurityProcesses", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Variables.TELLERAUser, New List(Of SecurityProcess) From {SecurityProcess.ReservationAdd})
        Using host As New AppFacadeHost(Function(r) AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "Active:System.Boolean", "ResourceCategoryTypeCode:System.String"})), watcher As New MessageWatcher(), frm As New frmNavigator()
            FormReflection.Invoke(frm, "InitializeContextMenus")
            Dim strReminder As String = CType(FormReflection.Member(frm, "_mnuNewReminder").GetValue(frm), MenuItem).Text
            Dim mnuNew As MenuItem = CType(FormReflection.Member(frm, "_mnuReservationNew").GetValue(frm), MenuItem)
            Assert.DoesNotContain(strReminder, mnuNew.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text))
            Assert.Contains(CType(FormReflection.Member(frm, "_mnuNewComment").GetValue(frm), MenuItem).Text, mnuNew.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text))
        End Using
    End Sub

End Class
