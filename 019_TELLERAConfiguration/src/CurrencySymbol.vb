' Holds one currency symbol record and moves it to and from the database through a single stored
' procedure, whose @EditType parameter picks retrieve, insert, update or delete. Load fills the
' properties and also stores the procedure's result schema in Columns, which Validated walks to
' find each field's nullability and size, so a record should be loaded before it is validated or
' saved. Save runs Validated first, then inserts when ID is 0 and updates otherwise, passing
' ChangeCounter so the procedure can report a conflicting edit. Delete refuses record 1 and any
' symbol still used by categories, buildings or calculations.
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

''' <summary>
''' Currency symbol record, read and written through tellera_CFG_CurrencySymbol_Edit. An edit
''' type selects retrieve, insert, update or delete.
''' </summary>
Public Class CurrencySymbol
	Inherits Common.BaseObjects.TELLERAObject

	''' <summary>
	''' Created fresh by each of Load, Save and Delete, then disposed and cleared by that same
	''' method.
	''' </summary>
	Private dac As DataAccessComponent

#Region "Public Properties"
	Public Property Description As String
	Public Property Symbol As String
	Public Property TrailingSymbol As Boolean
#End Region

#Region "Public Methods"
	Sub New()
		MyBase.New("Currency", "tellera_CFG_CurrencySymbol_Edit")
		Me.Active = True
	End Sub

	Public Overrides Sub Load(ByVal intCurrencySymbolID As Integer)
		dac = New DataAccessComponent
		Dim sqlParams As SqlClient.SqlParameterCollection = dac.ParameterCollection

		sqlParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
		sqlParams.Add("@ID", SqlDbType.Int).Value = intCurrencySymbolID
		Dim reader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, sqlParams)
		' The schema comes from the same procedure and parameters as the data, so Validated checks
		' against the column definitions the procedure returns.
		Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, sqlParams)

		' When no row matches the ID, the properties keep their earlier values and no error is
		' raised.
		If reader.Read() Then
			Me.ID = CInt(reader("ID"))
			Description = CStr(reader("Description"))
			Symbol = CStr(reader("Symbol"))
			TrailingSymbol = CBool(reader("TrailingSymbol"))
			Me.DateAdded = CStr(reader("DateAdded"))
			Me.AddedBy = CStr(reader("AddedBy"))
			Me.DateChanged = CStr(reader("DateChanged"))
			Me.Active = CBool(reader("Active"))
			Me.ChangedBy = CStr(reader("ChangedBy"))
			Me.ChangeCounter = CInt(reader("ChangeCounter"))
		End If

		reader.Close()
		dac.Dispose()
		dac = Nothing
		sqlParams = Nothing
		reader = Nothing
	End Sub

	Public Overrides Function Save() As Boolean
		dac = New DataAccessComponent(True)
		Dim blnSaved As Boolean
		Dim sqlParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
		Dim intEditType, intSuccess As Integer

		If Validated() Then
			' ID 0 marks a record that has never been saved.
			If Me.ID = 0 Then
				intEditType = Constants.EditType.Insert
			Else
				intEditType = Constants.EditType.Update
			End If

			sqlParams.Add("@EditType", SqlDbType.Int).Value = intEditType
			sqlParams.Add("@ID", SqlDbType.Int).Value = Me.ID
			sqlParams.Add("@Description", SqlDbType.NVarChar).Value = Description
			sqlParams.Add("@Symbol", SqlDbType.NVarChar).Value = Symbol
			sqlParams.Add("@TrailingSymbol", SqlDbType.Bit).Value = TrailingSymbol
			sqlParams.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
			sqlParams.Add("@Active", SqlDbType.Bit).Value = Me.Active
			' The stored ChangeCounter goes back to the procedure so a stale update can be
			' rejected, as the message below reports.
			sqlParams.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

			Dim reader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, sqlParams)
			If intEditType = Constants.EditType.Insert Then
				If reader.Read() Then
					' An insert returns the new key as NextCounter rather than a Success flag.
					Me.ID = CInt(reader("NextCounter"))
					reader.Close()
					' CInt of a Boolean gives -1 for True and 0 for False. A NextCounter of 12
					' gives ID 12, then True, then -1, which counts as saved. A NextCounter of 0
					' gives 0, which fails below.
					intSuccess = CInt(Me.ID > 0)
				End If
			ElseIf reader.Read() Then
				intSuccess = CInt(reader("Success"))
				reader.Close()
			End If

			dac.Dispose()
			dac = Nothing
			sqlParams = Nothing
			reader = Nothing

			' intSuccess is still 0 when the reader returned no row, so a missing result also
			' counts as a failed save.
			If intSuccess = 0 Then
				Me.Invalid = True
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
			End If
			blnSaved = True
		Else
			dac.Dispose()
			dac = Nothing
			sqlParams = Nothing
		End If

		Return blnSaved
	End Function

	Public Overrides Function Delete(ByVal intCurrencySymbolID As Integer) As Boolean
		' ID 1 is blocked here, before any database work starts.
		If intCurrencySymbolID = 1 Then
			Throw New Exception("This Currency is a system record and cannot be deleted.", TELLERAException)
		End If

		dac = New DataAccessComponent(True)
		Dim blnDeleted As Boolean
		Dim sqlParams As SqlClient.SqlParameterCollection = dac.ParameterCollection

		Me.ErrorList.ErrorType = Common.Globals.ErrorList.Type.Standard
		' Each check adds an error to ErrorList when rows in that table still reference this
		' symbol. The label shown for buildings comes from settings.
		CheckForRecords("tblCategory", "CurrencySymbolID", CStr(intCurrencySymbolID), Me.Name, "Categories", Me.ErrorList, Nothing)
		CheckForRecords("tblBuilding", "CurrencySymbolID", CStr(intCurrencySymbolID), Me.Name, TELLERASettings.BuildingTitlePlural, Me.ErrorList, Nothing)
		CheckForRecords("tblCalculation", "CurrencySymbolID", CStr(intCurrencySymbolID), Me.Name, "Calculation(s)", Me.ErrorList, Nothing)

		Try
			' Referencing rows stop the delete before the user is asked. Nothing is deleted and
			' the method returns False.
			If Me.ErrorList.ErrorsExist Then
				Me.ErrorList.Show()
			ElseIf Common.Globals.Messages.VerifyDelete(Me.Name) Then
				sqlParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
				sqlParams.Add("@ID", SqlDbType.Int).Value = intCurrencySymbolID
				' Zero affected rows means nothing was deleted, for example when the record is
				' already gone.
				If dac.Execute(Me.StoredProcedure, sqlParams) = 0 Then
					Throw New Exception("Delete operation failed.", TELLERAException)
				End If
				blnDeleted = True
			End If
		Finally
			' Runs whether the delete succeeded, was declined or threw.
			If dac IsNot Nothing Then
				dac.Dispose()
				dac = Nothing
			End If
		End Try

		Return blnDeleted
	End Function

	Public Overrides Function Validated() As Boolean
		Dim blnValid As Boolean

		MyBase.Validated()

		For Each row As DataRow In Me.Columns.Rows
			Select Case row("ColumnName").ToString
				Case "Description"
					' A column that disallows nulls becomes a required field, and ColumnSize
					' becomes its maximum length.
					ValidateFieldString(Description, "Description", CBool(Not row("AllowDBNull")), CInt(row("ColumnSize")), Me.ErrorList)
					' The current ID is excluded so that a record does not clash with its own
					' saved description.
					CheckForDuplicates("tblCurrencySymbol", "Description", Description, "ID", CStr(Me.ID), Me.ErrorList)
				Case "Symbol"
					ValidateFieldString(Symbol, "Symbol", CBool(Not row("AllowDBNull")), CInt(row("ColumnSize")), Me.ErrorList)
			End Select
			Me.SetSelectedField(CStr(row("ColumnName")))
		Next

		If Me.ErrorList.ErrorsExist Then
			Me.ErrorList.Show()
		Else
			blnValid = True
		End If

		Return blnValid
	End Function
#End Region

End Class
