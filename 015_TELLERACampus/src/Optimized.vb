''' <summary>
''' One course date as the optimizer places it: its room, its date span, its time of day and its
''' meeting days. Results of earlier runs are read back into this shape, and OptimizeCourseDate
''' extends it with what the ranking needs.
''' </summary>
Public Class Optimized
    Public Property CourseDatesId As Integer
    Public Property RoomId As Integer
    Public Property StartDate As DateTime
    Public Property EndDate As DateTime
    Public Property StartTime As DateTime
    Public Property EndTime As DateTime
    Public Property Sunday As Boolean
    Public Property Monday As Boolean
    Public Property Tuesday As Boolean
    Public Property Wednesday As Boolean
    Public Property Thursday As Boolean
    Public Property Friday As Boolean
    Public Property Saturday As Boolean
End Class
