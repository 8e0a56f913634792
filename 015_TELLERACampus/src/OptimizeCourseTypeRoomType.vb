''' <summary>
''' A room type that a course type may be placed in.
''' </summary>
Public Class OptimizeCourseTypeRoomType
    Public Property CourseTypeId As Integer
    Public Property RoomTypeId As Integer
End Class
