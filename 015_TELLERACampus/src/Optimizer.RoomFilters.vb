' Filters optimizer rooms against campus preferences and loads room lookup data from the database.
' GetRoomIds collects ids of rooms matched by building, room type or room id preferences.
' RoomsOfRoomType and RoomsWithFeatures narrow the candidates to allowed room types that are not
' in the tried list. The two loaders call stored procedures through DataAccessComponent, copy each
' row into a list, then close the reader and dispose the component before returning.
Imports System.Xml
Imports TELLERA.Common.Constants

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Functions
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals


Partial Public Class Optimizer
   Private Function GetRoomIds(preferenceRooms As List(Of OptimizeRoom), preferences As List(Of OptimizePreference), preferenceType As CampusPreferenceType)
      ' A room matches when its building id equals a preference value of the requested type.
      ' Matches from the three passes are appended in order: building, then room type, then room
      ' id. A room matched twice, or by two equal preferences, therefore appears more than once.
      Dim buildingPairs = From r In preferenceRooms
                          Join p In preferences
                          On r.BuildingId Equals p.PreferenceValue
                          Where p.PreferenceType = preferenceType

      Dim roomIds = buildingPairs _
         .Select(Function(b) b.r.RoomId) _
         .ToList()

      roomIds.AddRange((From r In preferenceRooms
                        From p In preferences
                        Where p.PreferenceType = preferenceType _
                        AndAlso r.RoomTypeId = p.PreferenceValue) _
         .Select(Function(b) b.r.RoomId) _
         .ToList())

      roomIds.AddRange((From r In preferenceRooms
                        From p In preferences
                        Where p.PreferenceType = preferenceType _
                        AndAlso r.RoomId = p.PreferenceValue) _
         .Select(Function(b) b.r.RoomId) _
         .ToList())

      Return roomIds
   End Function
   Public Function RoomsOfRoomType(preferences As List(Of OptimizePreference), rooms As List(Of OptimizeRoom), roomTypeIds As List(Of Integer), roomsTried As List(Of Integer)) As List(Of OptimizeRoom)
      ' Preference type is not checked here, so any preference whose value equals the room's type
      ' id pairs with it. The room is returned once for each such preference.
      Dim roomRoomTypePairs = From p In preferences
                              Join r In rooms
                              On p.PreferenceValue Equals r.RoomTypeId
                              Where roomTypeIds.Contains(r.RoomTypeId) _
                              AndAlso Not roomsTried.Contains(r.RoomId)

      Dim roomsOfRoomTypeList = roomRoomTypePairs _
         .Select(Function(b) b.r) _
         .ToList()

      Return roomsOfRoomTypeList
   End Function
   Public Function RoomsWithFeatures(preferences As List(Of OptimizePreference), rooms As List(Of OptimizeRoom), roomTypeIds As List(Of Integer), roomsTried As List(Of Integer)) As List(Of OptimizeRoom)
      Dim roomFeatureIds = preferences _
         .Where(Function(p) p.PreferenceType = CampusPreferenceType.Resources) _
         .Select(Function(p) p.PreferenceValue) _
         .ToList()

      ' Each room of an allowed, untried type pairs with every Resources preference. It therefore
      ' appears once per such preference, and the result is empty when there are none.
      Dim roomFeaturePairs = From r In rooms
                             From p In preferences.Where(Function(f) roomFeatureIds.Contains(f.PreferenceValue))
                             Where p.PreferenceType = CampusPreferenceType.Resources _
                             AndAlso roomTypeIds.Contains(r.RoomTypeId) _
                             AndAlso Not roomsTried.Contains(r.RoomId)

      Dim roomsWithFeaturesList = roomFeaturePairs _
         .Select(Function(b) b.r) _
         .ToList()

      Return roomsWithFeaturesList
   End Function
   Public Function GetCourseTypeRoomTypes() As List(Of OptimizeCourseTypeRoomType)
      Dim courseTypeRoomTypes As New List(Of OptimizeCourseTypeRoomType)
      Dim da As New DataAccessComponent()
      Dim dr As DataTableReader = da.ExecuteReader("tellera_CAM_Optimize_GetCourseTypeRoomTypes")

      ' Each row becomes one course type and room type pair, with the column values assigned
      ' without explicit conversion.
      While dr.Read()
         courseTypeRoomTypes.Add(New OptimizeCourseTypeRoomType With {.CourseTypeId = dr("CourseTypeID"), .RoomTypeId = dr("RoomTypeID")})
      End While

      ' The reader is closed before the component that produced it is disposed.
      dr.Close()
      da.Dispose()
      da = Nothing
      dr = Nothing

      Return courseTypeRoomTypes
   End Function
   Public Function GetUnitRooms(unitIds As List(Of Integer)) As List(Of OptimizeUnitRoom)
      Dim da As New DataAccessComponent
      Dim params As SqlClient.SqlParameterCollection = da.ParameterCollection
      Dim unitRooms As New List(Of OptimizeUnitRoom)

      ' The unit ids are sent as one XML parameter built under the root name Units, so the
      ' procedure receives the whole list in a single call.
      params.Add("@UnitList", SqlDbType.Xml).Value = GetIDsXML(unitIds, "Units")

      Dim dr As DataTableReader = da.ExecuteReader("tellera_CAM_Optimize_GetUnitRooms", params)

      While dr.Read()
         ' Both columns go through CInt, so a null value in either one fails the conversion.
         unitRooms.Add(New OptimizeUnitRoom With {.AcademicUnitId = CInt(dr("UnitID")), .RoomId = CInt(dr("RoomID"))})
      End While
      dr.Close()
      da.Dispose()
      da = Nothing
      dr = Nothing

      Return unitRooms
   End Function
End Class
