''' <summary>
''' One booking of a room on one day that the optimizer must not double book: the full start and
''' end, the day, and the time of day on its own.
''' </summary>
Public Class OptimizeBooked
    Public Property RoomId As Integer
    Public Property BookingDate As DateTime
    Public Property BookingStartDateTime As DateTime
    Public Property BookingEndDateTime As DateTime
    Public Property StartTime As DateTime
    Public Property EndTime As DateTime
End Class
