' Edits one campus domain record through a single stored procedure, with an edit-type parameter
' choosing view, add, edit or delete. Load fills the properties, the Rooms and Subjects selection
' views and the Columns schema. Validated walks that schema to check each field. Save calls
' Validated, writes the row, then writes only the changed room and subject links. Delete first
' checks for published terms and users that still refer to the domain. Save and SaveSubjects share
' the dac field, so SaveSubjects only works while Save's connection is still open.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Public Class Domain
	Inherits Common.BaseObjects.TELLERAObject

	''' <summary>
	''' Shared by Load, Save, Delete and SaveSubjects; each public method creates it and disposes it
	''' before returning or throwing.
	''' </summary>
	Dim dac As Common.DataAccessComponent
	Dim strGroupName As String
	Dim strUnassignedRoom As String
	''' <summary>
	''' Read-only to callers; set only from the MultipleDomainsExist column in Load.
	''' </summary>
	Dim blnMultipleDomainsExist As Boolean

#Region "Properties"

	Public Property Description() As String

	Public Property StatusID() As Integer

	Public Property ConflictStatusID() As Integer

	Public Property CrossListStatusID() As Integer

	Public Property OverrideExistingBookings() As Boolean

	Public Property OverrideConflictStatusID() As Integer

	Public Property AllRooms() As Boolean

	Public Property AllSubjects() As Boolean

	Public Property UnassignedRoomID() As Integer

	Public ReadOnly Property UnassignedRoom() As String
		Get
			Return strUnassignedRoom
		End Get
	End Property

	Public Property EventTypeID() As Integer

	Public Property ReservationSourceID() As Integer

	Public Property GroupID() As Integer

	Public Property CancelStatusID() As Integer

	Public Property CancelReasonID() As Integer

	Public Property Configuration() As Boolean

	Public ReadOnly Property GroupName() As String
		Get
			Return strGroupName
		End Get
	End Property

	Public ReadOnly Property MultipleDomainsExist() As Boolean
		Get
			Return blnMultipleDomainsExist
		End Get
	End Property

	Public Property NotificationMode() As Common.Constants.CampusNotificationMode

	Public Property Rooms() As DataView

	Public Property Subjects() As DataView

#End Region

#Region "Methods"

	Public Sub New()

		' The base receives the configured singular title and the name of the domain edit
		' procedure.
		MyBase.New(Common.Globals.Variables.TELLERASettings.DomainTitleSingular, "tellera_CAM_Domain_Edit")

		' These defaults from the campus settings apply to a new record; Load overwrites them only
		' when the procedure returns a row.
		GroupID = Common.Globals.Variables.TELLERASettings.CampusDefaultGroupID
		strGroupName = Common.Globals.Variables.TELLERASettings.CampusDefaultGroupName
		EventTypeID = Common.Globals.Variables.TELLERASettings.CampusDefaultEventTypeID
		ReservationSourceID = Common.Globals.Variables.TELLERASettings.CampusDefaultReservationSourceID
		CancelReasonID = Common.Globals.Variables.TELLERASettings.CampusDefaultCancelReasonID
		OverrideExistingBookings = True

	End Sub

	Public Overrides Sub Load(ByVal intCampusDomainID As Integer)

		dac = New Common.DataAccessComponent()

		Dim sqlpParamCol As SqlParameterCollection = dac.ParameterCollection()
		sqlpParamCol.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.View
		sqlpParamCol.Add("@ID", SqlDbType.Int).Value = intCampusDomainID
		Common.DataAccessComponent.PersistConnection = True

		' The same parameters are used twice: once for the data row and once for its schema.
		Dim dtrSelect As DataTableReader = dac.ExecuteReader(StoredProcedure, sqlpParamCol)

		' Validated reads each column's name, nullability and size from Columns, so a record must
		' be loaded before it can be validated.
		Columns = dac.GetSchemaTable(StoredProcedure, sqlpParamCol)

		' When no row comes back, the properties keep the constructor defaults and the lists below
		' are loaded for the current ID.
		If dtrSelect.Read Then
			ID = dtrSelect("ID")
			Description = dtrSelect("Description")
			StatusID = dtrSelect("StatusID")
			ConflictStatusID = dtrSelect("ConflictStatusID")
			CrossListStatusID = dtrSelect("CrossListStatusID")
			OverrideExistingBookings = dtrSelect("OverrideExistingBookings")
			OverrideConflictStatusID = dtrSelect("OverrideConflictStatusID")
			AllRooms = dtrSelect("AllRooms")
			AllSubjects = dtrSelect("AllSubjects")
			UnassignedRoomID = dtrSelect("UnassignedRoomID")
			strUnassignedRoom = dtrSelect("UnassignedRoom")
			EventTypeID = dtrSelect("EventTypeID")
			ReservationSourceID = dtrSelect("ReservationSourceID")
			GroupID = dtrSelect("GroupID")
			strGroupName = dtrSelect("GroupName")
			CancelStatusID = dtrSelect("CancelStatusID")
			CancelReasonID = dtrSelect("CancelReasonID")
			blnMultipleDomainsExist = dtrSelect("MultipleDomainsExist")
			' Both dates are stored as text in the current user's short date-time format, not as
			' dates.
			DateAdded = Format(dtrSelect("DateAdded"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
			AddedBy = dtrSelect("AddedBy")
			DateChanged = Format(dtrSelect("DateChanged"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
			ChangedBy = dtrSelect("ChangedBy")
			ChangeCounter = dtrSelect("ChangeCounter")
			NotificationMode = dtrSelect("NotificationMode")
		End If

		dtrSelect.Close()

		' These views carry Selected and OriginalValue columns, which SaveRooms and SaveSubjects
		' compare to find what the user changed.
		Rooms = Common.List.Rooms(Common.Constants.RoomParentType.Campus_Domain, ID, 0, Common.Globals.Variables.TELLERAUser.ID)
		Subjects = Common.List.Subjects(Common.Constants.CampusSubjectParentType.Campus_Domain, ID)

		dac.Dispose()
		dac = Nothing
		sqlpParamCol = Nothing

	End Sub

	Public Overrides Function Save() As Boolean

		dac = New Common.DataAccessComponent()

		Dim sqlpParamCol As SqlParameterCollection = dac.ParameterCollection()
		Dim intEditType As Integer
		Dim intResult As Integer
		Common.DataAccessComponent.PersistConnection = True

		' When validation fails, dac is disposed and the function ends without a Return, so Save
		' yields False.
		If Validated() Then

			' An ID of 0 marks a record that has never been saved.
			If ID = 0 Then
				intEditType = Common.Constants.EditType.Add
			Else
				intEditType = Common.Constants.EditType.Edit
			End If

			sqlpParamCol.Add("@EditType", SqlDbType.Int).Value = intEditType
			sqlpParamCol.Add("@ID", SqlDbType.Int).Value = ID
			sqlpParamCol.Add("@Description", SqlDbType.NVarChar).Value = [Description]
			sqlpParamCol.Add("@StatusID", SqlDbType.Int).Value = StatusID
			sqlpParamCol.Add("@ConflictStatusID", SqlDbType.Int).Value = ConflictStatusID
			sqlpParamCol.Add("@CrossListStatusID", SqlDbType.Int).Value = CrossListStatusID
			sqlpParamCol.Add("@OverrideExistingBookings", SqlDbType.Bit).Value = OverrideExistingBookings
			sqlpParamCol.Add("@OverrideConflictStatusID", SqlDbType.Int).Value = OverrideConflictStatusID
			sqlpParamCol.Add("@AllRooms", SqlDbType.Bit).Value = AllRooms
			sqlpParamCol.Add("@AllSubjects", SqlDbType.Bit).Value = AllSubjects
			sqlpParamCol.Add("@UnassignedRoomID", SqlDbType.Int).Value = UnassignedRoomID
			sqlpParamCol.Add("@EventTypeID", SqlDbType.Int).Value = EventTypeID
			sqlpParamCol.Add("@ReservationSourceID", SqlDbType.Int).Value = ReservationSourceID
			sqlpParamCol.Add("@GroupID", SqlDbType.Int).Value = GroupID
			sqlpParamCol.Add("@CancelStatusID", SqlDbType.Int).Value = CancelStatusID
			sqlpParamCol.Add("@CancelReasonID", SqlDbType.Int).Value = CancelReasonID
			sqlpParamCol.Add("@NotificationMode", SqlDbType.Int).Value = NotificationMode
			sqlpParamCol.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
			' ChangeCounter is sent back so the procedure can reject an edit to a row someone else
			' has changed since Load.
			sqlpParamCol.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

			Dim dtrNewID As DataTableReader = dac.ExecuteReader(StoredProcedure, sqlpParamCol)
			' An add returns the new key as NextCounter, and an edit returns a Success flag, so
			' the two branches read different columns.
			If intEditType = Common.Constants.EditType.Add Then
				If dtrNewID.Read() Then
					ID = dtrNewID("NextCounter")
					dtrNewID.Close()
					' CInt(True) is -1 in Visual Basic, so a new ID of 42 gives -1, which is
					' nonzero and counts as success, while an ID of 0 gives 0.
					intResult = CInt(ID > 0)
				End If
			Else
				If dtrNewID.Read Then
					intResult = dtrNewID("Success")
					dtrNewID.Close()
				End If
			End If

			' A result of 0 covers a failed add, a rejected edit, and a reader that returned no
			' row, because intResult starts at 0.
			If intResult = 0 Then
				Invalid = True
				dac.Dispose()
				dac = Nothing
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
			End If

			' The links are written after the main row so that a newly added domain already has
			' its ID, and they are skipped when the domain covers all rooms or all subjects.
			If Not AllRooms Then SaveRooms()
			If Not AllSubjects Then SaveSubjects()

			dac.Dispose()
			dac = Nothing
			sqlpParamCol = Nothing

			Return True

		Else
			dac.Dispose()
			dac = Nothing
		End If

	End Function

	Private Sub SaveRooms()

		If Not Rooms Is Nothing Then

			' This local dac hides the field, so SaveRooms opens and disposes its own component.
			Dim dac As New Common.DataAccessComponent()
			Dim sqlpParamCol As SqlParameterCollection = dac.ParameterCollection

			Dim alRemoveRoomIDs As New Generic.List(Of Integer)
			Dim alAddRoomIDs As New Generic.List(Of Integer)

			' Only rows whose checkbox changed are kept; for example OriginalValue 0 with Selected
			' 1 is an addition, and 1 with 0 is a removal.
			Rooms.RowFilter = "OriginalValue <> Selected"

			For Each drvCampusSubject As DataRowView In Rooms
				If drvCampusSubject("Selected") = 1 Then
					alAddRoomIDs.Add(drvCampusSubject("ID"))
				Else
					alRemoveRoomIDs.Add(drvCampusSubject("ID"))
				End If
			Next

			' Each list is sent as one call with an XML list of IDs, and removals are sent before
			' additions.
			If alRemoveRoomIDs.Count > 0 Then

				sqlpParamCol.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
				sqlpParamCol.Add("@ParentID", SqlDbType.Int).Value = ID
				sqlpParamCol.Add("@ParentType", SqlDbType.Int).Value = Common.Constants.RoomParentType.Campus_Domain
				sqlpParamCol.Add("@RoomList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(alRemoveRoomIDs, "Rooms")

				dac.Execute("tellera_CFG_Edit_Rooms", sqlpParamCol)

			End If

			If alAddRoomIDs.Count > 0 Then

				' Clear is needed because the removal call may already have added the same
				' parameter names.
				sqlpParamCol.Clear()

				sqlpParamCol.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
				sqlpParamCol.Add("@ParentID", SqlDbType.Int).Value = ID
				sqlpParamCol.Add("@ParentType", SqlDbType.Int).Value = Common.Constants.RoomParentType.Campus_Domain
				sqlpParamCol.Add("@RoomList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(alAddRoomIDs, "Rooms")

				dac.Execute("tellera_CFG_Edit_Rooms", sqlpParamCol)

			End If

			dac.Dispose()
			dac = Nothing
			sqlpParamCol = Nothing

		End If

	End Sub

	''' <summary>
	''' Uses the class-level dac opened by Save, so it must run before Save disposes it.
	''' </summary>
	Private Sub SaveSubjects()

		' Counts the subjects that are selected after the user's edits, before the filter is
		' changed to show only changed rows.
		Subjects.RowFilter = "Selected <> 0"
		Dim drvCampusSubject As DataRowView
		Dim intOrigSubjectCount As Integer = Subjects.Count()
		Subjects.RowFilter = "OriginalValue <> Selected"

		Dim sqlpParamCol As SqlParameterCollection = dac.ParameterCollection()

		' Each changed subject is one procedure call: Selected 1 adds the link, and anything else
		' deletes it.
		For Each drvCampusSubject In Subjects

			sqlpParamCol.Clear()

			If drvCampusSubject("Selected") = 1 Then
				sqlpParamCol.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
				sqlpParamCol.Add("@DomainID", SqlDbType.Int).Value = ID
				sqlpParamCol.Add("@SubjectID", SqlDbType.Int).Value = drvCampusSubject("ID")
			Else
				sqlpParamCol.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
				sqlpParamCol.Add("@DomainID", SqlDbType.Int).Value = ID
				sqlpParamCol.Add("@SubjectID", SqlDbType.Int).Value = drvCampusSubject("ID")
			End If

			dac.Execute("tellera_CAM_Domain_Edit_Subjects", sqlpParamCol)

		Next

		sqlpParamCol = Nothing
		drvCampusSubject = Nothing

		' Reloads the subject list from the database and subtracts its count from the selected
		' count; for example 5 selected and 3 reloaded gives 2.
		Dim intDeletedSubjectCount As Integer = intOrigSubjectCount - Common.List.Subjects(Common.Constants.CampusSubjectParentType.Campus_Domain, ID).Count

		' Any positive difference is reported as subjects held by another domain; the save itself
		' is not failed.
		If intDeletedSubjectCount > 0 Then
			MessageBox.Show("One or more " & Common.Globals.Variables.TELLERASettings.SubjectTitlePlural & " belong to another " & Common.Globals.Variables.TELLERASettings.DomainTitleSingular & " and were not saved.", Common.Globals.Variables.TELLERASettings.SubjectTitleSingular & " Conflict", MessageBoxButtons.OK, MessageBoxIcon.Information)
		End If

	End Sub

	Public Overrides Function Delete(ByVal intCampusDomainID As Integer) As Boolean

		dac = New Common.DataAccessComponent()

		Dim sqlpParamCol As SqlParameterCollection = dac.ParameterCollection()

		ErrorList.ErrorType = Common.Globals.ErrorList.Type.Delete

		Common.DataAccessComponent.PersistConnection = True

		' Each check adds an entry to ErrorList when matching rows exist; published terms count
		' only where Published is nonzero.
		Common.Globals.Functions.CheckForRecords("tblCampusDomainTerm", "DomainID", intCampusDomainID, Name, "Published Terms", ErrorList, "Published <> 0")
		Common.Globals.Functions.CheckForRecords("tblUser", "DomainID", intCampusDomainID, Name, "Users", ErrorList, Nothing)

		If ErrorList.ErrorsExist Then
			ErrorList.Show()
		Else
			' Declining the confirmation skips the delete and falls through, so the function
			' returns False.
			If Common.Globals.Messages.VerifyDelete(Name) Then

				sqlpParamCol.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
				sqlpParamCol.Add("@ID", SqlDbType.Int).Value = intCampusDomainID

				' Zero affected rows is treated as a failure and raised as an exception, not
				' returned as False.
				If dac.Execute(StoredProcedure, sqlpParamCol) = 0 Then
					dac.Dispose()
					dac = Nothing
					Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
				Else
					dac.Dispose()
					dac = Nothing
					sqlpParamCol = Nothing
					Return True
				End If

			End If
		End If

		dac.Dispose()
		dac = Nothing

	End Function

	Public Overrides Function Validated() As Boolean

		' The base checks run first, and the per-column checks below add to the same ErrorList.
		MyBase.Validated()

		For Each drField As DataRow In Columns.Rows()

			' Columns not named here get no check of their own but are still passed to
			' SetSelectedField.
			Select Case drField("ColumnName").ToString
				Case "Description"
					' Whether the description is required and how long it may be come from the
					' schema's AllowDBNull and ColumnSize; the duplicate check also receives the
					' record's own ID.
					Common.Globals.Functions.ValidateFieldString([Description], "Description", Not drField("AllowDBNull"), drField("ColumnSize"), ErrorList)
					Common.Globals.Functions.CheckForDuplicates("tblCampusDomain", "Description", [Description], "ID", ID, ErrorList)
				Case "StatusID"
					Common.Globals.Functions.ValidateFieldComboBox(StatusID, "Status", ErrorList)
				Case "ConflictStatusID"
					Common.Globals.Functions.ValidateFieldComboBox(ConflictStatusID, "Conflict Status", ErrorList)
				Case "CrossListStatusID"
					Common.Globals.Functions.ValidateFieldComboBox(CrossListStatusID, "Cross List Status", ErrorList)
				Case "OverrideConflictStatusID"
					' Outside configuration mode, overriding existing bookings needs a status:
					' with Configuration False, OverrideExistingBookings True and
					' OverrideConflictStatusID 0, the required error is added.
					If (Not Configuration) AndAlso OverrideExistingBookings AndAlso OverrideConflictStatusID = 0 Then
						ErrorList.Add("Override Conflict Status is required.")
					Else
						Common.Globals.Functions.ValidateFieldComboBox(OverrideConflictStatusID, "Override Conflict Status", ErrorList)
					End If
				Case "EventTypeID"
					Common.Globals.Functions.ValidateFieldComboBox(EventTypeID, "Event Type", ErrorList)
				Case "ReservationSourceID"
					Common.Globals.Functions.ValidateFieldComboBox(ReservationSourceID, "Reservation Source", ErrorList)
				Case "GroupID"
					Common.Globals.Functions.ValidateFieldComboBox(GroupID, Common.Globals.Variables.TELLERASettings.GroupTitleSingular, ErrorList)
				Case "CancelStatusID"
					Common.Globals.Functions.ValidateFieldComboBox(CancelStatusID, "Cancel Status", ErrorList)
				Case "CancelReasonID"
					Common.Globals.Functions.ValidateFieldComboBox(CancelReasonID, "Cancel Reason", ErrorList)
				Case "NotificationMode"
					Common.Globals.Functions.ValidateFieldComboBox(NotificationMode, "Notification Mode", ErrorList)
			End Select

			SetSelectedField(drField("ColumnName"))

		Next

		' When errors exist, the list is shown and the function ends without a Return, so it
		' yields False.
		If ErrorList.ErrorsExist Then
			ErrorList.Show()
		Else
			Return True
		End If

	End Function

#End Region

End Class
