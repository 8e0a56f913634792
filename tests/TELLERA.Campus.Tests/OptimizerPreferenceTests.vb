' Checks how the optimizer gives up preferences and how it handles a back-to-back group that has
' no common room, using only objects built in memory. The first three tests pair
' GetLowestPreferenceCourseDate with RemovePreferences. The lowest pick goes straight into the
' removal, and the same list is passed for both list parameters, so the test can see what was
' removed. The last two tests share AssignBackToBack. It builds two rooms, two classes by the same
' instructor and one hold, then groups the classes with GetBackToBack and asks
' AssignBackToBackRooms to place the group. It fills the caller's assignment list so the rooms
' given can be read afterwards.
Imports TELLERA.Campus
Imports TELLERA.Common.Constants

''' <summary>
''' The preference the optimizer gives up when no room is free, and a back-to-back group that
''' finds no common room. Every case is built in memory.
''' </summary>
Public Class OptimizerPreferenceTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub RemovePreferences_TheLowestIsAModulePreference_RemovesIt()
        ' The only preference is a Module preference, and no Module weight is set, yet the test
        ' expects it to be chosen and dropped.
        Dim optimizer As New Optimizer
        Dim settings As New ScenarioSettings With {.BuildingWeight = 10}
        Dim preferences As New List(Of OptimizePreference) From {
            New OptimizePreference With {.CourseDatesID = 1, .PreferenceType = CampusPreferenceType.Module, .PreferenceValue = 5}}

        ' The same list is passed twice, so anything RemovePreferences takes out shows up in
        ' preferences.
        optimizer.RemovePreferences(optimizer.GetLowestPreferenceCourseDate(preferences, settings), preferences, preferences, settings)

        Assert.Empty(preferences)
    End Sub

    <Fact>
    Public Sub RemovePreferences_OfTwoRoomTypes_RemovesTheLeastWeightedOne()
        Dim optimizer As New Optimizer
        Dim settings As New ScenarioSettings
        ' Room type 10 weighs 20 and room type 11 weighs 5, so 11 is the lower of the two and is
        ' the one expected to go, leaving {10}.
        settings.RoomTypeWeights.Add(New RoomTypeWeight With {.RoomTypeID = 10, .Weight = 20, .Include = True})
        settings.RoomTypeWeights.Add(New RoomTypeWeight With {.RoomTypeID = 11, .Weight = 5, .Include = True})
        Dim preferences As New List(Of OptimizePreference) From {
            New OptimizePreference With {.CourseDatesID = 1, .PreferenceType = CampusPreferenceType.RoomType, .PreferenceValue = 10},
            New OptimizePreference With {.CourseDatesID = 1, .PreferenceType = CampusPreferenceType.RoomType, .PreferenceValue = 11}}

        optimizer.RemovePreferences(optimizer.GetLowestPreferenceCourseDate(preferences, settings), preferences, preferences, settings)

        Assert.Equal({10}, preferences.Select(Function(p) p.PreferenceValue).ToArray())
    End Sub

    <Fact>
    Public Sub GetLowestPreferenceCourseDate_AFeatureWeighingMoreThanAnUnweightedRoomType_IsKept()
        Dim optimizer As New Optimizer
        Dim settings As New ScenarioSettings
        ' Only the feature has a weight entry (30); room type 10 has none.
        settings.FeatureWeights.Add(New FeatureWeight With {.FeatureID = 7, .Weight = 30, .Include = True})
        Dim preferences As New List(Of OptimizePreference) From {
            New OptimizePreference With {.CourseDatesID = 1, .PreferenceType = CampusPreferenceType.RoomType, .PreferenceValue = 10},
            New OptimizePreference With {.CourseDatesID = 2, .PreferenceType = CampusPreferenceType.Feature, .PreferenceValue = 7}}

        ' The expected pick is the room type preference of course date 1, so a room type with no
        ' weight entry ranks below a feature weighing 30.
        Dim lowest As OptimizeLowestPreference = optimizer.GetLowestPreferenceCourseDate(preferences, settings)

        Assert.Equal(CampusWeightType.RoomType, lowest.WeightType)
        Assert.Equal(1, lowest.CourseDatesId)
    End Sub

    ''' <summary>
    ''' Two back-to-back classes of one instructor; room 102 alone seats the larger one and is held
    ''' at one of the two hours, so no room suits both.
    ''' </summary>
    Private Shared Function AssignBackToBack(ByVal enrollmentAtNine As Integer, ByVal enrollmentAtTen As Integer, ByVal assignments As List(Of OptimizeRoomAssignment)) As Boolean
        Dim optimizer As New Optimizer
        ' Room 101 seats 25 and room 102 seats 40, and each room's associated IDs hold only its
        ' own ID.
        Dim rooms As New List(Of OptimizeRoom) From {
            New OptimizeRoom With {.RoomId = 101, .BuildingId = 1, .RoomTypeId = 10, .MaxCapacity = 25, .AssociatedRoomIds = New List(Of Integer) From {101}},
            New OptimizeRoom With {.RoomId = 102, .BuildingId = 1, .RoomTypeId = 10, .MaxCapacity = 40, .AssociatedRoomIds = New List(Of Integer) From {102}}}
        ' Both classes meet on Mondays at 9:00 to 9:50 and 10:00 to 10:50. The 10 minutes between
        ' them are within the 15-minute gap passed to GetBackToBack, so they form one group.
        Dim courseDates As New List(Of OptimizeCourseDate) From {
            New OptimizeCourseDate With {.CourseDatesId = 1, .CourseId = 1, .CourseTypeId = 1, .InstructorId = 7, .Monday = True, .StartDate = #1/12/2026#, .EndDate = #5/1/2026#,
                .StartTime = #1/1/1900 9:00:00 AM#, .EndTime = #1/1/1900 9:50:00 AM#, .Enrollment = enrollmentAtNine},
            New OptimizeCourseDate With {.CourseDatesId = 2, .CourseId = 2, .CourseTypeId = 1, .InstructorId = 7, .Monday = True, .StartDate = #1/12/2026#, .EndDate = #5/1/2026#,
                .StartTime = #1/1/1900 10:00:00 AM#, .EndTime = #1/1/1900 10:50:00 AM#, .Enrollment = enrollmentAtTen}}
        ' The assignments go into the caller's list, so the tests can read the RoomId values after
        ' the call.
        assignments.AddRange(optimizer.GetSortedRoomAssignments(courseDates))
        ' The hold blocks room 102 from 9:00 to 9:50, which is the hour of the first class.
        Dim booked As New List(Of OptimizeBooked) From {New OptimizeBooked With {.RoomId = 102, .StartTime = #1/1/1900 9:00:00 AM#, .EndTime = #1/1/1900 9:50:00 AM#}}
        Dim settings As New ScenarioSettings With {.BackToBackGapMinutes = 15}
        ' The group is built around the 9:00 class at rank 0.
        Dim group As List(Of OptimizeRoomAssignment) = optimizer.GetBackToBack(courseDates(0), 0, courseDates, assignments, 15, New List(Of OptimizePreference))

        ' Course type 1 maps to room type 10, which both rooms have, so type does not rule either
        ' room out. Capacity and the hold decide the result.
        Return optimizer.AssignBackToBackRooms(group, courseDates(0), 0, courseDates, assignments, New List(Of OptimizePreference), rooms,
            New List(Of OptimizeCourseTypeRoomType) From {New OptimizeCourseTypeRoomType With {.CourseTypeId = 1, .RoomTypeId = 10}},
            booked, settings, New List(Of OptimizeViewBuilding), False, Nothing)
    End Function

    <Fact>
    Public Sub AssignBackToBackRooms_NoCommonRoomAndTheCurrentClassIsTheMostConstrained_GivesUpTheGroup()
        Dim assignments As New List(Of OptimizeRoomAssignment)

        ' With 30 at nine, only room 102 seats the 9:00 class, and 102 is held at nine. Room 101
        ' seats 25, too few for a common room. The call fails and both RoomId values stay 0.
        Assert.False(AssignBackToBack(30, 20, assignments))
        Assert.Equal({0, 0}, assignments.Select(Function(ra) ra.RoomId).ToArray())
    End Sub

    <Fact>
    Public Sub AssignBackToBackRooms_NoCommonRoomAndAnUngroupedLaterClassIsTheMostConstrained_GivesUpTheGroup()
        Dim assignments As New List(Of OptimizeRoomAssignment)

        ' With 30 at ten, the 10:00 class needs room 102. Room 102 is held at nine, so the 9:00
        ' class cannot share it, and room 101 is too small. No room is given.
        Assert.False(AssignBackToBack(20, 30, assignments))
        Assert.Equal({0, 0}, assignments.Select(Function(ra) ra.RoomId).ToArray())
    End Sub

End Class
