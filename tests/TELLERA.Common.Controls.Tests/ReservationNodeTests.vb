Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

''' <summary>
''' A reservation's booking nodes in the navigator tree. After a change the navigator lists the
''' bookings it touched in RefreshBookingIDs, and the next build redoes only those.
''' </summary>
Public Class ReservationNodeTests
    Inherits ControlTest

    Private ReadOnly tblBookings As New DataTable("Data")

    Public Sub New()
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User
        Variables.TELLERAUser.SetDateTimeFormats()
        For Each strName As String In {"ID", "StatusTypeID", "RoomID", "ComboRoom", "StatusID", "CommitInventory", "Deleted", "ServiceOrders", "DeletedServiceOrders", "RoomAccess", "StatusAccess", "Reminders", "DeletedReminders", "Comments", "DeletedComments", "History", "Attachments", "Drawings", "UserDefinedFields", "DeletedUserDefinedFields", "Invoiced", "ParentCrossListBookingID", "MultiLocationPAM", "ServiceOrdersExist", "DeletedServiceOrdersExist", "SetupCount", "BuildingID", "AlertsExist", "BookingDepositExists", "BRAllocation", "POAllocation"}
            tblBookings.Columns.Add(strName, GetType(Integer)).DefaultValue = 0
        Next
        For Each strName As String In {"Building", "Room", "Status", "Event", "EventType", "SetupType"}
            tblBookings.Columns.Add(strName, GetType(String)).DefaultValue = String.Empty
        Next
        For Each strName As String In {"Date", "TimeBookingStart", "TimeBookingEnd", "TimeEventStart", "TimeEventEnd"}
            tblBookings.Columns.Add(strName, GetType(Date)).DefaultValue = Date.Today.AddDays(30)
        Next
    End Sub

    ''' <summary>A confirmed booking a month ahead that the user may see and edit.</summary>
    Private Sub AddBooking(ByVal intID As Integer)
        Dim row As DataRow = tblBookings.NewRow()
        row("ID") = intID
        row("StatusTypeID") = Constants.StatusType.Confirmed
        row("RoomAccess") = 1
        row("StatusAccess") = 1
        tblBookings.Rows.Add(row)
    End Sub

    Private Shared Function BookingIDs(ByVal treReservation As ReservationNode) As Integer()
        Return treReservation.Nodes.OfType(Of BookingNode)().Select(Function(n) n.ID).ToArray()
    End Function

    <Fact>
    Public Sub ANewBookingListedForRefresh_JoinsTheExistingOnes()
        AddBooking(21)
        AddBooking(22)
        Dim treReservation As New ReservationNode With {.BookingCount = 2, .Refresh = True}
        FormReflection.Member(treReservation, "dvwBookings").SetValue(treReservation, New DataView(tblBookings))
        treReservation.BuildChildNodes(True)

        ' A booking is added to the reservation: the navigator lists its ID and rebuilds.
        AddBooking(23)
        treReservation.BookingCount = 3
        treReservation.RefreshBookingIDs.Add(23)
        treReservation.Refresh = True
        treReservation.BuildChildNodes(True)

        Assert.Equal({21, 22, 23}, BookingIDs(treReservation))
    End Sub

End Class
