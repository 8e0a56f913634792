' Keeps one guest web request in a private structure. Load fills that structure from the first
' table returned by a single stored procedure and binds the following tables to DataViews for
' dates, service orders and their details. That one procedure also serves add, change and remove,
' selected by the EditType parameter, while the base class holds the ID, the audit fields and the
' change counter. Save runs Validated first, sends back the ChangeCounter captured by Load, and
' treats a zero result as a conflicting edit. Delete either prompts or is forced. A
' frmWebRequestEdit reference can be attached, but this class only stores and returns it.
Imports System.ComponentModel

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

''' <summary>
''' One guest web request read through the tellera_RES_WebRequest_Edit procedure. Callers can
''' change only StatusID, Notes, GroupID and ReservationID. Save sends StatusID, ReservationID
''' and Notes along with the change counter.
''' </summary>
Public Class WebRequest
	Inherits TELLERAObject

#Region "Structures"
	''' <summary>
	''' Holds every loaded value in one place. The DataView members are created by the constructor,
	''' except UDFs, which Load assigns.
	''' </summary>
	Private Structure stcWebRequest
		Dim WebUser As String
		Dim WebUserID As Integer
		Dim DateRequested As Date
		Dim StartTime As Date
		Dim EndTime As Date
		Dim EventName As String
		Dim EventTypeID As Integer
		Dim EventType As String
		Dim RoomID As Integer
		Dim BuildingViewType As BuildingViewType
		Dim BuildingID As Integer
		Dim Room As String
		Dim Building As String
		Dim RoomType As RoomClassification
		Dim StatusID As Integer
		Dim GroupName As String
		Dim Contact As String
		Dim Phone As String
		Dim Fax As String
		Dim EmailAddress As String
		Dim SetupTypeID As Integer
		Dim SetupType As String
		Dim SetupCount As Integer
		Dim Notes As String
		Dim GroupID As Integer
           ''' <summary>
           ''' Zero means no reservation is linked; Validated refuses status 1 while this is zero.
           ''' </summary>
           Dim ReservationID As Integer
           Dim Dates As DataView
           Dim UDFs As DataView
           Dim ServiceOrders As DataView
           Dim ServiceOrderDetails As DataView
       End Structure
#End Region

#Region "Variables"
	''' <summary>
	''' The single instance behind every property; only StatusID, Notes, GroupID and ReservationID
	''' are written outside Load.
	''' </summary>
	Private stcCurrentWebRequest As stcWebRequest
	''' <summary>
	''' Created fresh by each Load, Save and Delete, and set back to Nothing on their normal paths.
	''' </summary>
	Private dac As TELLERA.Common.DataAccessComponent
	''' <summary>
	''' Nothing until SetWebRequestForm is called.
	''' </summary>
	Private frmWebRequest As frmWebRequestEdit
#End Region

