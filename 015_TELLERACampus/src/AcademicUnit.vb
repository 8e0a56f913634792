' Holds one academic unit record and moves it between the caller and the database through one edit
' stored procedure, with an EditType parameter choosing view, add, edit or remove. Load reads the
' record and its column schema, then rebuilds the unit's room and subject lists. Validated checks
' fields against that schema, so Columns must be filled by Load before Save runs. Save writes the
' unit and then sends only the changed room and subject selections, reusing the dac field that
' SaveSubjects depends on. Delete stops when users or subjects still refer to the unit, and
' otherwise asks for confirmation first.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports System.Data.SqlClient
Public Class AcademicUnit
	Inherits TELLERAObject

#Region " Member Variables "

	''' <summary>
	''' All record state lives here and the properties read and write it directly. GroupName and
	''' Imported have no setter, so only the constructor or Load can change them.
	''' </summary>
	Private Structure stcAcademicUnit
		Dim UnitCode As String
		Dim UnitDescription As String
		Dim EventTypeID As Integer
		Dim GroupID As Integer
		Dim GroupName As String
		Dim DomainID As Integer
		Dim Imported As Boolean
		Dim Rooms As DataView
		Dim Subjects As DataView
	End Structure

	Private stcCurrentAcademicUnit As New stcAcademicUnit
	''' <summary>
	''' Shared by Save and SaveSubjects. Save creates it, SaveSubjects executes on it, and Save then
	''' disposes it, so SaveSubjects may only run in between.
	''' </summary>
	Private dac As DataAccessComponent
#End Region
#Region " Properties "

	Public Property UnitCode() As String
		Get
			Return stcCurrentAcademicUnit.UnitCode
		End Get
		Set(ByVal Value As String)
			stcCurrentAcademicUnit.UnitCode = Value
		End Set
	End Property

	Public Property UnitDescription() As String
		Get
			Return stcCurrentAcademicUnit.UnitDescription
		End Get
		Set(ByVal Value As String)
			stcCurrentAcademicUnit.UnitDescription = Value
		End Set
	End Property

	Public Property EventTypeID() As Integer
		Get
			Return stcCurrentAcademicUnit.EventTypeID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentAcademicUnit.EventTypeID = Value
		End Set
	End Property

	Public Property GroupID() As Integer
		Get
			Return stcCurrentAcademicUnit.GroupID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentAcademicUnit.GroupID = Value
		End Set
	End Property

	Public ReadOnly Property GroupName() As String
		Get
			Return stcCurrentAcademicUnit.GroupName
		End Get
	End Property

	Public Property DomainID() As Integer
		Get
			Return stcCurrentAcademicUnit.DomainID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentAcademicUnit.DomainID = Value
		End Set
	End Property

	Public ReadOnly Property Imported() As Boolean
		Get
			Return stcCurrentAcademicUnit.Imported
		End Get
	End Property

	Public Property Rooms() As DataView
		Get
			Return stcCurrentAcademicUnit.Rooms
		End Get
		Set(ByVal Value As DataView)
			stcCurrentAcademicUnit.Rooms = Value
		End Set
	End Property

	Public Property Subjects() As DataView
		Get
			Return stcCurrentAcademicUnit.Subjects
		End Get
		Set(ByVal Value As DataView)
			stcCurrentAcademicUnit.Subjects = Value
		End Set
	End Property

	Public Property WebUserID() As Integer

	Public Property WebUser() As String

	Public Property WebTemplateID() As Integer

	''' <summary>
	''' Read from the record in Load, but Save sends only the building IDs and BuildingRequired, not
	''' the building types.
	''' </summary>
	Public Property PreferenceBuildingID As Integer
	Public Property PreferenceBuildingType As BuildingViewType
	Public Property BuildingRequired As Boolean

	''' <summary>
	''' Loaded and saved only when the patch number meets the threshold checked in Load and Save.
	''' Otherwise these keep their current values.
	''' </summary>
	Public Property PreferenceSecondBuildingID As Integer
	Public Property PreferenceSecondBuildingType As BuildingViewType
	Public Property PreferenceThirdBuildingID As Integer
	Public Property PreferenceThirdBuildingType As BuildingViewType

