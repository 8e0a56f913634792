' Gives every course date in a same-room group one shared room. Each pass of the loop gets
' candidate rooms from GetCommonRooms and checks each one with RoomIsAvailable for every group
' member. A pass with no usable candidate either flags the group as having no rooms or relaxes
' preferences through RemoveSameRoomPreferences and tries again. Rejected rooms pile up in
' removeRoomIds across passes. The result is then copied from the sameRooms entries onto the
' matching roomAssignments entries.
Partial Public Class Optimizer
    Public Sub AssignSameRooms(ByVal sameRooms As List(Of OptimizeRoomAssignment), ByVal courseDates As List(Of OptimizeCourseDate), ByVal roomAssignments As List(Of OptimizeRoomAssignment), ByVal preferences As List(Of OptimizePreference), ByVal rooms As List(Of OptimizeRoom), ByVal courseTypeRoomTypes As List(Of OptimizeCourseTypeRoomType), ByVal booked As List(Of OptimizeBooked), ByVal scenarioSettings As ScenarioSettings, ByVal viewBuildings As List(Of OptimizeViewBuilding), ByVal lockUnitRooms As Boolean, ByVal unitRooms As List(Of OptimizeUnitRoom))
        ' prevent the exclusion of same room options based on capacity
        Dim removeRoomIds As New List(Of Integer)

        Dim completed As Boolean = False

        Dim allCourseDates As List(Of Optimized) = (From cd In courseDates Select CType(cd, Optimized)).ToList

        ' sameRooms must join to at least one course date, since Min and Max on an empty Integer
        ' sequence throw.
        Dim minEnrollment As Integer = ( _
            From sr In sameRooms _
            Join cd In courseDates On sr.CourseDatesId Equals cd.CourseDatesId _
            Select cd.Enrollment).Min
        Dim maxEnrollment As Integer = ( _
            From sr In sameRooms _
            Join cd In courseDates On sr.CourseDatesId Equals cd.CourseDatesId _
            Select cd.Enrollment).Max
        Dim srRoomIds As List(Of Integer)

        While Not completed
            ' This is recomputed on every pass. Entries with a RoomId of zero or below count as
            ' unassigned and are left out.
            srRoomIds = ( _
                From ra In roomAssignments _
                Where ra.RoomId > 0 _
                Select ra.RoomId).Distinct.ToList

            Dim commonRooms As List(Of OptimizeRoom) = GetCommonRooms(sameRooms, courseDates, minEnrollment, maxEnrollment, rooms, courseTypeRoomTypes, preferences, srRoomIds, removeRoomIds, viewBuildings, lockUnitRooms, unitRooms)

            For Each commonRoom As OptimizeRoom In commonRooms
                Dim conflict As Boolean = False
                Dim rId As Integer = commonRoom.RoomId

                ' Members take the candidate tentatively with the conflict flag set. If the
                ' candidate is rejected, RoomId goes back to 0 but SameRoomConflict stays True.
                For Each sr As OptimizeRoomAssignment In sameRooms
                    sr.RoomId = rId
                    sr.SameRoomConflict = True
                Next

                For Each sr As OptimizeRoomAssignment In sameRooms
                    Dim courseDate As OptimizeCourseDate = ( _
                        From cd In courseDates _
                        Where cd.CourseDatesId = sr.CourseDatesId _
                        Select cd).First
                    ' A single unavailable member rejects the room for the whole group.
                    If Not RoomIsAvailable(commonRoom.RoomId, sr.InitialRank, courseDate, allCourseDates, rooms, roomAssignments, booked) Then
                        conflict = True
                        Exit For
                    End If
                Next

                If Not conflict Then
                    For Each sr As OptimizeRoomAssignment In sameRooms
                        sr.RoomId = rId
                        sr.SameRoomConflict = False
                    Next
                    completed = True
                    Exit For
                Else
                    ' The room is excluded from later GetCommonRooms calls, so the same failing
                    ' room is not offered again.
                    removeRoomIds.Add(rId)

                    For Each sr As OptimizeRoomAssignment In sameRooms
                        sr.RoomId = 0
                    Next
                End If
            Next

            ' Running out of candidates ends the search only when every preference linked to the
            ' group is required. If any is optional, the loop relaxes preferences and searches
            ' again instead.
            If Not completed AndAlso commonRooms.Count = 0 Then
                If Not ( _
                    (From p In preferences _
                    Join sr In sameRooms _
                    On p.CourseDatesID Equals sr.CourseDatesId _
                    Where p.Required = False _
                    Select p).Any) Then
                    ' the room assignment process is stuck in a loop. couldn't find any rooms with all room assignments available.
                    For Each sr As OptimizeRoomAssignment In sameRooms
                        sr.SameRoomNoRoomsAvailable = True
                    Next
                    completed = True
                    ' completed is now True, so the While test fails and the loop ends.
                    Continue While
                End If
            End If

            If Not completed Then
                ' This is reached after every candidate failed or none was found, and preferences
                ' are loosened before the next pass.
                RemoveSameRoomPreferences(sameRooms, preferences, scenarioSettings)
            End If
        End While

        ' set same room fields to true in the room assignment objects
        For Each sr As OptimizeRoomAssignment In sameRooms
            ' First throws if a group member has no matching room assignment.
            Dim assignment As OptimizeRoomAssignment = ( _
                From ra In roomAssignments _
                Where ra.CourseDatesId = sr.CourseDatesId _
                Select ra).First
            assignment.RoomId = sr.RoomId
            assignment.SameRoomConflict = sr.SameRoomConflict
            assignment.SameRoomNoRoomsAvailable = sr.SameRoomNoRoomsAvailable
            ' Assignments are marked same-room and completed whether or not a room was found.
            assignment.SameRoom = True
            assignment.Completed = True
        Next
    End Sub
End Class
