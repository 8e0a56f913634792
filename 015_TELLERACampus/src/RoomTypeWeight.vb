''' <summary>
''' For one room type ID: an include flag, integer weight and ignore-requirements flag.
''' </summary>
Public Class RoomTypeWeight
    Public Property RoomTypeID As Integer
    Public Property Include As Boolean
    Public Property Weight As Integer
    Public Property IgnoreRequirements As Boolean
End Class
