' Represents one floor record, holding its description and sequence number beside the ID, active
' flag and audit fields kept by the base object. Every database call goes through the one stored
' procedure named in the constructor, and @EditType chooses load, add, edit or delete. Load fills
' the fields and also the Columns schema that Validated walks, so the length and nullability rules
' come from the procedure's result columns. Save validates first, then adds or edits depending on
' whether ID is zero. Delete warns about rooms that point at the floor before asking the user to
' confirm.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient

Public Class Floor
	Inherits TELLERAObject

	''' <summary>
	''' Floor-specific values only; ID, Active and the audit fields live on the base object.
	''' </summary>
	Private Structure stcFloor
		Dim Description As String
		Dim SeqNo As Integer
	End Structure

	Private stcCurrentFloor As New stcFloor
	''' <summary>
	''' Created fresh in each of Load, Save and Delete and disposed at the end of each.
	''' </summary>
	Private dac As DataAccessComponent

	Public Property Description() As String
		Get
			Description = stcCurrentFloor.Description
		End Get
		Set(ByVal Value As String)
			stcCurrentFloor.Description = Value
		End Set
	End Property

	Public Property SeqNo() As Integer
		Get
			SeqNo = stcCurrentFloor.SeqNo
		End Get
		Set(ByVal Value As Integer)
			stcCurrentFloor.SeqNo = Value
		End Set
	End Property

	Public Sub New()
        ' All operations share this stored procedure, and the @EditType parameter tells it which
        ' action to run.
        MyBase.New("Floor", "tellera_CFG_Floor_Edit")

		Me.Active = True

		stcCurrentFloor.SeqNo = 0

	End Sub

	Public Overrides Sub Load(ByVal intFloorID As Integer)

		Dim objPRMCollection As SqlParameterCollection
		Dim drReader As DataTableReader

		dac = New DataAccessComponent

		objPRMCollection = dac.ParameterCollection
		objPRMCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Load
		objPRMCollection.Add("@ID", SqlDbType.Int).Value = intFloorID

		drReader = dac.ExecuteReader(Me.StoredProcedure, objPRMCollection)

		' Columns keeps the result schema so that Validated can read each column's size and
		' nullability.
		Columns = dac.GetSchemaTable(Me.StoredProcedure, objPRMCollection)

		' If no row comes back, the fields keep their previous values.
		If drReader.Read Then
			Me.ID = drReader("ID")
			stcCurrentFloor.Description = drReader("Description")
			stcCurrentFloor.SeqNo = drReader("SeqNo")
			Me.Active = drReader("Active")
			Me.DateAdded = drReader("DateAdded")
			Me.AddedBy = drReader("AddedBy")
			Me.DateChanged = drReader("DateChanged")
			Me.ChangedBy = drReader("ChangedBy")
			Me.ChangeCounter = drReader("ChangeCounter")
		End If

		drReader.Close()
		dac.Dispose()

		dac = Nothing
		objPRMCollection = Nothing
		drReader = Nothing

	End Sub

	Public Overrides Function Save() As Boolean

		Dim objPRMCollection As SqlParameterCollection
		Dim drReader As DataTableReader
		Dim intEditType As Integer
		Dim intSuccess As Integer

		dac = New DataAccessComponent(True)
		objPRMCollection = dac.ParameterCollection

		If Me.Validated Then

			' ID 0 marks an unsaved floor; the add branch then reads the new key back from the
			' NextCounter column.
			If Me.ID = 0 Then
				intEditType = EditType.Add
			Else
				intEditType = EditType.Edit
			End If

			objPRMCollection.Add("@EditType", SqlDbType.Int).Value = intEditType
			objPRMCollection.Add("@ID", SqlDbType.Int).Value = Me.ID
			objPRMCollection.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentFloor.Description
			objPRMCollection.Add("@SeqNo", SqlDbType.Int).Value = stcCurrentFloor.SeqNo
			objPRMCollection.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
			objPRMCollection.Add("@Active", SqlDbType.Bit).Value = Me.Active
			' ChangeCounter is sent with the edit, and the error thrown below treats a zero
			' Success as a change made by another user.
			objPRMCollection.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

			drReader = dac.ExecuteReader(Me.StoredProcedure, objPRMCollection)

			If intEditType = EditType.Add Then
				If drReader.Read Then
					Me.ID = drReader("NextCounter")
					drReader.Close()
					' For example, a NextCounter of 42 becomes the ID and counts as success, while
					' 0 counts as failure.
					intSuccess = IIf(Me.ID > 0, 1, 0)
				End If
			Else
				' Edit
				If drReader.Read Then
					intSuccess = drReader("Success")
					drReader.Close()
				End If
			End If

			dac.Dispose()

			dac = Nothing
			objPRMCollection = Nothing
			drReader = Nothing

			' intSuccess stays 0 when no row is read, so a missing result also marks the object
			' Invalid and raises the error.
			If intSuccess = 0 Then
				Me.Invalid = True
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
			Else
				Return True
			End If

		Else
			' Validation failed: ErrorList has already been shown, and the function returns the
			' default False.
			dac.Dispose()
			dac = Nothing
		End If

	End Function

	Public Overrides Function Delete(ByVal intFloorID As Integer) As Boolean

		Dim objPRMCollection As SqlParameterCollection
		Dim intSuccess As Integer
		Dim intRecordCount As Integer
		Dim strUsageMessage As String = String.Empty

		dac = New DataAccessComponent(True)
		objPRMCollection = dac.ParameterCollection

		' Counts the rooms whose FloorID matches; with 3 rooms, the prompt says references on 3
		' followed by the plural room title will be deleted.
		intRecordCount = Functions.CheckForRecords("tblRoom", "FloorID", CStr(intFloorID))
		If intRecordCount > 0 Then
			strUsageMessage = "Deleting this floor will delete ALL references to this floor on " & CStr(intRecordCount) & " " & Variables.TELLERASettings.RoomTitlePlural & "."
		End If

		If Messages.VerifyDelete(Me.Name, strUsageMessage) Then

			objPRMCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
			objPRMCollection.Add("@ID", SqlDbType.Int).Value = intFloorID

			Try
				intSuccess = dac.Execute(Me.StoredProcedure, objPRMCollection)
			Finally
				dac.Dispose()
				dac = Nothing
			End Try

			If intSuccess = 0 Then
				Throw New Exception("Delete operation failed.", Variables.TELLERAException)
			Else
				Return True
			End If

		Else
			' The user declined, so nothing is deleted and the function returns the default False.
			dac.Dispose()
			dac = Nothing
			objPRMCollection = Nothing
		End If

	End Function

	Public Overrides Function Validated() As Boolean

		Dim drRow As DataRow
		Dim strRowName As String

		MyBase.Validated()

		For Each drRow In Columns.Rows

			strRowName = drRow("ColumnName").ToString
			Select Case strRowName
				Case "Description"
                    ' Only Description is checked here: it is required when the column disallows
                    ' NULL, capped at the column size, and must be unique in tblFloor apart from
                    ' the row with this floor's ID.
                    Functions.ValidateFieldString(stcCurrentFloor.Description, "Description", Not drRow("AllowDBNull"), CInt(drRow("ColumnSize")), ErrorList)
                    Functions.CheckForDuplicates("tblFloor", "Description", stcCurrentFloor.Description, "ID", CStr(Me.ID), ErrorList)
			End Select

			SetSelectedField(drRow("ColumnName"))

		Next

		' Any error shows the list and returns the default False, which makes Save skip the
		' database.
		If ErrorList.ErrorsExist Then
			ErrorList.Show()
		Else
			Return True
		End If

	End Function

End Class
