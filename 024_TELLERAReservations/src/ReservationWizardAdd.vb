''' <summary>
''' Data holders with no logic: this class gathers two start/end time pairs, a building and a host
''' room ID, a list of dates and a list of rooms, and each room is an ID with a description.
''' </summary>
Public Class ReservationWizardAddVCBookings

#Region " Properties "
    Public Property GMTStartTime As DateTime
    Public Property GMTEndTime As DateTime
    Public Property StartTime As DateTime
    Public Property EndTime As DateTime
    Public Property BuildingID As Integer
    Public Property HostRoomID As Integer

    Public Property Dates As New List(Of DateTime)

    Public Property VCRooms As New List(Of ReservationWizardAddVCBookingsRoom)
#End Region

End Class

Public Class ReservationWizardAddVCBookingsRoom

#Region " Properties "
    Public Property RoomID As Integer
    Public Property Description As String
#End Region

End Class
