''' <summary>
''' The room a course date ends up with, as saved for the scenario: rank, unit, and the exception
''' and notes the optimizer reports for it.
''' </summary>
Public Class FinalRoomAssignment
    Public Property CourseDatesID As Integer
    Public Property RoomID As Integer
    Public Property Rank As Integer
    Public Property UnitID As Integer
    Public Property Exception As String = String.Empty
    Public Property Notes As String = String.Empty

    Public Sub New()
    End Sub

    Public Sub New(ByVal roomAssignment As OptimizeRoomAssignment, ByVal courseDate As OptimizeCourseDate)
        Dim optimizer As New Optimizer
        CourseDatesID = roomAssignment.CourseDatesId
        RoomID = roomAssignment.RoomId
        Rank = roomAssignment.ActualRank
        UnitID = courseDate.AcademicUnitId
        Exception = optimizer.GetException(roomAssignment)
        Notes = optimizer.GetNotes(roomAssignment, courseDate)
    End Sub
End Class
