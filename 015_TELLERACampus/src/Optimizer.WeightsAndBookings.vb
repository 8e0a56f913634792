' Scores course sections and books rooms for them during optimization. The small private helpers
' turn scenario weights, enrollments, meeting days and date spans into numeric sort keys. The data
' methods call stored procedures to read optimized results, bookings from overlapping terms and
' average seat use. GetBooked expands course dates into day-by-day bookings through GetBookings,
' and AddToBooked merges more bookings while rejecting room overlaps. GetFinalRoomAssignments
' builds that shared booked list first, then walks the room assignments in order, choosing
' same-room, back-to-back or single assignment, and finally pairs each assignment with its course
' date.
Imports TELLERA.Common
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations
Imports System.Data.SqlClient

Partial Public Class Optimizer

    ''' <summary>
    ''' Raises a feature weight by half when the feature is required, unless requirements are being
    ''' ignored. The Single result is converted back to Integer on assignment, so 10 becomes 15; an
    ''' odd weight rounds, and 5 gives 7.5, stored as 8.
    ''' </summary>
    Private Function boostFeatureRequirementWeight(ByVal featureWeight As Integer, ByVal featureRequired As Boolean, ByVal ignoreFeatureRequirements As Boolean) As Integer
        If featureRequired AndAlso Not ignoreFeatureRequirements Then featureWeight = featureWeight + (featureWeight * 0.5F) ' boost weight by 50%
        Return featureWeight
    End Function

    ''' <summary>
    ''' True when at least one preference targets the given course dates ID; the identity Select
    ''' leaves the result unchanged.
    ''' </summary>
    Private Function isPreferenceRequired(preferences As List(Of OptimizePreference), courseDatesId As Integer) As Boolean

        Return preferences _
            .Where(Function(p) p.CourseDatesID = courseDatesId) _
            .Select(Function(p) p) _
            .FirstOrDefault() IsNot Nothing

    End Function

    ''' <summary>
    ''' Chooses the course capacity, or the special capacity when specEnroll is set, and divides it
    ''' by the seat fill factor. A zero fill factor is treated as 1 to avoid dividing by zero. With
    ''' a capacity of 30 and a fill of 0.75 the result is 40; the quotient is rounded to Integer on
    ''' return.
    ''' </summary>
    Public Function getEnrollment(specEnroll As Boolean, courseCapacity As Integer, specCapacity As Integer, seatFill As Single) As Integer
        Return IIf(specEnroll = False, courseCapacity, specCapacity) / IIf(seatFill = 0, 1, seatFill)
    End Function

    ''' <summary>
    ''' Adds all ten weight components into one Single total, which serves as the second sort key.
    ''' </summary>
    Private Function getSecondOrderBy(timeBlockTemplateWeight As Integer, instructorImportanceWeight As Integer, sameRoomWeight As Integer, backToBackWeight As Integer, classSizeWeight As Integer, dateWeight As Integer, featureWeight As Integer, roomWeight As Integer, buildingWeight As Integer, roomTypeWeight As Integer) As Single

        Dim weight As Single

        weight += timeBlockTemplateWeight
        weight += instructorImportanceWeight
        weight += sameRoomWeight
        weight += backToBackWeight
        weight += classSizeWeight
        weight += dateWeight
        weight += featureWeight
        weight += roomWeight
        weight += buildingWeight
        weight += roomTypeWeight

        Return weight

    End Function

    ''' <summary>
    ''' Picks the third sort key from whichever of class size and date weight is larger, and a tie
    ''' goes to class size. With class size 5 and date 3 it returns the enrollment. With class size
    ''' 2 and date 4 it returns the meeting length in minutes. A chosen weight of zero gives 0.
    ''' </summary>
    Private Function getThirdOrderBy(classSizeWeight As Integer, dateWeight As Single, startTime As DateTime, endTime As DateTime, enrollment As Integer) As Single
        If classSizeWeight >= dateWeight Then
            getThirdOrderBy = IIf(classSizeWeight > 0, enrollment, 0)
        Else
            getThirdOrderBy = IIf(dateWeight > 0, DateDiff(DateInterval.Minute, startTime, endTime), 0)
        End If
    End Function

    ''' <summary>
    ''' Mirror of getThirdOrderBy: it returns whichever key that method did not pick. With class
    ''' size 5 and date 3 the fourth key is the minutes between start and end time; with class size
    ''' 2 and date 4 it is the enrollment.
    ''' </summary>
    Private Function getFourthOrderBy(classSizeWeight As Integer, dateWeight As Single, startTime As DateTime, endTime As DateTime, enrollment As Integer) As Single
        If classSizeWeight < dateWeight Then
            getFourthOrderBy = IIf(classSizeWeight > 0, enrollment, 0)
        Else
            getFourthOrderBy = IIf(dateWeight > 0, DateDiff(DateInterval.Minute, startTime, endTime), 0)
        End If
    End Function

    ''' <summary>
    ''' With back-to-back off the weight is 0. Otherwise the instructor ID becomes the fractional
    ''' part of the weight, so sections by the same instructor share one value. A weight of 10 and
    ''' instructor 42 give 10.42.
    ''' </summary>
    Private Function getBackToBackWeight(backToBack As Boolean, backToBackWeight As Integer, instructorId As Integer) As Single
        If backToBack = False Then
            getBackToBackWeight = 0
        Else
            getBackToBackWeight = backToBackWeight + CSng("." & instructorId.ToString())
        End If
    End Function

    ''' <summary>
    ''' A zero base weight turns the factor off entirely. Otherwise, enrollment below the small
    ''' threshold adds the small-class bonus and enrollment above the large threshold adds the
    ''' large-class bonus. Anything in between keeps the base. Base 10, small threshold 15 with
    ''' bonus 5, and enrollment 12 give 15.
    ''' </summary>
    Private Function getClassSizeWeight(classSizeWeight As Integer, enrollment As Integer, smallClassSize As Integer, largeClassSize As Integer, smallClassSizeWeight As Integer, largeClassSizeWeight As Integer) As Integer
        Dim weight As Integer = classSizeWeight
        If classSizeWeight = 0 Then
            getClassSizeWeight = 0
        Else
            If enrollment < smallClassSize Then
                weight += smallClassSizeWeight
            ElseIf enrollment > largeClassSize Then
                weight += largeClassSizeWeight
            End If
            getClassSizeWeight = weight
        End If
    End Function

    ''' <summary>
    ''' A zero weight disables the factor. Otherwise the number of weeks in the span times the
    ''' meeting days per week, divided by the span in days, works out to dayCount / 7 and is added
    ''' as a percentage. With 3 days over 70 days, fullSpan is 30, and 30 / 70 * 100 adds about
    ''' 42.86. A zero-day span adds nothing, because fullSpan is then 0.
    ''' </summary>
    Private Function getDateWeight(dateWeight As Integer, startDate As DateTime, endDate As DateTime, dayCount As Integer) As Single
        Dim weight As Single = dateWeight
        If dateWeight = 0 Then
            getDateWeight = 0
        Else
            Dim span As Integer = DateDiff(DateInterval.Day, startDate, endDate)
            Dim fullSpan As Single = (span / 7) * dayCount
            weight += (fullSpan / IIf(span = 0, 1, span)) * 100.0
            getDateWeight = weight
        End If
    End Function

    ''' <summary>
    ''' Counts the true day flags by building one letter per meeting day and taking the string
    ''' length. Sunday and Saturday share the letter S but each still adds one character, so Monday,
    ''' Wednesday and Friday give "MWF", which is 3.
    ''' </summary>
    Private Function getDayCount(sunday As Boolean, monday As Boolean, tuesday As Boolean, wednesday As Boolean, thursday As Boolean, friday As Boolean, saturday As Boolean) As Integer
        Return CStr(IIf(sunday, "S", String.Empty) & IIf(monday, "M", String.Empty) & IIf(tuesday, "T", String.Empty) & IIf(wednesday, "W", String.Empty) & IIf(thursday, "R", String.Empty) & IIf(friday, "F", String.Empty) & IIf(saturday, "S", String.Empty)).Length
    End Function

    ''' <summary>
    ''' Reads the saved optimization results for a scenario, one Optimized entry per returned row.
    ''' Nullable date and time columns go through Nz with Nothing as the fallback.
    ''' </summary>
    Public Function GetOptimized(scenarioId As Integer) As List(Of Optimized)

        Dim dba As New DataAccessComponent
        Dim pc As SqlParameterCollection = dba.ParameterCollection
        Dim optimized As New List(Of Optimized)

        pc.Add("@ScenarioID", SqlDbType.Int).Value = scenarioId

        Dim reader As DataTableReader = dba.ExecuteReader("tellera_CAM_Optimize_GetOptimized", pc)

        While reader.Read()

            optimized.Add(New Optimized With {
                .CourseDatesId = reader("CourseDatesID"),
                .RoomId = reader("RoomID"),
                .StartDate = Nz(reader("StartDate"), Nothing),
                .EndDate = Nz(reader("EndDate"), Nothing),
                .StartTime = Nz(reader("StartTime"), Nothing),
                .EndTime = Nz(reader("EndTime"), Nothing),
                .Sunday = reader("Sunday"),
                .Monday = reader("Monday"),
                .Tuesday = reader("Tuesday"),
                .Wednesday = reader("Wednesday"),
                .Thursday = reader("Thursday"),
                .Friday = reader("Friday"),
                .Saturday = reader("Saturday")
            })

        End While

        ' The reader is closed and the data component disposed only after every row has been
        ' copied into the list.
        reader.Close()

        dba.Dispose()
        dba = Nothing
        pc = Nothing
        reader = Nothing

        Return optimized

    End Function

    ''' <summary>
    ''' Loads the bookings that already exist in the given date window, with event bookings included
    ''' when the flag is set. Each row's start time is split through DateOnly and TimeOnly so it can
    ''' be compared with bookings generated by GetBookings.
    ''' </summary>
    Public Function GetOverlappingTerms(startDate As DateTime, endDate As DateTime, includeEventBookings As Boolean, rooms As List(Of OptimizeRoom)) As List(Of OptimizeBooked)

        Dim dba As New DataAccessComponent
        Dim pc As SqlParameterCollection = dba.ParameterCollection
        Dim overlappingTerms As New List(Of OptimizeBooked)

        pc.Add("@StartDate", SqlDbType.DateTime).Value = startDate
        pc.Add("@EndDate", SqlDbType.DateTime).Value = endDate
        pc.Add("@IncludeEventBookings", SqlDbType.Bit).Value = includeEventBookings

        Dim reader As DataTableReader = dba.ExecuteReader("tellera_CAM_Optimize_GetOverlappingTerms", pc)

        While reader.Read()

            overlappingTerms.Add(New OptimizeBooked With {
                .RoomId = reader("RoomID"),
                .BookingDate = DateOnly(reader("StartTime")),
                .BookingStartDateTime = reader("StartTime"),
                .StartTime = TimeOnly(reader("StartTime")),
                .BookingEndDateTime = reader("EndTime"),
                .EndTime = TimeOnly(reader("EndTime"))
            })

        End While

        reader.Close()

        dba.Dispose()
        dba = Nothing
        pc = Nothing
        reader = Nothing

        Return overlappingTerms

    End Function

    ''' <summary>
    ''' Asks the database for average seat utilization across the scenario, limited to the course
    ''' dates in the optimized list, which are passed as an ID XML document.
    ''' </summary>
    Public Function GetAverageSeatUtilization(scenarioId As Integer, optimized As List(Of Optimized), domainTermSettings As DomainTermSettings, parameters As CampusParameters) As Decimal

        Dim preferences As New List(Of OptimizePreference)
        Dim dba As New DataAccessComponent
        Dim pc As SqlParameterCollection = dba.ParameterCollection
        Dim optimizedIDs As List(Of Integer) = optimized.Select(Function(o) o.CourseDatesId).ToList()
        Dim averageSeatUtilization As Decimal

        pc.Add("@ScenarioID", SqlDbType.Int).Value = scenarioId
        pc.Add("@UseActualCount", SqlDbType.Bit).Value = domainTermSettings.UseActualCount
        pc.Add("@SetupTypeID", SqlDbType.Int).Value = parameters.SetupTypeID
        pc.Add("@OptimizedList", SqlDbType.Xml).Value = GetIDsXML(optimizedIDs, "CourseDates")

        Dim reader As DataTableReader = dba.ExecuteReader("tellera_CAM_Optimize_GetAverageSeatUtilization", pc)

        ' Only the first row is read; with no rows the value stays 0.
        If reader.Read() Then
            averageSeatUtilization = reader("AverageSeatUtilization")
        End If

        reader.Close()

        dba.Dispose()
        reader = Nothing

        ' The procedure returns a percentage, which is converted to a fraction, so 85 becomes
        ' 0.85.
        Return Convert.ToDouble(averageSeatUtilization) / 100

    End Function

    ''' <summary>
    ''' Builds the bookings for a single day from the course dates whose room is in the rooms list;
    ''' the inner join drops course dates in any other room.
    ''' </summary>
    Public Function GetBookings(dte As DateTime, startDate As DateTime, endDate As DateTime, courseDates As List(Of Optimized), rooms As List(Of OptimizeRoom)) As List(Of OptimizeBooked)

        ' StartDate minus the clock time of StartTime yields midnight of the start day when both
        ' carry the same time, so the window check compares whole days against dte.
        Return (From cd In courseDates
                Join r In rooms On cd.RoomId Equals r.RoomId
                Where cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay <= dte AndAlso cd.EndDate - TimeOnly(cd.EndTime).TimeOfDay >= dte AndAlso
                    ((cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay = endDate AndAlso cd.Sunday AndAlso dte.DayOfWeek = DayOfWeek.Sunday) OrElse (cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay <> endDate AndAlso cd.Sunday)) AndAlso
                    (dte.DayOfWeek <> DayOfWeek.Sunday OrElse (dte.DayOfWeek = DayOfWeek.Sunday AndAlso cd.Sunday)) AndAlso
                    ((cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay = endDate AndAlso cd.Monday AndAlso dte.DayOfWeek = DayOfWeek.Monday) OrElse (cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay <> endDate AndAlso cd.Monday)) AndAlso
                    (dte.DayOfWeek <> DayOfWeek.Monday OrElse (dte.DayOfWeek = DayOfWeek.Monday AndAlso cd.Monday)) AndAlso
                    ((cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay = endDate AndAlso cd.Tuesday AndAlso dte.DayOfWeek = DayOfWeek.Tuesday) OrElse (cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay <> endDate AndAlso cd.Tuesday)) AndAlso
                    (dte.DayOfWeek <> DayOfWeek.Tuesday OrElse (dte.DayOfWeek = DayOfWeek.Tuesday AndAlso cd.Tuesday)) AndAlso
                    ((cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay = endDate AndAlso cd.Wednesday AndAlso dte.DayOfWeek = DayOfWeek.Wednesday) OrElse (cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay <> endDate AndAlso cd.Wednesday)) AndAlso
                    (dte.DayOfWeek <> DayOfWeek.Wednesday OrElse (dte.DayOfWeek = DayOfWeek.Wednesday AndAlso cd.Wednesday)) AndAlso
                    ((cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay = endDate AndAlso cd.Thursday AndAlso dte.DayOfWeek = DayOfWeek.Thursday) OrElse (cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay <> endDate AndAlso cd.Thursday)) AndAlso
                    (dte.DayOfWeek <> DayOfWeek.Thursday OrElse (dte.DayOfWeek = DayOfWeek.Thursday AndAlso cd.Thursday)) AndAlso
                    ((cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay = endDate AndAlso cd.Friday AndAlso dte.DayOfWeek = DayOfWeek.Friday) OrElse (cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay <> endDate AndAlso cd.Friday)) AndAlso
                    (dte.DayOfWeek <> DayOfWeek.Friday OrElse (dte.DayOfWeek = DayOfWeek.Friday AndAlso cd.Friday)) AndAlso
                    ((cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay = endDate AndAlso cd.Saturday AndAlso dte.DayOfWeek = DayOfWeek.Saturday) OrElse (cd.StartDate - TimeOnly(cd.StartTime).TimeOfDay <> endDate AndAlso cd.Saturday)) AndAlso
                    (dte.DayOfWeek <> DayOfWeek.Saturday OrElse (dte.DayOfWeek = DayOfWeek.Saturday AndAlso cd.Saturday))
                Select New OptimizeBooked With {
                    .BookingDate = dte,
                    .BookingStartDateTime = dte.Date + TimeOnly(cd.StartTime).TimeOfDay,
                    .BookingEndDateTime = dte.Date + TimeOnly(cd.EndTime).TimeOfDay,
                    .RoomId = cd.RoomId,
                    .StartTime = TimeOnly(cd.StartTime),
                    .EndTime = TimeOnly(cd.EndTime)
                }).ToList()

    End Function

    ''' <summary>
    ''' Gets all the bookings in the optimize results to avoid double booking
    ''' </summary>
    ''' <param name="startDate"></param>
    ''' <param name="endDate"></param>
    ''' <param name="optimized"></param>
    ''' <param name="rooms"></param>
    Public Function GetBooked(startDate As DateTime, endDate As DateTime, optimized As List(Of Optimized), rooms As List(Of OptimizeRoom))

        ' Steps one day at a time from startDate through endDate inclusive and collects each day's
        ' bookings. A range whose end lies six days after its start makes seven calls to
        ' GetBookings. Duplicates across days are not removed here.
        Dim booked As New List(Of OptimizeBooked)

        Dim dte As DateTime = startDate

        Do While (dte <= endDate)

            booked.AddRange(GetBookings(dte, startDate, endDate, optimized, rooms))
            dte = dte.AddDays(1)

        Loop

        Return booked

    End Function

    ''' <summary>
    ''' Collects bookings from every course date in allCourseDates that overlaps the span of
    ''' courseDates, with inclusive ends. courseDates must not be empty, because Min and Max throw
    ''' on an empty list.
    ''' </summary>
    Public Function GetPublishInSISRoomBooked(courseDates As List(Of OptimizeCourseDate), allCourseDates As List(Of OptimizeCourseDate), rooms As List(Of OptimizeRoom)) As List(Of OptimizeBooked)

        Dim courseDatesMinStartDate As DateTime = courseDates.Min(Function(cd) cd.StartDate)
        Dim courseDatesMaxEndDate As DateTime = courseDates.Max(Function(cd) cd.EndDate)
        ' Each matching course date is cast to Optimized so that GetBooked can expand it like an
        ' optimized result.
        Dim piCourseDates As List(Of Optimized) = allCourseDates _
            .Where(Function(cd) cd.StartDate <= courseDatesMaxEndDate AndAlso cd.EndDate >= courseDatesMinStartDate) _
            .Select(Function(cd) CType(cd, Optimized)) _
            .ToList()

        Dim piCourseDatesBooked As New List(Of OptimizeBooked)

        ' When nothing overlaps, the method returns an empty list and GetBooked is not called.
        If piCourseDates.Count > 0 Then

            Dim minStartDate As DateTime = piCourseDates.Min(Function(cd) cd.StartDate)
            Dim maxEndDate As DateTime = piCourseDates.Max(Function(cd) cd.EndDate)

            piCourseDatesBooked = GetBooked(minStartDate, maxEndDate, piCourseDates, rooms)

        End If

        Return piCourseDatesBooked

    End Function

    ''' <summary>
    ''' Merges new bookings into the shared list, skipping any that overlap an existing booking in
    ''' the same room. The ends are inclusive, so with 09:00–10:00 already booked, a 10:00–11:00
    ''' booking in that room is rejected.
    ''' </summary>
    Public Sub AddToBooked(ByRef booked As List(Of OptimizeBooked), adds As List(Of OptimizeBooked))

        For Each add As OptimizeBooked In adds

            ' Because booked grows inside the loop, each addition is also checked against the
            ' additions accepted before it.
            If Not booked.Where(Function(b) b.BookingStartDateTime <= add.BookingEndDateTime AndAlso b.BookingEndDateTime >= add.BookingStartDateTime AndAlso
                                b.RoomId = add.RoomId).Any() Then

                booked.Add(New OptimizeBooked With {
                    .BookingDate = add.BookingDate,
                    .BookingStartDateTime = add.BookingStartDateTime,
                    .BookingEndDateTime = add.BookingEndDateTime,
                    .RoomId = add.RoomId,
                    .StartTime = add.StartTime,
                    .EndTime = add.EndTime
                })

            End If

        Next

    End Sub

    Public Function GetFinalRoomAssignments(lastRank As Integer, optimized As List(Of Optimized), courseDates As List(Of OptimizeCourseDate), allCourseDates As List(Of OptimizeCourseDate), roomAssignments As List(Of OptimizeRoomAssignment), rooms As List(Of OptimizeRoom), courseTypeRoomTypes As List(Of OptimizeCourseTypeRoomType), preferences As List(Of OptimizePreference), scenarioSettings As ScenarioSettings, viewBuildings As List(Of OptimizeViewBuilding), lockUnitRooms As Boolean, unitRooms As List(Of OptimizeUnitRoom)) As List(Of FinalRoomAssignment)

        ' Optimized results go into the booked list first, so when a later source overlaps one of
        ' them, AddToBooked drops the later booking.
        Dim booked As List(Of OptimizeBooked) = GetBooked(courseDates.Min(Function(cd) cd.StartDate), courseDates.Max(Function(cd) cd.EndDate), optimized, rooms)

        ' Existing bookings from other terms, and event bookings if the scenario includes them,
        ' are layered on next.
        AddToBooked(booked, GetOverlappingTerms(courseDates.Min(Function(cd) cd.StartDate), courseDates.Max(Function(cd) cd.EndDate), scenarioSettings.IncludeEventBookings, rooms))

        AddToBooked(booked, GetPublishInSISRoomBooked(courseDates, allCourseDates, rooms))

        ' The progress bar advances by one per assignment, including assignments that are skipped
        ' as completed.
        frmOptimizeProgress.ProgressMax = roomAssignments.Count

        ' Reset on every pass so that a previous course date's back-to-back group is never reused.
        Dim splitRoomAssignments As List(Of OptimizeRoomAssignment) = Nothing

        For Each roomAssignment In roomAssignments

            frmOptimizeProgress.ProgressValue += 1

            ' Assignments already marked Completed are skipped.
            If roomAssignment.Completed = False Then

                ' First throws if the assignment's course dates ID has no entry in courseDates.
                Dim courseDate As OptimizeCourseDate = courseDates _
                    .Where(Function(cd) cd.CourseDatesId = roomAssignment.CourseDatesId) _
                    .Select(Function(cd) cd) _
                    .First()
                Dim sameRooms As List(Of OptimizeRoomAssignment) = GetSameRooms(courseDate, courseDates, roomAssignments)

                ' Back-to-back grouping is tried only when the scenario enables it, the course
                ' date has no same-room grouping, and it has an instructor.
                If scenarioSettings.InstructorBackToBackInclude AndAlso courseDate.SameRoomGroupingId = 0 AndAlso courseDate.InstructorId > 0 Then
                    splitRoomAssignments = GetBackToBack(courseDate, roomAssignment.InitialRank, courseDates, roomAssignments, scenarioSettings.BackToBackGapMinutes, preferences)
                Else
                    splitRoomAssignments = Nothing
                End If

                ' Same-room groups win over back-to-back groups. When back-to-back assignment
                ' returns False, the single-room path runs as a fallback.
                If sameRooms IsNot Nothing AndAlso sameRooms.Any() Then

                    AssignSameRooms(sameRooms, courseDates, roomAssignments, preferences, rooms, courseTypeRoomTypes, booked, scenarioSettings, viewBuildings, lockUnitRooms, unitRooms)

                ElseIf splitRoomAssignments IsNot Nothing AndAlso splitRoomAssignments.Any() Then

                    If Not AssignBackToBackRooms(splitRoomAssignments, courseDate, roomAssignment.InitialRank, courseDates, roomAssignments, preferences, rooms, courseTypeRoomTypes, booked, scenarioSettings, viewBuildings, lockUnitRooms, unitRooms) Then
                        AssignRoom(roomAssignment, courseDates, roomAssignments, preferences, rooms, courseTypeRoomTypes, booked, scenarioSettings, lockUnitRooms, unitRooms)
                    End If

                Else

                    AssignRoom(roomAssignment, courseDates, roomAssignments, preferences, rooms, courseTypeRoomTypes, booked, scenarioSettings, lockUnitRooms, unitRooms)

                End If

            End If

        Next

        ' An inner join, so any assignment without a matching course date is left out of the final
        ' list.
        Return (From ra In roomAssignments
                Join cd In courseDates On ra.CourseDatesId Equals cd.CourseDatesId
                Select New FinalRoomAssignment(ra, cd)).ToList()

    End Function

    ''' <summary>
    ''' Reports only the first flag that is set, in this priority order, and returns an empty string
    ''' when none is set.
    ''' </summary>
    Public Function GetException(roomAssignment As OptimizeRoomAssignment) As String
        If roomAssignment.SameRoomConflict Then
            Return "Same " & Variables.TELLERASettings.RoomTitleSingular & " Conflicts with another Course."
        ElseIf roomAssignment.SameRoomNoRoomsAvailable Then
            Return "Same " & Variables.TELLERASettings.RoomTitleSingular & " No space available."
        ElseIf roomAssignment.Conflict Then
            Return "Conflicts with another Course."
        ElseIf roomAssignment.NoRoomsAvailable Then
            Return "No space can hold Course."
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' Like GetException, the first matching flag decides the note: same-room, then back-to-back
    ''' exclusion, then back-to-back grouping.
    ''' </summary>
    Public Function GetNotes(roomAssignment As OptimizeRoomAssignment, courseDate As OptimizeCourseDate) As String
        If roomAssignment.SameRoom Then
            Return "Same " & Variables.TELLERASettings.RoomTitleSingular & " - Grouping ID: " & courseDate.SameRoomGroupingId
        ElseIf roomAssignment.BackToBackExclusion Then
            Return "Back To Back Exclusion"
        ElseIf roomAssignment.BackToBack Then
            Return "Back To Back - Grouping ID: " & roomAssignment.BackToBackGroupingID
        End If
        Return String.Empty
    End Function

End Class
