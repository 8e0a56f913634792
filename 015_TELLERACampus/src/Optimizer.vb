' Runs a room-assignment pass for one scenario. It loads domain-term, scenario and campus
' settings, clears earlier assignments for the chosen units, and builds sorted course dates and
' room assignments. In preassign mode those assignments become final rows directly; otherwise a
' full optimization runs against the loaded rooms, preferences and settings. The final rows go to
' a stored procedure as XML. Outside preassign, a plain-text summary of counts, duration and seat
' fill is written back to the scenario row and returned. Each helper opens and disposes its own
' DataAccessComponent, and clearing runs before any data is loaded.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Xml.Serialization
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
Imports TELLERA.Outlook
Imports TELLERA.Reservations

Partial Public Class Optimizer

#Region " Properties "
	''' <summary>
	''' Labels for the lines of the results summary built by GetResults; each becomes the text
	''' before the colon on its line.
	''' </summary>
	Private Const DATETEXT As String = "Date"
	Private Const STARTEDTEXT As String = "Started"
	Private Const ENDEDTEXT As String = "Ended"
	Private Const DURATIONTEXT As String = "Duration"
	Private Const ASSIGNEDTEXT As String = "Assigned"
	Private Const EXCEPTIONSTEXT As String = "Exceptions"
	Private Const PERCENTASSIGNEDTEXT As String = "Percent Assigned"
	Private Const AVGSEATFILLPERCENTAGETEXT As String = "Avg. Seat Fill Percentage"

	Private Const REQUIREMENTBOOSTPERCENTAGE As Single = 0.5

#End Region

