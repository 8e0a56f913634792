' Assigns rooms to course-date sessions for the Optimizer, either one session at a time or as a
' back-to-back group whose sessions must share one room. AssignBackToBackRooms tries rooms common
' to every session in the group. When none fits, it flags an earlier completed grouping, rebuilds
' the group through GetBackToBack and tries again. AssignRoom walks the standard rooms for one
' session, and when all of them fail it removes the lowest preference of another session and
' retries. Both write RoomId and Completed into the shared roomAssignments list, so each call sees
' the rooms placed by earlier calls.
Imports TELLERA.Campus.DA
Imports TELLERA.Campus.Entity
Imports TELLERA.Campus.DA.Stored_Procedures
Imports TELLERA.Campus.DA.vw_Stored_Procedures
Imports TELLERA.Common.Globals
Imports TELLERA.Campus.Entity.Interfaces
Imports TELLERA.Campus.Entity.Enums

Partial Public Class Optimizer

#Region "Publics"

    ''' <summary>
    ''' Returns True when the sessions left in backToBack end up sharing one room and are recorded
    ''' as completed in roomAssignments. Returns False when the group was cleared or GetBackToBack
    ''' returned Nothing.
    ''' </summary>
    Public Function AssignBackToBackRooms(backToBack As List(Of OptimizeRoomAssignment), courseDate As OptimizeCourseDate, rank As Integer, courseDates As List(Of OptimizeCourseDate), roomAssignments As List(Of OptimizeRoomAssignment),
                                           preferences As List(Of OptimizePreference), rooms As List(Of OptimizeRoom), courseTypeRoomTypes As List(Of OptimizeCourseTypeRoomType),
                                           booked As List(Of OptimizeBooked), scenarioSettings As ScenarioSettings, viewBuildings As List(Of OptimizeViewBuilding),
                                           lockUnitRooms As Boolean, unitRooms As List(Of OptimizeUnitRoom)) As Boolean

        ' The course dates are cast to Optimized once, for RoomIsAvailable, which is called for
        ' every candidate room.
        Dim compositeCourseDates = (From cd In courseDates Select CType(cd, Optimized)).ToList

        Dim backToBackFailed As Boolean
        Dim firstPass As Boolean
        Dim commonRooms As List(Of OptimizeRoom)
        ' The loop is left only by Exit Do, when a common room suits every session, or when
        ' backToBackFailed is set after the group is dropped.
        Do While backToBackFailed = False

            ' The enrollment range across the group's sessions is handed to GetCommonRooms. It is
            ' recomputed on each pass because the group may have been rebuilt.
            Dim minEnrollment = (From bb In backToBack Join cd In courseDates On bb.CourseDatesId Equals cd.CourseDatesId Select cd.Enrollment).Min
            Dim maxEnrollment = (From bb In backToBack Join cd In courseDates On bb.CourseDatesId Equals cd.CourseDatesId Select cd.Enrollment).Max

            'Get the common rooms for this back to back grouping
            Dim existingRoomIds = (From ra In roomAssignments Where ra.RoomId > 0 Select ra.RoomId).Distinct.ToList
            commonRooms = GetCommonRooms(backToBack, courseDates, minEnrollment, maxEnrollment, rooms, courseTypeRoomTypes, preferences, existingRoomIds, New List(Of Integer), viewBuildings, lockUnitRooms, unitRooms)

            'Try each common room
            For Each commonRoom In commonRooms
                Dim courseDateRoomIsUnavailable = False
                Dim commonRoomId = commonRoom.RoomId
                For Each bb In backToBack
                    ' The candidate room is set on every session before any check, and it is reset
                    ' to 0 below if any session fails.
                    bb.RoomId = commonRoomId
                Next
                For Each bb In backToBack
                    Dim sessionCourseDate = (From cd In courseDates Where cd.CourseDatesId = bb.CourseDatesId Select cd).First
                    ' Each session is checked at its own InitialRank, and the first unavailable
                    ' session ends the check for this room.
                    If Not RoomIsAvailable(commonRoom.RoomId, bb.InitialRank, sessionCourseDate, compositeCourseDates, rooms, roomAssignments, booked) Then
                        courseDateRoomIsUnavailable = True
                        Exit For
                    End If
                Next
                If courseDateRoomIsUnavailable = False Then
                    ' Leaves the loop with RoomId still set on the whole group, which the code
                    ' after the loop records as a new grouping.
                    Exit Do
                End If
                For Each bb In backToBack
                    ' Clears the rejected room so that no session keeps a room that did not suit
                    ' the whole group.
                    bb.RoomId = 0
                Next
            Next

            If backToBackFailed = False Then
                ' Room counts are computed only on the first failed pass and reused on later
                ' passes.
                If firstPass = False Then
                    firstPass = True
                    For Each bb In backToBack
                        Dim sessionCourseDate = (From cd In courseDates Where cd.CourseDatesId = bb.CourseDatesId Select cd).First
                        Dim assignedRoomIds = (From ra In roomAssignments Where ra.RoomId > 0 Select ra.RoomId).Distinct.ToList
                        ' BackToBackRoomCount is the number of standard rooms this session could
                        ' use on its own, so a smaller count means a more constrained session.
                        bb.BackToBackRoomCount = GetStandardRooms(sessionCourseDate, rooms, courseTypeRoomTypes, preferences, assignedRoomIds, New List(Of Integer), lockUnitRooms, unitRooms).Count
                    Next
                End If

                ' The session with the fewest usable rooms is taken as the one blocking the group.
                ' For counts 5, 2 and 8, the session with 2 is chosen.
                Dim commonCandidate = (From bb In backToBack Order By bb.BackToBackRoomCount Select bb).First
                ' Looks for a completed back-to-back assignment in the same grouping as that
                ' session. Its flags stay in roomAssignments, which is passed to GetBackToBack
                ' when the group is rebuilt.
                Dim displaceCompletedRoom = (From ra In roomAssignments Where ra.BackToBack = True And ra.BackToBackGroupingID = commonCandidate.BackToBackGroupingID Select ra).FirstOrDefault
                If displaceCompletedRoom IsNot Nothing Then
                    displaceCompletedRoom.ExcludeFromBackToBack = True
                    displaceCompletedRoom.BackToBackExclusion = True
                End If

                ' If the most constrained session is the one at the current rank, or no completed
                ' grouping is displaced (so a rebuild would give the same grouping), the grouping is
                ' dropped and the function returns False.
                If commonCandidate.InitialRank = rank OrElse displaceCompletedRoom Is Nothing Then
                    backToBack.Clear()
                    backToBackFailed = True
                Else
                    ' The group is rebuilt from the current course date and rank. A rebuild with
                    ' one session or none is not a back-to-back group, so it is treated as a
                    ' failure.
                    backToBack = GetBackToBack(courseDate, rank, courseDates, roomAssignments, scenarioSettings.BackToBackGapMinutes, preferences)
                    If backToBack Is Nothing OrElse Not backToBack.Any OrElse backToBack.Count = 1 Then
                        ' The list is cleared only when it exists and has items. A result of
                        ' Nothing is left as is and makes the function return False.
                        If backToBack IsNot Nothing AndAlso backToBack.Any Then
                            backToBack.Clear()
                        End If
                        backToBackFailed = True
                    End If
                End If
            End If
        Loop

        If backToBack IsNot Nothing AndAlso backToBack.Any Then
            ' The new grouping ID is one more than the largest ID among back-to-back assignments,
            ' or 1 when there are none or the largest is 0. For existing IDs 1 and 3, the group
            ' gets 4.
            Dim existingBackToBackIds = (From ra In roomAssignments Where ra.BackToBack = True Select ra.BackToBackGroupingID).ToList
            Dim backToBackId As Integer
            If existingBackToBackIds.Any Then
                backToBackId = existingBackToBackIds.Max
            End If
            If backToBackId = 0 Then
                backToBackId = 1
            Else
                backToBackId += 1
            End If
            For Each bb In backToBack
                ' First throws if a grouped session has no entry in roomAssignments, so each
                ' session must already have one.
                Dim sessionAssignment = (From ra In roomAssignments Where ra.CourseDatesId = bb.CourseDatesId Select ra).First
                sessionAssignment.RoomId = bb.RoomId
                ' ActualRank records the rank at which the group was placed, which can differ from
                ' a session's InitialRank.
                sessionAssignment.ActualRank = rank
                sessionAssignment.BackToBack = True
                sessionAssignment.BackToBackGroupingID = backToBackId
                sessionAssignment.Completed = True
            Next
        End If

        ' A result of Nothing from GetBackToBack yields False rather than an exception.
        Return If(backToBack Is Nothing, False, backToBack.Any)

    End Function

    ''' <summary>
    ''' Loops until the session is Completed, either with a room or flagged with Conflict or
    ''' NoRoomsAvailable, and loosens other sessions' preferences between passes.
    ''' </summary>
    Public Sub AssignRoom(roomAssignment As OptimizeRoomAssignment, courseDates As List(Of OptimizeCourseDate), roomAssignments As List(Of OptimizeRoomAssignment), preferences As List(Of OptimizePreference),
                           rooms As List(Of OptimizeRoom), courseTypeRoomTypes As List(Of OptimizeCourseTypeRoomType), booked As List(Of OptimizeBooked), scenarioSettings As ScenarioSettings,
                           lockUnitRooms As Boolean, unitRooms As List(Of OptimizeUnitRoom))

        Dim standardRooms As List(Of OptimizeRoom)
        Dim excludedRoomIds As New List(Of Integer)
        ' First throws if the session's course date is not in courseDates.
        Dim courseDate = (From cd In courseDates Where cd.CourseDatesId = roomAssignment.CourseDatesId Select cd).First
        Dim compositeCourseDates = (From cd In courseDates Select CType(cd, Optimized)).ToList

        Dim roomIsUnavailable As Boolean = False
        ' Set before any search, so a session handled here is excluded from back-to-back grouping
        ' whether or not it gets a room.
        roomAssignment.ExcludeFromBackToBack = True
        Do While roomAssignment.Completed = False
            Dim existingRoomIds = (From ra In roomAssignments Where ra.RoomId > 0 Select ra.RoomId).Distinct.ToList
            ' Rooms rejected on earlier passes are handed in through excludedRoomIds.
            standardRooms = GetStandardRooms(courseDate, rooms, courseTypeRoomTypes, preferences, existingRoomIds, excludedRoomIds, lockUnitRooms, unitRooms)
            For Each standardRoom In standardRooms
                If RoomIsAvailable(standardRoom.RoomId, roomAssignment.InitialRank, courseDate, compositeCourseDates, rooms, roomAssignments, booked) Then
                    roomAssignment.RoomId = standardRoom.RoomId
                    roomAssignment.Completed = True
                    Exit For
                Else
                    ' Rejected rooms are remembered for the passes that follow a preference
                    ' removal.
                    excludedRoomIds.Add(standardRoom.RoomId)
                End If
                ' Reached only when the room was rejected, so the flag means at least one
                ' candidate was tried and found unavailable.
                roomIsUnavailable = True
            Next

            If roomAssignment.Completed = False Then
                'We have exhausted all rooms at the current preference setting, so remove the lowest course date's preference

                'Determine if we need to remove a lower preference
                Dim comparePreferences = (From p In preferences Where p.CourseDatesId <> roomAssignment.CourseDatesId Select p).ToList
                ' The search ends here only when this pass found no standard rooms and no other
                ' session has preferences. When rooms were found but all were rejected, the Else
                ' branch runs instead.
                If standardRooms.Any = False AndAlso comparePreferences.Any = False Then
                    ' Conflict means rooms existed but were unavailable, while NoRoomsAvailable
                    ' means no candidate room was ever found.
                    roomAssignment.Conflict = roomIsUnavailable
                    If roomIsUnavailable = False Then
                        roomAssignment.NoRoomsAvailable = True
                    End If
                    ' Marking the session Completed ends the loop while RoomId stays unset.
                    roomAssignment.Completed = True
                Else
                    'An alternative room exists, but we need to remove the preference to check for it
                    RemovePreferences(GetLowestPreferenceCourseDate(comparePreferences, scenarioSettings), comparePreferences, preferences, scenarioSettings)
                End If
            End If
        Loop

    End Sub

#End Region

End Class
