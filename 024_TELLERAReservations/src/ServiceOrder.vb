' Holds one service order belonging to a booking and moves it to and from the database through a
' single stored procedure, whose @EditType parameter selects load, insert, update or delete. Load
' fills a private structure, the procedure's column schema and the audit fields; Save checks the
' values with Validated, then inserts or updates and compares change counters so a stale copy is
' rejected. Each data call creates its own data access component and disposes it before returning,
' so no connection outlives a call. Only catering and rental service order categories carry serve
' type, times and validation, and only catering carries the three head counts.
Option Explicit On

''' <summary>
''' This is one service order attached to a booking, saved through tellera_RES_ServiceOrder_Edit
''' with a change-counter check.
''' </summary>
Public Class ServiceOrder
	Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region "Structures"
	''' <summary>
	''' All per-order values live in this one structure, so the properties are thin accessors over
	''' it and resetting the structure clears every field at once.
	''' </summary>
	Private Structure stcServiceOrder
		Dim BookingID As Integer
		Dim CategoryID As Integer
		Dim Category As String
		Dim CategoryType As Common.Constants.CategoryType
		Dim ServeTypeID As Integer
		Dim TimeStart As Date
		Dim TimeEnd As Date
		Dim EstimatedCount As Integer
		Dim GuaranteedCount As Integer
		Dim ActualCount As Integer
		Dim Reviewed As Boolean
		Dim StateID As Integer
		Dim MaintainInventory As Boolean
		Dim DefaultTimeInUseMethod As TELLERA.Common.Constants.ResourceBlock
		Dim RoomID As Integer
		Dim DefaultQuantityType As Common.Constants.DefaultQuantityType
		Dim SetupCount As Integer
		Dim UseStates As Boolean
	End Structure
#End Region

#Region "Variables"
	''' <summary>
	''' Both constructors replace this with a fresh, zeroed structure; Load overwrites it field by
	''' field only when a row is found.
	''' </summary>
	Private stcCurrentServiceOrder As stcServiceOrder
	''' <summary>
	''' Shared by Load, Save and Delete, but each of them creates a new instance and sets it back to
	''' Nothing before leaving, so it holds nothing between calls.
	''' </summary>
	Private dac As TELLERA.Common.DataAccessComponent
#End Region

