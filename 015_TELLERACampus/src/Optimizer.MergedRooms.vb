' Selects candidate rooms for an optimization pass and drops optional preferences tied to
' same-room assignments. GetMergedRooms runs a room filter for each enabled criterion, intersects
' the results by RoomId and sorts them. RemoveSameRoomPreferences narrows preferences to optional
' ones matching the given assignments, then passes them to GetLowestPreferenceCourseDate and
' RemovePreferences.
Imports TELLERA.Campus.DB
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals

Partial Public Class Optimizer

    Public Function GetMergedRooms(ByVal building As Boolean, ByVal roomType As Boolean, ByVal feature As Boolean _
    , ByVal preferences As List(Of OptimizePreference), ByVal rooms As List(Of OptimizeRoom), ByVal roomTypeIds As List(Of Integer) _
    , ByVal roomsTried As List(Of Integer)) As List(Of OptimizeRoom)
        ' Each list stays Nothing unless its flag is set, and the queries below read only lists
        ' whose flags are true.
        Dim buildingRooms As List(Of OptimizeRoom) = Nothing
        Dim roomsInRoomType As List(Of OptimizeRoom) = Nothing
        Dim featureRooms As List(Of OptimizeRoom) = Nothing

        If building Then buildingRooms = RoomsInBuilding(preferences, rooms, roomTypeIds, roomsTried)
        If roomType Then roomsInRoomType = RoomsOfRoomType(preferences, rooms, roomTypeIds, roomsTried)
        If feature Then featureRooms = RoomsWithFeatures(preferences, rooms, roomTypeIds, roomsTried)

        ' With building on, results sort by BuildingNumber then MinCapacity; otherwise by
        ' MinCapacity alone.
        If building Then
            If roomType AndAlso feature Then
                ' Inner joins on RoomId keep only rooms returned by every enabled filter, e.g.
                ' building {1,2,3} and feature {2,3,4} give 2 and 3; Distinct drops rows repeated
                ' by duplicate RoomIds.
                Return (From br In buildingRooms Join rtr In roomsInRoomType On br.RoomId Equals rtr.RoomId Join fr In featureRooms On br.RoomId Equals fr.RoomId Order By br.BuildingNumber, br.MinCapacity Select br).Distinct.ToList
            ElseIf roomType Then
                Return (From br In buildingRooms Join rtr In roomsInRoomType On br.RoomId Equals rtr.RoomId Order By br.BuildingNumber, br.MinCapacity Select br).Distinct.ToList
            ElseIf feature Then
                Return (From br In buildingRooms Join fr In featureRooms On br.RoomId Equals fr.RoomId Order By br.BuildingNumber, br.MinCapacity Select br).Distinct.ToList
            Else
                Return (From br In buildingRooms Order By br.BuildingNumber, br.MinCapacity Select br).Distinct.ToList
            End If
        ElseIf roomType Then
            If feature Then
                Return (From rtr In roomsInRoomType Join fr In featureRooms On rtr.RoomId Equals fr.RoomId Order By rtr.MinCapacity Select rtr).Distinct.ToList
            Else
                Return (From rtr In roomsInRoomType Order By rtr.MinCapacity Select rtr).Distinct.ToList
            End If
        ElseIf feature Then
            Return (From fr In featureRooms Order By fr.MinCapacity Select fr).Distinct.ToList
        Else
            ' With no criterion enabled, every room not yet tried is a candidate.
            Return (From r In rooms Where Not roomsTried.Contains(r.RoomId) Order By r.MinCapacity Select r).Distinct.ToList
        End If

    End Function

    Public Sub RemoveSameRoomPreferences(sameRooms As List(Of OptimizeRoomAssignment), preferences As List(Of OptimizePreference), scenarioSettings As ScenarioSettings)
        ' Required preferences never qualify; the rest are ordered by their assignment's
        ' InitialRank, highest first.
        Dim removablePreferences = (From p In preferences Join sr In sameRooms On p.CourseDatesID Equals sr.CourseDatesId Where Not p.Required Order By sr.InitialRank Descending Select p).ToList


        ' RemovePreferences gets the chosen course date plus both the removable and full lists.
        RemovePreferences(GetLowestPreferenceCourseDate(removablePreferences, scenarioSettings), removablePreferences, preferences, scenarioSettings)

    End Sub


End Class
