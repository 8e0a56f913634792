' Holds one session record in memory and moves it to and from the database through a single stored
' procedure, whose @EditType parameter selects load, add, update or delete. Load fills the private
' structure from the first returned row and stores the result schema in Columns. Validated walks
' that schema to decide which fields to check, taking string limits from each column's size. Save
' runs Validated before sending anything, then passes back the change counter and treats a zero
' Success value as a concurrent edit. Load, Save and Delete each create their own
' DataAccessComponent and dispose it before returning.
#Region " Imports "

Imports System.Data.SqlClient


#End Region

Public Class AIUSession
	Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region " Private Constants "

	''' <summary>
	''' Backing store for every property. ChangeCounter has no property: it is set only by Load and
	''' sent back by Save, so an object that was never loaded sends 0.
	''' </summary>
	Private Structure stcAIUSession
		Public SessionID As Integer
		Public SessionCode As String
		Public Description As String
		Public StartDate As Date
		Public EndDate As Date
		Public EventTypeID As Integer
		Public SetupTypeID As Integer
		Public StatusID As Integer
		Public ConflictStatusID As Integer
		Public GroupID As Integer
		Public GroupName As String
		Public ChangeCounter As Integer
		Public ReservationSourceID As Integer
		Public UseCrossListStatus As Boolean
		Public CrossListStatusID As Integer
		Public OverrideExistingBookings As Boolean
		Public OverrideConflictStatusID As Integer
	End Structure

#End Region

#Region " Private Variables "

	''' <summary>
	''' When False, Validated skips the Conflict Status check and overwrites ConflictStatusID with
	''' 0, so Save sends 0.
	''' </summary>
	Private blnConflictStatusRequired As Boolean
	Private stcCurrentAIUSession As stcAIUSession
	Private dac As Common.DataAccessComponent

#End Region

