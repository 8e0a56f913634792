' Selects candidate rooms for the optimizer from scheduling preferences. GetRooms puts a room
' named by a preference first through AddSpecificRoom, then adds merged rooms that were not
' already chosen. AddSpecificRoom may call the tellera_CAM_Optimize_RoomMeetsRequirements stored
' procedure to check the room against the other required preferences. RoomsInBuilding gathers
' rooms from required, preferred and avoided buildings and marks them through BuildingNumber.
' Every room filter skips rooms in roomsTried and rooms whose type is not in roomTypeIds.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Constants

Partial Public Class Optimizer

    ''' <summary>
    ''' Ranks a room -3 for firstRoomId, -2 for secondRoomId, -1 for thirdRoomId and 0 otherwise, so
    ''' an ascending sort puts the first room ahead. The checks run in order, so if firstRoomId and
    ''' secondRoomId are both 7, room 7 gets -3.
    ''' </summary>
    Public Function GetFirstRoomSort(roomId As Integer, firstRoomId As Integer, secondRoomId As Integer, thirdRoomId As Integer) As Integer
        Dim ret As Integer

        If roomId = firstRoomId Then
            ret = -3
        ElseIf roomId = secondRoomId Then
            ret = -2
        ElseIf roomId = thirdRoomId Then
            ret = -1
        Else
            ret = 0
        End If

        Return ret
    End Function

    ''' <summary>
    ''' The result keeps the order of preference strength: the required room first, then the
    ''' preferred room, then the avoided room, then the merged rooms.
    ''' </summary>
    Public Function GetRooms(rooms As List(Of OptimizeRoom), preferences As List(Of OptimizePreference), roomTypeIds As List(Of Integer), roomsTried As List(Of Integer), lockUnitRooms As Boolean, unitRoomIds As List(Of Integer)) As List(Of OptimizeRoom)
        Dim availableRooms As New List(Of OptimizeRoom)
        Dim preferenceTypes As List(Of CampusPreferenceType)

        ' The distinct types become simple presence flags that are passed to GetMergedRooms below.
        preferenceTypes = preferences.Select(Function(p) p.PreferenceType).Distinct.ToList()

        'Add any specific room preferences
        AddSpecificRoom(availableRooms, preferences, rooms, CampusPreferenceType.RequiredRoom, roomsTried, roomTypeIds, lockUnitRooms, unitRoomIds)
        ' Only a RequiredRoom preference with Required set stops the search here. If that room was
        ' already tried, the result is empty. A RequiredRoom preference without Required still
        ' lets the preferred, avoided and merged rooms follow.
        If Not preferences.Where(Function(p) p.PreferenceType = CampusPreferenceType.RequiredRoom AndAlso p.Required).Select(Function(p) p).Any Then
            Dim mergedRooms As List(Of OptimizeRoom)
            Dim roomIds As List(Of Integer)

            AddSpecificRoom(availableRooms, preferences, rooms, CampusPreferenceType.RoomPreferred, roomsTried, roomTypeIds, lockUnitRooms, unitRoomIds)
            AddSpecificRoom(availableRooms, preferences, rooms, CampusPreferenceType.RoomAvoided, roomsTried, roomTypeIds, lockUnitRooms, unitRoomIds)

            ' These ids of rooms already added keep the merged rooms from duplicating them.
            roomIds = availableRooms.Select(Function(r) r.RoomId).ToList

            'SQL only excludes rooms with 'room type required' and no 'building required' preference
            mergedRooms = GetMergedRooms(preferenceTypes.Contains(CampusPreferenceType.RequiredBuilding) OrElse preferenceTypes.Contains(CampusPreferenceType.BuildingAvoided) OrElse preferenceTypes.Contains(CampusPreferenceType.BuildingPreferred), preferenceTypes.Contains(CampusPreferenceType.RequiredRoomType), preferenceTypes.Contains(CampusPreferenceType.RequiredFeature), preferences, rooms, roomTypeIds, roomsTried).Where(Function(r) Not roomIds.Contains(r.RoomId)).Select(Function(r) r).ToList
            ' When unit rooms are locked, merged rooms outside unitRoomIds are dropped, which
            ' matches the filter that AddSpecificRoom already applies.
            If lockUnitRooms Then
                availableRooms.AddRange(mergedRooms.Where(Function(r) unitRoomIds.Contains(r.RoomId)).Select(Function(r) r))
            Else
                availableRooms.AddRange(mergedRooms)
            End If
        End If

        Return availableRooms
    End Function

    ''' <summary>
    ''' Adds at most one room. It takes the first room whose id equals a preference value of the
    ''' given type, that is not yet tried, whose type is allowed and, when lockUnitRooms is set,
    ''' that is a unit room. Nothing is added if no room matches.
    ''' </summary>
    Public Sub AddSpecificRoom(availableRooms As List(Of OptimizeRoom), preferences As List(Of OptimizePreference), rooms As List(Of OptimizeRoom), preferenceType As CampusPreferenceType, roomsTried As List(Of Integer), roomTypeIds As List(Of Integer), lockUnitRooms As Boolean, unitRoomIds As List(Of Integer))
        Dim room As OptimizeRoom
        Dim requiredPreferences As List(Of OptimizePreference)
        Dim featureIds As List(Of Integer)
        Dim requiredRoomTypes As List(Of OptimizePreference)
        Dim dataAccess As DataAccessComponent
        Dim sqlParameterCollection As SqlParameterCollection
        Dim meetsRequirements As Boolean

        room = (From p In preferences Join r In rooms On p.PreferenceValue Equals r.RoomId Where p.PreferenceType = preferenceType AndAlso Not roomsTried.Contains(r.RoomId) AndAlso roomTypeIds.Contains(r.RoomTypeId) AndAlso (Not lockUnitRooms OrElse unitRoomIds.Contains(r.RoomId)) Select r).FirstOrDefault
        If room IsNot Nothing Then
            ' When a required named room exists, the room is added without checking any other
            ' requirement.
            If preferences.Where(Function(p) p.Required AndAlso p.PreferenceType = CampusPreferenceType.RequiredRoom).Select(Function(p) p).Any Then
                availableRooms.Add(room)
            Else
                ' Room identity preferences are left out because the room was already picked by
                ' its id.
                requiredPreferences = (From p In preferences Where p.Required AndAlso p.PreferenceType <> CampusPreferenceType.RequiredRoom AndAlso p.PreferenceType <> CampusPreferenceType.RoomPreferred AndAlso p.PreferenceType <> CampusPreferenceType.RoomAvoided Select p).ToList
                If requiredPreferences.Any Then
                    'Test all other requirements
                    featureIds = (From p In requiredPreferences Where p.PreferenceType = CampusPreferenceType.RequiredFeature Select p.PreferenceValue).ToList
                    ' These come from all preferences, not only required ones, and only the first
                    ' one's value is sent.
                    requiredRoomTypes = (From p In preferences Where p.PreferenceType = CampusPreferenceType.RequiredRoomType Select p).ToList

                    dataAccess = New DataAccessComponent
                    Try
                    sqlParameterCollection = dataAccess.ParameterCollection
                    sqlParameterCollection.Add("@RoomID", SqlDbType.Int).Value = room.RoomId

                    If requiredRoomTypes.Any Then
                        sqlParameterCollection.Add("@RequiredRoomTypeID", SqlDbType.Int).Value = requiredRoomTypes.First.PreferenceValue
                    End If

                    sqlParameterCollection.Add("@RequiredFeatureList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(featureIds, "Features")

                    ' If several rows come back, the last row's value wins. If no row comes back,
                    ' meetsRequirements stays False and the room is not added.
                    With dataAccess.ExecuteReader("tellera_CAM_Optimize_RoomMeetsRequirements", sqlParameterCollection)
                        Try
                        Do While .Read
                            meetsRequirements = CBool(.Item("MeetsRequirements"))
                        Loop
                        Finally
                        .Close()
                        End Try
                    End With
                    Finally
                    dataAccess.Dispose()
                    End Try
                    dataAccess = Nothing
                    sqlParameterCollection = Nothing

                    If meetsRequirements Then
                        availableRooms.Add(room)
                    End If
                Else
                    availableRooms.Add(room)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds candidates in three passes: required buildings, then preferred buildings, then
    ''' avoided buildings. A room that matches more than one preference appears once for each match.
    ''' The BuildingNumber changes below alter the same OptimizeRoom objects that rooms holds.
    ''' </summary>
    Public Function RoomsInBuilding(preferences As List(Of OptimizePreference), rooms As List(Of OptimizeRoom), roomTypeIds As List(Of Integer), roomsTried As List(Of Integer)) As List(Of OptimizeRoom)
        Dim ret As List(Of OptimizeRoom)

        'Use preference list to reduce query where clause complexity
        ret = (From p In preferences Join r In rooms On p.PreferenceValue Equals r.BuildingId Where p.PreferenceType = CampusPreferenceType.RequiredBuilding AndAlso roomTypeIds.Contains(r.RoomTypeId) AndAlso Not roomsTried.Contains(r.RoomId) Select r).ToList

        ret.AddRange(From r In rooms, p In preferences Where p.PreferenceType = CampusPreferenceType.BuildingPreferred AndAlso p.PreferenceValue = r.BuildingId AndAlso roomTypeIds.Contains(r.RoomTypeId) AndAlso Not roomsTried.Contains(r.RoomId) Select r)
        ret.AddRange(From r In rooms, p In preferences Where p.PreferenceType = CampusPreferenceType.BuildingAvoided AndAlso p.PreferenceValue = r.BuildingId AndAlso roomTypeIds.Contains(r.RoomTypeId) AndAlso Not roomsTried.Contains(r.RoomId) Select r)

        If preferences.Any(Function(d) d.PreferenceType = CampusPreferenceType.BuildingPreferred) Then
            Dim buildingIds As List(Of Integer)

            buildingIds = GetRoomIds(ret, preferences, CampusPreferenceType.BuildingPreferred)

            ' Rooms whose id appears in the list returned by GetRoomIds are marked 3.
            For Each room In ret.Where(Function(r) buildingIds.Contains(r.RoomId))
                room.BuildingNumber = 3
            Next
        End If

        ' This runs after the preferred pass, so a room returned by both passes ends up marked 2.
        If preferences.Any(Function(d) d.PreferenceType = CampusPreferenceType.BuildingAvoided) Then
            Dim buildingIds As List(Of Integer)

            buildingIds = GetRoomIds(ret, preferences, CampusPreferenceType.BuildingAvoided)

            For Each room In ret.Where(Function(r) buildingIds.Contains(r.RoomId))
                room.BuildingNumber = 2
            Next
        End If

        ' For example, a room marked 3 whose id is also returned for RequiredBuilding is reset to
        ' 0, so the required building mark overrides a preferred or avoided mark.
        If ret.Any(Function(r) r.BuildingNumber > 0) Then
            If preferences.Where(Function(d) d.PreferenceType = CampusPreferenceType.RequiredBuilding).Any Then
                Dim roomIds As List(Of Integer)

                roomIds = GetRoomIds(ret, preferences, CampusPreferenceType.RequiredBuilding)

                For Each room In ret.Where(Function(r) roomIds.Contains(r.RoomId))
                    room.BuildingNumber = 0
                Next
            End If
        End If

        Return ret
    End Function
End Class
