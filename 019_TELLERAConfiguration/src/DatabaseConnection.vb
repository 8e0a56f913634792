' Manages a saved database connection record (a server and database pair) through one stored
' procedure. Every call is routed through the application facade connection. Load and Delete
' refuse ID -1 as a system record. Save validates first, then inserts or updates, passing
' ChangeCounter so a conflicting edit is detected. Validated rejects a pair that duplicates one of
' the current user's connections, that equals the facade's own default, or that fails a live
' connection test. It uses the dac field that Save creates just before calling it.
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class DatabaseConnection
	Inherits Common.BaseObjects.TELLERAObject

	Private dac As DataAccessComponent

#Region "Public Properties"
	Public Property Database As String
	Public Property Server As String
	Public Property UserID As Integer
#End Region

#Region "Public Methods"
	Sub New()
		MyBase.New("Database Connection", "tellera_CFG_DatabaseConnection_Edit")
		Me.Active = True
	End Sub

	Public Overrides Sub Load(ByVal intDatabaseConnectionID As Integer)
		If intDatabaseConnectionID = -1 Then
			Throw New Exception("This Database Connection is a system record and cannot be edited.", TELLERAException)
		End If

		dac = New DataAccessComponent
		' Set on each new component, so this record is always read and written through the facade
		' database.
		dac.UseAppFacadeConnection = True
		Dim sqlParams As SqlClient.SqlParameterCollection = dac.ParameterCollection

		sqlParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
		sqlParams.Add("@ID", SqlDbType.Int).Value = intDatabaseConnectionID
		Dim reader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, sqlParams)
		' Validated reads column sizes and nullability from this schema.
		Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, sqlParams)

		If reader.Read() Then
			Me.ID = CInt(reader("ID"))
			Database = CStr(reader("Database"))
			Server = CStr(reader("Server"))
			UserID = CInt(reader("UserID"))
			Me.DateAdded = CStr(reader("DateAdded"))
			Me.AddedBy = CStr(reader("AddedBy"))
			Me.DateChanged = CStr(reader("DateChanged"))
			Me.ChangedBy = CStr(reader("ChangedBy"))
			Me.Active = CBool(reader("Active"))
			Me.ChangeCounter = CInt(reader("ChangeCounter"))
		End If

		reader.Close()
		dac.Dispose()
		dac = Nothing
		sqlParams = Nothing
	End Sub

	Public Overrides Function Save() As Boolean
		dac = New DataAccessComponent(True)
		dac.UseAppFacadeConnection = True
		Dim blnSaved As Boolean
		Dim sqlParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
		Dim intEditType, intSuccess As Integer

		If Validated() Then
			' ID 0 marks a record that has never been saved, so it is inserted. Any other ID is
			' updated.
			If Me.ID = 0 Then
				intEditType = Constants.EditType.Insert
			Else
				intEditType = Constants.EditType.Update
			End If

			sqlParams.Add("@EditType", SqlDbType.Int).Value = intEditType
			sqlParams.Add("@ID", SqlDbType.Int).Value = Me.ID
			sqlParams.Add("@Database", SqlDbType.NVarChar).Value = Database
			sqlParams.Add("@Server", SqlDbType.NVarChar).Value = Server
			' The signed-in user's ID is sent, not the UserID property read by Load.
			sqlParams.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
			sqlParams.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
			sqlParams.Add("@Active", SqlDbType.Bit).Value = Me.Active
			sqlParams.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

			Dim reader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, sqlParams)
			If intEditType = Constants.EditType.Insert Then
				If reader.Read() Then
					Me.ID = CInt(reader("NextCounter"))
					reader.Close()
					' CInt(True) is -1. A NextCounter of 5 becomes ID 5 and then -1, which counts
					' as saved. A NextCounter of 0 gives 0 and raises the error below.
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

			' intSuccess stays 0 when the reader returned no row, so that case also fails the
			' save.
			If intSuccess = 0 Then
				Me.Invalid = True
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
			End If
			blnSaved = True
		End If

		Return blnSaved
	End Function

	Public Overrides Function Delete(ByVal intDatabaseConnectionID As Integer) As Boolean
		If intDatabaseConnectionID = -1 Then
			Throw New Exception("This Database Connection is a system record and cannot be deleted.", TELLERAException)
		End If

		dac = New DataAccessComponent
		dac.UseAppFacadeConnection = True
		Dim blnDeleted As Boolean
		Dim sqlParams As SqlClient.SqlParameterCollection = dac.ParameterCollection

		' PersistConnection is set through the class name, not this instance, so the setting is
		' shared by every DataAccessComponent.
		DataAccessComponent.PersistConnection = True

		If Common.Globals.Messages.VerifyDelete(Me.Name) Then
			sqlParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
			sqlParams.Add("@ID", SqlDbType.Int).Value = intDatabaseConnectionID
			' Zero affected rows makes the delete fail with an exception.
			If dac.Execute(Me.StoredProcedure, sqlParams) = 0 Then
				Throw New Exception("Delete operation failed.", TELLERAException)
			End If
			blnDeleted = True
		Else
			dac.Dispose()
			dac = Nothing
			sqlParams = Nothing
		End If

		Return blnDeleted
	End Function

	Public Overrides Function Validated() As Boolean
		Dim blnValid As Boolean

		MyBase.Validated()

		' Doubles single quotes so Database can sit inside the quoted filter below. The
		' property itself keeps the name as typed.
		Dim strDatabase As String = Database.Replace("'", "''")
		Dim strError As String

		For Each row As DataRow In Me.Columns.Rows
			Select Case row("ColumnName").ToString
				Case "Server"
					ValidateFieldString(Server, "Server", CBool(Not row("AllowDBNull")), CInt(row("ColumnSize")), Me.ErrorList)
					' The duplicate check on Server is limited to rows with the same user and the
					' same Database, so one server may appear once for each database per user.
					CheckForDuplicates("tblDatabaseConnection", "Server", Server, "ID", Me.ID.ToString, Me.ErrorList, "UserID = " & CStr(TELLERAUser.ID) & " AND [Database] = '" & strDatabase & "'", False, Common.Globals.ErrorList.Type.Standard, String.Empty, True)
				Case "Database"
					ValidateFieldString(Database, "Database", CBool(Not row("AllowDBNull")), CInt(row("ColumnSize")), Me.ErrorList)
			End Select
			Me.SetSelectedField(CStr(row("ColumnName")))
		Next

		' The pair that the facade connection already uses cannot be added again as a separate
		' connection.
		If Server = DataAccessComponent.AppFacadeServer AndAlso Database = DataAccessComponent.AppFacadeDatabase Then
			Me.ErrorList.Add("This connection is already defined as the default connection.")
		End If

		' An empty string means the test connection succeeded. Any other text is the reason it
		' failed, and that text is added to the error list.
		strError = dac.TestDatabaseConnection(Server, Database)
		If strError <> String.Empty Then
			Me.ErrorList.Add(strError)
		End If

		If Me.ErrorList.ErrorsExist Then
			Me.ErrorList.Show()
		Else
			blnValid = True
		End If

		Return blnValid
	End Function
#End Region

End Class
