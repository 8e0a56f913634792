' Drives frmNotificationRuleWizard by reflection. Item reads a control property by name and casts
' it, Run calls a parameterless non-public method, and ShowPage and VisiblePages set and read the
' Visible flags of the five panels. Each test shows the form under a MessageWatcher and forces a
' page or field state. It then calls the wizard's own methods (MoveNext, MovePrevious, EnableNext,
' SetCategories) and checks the visible panel, btnNext's Enabled flag or the rows cboCategory
' lists.
Imports System.Reflection
Imports TELLERA.Configuration

''' <summary>
''' The notification rule wizard's steps: Next and Previous move one page at a time through
''' Notification Type, Users, Rooms, Statuses and Event Types, and Next on the first page waits for
''' a description, a trigger and a delivery option. The wizard is shown (its load, which reads the
''' rule, reports the missing rule and stops) and its pages are then set here.
''' </summary>
Public Class NotificationRuleWizardTests

    ''' <summary>
    ''' Listed in the page order Next is expected to follow. VisiblePages returns names in this
    ''' order, so expected arrays use it too.
    ''' </summary>
    Private Shared ReadOnly astrPages() As String = {"pnlNotificationType", "pnlUsers", "pnlRooms", "pnlStatuses", "pnlEventTypes"}

    Public Sub New()
        ' xUnit builds a new instance for each test, so each test resets the shared globals before
        ' it runs.
        TestGlobals.SetUp()
    End Sub

    Private Shared Function Item(Of T)(ByVal frm As Form, ByVal strName As String) As T
        ' GetProperty returns Nothing for an unknown name, so a misspelt control name fails here
        ' with a NullReferenceException rather than an assertion.
        Return CType(frm.GetType().GetProperty(strName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm, Nothing), T)
    End Function

    Private Shared Sub Run(ByVal frm As Form, ByVal strMethod As String)
        ' Type.EmptyTypes picks the parameterless overload. Without BindingFlags.Public, only
        ' non-public methods are found.
        frm.GetType().GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, Type.EmptyTypes, Nothing).Invoke(frm, Nothing)
    End Sub

    Private Shared Function VisiblePages(ByVal frm As Form) As String()
        ' Visible reads True only while the form itself is shown, which is why each test calls
        ' Show first.
        Return astrPages.Where(Function(s) Item(Of Panel)(frm, s).Visible).ToArray()
    End Function

    Private Shared Sub ShowPage(ByVal frm As Form, ByVal strPage As String)
        For Each s As String In astrPages
            ' Leaves exactly one panel visible, so the walk starts from a known page whatever load
            ' left shown.
            Item(Of Panel)(frm, s).Visible = (s = strPage)
        Next
    End Sub

    <Fact>
    Public Sub NextAndPrevious_MoveOnePageAtATime()
        Using watcher As New MessageWatcher()
            Using frm As New frmNotificationRuleWizard(Nothing)
                ' Shown so that panel and button Visible flags report their own state.
                frm.Show()
                ShowPage(frm, "pnlNotificationType")

                Run(frm, "MoveNext")
                ' Next on the first page moves to Users, and Previous appears once off the first
                ' page.
                Assert.Equal({"pnlUsers"}, VisiblePages(frm))
                Assert.True(Item(Of Control)(frm, "btnPrevious").Visible)

                Run(frm, "MoveNext")
                Run(frm, "MoveNext")
                ' Users, then Rooms, then Statuses.
                Assert.Equal({"pnlStatuses"}, VisiblePages(frm))

                Run(frm, "MovePrevious")
                Assert.Equal({"pnlRooms"}, VisiblePages(frm))

                Run(frm, "MovePrevious")
                Run(frm, "MovePrevious")
                ' Back from Rooms to Users, then to the first page, where Previous is hidden
                ' again.
                Assert.Equal({"pnlNotificationType"}, VisiblePages(frm))
                Assert.False(Item(Of Control)(frm, "btnPrevious").Visible)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub NextOnTheFirstPage_NeedsADescriptionATriggerAndADeliveryOption()
        Using watcher As New MessageWatcher()
            Using frm As New frmNotificationRuleWizard(Nothing)
                frm.Show()
                ShowPage(frm, "pnlNotificationType")
                ' A baseline with one trigger (new bookings) and one delivery option (client).
                ' Each check below changes one condition and recomputes Next.
                Item(Of RadioButton)(frm, "rdoBooking").Checked = True
                Item(Of CheckBox)(frm, "chkNewBookings").Checked = True
                Item(Of CheckBox)(frm, "chkBookingDateTimeChanges").Checked = False
                Item(Of CheckBox)(frm, "chkBookingRoomChanges").Checked = False
                Item(Of CheckBox)(frm, "chkBookingStatusChanges").Checked = False
                Item(Of CheckBox)(frm, "chkClient").Checked = True
                Item(Of CheckBox)(frm, "chkWeb").Checked = False
                Dim btnNext As Control = Item(Of Control)(frm, "btnNext")

                Item(Of TextBox)(frm, "txtDescription").Text = String.Empty
                Run(frm, "EnableNext")
                ' An empty description alone disables Next.
                Assert.False(btnNext.Enabled)

                Item(Of TextBox)(frm, "txtDescription").Text = "Late changes"
                Run(frm, "EnableNext")
                ' With a description, trigger and delivery option all present, Next is enabled.
                Assert.True(btnNext.Enabled)

                Item(Of CheckBox)(frm, "chkClient").Checked = False
                Run(frm, "EnableNext")
                ' With no delivery option ticked, Next is disabled.
                Assert.False(btnNext.Enabled)

                Item(Of CheckBox)(frm, "chkClient").Checked = True
                For Each strTrigger As String In {"chkNewBookings", "chkBookingDateTimeChanges", "chkBookingRoomChanges", "chkBookingStatusChanges"}
                    Item(Of CheckBox)(frm, strTrigger).Checked = False
                Next
                Run(frm, "EnableNext")
                ' With delivery restored but all four triggers cleared, Next is disabled.
                Assert.False(btnNext.Enabled)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AttendeeRule_WithNoBaseCategoryFilter_ListsOnlyAttendeeCategories()
        Using watcher As New MessageWatcher()
            Using frm As New frmNotificationRuleWizard(Nothing)
                frm.Show()
                Dim dtbCategories As New DataTable
                dtbCategories.Columns.Add("ID", GetType(Integer))
                dtbCategories.Columns.Add("Description", GetType(String))
                dtbCategories.Columns.Add("ResourceCategoryTypeCode", GetType(String))
                dtbCategories.Rows.Add(1, "Catering", "RES")
                ' One RES and one ATT category, so an attendee rule should list only ID 2.
                dtbCategories.Rows.Add(2, "Visitors", "ATT")
                ' With UserGroups licensed, FillForm keeps the list's own filter, which is empty.
                Member(frm, "dvwCategories").SetValue(frm, New DataView(dtbCategories))
                ' With an empty base filter, only the rule type narrows the list.
                Member(frm, "strCategoriesFilter").SetValue(frm, String.Empty)
                Item(Of RadioButton)(frm, "rdoAttendees").Checked = True

                Run(frm, "SetCategories")

                Dim dvwListed As DataView = CType(Item(Of ComboBox)(frm, "cboCategory").DataSource, DataView)
                ' The combo's DataSource is read back as the DataView SetCategories bound, and its
                ' IDs are compared.
                Assert.Equal({2}, dvwListed.Cast(Of DataRowView).Select(Function(r) CInt(r("ID"))).ToArray())
            End Using
        End Using
    End Sub

End Class
