' Builds ordered lists of candidate rooms for the optimizer, either for one course date or for a
' group of course dates that must share a room. Both paths work out the allowed room types, read
' specific-room preferences through GetSpecificRoomId and collect the rooms already tied to the
' academic unit. They then pass these to GetRooms and IsMatch to filter the rooms. The result is
' sorted by GetFirstRoomSort, then smallest MaxCapacity, then already-utilized rooms first. The
' group path first returns an empty list when the group's building, view or wing/floor preferences
' disagree, using MultipleBuildings.
Imports TELLERA.Common.Data.CampusDB
Imports TELLERA.Common.Data.CampusDB.StoredProcedures
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports System.Transactions
Imports TELLERA.Common
Imports TELLERA.Common.Constants

Partial Public Class Optimizer

#Region "Room Assignment"
    ''' <summary>
    ''' Returns rooms that can hold the whole group within minCapacity..maxCapacity; an empty list
    ''' means the group cannot share a room under its preferences.
    ''' </summary>
    Public Function GetCommonRooms(ByVal commonCourseDates As List(Of OptimizeRoomAssignment), ByVal courseDates As List(Of OptimizeCourseDate), ByVal minCapacity As Integer, ByVal maxCapacity As Integer, ByVal rooms As List(Of OptimizeRoom), ByVal courseTypeRoomTypes As List(Of OptimizeCourseTypeRoomType), ByVal preferences As List(Of OptimizePreference), ByVal roomsUtilized As List(Of Integer), ByVal roomsTried As List(Of Integer), ByVal viewBuildings As List(Of OptimizeViewBuilding), ByVal lockUnitRooms As Boolean, ByVal unitRooms As List(Of OptimizeUnitRoom)) As List(Of OptimizeRoom)

        Dim commonRooms As New List(Of OptimizeRoom)
        ' Only the grouped course dates' own preferences take part in the building, view and
        ' wing/floor checks below and in GetRooms.
        Dim commonPreferences As List(Of OptimizePreference) = (From p In preferences Join cd In commonCourseDates On p.CourseDatesID Equals cd.CourseDatesId Select p).ToList

        'Get CourseTypeIDs based on common CourseDatesIDs
        Dim commonCourseTypesIDs As List(Of Integer) = (From com In commonCourseDates Join cd In courseDates On com.CourseDatesId Equals cd.CourseDatesId Select cd.CourseTypeId).Distinct.ToList

        'Get RoomTypeIDs based on CourseDatesIDs
        Dim commonRoomTypeIDs As List(Of Integer) = (From b In (From com In commonCourseDates Join cd In courseDates On com.CourseDatesId Equals cd.CourseDatesId Select com, cd) Join ctrt In courseTypeRoomTypes On b.cd.CourseTypeId Equals ctrt.CourseTypeId Select ctrt.RoomTypeId).Distinct.ToList

        'non-specific room ids for new course dates
        Dim roomTypeCourseTypeCount = (From ctrt In courseTypeRoomTypes Where commonCourseTypesIDs.Contains(ctrt.CourseTypeId) Group ctrt By ctrt.RoomTypeId Into Count() Where Count = commonCourseTypesIDs.Count Select RoomTypeId).ToList

        'Get AcademicLevelIDs based on CourseDatesIDs
        Dim commonAcademicUnitsIds As List(Of Integer) = (From com In commonCourseDates Join cd In courseDates On com.CourseDatesId Equals cd.CourseDatesId Select cd.AcademicUnitId).Distinct.ToList

        'current room ids from unit scheduled to change
        Dim currentRoomIds As New List(Of Integer)
        If unitRooms IsNot Nothing Then
            ' Keeps a room only when its count of matching rows equals the number of academic
            ' units in the group: units U1 with rooms {10, 11} and U2 with {11} give {11}.
            currentRoomIds = (From ur In unitRooms Where commonAcademicUnitsIds.Contains(ur.AcademicUnitId) Group ur By ur.RoomId Into Count() Where Count = commonAcademicUnitsIds.Count Select RoomId).ToList
        End If

        ' Rejects the group unless its building, zone and area preferences name at most one value
        ' and it has at most one distinct building-view value and one distinct wing/floor value;
        ' two course dates preferring different wings return empty here.
        If Not ((MultipleBuildings(commonPreferences) = False) AndAlso (commonPreferences.Where(Function(p) p.PreferenceType = CampusPreferenceType.BuildingView).Select(Function(p) p.PreferenceValue).Distinct.Count <= 1 AndAlso commonPreferences.Where(Function(p) p.PreferenceType = CampusPreferenceType.WingFloor).Select(Function(p) p.PreferenceValue).Distinct.Count <= 1)) Then
            Return commonRooms 'empty catch - none should ever be displayed
        Else
            ' preferences |> filter to wing/floor preferences only |> order by InitialRank |> take the first one where the preference is not 
            ' for a specific room        
            Dim roomAssignment = (From b In (From p In preferences Join cd In commonCourseDates On p.CourseDatesID Equals cd.CourseDatesId Select p, cd) Where b.p.PreferenceType = CampusPreferenceType.WingFloor Order By b.cd.InitialRank Select b.cd).FirstOrDefault

            Dim specificRoomId As Integer
            Dim specificParentRoomID As Integer
            Dim specificChildRoomId As Integer
            ' The three specific-room ids come from the full preferences list for the
            ' lowest-InitialRank course date that has a wing/floor preference; with no such course
            ' date all three stay 0.
            If roomAssignment IsNot Nothing Then
                specificRoomId = GetSpecificRoomId(roomAssignment.CourseDatesId, preferences, CampusPreferenceType.WingFloor)
                specificParentRoomID = GetSpecificRoomId(roomAssignment.CourseDatesId, preferences, CampusPreferenceType.FloorSpecificParentBased)
                specificChildRoomId = GetSpecificRoomId(roomAssignment.CourseDatesId, preferences, CampusPreferenceType.FloorSpecificChildBased)
            End If

            ' IsMatch checks against commonRoomTypeIDs, the union of allowed room types, while
            ' GetRooms gets only the room types allowed for every course type: types A {1,2} and B
            ' {2,3} give union {1,2,3} and shared {2}. Ties after GetFirstRoomSort go to the
            ' smallest MaxCapacity, then to rooms in roomsUtilized (key 0) before the rest (key
            ' 1).
            commonRooms = (From r In GetRooms(rooms, commonPreferences, roomTypeCourseTypeCount, roomsTried, lockUnitRooms, currentRoomIds) Where IsMatch(r, minCapacity, maxCapacity, commonRoomTypeIDs) Order By GetFirstRoomSort(r.RoomId, specificRoomId, specificParentRoomID, specificChildRoomId), r.MaxCapacity, IIf(roomsUtilized.Contains(r.RoomId), 0, 1) Select r).ToList
            Return commonRooms 'normal

        End If

    End Function


    Public Function MultipleBuildings(ByVal preferences As List(Of OptimizePreference)) As Boolean

        ' True only when Building, Zone or Area preferences marked BasedOnPreference name two or
        ' more distinct values; preferences with other building view types are ignored.
        Return (From p In preferences Where (p.PreferenceType = CampusPreferenceType.Building OrElse p.PreferenceType = CampusPreferenceType.Zone OrElse p.PreferenceType = CampusPreferenceType.Area) AndAlso p.BuildingPreferenceType = BuildingViewType.BasedOnPreference Select p.PreferenceValue).Distinct.ToList.Count > 1

    End Function

    ''' <summary>
    ''' Single course date version with the same ordering as GetCommonRooms; capacity and room type
    ''' are checked by the IsMatch overload that takes the course date.
    ''' </summary>
    Public Function GetStandardRooms(ByVal courseDate As OptimizeCourseDate, ByVal rooms As List(Of OptimizeRoom), ByVal courseTypeRoomTypes As List(Of OptimizeCourseTypeRoomType), ByVal preferences As List(Of OptimizePreference), ByVal roomsUtilized As List(Of Integer), ByVal roomsTried As List(Of Integer), ByVal lockUnitRooms As Boolean, ByVal unitRooms As List(Of OptimizeUnitRoom)) As List(Of OptimizeRoom)

        'course type room types
        Dim courseDatesPreferences As List(Of OptimizePreference) = (From p In preferences Where p.CourseDatesID = courseDate.CourseDatesId).Select(Function(p) p).ToList
        ' With a single course type, every allowed room type is also a shared one, so this list
        ' fills the role roomTypeCourseTypeCount has in GetCommonRooms.
        Dim courseDateCourseTypeRoomTypeIDs As List(Of Integer) = (From ctrt In courseTypeRoomTypes Where ctrt.CourseTypeId = courseDate.CourseTypeId Select ctrt.RoomTypeId).Distinct.ToList

        'specific roomids
        Dim specificRoomId As Integer = GetSpecificRoomId(courseDate.CourseDatesId, courseDatesPreferences, CampusPreferenceType.WingFloor)
        Dim specificParentRoomID As Integer = GetSpecificRoomId(courseDate.CourseDatesId, courseDatesPreferences, CampusPreferenceType.FloorSpecificParentBased)
        Dim specificChildRoomId As Integer = GetSpecificRoomId(courseDate.CourseDatesId, courseDatesPreferences, CampusPreferenceType.FloorSpecificChildBased)

        'current room ids from unit scheduled to change
        Dim currentRoomIds As New List(Of Integer)
        If unitRooms IsNot Nothing Then
            ' Unlike the group path, every room listed for this course date's academic unit is
            ' kept, with no count filter.
            currentRoomIds = (From ur In unitRooms Where ur.AcademicUnitId = courseDate.AcademicUnitId).Select(Function(ur) ur.RoomId).ToList
        End If

        'order rooms
        Dim orderedRooms = (From r In GetRooms(rooms, courseDatesPreferences, courseDateCourseTypeRoomTypeIDs, roomsTried, lockUnitRooms, currentRoomIds) Where IsMatch(r, courseDate) Order By GetFirstRoomSort(r.RoomId, specificRoomId, specificParentRoomID, specificChildRoomId), r.MaxCapacity, IIf(roomsUtilized.Contains(r.RoomId), 0, 1) Select r).ToList
        ' Empty when no room passes GetRooms and IsMatch; ToList returns a list, not Nothing.
        Return orderedRooms

    End Function

    Public Function GetSpecificRoomId(ByVal courseDatesId As Integer, ByVal preferences As List(Of OptimizePreference), ByVal preferenceType As CampusPreferenceType) As Integer
        ' Takes the first matching PreferenceValue in list order, giving 0 when the course date
        ' has no preference of that type.
        Return (From p In preferences Where p.CourseDatesID = courseDatesId AndAlso p.PreferenceType = preferenceType Select p.PreferenceValue).FirstOrDefault
    End Function

#End Region

End Class
