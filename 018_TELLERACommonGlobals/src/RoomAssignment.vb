''' <summary>
''' One course date and the room chosen for it, held until the assignment is saved and the Campus
''' web service has been told of it.
''' </summary>
Public Class RoomAssignment
    Public Property CourseDatesID As Integer
    Public Property RoomID As Integer
    Public Property Room As String
    Public Property RoomNotAvailable As Boolean
End Class
