''' <summary>
''' Holds one pairing of a course date ID with a room ID, with no validation; both values stay zero
''' until set.
''' </summary>
Public Class RoomAssignment
    Private _CourseDatesID As Integer
    Private _RoomID As Integer

    Property CourseDatesID As Integer
        Get
            Return _CourseDatesID
        End Get
        Set(value As Integer)
            _CourseDatesID = value
        End Set
    End Property
    Property RoomID As Integer
        Get
            Return _RoomID
        End Get
        Set(value As Integer)
            _RoomID = value
        End Set
    End Property
End Class
