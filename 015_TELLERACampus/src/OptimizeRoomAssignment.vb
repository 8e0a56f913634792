''' <summary>
''' Carries two integer ranks, course-dates and room IDs, a back-to-back room count and grouping ID,
''' and separate Boolean flags for conflicts, exclusions, unavailable rooms, completion and
''' same-room or back-to-back status.
''' </summary>
Public Class OptimizeRoomAssignment
    Property InitialRank As Integer
    Property ActualRank As Integer
    Property CourseDatesId As Integer
    Property RoomId As Integer
    Property BackToBackRoomCount As Integer
    Property ExcludeFromBackToBack As Boolean
    Property BackToBackExclusion As Boolean
    Property Conflict As Boolean
    Property SameRoomConflict As Boolean
    Property NoRoomsAvailable As Boolean
    Property SameRoomNoRoomsAvailable As Boolean
    Property Completed As Boolean
    Property SameRoom As Boolean
    Property BackToBack As Boolean
    Property BackToBackGroupingID As Integer
End Class
