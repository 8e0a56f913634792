' Chooses which single room preference to drop for a course date, and checks whether a room is
' free at a course date's time. GetLowestPreferenceCourseDate scans the removable preferences and
' returns the one with the lowest weight in the scenario settings. It records that pick as a
' weight type, a course date and, for room types and features, an entity id. RemovePreferences
' takes that result and deletes one matching preference from the working list, so it runs after
' the scan. RoomIsAvailable is separate: it tests a room's associated rooms for time overlaps with
' holds and with other ranks' assignments.
Imports TELLERA.Campus.Constants
Imports TELLERA.Common.Constants

Partial Public Class Optimizer

    Public Sub RemovePreferences(ByVal lowestPreference As OptimizeLowestPreference, ByVal removeablePreferences As List(Of OptimizePreference), ByVal preferences As List(Of OptimizePreference), ByVal scenarioSettings As ScenarioSettings)
        ' A Nothing argument, such as the scan returns for an empty list, leaves the preferences
        ' unchanged.
        If Not (lowestPreference Is Nothing) Then
            Select Case lowestPreference.WeightType
                ' Building and Room matches use only the course date and the type group, so the
                ' first grouped preference in the list is removed, which need not be the one
                ' scanned. RoomType and Feature matches also require the entity id.
                Case CampusWeightType.Building
                    ' First throws if no preference of these types exists for the course date. Only
                    ' one matching preference is removed.
                    preferences.Remove((From p In preferences Where p.CourseDatesID = lowestPreference.CourseDatesId AndAlso (p.PreferenceType = CampusPreferenceType.Module_Set OrElse p.PreferenceType = CampusPreferenceType.Module OrElse p.PreferenceType = CampusPreferenceType.Building) Select p).First())
                Case CampusWeightType.Room
                    preferences.Remove((From p In preferences Where p.CourseDatesID = lowestPreference.CourseDatesId AndAlso (p.PreferenceType = CampusPreferenceType.Room_Set OrElse p.PreferenceType = CampusPreferenceType.Room_Pool OrElse p.PreferenceType = CampusPreferenceType.Room) Select p).First())
                Case CampusWeightType.RoomType
                    preferences.Remove((From p In preferences Where p.CourseDatesID = lowestPreference.CourseDatesId AndAlso p.PreferenceType = CampusPreferenceType.Room_Type AndAlso p.PreferenceValue = lowestPreference.EntityId Select p).First())
                Case CampusWeightType.Feature
                    preferences.Remove((From p In preferences Where p.CourseDatesID = lowestPreference.CourseDatesId AndAlso p.PreferenceType = CampusPreferenceType.Feature AndAlso p.PreferenceValue = lowestPreference.EntityId Select p).First())
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing for an empty list. If no preference falls in the four handled type groups,
    ''' it returns a new object with default fields instead.
    ''' </summary>
    Public Function GetLowestPreferenceCourseDate(ByVal removeablePreferences As List(Of OptimizePreference), ByVal scenarioSettings As ScenarioSettings) As OptimizeLowestPreference
        If Not removeablePreferences.Any() Then
            Return Nothing
        End If

        Dim lowestPreference As New OptimizeLowestPreference
        Dim lowestWeight As Integer
        Dim foundOne As Boolean

        ' A later preference replaces the current pick only at a strictly lower weight, so ties
        ' keep the earlier one. Example: BuildingWeight 5, RoomWeight 3 and a room type weighted
        ' 4, scanned in the order Building, RoomType, Room. Building sets 5, RoomType replaces it
        ' with 4, and Room replaces that with 3, so the result is Room.
        For Each preference In removeablePreferences
            Select Case preference.PreferenceType
                Case CampusPreferenceType.Module_Set,
                     CampusPreferenceType.Module,
                     CampusPreferenceType.Building

                    If (Not foundOne OrElse scenarioSettings.BuildingWeight < lowestWeight) Then
                        lowestPreference.WeightType = CampusWeightType.Building
                        lowestPreference.CourseDatesId = preference.CourseDatesID
                        lowestWeight = scenarioSettings.BuildingWeight
                        foundOne = True
                    End If


                Case CampusPreferenceType.Room_Set,
                     CampusPreferenceType.Room_Pool,
                     CampusPreferenceType.Room

                    If (Not foundOne OrElse scenarioSettings.RoomWeight < lowestWeight) Then
                        lowestPreference.WeightType = CampusWeightType.Room
                        lowestPreference.CourseDatesId = preference.CourseDatesID
                        lowestWeight = scenarioSettings.RoomWeight
                        foundOne = True
                    End If


                Case CampusPreferenceType.Room_Type

                    ' A room type with no entry in RoomTypeWeights gets 0 from FirstOrDefault,
                    ' which ranks below any positive weight.
                    Dim weight As Integer = (From rt In scenarioSettings.RoomTypeWeights Where rt.RoomTypeID = preference.PreferenceValue Select rtWeight = rt.Weight).FirstOrDefault()

                    If (Not foundOne OrElse weight < lowestWeight) Then
                        lowestPreference.WeightType = CampusWeightType.RoomType
                        lowestPreference.EntityId = preference.PreferenceValue
                        lowestPreference.CourseDatesId = preference.CourseDatesID
                        lowestWeight = weight
                        foundOne = True
                    End If


                Case CampusPreferenceType.Feature

                    ' This is the same lookup as for room types, so a feature missing from
                    ' FeatureWeights also counts as weight 0.
                    Dim weight As Integer = (From f In scenarioSettings.FeatureWeights Where f.FeatureID = preference.PreferenceValue Select fWeight = f.Weight).FirstOrDefault()
                    ' A feature replaces the current pick only if its weight is strictly lower.
                    If (Not foundOne OrElse weight < lowestWeight) Then
                        lowestPreference.WeightType = CampusWeightType.Feature
                        lowestPreference.EntityId = preference.PreferenceValue
                        lowestPreference.CourseDatesId = preference.CourseDatesID
                        lowestWeight = weight
                        foundOne = True
                    End If

            End Select
        Next

        Return lowestPreference
    End Function

    Public Function RoomIsAvailable(ByVal roomId As Integer, ByVal rank As Integer, ByVal courseDate As Optimized, ByVal courseDates As List(Of Optimized), ByVal rooms As List(Of OptimizeRoom), ByVal roomAssignments As List(Of OptimizeRoomAssignment), ByVal booked As List(Of OptimizeBooked)) As Boolean
        Dim result As Boolean = True

        'not for meeting if clasroom on hold
        Dim associatedRoomIds As List(Of Integer) = (From rm In rooms Where rm.RoomId = roomId Select rmAssociatedRoomIds = rm.AssociatedRoomIds).FirstOrDefault()

        Dim classOnHold As List(Of OptimizeBooked) = (From b In booked Where associatedRoomIds.Contains(b.RoomId) Select b).ToList

        If classOnHold.Count > 0 Then
            ' The overlap test is half-open. A hold from 9:00 to 10:00 and a course date from
            ' 10:00 to 11:00 don't conflict, because 10:00 < 10:00 is false.
            result = Not (From b In classOnHold Where b.StartTime < courseDate.EndTime AndAlso courseDate.StartTime < b.EndTime Select b).Any
        End If

        ' Assignments are checked only if no hold conflicts. Assignments of another rank (not this
        ' course date or its same-room group) on any associated room count.
        If result Then

            'not for assigned dates
            result = Not (From cd In courseDates Join ra In roomAssignments On cd.CourseDatesId Equals ra.CourseDatesId Where ra.InitialRank <> rank AndAlso cd.StartTime < courseDate.EndTime AndAlso courseDate.StartTime < cd.EndTime AndAlso associatedRoomIds.Contains(ra.RoomId) Select ra).Any
        End If

        ' True only when neither check found an overlap.
        Return result

    End Function

End Class
