' Holds one calendar format record: its description, the display fields it shows, and an optional
' memorized report setup with building, status, event type and group type selections. Load reads
' the record through the base stored procedure, reloads the field list for the loaded ID and fills
' the setup when the record points to one. Save validates first and writes the report setup before
' the format row, so the row can carry the setup's ID. It then writes only the changed field rows.
' Each method creates its own DataAccessComponent and disposes it.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient

Public Class CalendarFormat
	Inherits TELLERAObject

	''' <summary>
	''' True when the format carries its own report setup. Load sets it from a non-zero
	''' ReportSetupID, and Save either saves the setup or removes it depending on this flag.
	''' </summary>
	Private blnReportSetupRequired As Boolean

	Private Structure stcCalendarFormat
		Dim Description As String
		''' <summary>
		''' Rows carry ID, Description, Selected and Sequence, plus OriginalValue and
		''' OriginalSequence, which SaveFields compares to find edits.
		''' </summary>
		Dim Fields As DataView
	End Structure

	Private stcCurrentCalendarFormat As stcCalendarFormat
	''' <summary>
	''' Shared by Save and SaveFields. SaveFields writes through the component Save opened, so it
	''' must only run while Save holds it.
	''' </summary>
	Private dac As DataAccessComponent

	Private objReportSetup As New ReportSetup

	Public Property Description() As String
		Get
			Return stcCurrentCalendarFormat.Description
		End Get
		Set(Value As String)
			stcCurrentCalendarFormat.Description = Value
		End Set
	End Property

	Public Property Fields() As DataView
		Get
			Return stcCurrentCalendarFormat.Fields
		End Get
		Set(Value As DataView)
			stcCurrentCalendarFormat.Fields = Value
		End Set
	End Property

	Public ReadOnly Property ReportSetup() As ReportSetup
		Get
			Return objReportSetup
		End Get
	End Property

	Public Property ReportSetupRequired() As Boolean
		Get
			Return blnReportSetupRequired
		End Get
		Set(Value As Boolean)
			blnReportSetupRequired = Value
		End Set
	End Property

	Public Sub New()
		MyBase.New("Calendar Format", "tellera_CFG_CalendarFormat_Edit")
		Try
			stcCurrentCalendarFormat = Nothing
			' ID has not been loaded yet, so this fetches the field list for whatever ID the base
			' holds. Load fetches it again once the real ID is known.
			stcCurrentCalendarFormat.Fields = CalendarFormatFields()

			' When the setup is required, Validated demands at least one selected row in each of
			' the four lists enabled here.
			objReportSetup = New ReportSetup
			objReportSetup.UseBuildings = True
			objReportSetup.UseStatuses = True
			objReportSetup.UseEventTypes = True
			objReportSetup.UseGroupTypes = True
			objReportSetup.ReportType = Constants.ReportType.CalendarFormat
			objReportSetup.Memorized = True
			objReportSetup.UserID = 0
			objReportSetup.ShowStatusBookedSpace = True
			objReportSetup.ShowStatusInfoOnly = True
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Public Overrides Sub Load(intCalendarFormatID As Integer)
		dac = New DataAccessComponent
		Dim sqlParameterCollection As SqlParameterCollection = dac.ParameterCollection

		sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
		sqlParameterCollection.Add("@ID", SqlDbType.Int).Value = intCalendarFormatID

		Dim objReader As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, sqlParameterCollection)
		' The column schema of the same call is kept in Columns. Validated reads each column's
		' name, AllowDBNull and ColumnSize from it.
		MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, sqlParameterCollection)

		If objReader.Read Then
			MyBase.ID = objReader("ID")
			stcCurrentCalendarFormat.Description = objReader("Description")
			MyBase.DateAdded = objReader("DateAdded")
			MyBase.AddedBy = objReader("AddedBy")
			MyBase.DateChanged = objReader("DateChanged")
			MyBase.ChangedBy = objReader("ChangedBy")
			MyBase.ChangeCounter = objReader("ChangeCounter")

			' The setup ID is copied to a local before Close, because the reader cannot be read
			' once closed. 0 means the format has no setup, and GetData runs only after the reader
			' is closed.
			Dim intReportSetupID As Integer = objReader("ReportSetupID")
			objReader.Close()
			If Not (intReportSetupID = 0) Then
				blnReportSetupRequired = True
				objReportSetup.ReportSetupID = intReportSetupID
				objReportSetup.GetData()
			End If

			' This runs after MyBase.ID is assigned, so the rows reflect this format's selections
			' and order. If no row was read, the list keeps what the constructor loaded.
			stcCurrentCalendarFormat.Fields = CalendarFormatFields()
		Else
			objReader.Close()
		End If

		dac.Dispose()
		dac = Nothing

		sqlParameterCollection = Nothing
		objReader = Nothing
	End Sub

	Private Function CalendarFormatFields() As DataView
		Dim datastorecomponent As DataAccessComponent = New DataAccessComponent
		Dim paramcoll As SqlParameterCollection = datastorecomponent.ParameterCollection()
		paramcoll.Add("@EditType", System.Data.SqlDbType.Int).Value = Constants.EditType.Retrieve
		paramcoll.Add("@FormatID", System.Data.SqlDbType.Int).Value = ID
		' The second argument sorts the view by Sequence, then Description.
		Dim retval As DataView = datastorecomponent.Retrieve("tellera_CFG_CalendarFormat_Edit_Fields", "Sequence, Description", paramcoll)
		datastorecomponent.Dispose()
		paramcoll = Nothing
		Return retval
	End Function

	Public Overrides Function Save() As Boolean
		Dim intEditType As Integer
		dac = New DataAccessComponent(True)
		Dim sqlParameterCollection As SqlParameterCollection = dac.ParameterCollection

		' When validation fails nothing is written and the function ends without Return, so it
		' yields False.
		If Validated() Then
			If MyBase.ID = 0 Then
				intEditType = Constants.EditType.Add
			Else
				intEditType = Constants.EditType.Edit
			End If

			sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = intEditType
			sqlParameterCollection.Add("@ID", SqlDbType.Int).Value = MyBase.ID
			sqlParameterCollection.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentCalendarFormat.Description
			sqlParameterCollection.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
			sqlParameterCollection.Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter

			' The setup takes the format's description. It is saved as new when the format is
			' being added or has no setup yet, otherwise as an edit of the memorized setup.
			If blnReportSetupRequired Then
				objReportSetup.Description = stcCurrentCalendarFormat.Description
				If intEditType = Constants.EditType.Add OrElse objReportSetup.ReportSetupID = 0 Then
					objReportSetup.IsNew = True
				Else
					objReportSetup.IsNew = False
					objReportSetup.EditMemorized = True
				End If
				objReportSetup.SaveSettings()
				sqlParameterCollection.Add("@ReportSetupID", SqlDbType.Int).Value = objReportSetup.ReportSetupID
			Else
				' When no setup is required, any setup the format previously had is removed and
				' the row is saved with ReportSetupID 0.
				If Not (objReportSetup.ReportSetupID = 0) Then
					dac.Execute("DELETE FROM tblReportSetup WHERE tblReportSetup.ID = " & objReportSetup.ReportSetupID)
				End If
				sqlParameterCollection.Add("@ReportSetupID", SqlDbType.Int).Value = 0
			End If

			Dim objReader As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, sqlParameterCollection)

			Dim intSuccess As Integer
			' An insert returns the new key as NextCounter. CInt of True is -1, so a new ID of 12
			' gives -1 (success) and 0 gives 0 (failure). An edit returns a Success column
			' instead. If no row comes back, intSuccess stays 0 and counts as a failure.
			If intEditType = Constants.EditType.Add Then
				If objReader.Read Then
					MyBase.ID = objReader("NextCounter")
					objReader.Close()
					intSuccess = CInt(MyBase.ID > 0)
				End If
			Else
				If objReader.Read Then
					intSuccess = objReader("Success")
					objReader.Close()
				End If
			End If
			' Failure marks the object Invalid and disposes the component before throwing. Field
			' rows are written only after the format row succeeds, so an insert's new ID is
			' already in MyBase.ID for SaveFields.
			If intSuccess = 0 Then
				MyBase.Invalid = True
				dac.Dispose()
				dac = Nothing
				Throw New Exception("Changes could not be saved. Another user has " &
									 "made changes to this record.", TELLERAException)
			Else
				SaveFields()
			End If

			dac.Dispose()
			dac = Nothing

			sqlParameterCollection = Nothing
			objReader = Nothing

			Return True
		Else
			dac.Dispose()
			dac = Nothing
			sqlParameterCollection = Nothing
		End If
	End Function

	Private Sub SaveFields()
		' Only rows whose selection or order changed are sent. A field going from OriginalValue 0
		' to Selected 1 is added with its Sequence, and one going from 1 to 0 is deleted. A
		' selected field whose Sequence moved from 2 to 3 is sent again as an add.
		stcCurrentCalendarFormat.Fields.RowFilter = "(OriginalValue <> Selected) OR " &
													"(OriginalSequence <> Sequence)"
		Dim drvField As DataRowView
		Dim sqlParameterCollection As SqlParameterCollection = dac.ParameterCollection
		For Each drvField In stcCurrentCalendarFormat.Fields
			' The collection is reused for each row, so it is cleared to drop the previous row's
			' parameters.
			sqlParameterCollection.Clear()

			If drvField("Selected") = 1 Then
				sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value =
						Constants.EditType.Add
				sqlParameterCollection.Add("@FormatID", SqlDbType.Int).Value =
						MyBase.ID
				sqlParameterCollection.Add("@FieldID", SqlDbType.Int).Value = drvField("ID")
				sqlParameterCollection.Add("@Sequence", SqlDbType.Int).Value = drvField("Sequence")
			Else
				sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value =
						Constants.EditType.Delete
				sqlParameterCollection.Add("@FormatID", SqlDbType.Int).Value = MyBase.ID
				sqlParameterCollection.Add("@FieldID", SqlDbType.Int).Value =
						drvField("ID")
			End If
			dac.Execute("tellera_CFG_CalendarFormat_Edit_Fields", sqlParameterCollection)

		Next
		sqlParameterCollection = Nothing
		drvField = Nothing
	End Sub

	Public Overrides Function Delete(intCalendarFormatID As Integer) As Boolean
		dac = New DataAccessComponent(True)
		Dim sqlParameterCollection As SqlParameterCollection = dac.ParameterCollection

		If VerifyDelete(MyBase.Name) Then
			sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
			sqlParameterCollection.Add("@ID", SqlDbType.Int).Value = intCalendarFormatID

			Dim i = dac.Execute(MyBase.StoredProcedure, sqlParameterCollection)
			dac.Dispose()
			dac = Nothing
			sqlParameterCollection = Nothing

			' A zero result from Execute is treated as failure and throws. Declining VerifyDelete
			' instead ends with False.
			If i = 0 Then
				Throw New Exception("Delete operation failed.", TELLERAException)
			Else
				Return True
			End If
		Else
			dac.Dispose()
			dac = Nothing
			sqlParameterCollection = Nothing
		End If
	End Function

	Public Overrides Function Validated() As Boolean

		Dim strColumnName As String
		MyBase.Validated()

		'Perform validation on each column based
		'on information from Columns property.

		For Each drwColumn As DataRow In MyBase.Columns.Rows
			strColumnName = drwColumn("ColumnName").ToString

			Select Case strColumnName
				Case "Description"
					'Specialized Field Validation
					ValidateFieldString(stcCurrentCalendarFormat.Description,
						 "Description", Not drwColumn("AllowDBNull"),
						 CType(drwColumn("ColumnSize"), Integer), MyBase.ErrorList)

					' The description must fit the column size, be present when the column
					' disallows nulls, and be unique in tblCalendarFormat apart from this record's
					' own ID.
					CheckForDuplicates("tblCalendarFormat", "Description",
						 stcCurrentCalendarFormat.Description,
						 "ID", MyBase.ID, MyBase.ErrorList)

			End Select

			MyBase.SetSelectedField(drwColumn("ColumnName"))
		Next

		' These filters stay on the views after validation returns. SaveFields later replaces the
		' one on Fields, but the setup lists keep "Selected <> 0".
		stcCurrentCalendarFormat.Fields.RowFilter = "Selected <> 0"
		If stcCurrentCalendarFormat.Fields.Count = 0 Then
			MyBase.ErrorList.Add("At least one Display Field is required.")
			MyBase.SetSelectedField("FieldsAvailable")
		End If

		' The four selection lists are checked only when the format carries a setup. Each empty
		' list adds an error and passes its available-list name to SetSelectedField.
		If blnReportSetupRequired Then
			objReportSetup.Buildings.RowFilter = "Selected <> 0"
			If objReportSetup.Buildings.Count = 0 Then
				MyBase.ErrorList.Add("No " & TELLERASettings.BuildingTitlePlural & " have been selected.")
				MyBase.SetSelectedField("BuildingsAvailable")
			End If

			objReportSetup.Statuses.RowFilter = "Selected <> 0"
			If objReportSetup.Statuses.Count = 0 Then
				MyBase.ErrorList.Add("No Statuses have been selected.")
				MyBase.SetSelectedField("StatusesAvailable")
			End If

			objReportSetup.EventTypes.RowFilter = "Selected <> 0"
			If objReportSetup.EventTypes.Count = 0 Then
				MyBase.ErrorList.Add("No Event Types have been selected.")
				MyBase.SetSelectedField("EventTypesAvailable")
			End If

			objReportSetup.GroupTypes.RowFilter = "Selected <> 0"
			If objReportSetup.GroupTypes.Count = 0 Then
				MyBase.ErrorList.Add("No " & TELLERASettings.GroupTitleSingular &
									 " Types have been selected.")
				MyBase.SetSelectedField("GroupTypesAvailable")
			End If
		End If

		' When errors exist, the list is shown and the function falls through to return False.
		If MyBase.ErrorList.ErrorsExist Then
			MyBase.ErrorList.Show()
		Else
			Return True
		End If
	End Function

End Class
