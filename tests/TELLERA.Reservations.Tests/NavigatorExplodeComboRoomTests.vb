Imports TELLERA.Common.Controls
Imports TELLERA.Reservations

''' <summary>
''' Exploding a combo room booking from the navigator: the dialog lists the reservation's bookings
''' of that room and status, the one picked in the tree as selected and the others as available.
''' </summary>
Public Class NavigatorExplodeComboRoomTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub TheBookingPickedInTheTree_IsSelected_AndTheOthersAreAvailable()
        ' The reservation's bookings as the server lists them, handed to its node as the navigator's
        ' load would: two in room 5, one in room 9.
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("ID", GetType(Integer))
        tbl.Columns.Add("RoomID", GetType(Integer))
        tbl.Columns.Add("StatusID", GetType(Integer))
        tbl.Columns.Add("Room", GetType(String))
        tbl.Rows.Add(21, 5, 1, "Suite AB")
        tbl.Rows.Add(22, 5, 1, "Suite AB")
        tbl.Rows.Add(23, 9, 1, "Studio")
        Dim treReservation As New ReservationNode()
        FormReflection.Member(treReservation, "dvwBookings").SetValue(treReservation, New DataView(tbl))
        Dim treBooking As New BookingNode With {.ID = 22, .RoomID = 5, .StatusID = 1}
        treReservation.Nodes.Add(treBooking)

        Dim aintSelected() As Integer = Nothing
        Dim aintAvailable() As Integer = Nothing
        Using host As New AppFacadeHost(Function(strRequest) Nothing), watcher As New MessageWatcher(), frmNav As New frmNavigator(), tmr As New Timer With {.Interval = 100}
            AddHandler tmr.Tick, Sub()
                                     Dim frm As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "frmNagivatorExplodeComboRoom")
                                     If frm Is Nothing Then Return
                                     tmr.Stop()
                                     aintSelected = BookingIDs(FormReflection.Find(Of DataGridView)(frm, "dgvBookingsSelected"))
                                     aintAvailable = BookingIDs(FormReflection.Find(Of DataGridView)(frm, "dgvBookingsAvailable"))
                                     frm.DialogResult = DialogResult.Cancel
                                 End Sub
            tmr.Start()

            FormReflection.Invoke(frmNav, "ExplodeComboBooking", treBooking)
        End Using

        Assert.Equal({22}, aintSelected)
        Assert.Equal({21}, aintAvailable)
    End Sub

    Private Shared Function BookingIDs(ByVal dgv As DataGridView) As Integer()
        Return dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(CType(r.DataBoundItem, DataRowView)("ID"))).ToArray()
    End Function

End Class
