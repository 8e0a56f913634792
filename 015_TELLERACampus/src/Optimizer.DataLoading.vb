' Loads the optimizer's input from stored procedures into in-memory lists: rooms, courses, special
' enrollment, preferences, back-to-back course dates and course dates. It also removes preferences
' that scenario settings exclude, and assigns processing ranks to course dates. Each database
' method creates its own DataAccessComponent, adds typed parameters to that component's
' ParameterCollection, runs one procedure and maps its rows into objects. GetPreferences also
' appends to the caller's viewBuildings list. getSiblingDataSet turns sibling cross-listings into
' XML for both GetSpecialEnrollment and GetAllCourseDates, and GetSortedRoomAssignments ranks
' course dates in the order the caller supplies.
Imports System.Data.SqlClient
Imports TELLERA.Campus.Optimize
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Functions

Partial Public Class Optimizer

#Region "Data Loading"

	''' <summary>
	''' Reads five result sets by position: rooms, then features, views, areas and associated rooms,
	''' each keyed by RoomID. For each room row it filters the four child views to that RoomID and
	''' copies the ids into the room's lists. The procedure must therefore return the tables in
	''' exactly this order.
	''' </summary>
	Public Function GetAllRooms(ByVal scenarioId As Integer, ByVal domainId As Integer, ByVal setupTypeId As Integer) As List(Of OptimizeRoom)
		Dim room As OptimizeRoom
		Dim dial As New TELLERA.Common.DataAccessComponent()
		Dim parameterCollection As SqlParameterCollection = dial.ParameterCollection
		Dim resultList As New List(Of OptimizeRoom)

		parameterCollection.Add("@ScenarioID", SqlDbType.Int).Value = scenarioId
		parameterCollection.Add("@DomainID", SqlDbType.Int).Value = domainId
		parameterCollection.Add("@SetupTypeID", SqlDbType.Int).Value = setupTypeId

		Dim ds As DataSet = dial.RetrieveDataset("tellera_CAM_Optimize_GetAllRooms", parameterCollection)
		Dim rooms As DataTable = ds.Tables(0)
		' One DefaultView per child table is reused across all rooms, and its RowFilter is
		' replaced on each pass of the room loop.
		Dim features As DataView = ds.Tables(1).DefaultView
		Dim views As DataView = ds.Tables(2).DefaultView
		Dim areas As DataView = ds.Tables(3).DefaultView
		Dim sharedRooms As DataView = Nothing
		sharedRooms = ds.Tables(4).DefaultView

		For Each row As DataRow In rooms.Rows
			room = New OptimizeRoom() With {
				.RoomId = CInt(row("RoomID")),
				.BuildingId = CInt(row("BuildingID")),
				.RoomTypeId = CInt(row("RoomTypeID")),
				.MinCapacity = CInt(row("MinCapacity")),
				.MaxCapacity = CInt(row("MaxCapacity"))
			}

			' The filter is built by concatenating the room's id, so room 42 gives "RoomID = 42".
			' Enumerating the view afterwards yields only that room's rows. The filter must be set
			' before the inner loops run.
			features.RowFilter = "RoomID = " & row("RoomID")
			views.RowFilter = "RoomID = " & row("RoomID")
			areas.RowFilter = "RoomID = " & row("RoomID")

			For Each featureView As DataRowView In features
				room.Features.Add(CInt(featureView("FeatureID")))
			Next featureView

			For Each viewView As DataRowView In views
				room.Views.Add(CInt(viewView("ViewID")))
			Next viewView

			For Each areaView As DataRowView In areas
				room.Areas.Add(CInt(areaView("AreaID")))
			Next areaView

			' When sharedRooms is Nothing, the Else branch associates the room with its own id
			' instead of reading associated rows.
			If sharedRooms IsNot Nothing Then
				sharedRooms.RowFilter = "RoomID = " & row("RoomID")
				For Each sharedRoomView As DataRowView In sharedRooms
					room.AssociatedRoomIds.Add(CInt(sharedRoomView("AssociatedRoomID")))
				Next sharedRoomView
			Else
				room.AssociatedRoomIds.Add(CInt(row("RoomID")))
			End If

			' Each room is added after all its id lists are filled, so the result has one entry
			' per row of the first table.
			resultList.Add(room)
		Next row
		ds.Dispose()
		ds = Nothing
		rooms.Dispose()
		rooms = Nothing
		features.Dispose()
		features = Nothing
		dial.Dispose()
		dial = Nothing
		Return resultList
	End Function

	''' <summary>
	''' Unit ids are sent as XML built by GetIDsXML under the "Units" name. useActualCount is passed
	''' through unchanged as a bit, and each returned row becomes one ScenarioCourse.
	''' </summary>
	Public Function GetScenarioCourses(ByVal scenarioId As Integer, ByVal unitIds As List(Of Integer), ByVal useActualCount As Boolean) As List(Of ScenarioCourse)
		Dim dial As New TELLERA.Common.DataAccessComponent()
		Dim parameterCollection As SqlParameterCollection = dial.ParameterCollection
		Dim resultList As New List(Of ScenarioCourse)

		parameterCollection.Add("@ScenarioID", SqlDbType.Int).Value = scenarioId
		parameterCollection.Add("@UnitList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(unitIds, "Units")
		parameterCollection.Add("@UseActualCount", SqlDbType.Bit).Value = useActualCount

		Dim dr As DataTableReader = dial.ExecuteReader("tellera_CAM_Optimize_GetScenarioCourses", parameterCollection)

		' Reads forward until Read returns False, so an empty result set yields an empty list
		' rather than Nothing.
		Do While dr.Read
			resultList.Add(New ScenarioCourse() With {
				.CourseID = CInt(dr("CourseID")),
				.Capacity = CInt(dr("Capacity"))
			})
		Loop
		dr.Close()
		dial.Dispose()
		dial = Nothing
		dr = Nothing
		Return resultList
	End Function

	''' <summary>
	''' Queries only when accumulateSharedSpaceEnrollment is True; otherwise it returns an empty
	''' list and never touches the database. The course ids and the serialized siblings are both
	''' sent as XML parameters.
	''' </summary>
	Public Function GetSpecialEnrollment(ByVal accumulateSharedSpaceEnrollment As Boolean, ByVal courses As List(Of ScenarioCourse), ByVal siblings As List(Of SiblingCrossListing), ByVal useActualCount As Boolean) As List(Of SpecialEnrollment)
		Dim resultList As New List(Of SpecialEnrollment)

		If accumulateSharedSpaceEnrollment Then
			Dim dial As New TELLERA.Common.DataAccessComponent()
			Dim parameterCollection As SqlParameterCollection = dial.ParameterCollection
			' Select on a Nothing list throws, so courses must be non-null whenever the flag is
			' True.
			Dim courseList As List(Of Integer) = courses.Select(Function(c As ScenarioCourse) c.CourseID).ToList()

			parameterCollection.Add("@CourseList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(courseList, "Courses")
			parameterCollection.Add("@SiblingList", SqlDbType.Xml).Value = getSiblingDataSet(siblings).GetXml
			parameterCollection.Add("@UseActualCount", SqlDbType.Bit).Value = useActualCount

			Dim dr As DataTableReader = dial.ExecuteReader("tellera_CAM_Optimize_GetSpecialEnrollment", parameterCollection)

			Do While dr.Read
				resultList.Add(New SpecialEnrollment() With {
				   .CourseDatesId = CInt(dr("CourseDatesID")),
				   .CrossListParentId = CInt(dr("CrossListParentID")),
				   .Enrollment = CInt(dr("Enrollment"))
			   })
			Loop
			dr.Close()
			dial.Dispose()
			dial = Nothing
			dr = Nothing
		End If

		Return resultList
	End Function

	''' <summary>
	''' Builds a DataSet named OptimizerDataSet with one table, "siblings". Both columns are mapped
	''' as attributes, so GetXml writes each row as a siblings element carrying ParentID and ChildID
	''' attributes. For example, parent 10 and child 11 become one element with ParentID="10"
	''' ChildID="11". An empty siblings list produces XML with no row elements.
	''' </summary>
	Private Function getSiblingDataSet(ByVal siblings As List(Of SiblingCrossListing)) As DataSet
		Dim ds As New DataSet("OptimizerDataSet")

		ds.Tables.Add("siblings")

		ds.Tables(0).Columns.Add("ParentID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
		ds.Tables(0).Columns.Add("ChildID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute

		For Each sibling As SiblingCrossListing In siblings
			Dim dRow As DataRow = ds.Tables(0).NewRow()
			dRow("ParentID") = sibling.ParentID
			dRow("ChildID") = sibling.ChildID
			ds.Tables(0).Rows.Add(dRow)
		Next sibling

		Return ds
	End Function

	''' <summary>
	''' Reads three result sets by position: preferences, view-to-building rows and area-to-building
	''' rows. Preferences are returned, while building and area mappings are appended to the
	''' caller's viewBuildings list. That list must not be Nothing, existing entries are kept, and
	''' calling twice with the same list adds the mappings again.
	''' </summary>
	Public Function GetPreferences(ByVal scenarioId As Integer, ByVal courses As List(Of ScenarioCourse), ByVal viewBuildings As List(Of OptimizeViewBuilding)) As List(Of OptimizePreference)
		Dim resultList As New List(Of OptimizePreference)()
		Dim dial As New TELLERA.Common.DataAccessComponent()
		Dim parameterCollection As SqlParameterCollection = dial.ParameterCollection
		Dim courseList As List(Of Integer) = courses.Select(Function(c As ScenarioCourse) c.CourseID).ToList()

		parameterCollection.Add("@ScenarioID", SqlDbType.Int).Value = scenarioId
		parameterCollection.Add("@CourseList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(courseList, "Courses")

		Dim ds As DataSet = dial.RetrieveDataset("tellera_CAM_Optimize_GetPreferences", parameterCollection)
		Dim preferenceTable As DataTable = ds.Tables(0)
		Dim buildingTable As DataTable = ds.Tables(1)
		Dim areaTable As DataTable = ds.Tables(2)

		For Each row As DataRow In preferenceTable.Rows
			' BuildingPreferenceType is taken from the row only for Building, FavoriteBuilding and
			' AvoidBuilding preferences; any other type, such as Room, gets BuildingViewType.None.
			' IIf evaluates both arguments, so the BuildingPreferenceType column is read for every
			' row and must exist in the result even when it is unused.
			resultList.Add(
				New OptimizePreference() With {
					.CourseDatesID = CInt(row("CourseDatesID")),
					.PreferenceType = CType(CInt(row("PreferenceType")), CampusPreferenceType),
					.PreferenceValue = CInt(row("PreferenceValue")),
					.Required = CBool(row("Required")),
					.BuildingPreferenceType = CType(CInt(
						IIf(row("PreferenceType") = CampusPreferenceType.Building OrElse row("PreferenceType") = CampusPreferenceType.FavoriteBuilding OrElse row("PreferenceType") = CampusPreferenceType.AvoidBuilding, row("BuildingPreferenceType"), BuildingViewType.None)), BuildingViewType)
				}
			)
		Next row

		' View rows keep their ViewID as ViewId and are tagged Building. Area rows below store
		' AreaID in the same ViewId field, tagged Area, so ViewType is what tells the two id
		' spaces apart.
		For Each row As DataRow In buildingTable.Rows
			viewBuildings.Add(New OptimizeViewBuilding() With {
				  .ViewId = CInt(row("ViewID")),
				  .ViewType = BuildingViewType.Building,
				  .BuildingId = CInt(row("BuildingID"))
			 })
		Next row

		For Each row As DataRow In areaTable.Rows
			viewBuildings.Add(New OptimizeViewBuilding() With {
				  .ViewId = CInt(row("AreaID")),
				  .ViewType = BuildingViewType.Area,
				  .BuildingId = CInt(row("BuildingID"))
			 })
		Next row

		dial.Dispose()
		dial = Nothing
		Return resultList
	End Function

	''' <summary>
	''' When includeBackToBack is False the method returns an empty list without calling the
	''' database. gapMinutes and includeSameRoom go to the procedure as parameters.
	''' </summary>
	Public Function GetBackToBackCourseDates(ByVal domainTermId As Integer, ByVal includeBackToBack As Boolean, ByVal includeSameRoom As Boolean, ByVal gapMinutes As Integer) As List(Of OptimizeBackToBack)
		Dim resultList As List(Of OptimizeBackToBack)
		If includeBackToBack = False Then
			resultList = New List(Of OptimizeBackToBack)()
		Else
			resultList = New List(Of OptimizeBackToBack)()
			Dim dial As New TELLERA.Common.DataAccessComponent()
			Dim parameterCollection As SqlParameterCollection = dial.ParameterCollection

			parameterCollection.Add("@DomainTermID", SqlDbType.Int).Value = domainTermId
			parameterCollection.Add("@GapMinutes", SqlDbType.Int).Value = gapMinutes
			parameterCollection.Add("@IncludeSameRoom", SqlDbType.Bit).Value = includeSameRoom

			' Each row pairs an instructor with one course date; no grouping or de-duplication is
			' done here.
			Dim dr As DataTableReader = dial.ExecuteReader("tellera_CAM_Optimize_GetBackToBackCourseDates", parameterCollection)

			Do While dr.Read
				resultList.Add(New OptimizeBackToBack() With {
					   .InstructorID = CInt(dr("InstructorID")),
					   .CourseDatesID = CInt(dr("CourseDatesID"))
					})
			Loop
			dr.Close()
			dial.Dispose()
			dial = Nothing
			dr = Nothing
		End If

		Return resultList
	End Function

	''' <summary>
	''' Maps every returned row to an OptimizeCourseDate holding its dates, times, meeting days,
	''' room, instructor, same-room grouping, enrollment and seat fill. The siblings list is
	''' serialized by getSiblingDataSet and sent together with the template, count and same-room
	''' flags.
	''' </summary>
	Public Function GetAllCourseDates(ByVal scenarioId As Integer, ByVal timeBlockTemplateID As Integer, ByVal useActualCount As Boolean, ByVal includeSameRoom As Boolean, ByVal siblings As List(Of SiblingCrossListing)) As List(Of OptimizeCourseDate)
		Dim resultList As New List(Of OptimizeCourseDate)
		Dim dial As New TELLERA.Common.DataAccessComponent()
		Dim parameterCollection As SqlParameterCollection = dial.ParameterCollection

		parameterCollection.Add("@ScenarioID", SqlDbType.Int).Value = scenarioId
		parameterCollection.Add("@SiblingList", SqlDbType.Xml).Value = getSiblingDataSet(siblings).GetXml
		parameterCollection.Add("@TimeBlockTemplateID", SqlDbType.Int).Value = timeBlockTemplateID
		parameterCollection.Add("@UseActualCount", SqlDbType.Bit).Value = useActualCount
		parameterCollection.Add("@IncludeSameRoom", SqlDbType.Bit).Value = includeSameRoom

		Dim dr As DataTableReader = dial.ExecuteReader("tellera_CAM_Optimize_GetAllCourseDates", parameterCollection)
		Do While dr.Read
			' Every column goes through CInt, CBool, CDate or CSng, so a DBNull value in any of
			' them throws InvalidCastException and aborts the whole load.
			resultList.Add(New OptimizeCourseDate() With {
				   .CourseDatesId = CInt(dr("CourseDatesID")),
				   .CourseId = CInt(dr("CourseID")),
				   .StartDate = CDate(dr("StartDate")),
				   .EndDate = CDate(dr("EndDate")),
				   .StartTime = CDate(dr("StartTime")),
				   .EndTime = CDate(dr("EndTime")),
				   .Sunday = CBool(dr("Sunday")),
				   .Monday = CBool(dr("Monday")),
				   .Tuesday = CBool(dr("Tuesday")),
				   .Wednesday = CBool(dr("Wednesday")),
				   .Thursday = CBool(dr("Thursday")),
				   .Friday = CBool(dr("Friday")),
				   .Saturday = CBool(dr("Saturday")),
				   .RoomId = CInt(dr("RoomID")),
				   .ConformsToTimeBlock = CBool(dr("ConformsToTimeBlock")),
				   .InstructorId = CInt(dr("InstructorID")),
				   .InstructorImportant = CBool(dr("InstructorImportant")),
				   .SameRoomGroupingId = CInt(dr("SameRoomGroupingID")),
				   .Enrollment = CInt(dr("Enrollment")),
				   .CourseTypeId = CInt(dr("CourseTypeID")),
				   .SeatFill = CSng(dr("SeatFill")),
				   .PublishInSISRoom = CBool(dr("PublishInSISRoom")),
				   .AcademicUnitId = CInt(dr("AcademicUnitID"))
			})
		Loop
		dr.Close()
		dial.Dispose()
		dial = Nothing
		dr = Nothing
		' ToList returns a new list containing the same OptimizeCourseDate objects.
		Return resultList.ToList()
	End Function

#End Region


#Region "Data Cleanup"

	''' <summary>
	''' Changes the caller's list in place. Building and Room-related types are removed as whole
	''' types when their include flag is off, while Feature and RoomType preferences are removed per
	''' id according to each weight's Include flag.
	''' </summary>
	Public Sub CleanPreferences(ByVal preferences As List(Of OptimizePreference), ByVal scenarioSettings As ScenarioSettings)
		'Buildings and Rooms are not weightable; if they are excluded remove those preferences before moving on (or other cases where preferences of that type are not to be considered)
		RemovePreferences(scenarioSettings.BuildingInclude, preferences, CampusPreferenceType.Building)
		RemovePreferences(scenarioSettings.RoomInclude, preferences, CampusPreferenceType.Room)
		RemovePreferences(scenarioSettings.RoomInclude, preferences, CampusPreferenceType.FavoriteRoom)
		RemovePreferences(scenarioSettings.RoomInclude, preferences, CampusPreferenceType.AvoidRoom)

		'Same is true for features and room types, but by id, so remove those preferences as well.
		For Each fw As FeatureWeight In scenarioSettings.FeatureWeights
			' For example, a FeatureWeight with FeatureID 5 and Include False removes only Feature
			' preferences whose PreferenceValue is 5.
			RemovePreferences(fw.Include, preferences, CampusPreferenceType.Feature, fw.FeatureID)
		Next fw

		For Each rtw As RoomTypeWeight In scenarioSettings.RoomTypeWeights
			RemovePreferences(rtw.Include, preferences, CampusPreferenceType.RoomType, rtw.RoomTypeID)
		Next rtw
	End Sub


	''' <summary>
	''' Passes 0 as the value; the overload below uses the value only for RoomType and Feature, so
	''' other types ignore it.
	''' </summary>
	Public Sub RemovePreferences(ByVal include As Boolean, ByVal preferences As List(Of OptimizePreference), ByVal preferenceType As CampusPreferenceType)
		RemovePreferences(include, preferences, preferenceType, 0)
	End Sub

	''' <summary>
	''' Does nothing when include is True. Matches are copied to a separate list first, because
	''' removing items from preferences while enumerating a query over it would throw
	''' InvalidOperationException.
	''' </summary>
	Public Sub RemovePreferences(ByVal include As Boolean, ByVal preferences As List(Of OptimizePreference), ByVal preferenceType As CampusPreferenceType, ByVal preferenceValue As Integer)
		If include = False Then
			Dim filteredPreferences As List(Of OptimizePreference)
			Select Case preferenceType
				Case CampusPreferenceType.RoomType, CampusPreferenceType.Feature
					filteredPreferences = (From p In preferences
						Where p.PreferenceType = preferenceType AndAlso p.PreferenceValue = preferenceValue
						Select p).ToList()

				Case Else
					filteredPreferences = (From p In preferences
						Where p.PreferenceType = preferenceType
						Select p).ToList()
			End Select

			' List.Remove drops one matching element per call, and it is called once for each
			' collected match.
			For Each preferenceToRemove As OptimizePreference In filteredPreferences
				preferences.Remove(preferenceToRemove)
			Next preferenceToRemove
		End If
	End Sub
#End Region

#Region "Data Sorting"
	''' <summary>
	''' Skips course dates whose PublishInSISRoom is True and ranks the rest by their position in
	''' the input, starting at 0. Course dates with the same positive SameRoomGroupingId share the
	''' rank of the first group member seen. For example, A (no group), B (group 7), C (no group), D
	''' (group 7) get ranks 0, 1, 2, 1.
	''' </summary>
	Public Function GetSortedRoomAssignments(ByVal sortedCourseDates As List(Of OptimizeCourseDate)) As List(Of OptimizeRoomAssignment)
		Dim index As Integer
		Dim sortedAssignmentList As New List(Of OptimizeRoomAssignment)
		Dim assignment As OptimizeRoomAssignment
		Dim sameRoomRankList As New List(Of SameRoomRank)
		Dim roomRank As SameRoomRank

		For Each courseDate As OptimizeCourseDate In sortedCourseDates
			If Not courseDate.PublishInSISRoom Then
				assignment = New OptimizeRoomAssignment()
				assignment.CourseDatesId = courseDate.CourseDatesId

				' A grouping id of 0 or less means the course date is ungrouped and takes the next
				' rank of its own.
				If courseDate.SameRoomGroupingId > 0 Then
					' if it has been added, we'll use the already established rank, otherwise this is the first one in the group, so we add the next rank and use that
					If (From sr In sameRoomRankList
						Where sr.GroupingId = courseDate.SameRoomGroupingId
						Select sr).FirstOrDefault Is Nothing Then
						' The first member of a group reserves the next rank for the whole group;
						' later members look it up instead of advancing index.
						roomRank = New SameRoomRank() With {
						   .GroupingId = courseDate.SameRoomGroupingId,
						   .Rank = index
						}

						sameRoomRankList.Add(roomRank)
						index += 1
					Else
						roomRank = (From sr In sameRoomRankList
							Where sr.GroupingId = courseDate.SameRoomGroupingId
							Select sr).First()
					End If
					' InitialRank and ActualRank start equal here.
					assignment.InitialRank = roomRank.Rank
					assignment.ActualRank = roomRank.Rank
				Else
					assignment.InitialRank = index
					assignment.ActualRank = index
					index += 1
				End If
				sortedAssignmentList.Add(assignment)
			End If
		Next courseDate
		Return sortedAssignmentList
	End Function
#End Region

	''' <summary>
	''' Runs the procedure for the scenario and reads no result.
	''' </summary>
	Public Sub SetDomainTermReadOnly(ByVal scenarioId As Integer)
		Dim dal As New TELLERA.Common.DataAccessComponent()
		Dim parameters As SqlParameterCollection = dal.ParameterCollection
		parameters.Add("@ScenarioID", SqlDbType.Int).Value = scenarioId
		dal.Execute("tellera_CAM_Optimize_SetDomainTermReadOnly", parameters)
		dal.Dispose()
		parameters = Nothing
	End Sub

	''' <summary>
	''' Returns LastRank from the first row, or 0 when the procedure returns no rows, because
	''' lastRank keeps its default. A DBNull LastRank would throw in CInt.
	''' </summary>
	Public Function GetLastRank(ByVal scenarioId As Integer) As Integer
		Dim dal As New TELLERA.Common.DataAccessComponent()
		Dim parameters As SqlParameterCollection = dal.ParameterCollection
		Dim lastRank As Integer
		parameters.Add("@ScenarioID", SqlDbType.Int).Value = scenarioId
		Dim dr As DataTableReader = dal.ExecuteReader("tellera_CAM_Optimize_GetLastRank", parameters)
		If dr.Read Then
			lastRank = CInt(dr("LastRank"))
		End If
		dr.Close()
		dal.Dispose()
		parameters = Nothing
		dr = Nothing
		Return lastRank
	End Function

End Class