#Region " Functions "
	Public Function AssignRooms(ByVal scenarioId As Integer, ByVal reset As Boolean, ByVal preAssign As Boolean, ByVal unitIds As List(Of Integer), ByVal resetUnitIds As List(Of Integer)) As String

		Dim data As New DataAccessComponent
		Dim started As DateTime = Date.Now
		Dim ended As DateTime
		Dim assigned As Integer
		Dim exceptions As Integer
		Dim averageSeatUtilization As Decimal
		Dim finalRoomAssignments As New List(Of FinalRoomAssignment)
		Dim rooms As List(Of OptimizeRoom)
		Dim courses As List(Of ScenarioCourse)
		Dim specialEnrollments As List(Of SpecialEnrollment)
		Dim preferences As List(Of OptimizePreference)
		Dim backToBackCourseDates As List(Of OptimizeBackToBack)
		Dim allCourseDates As List(Of OptimizeCourseDate)
		Dim roomAssignments As List(Of OptimizeRoomAssignment)
		Dim sortedCourseDates As List(Of OptimizeCourseDate)
		Dim viewBuildings As New List(Of OptimizeViewBuilding)
		Dim courseTypeRoomTypes As List(Of OptimizeCourseTypeRoomType)

		Dim unitRooms As List(Of OptimizeUnitRoom) = Nothing
		Dim optimized As List(Of TELLERA.Campus.Optimized) = Nothing

		' Settings are read once up front and passed down, and later loads depend on DomainTermID,
		' DomainID, UseActualCount and TimeBlockTemplateID from this object.
		Dim domainTermSettings As DomainTermSettings = GetDomainTermSettings(scenarioId)
		Dim scenarioSettings As ScenarioSettings = GetScenarioSettings(scenarioId)
		Dim campusParameters As CampusParameters = GetCampusParameters()
		Dim siblings As List(Of SiblingCrossListing) = GetSiblings(domainTermSettings.DomainTermID)
		Dim results As String

		' Clearing happens before the early returns below. A run that finds no courses has
		' therefore still deleted the old assignments for the chosen units, except in preassign
		' mode, where nothing is cleared.
		ClearScenarioRooms(scenarioId, preAssign, reset, unitIds, resetUnitIds)
		rooms = GetAllRooms(scenarioId, domainTermSettings.DomainID, campusParameters.SetupTypeID)
		courses = GetScenarioCourses(scenarioId, unitIds, domainTermSettings.UseActualCount)
		' Two exits give the same message: no scenario courses for the units, or courses with no
		' matching course dates. Both dispose the unused data component first.
		If Not courses.Any Then
			data.Dispose()
			Return "No Courses to Optimize."
		End If
		specialEnrollments = GetSpecialEnrollment(campusParameters.AccumulateSharedSpaceEnrollment, courses, siblings, domainTermSettings.UseActualCount)
		preferences = GetPreferences(scenarioId, courses, viewBuildings)
		CleanPreferences(preferences, scenarioSettings)
		backToBackCourseDates = GetBackToBackCourseDates(domainTermSettings.DomainTermID, scenarioSettings.InstructorBackToBackInclude, scenarioSettings.SameRoomInclude, scenarioSettings.BackToBackGapMinutes)
		allCourseDates = GetAllCourseDates(scenarioId, domainTermSettings.TimeBlockTemplateID, domainTermSettings.UseActualCount, scenarioSettings.SameRoomInclude, siblings)
		' courseDates is the subset whose CourseId matches a loaded course. allCourseDates, which
		' was loaded without unitIds, is still passed whole to GetFinalRoomAssignments.
		Dim courseDates = (From cd As OptimizeCourseDate In allCourseDates Join c As ScenarioCourse In courses On cd.CourseId Equals c.CourseID Select cd).ToList
		If Not courseDates.Any Then
			data.Dispose()
			Return "No Courses to Optimize."
		End If
		sortedCourseDates = getSortedCourseDates(courseDates, courses, preferences, scenarioSettings, domainTermSettings, campusParameters, specialEnrollments, backToBackCourseDates)
		courseTypeRoomTypes = GetCourseTypeRoomTypes()
		' unitRooms stays Nothing unless LockUnitRooms is on, and GetFinalRoomAssignments receives
		' the same flag alongside it.
		If campusParameters.LockUnitRooms Then
			unitRooms = GetUnitRooms(unitIds)
		End If
		roomAssignments = GetSortedRoomAssignments(sortedCourseDates)
		' Runs before either assignment branch, so the domain term is marked read-only even if the
		' save or the conflict check later fails.
		SetDomainTermReadOnly(scenarioId)

		' Preassign maps the sorted assignments directly using the scenario's last rank. Otherwise
		' the optimized list is loaded and passed with rooms, preferences, settings and the same
		' viewBuildings list instance that GetPreferences received.
		If (preAssign) Then
			Dim finalRoomAssignmentsList = GetPreassignFinalRoomAssignments(GetLastRank(scenarioId), roomAssignments)
			finalRoomAssignments = finalRoomAssignmentsList
		Else
			optimized = GetOptimized(scenarioId)
			Dim finalRoomAssignmentsList = GetFinalRoomAssignments(GetLastRank(scenarioId), optimized, sortedCourseDates, allCourseDates, roomAssignments, rooms, courseTypeRoomTypes, preferences, scenarioSettings, viewBuildings, campusParameters.LockUnitRooms, unitRooms)
			finalRoomAssignments = finalRoomAssignmentsList
		End If


		' Saved in both modes; only the summary below is skipped when preassigning.
		SaveFinalRoomAssignments(scenarioId, finalRoomAssignments)

		'Put the call to save the Results outside the preassign check so it is not saved when preassigning to the Assigned report
		'Only run this to generate the results.
		ended = Date.Now
		' Stays empty in preassign mode, so the caller gets an empty string back.
		results = String.Empty
		If Not preAssign Then
			' A row counts as assigned when RoomID is positive and as an exception when it is zero
			' or negative, so the two counts add up to finalRoomAssignments.Count.
			assigned = (From ra As FinalRoomAssignment In finalRoomAssignments Where (ra.RoomID > 0) Select ra).Count
			exceptions = (From ra As FinalRoomAssignment In finalRoomAssignments Where (ra.RoomID <= 0) Select ra).Count

			' optimized was loaded in the non-preassign branch above, so it is set whenever this
			' line runs.
			averageSeatUtilization = GetAverageSeatUtilization(scenarioId, optimized, domainTermSettings, campusParameters)

			results = GetResults(started, ended, assigned, exceptions, averageSeatUtilization)

			' Single quotes are doubled so the multi-line summary text stays inside the SQL string
			' literal.
			Dim sql = "UPDATE tblCampusScenario SET Results = '" & results.Replace("'", "''") & "' WHERE ID = " & scenarioId
			data.Execute(sql)
		End If
		data.Dispose()
		data = Nothing

		' Runs after the save and the summary update, so a conflicting result is already stored
		' and the data component already disposed when the exception is thrown.
		If Functions.ScenarioConflictsExist(scenarioId) Then
			Throw New Exception("Scenario is invalid due to conflicts after optimizing." & vbCrLf &
								"For more information, please search the Knowledge Base on www.vendor.example for '" &
								"Scenario conflicts" & "' or contact our Customer Support Department at 555-010-0000 or email" &
								" support@vendor.example.", Variables.TELLERAException)
		End If

		Return results

	End Function

	''' <summary>
	''' Builds the summary as one "Label: value" line per entry, each ending in CRLF. Dates and
	''' times use the current culture's short date and long time patterns. The percent entries use
	''' "###.00 %", where the % sign multiplies by 100, so 0.9 prints as 90.00 %. Values reach
	''' getResult as strings through implicit conversion.
	''' </summary>
	Public Function GetResults(ByVal started As DateTime, ByVal ended As DateTime, ByVal assigned As Integer, ByVal exceptions As Integer, ByVal averageSeatUtilization As Decimal) As String
		Dim results As String = String.Empty

		results = results _
		   & getResult(DATETEXT, started, DateTimeFormatInfo.CurrentInfo.ShortDatePattern) _
		   & getResult(STARTEDTEXT, started, DateTimeFormatInfo.CurrentInfo.LongTimePattern) _
		   & getResult(ENDEDTEXT, ended, DateTimeFormatInfo.CurrentInfo.LongTimePattern) _
		   & getResult(DURATIONTEXT, GetDuration(started, ended)) _
		   & getResult(ASSIGNEDTEXT, assigned) _
		   & getResult(EXCEPTIONSTEXT, exceptions) _
		   & getResult(PERCENTASSIGNEDTEXT, GetPercentAssigned(assigned, exceptions), "###.00 %") _
		   & getResult(AVGSEATFILLPERCENTAGETEXT, averageSeatUtilization, "###.00 %")

		Return results
	End Function

	''' <summary>
	''' Used for entries that need no formatting; the empty format makes the value pass through
	''' unchanged.
	''' </summary>
	Private Function getResult(ByVal resultType As String, ByVal value As String) As String
		Return getResult(resultType, value, String.Empty)
	End Function

	''' <summary>
	''' With a format, the string is tried first as a date, then as a number, and text that is
	''' neither is printed as is. The numeric path converts through Single, so a Decimal is reduced
	''' to Single precision before formatting.
	''' </summary>
	Private Function getResult(ByVal resultType As String, ByVal value As String, ByVal valueFormat As String) As String
		Dim result As String = String.Empty
		Dim formattedValue As String = String.Empty

		If valueFormat <> String.Empty Then
			If IsDate(value) Then
				formattedValue = Format(CDate(value), valueFormat)
			ElseIf IsNumeric(value) Then
				formattedValue = Format(CSng(value), valueFormat)
			Else
				formattedValue = value
			End If
		Else
			formattedValue = value
		End If

		result = resultType & ": " & formattedValue & vbCrLf

		Return result
	End Function

	''' <summary>
	''' Splits elapsed time into whole minutes and leftover seconds. For 125 seconds, minutes is 2
	''' and seconds is 125 - 120 = 5, giving "2 minutes 5 seconds". Under a minute the minutes part
	''' is dropped, as in "42 seconds".
	''' </summary>
	Public Function GetDuration(ByVal started As DateTime, ByVal ended As DateTime) As String

		Dim minutes As Integer = CInt(DateDiff(DateInterval.Minute, started, ended))
		Dim seconds As Integer = CInt(DateDiff(DateInterval.Second, started, ended) - (60 * minutes))

		Return (IIf(minutes > 0, minutes & " minutes ", String.Empty) & seconds & " seconds")

	End Function

	''' <summary>
	''' Returns the assigned share as a fraction from 0 to 1 rather than a percentage, since the "%"
	''' format in GetResults scales it. With 90 assigned and 10 exceptions, unAssigned is 10 / 100 *
	''' 100 = 10 and the result is (100 - 10) / 100 = 0.9. With no exceptions the result is 1, even
	''' when nothing was assigned.
	''' </summary>
	Public Function GetPercentAssigned(ByVal assigned As Integer, ByVal exceptions As Integer) As Decimal
		Dim unAssigned As Decimal

		If (exceptions) = 0 Then
			unAssigned = 0
		Else
			If (assigned + exceptions) = 0 Then
				unAssigned = 100
			Else
				unAssigned = CDec(exceptions / (assigned + exceptions) * 100)
			End If
		End If

		Return CDec((100 - CDbl(unAssigned)) / 100)
	End Function

	' This function is only used when preassigning rooms. This function should be used instead of the other when preassigning
	Public Function GetPreassignFinalRoomAssignments(ByVal lastRank As Integer, ByVal roomAssignments As List(Of OptimizeRoomAssignment)) As List(Of FinalRoomAssignment)
		' Each sorted assignment becomes one final row stamped with lastRank, in the same order
		' and with no filtering.
		Return (From ra As OptimizeRoomAssignment In roomAssignments Select getFinalRoomAssignment(lastRank, ra)).ToList
	End Function

	''' <summary>
	''' Sends the whole list in one procedure call as an XML parameter built by GetRoomAssignments;
	''' an empty list still calls the procedure.
	''' </summary>
	Public Sub SaveFinalRoomAssignments(ByVal scenarioId As Integer, ByVal roomAssignments As List(Of FinalRoomAssignment))
		Dim data As New DataAccessComponent
		Dim params As SqlClient.SqlParameterCollection = data.ParameterCollection
		params.Add("@ScenarioID", SqlDbType.Int).Value = scenarioId
		params.Add("@RoomAssignments", SqlDbType.Xml).Value = GetRoomAssignments(roomAssignments).GetXml
		data.Execute("tellera_CAM_Optimize_SaveRoomAssignments", params)
		data.Dispose()
		params = Nothing
	End Sub

	''' <summary>
	''' Builds a one-table DataSet whose columns are mapped as XML attributes. GetXml therefore
	''' yields one roomAssignments element per assignment under an OptimizerDataSet root, with
	''' CourseDatesID, RoomID, Rank, UnitID, Exception and Notes as attributes.
	''' </summary>
	Public Function GetRoomAssignments(ByVal roomAssignments As List(Of FinalRoomAssignment)) As DataSet
		Dim ds As New DataSet("OptimizerDataSet")
		Dim dr As DataRow

		'Load Room Assignments
		ds.Tables.Add("roomAssignments")
		ds.Tables(0).Columns.Add("CourseDatesID", Type.GetType("System.Int32")).ColumnMapping = System.Data.MappingType.Attribute
		ds.Tables(0).Columns.Add("RoomID", Type.GetType("System.Int32")).ColumnMapping = System.Data.MappingType.Attribute
		ds.Tables(0).Columns.Add("Rank", Type.GetType("System.Int32")).ColumnMapping = System.Data.MappingType.Attribute
		ds.Tables(0).Columns.Add("UnitID", Type.GetType("System.Int32")).ColumnMapping = System.Data.MappingType.Attribute
		ds.Tables(0).Columns.Add("Exception", Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
		ds.Tables(0).Columns.Add("Notes", Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

		For Each ra As FinalRoomAssignment In roomAssignments
			dr = ds.Tables(0).NewRow
			dr("CourseDatesID") = ra.CourseDatesID
			dr("RoomID") = ra.RoomID
			dr("Rank") = ra.Rank
			dr("UnitID") = ra.UnitID
			dr("Exception") = ra.Exception
			dr("Notes") = ra.Notes
			ds.Tables(0).Rows.Add(dr)
		Next

		Return ds
	End Function

	''' <summary>
	''' Reads only the first row of the procedure's result; if no row comes back, the returned
	''' object keeps its default values.
	''' </summary>
	Public Function GetDomainTermSettings(ByVal scenarioId As Integer) As DomainTermSettings
		Dim data As New DataAccessComponent
		Dim params As SqlParameterCollection = data.ParameterCollection
		Dim domainterm As New DomainTermSettings
		Dim dtr As DataTableReader

		params.Add("@ScenarioID", SqlDbType.Int).Value = scenarioId
		dtr = data.ExecuteReader("tellera_CAM_Optimize_GetDomainTermSettings", params)

		If dtr.Read Then
			domainterm.DomainTermID = dtr.Item("DomainTermID")
			domainterm.DomainID = dtr.Item("DomainID")
			domainterm.UseActualCount = dtr.Item("UseActualCount")
			domainterm.TimeBlockTemplateID = dtr.Item("TimeBlockTemplateID")
		End If
		dtr.Close()
		data.Dispose()
		params = Nothing
		dtr = Nothing
		Return domainterm
	End Function

	''' <summary>
	''' Expects three result sets in a fixed order: scenario weights and switches, then per-feature
	''' weights, then per-room-type weights. The tables are taken by position, not by name.
	''' </summary>
	Public Function GetScenarioSettings(ByVal scenarioId As Integer) As ScenarioSettings

		Dim data As New DataAccessComponent
		Dim params As SqlParameterCollection = data.ParameterCollection
		Dim scenariosettings As New ScenarioSettings
		Dim ds As DataSet
		Dim settingsTable, featureWeightTable, roomTypeWeightTable As DataTable
		Dim dr As DataRow
		Dim fw As FeatureWeight
		Dim rw As RoomTypeWeight

		params.Add("@ScenarioID", SqlDbType.Int).Value = scenarioId
		ds = data.RetrieveDataset("tellera_CAM_Optimize_GetScenarioSettings", params)

		settingsTable = ds.Tables(0)
		featureWeightTable = ds.Tables(1)
		roomTypeWeightTable = ds.Tables(2)

		' Scalar settings are copied only when exactly one settings row exists. Otherwise they
		' keep their defaults, while the feature and room-type lists are still filled.
		If settingsTable.Rows.Count = 1 Then
			dr = settingsTable.Rows(0)
			scenariosettings.InstructorImportanceWeight = dr("InstructorImportanceWeight")
			scenariosettings.InstructorBackToBackWeight = dr("InstructorBackToBackWeight")
			scenariosettings.InstructorBackToBackInclude = dr("InstructorBackToBackInclude")
			scenariosettings.TimeBlockConformanceWeight = dr("TimeBlockConformanceWeight")
			scenariosettings.ClassSizeWeight = dr("ClassSizeWeight")
			scenariosettings.SameRoomWeight = dr("SameRoomWeight")
			scenariosettings.SameRoomInclude = dr("SameRoomInclude")
			scenariosettings.BuildingWeight = dr("BuildingWeight")
			scenariosettings.BuildingInclude = dr("BuildingInclude")
			scenariosettings.RoomWeight = dr("RoomWeight")
			scenariosettings.RoomInclude = dr("RoomInclude")
			scenariosettings.DateWeight = dr("DateWeight")
			scenariosettings.BuildingIgnoreRequirements = dr("BuildingIgnoreRequirements")
			scenariosettings.RoomIgnoreRequirements = dr("RoomIgnoreRequirements")
			scenariosettings.BackToBackGapMinutes = dr("BackToBackGapMinutes")
			scenariosettings.BoostRequirementWeights = dr("BoostRequirementWeights")
			scenariosettings.IncludeEventBookings = dr("IncludeEventBookings")
		End If
		For Each dr In featureWeightTable.Rows
			fw = New FeatureWeight
			fw.FeatureID = dr("FeatureID")
			fw.Include = dr("Include")
			fw.Weight = dr("Weight")
			fw.IgnoreRequirements = dr("IgnoreRequirements")
			scenariosettings.FeatureWeights.Add(fw)
		Next
		For Each dr In roomTypeWeightTable.Rows
			rw = New RoomTypeWeight
			rw.RoomTypeID = dr("RoomTypeID")
			rw.Include = dr("Include")
			rw.Weight = dr("Weight")
			rw.IgnoreRequirements = dr("IgnoreRequirements")
			scenariosettings.RoomTypeWeights.Add(rw)
		Next

		data.Dispose()
		Return scenariosettings

	End Function

	''' <summary>
	''' Takes no arguments because the values are campus-wide; they come from the first returned
	''' row, and defaults stay if there is none.
	''' </summary>
	Public Function GetCampusParameters() As CampusParameters
		Dim data As New DataAccessComponent
		Dim campusparameters As New CampusParameters
		Dim dtr As DataTableReader
		dtr = data.ExecuteReader("tellera_CAM_Optimize_GetCampusParameters")
		If dtr.Read Then
			campusparameters.SmallClassSize = dtr.Item("SmallClassSize")
			campusparameters.LargeClassSize = dtr.Item("LargeClassSize")
			campusparameters.SmallClassSizeWeight = dtr.Item("SmallClassSizeWeight")
			campusparameters.LargeClassSizeWeight = dtr.Item("LargeClassSizeWeight")
			campusparameters.SetupTypeID = dtr.Item("SetupTypeID")
			campusparameters.LockUnitRooms = dtr.Item("LockUnitRooms")
			campusparameters.AccumulateSharedSpaceEnrollment = dtr.Item("AccumulateSharedSpaceEnrollment")
		End If
		dtr.Close()
		data.Dispose()
		dtr = Nothing
		Return campusparameters
	End Function

	''' <summary>
	''' Returns each parent/child cross-listing pair for the domain term in reader order.
	''' AssignRooms passes the list to the special-enrollment and course-date loaders.
	''' </summary>
	Public Function GetSiblings(ByVal domainTermId As Integer) As List(Of SiblingCrossListing)
		Dim data As New DataAccessComponent
		Dim siblingCrossListings As New List(Of SiblingCrossListing)
		Dim dtr As DataTableReader

		dtr = data.ExecuteReader("SELECT ParentID, ChildID FROM dbo.SiblingCrosslistings(" & domainTermId & ")")

		Do While dtr.Read
			siblingCrossListings.Add(New SiblingCrossListing() With {.ParentID = CInt(dtr("ParentID")), .ChildID = CInt(dtr("ChildID"))})
		Loop

		dtr.Close()
		data.Dispose()
		data = Nothing
		dtr = Nothing

		Return siblingCrossListings

	End Function

	''' <summary>
	''' Does nothing in preassign mode. Otherwise the steps run in order: optional unit reset,
	''' removal of unit 0 rows and roomless preassignments, removal of the selected units' rows,
	''' then removal of other units' rows for subjects the selected units share.
	''' </summary>
	Public Sub ClearScenarioRooms(ByVal scenarioId As Integer, ByVal preAssign As Boolean, ByVal reset As Boolean, ByVal unitIds As List(Of Integer), ByVal resetUnitIds As List(Of Integer))

		If Not preAssign Then
			If reset Then
				ResetUnits(scenarioId, resetUnitIds)
			End If
			ClearPreassignedWithoutRoomAssignment(scenarioId)
			ClearRoomAssignments(scenarioId, unitIds)
			ClearMultipleUnitSubjectCombinations(scenarioId, unitIds)
		End If
	End Sub

	''' <summary>
	''' Deletes the scenario's rows for the listed units while keeping UnitID -1 rows; an empty list
	''' skips the delete entirely.
	''' </summary>
	Public Sub ResetUnits(ByVal scenarioId As Integer, ByVal resetUnitIds As List(Of Integer))
		If resetUnitIds.Any Then
			Dim data As New DataAccessComponent
			data.Execute("DELETE FROM dbo.tblCampusScenarioRoom WHERE ScenarioID = " & scenarioId _
						 & IIf(resetUnitIds Is Nothing OrElse resetUnitIds.Count = 0, String.Empty, " AND UnitID IN (" & getCommaDelimitedList(resetUnitIds) & ")") _
						 & " AND UnitID <> -1")
			data.Dispose()
		End If
	End Sub

	''' <summary>
	''' Runs for the whole scenario regardless of units. All UnitID 0 rows go, but UnitID -1 rows
	''' are removed only when RoomID is 0, so preassignments that hold a room survive.
	''' </summary>
	Public Sub ClearPreassignedWithoutRoomAssignment(ByVal scenarioId As Integer)
		Dim data As New DataAccessComponent

		'Clear Room Assignments for unit 0
		data.Execute("DELETE FROM dbo.tblCampusScenarioRoom WHERE ScenarioID = " & scenarioId & " AND UnitID = 0")
		'Clear Preassigned
		data.Execute("DELETE FROM dbo.tblCampusScenarioRoom WHERE ScenarioID = " & scenarioId & " AND UnitID = -1 AND RoomID = 0")
		data.Dispose()

	End Sub

	''' <summary>
	''' Deletes every scenario row whose UnitID is in the list; an empty list does nothing.
	''' </summary>
	Public Sub ClearRoomAssignments(ByVal scenarioId As Integer, ByVal unitIds As List(Of Integer))
		If unitIds.Any Then
			Dim data As New DataAccessComponent
			'Clear Room Assignments for the specified units
			data.Execute("DELETE FROM dbo.tblCampusScenarioRoom WHERE ScenarioID = " & scenarioId & " AND UnitID IN (" & getCommaDelimitedList(unitIds) & ")")
			data.Dispose()
		End If
	End Sub

	''' <summary>
	''' Removes assignments made by other units for subjects that a selected unit also owns.
	''' Example: units 3 and 7 both list subject 12 and unitIds holds 3. Rows of unit 7 whose course
	''' has subject 12 are deleted from this scenario, while rows of unit 3 are left to
	''' ClearRoomAssignments.
	''' </summary>
	Public Sub ClearMultipleUnitSubjectCombinations(ByVal scenarioId As Integer, ByVal unitIds As List(Of Integer))

		If unitIds.Any Then
			Dim data As New DataAccessComponent
			Dim sql As String = String.Empty

			' The ids go into a table variable with a primary key, so a repeated value in unitIds
			' raises a primary key violation.
			sql = "DECLARE @Units TABLE (ID INT PRIMARY KEY (ID))" & vbCrLf
			For Each unitId In unitIds
				sql &= "INSERT INTO @Units (ID) VALUES (" & unitId & ")" & vbCrLf
			Next

			' US2.UnitID <> US.UnitID keeps the selected unit's own rows out, and C.SubjectID =
			' US2.SubjectID limits the delete to courses of the shared subject.
			sql &= "DELETE" & vbTab & vbTab & "SR" & vbCrLf _
					& "FROM" & vbTab & vbTab & "@Units AS Units" & vbCrLf _
					& "INNER JOIN" & vbTab & "dbo.tblCampusUnitSubject AS US ON Units.ID = US.UnitID" & vbCrLf _
					& "INNER JOIN" & vbTab & "dbo.tblCampusUnitSubject AS US2 ON US.SubjectID = US2.SubjectID AND US2.UnitID <> US.UnitID" & vbCrLf _
					& "INNER JOIN" & vbTab & "dbo.tblCampusScenarioRoom AS SR ON US2.UnitID = SR.UnitID" & vbCrLf _
					& "INNER JOIN" & vbTab & "dbo.tblCampusCourseDates AS CD ON SR.CourseDatesID = CD.ID" & vbCrLf _
					& "INNER JOIN" & vbTab & "dbo.tblCampusCourse AS C ON CD.CourseID = C.ID AND C.SubjectID = US2.SubjectID" & vbCrLf _
					& "WHERE" & vbTab & vbTab & "SR.ScenarioID = " & scenarioId

			data.Execute(sql)
			data.Dispose()
			data = Nothing
		End If

	End Sub

#End Region

#Region " Functions (Private) "

	''' <summary>
	''' Joins the ids with commas for SQL IN lists: {4, 9, 15} gives "4,9,15". The trailing comma is
	''' trimmed, and an empty list gives an empty string.
	''' </summary>
	Private Function getCommaDelimitedList(ByVal ids As List(Of Integer))
		Dim commaDelimitedList As String = String.Empty

		For Each id In ids
			commaDelimitedList &= id & ","
		Next

		Return commaDelimitedList.TrimEnd(",")

	End Function


#End Region


End Class
