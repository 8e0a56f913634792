Imports TELLERA.Common.Constants

Partial Public Class Optimizer

    ''' <summary>
    ''' A room fits a group when it seats the largest enrollment, does not ask for more than the
    ''' smallest, and is of one of the allowed room types.
    ''' </summary>
    Public Function IsMatch(ByVal room As OptimizeRoom, ByVal minCapacity As Integer, ByVal maxCapacity As Integer, ByVal roomTypeIds As List(Of Integer)) As Boolean
        Return room.MaxCapacity >= maxCapacity AndAlso room.MinCapacity <= minCapacity AndAlso roomTypeIds.Contains(room.RoomTypeId)
    End Function

    ''' <summary>
    ''' A room fits one course date when its enrollment lies within the room's capacity range.
    ''' </summary>
    Public Function IsMatch(ByVal room As OptimizeRoom, ByVal courseDate As OptimizeCourseDate) As Boolean
        Return room.MaxCapacity >= courseDate.Enrollment AndAlso room.MinCapacity <= courseDate.Enrollment
    End Function

    ''' <summary>
    ''' A special enrollment only counts for a course date that has a seat fill; every other
    ''' preference type passes.
    ''' </summary>
    Private Function SeatFillFilter(ByVal preferenceType As CampusPreferenceType, ByVal seatFill As Single) As Boolean
        Return preferenceType <> CampusPreferenceType.Special OrElse seatFill > 0
    End Function

    ''' <summary>
    ''' The scenario's capacity of a course stands in for the course date's own.
    ''' </summary>
    Private Function isCourseDateOverridenCapacity(ByVal course As ScenarioCourse, ByVal courseDate As OptimizeCourseDate) As Boolean
        Return course.CourseID = courseDate.CourseId
    End Function

    ''' <summary>
    ''' A preassigned course date keeps its room under unit -1, ranked after the scenario's last
    ''' rank.
    ''' </summary>
    Private Function getFinalRoomAssignment(ByVal lastRank As Integer, ByVal roomAssignment As OptimizeRoomAssignment) As FinalRoomAssignment
        Return New FinalRoomAssignment() With {
            .CourseDatesID = roomAssignment.CourseDatesId,
            .RoomID = roomAssignment.RoomId,
            .Rank = lastRank + 1 + roomAssignment.ActualRank,
            .UnitID = -1
        }
    End Function

End Class