#Region "Properties"
	Public ReadOnly Property WebUser() As String
		Get
			Return stcCurrentWebRequest.WebUser
		End Get
	End Property

	Public ReadOnly Property WebUserID() As Integer
		Get
			Return stcCurrentWebRequest.WebUserID
		End Get
	End Property

	Public ReadOnly Property DateRequested() As Date
		Get
			Return Me.stcCurrentWebRequest.DateRequested
		End Get
	End Property

	Public ReadOnly Property StartTime() As Date
		Get
			Return Me.stcCurrentWebRequest.StartTime
		End Get
	End Property

	Public ReadOnly Property EndTime() As Date
		Get
			Return Me.stcCurrentWebRequest.EndTime
		End Get
	End Property

	Public ReadOnly Property EventName() As String
		Get
			Return Me.stcCurrentWebRequest.EventName
		End Get
	End Property

	Public ReadOnly Property EventTypeID() As Integer
		Get
			Return Me.stcCurrentWebRequest.EventTypeID
		End Get
	End Property

	Public ReadOnly Property EventType() As String
		Get
			Return Me.stcCurrentWebRequest.EventType
		End Get
	End Property

	Public ReadOnly Property RoomID() As Integer
		Get
			Return Me.stcCurrentWebRequest.RoomID
		End Get
	End Property

	Public ReadOnly Property BuildingID() As Integer
		Get
			Return Me.stcCurrentWebRequest.BuildingID
		End Get
	End Property

	Public ReadOnly Property BuildingViewType() As BuildingViewType
		Get
			Return Me.stcCurrentWebRequest.BuildingViewType
		End Get
	End Property

	Public ReadOnly Property Room() As String
		Get
			Return Me.stcCurrentWebRequest.Room
		End Get
	End Property

	Public ReadOnly Property Building() As String
		Get
			Return Me.stcCurrentWebRequest.Building
		End Get
	End Property

	''' <summary>
	''' The setter accepts any value; the combo-box check and the approval rule run only in
	''' Validated.
	''' </summary>
	Public Property StatusID() As Integer
		Get
			Return Me.stcCurrentWebRequest.StatusID
		End Get
		Set(ByVal value As Integer)
			Me.stcCurrentWebRequest.StatusID = value
		End Set
	End Property

	Public ReadOnly Property GroupName() As String
		Get
			Return Me.stcCurrentWebRequest.GroupName
		End Get
	End Property

	Public ReadOnly Property Contact() As String
		Get
			Return Me.stcCurrentWebRequest.Contact
		End Get
	End Property

	Public ReadOnly Property Phone() As String
		Get
			Return Me.stcCurrentWebRequest.Phone
		End Get
	End Property

	Public ReadOnly Property Fax() As String
		Get
			Return Me.stcCurrentWebRequest.Fax
		End Get
	End Property

	Public ReadOnly Property EmailAddress() As String
		Get
			Return Me.stcCurrentWebRequest.EmailAddress
		End Get
	End Property

	Public ReadOnly Property SetupTypeID() As Integer
		Get
			Return Me.stcCurrentWebRequest.SetupTypeID
		End Get
	End Property

	Public ReadOnly Property SetupType() As String
		Get
			Return Me.stcCurrentWebRequest.SetupType
		End Get
	End Property

	Public ReadOnly Property SetupCount() As Integer
		Get
			Return Me.stcCurrentWebRequest.SetupCount
		End Get
	End Property


	Public Property Notes() As String
		Get
			Return Me.stcCurrentWebRequest.Notes
		End Get
		Set(ByVal value As String)
			Me.stcCurrentWebRequest.Notes = value
		End Set
	End Property

	Public Property GroupID() As Integer
		Get
			Return Me.stcCurrentWebRequest.GroupID
		End Get
		Set(ByVal intValue As Integer)
			Me.stcCurrentWebRequest.GroupID = intValue
		End Set
	End Property

	''' <summary>
	''' Must be nonzero before StatusID 1 passes validation.
	''' </summary>
	Public Property ReservationID() As Integer
		Get
			Return Me.stcCurrentWebRequest.ReservationID
		End Get
		Set(ByVal intValue As Integer)
			Me.stcCurrentWebRequest.ReservationID = intValue
		End Set
	End Property

	Public ReadOnly Property Dates() As DataView
		Get
			Return Me.stcCurrentWebRequest.Dates
		End Get
	End Property

	''' <summary>
	''' Nothing until Load runs, because the constructor creates no view for it.
	''' </summary>
	Public ReadOnly Property UDFs() As DataView
		Get
			Return Me.stcCurrentWebRequest.UDFs
		End Get
	End Property

	''' <summary>
	''' Returns whatever SetWebRequestForm stored, or Nothing.
	''' </summary>
	Public ReadOnly Property WebRequestForm() As frmWebRequestEdit
		Get
			Return Me.frmWebRequest
		End Get
	End Property

	Public ReadOnly Property RoomType() As RoomClassification
		Get
			Return Me.stcCurrentWebRequest.RoomType
		End Get
	End Property

	Public ReadOnly Property ServiceOrders() As DataView
		Get
			Return Me.stcCurrentWebRequest.ServiceOrders
		End Get
	End Property

	Public ReadOnly Property ServiceOrderDetails() As DataView
		Get
			Return Me.stcCurrentWebRequest.ServiceOrderDetails
		End Get
	End Property
#End Region

#Region "Constructor"
	''' <summary>
	''' The base name "Guest Request" is what Delete passes to VerifyDelete, and the procedure name
	''' is used by Load, Save and Delete alike.
	''' </summary>
	Public Sub New()
		MyBase.New("Guest Request", "tellera_RES_WebRequest_Edit")
		Me.stcCurrentWebRequest = New stcWebRequest()
           ' AllowNew and AllowDelete are False, so rows cannot be added or removed through these
           ' views; AllowEdit keeps its default of True.
           Me.stcCurrentWebRequest.Dates = New DataView()
           With Me.stcCurrentWebRequest.Dates
               .AllowNew = False
               .AllowDelete = False
           End With
           Me.stcCurrentWebRequest.ServiceOrders = New DataView()
           With Me.stcCurrentWebRequest.ServiceOrders
               .AllowNew = False
               .AllowDelete = False
           End With
           Me.stcCurrentWebRequest.ServiceOrderDetails = New DataView()
           With Me.stcCurrentWebRequest.ServiceOrderDetails
               .AllowNew = False
               .AllowDelete = False
           End With
       End Sub
#End Region

#Region "Methods"
	''' <summary>
	''' Reads result tables in a fixed order: 0 holds the header row, 1 the dates, 2 the service
	''' orders and 3 their details. If table 0 has no rows, Rows(0) throws before any field is set.
	''' </summary>
	Public Overrides Sub Load(ByVal intWebRequestID As Integer)
		Me.dac = New TELLERA.Common.DataAccessComponent()
		Dim pc As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection
		pc.Add("@EditType", SqlDbType.Int).Value = EditType.Retrieve
		pc.Add("@ID", SqlDbType.Int).Value = intWebRequestID
		Dim ds As DataSet = Me.dac.RetrieveDataset(MyBase.StoredProcedure, pc)
		Dim dt As DataTable = ds.Tables(0)
		Dim dr As DataRow = dt.Rows(0)
		' Set before the UDF lookup further down, which reads MyBase.ID.
		MyBase.ID = dr("ID")
		With Me.stcCurrentWebRequest
			' Nz supplies a default for DBNull: String.Empty for text, 0 for most IDs and counts.
			.DateRequested = Nz(dr("DateRequested"), Nothing)
			.WebUser = Nz(dr("WebUser"), String.Empty)
			.WebUserID = Nz(dr("WebUserID"), 0)
			.StartTime = Nz(dr("StartTime"), Nothing)
			.EndTime = Nz(dr("EndTime"), Nothing)
			.EventName = Nz(dr("EventName"), String.Empty)
			.EventTypeID = Nz(dr("EventTypeID"), 0)
			.EventType = Nz(dr("EventType"), String.Empty)
			' RoomID and BuildingID fall back to -1 rather than 0 when null.
			.RoomID = Nz(dr("RoomID"), -1)
			' A null view type falls back to BuildingViewType.Standard.
			.BuildingViewType = Nz(dr("BuildingViewType"), CType(BuildingViewType.Standard, BuildingViewType))
			.BuildingID = Nz(dr("BuildingID"), -1)
			.Room = Nz(dr("Room"), String.Empty)
			.Building = Nz(dr("Building"), String.Empty)
			.RoomType = Nz(dr("RoomType"), 0)
			.StatusID = Nz(dr("StatusID"), 0)
			.GroupName = Nz(dr("GroupName"), String.Empty)
			.Contact = Nz(dr("Contact"), String.Empty)
			.Phone = Nz(dr("Phone"), String.Empty)
			.Fax = Nz(dr("Fax"), String.Empty)
			.EmailAddress = Nz(dr("EmailAddress"), String.Empty)
			.SetupTypeID = Nz(dr("SetupTypeID"), 0)
			.SetupType = Nz(dr("SetupType"), String.Empty)
			.SetupCount = Nz(dr("SetupCount"), 0)
			.Notes = Nz(dr("Notes"), String.Empty)
               .GroupID = Nz(dr("GroupID"), 0)
               .ReservationID = Nz(dr("ReservationID"), 0)
           End With
		' Audit values are read without Nz, unlike the fields above.
		MyBase.DateAdded = dr("DateAdded")
		MyBase.AddedBy = dr("AddedBy")
		MyBase.DateChanged = dr("DateChanged")
		MyBase.ChangedBy = dr("ChangedBy")
		' Save sends this counter back to the procedure with the change.
		MyBase.ChangeCounter = dr("ChangeCounter")
		With Me.stcCurrentWebRequest
               ' Dates is bound to the returned table itself, while the next two views get copies.
               .Dates.Table = ds.Tables(1)
               .Dates.Sort = "Date"
               ' Copy gives each table no owning DataSet, so both can be renamed "Data" without
               ' the duplicate-name error two tables in one DataSet would raise.
               .ServiceOrders.Table = ds.Tables(2).Copy
               .ServiceOrders.Table.TableName = "Data"
               .ServiceOrders.Sort = "Description"
               .ServiceOrderDetails.Table = ds.Tables(3).Copy
               .ServiceOrderDetails.Table.TableName = "Data"
               .ServiceOrderDetails.Sort = "Description"
               ' Uses the ID assigned from the header row above.
               .UDFs = TELLERA.Common.LocalList.UserDefinedFields(ParentType.WebRequest, MyBase.ID)
           End With
           Me.dac.Dispose()
           Me.dac = Nothing
           pc = Nothing
           ds.Dispose()
		ds = Nothing
		dt.Dispose()
		dr = Nothing
	End Sub

	''' <summary>
	''' Returns True on success, throws when the procedure reports failure, and returns False
	''' without calling the procedure when Validated fails.
	''' </summary>
	Public Overrides Function Save() As Boolean
		Me.dac = New TELLERA.Common.DataAccessComponent(True)
		Dim pc As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection
		If Me.Validated Then
			Dim intEditType As Integer
			' An ID of 0 marks an unsaved request, so it is sent as an Add; any other ID is sent
			' as a Change.
			If MyBase.ID = 0 Then
				intEditType = EditType.Add
			Else
				intEditType = EditType.Change
			End If
			pc.Add("@EditType", SqlDbType.Int).Value = intEditType
			pc.Add("@ID", SqlDbType.Int).Value = MyBase.ID
			pc.Add("@StatusID", SqlDbType.Int).Value = Me.stcCurrentWebRequest.StatusID
			pc.Add("@ReservationID", SqlDbType.Int).Value = Me.stcCurrentWebRequest.ReservationID
			pc.Add("@Notes", SqlDbType.NVarChar).Value = Me.stcCurrentWebRequest.Notes
			pc.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
			pc.Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter
			Dim drReader As DataTableReader = Me.dac.ExecuteReader(MyBase.StoredProcedure, pc)
			Dim intSuccess As Integer
			' Add reads the new key from NextCounter; Change reads a Success flag instead.
			If intEditType = EditType.Add Then
				If drReader.Read Then
					MyBase.ID = drReader("NextCounter")
					drReader.Close()
					' CInt of a Boolean gives -1 for True, so a new ID of 57 yields -1 (nonzero,
					' success), while an ID of 0 yields 0.
					intSuccess = CInt(MyBase.ID > 0)
				End If
			Else
				' If the reader returns no row, intSuccess stays 0 and the conflict exception
				' below is raised.
				If drReader.Read Then
					intSuccess = drReader("Success")
					drReader.Close()
				End If
			End If
               Me.dac.Dispose()
               Me.dac = Nothing
               pc = Nothing
               drReader = Nothing
               ' Marks the object invalid before throwing, so the caller can tell that its
               ' in-memory copy no longer matches the stored one.
               If intSuccess = 0 Then
                   MyBase.Invalid = True
                   Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
               End If
               Return True
		End If
	End Function

	''' <summary>
	''' The non-forced path always asks the user through VerifyDelete first.
	''' </summary>
	Public Overrides Function Delete(ByVal intWebRequestID As Integer) As Boolean
		Return Me.Delete(intWebRequestID, False)
	End Function

	''' <summary>
	''' Deletes by the ID argument, not by MyBase.ID. Passing True skips the confirmation prompt.
	''' </summary>
	Public Overloads Function Delete(ByVal intWebRequestID As Integer, ByVal blnForceDelete As Boolean) As Boolean
		Me.dac = New TELLERA.Common.DataAccessComponent(True)
		Dim pc As SqlClient.SqlParameterCollection = Me.dac.ParameterCollection
		' VerifyDelete receives MyBase.Name, which the constructor set to "Guest Request".
		If blnForceDelete OrElse VerifyDelete(MyBase.Name) Then
			pc.Add("@EditType", SqlDbType.Int).Value = EditType.Remove
			pc.Add("@ID", SqlDbType.Int).Value = intWebRequestID
			' A zero return from Execute is reported as a failed delete by throwing.
			Dim intSuccess As Integer = Me.dac.Execute(MyBase.StoredProcedure, pc)
			If intSuccess = 0 Then
				Throw New Exception("Delete operation failed.", TELLERAException)
			Else
				Return True
			End If
		Else
               ' When the user declines, the function returns its default value, False.
               Me.dac.Dispose()
               Me.dac = Nothing
               pc = Nothing
           End If
	End Function

       ''' <summary>
       ''' Collects errors into MyBase.ErrorList, shows them if there are any, and returns True only
       ''' when the list is empty; otherwise it returns False.
       ''' </summary>
       Public Overloads Overrides Function Validated() As Boolean

           MyBase.Validated()

		' Walks the column metadata rows held by the base class; only the StatusID column has
		' rules here.
		For Each dr As DataRow In MyBase.Columns.Rows
               Select Case dr("ColumnName").ToString
                   Case "StatusID"
                       ValidateFieldComboBox(Me.stcCurrentWebRequest.StatusID, "Status", MyBase.ErrorList)
                       ' Example: StatusID 1 with ReservationID 0 adds an error; the same status
                       ' with ReservationID 42 passes this rule.
                       If Me.stcCurrentWebRequest.StatusID = 1 AndAlso Me.stcCurrentWebRequest.ReservationID = 0 Then
                           Me.ErrorList.Add("Status cannot be set to 'Approved' until this web request has been processed.")
                       End If
               End Select

               ' Called for every column, whether or not that column has rules.
               MyBase.SetSelectedField(dr("ColumnName"))
           Next

           If MyBase.ErrorList.ErrorsExist Then
               MyBase.ErrorList.Show()
           Else
               Return True
           End If
       End Function
#End Region

#Region "Custom Methods"
	''' <summary>
	''' Stores the form reference so that WebRequestForm can hand it back to callers.
	''' </summary>
	Public Sub SetWebRequestForm(ByRef frm As frmWebRequestEdit)
		Me.frmWebRequest = frm
	End Sub
#End Region

End Class
