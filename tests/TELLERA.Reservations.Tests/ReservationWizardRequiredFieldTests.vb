Imports System.Reflection
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

''' <summary>
''' The wizard's required-field markers: each handler and setter refreshes the marker of the box it
''' changed. The form is not shown, so a marker is read by its own visibility (Mono's
''' VisibleInternal), not through its unshown parents; each starts in the state it must leave.
''' </summary>
Public Class ReservationWizardRequiredFieldTests
    Implements IDisposable

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Private ReadOnly frm As frmReservationWizard
    Private ReadOnly watcher As New MessageWatcher()

    Public Sub New()
        TestGlobals.SetUp()
        ' The first contact's phone and fax are on the required list.
        Dim tbl As New DataTable()
        tbl.Columns.Add("ID", GetType(Integer))
        tbl.Rows.Add(CInt(ReservationRequiredFields.FirstContactPhone))
        tbl.Rows.Add(CInt(ReservationRequiredFields.FirstContactFax))
        Variables.TELLERASettings.ReservationWizardRequiredFields = New DataView(tbl)
        frm = New frmReservationWizard()
    End Sub

    <Fact>
    Public Sub TypingAContactName_SetsTheNameBoxsOwnMarker()
        Dim txtFirst As TextBox = CType(Ctl("txtFirstContactTemp"), TextBox)
        txtFirst.Enabled = True
        Ctl("picFirstContactTemp").Visible = True
        Ctl("picSecondContactTemp").Visible = True

        txtFirst.Text = "Jane Doe"
        Assert.False(Shown("picFirstContactTemp"))
        txtFirst.Text = String.Empty
        Assert.True(Shown("picFirstContactTemp"))

        Ctl("txtSecondContactTemp").Text = "Sam Roe"
        Assert.False(Shown("picSecondContactTemp"))
        Assert.Empty(watcher.Messages)
    End Sub

    <Fact>
    Public Sub SettingTheContactsOrTheGroup_SetsTheContactsPhoneFaxAndNameMarkers()
        ' No group: the first contact's boxes are emptied, so its required phone and fax are
        ' missing; the second contact's name box is disabled, so it needs nothing.
        Ctl("picFirstContactPhone").Visible = False
        Ctl("picFirstContactFax").Visible = False
        Invoke("SetFirstContact")
        Assert.True(Shown("picFirstContactPhone"))
        Assert.True(Shown("picFirstContactFax"))

        Ctl("picSecondContactTemp").Visible = True
        Invoke("SetSecondContact")
        Assert.False(Shown("picSecondContactTemp"))

        Ctl("picFirstContactPhone").Visible = False
        Ctl("picFirstContactFax").Visible = False
        Ctl("picSecondContactTemp").Visible = True
        Invoke("SetGroup")
        Assert.True(Shown("picFirstContactPhone"))
        Assert.True(Shown("picFirstContactFax"))
        Assert.False(Shown("picSecondContactTemp"))
        Assert.Empty(watcher.Messages)
    End Sub

    <Fact>
    Public Sub LeavingSpecificRoom_SetsTheSetupTypeSearchMarker()
        ' Room specifications are searched and no setup type is picked.
        Ctl("picSetupTypeSearch").Visible = False

        Invoke("SetSpecificRoom")

        Assert.True(Shown("picSetupTypeSearch"))
        Assert.Empty(watcher.Messages)
    End Sub

    <Fact>
    Public Sub PickingASearchSetupType_SetsTheSetupTypeSearchMarker()
        ' Room specifications are searched and no setup type is picked.
        Ctl("pnlRoomSpecifications").Enabled = True
        Ctl("picSetupTypeSearch").Visible = False

        FormReflection.Invoke(frm, "cboSetupType_SelectionChangeCommitted", Ctl("cboSetupType"), EventArgs.Empty)

        Assert.True(Shown("picSetupTypeSearch"))
        Assert.Empty(watcher.Messages)
    End Sub

    <Fact>
    Public Sub LoadingTheDetailsPanel_SetsEveryMarker()
        ' No start time is picked; loading the details panel sets this panel 1 marker only through
        ' the all-fields pass.
        Ctl("picStartTime").Visible = False

        Using New AppFacadeHost(Function(strRequest) AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "Active:System.Int32"}))
            FormReflection.Invoke(frm, "SetPanel3MainData")
        End Using

        Assert.True(Shown("picStartTime"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        watcher.Dispose()
        frm.Dispose()
    End Sub

    Private Function Ctl(ByVal strName As String) As Control
        Return frm.Controls.Find(strName, True)(0)
    End Function

    Private Function Shown(ByVal strName As String) As Boolean
        Return CBool(GetType(Control).GetProperty("VisibleInternal", Flags).GetValue(Ctl(strName)))
    End Function

    Private Sub Invoke(ByVal strName As String)
        GetType(frmReservationWizard).GetMethod(strName, Flags, Nothing, Type.EmptyTypes, Nothing).Invoke(frm, Nothing)
    End Sub

End Class