#End Region

	Public Sub New()
		Me.New(0)
	End Sub

	''' <summary>
	''' Starts a new unit with the default group, group name and event type from TELLERASettings. It
	''' builds the room and subject lists for the current ID and the given domain, so there are rows
	''' to select before any Load.
	''' </summary>
	Public Sub New(ByVal intDomainID As Integer)
		MyBase.New(TELLERASettings.AcademicUnitTitleSingular, "tellera_CAM_Unit_Edit")

		stcCurrentAcademicUnit.DomainID = intDomainID
		stcCurrentAcademicUnit.GroupID = TELLERASettings.CampusDefaultGroupID
		stcCurrentAcademicUnit.GroupName = TELLERASettings.CampusDefaultGroupName
		stcCurrentAcademicUnit.EventTypeID = TELLERASettings.CampusDefaultEventTypeID

		stcCurrentAcademicUnit.Rooms = List.Rooms(RoomParentType.AcademicUnit, Me.ID, 0, TELLERAUser.ID, stcCurrentAcademicUnit.DomainID)

		stcCurrentAcademicUnit.Subjects = List.Subjects(CampusSubjectParentType.AcademicUnit, stcCurrentAcademicUnit.DomainID, Me.ID, -9999)
	End Sub

	Public Overrides Sub Load(ByVal intCampusAcademicUnitID As Integer)
		dac = New DataAccessComponent
		Dim colParameters As SqlParameterCollection = dac.ParameterCollection
		Dim tblReader As DataTableReader

		' Asks for the record with EditType.View on the same procedure that Save and Delete use
		' for writing.
		colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.View
		colParameters.Add("@ID", SqlDbType.Int).Value = intCampusAcademicUnitID

		DataAccessComponent.PersistConnection = True
		tblReader = dac.ExecuteReader(Me.StoredProcedure, colParameters)
		' The schema is kept in Columns so Validated can check fields by column name and size.
		Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, colParameters)

		' If no row comes back, the fields keep their current values, but the lists below are
		' still rebuilt for Me.ID.
		If tblReader.Read Then
			Me.ID = tblReader.Item("ID")
			stcCurrentAcademicUnit.UnitCode = tblReader.Item("UnitCode")
			stcCurrentAcademicUnit.UnitDescription = tblReader.Item("UnitDescription")
			stcCurrentAcademicUnit.EventTypeID = tblReader.Item("EventTypeID")
			stcCurrentAcademicUnit.GroupID = tblReader.Item("GroupID")
			stcCurrentAcademicUnit.GroupName = tblReader.Item("GroupName")
			Me.WebUserID = tblReader.Item("WebUserID")
			Me.WebUser = tblReader.Item("WebUser")
			Me.WebTemplateID = tblReader.Item("WebTemplateID")
			stcCurrentAcademicUnit.DomainID = tblReader.Item("DomainID")
			stcCurrentAcademicUnit.Imported = tblReader.Item("Imported")

			Me.PreferenceBuildingID = tblReader.Item("PreferenceBuildingID")
			Me.PreferenceBuildingType = tblReader.Item("PreferenceBuildingType")
			Me.BuildingRequired = tblReader.Item("BuildingRequired")

			' The three extra preference columns are read only at or above this patch number.
			' Below it the properties are left untouched.
			If DataAccessComponent.PatchNumber >= 201712180 Then

				Me.PreferenceSecondBuildingID = tblReader.Item("PreferenceSecondBuildingID")
				Me.PreferenceSecondBuildingType = tblReader.Item("PreferenceSecondBuildingType")
				Me.PreferenceThirdBuildingID = tblReader.Item("PreferenceThirdBuildingID")
				Me.PreferenceThirdBuildingType = tblReader.Item("PreferenceThirdBuildingType")
			End If

			' Dates are stored as text in the user's short date-time format.
			Me.DateAdded = Format(tblReader.Item("DateAdded"), TELLERAUser.FormatDateTimeShort)
			Me.AddedBy = tblReader.Item("AddedBy")
			Me.DateChanged = Format(tblReader.Item("DateChanged"), TELLERAUser.FormatDateTimeShort)
			Me.ChangedBy = tblReader.Item("ChangedBy")
			Me.ChangeCounter = tblReader.Item("ChangeCounter")
		End If
		tblReader.Close()

		' Rebuilt after the reader closes so the lists match the loaded ID and domain. Their
		' OriginalValue and Selected columns are what SaveRooms and SaveSubjects compare.
		stcCurrentAcademicUnit.Rooms = List.Rooms(RoomParentType.AcademicUnit, Me.ID, 0, TELLERAUser.ID, stcCurrentAcademicUnit.DomainID)

		stcCurrentAcademicUnit.Subjects = List.Subjects(CampusSubjectParentType.AcademicUnit, stcCurrentAcademicUnit.DomainID, Me.ID, -9999)
		dac.Dispose()
		dac = Nothing
		colParameters = Nothing
	End Sub

	Public Overrides Function Save() As Boolean
		dac = New DataAccessComponent
		Dim colParameters As SqlParameterCollection = dac.ParameterCollection
		Dim intEditType As Integer
		Dim intSuccess As Integer

		' When validation fails nothing is sent, dac is disposed at the end, and the function
		' returns False by default.
		If Validated() = True Then
			' An ID of 0 marks a unit not yet stored, so it is added. Any other ID is edited.
			If Me.ID = 0 Then
				intEditType = EditType.Add
			Else
				intEditType = EditType.Edit
			End If
			colParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
			colParameters.Add("@ID", SqlDbType.Int).Value = Me.ID
			colParameters.Add("@UnitCode", SqlDbType.NVarChar).Value = stcCurrentAcademicUnit.UnitCode
			colParameters.Add("@UnitDescription", SqlDbType.NVarChar).Value = stcCurrentAcademicUnit.UnitDescription
			colParameters.Add("@EventTypeID", SqlDbType.Int).Value = stcCurrentAcademicUnit.EventTypeID
			colParameters.Add("@GroupID", SqlDbType.Int).Value = stcCurrentAcademicUnit.GroupID
			colParameters.Add("@WebUserID", SqlDbType.Int).Value = WebUserID
			colParameters.Add("@WebTemplateID", SqlDbType.Int).Value = WebTemplateID
			colParameters.Add("@DomainID", SqlDbType.Int).Value = stcCurrentAcademicUnit.DomainID
			colParameters.Add("@PreferenceBuildingID", SqlDbType.Int).Value = PreferenceBuildingID
			colParameters.Add("@BuildingRequired", SqlDbType.Bit).Value = BuildingRequired

			If DataAccessComponent.PatchNumber >= 201712180 Then
				colParameters.Add("@PreferenceSecondBuildingID", SqlDbType.Int).Value = PreferenceSecondBuildingID
				colParameters.Add("@PreferenceThirdBuildingID", SqlDbType.Int).Value = PreferenceThirdBuildingID
			End If

			colParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
			' ChangeCounter is sent from the value read in Load. A Success of 0 returned for an
			' edit leads to the "another user" exception below.
			colParameters.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter
			Dim tblReader As DataTableReader
			tblReader = dac.ExecuteReader(Me.StoredProcedure, colParameters)

			' For an add, the reply carries the new ID in NextCounter. For example, NextCounter 42
			' sets ID to 42, and the Boolean True from ID > 0 converts to -1, which counts as
			' success.
			If intEditType = EditType.Add Then
				If tblReader.Read Then
					Me.ID = tblReader.Item("NextCounter")
					tblReader.Close()
					intSuccess = (Me.ID > 0)
				End If
			Else
				' For an edit, Success is taken as returned. An empty reply leaves intSuccess at
				' 0.
				If tblReader.Read Then
					intSuccess = tblReader.Item("Success")
					tblReader.Close()
				End If
			End If

			' A zero, whether returned or left by an empty reply, marks the object Invalid and
			' throws before rooms and subjects are saved.
			If intSuccess = 0 Then
				Me.Invalid = True
				dac.Dispose()
				dac = Nothing
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
			Else
				' Runs after the unit is written, so a newly added unit already has its ID for the
				' link rows. Both calls come before dac is disposed, because SaveSubjects uses
				' that field.
				SaveRooms()
				SaveSubjects()

				dac.Dispose()
				dac = Nothing
				colParameters = Nothing

				Return True
			End If
		End If
		dac.Dispose()
		dac = Nothing
	End Function

	''' <summary>
	''' Sends only rows whose Selected differs from OriginalValue, batched into two XML lists. It
	''' uses its own DataAccessComponent rather than dac.
	''' </summary>
	Private Sub SaveRooms()
		Dim daoData As DataAccessComponent
		Dim colParameters As SqlParameterCollection
		Dim lstAdded As List(Of Integer)
		Dim lstRemoved As List(Of Integer)

		If stcCurrentAcademicUnit.Rooms Is Nothing = False Then
			daoData = New DataAccessComponent
			colParameters = daoData.ParameterCollection()
			lstAdded = New List(Of Integer)
			lstRemoved = New List(Of Integer)

			' The filter stays on the view after this method returns. For example, a room with
			' OriginalValue 0 and Selected 1 passes the filter.
			stcCurrentAcademicUnit.Rooms.RowFilter = "OriginalValue <> Selected"
			For Each dvData As DataRowView In stcCurrentAcademicUnit.Rooms
				' Rows now at Selected = 1 go into lstRemoved and the rest into lstAdded. lstAdded
				' is then sent with EditType.Remove and lstRemoved with EditType.Add, so newly
				' selected rooms are added and deselected rooms are removed.
				If dvData("Selected") = 1 Then
					lstRemoved.Add(dvData("ID"))
				Else
					lstAdded.Add(dvData("ID"))
				End If
			Next

			If lstAdded.Count > 0 Then
				colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Remove
				colParameters.Add("@ParentID", SqlDbType.Int).Value = Me.ID
				colParameters.Add("@ParentType", SqlDbType.Int).Value = RoomParentType.AcademicUnit
				colParameters.Add("@RoomList", SqlDbType.Xml).Value = GetIDsXML(lstAdded, "Rooms")
				daoData.Execute("tellera_CFG_Edit_Rooms", colParameters)
			End If

			If lstRemoved.Count > 0 Then
				' Cleared because the collection still holds the parameters from the first call.
				colParameters.Clear()
				colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
				colParameters.Add("@ParentID", SqlDbType.Int).Value = Me.ID
				colParameters.Add("@ParentType", SqlDbType.Int).Value = RoomParentType.AcademicUnit
				colParameters.Add("@RoomList", SqlDbType.Xml).Value = GetIDsXML(lstRemoved, "Rooms")
				daoData.Execute("tellera_CFG_Edit_Rooms", colParameters)
			End If
			daoData.Dispose()
			daoData = Nothing
			colParameters = Nothing
		End If
	End Sub

	''' <summary>
	''' Makes one procedure call per changed subject, on the dac connection that Save opened.
	''' </summary>
	Private Sub SaveSubjects()
		Dim colParameters As SqlParameterCollection
		Dim drwData As DataRowView

		stcCurrentAcademicUnit.Subjects.RowFilter = "OriginalValue <> Selected"
		colParameters = dac.ParameterCollection()

		For Each drwData In stcCurrentAcademicUnit.Subjects
			' Cleared on each pass so every call carries only this subject's parameters.
			colParameters.Clear()
			' A subject with OriginalValue 0 and Selected 1 is added to the unit. One with
			' OriginalValue 1 and Selected 0 is removed.
			If drwData.Item("Selected") = 1 Then
				colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
				colParameters.Add("@UnitID", SqlDbType.Int).Value = Me.ID
				colParameters.Add("@SubjectID", SqlDbType.Int).Value = drwData.Item("ID")
			Else
				colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Remove
				colParameters.Add("@UnitID", SqlDbType.Int).Value = Me.ID
				colParameters.Add("@SubjectID", SqlDbType.Int).Value = drwData.Item("ID")
			End If
			dac.Execute("tellera_CAM_Unit_Edit_Subjects", colParameters)
		Next

		colParameters = Nothing
		drwData = Nothing
	End Sub

	Public Overrides Function Delete(ByVal intCampusAcademicUnitID As Integer) As Boolean
		dac = New DataAccessComponent
		Dim colParameters As SqlParameterCollection = dac.ParameterCollection
		ErrorList.ErrorType = TELLERA.Common.Globals.ErrorList.Type.General

		DataAccessComponent.PersistConnection = True
		'Check for dependent users
		CheckForRecords("tblUser", "AcademicUnitID", intCampusAcademicUnitID, Name, "Users", ErrorList, Nothing)
		'Check for dependent subjects
		CheckForRecords("tblCampusSubject", "PrimaryAcademicUnitID", intCampusAcademicUnitID, Name, "Subjects (as Primary " & TELLERASettings.AcademicUnitTitleSingular & ")", ErrorList, Nothing)

		' Any dependent user or primary subject blocks the delete. The errors are shown and the
		' function returns False by default.
		If ErrorList.ErrorsExist Then
			'Display errors
			ErrorList.Show()
		Else
			' The row is removed only after the user confirms. Declining returns False.
			If Messages.VerifyDelete(Name) = True Then
				colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Remove
				colParameters.Add("@ID", SqlDbType.Int).Value = intCampusAcademicUnitID
				' A result of 0 from Execute is treated as failure and raised as an exception.
				If dac.Execute(Me.StoredProcedure, colParameters) = 0 Then
					dac.Dispose()
					dac = Nothing
					Throw New Exception("Delete operation failed.", TELLERAException)
				End If

				dac.Dispose()
				dac = Nothing
				colParameters = Nothing

				Return True
			End If
		End If
		dac.Dispose()
		dac = Nothing
	End Function

	Public Overrides Function Validated() As Boolean
		Dim colRows As DataTable
		Dim drwData As DataRow

		MyBase.Validated()
		' Columns comes from the schema read in Load, so only columns the procedure returned are
		' checked. Each string limit uses that column's ColumnSize.
		colRows = Me.Columns

		For Each drwData In colRows.Rows
			Select Case drwData("ColumnName").ToString
				Case "UnitCode"
					ValidateFieldString(stcCurrentAcademicUnit.UnitCode, TELLERASettings.AcademicUnitTitleSingular & " Code", True, drwData("ColumnSize"), ErrorList)
					' Duplicate codes are looked for only within the same DomainID, excluding this
					' unit's own ID.
					CheckForDuplicates("tblCampusUnit", "UnitCode", stcCurrentAcademicUnit.UnitCode, "ID", Me.ID.ToString, ErrorList, "DomainID = " & stcCurrentAcademicUnit.DomainID.ToString)
				Case "UnitDescription"
					ValidateFieldString(stcCurrentAcademicUnit.UnitDescription, TELLERASettings.AcademicUnitTitleSingular & " Description", True, drwData("ColumnSize"), ErrorList)
				Case "EventTypeID"
					ValidateFieldComboBox(stcCurrentAcademicUnit.EventTypeID, "Event Type", ErrorList)
				Case "GroupID"
					ValidateFieldComboBox(stcCurrentAcademicUnit.GroupID, TELLERASettings.GroupTitleSingular, ErrorList)
				Case "WebTemplateID"
					ValidateFieldComboBox(WebTemplateID, "Web Template", ErrorList)
				Case "DomainID"
					ValidateFieldComboBox(stcCurrentAcademicUnit.DomainID, TELLERASettings.DomainTitleSingular, ErrorList)
			End Select
			' Called for every schema column, whether or not the column was checked above.
			SetSelectedField(drwData("ColumnName"))
		Next
		' Returns True only when no errors were collected. Otherwise it shows them and returns
		' False by default.
		If ErrorList.ErrorsExist Then
			ErrorList.Show()
		Else
			Return True
		End If
	End Function
End Class
