''' <summary>
''' A course date of an instructor who teaches back to back.
''' </summary>
Public Class OptimizeBackToBack
    Public Property InstructorID As Integer
    Public Property CourseDatesID As Integer
End Class