#Region " Public Properties "

	Public Property SessionID() As Integer
		Get
			Return stcCurrentAIUSession.SessionID
		End Get
		Set(Value As Integer)
			stcCurrentAIUSession.SessionID = Value
		End Set
	End Property

	Public Property SessionCode() As String
		Get
			Return stcCurrentAIUSession.SessionCode
		End Get
		Set(Value As String)
			stcCurrentAIUSession.SessionCode = Value
		End Set
	End Property

	Public Property Description() As String
		Get
			Return stcCurrentAIUSession.Description
		End Get
		Set(Value As String)
			stcCurrentAIUSession.Description = Value
		End Set
	End Property

	Public Property StartDate() As Date
		Get
			Return stcCurrentAIUSession.StartDate
		End Get
		Set(Value As Date)
			stcCurrentAIUSession.StartDate = Value
		End Set
	End Property

	Public Property EndDate() As Date
		Get
			Return stcCurrentAIUSession.EndDate
		End Get
		Set(Value As Date)
			stcCurrentAIUSession.EndDate = Value
		End Set
	End Property

	Public Property EventTypeID() As Integer
		Get
			Return stcCurrentAIUSession.EventTypeID
		End Get
		Set(Value As Integer)
			stcCurrentAIUSession.EventTypeID = Value
		End Set
	End Property

	Public Property SetupTypeID() As Integer
		Get
			Return stcCurrentAIUSession.SetupTypeID
		End Get
		Set(Value As Integer)
			stcCurrentAIUSession.SetupTypeID = Value
		End Set
	End Property

	Public Property StatusID() As Integer
		Get
			Return stcCurrentAIUSession.StatusID
		End Get
		Set(Value As Integer)
			stcCurrentAIUSession.StatusID = Value
		End Set
	End Property

	Public Property ConflictStatusID() As Integer
		Get
			Return stcCurrentAIUSession.ConflictStatusID
		End Get
		Set(Value As Integer)
			stcCurrentAIUSession.ConflictStatusID = Value
		End Set
	End Property

	Public Property GroupID() As Integer
		Get
			Return stcCurrentAIUSession.GroupID
		End Get
		Set(Value As Integer)
			stcCurrentAIUSession.GroupID = Value
		End Set
	End Property

	''' <summary>
	''' Read-only because it is filled only by Load and never sent by Save.
	''' </summary>
	Public ReadOnly Property GroupName() As String
		Get
			Return stcCurrentAIUSession.GroupName
		End Get
	End Property

	Public Property ConflictStatusRequired() As Boolean
		Get
			Return blnConflictStatusRequired
		End Get
		Set(Value As Boolean)
			blnConflictStatusRequired = Value
		End Set
	End Property

	Public Property ReservationSourceID() As Integer
		Get
			Return stcCurrentAIUSession.ReservationSourceID
		End Get
		Set(Value As Integer)
			stcCurrentAIUSession.ReservationSourceID = Value
		End Set
	End Property

	Public Property UseCrossListStatus() As Boolean
		Get
			Return stcCurrentAIUSession.UseCrossListStatus
		End Get
		Set(Value As Boolean)
			stcCurrentAIUSession.UseCrossListStatus = Value
		End Set
	End Property

	Public Property CrossListStatusID() As Integer
		Get
			Return stcCurrentAIUSession.CrossListStatusID
		End Get
		Set(Value As Integer)
			stcCurrentAIUSession.CrossListStatusID = Value
		End Set
	End Property

	Public Property OverrideExistingBookings() As Boolean
		Get
			Return stcCurrentAIUSession.OverrideExistingBookings
		End Get
		Set(Value As Boolean)
			stcCurrentAIUSession.OverrideExistingBookings = Value
		End Set
	End Property

	Public Property OverrideConflictStatusID() As Integer
		Get
			Return stcCurrentAIUSession.OverrideConflictStatusID
		End Get
		Set(Value As Integer)
			stcCurrentAIUSession.OverrideConflictStatusID = Value
		End Set
	End Property

#End Region

	''' <summary>
	''' Passes the display name and stored procedure name to the base object. Status, conflict
	''' status and group start at -9999 rather than 0, so a new object does not begin with 0 in
	''' these fields when Validated runs its combo-box checks.
	''' </summary>
	Public Sub New()
		MyBase.New("Session", "tellera_RES_AIU_Session_Edit")
		stcCurrentAIUSession.StatusID = -9999
		stcCurrentAIUSession.ConflictStatusID = -9999
		stcCurrentAIUSession.GroupID = -9999
	End Sub

	''' <summary>
	''' Reads only the first row. If the procedure returns no row, every field keeps its previous
	''' value, but Columns is still refreshed.
	''' </summary>
	Public Overrides Sub Load(intAIUSessionID As Integer)

		dac = New Common.DataAccessComponent
		Dim prmDAC As SqlParameterCollection = dac.ParameterCollection

		prmDAC.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Load
		prmDAC.Add("@SessionID", SqlDbType.Int).Value = intAIUSessionID

		Dim rdrDAC As DataTableReader = dac.ExecuteReader(StoredProcedure, prmDAC)
		' Validated iterates this schema table, so loading first decides which fields later get
		' checked.
		Columns = dac.GetSchemaTable(StoredProcedure, prmDAC)

		If rdrDAC.Read = True Then
			stcCurrentAIUSession.SessionID = CType(rdrDAC("SessionID"), Integer)
			stcCurrentAIUSession.SessionCode = CType(rdrDAC("SessionCode"), String)
			stcCurrentAIUSession.Description = CType(rdrDAC("Description"), String)
			stcCurrentAIUSession.StartDate = CType(rdrDAC("StartDate"), Date)
			stcCurrentAIUSession.EndDate = CType(rdrDAC("EndDate"), Date)
			stcCurrentAIUSession.EventTypeID = CType(rdrDAC("EventTypeID"), Integer)
			stcCurrentAIUSession.SetupTypeID = CType(rdrDAC("SetupTypeID"), Integer)
			stcCurrentAIUSession.StatusID = CType(rdrDAC("StatusID"), Integer)
			stcCurrentAIUSession.ConflictStatusID = CType(rdrDAC("ConflictStatusID"), Integer)
			stcCurrentAIUSession.GroupID = CType(rdrDAC("GroupID"), Integer)
			stcCurrentAIUSession.GroupName = CType(rdrDAC("GroupName"), String)
			stcCurrentAIUSession.ChangeCounter = CType(rdrDAC("ChangeCounter"), Integer)
			stcCurrentAIUSession.ReservationSourceID = CType(rdrDAC("ReservationSourceID"), Integer)
			stcCurrentAIUSession.UseCrossListStatus = CType(rdrDAC("UseCrossListStatus"), Boolean)
			stcCurrentAIUSession.CrossListStatusID = CType(rdrDAC("CrossListStatusID"), Integer)
			stcCurrentAIUSession.OverrideExistingBookings = CType(rdrDAC("OverrideExistingBookings"), Boolean)
			stcCurrentAIUSession.OverrideConflictStatusID = CType(rdrDAC("OverrideConflictStatusID"), Integer)
		End If

		rdrDAC.Close()
		dac.Dispose()
		dac = Nothing
		prmDAC = Nothing
		rdrDAC = Nothing

	End Sub

	''' <summary>
	''' Returns False when validation fails, True when the procedure reports success, and throws
	''' when it reports zero success. SessionID chooses the edit type: a new object with SessionID 0
	''' is sent as Add, and a loaded one with SessionID 42 is sent as Update.
	''' </summary>
	Public Overrides Function Save() As Boolean

		dac = New Common.DataAccessComponent(True)

		Save = False
		Dim prmDAC As SqlParameterCollection = dac.ParameterCollection
		Dim enuEditType As Common.Constants.EditType
		Dim intSuccess As Integer

		If Validated() = True Then
			If stcCurrentAIUSession.SessionID = 0 Then
				enuEditType = Common.Constants.EditType.Add
			Else
				enuEditType = Common.Constants.EditType.Update
			End If

			prmDAC.Add("@EditType", SqlDbType.Int).Value = enuEditType
			prmDAC.Add("@SessionID", SqlDbType.Int).Value = stcCurrentAIUSession.SessionID
			prmDAC.Add("@SessionCode", SqlDbType.NVarChar).Value = stcCurrentAIUSession.SessionCode
			prmDAC.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentAIUSession.Description
			prmDAC.Add("@StartDate", SqlDbType.DateTime).Value = stcCurrentAIUSession.StartDate
			prmDAC.Add("@EndDate", SqlDbType.DateTime).Value = stcCurrentAIUSession.EndDate
			prmDAC.Add("@EventTypeID", SqlDbType.Int).Value = stcCurrentAIUSession.EventTypeID
			prmDAC.Add("@SetupTypeID", SqlDbType.Int).Value = stcCurrentAIUSession.SetupTypeID
			prmDAC.Add("@StatusID", SqlDbType.Int).Value = stcCurrentAIUSession.StatusID
			prmDAC.Add("@ConflictStatusID", SqlDbType.Int).Value = stcCurrentAIUSession.ConflictStatusID
			prmDAC.Add("@GroupID", SqlDbType.Int).Value = stcCurrentAIUSession.GroupID
			prmDAC.Add("@ReservationSourceID", SqlDbType.Int).Value = stcCurrentAIUSession.ReservationSourceID
			' CInt turns True into -1 and False into 0; the Bit parameter stores any nonzero value
			' as 1.
			prmDAC.Add("@UseCrossListStatus", SqlDbType.Bit).Value = CInt(stcCurrentAIUSession.UseCrossListStatus)
			' The cross-list status is sent only when its flag is on. Otherwise the parameter is
			' left out entirely, so a stale ID typed in earlier is not passed.
			If stcCurrentAIUSession.UseCrossListStatus Then
				prmDAC.Add("@CrossListStatusID", SqlDbType.Int).Value = stcCurrentAIUSession.CrossListStatusID
			End If
			prmDAC.Add("@OverrideExistingBookings", SqlDbType.Bit).Value = CInt(stcCurrentAIUSession.OverrideExistingBookings)
			' Same rule as the cross-list status: the override conflict status goes out only when
			' overriding is switched on.
			If stcCurrentAIUSession.OverrideExistingBookings Then
				prmDAC.Add("@OverrideConflictStatusID", SqlDbType.Int).Value = stcCurrentAIUSession.OverrideConflictStatusID
			End If
			' The counter read by Load lets the procedure refuse the write if the record changed
			' after this object loaded it.
			prmDAC.Add("@ChangeCounter", SqlDbType.Int).Value = stcCurrentAIUSession.ChangeCounter

			Dim rdrDAC As DataTableReader = dac.ExecuteReader(StoredProcedure, prmDAC)

			' If no row comes back, intSuccess keeps its default of 0 and is treated below as a
			' failed save.
			If rdrDAC.Read Then
				intSuccess = CType(rdrDAC("Success"), Integer)
				rdrDAC.Close()
			End If

			dac.Dispose()
			dac = Nothing
			prmDAC = Nothing
			rdrDAC = Nothing

			' Marks the object invalid before throwing, so this path never reaches the False
			' return.
			If intSuccess = 0 Then
				Invalid = True
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
			End If

			Save = True
		Else
			dac.Dispose()
			dac = Nothing
		End If
	End Function

	''' <summary>
	''' Asks the user to confirm first, warning that related reservations go too. If the user
	''' declines, it returns False without calling the database.
	''' </summary>
	Public Overrides Function Delete(intAIUSessionID As Integer) As Boolean

		dac = New Common.DataAccessComponent(True)

		Delete = False
		Dim prmDAC As SqlParameterCollection = dac.ParameterCollection
		Dim strWarning As String = "ALL Reservations related to this Session will be deleted."

		If Common.Globals.Messages.VerifyDelete(Name, strWarning) Then
			prmDAC.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
			prmDAC.Add("@SessionID", SqlDbType.Int).Value = intAIUSessionID
			' A zero result from Execute counts as failure. The component is disposed before
			' throwing because the normal cleanup below is skipped.
			If dac.Execute(StoredProcedure, prmDAC) = 0 Then
				dac.Dispose()
				dac = Nothing
				Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
			End If

			dac.Dispose()
			dac = Nothing
			prmDAC = Nothing
			Delete = True
		Else
			dac.Dispose()
			dac = Nothing
		End If
	End Function

	''' <summary>
	''' Fills Columns only when it is still unset, leaving a schema already set by Load in place. It
	''' passes -9999 as the ID and keeps only the schema, closing the reader without reading rows.
	''' </summary>
	Protected Overrides Sub SetColumns()

		If Columns Is Nothing Then
			Dim prmDAC As SqlParameterCollection = dac.ParameterCollection

			prmDAC.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Load
			prmDAC.Add("@SessionID", SqlDbType.Int).Value = -9999

			Dim rdrDAC As DataTableReader = dac.ExecuteReader(StoredProcedure, prmDAC)
			Columns = dac.GetSchemaTable(StoredProcedure, prmDAC)

			rdrDAC.Close()
			prmDAC = Nothing
		End If
	End Sub

	''' <summary>
	''' Only columns present in the schema are checked, so a field the procedure does not return is
	''' never validated. String fields use the column's ColumnSize as their maximum length.
	''' </summary>
	Public Overrides Function Validated() As Boolean

		Validated = False

		MyBase.Validated()

		For Each drwColumn As DataRow In Columns.Rows

			Select Case drwColumn("ColumnName").ToString
				Case "SessionCode"
					Common.Globals.Functions.ValidateFieldString(stcCurrentAIUSession.SessionCode, "Session Code", True, CType(drwColumn("ColumnSize"), Integer), ErrorList)
				Case "Description"
					Common.Globals.Functions.ValidateFieldString(stcCurrentAIUSession.Description, "Description", True, CType(drwColumn("ColumnSize"), Integer), ErrorList)
				Case "StartDate"
					Common.Globals.Functions.ValidateFieldDate(stcCurrentAIUSession.StartDate, "Start Date", True, ErrorList)
				Case "EndDate"
					Common.Globals.Functions.ValidateFieldDate(stcCurrentAIUSession.EndDate, "End Date", True, ErrorList)
					' Equal start and end pass. A start of 10:00 with an end of 09:00 on the same
					' day adds this error.
					If stcCurrentAIUSession.StartDate > stcCurrentAIUSession.EndDate Then
						ErrorList.Add("End Date must be later than Start Date.")
					End If
				Case "EventTypeID"
					Common.Globals.Functions.ValidateFieldComboBox(stcCurrentAIUSession.EventTypeID, "Event Type", ErrorList)
				Case "SetupTypeID"
					Common.Globals.Functions.ValidateFieldComboBox(stcCurrentAIUSession.SetupTypeID, "Setup Type", ErrorList)
				Case "StatusID"
					Common.Globals.Functions.ValidateFieldComboBox(stcCurrentAIUSession.StatusID, "Status", ErrorList)
				Case "ConflictStatusID"
					' Not required: the value is forced to 0 here instead of being validated.
					' Running Validated therefore changes the data that Save later sends.
					If blnConflictStatusRequired Then
						Common.Globals.Functions.ValidateFieldComboBox(stcCurrentAIUSession.ConflictStatusID, "Conflict Status", ErrorList)
					Else
						stcCurrentAIUSession.ConflictStatusID = 0
					End If
				Case "GroupID"
					Common.Globals.Functions.ValidateFieldComboBox(stcCurrentAIUSession.GroupID, Common.Globals.Variables.TELLERASettings.GroupTitleSingular, ErrorList)
				Case "ReservationSourceID"
					Common.Globals.Functions.ValidateFieldComboBox(stcCurrentAIUSession.ReservationSourceID, "Reservation Source", ErrorList)
				Case "CrossListStatusID"
					' With the flag on, 0 is rejected explicitly in addition to the combo-box
					' check. With it off, nothing is checked, matching Save, which then omits the
					' parameter.
					If stcCurrentAIUSession.UseCrossListStatus Then
						Common.Globals.Functions.ValidateFieldComboBox(stcCurrentAIUSession.CrossListStatusID, "Cross List Status", ErrorList)
						If stcCurrentAIUSession.CrossListStatusID = 0 Then
							ErrorList.Add("Cross List Status cannot be (none).")
						End If
					End If
				Case "OverrideConflictStatusID"
					' Same pattern as the cross-list status, gated by OverrideExistingBookings.
					If stcCurrentAIUSession.OverrideExistingBookings Then
						Common.Globals.Functions.ValidateFieldComboBox(stcCurrentAIUSession.OverrideConflictStatusID, "Override Conflict Status", ErrorList)
						If stcCurrentAIUSession.OverrideConflictStatusID = 0 Then
							ErrorList.Add("Override Conflict Status cannot be (none).")
						End If
					End If
			End Select
			' Called for every schema column, whether or not one of the cases above matched.
			SetSelectedField(CType(drwColumn("ColumnName"), String))
		Next

		' Any error collected, including errors added by the base Validated call, shows the list
		' and leaves the result False.
		If ErrorList.ErrorsExist Then
			ErrorList.Show()
		Else
			Validated = True
		End If
	End Function

End Class
