' Scores each course date from the scenario weights and the campus preferences, then returns the
' course dates in the order the optimizer should place them. Preferences are split by type once,
' and each date then gets flags and weights from the seat fill filter and the weight helpers.
' NoRequirements, NoPreferences, Enrollment and Sort2Value to Sort5Value are written back onto
' each course date. The boost helpers change their weight through ByRef, so a weight is final only
' after its boost call.
Imports TELLERA.Common.Constants

Partial Public Class Optimizer


#Region " Private Methods "

    ''' <summary>
    ''' Sort1Value is read as it stands on entry, because the loop assigns only Sort2Value to
    ''' Sort5Value. Dates sort ascending on Sort1Value and descending on the weight keys, so higher
    ''' scores come first within each Sort1 group.
    ''' </summary>
    Private Function getSortedCourseDates(courseDates As List(Of OptimizeCourseDate), courses As List(Of ScenarioCourse), preferences As List(Of OptimizePreference), scenarioSettings As ScenarioSettings, domainTermSettings As DomainTermSettings, parameters As CampusParameters, specialEnrollment As List(Of SpecialEnrollment), backToBackCourseDates As List(Of OptimizeBackToBack)) As List(Of OptimizeCourseDate)
        ' Each list holds the preferences of one type; they are built once and reused for every
        ' course date.
        Dim specificBuildings = (From p In preferences Where p.PreferenceType = CampusPreferenceType.Building Select p).ToList
        Dim specificRooms = (From p In preferences Where p.PreferenceType = CampusPreferenceType.Room Select p).ToList
        Dim privateRooms = (From p In preferences Where p.PreferenceType = CampusPreferenceType.PrivateRoom Select p).ToList
        Dim dates = (From p In preferences Where p.PreferenceType = CampusPreferenceType.Date Select p).ToList
        Dim roomCriteria = (From p In preferences Where p.PreferenceType = CampusPreferenceType.RoomType Select p).ToList
        Dim features = (From p In preferences Where p.PreferenceType = CampusPreferenceType.Feature Select p).ToList

        ' Declared outside the loop but overwritten on each pass. It holds a room type id taken
        ' from a preference value, or 0 when no room criteria preference passes the filter.
        Dim maxRoomWeight As Integer

        For Each courseDate In courseDates
            ' True when a preference of any type passes the seat fill filter; it feeds
            ' NoPreferences. The filter gets the preference type and seat fill, while the
            ' isPreferenceRequired flags below look up by course date id.
            Dim hasPreference = (From p In preferences Where SeatFillFilter(p.PreferenceType, courseDate.SeatFill) Select p).FirstOrDefault IsNot Nothing
            Dim hasSpecificRoom = isPreferenceRequired(specificRooms, courseDate.CourseDatesId)
            Dim hasSpecificRoomMatch = (From p In specificRooms Where SeatFillFilter(p.PreferenceType, courseDate.SeatFill) Select p).FirstOrDefault IsNot Nothing
            Dim hasSpecificBuilding = isPreferenceRequired(specificBuildings, courseDate.CourseDatesId)
            Dim hasRoomCriteriaLocationMatch = isPreferenceRequired(roomCriteria, courseDate.CourseDatesId)
            Dim hasFeatureRequired = isPreferenceRequired(features, courseDate.CourseDatesId)

            maxRoomWeight = (From p In roomCriteria Where SeatFillFilter(p.PreferenceType, courseDate.SeatFill) Select p.PreferenceValue).FirstOrDefault
            ' True only when exactly one room type weight row carries that id; zero or duplicate
            ' rows give False. It is passed as the ignore flag to the room type boost and negated
            ' in the NoRequirements test.
            Dim hasSingleRoomType = (From rt In scenarioSettings.RoomTypeWeights Where rt.RoomTypeID = maxRoomWeight Select rt).Count = 1

            ' True when no feature weight joins a filtered feature preference. A required feature
            ' therefore counts in NoRequirements only when at least one such join exists.
            Dim featureWeightMatch = (From b In (From f In scenarioSettings.FeatureWeights Join fp In features On f.FeatureID Equals fp.PreferenceValue Where SeatFillFilter(fp.PreferenceType, courseDate.SeatFill)) Select b.f).Count() = 0

            ' Any back-to-back row for this course date id makes getBackToBackWeight see a time
            ' link.
            Dim byTimeWeight = (From btb In backToBackCourseDates Where btb.CourseDatesId = courseDate.CourseDatesId Select btb).Count > 0

            ' Presence, first special enrollment and first overridden course capacity are taken
            ' separately and resolved by getEnrollment. The match and the default fall to 0 when
            ' nothing qualifies.
            Dim specificEnrollment = (From se In specialEnrollment Where seatFillFilter(CampusPreferenceType.Special, courseDate.SeatFill) Select se).FirstOrDefault() IsNot Nothing
            Dim specificEnrollmentMatch = (From se In specialEnrollment Where seatFillFilter(CampusPreferenceType.Special, courseDate.SeatFill) Select se.Enrollment).FirstOrDefault()
            Dim specificEnrollmentDefault = (From c In courses Where isCourseDateOverridenCapacity(c, courseDate) Select c.Capacity).FirstOrDefault

            Dim timeBlockWeight As Integer = IIf(courseDate.ConformsToTimeBlock, scenarioSettings.TimeBlockConformanceWeight, 0)
            Dim instructorWeight As Integer = IIf(courseDate.InstructorImportant, scenarioSettings.InstructorImportanceWeight, 0)
            Dim sameRoomWeight As Integer = IIf(courseDate.SameRoomGroupingId <> 0, scenarioSettings.SameRoomWeight, 0)
            Dim backToBackWeight = getBackToBackWeight(byTimeWeight, scenarioSettings.InstructorBackToBackWeight, courseDate.InstructorId)
            ' This uses the Enrollment the course date had on entry, before getEnrollment replaces
            ' it below.
            Dim classSizeWeight = getClassSizeWeight(scenarioSettings.ClassSizeWeight,
                                                      courseDate.Enrollment,
                                                      parameters.SmallClassSize,
                                                      parameters.LargeClassSize,
                                                      parameters.SmallClassSizeWeight,
                                                      parameters.LargeClassSizeWeight)
            Dim dateWeight = getDateWeight(scenarioSettings.DateWeight, courseDate.StartDate, courseDate.EndDate, getDayCount(courseDate.Sunday, courseDate.Monday, courseDate.Tuesday, courseDate.Wednesday, courseDate.Thursday, courseDate.Friday, courseDate.Saturday))
            ' Despite its name, this sums the feature weights joined to filtered feature
            ' preferences, each passed through boostFeatureRequirementWeight. No join gives 0.
            Dim roomCriteriaWeight = (From b In (From f In scenarioSettings.FeatureWeights Join fp In features On f.FeatureID Equals fp.PreferenceValue Where seatFillFilter(fp.PreferenceType, courseDate.SeatFill)) Select boostFeatureRequirementWeight(b.f.Weight, b.fp.Required, b.f.IgnoreRequirements)).Sum()

            Dim roomWeight As Integer = IIf((From p In specificRooms Where SeatFillFilter(p.PreferenceType, courseDate.SeatFill) Select p).Any, scenarioSettings.RoomWeight, 0)
            ' roomWeight is raised in place. For example, 5 becomes 5 + 2.5 = 7.5, which rounds
            ' half to even to 8 when narrowed back to Integer.
            boostRoomRequirementWeight(roomWeight, scenarioSettings.ElevateSISRoomMatchesRoomRequired, hasSpecificRoom, hasSpecificRoomMatch, scenarioSettings.RoomIgnoreRequirements)

            Dim buildingWeight As Integer = IIf((From p In specificBuildings Where SeatFillFilter(p.PreferenceType, courseDate.SeatFill) Select p).Any, scenarioSettings.BuildingWeight, 0)
            boostBuildingRequirementWeight(buildingWeight, hasSpecificBuilding, scenarioSettings.BuildingIgnoreRequirements)

            Dim roomTypeWeight = (From b In (From p In roomCriteria Join rtp In scenarioSettings.RoomTypeWeights On p.PreferenceValue Equals rtp.RoomTypeID Where seatFillFilter(p.PreferenceType, courseDate.SeatFill)) Select b.rtp.Weight).Sum()
            ' hasSingleRoomType is passed as the ignore flag. The room type weight is raised by
            ' half only when a room criteria is required for this date and the looked-up id does
            ' not match exactly one weight row.
            boostRoomTypeRequirementWeight(roomTypeWeight, hasRoomCriteriaLocationMatch, hasSingleRoomType)

            ' NoRequirements is False when any pair below holds. It is True only when every
            ' requirement is missing or ignored.
            courseDate.NoRequirements = IIf(
                    (hasSpecificRoom AndAlso
                    Not scenarioSettings.RoomIgnoreRequirements) OrElse
                    (hasSpecificBuilding <> False AndAlso
                    Not scenarioSettings.BuildingIgnoreRequirements) OrElse
                    (hasRoomCriteriaLocationMatch <> False AndAlso
                    Not hasSingleRoomType) OrElse
                    (hasFeatureRequired <> False AndAlso
                    Not featureWeightMatch),
                    False, True)

            courseDate.NoPreferences = Not hasPreference
            ' Enrollment is replaced before Sort3Value and Sort4Value are computed, so those keys
            ' see the resolved enrollment.
            courseDate.Enrollment = getEnrollment(specificEnrollment, specificEnrollmentDefault, specificEnrollmentMatch, courseDate.SeatFill)
            courseDate.Sort2Value = getSecondOrderBy(timeBlockWeight, instructorWeight, sameRoomWeight, backToBackWeight, classSizeWeight, dateWeight, roomCriteriaWeight, roomWeight, buildingWeight, roomTypeWeight)
            courseDate.Sort3Value = getThirdOrderBy(classSizeWeight, dateWeight, courseDate.StartTime, courseDate.EndTime, courseDate.Enrollment)
            courseDate.Sort4Value = getFourthOrderBy(classSizeWeight, dateWeight, courseDate.StartTime, courseDate.EndTime, courseDate.Enrollment)
            ' The course date id is the final ascending tie-breaker, so dates whose other keys are
            ' equal come out in a repeatable order.
            courseDate.Sort5Value = courseDate.CourseDatesId
        Next

        ' ToList builds a new list, but it holds the same course date objects that the loop
        ' changed.
        Return (From cd As OptimizeCourseDate In courseDates
                Order By cd.Sort1Value,
                                   cd.Sort2Value Descending,
                                   cd.Sort3Value Descending,
                                   cd.Sort4Value Descending,
                                   cd.Sort5Value Ascending Select cd).ToList
    End Function

    ''' <summary>
    ''' Raises roomWeight by half when the room is required, or when SIS room matches are elevated
    ''' and a filtered room preference exists. It does nothing when room requirements are ignored or
    ''' the weight is 0.
    ''' </summary>
    Private Sub boostRoomRequirementWeight(ByRef roomWeight As Integer, elevateSISRoomMatchesRoomRequired As Boolean, roomRequired As Boolean, roomRequiredMatch As Boolean, ignoreRoomRequirements As Boolean)
        If ignoreRoomRequirements Then Exit Sub
        ' Integer plus Single yields Single, which is narrowed back to Integer with round half to
        ' even. So 3 becomes 4.5 and then 4.
        If (elevateSISRoomMatchesRoomRequired AndAlso roomRequiredMatch <> False AndAlso Not ignoreRoomRequirements) OrElse roomRequired Then roomWeight += roomWeight * 0.5F
    End Sub

    ''' <summary>
    ''' Same half boost for buildings, applied only when the building is required and building
    ''' requirements are not ignored. No elevate option applies here.
    ''' </summary>
    Private Sub boostBuildingRequirementWeight(ByRef buildingWeight As Integer, buildingRequired As Boolean, ignoreBuildingRequirements As Boolean)
        If buildingRequired AndAlso Not ignoreBuildingRequirements Then buildingWeight += buildingWeight * 0.5F
    End Sub

    ''' <summary>
    ''' This prevents the bug where if you select say 1 location with only 1 room type and show the time sheet it will indicate that the room had requirements.
    ''' </summary>
    Private Sub boostRoomTypeRequirementWeight(ByRef roomTypeWeight As Integer, roomTypeRequired As Boolean, ignoreRoomTypeRequirements As Boolean)
        ' Same rounding as the other boosts; a weight of 0 stays 0.
        If roomTypeRequired AndAlso Not ignoreRoomTypeRequirements Then roomTypeWeight += roomTypeWeight * 0.5F
    End Sub

#End Region
End Class
