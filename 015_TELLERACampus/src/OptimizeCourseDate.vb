''' <summary>
''' A course date to be placed, with the values the optimizer ranks it by. Sort1Value to
''' Sort5Value are the sort keys, filled in while the course dates are ranked.
''' </summary>
Public Class OptimizeCourseDate
    Inherits Optimized

    Public Property CourseId As Integer
    Public Property ConformsToTimeBlock As Boolean
    Public Property InstructorId As Integer
    Public Property InstructorImportant As Boolean
    Public Property SameRoomGroupingId As Integer
    Public Property Enrollment As Integer
    Public Property CourseTypeId As Integer
    Public Property SeatFill As Single
    Public Property PublishInSISRoom As Boolean
    Public Property AcademicUnitId As Integer
    Public Property NoRequirements As Boolean
    Public Property NoPreferences As Boolean
    Public Property Sort1Value As Single
    Public Property Sort2Value As Single
    Public Property Sort3Value As Single
    Public Property Sort4Value As Single
    Public Property Sort5Value As Integer
End Class
