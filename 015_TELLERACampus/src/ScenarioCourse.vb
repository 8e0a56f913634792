''' <summary>
''' Pairs a course ID with an integer capacity, holding no logic.
''' </summary>
Public Class ScenarioCourse
    Public Property CourseID As Integer
    Public Property Capacity As Integer
End Class