#Region "Properties"
	Public Property BookingID() As Integer
		Get
			Return stcCurrentServiceOrder.BookingID
		End Get
		Set(value As Integer)
			stcCurrentServiceOrder.BookingID = value
		End Set
	End Property

	Public Property CategoryID() As Integer
		Get
			Return stcCurrentServiceOrder.CategoryID
		End Get
		Set(value As Integer)
			stcCurrentServiceOrder.CategoryID = value
		End Set
	End Property

	Public Property Category() As String
		Get
			Return stcCurrentServiceOrder.Category
		End Get
		Set(value As String)
			stcCurrentServiceOrder.Category = value
		End Set
	End Property

	Public Property CategoryType() As TELLERA.Common.Constants.CategoryType
		Get
			Return stcCurrentServiceOrder.CategoryType
		End Get
		Set(value As TELLERA.Common.Constants.CategoryType)
			stcCurrentServiceOrder.CategoryType = value
		End Set
	End Property

	Public Property ServeTypeID() As Integer
		Get
			Return stcCurrentServiceOrder.ServeTypeID
		End Get
		Set(value As Integer)
			stcCurrentServiceOrder.ServeTypeID = value
		End Set
	End Property

	Public Property TimeStart() As Date
		Get
			Return stcCurrentServiceOrder.TimeStart
		End Get
		Set(value As Date)
			stcCurrentServiceOrder.TimeStart = value
		End Set
	End Property

	Public Property TimeEnd() As Date
		Get
			Return stcCurrentServiceOrder.TimeEnd
		End Get
		Set(value As Date)
			stcCurrentServiceOrder.TimeEnd = value
		End Set
	End Property

	Public Property EstimatedCount() As Integer
		Get
			Return stcCurrentServiceOrder.EstimatedCount
		End Get
		Set(value As Integer)
			stcCurrentServiceOrder.EstimatedCount = value
		End Set
	End Property

	Public Property GuaranteedCount() As Integer
		Get
			Return stcCurrentServiceOrder.GuaranteedCount
		End Get
		Set(value As Integer)
			stcCurrentServiceOrder.GuaranteedCount = value
		End Set
	End Property

	Public Property ActualCount() As Integer
		Get
			Return stcCurrentServiceOrder.ActualCount
		End Get
		Set(value As Integer)
			stcCurrentServiceOrder.ActualCount = value
		End Set
	End Property

	Public Property Reviewed() As Boolean
		Get
			Return stcCurrentServiceOrder.Reviewed
		End Get
		Set(value As Boolean)
			stcCurrentServiceOrder.Reviewed = value
		End Set
	End Property

	Public Property StateID() As Integer
		Get
			Return stcCurrentServiceOrder.StateID
		End Get
		Set(value As Integer)
			stcCurrentServiceOrder.StateID = value
		End Set
	End Property

	''' <summary>
	''' These read-only values are set only from the loaded row (UseStates also by the second
	''' constructor) and Save never sends them back to the database.
	''' </summary>
	ReadOnly Property MaintainInventory() As Boolean
		Get
			Return stcCurrentServiceOrder.MaintainInventory
		End Get
	End Property

	ReadOnly Property DefaultTimeInUseMethod() As TELLERA.Common.Constants.ResourceBlock
		Get
			Return stcCurrentServiceOrder.DefaultTimeInUseMethod
		End Get
	End Property

	ReadOnly Property RoomID() As Integer
		Get
			Return stcCurrentServiceOrder.RoomID
		End Get
	End Property

	ReadOnly Property DefaultQuantityType() As Common.Constants.DefaultQuantityType
		Get
			Return stcCurrentServiceOrder.DefaultQuantityType
		End Get
	End Property

	ReadOnly Property SetupCount() As Integer
		Get
			Return stcCurrentServiceOrder.SetupCount
		End Get
	End Property

	ReadOnly Property UseStates() As Boolean
		Get
			Return stcCurrentServiceOrder.UseStates
		End Get
	End Property

	''' <summary>
	''' Filled by Load from the Visitor column; Save does not pass it to the procedure.
	''' </summary>
	Public Property Visitor() As Boolean
#End Region

#Region "Constructors"
	''' <summary>
	''' Passes the object name and the stored procedure name used by every later Load, Save and
	''' Delete call to the base class.
	''' </summary>
	Public Sub New()
		' Set object name and procedure name
		MyBase.New("Booking Detail", "tellera_RES_ServiceOrder_Edit")
		' Create new structure
		stcCurrentServiceOrder = New stcServiceOrder
	End Sub
	''' <summary>
	''' Prepares an unsaved order for a booking; ID is left to the base class, so Save inserts as
	''' long as ID is 0, and StateID starts at the supplied default state.
	''' </summary>
	Public Sub New(intBookingID As Integer, intCategoryID As Integer, intCategoryType As _
	 Common.Constants.CategoryType, strCategory As String, intServiceTypeID As Integer, _
	 ByVal blnUseStates As Boolean, ByVal intDefaultStateID As Integer)
		Me.New()
		stcCurrentServiceOrder.BookingID = intBookingID
		stcCurrentServiceOrder.CategoryID = intCategoryID
		stcCurrentServiceOrder.CategoryType = intCategoryType
		stcCurrentServiceOrder.Category = strCategory
		stcCurrentServiceOrder.ServeTypeID = intServiceTypeID
		stcCurrentServiceOrder.UseStates = blnUseStates
		stcCurrentServiceOrder.StateID = intDefaultStateID
	End Sub
#End Region

#Region "Methods"
	''' <summary>
	''' Reads at most one row for the given ID; if none comes back, the current values stay as they
	''' were and no error is raised.
	''' </summary>
	Overrides Sub Load(ByVal intServiceOrderID As Integer)
		' Create data access component object
		dac = New TELLERA.Common.DataAccessComponent
		' Create parameter collection
		Dim cmdParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

		cmdParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.LoadRecord
		cmdParameters.Add("@ID", SqlDbType.Int).Value = intServiceOrderID

		' Execute command and return data reader
		Dim Reader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, cmdParameters)
		' The schema fetched here is what Validated later loops over, so an order must be loaded
		' before its columns can be validated.
		Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, cmdParameters)

		' Get record information
		If Reader.Read Then
			' Set properties
			Me.ID = CInt(Reader("ID"))
			stcCurrentServiceOrder.BookingID = CInt(Reader("BookingID"))
			stcCurrentServiceOrder.CategoryID = CInt(Reader("CategoryID"))
			stcCurrentServiceOrder.Category = CStr(Reader("Category"))
			stcCurrentServiceOrder.MaintainInventory = CBool(Reader("MaintainInventory"))
			stcCurrentServiceOrder.DefaultTimeInUseMethod = CType(CInt(Reader("DefaultTimeInUseMethod")), TELLERA.Common.Constants.ResourceBlock)
			' The database returns a three-letter code that is mapped onto the enum; an
			' unrecognised code leaves CategoryType unchanged, and anything other than catering or
			' rental service order makes Save skip serve details and Validated skip checks.
			Select Case Reader("CategoryType").ToString
				Case "CAT" : stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.Catering
				Case "RSO" : stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.RentalServiceOrder
				Case "RES" : stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.Reservation
				Case "ACT" : stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.ActivityAttendees
				Case "ATT" : stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.Attendees
				Case "NOT" : stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.ActionItems
				Case "ROM" : stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.Rooms
			End Select
			stcCurrentServiceOrder.ServeTypeID = CInt(Reader("ServeTypeID"))
			' A null time yields Nothing, which CDate turns into Date.MinValue; Save and Validated
			' read that value as no end time.
			stcCurrentServiceOrder.TimeStart = CDate(TELLERA.Common.Globals.Functions.Nz(Reader("TimeStart"), Nothing))
			stcCurrentServiceOrder.TimeEnd = CDate(TELLERA.Common.Globals.Functions.Nz(Reader("TimeEnd"), Nothing))
			stcCurrentServiceOrder.EstimatedCount = CInt(Reader("EstimatedCount"))
			stcCurrentServiceOrder.GuaranteedCount = CInt(Reader("GuaranteedCount"))
			stcCurrentServiceOrder.ActualCount = CInt(Reader("ActualCount"))
			stcCurrentServiceOrder.Reviewed = CBool(Reader("Reviewed"))
			stcCurrentServiceOrder.StateID = CInt(Reader("StateID"))
			stcCurrentServiceOrder.DefaultQuantityType = CType(CInt(Reader("DefaultQuantityType")), Common.Constants.DefaultQuantityType)
			stcCurrentServiceOrder.SetupCount = CInt(Reader("SetupCount"))
			stcCurrentServiceOrder.UseStates = CBool(Reader("UseStates"))
			Visitor = CBool(Reader("Visitor"))
			Me.DateAdded = CStr(Reader("DateAdded"))
			Me.AddedBy = CStr(Reader("AddedBy"))
			Me.DateChanged = CStr(Reader("DateChanged"))
			Me.ChangedBy = CStr(Reader("ChangedBy"))
			' Kept so Save can send it back; the procedure compares it with the stored counter to
			' detect edits made by another user since this load.
			Me.ChangeCounter = CInt(Reader("ChangeCounter"))
		End If

		' Close the reader
		Reader.Close()
		' Dispose of data access component
		dac.Dispose()
		dac = Nothing
		cmdParameters = Nothing
		Reader = Nothing
	End Sub

	''' <summary>
	''' Returns True after a successful insert or update, False when validation fails, and throws
	''' when the database reports nothing saved.
	''' </summary>
	Overrides Function Save() As Boolean
		Dim intReturnValue As Integer

		' Create data access component object
		dac = New TELLERA.Common.DataAccessComponent(True)
		' Create parameter collection
		Dim cmdParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

		' Validate service order
		If Validated() Then
			' Insert is chosen when ID is 0, update otherwise, so the same object can be saved
			' repeatedly once its new ID has been read back.
			Dim intEditType As Integer

			' Get edit type
			If Me.ID = 0 Then intEditType = Common.Constants.EditType.InsertRecord Else intEditType = Common.Constants.EditType.UpdateRecord

			' Add parameters
			cmdParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
			' On insert this sends 0; the procedure hands back the new key in the NextCounter
			' column.
			cmdParameters.Add("@ID", SqlDbType.Int).Value = Me.ID
			'Add Booking
			cmdParameters.Add("@BookingID", SqlDbType.Int).Value = stcCurrentServiceOrder.BookingID
			'Add Category
			cmdParameters.Add("@CategoryID", SqlDbType.Int).Value = stcCurrentServiceOrder.CategoryID
			'Add serve detail
			If stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.Catering OrElse _
			 stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.RentalServiceOrder Then
				' Serve type, start time and end time are sent only for catering and rental
				' service orders; other categories leave these parameters out entirely.
				cmdParameters.Add("@ServeTypeID", SqlDbType.Int).Value = stcCurrentServiceOrder.ServeTypeID
				cmdParameters.Add("@TimeStart", SqlDbType.DateTime).Value = stcCurrentServiceOrder.TimeStart
				' An end time equal to Date.MinValue or to 1/2/1900 is treated as unset and the
				' parameter is omitted, as Validated also does.
				If stcCurrentServiceOrder.TimeEnd <> Date.MinValue AndAlso stcCurrentServiceOrder.TimeEnd <> #1/2/1900# Then
					cmdParameters.Add("@TimeEnd", SqlDbType.DateTime).Value = stcCurrentServiceOrder.TimeEnd
				End If
				' Only catering orders send head counts, so counts held on a rental service order
				' are not written.
				If stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.Catering Then
					cmdParameters.Add("@EstimatedCount", SqlDbType.Int).Value = stcCurrentServiceOrder.EstimatedCount
					cmdParameters.Add("@GuaranteedCount", SqlDbType.Int).Value = stcCurrentServiceOrder.GuaranteedCount
					cmdParameters.Add("@ActualCount", SqlDbType.Int).Value = stcCurrentServiceOrder.ActualCount
				End If
			End If
			'add checkbox
			cmdParameters.Add("@Reviewed", SqlDbType.Bit).Value = stcCurrentServiceOrder.Reviewed
			'add state
			cmdParameters.Add("@StateID", SqlDbType.Int).Value = stcCurrentServiceOrder.StateID

			' Add parameters used to update the change information table
			cmdParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERA.Common.Globals.Variables.TELLERAUser.Name

			' Added for override mode
			cmdParameters.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter
			cmdParameters.Add("@UserID", SqlDbType.Int).Value = TELLERA.Common.Globals.Variables.TELLERAUser.ID
			cmdParameters.Add("@Source", SqlDbType.Int).Value = Common.Constants.NotificationSource.None

			' Declare reader
			Dim Reader As DataTableReader
			' Execute command and return data reader
			Reader = dac.ExecuteReader(Me.StoredProcedure, cmdParameters)

			' Get ID of new record
			If intEditType = Common.Constants.EditType.InsertRecord Then
				' Get return value
				If Reader.Read Then
					' The new key replaces ID at once, so a second Save on this object becomes an
					' update.
					Me.ID = CInt(Reader("NextCounter"))
					Reader.Close()
					' In Visual Basic CInt(True) is -1, so a positive ID gives -1 and a zero ID
					' gives 0; only the 0 case is later treated as a failure.
					intReturnValue = CInt(Me.ID > 0)
				End If
			Else
				' Get return value
				If Reader.Read Then
					' Update success is the procedure's Success column; 0 means the change counter
					' no longer matched. If no row is read at all, the value stays 0 and the same
					' exception follows.
					intReturnValue = CInt(Reader("Success"))
					Reader.Close()
				End If
			End If

			' Dipose of data access component
			dac.Dispose()
			dac = Nothing
			cmdParameters = Nothing
			Reader = Nothing

			' Check return value for success
			If intReturnValue = 0 Then
				' Invalidate caches
				Me.Invalid = True
				' Throw exception
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERA.Common.Globals.Variables.TELLERAException)
			End If

			' Reached only when the return value is nonzero; a zero raises the exception above
			' after marking the object Invalid.
			Save = True ' Return true
		Else
			' Dispose of data access component
			dac.Dispose()
			dac = Nothing
		End If

	End Function

	''' <summary>
	''' Deletes this object's own record without asking the user and with DeleteDeleted switched on.
	''' </summary>
	Overloads Function Delete() As Boolean
		' Call overload delete function
		Return Delete(Me.ID, True, True)
	End Function

	''' <summary>
	''' Deletes by ID but asks the user to confirm first, because forcing is off.
	''' </summary>
	Overrides Function Delete(ByVal intServiceOrderID As Integer) As Boolean
		' Call overload delete function
		Return Delete(intServiceOrderID, False)
	End Function

	''' <summary>
	''' Keeps DeleteDeleted off, so only the forcing choice differs from the single-argument form.
	''' </summary>
	Overloads Function Delete(intServiceOrderID As Integer, blnForceDelete As Boolean) As Boolean
		Return Delete(intServiceOrderID, blnForceDelete, False)
	End Function

	''' <summary>
	''' Returns False when the user declines confirmation, True after a successful delete, and
	''' throws when the procedure reports no rows affected.
	''' </summary>
	Overloads Function Delete(ByVal intServiceOrderID As Integer, ByVal blnForceDelete As _
		 Boolean, ByVal blnDeleteDeleted As Boolean) As Boolean
		Dim boolDeleteSuccessful As Boolean
		Dim drs As DataTableReader
		Dim intReservationID As Integer
		Dim dtReservationStart As Date
		Dim cmdParameters As SqlClient.SqlParameterCollection
		Dim boolUpdateERS As Boolean

		'*************************************************
		' Create data access component object
		dac = New TELLERA.Common.DataAccessComponent(True)
		' Create parameter collection
		cmdParameters = dac.ParameterCollection
		'*************************************************
		If TELLERA.Common.Globals.Variables.TELLERASettings.ExchangeRoomSyncLimit > 0 AndAlso _
		 TELLERA.Common.DataAccessComponent.PatchNumber >= 201705231 Then
			'*************************************************
			'If exchange room resource we need to check the reset sync date later
			cmdParameters.Clear()
			' This lookup runs before confirmation so the reservation ID and GMT start are
			' captured while the order still exists; it runs only when the sync limit is positive
			' and the patch number is at least 201705231.
			cmdParameters.Add("@ServiceOrderID", SqlDbType.Int).Value = intServiceOrderID
			drs = dac.ExecuteReader("tellera_RES_ServiceOrder_CheckUpdateERS", cmdParameters)
			If drs.Read Then
				boolUpdateERS = True
				intReservationID = CInt(drs("ReservationID"))
				dtReservationStart = CDate(drs("GMTStart"))
			End If
			drs.Close()
			drs = Nothing
		End If
		'*************************************************
		If blnForceDelete OrElse TELLERA.Common.Globals.Messages.VerifyDelete(Me.Name) Then
			' The parameter collection is reused from the lookup above, so it is cleared before
			' the delete parameters are added.
			cmdParameters.Clear()
			cmdParameters.Add("@EditType", SqlDbType.Int).Value = _
			  Common.Constants.EditType.DeleteRecord
			cmdParameters.Add("@ID", SqlDbType.Int).Value = intServiceOrderID

			' Add parameters used to update the change information table
			cmdParameters.Add("@User", SqlDbType.NVarChar).Value = _
			  TELLERA.Common.Globals.Variables.TELLERAUser.Name

			' Added for override mode
			cmdParameters.Add("@UserID", SqlDbType.Int).Value = TELLERA.Common.Globals.Variables.TELLERAUser.ID
			cmdParameters.Add("@Source", SqlDbType.Int).Value = Common.Constants.NotificationSource.None

			' The flag is added only when requested; otherwise the procedure receives no
			' @DeleteDeleted parameter at all.
			If blnDeleteDeleted Then
				cmdParameters.Add("@DeleteDeleted", SqlDbType.Bit).Value = 1
			End If

			' Execute command and get return value
			If dac.Execute(Me.StoredProcedure, cmdParameters) = 0 Then
				' The component is disposed here because the exception skips the disposal at the
				' end of the function.
				dac.Dispose()
				dac = Nothing
				Throw New Exception("Delete operation failed.", TELLERA.Common.Globals.Variables.TELLERAException)
			End If
			'****************************************
			If boolUpdateERS Then
				'reset sync date
				Dim list As New List(Of DateTime)
				Dim pam As New PAMUpdate

				' The sync call receives a one-item list holding the start time read before the
				' delete, since the order row is gone by now.
				list.Add(dtReservationStart)
				pam.SyncERSMeeting(intReservationID, list)
			End If
			'****************************************
			boolDeleteSuccessful = True
		End If

		' Dispose of data access component
		dac.Dispose()
		dac = Nothing
		Delete = boolDeleteSuccessful ' Return success status
	End Function

	''' <summary>
	''' Orders outside catering and rental service order always pass; for those two, each schema
	''' column from Load is checked and any errors are shown before returning False.
	''' </summary>
	Overrides Function Validated() As Boolean
		If stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.Catering OrElse stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.RentalServiceOrder Then
			' Validate inherited properties
			MyBase.Validated()

			' Loop through columns validating values
			For Each column As DataRow In Me.Columns.Rows
				Select Case column("ColumnName").ToString
					' The category tests inside these cases repeat the outer condition and are
					' therefore always true here.
					Case "ServeTypeID" : If stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.Catering OrElse stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.RentalServiceOrder Then TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentServiceOrder.ServeTypeID, "Service", Me.ErrorList)
					Case "TimeStart" : If stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.Catering OrElse stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.RentalServiceOrder Then TELLERA.Common.Globals.Functions.ValidateFieldTime(CStr(stcCurrentServiceOrder.TimeStart), "Start Time", True, Me.ErrorList)
					' An unset end time (Date.MinValue or 1/2/1900) is skipped; otherwise it is
					' required only when the schema says the column cannot be null.
					Case "TimeEnd" : If stcCurrentServiceOrder.TimeEnd <> Date.MinValue AndAlso stcCurrentServiceOrder.TimeEnd <> #1/2/1900# Then TELLERA.Common.Globals.Functions.ValidateFieldTime(CStr(stcCurrentServiceOrder.TimeEnd), "End Time", CBool(Not column("AllowDBNull")), Me.ErrorList)
					' Counts are checked against the range 0 to 999999 for both categories,
					' although Save sends them only for catering.
					Case "EstimatedCount" : TELLERA.Common.Globals.Functions.ValidateFieldNumber(stcCurrentServiceOrder.EstimatedCount, "Estimated Count", 0, 999999)
					Case "GuaranteedCount" : TELLERA.Common.Globals.Functions.ValidateFieldNumber(stcCurrentServiceOrder.GuaranteedCount, "Guaranteed Count", 0, 999999)
					Case "ActualCount" : TELLERA.Common.Globals.Functions.ValidateFieldNumber(stcCurrentServiceOrder.ActualCount, "Actual Count", 0, 999999)
					Case "StateID" : If stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.Catering OrElse stcCurrentServiceOrder.CategoryType = Common.Constants.CategoryType.RentalServiceOrder Then TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentServiceOrder.StateID, "State", Me.ErrorList)
				End Select
				' Set selected field
				SetSelectedField(CStr(column("ColumnName")))
			Next

			' Return true if there are no errors
			If Me.ErrorList.ErrorsExist Then Me.ErrorList.Show() Else Validated = True
		Else
			' Any other category returns True without running the base class checks.
			Validated = True
		End If
	End Function
#End Region

End Class
