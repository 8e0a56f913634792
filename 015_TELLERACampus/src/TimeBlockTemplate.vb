' Edits a time block template: a description plus a list of day-and-time rows held in the Days
' view. The constructor loads Days at creation; Load reads the header through the edit procedure
' and then reloads Days for the loaded ID. Save adds or updates the header first, taking the new
' ID from NextCounter on an add. Only then does it call SaveDays, so the rows are written under
' that ID. Delete refuses while any term references the template and otherwise asks the user
' before deleting.
Option Explicit On 

Imports TELLERA.Common.BaseObjects

Public Class TimeBlockTemplate
	Inherits TELLERAObject

	''' <summary>
	''' Created and disposed within Load, Save and Delete; SaveDays and GetDays use their own local
	''' component.
	''' </summary>
	Private dac As Common.DataAccessComponent

	Private _Description As String
    Public Property Description() As String
            Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property

	''' <summary>
	''' Rows carry day flags, start and end times, a PrimeTime flag, Changed and Deleted markers,
	''' and the Original* values that SaveDays sends back alongside the current ones.
	''' </summary>
	Private _Days As DataView
    Public Property Days() As DataView
			Get
			Return _Days
		End Get
		Set(ByVal Value As DataView)
			_Days = Value
		End Set
	End Property

	Public Sub New()
		MyBase.New("Time Block Template", "tellera_CAM_TimeBlockTemplate_Edit")
		' Fetches the day rows for the current ID before any Load.
		GetDays()
	End Sub

	Public Overrides Sub Load(ByVal intFinalExamScheduleTemplateID As Integer)
		dac = New Common.DataAccessComponent
		Dim jParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

		jParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Normal

		jParameters.Add("@ID", SqlDbType.Int).Value = intFinalExamScheduleTemplateID
		Common.DataAccessComponent.PersistConnection = True
		Dim jReader As DataTableReader = dac.ExecuteReader(StoredProcedure, jParameters)

		' Validated reads this schema, so Load must run before Save.
		Columns = dac.GetSchemaTable(StoredProcedure, jParameters)

		If jReader.Read() Then
            ID = CInt(jReader.Item("ID"))
            Description = CStr(jReader.Item("Description"))
			DateAdded = Format(jReader.Item("DateAdded"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
			AddedBy = CStr(jReader.Item("AddedBy"))
			DateChanged = Format(jReader.Item("DateChanged"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
			ChangedBy = CStr(jReader.Item("ChangedBy"))
			ChangeCounter = CInt(jReader.Item("ChangeCounter"))
		End If
		jReader.Close()
		' Reloaded after the header so the view holds the rows for the ID just read.
		GetDays()
		dac.Dispose()
		dac = Nothing
		jParameters = Nothing
	End Sub

	Public Overrides Function Save() As Boolean
		dac = New Common.DataAccessComponent
		Dim jParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
		Dim intEditType As Integer
		Dim intSuccess As Integer
		Common.DataAccessComponent.PersistConnection = True

		If Validated() Then
			' An ID of 0 marks a new template, so it is added; any other ID is updated.
			If ID = 0 Then
				intEditType = Common.Constants.EditType.Add
			Else
				intEditType = Common.Constants.EditType.Update
			End If
			jParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
			jParameters.Add("@ID", SqlDbType.Int).Value = ID
            jParameters.Add("@Description", SqlDbType.NVarChar).Value = Description
            jParameters.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
			jParameters.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

			Dim jReader As DataTableReader = dac.ExecuteReader(StoredProcedure, jParameters)

			If intEditType = Common.Constants.EditType.Add Then
				If jReader.Read() Then
					ID = CInt(jReader.Item("NextCounter"))
					jReader.Close()
					' CInt of a Boolean gives -1 for True and 0 for False. A returned ID of 7
					' yields -1 (success), and an ID of 0 yields 0 (failure).
					intSuccess = CInt(ID > 0)
				End If
			Else
				If jReader.Read() Then
					intSuccess = CInt(jReader.Item("Success"))
					jReader.Close()
				End If
			End If

			' intSuccess is still 0 when no row came back, so an empty result is also treated as a
			' conflict, and the day rows are not saved.
			If intSuccess = 0 Then
				Invalid = True
				dac.Dispose()
				dac = Nothing
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
			End If
			SaveDays()
			dac.Dispose()
			dac = Nothing
			jParameters = Nothing
			Return True
		End If
		dac.Dispose()
		dac = Nothing

	End Function

	Private Sub SaveDays()

		If Days Is Nothing Then Return

		Dim jDAC As New Common.DataAccessComponent
		Dim jParameters As SqlClient.SqlParameterCollection = jDAC.ParameterCollection

		' Deleted rows sort first, so their deletes reach the database before any adds. The filter
		' skips rows whose Changed is 0. The view keeps this sort and filter after the method
		' returns.
		Days.Sort = "Deleted DESC"
		Days.RowFilter = "Changed <> 0"

		For Each jDayRowView As DataRowView In Days
			jParameters.Clear()

			' There is no update case: a changed row that is not deleted is sent as an add, with
			' both its Original* and current values.
			If jDayRowView.Item("Deleted") = 0 Then
				jParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
			Else
				jParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
            End If

			' Uses the header's ID, which for a new template was just set from NextCounter in
			' Save.
			jParameters.Add("@TemplateID", SqlDbType.Int).Value = ID

			jParameters.Add("@OriginalSunday", SqlDbType.Bit).Value = jDayRowView.Item("OriginalSunday")
			jParameters.Add("@OriginalMonday", SqlDbType.Bit).Value = jDayRowView.Item("OriginalMonday")
			jParameters.Add("@OriginalTuesday", SqlDbType.Bit).Value = jDayRowView.Item("OriginalTuesday")
			jParameters.Add("@OriginalWednesday", SqlDbType.Bit).Value = jDayRowView.Item("OriginalWednesday")
			jParameters.Add("@OriginalThursday", SqlDbType.Bit).Value = jDayRowView.Item("OriginalThursday")
			jParameters.Add("@OriginalFriday", SqlDbType.Bit).Value = jDayRowView.Item("OriginalFriday")
			jParameters.Add("@OriginalSaturday", SqlDbType.Bit).Value = jDayRowView.Item("OriginalSaturday")
			jParameters.Add("@OriginalStartTime", SqlDbType.DateTime).Value = jDayRowView.Item("OriginalStartTime")
			jParameters.Add("@OriginalEndTime", SqlDbType.DateTime).Value = jDayRowView.Item("OriginalEndTime")

			jParameters.Add("@Sunday", SqlDbType.Bit).Value = jDayRowView.Item("Sunday")
			jParameters.Add("@Monday", SqlDbType.Bit).Value = jDayRowView.Item("Monday")
			jParameters.Add("@Tuesday", SqlDbType.Bit).Value = jDayRowView.Item("Tuesday")
			jParameters.Add("@Wednesday", SqlDbType.Bit).Value = jDayRowView.Item("Wednesday")
			jParameters.Add("@Thursday", SqlDbType.Bit).Value = jDayRowView.Item("Thursday")
			jParameters.Add("@Friday", SqlDbType.Bit).Value = jDayRowView.Item("Friday")
			jParameters.Add("@Saturday", SqlDbType.Bit).Value = jDayRowView.Item("Saturday")
			' The current time columns are named with a space, unlike the Original* columns and
			' the parameter names.
			jParameters.Add("@StartTime", SqlDbType.DateTime).Value = jDayRowView.Item("Start Time")
			jParameters.Add("@EndTime", SqlDbType.DateTime).Value = jDayRowView.Item("End Time")

			jParameters.Add("@PrimeTime", SqlDbType.Bit).Value = jDayRowView.Item("PrimeTime")

			jDAC.Execute("tellera_CAM_TimeBlockTemplate_Days", jParameters)
		Next
		jDAC.Dispose()
		jDAC = Nothing
		jParameters = Nothing
	End Sub

	Private Sub GetDays()
		Dim jDAC As Common.DataAccessComponent = Nothing
		Try
			jDAC = New Common.DataAccessComponent
			Dim jParameters As SqlClient.SqlParameterCollection = jDAC.ParameterCollection

			jParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Normal

			jParameters.Add("@TemplateID", SqlDbType.Int).Value = ID

			' Brackets are needed because the time column names contain spaces. Only rows with
			' Deleted = 0 are kept, ordered by Days, then start time, then end time.
			Days = jDAC.Retrieve("tellera_CAM_TimeBlockTemplate_Days", "Days, [Start Time], [End Time]", "Deleted = 0", jParameters)

		Catch ex As System.Exception
			Common.Globals.Functions.ErrorHandler(ex)
		Finally
			If jDAC IsNot Nothing Then jDAC.Dispose()
		End Try
	End Sub

    Public Overloads Overrides Function Delete(ByVal intTimeBlockTemplateID As Integer) As Boolean
        dac = New Common.DataAccessComponent
        Dim jParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

        ' The error list is put in Build mode before the reference check adds to it.
        ErrorList.ErrorType = Common.Globals.ErrorList.Type.Build

        ' Looks for rows in tblCampusDomainTerm whose TimeBlockTemplateID equals this ID; any
        ' found are reported under Term(s) and block the delete.
        Common.Globals.Functions.CheckForRecords("tblCampusDomainTerm", _
                                                 "TimeBlockTemplateID", _
                                                 CStr(intTimeBlockTemplateID), _
                                                 Name, _
                                                 "Term(s)", _
                                                 ErrorList, _
                                                 Nothing)
        ' When references exist, the list is shown and no value is returned, so the result is the
        ' Boolean default, False.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
            dac.Dispose()
            dac = Nothing
        Else
            If Common.Globals.Messages.VerifyDelete(Name) Then
                jParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                jParameters.Add("@ID", SqlDbType.Int).Value = intTimeBlockTemplateID
                ' A return of 0 from Execute is treated as a failed delete and raised as an
                ' exception.
                If dac.Execute(StoredProcedure, jParameters) = 0 Then
                    dac.Dispose()
                    dac = Nothing
                    Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
                Else
                    dac.Dispose()
                    dac = Nothing
                    jParameters = Nothing
                    Return True
                End If
            End If
            ' Reached when the user declines the confirmation.
            dac.Dispose()
            dac = Nothing
            Return False
        End If
	End Function

	Public Overrides Function Validated() As Boolean
		MyBase.Validated()

		Dim strColumnName As String

        For Each jRow As DataRow In Columns.Rows()
            strColumnName = jRow("ColumnName").ToString()
            Select Case strColumnName
                Case "Description"
                    ' The field is required when the schema column disallows nulls, and its length
                    ' is checked against ColumnSize. The duplicate check excludes this record's
                    ' own ID.
                    Common.Globals.Functions.ValidateFieldString(Description, "Description", CBool(Not jRow("AllowDBNull")), CInt(jRow("ColumnSize")), ErrorList)
                    Common.Globals.Functions.CheckForDuplicates("tblCampusTimeBlockTemplate", "Description", Description, "ID", CStr(ID), ErrorList)
            End Select
            SetSelectedField(CStr(jRow("ColumnName")))
        Next

        ' With errors, the list is shown and the function returns the Boolean default, False.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If

	End Function

End Class
