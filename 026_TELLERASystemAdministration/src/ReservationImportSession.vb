' Holds the settings of one reservation import session and reads, writes and deletes them through
' one stored procedure, whose @EditType parameter selects the operation. Load fills the private
' structure and the Columns schema from one row. Save first calls Validated, which walks the
' Columns schema, so Columns must be filled before saving. Validated also changes state: it sets
' ConflictStatusID to 0 when ConflictStatusRequired is False, so that flag must be set before
' Save. Load, Save and Delete each create their own DataAccessComponent in the shared dac field
' and dispose it on their normal paths.
Imports System.Data.SqlClient
Imports TELLERA.Common
''' <summary>Represents a view object for Reservation records used during Reservation imports</summary>
Public Class ReservationImportSession
	Inherits TELLERA.Common.BaseObjects.TELLERAObject
	''' <summary>
	''' Keeps every stored session value except the ID and audit fields, which live on the base
	''' object. The properties below only read and write this copy, so nothing reaches the database
	''' until Save.
	''' </summary>
	Private Structure stcReservationImportSession
		Public Description As String
		Public EventTypeID As Integer
		Public SetupTypeID As Integer
		Public StatusID As Integer
		Public ConflictStatusID As Integer
		Public ReservationSourceID As Integer
		Public OverrideExistingBookings As Boolean
		Public OverrideConflictStatusID As Integer
	End Structure
	''' <summary>
	''' Not stored in the database. In Validated it decides whether ConflictStatusID is checked as a
	''' required choice or forced to 0.
	''' </summary>
	Private blnConflictStatusRequired As Boolean
	Private stcCurrentReservationImportSession As stcReservationImportSession
	''' <summary>
	''' Load, Save and Delete each put a new component here and set the field back to Nothing after
	''' disposing it. SetColumns uses whatever component is current at that moment.
	''' </summary>
	Private dac As TELLERA.Common.DataAccessComponent
	#Region "Public Properties"
	Public Property Description() As String
		Get
			Return stcCurrentReservationImportSession.Description
		End Get
		Set(ByVal strDescription As String)
			stcCurrentReservationImportSession.Description = strDescription
		End Set
	End Property
	Public Property EventTypeID() As Integer
		Get
			Return stcCurrentReservationImportSession.EventTypeID
		End Get
		Set(ByVal intEventTypeID As Integer)
			stcCurrentReservationImportSession.EventTypeID = intEventTypeID
		End Set
	End Property
	Public Property SetupTypeID() As Integer
		Get
			Return stcCurrentReservationImportSession.SetupTypeID
		End Get
		Set(ByVal intSetupTypeID As Integer)
			stcCurrentReservationImportSession.SetupTypeID = intSetupTypeID
		End Set
	End Property
	Public Property StatusID() As Integer
		Get
			Return stcCurrentReservationImportSession.StatusID
		End Get
		Set(ByVal intStatusID As Integer)
			stcCurrentReservationImportSession.StatusID = intStatusID
		End Set
	End Property
	Public Property ConflictStatusID() As Integer
		Get
			Return stcCurrentReservationImportSession.ConflictStatusID
		End Get
		Set(ByVal intConflictStatusID As Integer)
			stcCurrentReservationImportSession.ConflictStatusID = intConflictStatusID
		End Set
	End Property
	Public Property ConflictStatusRequired() As Boolean
		Get
			Return blnConflictStatusRequired
		End Get
		Set(ByVal blnValue As Boolean)
			blnConflictStatusRequired = blnValue
		End Set
	End Property
	Public Property ReservationSourceID() As Integer
		Get
			Return stcCurrentReservationImportSession.ReservationSourceID
		End Get
		Set(ByVal intReservationSourceID As Integer)
			stcCurrentReservationImportSession.ReservationSourceID = intReservationSourceID
		End Set
	End Property
	Public Property OverrideExistingBookings() As Boolean
		Get
			Return stcCurrentReservationImportSession.OverrideExistingBookings
		End Get
		Set(ByVal blnOverride As Boolean)
			stcCurrentReservationImportSession.OverrideExistingBookings = blnOverride
		End Set
	End Property
	''' <summary>
	''' Sent to the database and validated only when OverrideExistingBookings is True.
	''' </summary>
	Public Property OverrideConflictStatusID() As Integer
		Get
			Return stcCurrentReservationImportSession.OverrideConflictStatusID
		End Get
		Set(ByVal intOverrideConflictStatusID As Integer)
			stcCurrentReservationImportSession.OverrideConflictStatusID = intOverrideConflictStatusID
		End Set
	End Property
	#End Region
	#Region "Public Subs and Functions"
	''' <summary>Instantiates the object with its name and stored procedure and sets the default status values</summary>
	Public Sub New()
		' Passes the display name and the stored procedure that Load, Save, Delete and SetColumns
		' all run, each with a different @EditType value.
		MyBase.New("Session", "tellera_RES_ReservationImportSession_Edit")
		' Both statuses start at EMSIDNothing rather than 0, so a new session begins with no
		' status chosen. Validated checks these values before any save.
		stcCurrentReservationImportSession.StatusID = TELLERA.Common.Constants.EMSIDNothing
		stcCurrentReservationImportSession.ConflictStatusID = TELLERA.Common.Constants.EMSIDNothing
	End Sub
	Public Overrides Sub Load(ByVal intSessionID As Integer)
		Dim prmParameters As SqlParameterCollection
		Dim drReader As DataTableReader
		dac = New TELLERA.Common.DataAccessComponent
		prmParameters = dac.ParameterCollection
		' EditType.Read together with the session ID asks the procedure for that single row.
		prmParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Read
		prmParameters.Add("@ID", SqlDbType.Int).Value = intSessionID
		drReader = dac.ExecuteReader(StoredProcedure, prmParameters)
		' Columns is filled here so a later Validated call can read the column list and sizes,
		' such as the ColumnSize of Description.
		Me.Columns = dac.GetSchemaTable(StoredProcedure, prmParameters)
		' If no row comes back, the fields and ID keep their previous values. Every column below
		' is converted with CInt, CStr or CBool, which throw on a database null, so the procedure
		' must return a value in each one.
		If drReader.Read Then
			Me.ID = CInt(drReader.Item("ID"))
			stcCurrentReservationImportSession.Description = CStr(drReader.Item("Description"))
			stcCurrentReservationImportSession.EventTypeID = CInt(drReader.Item("EventTypeID"))
			stcCurrentReservationImportSession.SetupTypeID = CInt(drReader.Item("SetupTypeID"))
			stcCurrentReservationImportSession.StatusID = CInt(drReader.Item("StatusID"))
			stcCurrentReservationImportSession.ConflictStatusID = CInt(drReader.Item("ConflictStatusID"))
			stcCurrentReservationImportSession.ReservationSourceID = CInt(drReader.Item("ReservationSourceID"))
			stcCurrentReservationImportSession.OverrideExistingBookings = CBool(drReader.Item("OverrideExistingBookings"))
			stcCurrentReservationImportSession.OverrideConflictStatusID = CInt(drReader.Item("OverrideConflictStatusID"))
			Me.DateAdded = CStr(drReader.Item("DateAdded"))
			Me.AddedBy = CStr(drReader.Item("AddedBy"))
			Me.DateChanged = CStr(drReader.Item("DateChanged"))
			Me.ChangedBy = CStr(drReader.Item("ChangedBy"))
			Me.ChangeCounter = CInt(drReader.Item("ChangeCounter"))
		Else
			'No data
		End If
		drReader.Close()
		dac.Dispose()
		dac = Nothing
		prmParameters = Nothing
		drReader = Nothing
	End Sub
	''' <summary>Saves the record for this object</summary>
	''' <returns>Boolean that is True if save is successful</returns>
	Public Overrides Function Save() As Boolean
		Dim intSuccess As Integer
		Dim intEditType As Integer
		Dim prmParameters As SqlParameterCollection
		Dim drReader As DataTableReader
		dac = New TELLERA.Common.DataAccessComponent(True)
		prmParameters = dac.ParameterCollection
		' Validation comes first. If it fails, nothing is sent and the function ends returning
		' False, the default for a Boolean function.
		If Validated() Then
			' An ID of 0 marks a session that has not been saved yet, so Add is requested. Any
			' other ID updates the existing row.
			If Me.ID = 0 Then
				intEditType = CInt(TELLERA.Common.Constants.EditType.Add)
			Else
				intEditType = CInt(TELLERA.Common.Constants.EditType.Update)
			End If
			prmParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
			prmParameters.Add("@ID", SqlDbType.Int).Value = Me.ID
			prmParameters.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentReservationImportSession.Description
			prmParameters.Add("@EventTypeID", SqlDbType.Int).Value = stcCurrentReservationImportSession.EventTypeID
			prmParameters.Add("@SetupTypeID", SqlDbType.Int).Value = stcCurrentReservationImportSession.SetupTypeID
			prmParameters.Add("@StatusID", SqlDbType.Int).Value = stcCurrentReservationImportSession.StatusID
			prmParameters.Add("@ConflictStatusID", SqlDbType.Int).Value = stcCurrentReservationImportSession.ConflictStatusID
			prmParameters.Add("@ReservationSourceID", SqlDbType.Int).Value = stcCurrentReservationImportSession.ReservationSourceID
			prmParameters.Add("@OverrideExistingBookings", SqlDbType.Bit).Value = CInt(stcCurrentReservationImportSession.OverrideExistingBookings)
			' The override status parameter is added only when overriding. Otherwise the procedure
			' receives no @OverrideConflictStatusID at all.
			If stcCurrentReservationImportSession.OverrideExistingBookings Then
				prmParameters.Add("@OverrideConflictStatusID", SqlDbType.Int).Value = stcCurrentReservationImportSession.OverrideConflictStatusID
			End If
			prmParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERA.Common.Globals.Variables.TELLERAUser.Name
			' The ChangeCounter read by Load lets the procedure detect that another user changed
			' the row since it was read.
			prmParameters.Add("@ChangeCounter", SqlDbType.Int).Value = CInt(Me.ChangeCounter)
			drReader = dac.ExecuteReader(StoredProcedure, prmParameters)
			' For Add, the procedure returns the new key in NextCounter. CInt(Me.ID > 0) gives -1
			' for True, so a positive ID makes intSuccess nonzero. For Update, the procedure
			' returns a Success column instead.
			If intEditType = CInt(TELLERA.Common.Constants.EditType.Add) Then
				If drReader.Read Then
					Me.ID = CInt(drReader.Item("NextCounter"))
					drReader.Close()
					intSuccess = CInt(Me.ID > 0)
				End If
			Else
				If drReader.Read Then
					intSuccess = CInt(drReader.Item("Success"))
					drReader.Close()
				End If
			End If
			dac.Dispose()
			dac = Nothing
			prmParameters = Nothing
			drReader = Nothing
			' intSuccess stays 0 when no row came back or the procedure reported failure. The
			' object is then marked Invalid and the concurrency message is raised, even when an
			' Add failed.
			If intSuccess = 0 Then
				Me.Invalid = True
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERA.Common.Globals.Variables.TELLERAException)
			End If
			Return True
		End If
		dac.Dispose()
		dac = Nothing
	End Function
	''' <summary>Deletes the Reservation Import Session with the specified ID and its related Reservations</summary>
	''' <param name="intSessionID">Specifies the Session ID to be deleted</param>
	''' <returns>Boolean that is True if the delete was successful</returns>
	Public Overrides Function Delete(ByVal intSessionID As Integer) As Boolean
		Dim prmParameters As SqlParameterCollection
		Dim strWarning As String
		dac = New TELLERA.Common.DataAccessComponent(True)
		prmParameters = dac.ParameterCollection
		strWarning = "ALL Reservations related to this Session will be deleted."
		' The user confirms first. Declining skips the delete, and the function returns False by
		' default.
		If TELLERA.Common.Globals.Messages.VerifyDelete(Me.Name, strWarning) Then
			prmParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Delete
			prmParameters.Add("@ID", SqlDbType.Int).Value = intSessionID
			' A result of 0 from Execute counts as failure. The component is disposed before
			' throwing, so it is released on this path too.
			If dac.Execute(StoredProcedure, prmParameters) = 0 Then
				dac.Dispose()
				dac = Nothing
				Throw New Exception("Delete operation failed.", TELLERA.Common.Globals.Variables.TELLERAException)
			End If
			dac.Dispose()
			dac = Nothing
			prmParameters = Nothing
			Return True
		End If
		dac.Dispose()
		dac = Nothing
	End Function
	#End Region
	#Region "Protected Subs and Functions"
	''' <summary>Gets the meta-data for the Reservation Import Session table</summary>
	Protected Overrides Sub SetColumns()
		Dim drReader As DataTableReader
		Dim prmParameters As SqlParameterCollection
		' Runs the query only while Columns is still empty, using an ID of EMSIDNothing just to
		' get the schema; the rows read are discarded. It uses the current dac and does not
		' dispose it.
		If Columns Is Nothing Then
			prmParameters = dac.ParameterCollection
			prmParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Read
			prmParameters.Add("@ID", SqlDbType.Int).Value = TELLERA.Common.Constants.EMSIDNothing
			drReader = dac.ExecuteReader(StoredProcedure, prmParameters)
			Me.Columns = dac.GetSchemaTable(StoredProcedure, prmParameters)
			drReader.Close()
			prmParameters = Nothing
		End If
	End Sub
	''' <summary>Validates this object</summary>
	''' <returns>Boolean that is True if object validates successfully</returns>
	Public Overrides Function Validated() As Boolean
		' The base check runs before the per-column rules below, which add their errors to the
		' same ErrorList.
		MyBase.Validated()
		' The rules are driven by the schema rows, so a field is checked only if its column
		' appears in Columns.
		For Each drwRow As DataRow In Me.Columns.Rows
			Select Case drwRow.Item("ColumnName").ToString
				Case "Description"
					TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentReservationImportSession.Description, "Description", True, CInt(drwRow("ColumnSize")), Me.ErrorList)
				Case "EventTypeID"
					TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentReservationImportSession.EventTypeID, "Event Type", Me.ErrorList)
				Case "SetupTypeID"
					TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentReservationImportSession.SetupTypeID, "Setup Type", Me.ErrorList)
				Case "StatusID"
					TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentReservationImportSession.StatusID, "Status", Me.ErrorList)
				Case "ConflictStatusID"
					' When a conflict status is not required, any chosen value is overwritten with
					' 0, and 0 is what Save then sends.
					If blnConflictStatusRequired Then
						TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentReservationImportSession.ConflictStatusID, "Conflict Status", Me.ErrorList)
					Else
						'Skip the validation for ConflictStatusID
						stcCurrentReservationImportSession.ConflictStatusID = 0
					End If
				Case "ReservationSourceID"
					TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentReservationImportSession.ReservationSourceID, "Reservation Source", Me.ErrorList)
				Case "OverrideConflictStatusID"
					' Checked only when overriding. Besides the combo-box check, 0 is rejected
					' explicitly, so (none) cannot be saved as the override status.
					If stcCurrentReservationImportSession.OverrideExistingBookings Then
						TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentReservationImportSession.OverrideConflictStatusID, "Override Conflict Status", Me.ErrorList)
                        If stcCurrentReservationImportSession.OverrideConflictStatusID = 0 Then Me.ErrorList.Add("Override Conflict Status cannot be (none).")
					End If
			End Select
			' Called for every schema column, whether or not one of the rules above matched.
			SetSelectedField(CStr(drwRow.Item("ColumnName")))
        Next
		' When errors exist, the list is shown and the function returns False by default. The
		' caller gets no exception.
		If Me.ErrorList.ErrorsExist Then
			Me.ErrorList.Show()
		Else
			Return True
		End If
	End Function
	#End Region
End Class
