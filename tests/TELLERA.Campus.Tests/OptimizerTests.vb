' Exercises the Optimizer's room assignment on course dates, rooms and holds made by the helpers
' below. GetSortedRoomAssignments turns the course dates into an ordered list of assignments that
' carry ranks. AssignRoom, AssignSameRooms, RoomIsAvailable and GetBackToBack then read that
' shared list, and AssignRoom and AssignSameRooms also write to it. Because of that, rooms given
' earlier in a loop block later course dates that overlap them. The preference tests pass one list
' both to GetLowestPreferenceCourseDate and to RemovePreferences, then check what remains in it.
Imports TELLERA.Campus
Imports TELLERA.Common.Constants

''' <summary>
''' The room optimizer's rules on course dates and the rooms it gives them: building preferences,
''' conflicts, the preference it gives up first, back-to-back groups and the ranks it hands out.
''' Every case is built in memory; none of these paths reaches the database.
''' </summary>
Public Class OptimizerTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>
    ''' CourseTypeRoomTypes maps lectures to classrooms, and NewRoom makes every room a classroom.
    ''' In these tests, room type never rules a room out; capacity, building, time and holds decide.
    ''' </summary>
    Private Const LectureType As Integer = 1
    Private Const ClassroomType As Integer = 10

    ''' <summary>
    ''' MinCapacity is 0, so only MaxCapacity limits which classes a room can seat. The room's own
    ''' ID is put into its associated IDs.
    ''' </summary>
    Private Shared Function NewRoom(ByVal id As Integer, ByVal buildingId As Integer, ByVal maxCapacity As Integer) As OptimizeRoom
        Dim room As New OptimizeRoom With {.RoomId = id, .BuildingId = buildingId, .RoomTypeId = ClassroomType, .MinCapacity = 0, .MaxCapacity = maxCapacity}
        room.AssociatedRoomIds.Add(id)
        Return room
    End Function

    ''' <summary>
    ''' The id is used for both CourseDatesId and CourseId. Every course date meets on Monday,
    ''' Wednesday and Friday over the same term. Times are parsed on the 1/1/1900 base date, so only
    ''' the clock time matters when they are compared.
    ''' </summary>
    Private Shared Function NewCourseDate(ByVal id As Integer, ByVal startTime As String, ByVal endTime As String, Optional ByVal instructorId As Integer = 0, Optional ByVal enrollment As Integer = 20) As OptimizeCourseDate
        Return New OptimizeCourseDate With {
            .CourseDatesId = id, .CourseId = id, .CourseTypeId = LectureType,
            .StartDate = #1/12/2026#, .EndDate = #5/1/2026#,
            .StartTime = CDate("1/1/1900 " & startTime), .EndTime = CDate("1/1/1900 " & endTime),
            .Monday = True, .Wednesday = True, .Friday = True,
            .InstructorId = instructorId, .Enrollment = enrollment}
    End Function

    Private Shared Function CourseTypeRoomTypes() As List(Of OptimizeCourseTypeRoomType)
        Return New List(Of OptimizeCourseTypeRoomType) From {New OptimizeCourseTypeRoomType With {.CourseTypeId = LectureType, .RoomTypeId = ClassroomType}}
    End Function

    <Fact>
    Public Sub AssignRoom_WithABuildingPreference_TakesARoomInThatBuildingOverASmallerOne()
        Dim optimizer As New Optimizer
        ' Room 101 in building 1 seats 25 and room 201 in building 2 seats 60. Without a
        ' preference the smaller 101 would be chosen, as the next test shows.
        Dim rooms As New List(Of OptimizeRoom) From {NewRoom(101, 1, 25), NewRoom(201, 2, 60)}
        Dim courseDates As New List(Of OptimizeCourseDate) From {NewCourseDate(1, "9:00", "9:50")}
        Dim assignments As List(Of OptimizeRoomAssignment) = optimizer.GetSortedRoomAssignments(courseDates)
        Dim preferences As New List(Of OptimizePreference) From {
            New OptimizePreference With {.CourseDatesID = 1, .PreferenceType = CampusPreferenceType.Building, .PreferenceValue = 2}}

        optimizer.AssignRoom(assignments(0), courseDates, assignments, preferences, rooms, CourseTypeRoomTypes(), New List(Of OptimizeBooked), New ScenarioSettings, False, Nothing)

        Assert.True(assignments(0).Completed)
        Assert.Equal(201, assignments(0).RoomId)
        ' A course date that was placed without trouble reports an empty exception text.
        Assert.Equal(String.Empty, optimizer.GetException(assignments(0)))
    End Sub

    <Fact>
    Public Sub AssignRoom_WithoutPreferences_TakesTheSmallestRoomThatSeatsTheClass()
        Dim optimizer As New Optimizer
        ' The rooms are listed out of size order, so picking 101 shows the choice goes by
        ' capacity, not by list position.
        Dim rooms As New List(Of OptimizeRoom) From {NewRoom(201, 2, 60), NewRoom(101, 1, 25), NewRoom(102, 1, 15)}
        Dim courseDates As New List(Of OptimizeCourseDate) From {NewCourseDate(1, "9:00", "9:50", enrollment:=20)}
        Dim assignments As List(Of OptimizeRoomAssignment) = optimizer.GetSortedRoomAssignments(courseDates)

        optimizer.AssignRoom(assignments(0), courseDates, assignments, New List(Of OptimizePreference), rooms, CourseTypeRoomTypes(), New List(Of OptimizeBooked), New ScenarioSettings, False, Nothing)

        ' Room 102 seats only 15; of the rooms that seat 20, 101 is the smallest.
        Assert.Equal(101, assignments(0).RoomId)
    End Sub

    <Fact>
    Public Sub AssignRoom_AtTheSameTimeAsAnAssignedCourse_TakesAnotherRoom()
        Dim optimizer As New Optimizer
        Dim rooms As New List(Of OptimizeRoom) From {NewRoom(101, 1, 25), NewRoom(102, 1, 40)}
        ' Course date 2 runs from 9:30 to 10:20, overlapping course date 1 by 20 minutes on the
        ' same days.
        Dim courseDates As New List(Of OptimizeCourseDate) From {NewCourseDate(1, "9:00", "9:50"), NewCourseDate(2, "9:30", "10:20")}
        Dim assignments As List(Of OptimizeRoomAssignment) = optimizer.GetSortedRoomAssignments(courseDates)
        Dim booked As New List(Of OptimizeBooked)

        ' The booked list stays empty. Course date 2 is kept out of room 101 only by course date
        ' 1's assignment, which sits in the shared assignments list.
        For Each assignment As OptimizeRoomAssignment In assignments
            optimizer.AssignRoom(assignment, courseDates, assignments, New List(Of OptimizePreference), rooms, CourseTypeRoomTypes(), booked, New ScenarioSettings, False, Nothing)
        Next

        Assert.Equal(101, assignments(0).RoomId)
        Assert.Equal(102, assignments(1).RoomId)
    End Sub

    <Fact>
    Public Sub AssignRoom_WhenThePreferredBuildingsOnlyRoomIsTaken_GivesUpTheOtherCoursesPreferenceAndReportsAConflict()
        Dim optimizer As New Optimizer
        Dim rooms As New List(Of OptimizeRoom) From {NewRoom(101, 1, 25), NewRoom(201, 2, 60)}
        ' Both course dates meet at the same hour and both prefer building 2, whose only room is
        ' 201.
        Dim courseDates As New List(Of OptimizeCourseDate) From {NewCourseDate(1, "9:00", "9:50"), NewCourseDate(2, "9:00", "9:50")}
        Dim assignments As List(Of OptimizeRoomAssignment) = optimizer.GetSortedRoomAssignments(courseDates)
        Dim preferences As New List(Of OptimizePreference) From {
            New OptimizePreference With {.CourseDatesID = 1, .PreferenceType = CampusPreferenceType.Building, .PreferenceValue = 2},
            New OptimizePreference With {.CourseDatesID = 2, .PreferenceType = CampusPreferenceType.Building, .PreferenceValue = 2}}
        ' Building preferences carry weight 5 when the optimizer weighs which preference to give
        ' up.
        Dim settings As New ScenarioSettings With {.BuildingWeight = 5}

        For Each assignment As OptimizeRoomAssignment In assignments
            optimizer.AssignRoom(assignment, courseDates, assignments, preferences, rooms, CourseTypeRoomTypes(), New List(Of OptimizeBooked), settings, False, Nothing)
        Next

        Assert.Equal(201, assignments(0).RoomId)
        ' The second course date gets no room (0) and is flagged as a conflict rather than placed
        ' in building 1.
        Assert.Equal(0, assignments(1).RoomId)
        Assert.True(assignments(1).Conflict)
        Assert.Equal("Conflicts with another Course.", optimizer.GetException(assignments(1)))
        ' The preference given up is the other course's; the second keeps its own.
        Assert.Equal({2}, preferences.Select(Function(p) p.CourseDatesID).ToArray())
    End Sub

    <Fact>
    Public Sub GetLowestPreferenceCourseDate_PicksTheLeastWeightedPreference_AndRemovePreferencesDropsOnlyIt()
        Dim optimizer As New Optimizer
        ' The weights are building 40, room 20, room type 10 and feature 30. The least is the room
        ' type preference of course date 3.
        Dim settings As New ScenarioSettings With {.BuildingWeight = 40, .RoomWeight = 20}
        settings.RoomTypeWeights.Add(New RoomTypeWeight With {.RoomTypeID = 10, .Weight = 10, .Include = True})
        settings.FeatureWeights.Add(New FeatureWeight With {.FeatureID = 7, .Weight = 30, .Include = True})
        Dim preferences As New List(Of OptimizePreference) From {
            New OptimizePreference With {.CourseDatesID = 1, .PreferenceType = CampusPreferenceType.Building, .PreferenceValue = 2},
            New OptimizePreference With {.CourseDatesID = 1, .PreferenceType = CampusPreferenceType.Room, .PreferenceValue = 201},
            New OptimizePreference With {.CourseDatesID = 3, .PreferenceType = CampusPreferenceType.RoomType, .PreferenceValue = 10},
            New OptimizePreference With {.CourseDatesID = 4, .PreferenceType = CampusPreferenceType.Feature, .PreferenceValue = 7}}

        ' The pick carries its weight type, its course date and the entity it names, which here is
        ' room type ID 10.
        Dim lowest As OptimizeLowestPreference = optimizer.GetLowestPreferenceCourseDate(preferences, settings)

        Assert.Equal(CampusWeightType.RoomType, lowest.WeightType)
        Assert.Equal(3, lowest.CourseDatesId)
        Assert.Equal(10, lowest.EntityId)

        ' Only the picked preference is removed, so the count goes from 4 to 3.
        optimizer.RemovePreferences(lowest, preferences, preferences, settings)
        Assert.Equal(3, preferences.Count)
        Assert.DoesNotContain(preferences, Function(p) p.CourseDatesID = 3)
    End Sub

    <Fact>
    Public Sub GetBackToBack_ChainsTheInstructorsAdjacentClassesWithinTheGap()
        Dim optimizer As New Optimizer
        ' Instructor 7 teaches at 9:00, 10:00, 11:00 and 14:00. Instructor 8 teaches at 12:00.
        Dim courseDates As New List(Of OptimizeCourseDate) From {
            NewCourseDate(1, "9:00", "9:50", instructorId:=7),
            NewCourseDate(2, "10:00", "10:50", instructorId:=7),
            NewCourseDate(3, "11:00", "11:50", instructorId:=7),
            NewCourseDate(4, "14:00", "14:50", instructorId:=7),
            NewCourseDate(5, "12:00", "12:50", instructorId:=8)}
        Dim assignments As List(Of OptimizeRoomAssignment) = optimizer.GetSortedRoomAssignments(courseDates)

        ' The chain grows both ways from the 10:00 class: back to 9:00 and forward to 11:00, with
        ' a 10-minute gap each time, which is within 15.
        Dim group As List(Of OptimizeRoomAssignment) = optimizer.GetBackToBack(courseDates(1), assignments(1).InitialRank, courseDates, assignments, 15, New List(Of OptimizePreference))

        ' 9:00, 10:00 and 11:00 follow each other within 15 minutes; 14:00 is too far, and the
        ' 12:00 class is another instructor's.
        Assert.Equal({1, 2, 3}, group.Select(Function(ra) ra.CourseDatesId).OrderBy(Function(id) id).ToArray())
    End Sub

    <Fact>
    Public Sub GetBackToBack_ForAClassInASameRoomGroup_GivesNothing()
        Dim optimizer As New Optimizer
        Dim courseDates As New List(Of OptimizeCourseDate) From {NewCourseDate(1, "9:00", "9:50", instructorId:=7), NewCourseDate(2, "10:00", "10:50", instructorId:=7)}
        ' Giving the first class a same-room grouping keeps it out of back-to-back grouping.
        courseDates(0).SameRoomGroupingId = 3
        Dim assignments As List(Of OptimizeRoomAssignment) = optimizer.GetSortedRoomAssignments(courseDates)

        ' The result is Nothing rather than an empty list, so callers have to check for Nothing.
        Assert.Null(optimizer.GetBackToBack(courseDates(0), 0, courseDates, assignments, 15, New List(Of OptimizePreference)))
    End Sub

    <Fact>
    Public Sub GetSortedRoomAssignments_SameRoomGroupsShareARank_AndSISRoomsGetNone()
        Dim optimizer As New Optimizer
        ' All five course dates meet at 9:00. Dates 2 and 4 share same-room group 7, and date 5
        ' publishes to the SIS room.
        Dim courseDates As New List(Of OptimizeCourseDate) From {
            NewCourseDate(1, "9:00", "9:50"), NewCourseDate(2, "9:00", "9:50"), NewCourseDate(3, "9:00", "9:50"),
            NewCourseDate(4, "9:00", "9:50"), NewCourseDate(5, "9:00", "9:50")}
        courseDates(1).SameRoomGroupingId = 7
        courseDates(3).SameRoomGroupingId = 7
        courseDates(4).PublishInSISRoom = True

        Dim assignments As List(Of OptimizeRoomAssignment) = optimizer.GetSortedRoomAssignments(courseDates)

        ' Course date 5 gets no assignment at all.
        Assert.Equal({1, 2, 3, 4}, assignments.Select(Function(ra) ra.CourseDatesId).ToArray())
        ' Ranks go in order, but date 4 takes rank 1, the rank its group partner date 2 already
        ' has. Date 3 still gets the next free rank, 2.
        Assert.Equal({0, 1, 2, 1}, assignments.Select(Function(ra) ra.InitialRank).ToArray())
    End Sub

    <Fact>
    Public Sub RoomIsAvailable_AHoldEndingAsTheClassStarts_DoesNotBlockIt()
        Dim optimizer As New Optimizer
        Dim rooms As New List(Of OptimizeRoom) From {NewRoom(101, 1, 25)}
        Dim courseDates As New List(Of OptimizeCourseDate) From {NewCourseDate(1, "10:00", "10:50")}
        Dim assignments As List(Of OptimizeRoomAssignment) = optimizer.GetSortedRoomAssignments(courseDates)
        ' The first hold ends at 10:00, exactly when the class starts. The second hold runs to
        ' 10:30 and overlaps the class by 30 minutes.
        Dim holdUntilTen As New OptimizeBooked With {.RoomId = 101, .StartTime = #1/1/1900 9:00:00 AM#, .EndTime = #1/1/1900 10:00:00 AM#}
        Dim holdUntilHalfPast As New OptimizeBooked With {.RoomId = 101, .StartTime = #1/1/1900 9:00:00 AM#, .EndTime = #1/1/1900 10:30:00 AM#}
        ' The course dates are passed as Optimized items, the type RoomIsAvailable takes for its
        ' list of all items.
        Dim all As List(Of Optimized) = courseDates.Cast(Of Optimized).ToList()

        ' A hold that ends when the class begins does not clash; only a real overlap makes the
        ' room unavailable.
        Assert.True(optimizer.RoomIsAvailable(101, 0, courseDates(0), all, rooms, assignments, New List(Of OptimizeBooked) From {holdUntilTen}))
        Assert.False(optimizer.RoomIsAvailable(101, 0, courseDates(0), all, rooms, assignments, New List(Of OptimizeBooked) From {holdUntilHalfPast}))
    End Sub

    ''' <summary>
    ''' Room availability goes by rank: a same-room group's sections share one rank and one room
    ''' at the same hour, while a section of another rank holding a room at that hour keeps the
    ''' group out of it.
    ''' </summary>
    <Fact>
    Public Sub AssignSameRooms_TheGroupSharesARoomAtOneHour_ButNotARoomAnotherRankHolds()
        Dim optimizer As New Optimizer
        Dim rooms As New List(Of OptimizeRoom) From {NewRoom(101, 1, 25), NewRoom(102, 1, 40)}
        Dim courseDates As New List(Of OptimizeCourseDate) From {NewCourseDate(1, "9:00", "9:50"), NewCourseDate(2, "9:00", "9:50"), NewCourseDate(3, "9:00", "9:50")}
        ' Course dates 2 and 3 form same-room group 7. Course date 1 stands alone and gets its
        ' room first, at rank 0.
        courseDates(1).SameRoomGroupingId = 7
        courseDates(2).SameRoomGroupingId = 7
        Dim assignments As List(Of OptimizeRoomAssignment) = optimizer.GetSortedRoomAssignments(courseDates)
        optimizer.AssignRoom(assignments(0), courseDates, assignments, New List(Of OptimizePreference), rooms, CourseTypeRoomTypes(), New List(Of OptimizeBooked), New ScenarioSettings, False, Nothing)

        ' GetSameRooms collects course date 2's group, and AssignSameRooms places all of its
        ' sections in one room.
        optimizer.AssignSameRooms(optimizer.GetSameRooms(courseDates(1), courseDates, assignments), courseDates, assignments, New List(Of OptimizePreference), rooms, CourseTypeRoomTypes(), New List(Of OptimizeBooked), New ScenarioSettings, Nothing, False, Nothing)

        ' Section 1 (rank 0) took the smallest room; the group (rank 1) shares the other.
        Assert.Equal({101, 102, 102}, assignments.Select(Function(ra) ra.RoomId).ToArray())
        ' The two sections of the group share room 102 at the same hour without being marked as
        ' same-room conflicts.
        Assert.Equal({False, False, False}, assignments.Select(Function(ra) ra.SameRoomConflict).ToArray())
    End Sub

End Class
