' Loads, validates, saves and deletes a single group record through the base object's stored
' procedure. Scalar values are held in one private structure, and the child lists (calculations,
' billing references, PO numbers, web users) are held in DataViews. Load fills the structure and
' the display-name fields from one reader row, stores the procedure's schema in Columns, then
' fetches each child list for the group's ID. A full Save first runs Validated, which walks that
' Columns schema, then writes the group row, treats a zero result as a concurrency conflict, and
' finally writes the edited rows of each child list on the same data access component. EditMode
' lets a caller save only calculations or only web users, skipping validation and the group row.
Imports System.Data.SqlClient
Imports TELLERA.Common.Globals.Functions

''' <summary>
''' Extends the shared base object, whose ID, Active, ChangeCounter, ErrorList, StoredProcedure and
''' Columns members this class reads and sets. The base constructor receives the singular group
''' title and the edit procedure name.
''' </summary>
Public Class Group
	Inherits Common.BaseObjects.TELLERAObject

	''' <summary>
	''' Group Properties
	''' </summary>
	''' <remarks></remarks>
	Private stcCurrentGroup As stcGroup = New stcGroup
	''' <summary>
	''' Created fresh by Load, Save and Delete, and read by the private Save helpers through its
	''' ParameterCollection. Those helpers therefore only work while Save holds a live instance.
	''' </summary>
	Private dac As Common.DataAccessComponent
	''' <summary>
	''' These string fields hold display names that Load reads alongside the matching IDs. Save
	''' never sends them, so setting one does not change the stored record.
	''' </summary>
	Private _GroupType As String
	Private _DefaultContact As String
	Private _PricingPlan As String
	Private _Account As String
	Private _PaymentType As String
	Private _Salesperson As String
	Private _EventCoordinator As String
	Private _SalesCategory As String

	''' <summary>
	''' Chooses what Save writes. Group validates and saves everything. CalculationsOnly and
	''' WebUsersOnly each save one child list and skip both validation and the group row.
	''' </summary>
	Public Enum GroupEditMode
		Group
		CalculationsOnly
		WebUsersOnly
	End Enum

#Region " Stucture "
	''' <summary>
	''' Group Structure
	''' </summary>
	''' <remarks></remarks>
	Private Structure stcGroup
		Dim GroupName As String
		Dim Address1 As String
		Dim Address2 As String
		Dim City As String
		Dim State As String
		Dim ZipCode As String
		Dim Country As String
		Dim GroupTypeID As Integer
		Dim EmailAddress As String
		Dim URL As String
		Dim InternationalFormat As Boolean
		Dim DefineContacts As Boolean
		Dim ContactID As Integer
		Dim Phone As String
		Dim Fax As String
		Dim ProximityCode As String
		Dim RatePlanID As Integer
		Dim AccountID As Integer
		Dim BillingReference As String
		Dim PayTypeID As Integer
		Dim SalesRepID As Integer
		Dim EventCoordID As Integer
		Dim SalesCategoryID As Integer
		Dim GroupStatusID As Common.Constants.GroupStatus
		Dim ExternalReference As String
		Dim VIP As Boolean
		Dim PhoneLabel As String
		Dim FaxLabel As String
		Dim PONumber As String
		Dim UserID As String
		Dim PersonnelNumber As String
		Dim BadgeNumber As String
		Dim NetworkID As String
		''' <summary>
		''' The three DataViews are filtered in place by the Save helpers, so after a save each
		''' RowFilter stays set to that helper's edited-row filter.
		''' </summary>
		Dim Calculations As DataView
		Dim BillingReferences As DataView
		Dim PONumbers As DataView
	End Structure
#End Region

	Public Property GroupName() As String
		Get
			Return stcCurrentGroup.GroupName
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.GroupName = Value
		End Set
	End Property
	Public Property Address1() As String
		Get
			Return stcCurrentGroup.Address1
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.Address1 = Value
		End Set
	End Property
	Public Property Address2() As String
		Get
			Return stcCurrentGroup.Address2
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.Address2 = Value
		End Set
	End Property
	Public Property City() As String
		Get
			Return stcCurrentGroup.City
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.City = Value
		End Set
	End Property
	Public Property State() As String
		Get
			Return stcCurrentGroup.State
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.State = Value
		End Set
	End Property
	Public Property ZipCode() As String
		Get
			Return stcCurrentGroup.ZipCode
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.ZipCode = Value
		End Set
	End Property
	Public Property Country() As String
		Get
			Return stcCurrentGroup.Country
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.Country = Value
		End Set
	End Property
	Public Property GroupTypeID() As Integer
		Get
			Return stcCurrentGroup.GroupTypeID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentGroup.GroupTypeID = Value
		End Set
	End Property
	Public Property EmailAddress() As String
		Get
			Return stcCurrentGroup.EmailAddress
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.EmailAddress = Value
		End Set
	End Property
	Public Property URL() As String
		Get
			Return stcCurrentGroup.URL
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.URL = Value
		End Set
	End Property
	Public Property InternationalFormat() As Boolean
		Get
			Return stcCurrentGroup.InternationalFormat
		End Get
		Set(ByVal Value As Boolean)
			stcCurrentGroup.InternationalFormat = Value
		End Set
	End Property
	Public Property DefineContacts() As Boolean
		Get
			Return stcCurrentGroup.DefineContacts
		End Get
		Set(ByVal Value As Boolean)
			stcCurrentGroup.DefineContacts = Value
		End Set
	End Property
	Public Property ContactID() As Integer
		Get
			Return stcCurrentGroup.ContactID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentGroup.ContactID = Value
		End Set
	End Property
	Public Property Phone() As String
		Get
			Return stcCurrentGroup.Phone
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.Phone = Value
		End Set
	End Property
	Public Property Fax() As String
		Get
			Return stcCurrentGroup.Fax
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.Fax = Value
		End Set
	End Property
	Public Property ProximityCode() As String
		Get
			Return stcCurrentGroup.ProximityCode
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.ProximityCode = Value
		End Set
	End Property
	Public Property RatePlanID() As Integer
		Get
			Return stcCurrentGroup.RatePlanID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentGroup.RatePlanID = Value
		End Set
	End Property
	Public Property AccountID() As Integer
		Get
			Return stcCurrentGroup.AccountID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentGroup.AccountID = Value
		End Set
	End Property
	Public Property BillingReference() As String
		Get
			Return stcCurrentGroup.BillingReference
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.BillingReference = Value
		End Set
	End Property
	Public Property PayTypeID() As Integer
		Get
			Return stcCurrentGroup.PayTypeID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentGroup.PayTypeID = Value
		End Set
	End Property
	Public Property SalesRepID() As Integer
		Get
			Return stcCurrentGroup.SalesRepID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentGroup.SalesRepID = Value
		End Set
	End Property
	Public Property EventCoordID() As Integer
		Get
			Return stcCurrentGroup.EventCoordID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentGroup.EventCoordID = Value
		End Set
	End Property
	Public Property SalesCategoryID() As Integer
		Get
			Return stcCurrentGroup.SalesCategoryID
		End Get
		Set(ByVal Value As Integer)
			stcCurrentGroup.SalesCategoryID = Value
		End Set
	End Property
	Public Property GroupStatusID() As Common.Constants.GroupStatus
		Get
			Return stcCurrentGroup.GroupStatusID
		End Get
		Set(ByVal Value As Common.Constants.GroupStatus)
			stcCurrentGroup.GroupStatusID = Value
		End Set
	End Property
	Public Property ExternalReference() As String
		Get
			Return stcCurrentGroup.ExternalReference
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.ExternalReference = Value
		End Set
	End Property
	Public Property VIP() As Boolean
		Get
			Return stcCurrentGroup.VIP
		End Get
		Set(ByVal Value As Boolean)
			stcCurrentGroup.VIP = Value
		End Set
	End Property
	Public Property PhoneLabel() As String
		Get
			Return stcCurrentGroup.PhoneLabel
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.PhoneLabel = Value
		End Set
	End Property
	Public Property FaxLabel() As String
		Get
			Return stcCurrentGroup.FaxLabel
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.FaxLabel = Value
		End Set
	End Property
	Public Property PONumber() As String
		Get
			Return stcCurrentGroup.PONumber
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.PONumber = Value
		End Set
	End Property
	Public Property UserID() As String
		Get
			Return stcCurrentGroup.UserID
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.UserID = Value
		End Set
	End Property
	Public Property PersonnelNumber() As String
		Get
			Return stcCurrentGroup.PersonnelNumber
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.PersonnelNumber = Value
		End Set
	End Property
	Public Property BadgeNumber() As String
		Get
			Return stcCurrentGroup.BadgeNumber
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.BadgeNumber = Value
		End Set
	End Property
	Public Property NetworkID() As String
		Get
			Return stcCurrentGroup.NetworkID
		End Get
		Set(ByVal Value As String)
			stcCurrentGroup.NetworkID = Value
		End Set
	End Property
	Public Property GroupType() As String
		Get
			Return _GroupType
		End Get
		Set(ByVal Value As String)
			_GroupType = Value
		End Set
	End Property
	Public Property DefaultContact() As String
		Get
			Return _DefaultContact
		End Get
		Set(ByVal Value As String)
			_DefaultContact = Value
		End Set
	End Property
	Public Property PricingPlan() As String
		Get
			Return _PricingPlan
		End Get
		Set(ByVal Value As String)
			_PricingPlan = Value
		End Set
	End Property
	Public Property Account() As String
		Get
			Return _Account
		End Get
		Set(ByVal Value As String)
			_Account = Value
		End Set
	End Property
	Public Property PaymentType() As String
		Get
			Return _PaymentType
		End Get
		Set(ByVal Value As String)
			_PaymentType = Value
		End Set
	End Property
	Public Property Salesperson() As String
		Get
			Return _Salesperson
		End Get
		Set(ByVal Value As String)
			_Salesperson = Value
		End Set
	End Property
	Public Property EventCoordinator() As String
		Get
			Return _EventCoordinator
		End Get
		Set(ByVal Value As String)
			_EventCoordinator = Value
		End Set
	End Property
	Public Property SalesCategory() As String
		Get
			Return _SalesCategory
		End Get
		Set(ByVal Value As String)
			_SalesCategory = Value
		End Set
	End Property
	''' <summary>
	''' Starts as Group, the enum's first member, so a new instance does a full validated save
	''' unless a caller changes it.
	''' </summary>
	Public Property EditMode() As GroupEditMode

	''' <summary>
	''' DisplayOnWeb and the web user list sit outside the structure but are loaded and saved
	''' together with it.
	''' </summary>
	Private _DisplayOnWeb As Boolean

	Public Property DisplayOnWeb() As Boolean
		Get
			Return _DisplayOnWeb
		End Get
		Set(value As Boolean)
			_DisplayOnWeb = value
		End Set
	End Property

	''' <summary>
	''' Returns data regarding the calculations assoicated with the group
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Property Calculations() As DataView
		Get
			Return stcCurrentGroup.Calculations
		End Get
		Set(ByVal Value As DataView)
			stcCurrentGroup.Calculations = Value
		End Set
	End Property
	Public Property BillingReferences() As DataView
		Get
			Return stcCurrentGroup.BillingReferences
		End Get
		Set(ByVal Value As DataView)
			stcCurrentGroup.BillingReferences = Value
		End Set
	End Property
	Public Property PONumbers() As DataView
		Get
			Return stcCurrentGroup.PONumbers
		End Get
		Set(ByVal Value As DataView)
			stcCurrentGroup.PONumbers = Value
		End Set
	End Property

	''' <summary>
	''' Web user selections for the group; SaveWebUsers writes only the rows whose Selected value
	''' was toggled.
	''' </summary>
	Private _WebUsers As DataView

	Public Property WebUsers As DataView
		Get
			Return _WebUsers
		End Get
		Set(ByVal value As DataView)
			_WebUsers = value
		End Set
	End Property

	''' <summary>
	''' Public constructor
	''' </summary>
	''' <remarks></remarks>
	Sub New()
		' The base object is given the configured singular group title and the group edit
		' procedure, which Load, Save and Delete all call through StoredProcedure.
		MyBase.New(Common.Globals.Variables.TELLERASettings.GroupTitleSingular, "tellera_RES_Group_Edit")
		' New groups start web-visible, active and with Active status. The rate plan, address
		' format, contact requirement, country and both phone labels come from global settings.
		DisplayOnWeb = True
		Active = True
		With stcCurrentGroup
			.GroupStatusID = Common.Constants.GroupStatus.Active
			.ContactID = -1
			.RatePlanID = Common.Globals.Variables.TELLERASettings.DefaultGroupRatePlanID
			.InternationalFormat = Common.Globals.Variables.TELLERASettings.AddressFormatDefaultToInternational
			.DefineContacts = Common.Globals.Variables.TELLERASettings.DefaultRequireContact
			.Country = Common.Globals.Variables.TELLERASettings.DefaultCountry
			.PhoneLabel = Common.Globals.Variables.TELLERASettings.DefaultPhone1Label
			.FaxLabel = Common.Globals.Variables.TELLERASettings.DefaultPhone2Label
			If .DefineContacts Then .ContactID = 0
			' Parent ID 0 fetches the calculation list before the group has an ID.
			' SaveCalculations later writes the selected rows under the ID that Save assigns.
			.Calculations = Common.List.Calculations(Common.Constants.CalculationParentType.Group, 0)
		End With
		' Web users are listed for group 0 with empty filter strings, capped at the current user's
		' WebUserNumberOfRecords setting.
		WebUsers = Common.List.GroupWebUsers(0, String.Empty, String.Empty, Common.Globals.Variables.TELLERAUser.WebUserNumberOfRecords)
	End Sub

	''' <summary>
	''' Public overridable method for loading data
	''' </summary>
	''' <param name="intGroupID"></param>
	''' <remarks></remarks>
	Public Overrides Sub Load(ByVal intGroupID As Integer)
		' Load reads one group row, its schema and its child lists. The data access component is
		' created here and disposed at the end.
		dac = New Common.DataAccessComponent
		Dim pc As SqlParameterCollection = dac.ParameterCollection
		' EditType Load together with the group ID asks the shared edit procedure for a single
		' row.
		pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Load
		pc.Add("@ID", SqlDbType.Int).Value = intGroupID
		Dim dtr As DataTableReader
		dtr = dac.ExecuteReader(StoredProcedure, pc)
		' Columns receives the procedure's schema. Validated iterates its rows for each column's
		' name, AllowDBNull and ColumnSize, so Columns must be set before a full Save.
		Columns = dac.GetSchemaTable(StoredProcedure, pc)
		With stcCurrentGroup
			' If no row comes back, the structure, ID and display fields keep their previous
			' values, and only the child lists below are fetched again.
			If dtr.Read Then
				' Values converted with plain CInt, CBool or CStr have no null fallback, so the
				' procedure must return a value for each of them. Strings wrapped in Nz are given
				' String.Empty as their fallback.
				ID = CInt(dtr.Item("ID"))
				.GroupName = CStr(Nz(dtr.Item("GroupName"), String.Empty))
				.Address1 = CStr(Nz(dtr.Item("Address1"), String.Empty))
				.Address2 = CStr(Nz(dtr.Item("Address2"), String.Empty))
				.City = CStr(Nz(dtr.Item("City"), String.Empty))
				.State = CStr(Nz(dtr.Item("State"), String.Empty))
				.ZipCode = CStr(Nz(dtr.Item("ZipCode"), String.Empty))
				.Country = CStr(Nz(dtr.Item("Country"), String.Empty))
				.GroupTypeID = CInt(dtr.Item("GroupTypeID"))
				.EmailAddress = CStr(Nz(dtr.Item("EmailAddress"), String.Empty))
				.URL = CStr(Nz(dtr.Item("URL"), String.Empty))
				.InternationalFormat = CBool(dtr.Item("InternationalFormat"))
				.DefineContacts = CBool(dtr.Item("DefineContacts"))
				.ContactID = CInt(dtr.Item("ContactID"))
				.Phone = CStr(Nz(dtr.Item("Phone"), String.Empty))
				.Fax = CStr(Nz(dtr.Item("Fax"), String.Empty))
				.ProximityCode = CStr(Nz(dtr.Item("ProximityCode"), String.Empty))
				.RatePlanID = CInt(dtr.Item("RatePlanID"))
				.AccountID = CInt(dtr.Item("AccountID"))
				.BillingReference = CStr(Nz(dtr.Item("BillingReference"), String.Empty))
				.PayTypeID = CInt(dtr.Item("PayTypeID"))
				.SalesRepID = CInt(dtr.Item("SalesRepID"))
				.EventCoordID = CInt(dtr.Item("EventCoordID"))
				.SalesCategoryID = CInt(dtr.Item("SalesCategoryID"))
				.GroupStatusID = CType(CInt(dtr.Item("GroupStatusID")), Common.Constants.GroupStatus)
				.ExternalReference = CStr(Nz(dtr.Item("ExternalReference"), String.Empty))
				' Unlike the other strings, the phone and fax labels are converted without Nz.
				.PhoneLabel = CStr(dtr.Item("PhoneLabel"))
				.FaxLabel = CStr(dtr.Item("FaxLabel"))
				.PONumber = CStr(Nz(dtr.Item("PONumber"), String.Empty))
				.UserID = CStr(Nz(dtr.Item("UserID"), String.Empty))
				.PersonnelNumber = CStr(Nz(dtr.Item("PersonnelNumber"), String.Empty))
				.BadgeNumber = CStr(Nz(dtr.Item("BadgeNumber"), String.Empty))
				.NetworkID = CStr(Nz(dtr.Item("NetworkID"), String.Empty))
				' DisplayOnWeb and the display names are stored in class fields rather than the
				' structure; Save sends DisplayOnWeb but none of the names.
				DisplayOnWeb = CBool(dtr.Item("DisplayOnWeb"))
				GroupType = CStr(Nz(dtr.Item("GroupType"), String.Empty))
				DefaultContact = CStr(Nz(dtr.Item("DefaultContact"), String.Empty))
				PricingPlan = CStr(Nz(dtr.Item("PricingPlan"), String.Empty))
				Account = CStr(Nz(dtr.Item("Account"), String.Empty))
				PaymentType = CStr(Nz(dtr.Item("PaymentType"), String.Empty))
				Salesperson = CStr(Nz(dtr.Item("Salesperson"), String.Empty))
				EventCoordinator = CStr(Nz(dtr.Item("EventCoordinator"), String.Empty))
				SalesCategory = CStr(Nz(dtr.Item("SalesCategory"), String.Empty))
				.VIP = CBool(dtr.Item("VIP"))
				' Audit values are kept as strings. ChangeCounter is sent back by Save so the
				' procedure can report a conflicting edit.
				DateAdded = CStr(dtr.Item("DateAdded"))
				AddedBy = CStr(dtr.Item("AddedBy"))
				DateChanged = CStr(dtr.Item("DateChanged"))
				ChangedBy = CStr(dtr.Item("ChangedBy"))
				Active = CBool(dtr.Item("Active"))
				ChangeCounter = CInt(dtr.Item("ChangeCounter"))
			End If
			' The reader is closed before the child lists are fetched. Those lists use ID, which
			' is either the loaded ID or the previous one when no row was read.
			dtr.Close()
			.Calculations = Common.List.Calculations(Common.Constants.CalculationParentType.Group, ID)
			.BillingReferences = Common.List.BillingReferences(ID)
			.PONumbers = Common.List.PONumbers(ID)
		End With
		WebUsers = Common.List.GroupWebUsers(ID, String.Empty, String.Empty, Common.Globals.Variables.TELLERAUser.WebUserNumberOfRecords)
		' The component is disposed here. Any later Save creates its own component rather than
		' reusing this one.
		dac.Dispose()
		dac = Nothing
		pc = Nothing
		dtr = Nothing
	End Sub

	''' <summary>
	''' Public overridable method for persisting data
	''' </summary>
	''' <remarks></remarks>
	Public Overrides Function Save() As Boolean
		' A new data access component is created for every save, and the Save helpers below all
		' use it through the shared dac field.
		dac = New Common.DataAccessComponent(True)
		Dim pc As SqlParameterCollection = dac.ParameterCollection
		' The two partial modes write a single child list under the current ID and return True,
		' with no validation and no group row written.
		If EditMode = GroupEditMode.CalculationsOnly Then
			SaveCalculations()
		ElseIf EditMode = GroupEditMode.WebUsersOnly Then
			SaveWebUsers()
		Else
			' A validation failure returns False before anything is written.
			If Not Validated() Then Return False
			Dim intEditType As Integer
			' ID 0 marks a group not yet stored, so it is added; any other ID is updated.
			If ID = 0 Then intEditType = Common.Constants.EditType.Add Else intEditType = Common.Constants.EditType.Update
			pc.Add("@EditType", SqlDbType.Int).Value = intEditType
			pc.Add("@ID", SqlDbType.Int).Value = ID
			pc.Add("@GroupName", SqlDbType.NVarChar).Value = stcCurrentGroup.GroupName
			pc.Add("@Address1", SqlDbType.NVarChar).Value = stcCurrentGroup.Address1
			pc.Add("@Address2", SqlDbType.NVarChar).Value = stcCurrentGroup.Address2
			pc.Add("@City", SqlDbType.NVarChar).Value = stcCurrentGroup.City
			pc.Add("@State", SqlDbType.NVarChar).Value = stcCurrentGroup.State
			pc.Add("@ZipCode", SqlDbType.NVarChar).Value = stcCurrentGroup.ZipCode
			pc.Add("@Country", SqlDbType.NVarChar).Value = stcCurrentGroup.Country
			pc.Add("@GroupTypeID", SqlDbType.Int).Value = stcCurrentGroup.GroupTypeID
			pc.Add("@EmailAddress", SqlDbType.NVarChar).Value = stcCurrentGroup.EmailAddress
			pc.Add("@URL", SqlDbType.NVarChar).Value = stcCurrentGroup.URL
			' InternationalFormat is sent as SmallInt, while the other flags go as Bit.
			pc.Add("@InternationalFormat", SqlDbType.SmallInt).Value = stcCurrentGroup.InternationalFormat
			pc.Add("@DefineContacts", SqlDbType.Bit).Value = stcCurrentGroup.DefineContacts
			pc.Add("@ContactID", SqlDbType.Int).Value = stcCurrentGroup.ContactID
			pc.Add("@Phone", SqlDbType.NVarChar).Value = stcCurrentGroup.Phone
			pc.Add("@Fax", SqlDbType.NVarChar).Value = stcCurrentGroup.Fax
			pc.Add("@ProximityCode", SqlDbType.NVarChar).Value = stcCurrentGroup.ProximityCode
			pc.Add("@RatePlanID", SqlDbType.Int).Value = stcCurrentGroup.RatePlanID
			pc.Add("@AccountID", SqlDbType.Int).Value = stcCurrentGroup.AccountID
			pc.Add("@BillingReference", SqlDbType.NVarChar).Value = stcCurrentGroup.BillingReference
			pc.Add("@PayTypeID", SqlDbType.Int).Value = stcCurrentGroup.PayTypeID
			pc.Add("@SalesRepID", SqlDbType.Int).Value = stcCurrentGroup.SalesRepID
			pc.Add("@EventCoordID", SqlDbType.Int).Value = stcCurrentGroup.EventCoordID
			pc.Add("@SalesCategoryID", SqlDbType.Int).Value = stcCurrentGroup.SalesCategoryID
			pc.Add("@GroupStatusID", SqlDbType.Int).Value = stcCurrentGroup.GroupStatusID
			pc.Add("@ExternalReference", SqlDbType.NVarChar).Value = stcCurrentGroup.ExternalReference
			pc.Add("@VIP", SqlDbType.Bit).Value = stcCurrentGroup.VIP
			pc.Add("@PhoneLabel", SqlDbType.NVarChar).Value = stcCurrentGroup.PhoneLabel
			pc.Add("@FaxLabel", SqlDbType.NVarChar).Value = stcCurrentGroup.FaxLabel
			pc.Add("@PONumber", SqlDbType.NVarChar).Value = stcCurrentGroup.PONumber
			pc.Add("@UserID", SqlDbType.NVarChar).Value = stcCurrentGroup.UserID
			pc.Add("@PersonnelNumber", SqlDbType.NVarChar).Value = stcCurrentGroup.PersonnelNumber
			pc.Add("@BadgeNumber", SqlDbType.NVarChar).Value = stcCurrentGroup.BadgeNumber
			pc.Add("@NetworkID", SqlDbType.NVarChar).Value = stcCurrentGroup.NetworkID
			pc.Add("@DisplayOnWeb", SqlDbType.Bit).Value = DisplayOnWeb
			' The current user's name, the Active flag and the loaded ChangeCounter accompany
			' every add or update.
			pc.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
			pc.Add("@Active", SqlDbType.Bit).Value = Active
			pc.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
			Dim dtr As DataTableReader
			Dim intReturnValue As Integer
			' For an add, the reader's NextCounter column becomes the group's new ID. For an
			' update, the Success column becomes the result directly.
			dtr = dac.ExecuteReader(StoredProcedure, pc)
			' CInt(ID > 0) turns True into -1 in VB, so any positive new ID gives a non-zero
			' result. For example, NextCounter 57 gives -1 and the save continues, while 0 gives 0
			' and raises the conflict error.
			If intEditType = Common.Constants.EditType.Add Then
				If dtr.Read Then
					ID = CInt(dtr.Item("NextCounter"))
					dtr.Close()
					intReturnValue = CInt(ID > 0)
				End If
			Else
				' If the reader returns no row in either branch, intReturnValue stays 0 and the
				' conflict error below follows.
				If dtr.Read Then
					intReturnValue = CInt(dtr.Item("Success"))
					dtr.Close()
				End If
			End If
			' A zero result marks the object Invalid and throws the TELLERA exception, so no child
			' list is written for a failed group save.
			If intReturnValue = 0 Then
				Invalid = True
				Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
			Else
				' Child lists are written only after the group row succeeds, so a newly added
				' group already carries its new ID into every child row.
				SaveCalculations()
				SaveBillingReferences()
				SavePONumbers()
				SaveWebUsers()
				dac.Dispose()
				dac = Nothing
				pc = Nothing
				dtr = Nothing
			End If
		End If
		' Reached after a successful full save or after either partial mode.
		Return True
	End Function

	''' <summary>
	''' Public override for the delete method
	''' </summary>
	''' <param name="intGroupID">GroupID</param>
	''' <remarks></remarks>
	Public Overrides Function Delete(ByVal intGroupID As Integer) As Boolean
		' Delete runs three dependency checks, asks for confirmation, then deletes. It returns
		' True only when the row was removed.
		dac = New Common.DataAccessComponent(True)
		Dim pc As SqlParameterCollection = dac.ParameterCollection
		' Setting ErrorType to Validate makes every dependency found below a blocking error rather
		' than a warning.
		ErrorList.ErrorType = Common.Globals.ErrorList.Type.Validate
		' The group cannot be deleted while reservations or campus units reference it through
		' GroupID; the campus unit label comes from settings.
		Common.Globals.Functions.CheckForRecords("tblReservation", "GroupID", intGroupID, Name, "Reservation(s)", ErrorList)
		Common.Globals.Functions.CheckForRecords("tblCampusUnit", "GroupID", intGroupID, Name, Common.Globals.Variables.TELLERASettings.AcademicUnitTitlePlural, ErrorList)
		' The bill-to reservation check runs only when the first two checks found nothing.
		If Not ErrorList.ErrorsExist Then Common.Globals.Functions.CheckForRecords("tblReservation", "BillToGroupID", intGroupID, Name, "Reservation(s)", ErrorList)
		If ErrorList.ErrorsExist Then
			ErrorList.Show()
		Else
			' Nothing is deleted unless the user confirms; declining falls through and returns
			' False, the same as a blocked delete.
			If Common.Globals.Messages.VerifyDelete(Name) Then
				pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
				pc.Add("@ID", SqlDbType.Int).Value = intGroupID
				' An Execute result of 0 is treated as failure and thrown.
				If dac.Execute(StoredProcedure, pc) = 0 Then Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
				dac.Dispose()
				dac = Nothing
				pc = Nothing
				' If the deleted group was the campus default, that setting is reset to 0 so it no
				' longer points at the removed ID.
				If Common.Globals.Variables.TELLERASettings.CampusDefaultGroupID = intGroupID Then Common.Globals.Variables.TELLERASettings.CampusDefaultGroupID = 0
				Return True
			End If
		End If
		Return False
	End Function

	''' <summary>
	''' Validated runs in two stages. Schema-driven field checks come first, then reference, PO and
	''' duplicate-name checks that run only if the first stage is clean. It returns True only when
	''' no blocking error remains.
	''' </summary>
	Public Overrides Function Validated() As Boolean

		MyBase.Validated()
		' For each schema row in Columns, string fields are given required = Not AllowDBNull and
		' size = ColumnSize. For example, a NOT NULL column of size 50 is passed True and 50.
		' Columns not named in the Select are ignored.
		For Each dtr As System.Data.DataRow In Columns.Rows
			Select Case dtr("ColumnName").ToString
				Case "GroupName"
					ValidateFieldString(stcCurrentGroup.GroupName, Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Name", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "Address1"
					ValidateFieldString(stcCurrentGroup.Address1, "Address Line 1", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "Address2"
					ValidateFieldString(stcCurrentGroup.Address2, "Address Line 2", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "City"
					ValidateFieldString(stcCurrentGroup.City, "City", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "State"
					ValidateFieldString(stcCurrentGroup.State, "State", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "ZipCode"
					ValidateFieldString(stcCurrentGroup.ZipCode, "Zip Code", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "Country"
					ValidateFieldString(stcCurrentGroup.Country, "Country", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "GroupTypeID"
					' ID fields go through ValidateFieldComboBox, which receives no schema values,
					' only the ID, a label and the error list.
					ValidateFieldComboBox(stcCurrentGroup.GroupTypeID, Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Type", ErrorList)
				Case "EmailAddress"
					ValidateFieldString(stcCurrentGroup.EmailAddress, "Email Address", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "URL"
					ValidateFieldString(stcCurrentGroup.URL, "URL", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "ContactID"
					ValidateFieldComboBox(stcCurrentGroup.ContactID, "Default Contact", ErrorList)
				Case "Phone"
					ValidateFieldString(stcCurrentGroup.Phone, "Phone", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "Fax"
					ValidateFieldString(stcCurrentGroup.Fax, "Fax", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "ProximityCode"
					ValidateFieldString(stcCurrentGroup.ProximityCode, "Proximity Code", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "RatePlanID"
					ValidateFieldComboBox(stcCurrentGroup.RatePlanID, "Pricing Plan", ErrorList)
					' When the settings require a pricing plan, a RatePlanID of 0 adds its own
					' error on top of the combo-box check.
					If Common.Globals.Variables.TELLERASettings.RatePlanRequired AndAlso stcCurrentGroup.RatePlanID = 0 Then ErrorList.Add("Pricing Plan is required.")
				Case "AccountID"
					ValidateFieldComboBox(stcCurrentGroup.AccountID, "Account", ErrorList)
				Case "BillingReference"
					ValidateFieldString(stcCurrentGroup.BillingReference, Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular, CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "PayTypeID"
					ValidateFieldComboBox(stcCurrentGroup.PayTypeID, Common.Globals.Variables.TELLERASettings.PaymentTypeTitleSingular, ErrorList)
				Case "SalesRepID"
					ValidateFieldComboBox(stcCurrentGroup.SalesRepID, Common.Globals.Variables.TELLERASettings.SalespersonTitle, ErrorList)
				Case "EventCoordID"
					ValidateFieldComboBox(stcCurrentGroup.EventCoordID, Common.Globals.Variables.TELLERASettings.EventCoordinatorTitle, ErrorList)
				Case "SalesCategoryID"
					ValidateFieldComboBox(stcCurrentGroup.SalesCategoryID, Common.Globals.Variables.TELLERASettings.SalesCategoryTitleSingular, ErrorList)
				Case "GroupStatusID"
					ValidateFieldComboBox(stcCurrentGroup.GroupStatusID, "Status", ErrorList)
				Case "ExternalReference"
					ValidateFieldString(stcCurrentGroup.ExternalReference, Common.Globals.Variables.TELLERASettings.ExternalReferenceTitle, CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "PONumber"
					ValidateFieldString(stcCurrentGroup.PONumber, Common.Globals.Variables.TELLERASettings.PONumberTitle, CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "UserID"
					ValidateFieldString(stcCurrentGroup.UserID, "Other ID", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "PersonnelNumber"
					ValidateFieldString(stcCurrentGroup.PersonnelNumber, "Personnel Number", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "BadgeNumber"
					ValidateFieldString(stcCurrentGroup.BadgeNumber, "Badge Number", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
				Case "NetworkID"
					ValidateFieldString(stcCurrentGroup.NetworkID, "Network ID", CBool(Not dtr("AllowDBNull")), CInt(dtr("ColumnSize")), ErrorList)
			End Select
			' SetSelectedField runs for every schema column, whether or not the Select matched it.
			SetSelectedField(CStr(dtr("ColumnName")))
		Next
		' Any first-stage error shows the list and returns False at the end, so none of the
		' second-stage checks run.
		If ErrorList.ErrorsExist Then
			ErrorList.Show()
		Else
			' The warning prompt is set before the billing reference, PO and duplicate checks add
			' their entries.
			ErrorList.WarningMessage = "Do you still wish to proceed?"
			' Billing reference and PO number are checked only when non-empty, and each is passed
			' this group's ID.
			If stcCurrentGroup.BillingReference <> String.Empty Then
				Functions.ValidateBillingReference(stcCurrentGroup.BillingReference, ID, ErrorList)
				SetSelectedField("BillingReference")
			End If
			If stcCurrentGroup.PONumber <> String.Empty Then
				Functions.ValidatePONumber(stcCurrentGroup.PONumber, ID, ErrorList)
				SetSelectedField("PONumber")
			End If
			' Duplicate names are looked up only for active groups, skipping this ID, and reported
			' as warnings rather than errors.
			If Active Then
				CheckForDuplicates("tblGroup", "GroupName", stcCurrentGroup.GroupName, "ID", ID.ToString, ErrorList, Common.Globals.ErrorList.Type.Warning)
				SetSelectedField("GroupName")
			End If
			If ErrorList.ErrorsExist Then
				ErrorList.Show()
				' After the list is shown, validation fails on a Validate-type error or on a
				' warning the user did not ignore. For example, a duplicate-name warning with
				' IgnoreWarnings True returns True.
				If ErrorList.ErrorType = Common.Globals.ErrorList.Type.Validate OrElse (ErrorList.ErrorType = Common.Globals.ErrorList.Type.Warning AndAlso ErrorList.IgnoreWarnings = False) Then Return False
			End If
			Return True
		End If
		Return False
	End Function

	''' <summary>
	''' Persists changes to the group calculations dataview
	''' </summary>
	''' <remarks></remarks>
	Private Sub SaveCalculations()
		' Runs only inside Save, which has already created dac; the parameter collection obtained
		' here is the component's own and is reused for every row.
		Dim pc As SqlParameterCollection = dac.ParameterCollection
		' The filter keeps only rows whose Selected differs from OriginalValue, so unchanged
		' calculations send nothing. For example, OriginalValue 0 with Selected 1 adds the link,
		' and OriginalValue 1 with Selected 0 deletes it.
		stcCurrentGroup.Calculations.RowFilter = "OriginalValue <> Selected"
		For Each drv As DataRowView In stcCurrentGroup.Calculations
			' The collection is shared across iterations, so it is cleared before each row's
			' parameters are added.
			pc.Clear()
			If drv.Item("Selected") = 1 Then
				pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
				pc.Add("@ParentType", SqlDbType.Int).Value = Common.Constants.CalculationParentType.Group
				pc.Add("@ParentID", SqlDbType.Int).Value = ID
				pc.Add("@CalculationID", SqlDbType.Int).Value = drv.Item("ID")
			Else
				pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
				pc.Add("@ParentType", SqlDbType.Int).Value = Common.Constants.CalculationParentType.Group
				pc.Add("@ParentID", SqlDbType.Int).Value = ID
				pc.Add("@CalculationID", SqlDbType.Int).Value = drv.Item("ID")
			End If
			' Each toggled calculation is sent as its own call to the calculations procedure, with
			' the group parent type and this ID.
			dac.Execute("tellera_CFG_Edit_Calculations", pc)
		Next
		pc = Nothing
	End Sub

	''' <summary>
	''' Persists changes to the billing reference dataview
	''' </summary>
	''' <remarks></remarks>
	Private Sub SaveBillingReferences()
		Dim pc As SqlParameterCollection = dac.ParameterCollection
		' Only rows flagged Edited are sent to the billing reference procedure.
		stcCurrentGroup.BillingReferences.RowFilter = "Edited <> 0"
		For Each drv As DataRowView In stcCurrentGroup.BillingReferences
			pc.Clear()
			Dim blnValidateSuccess As Boolean = True
			' A new row (PreExisting 0) with a reference is added. A pre-existing row whose
			' reference was blanked is deleted. Any other pre-existing row is updated. A new row
			' left blank reaches the final branch and is skipped.
			If drv("PreExisting") = 0 AndAlso (Nz(drv("BillingReference"), Nothing) IsNot Nothing OrElse drv("BillingReference").ToString.Length <> 0) Then
				pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
			ElseIf drv("PreExisting") <> 0 AndAlso (Nz(drv("BillingReference"), Nothing) Is Nothing OrElse drv("BillingReference").ToString.Length = 0) Then
				pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
			ElseIf drv("PreExisting") <> 0 Then
				pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Update
			Else
				blnValidateSuccess = False
			End If
			If blnValidateSuccess Then
				pc.Add("@BillingReference", SqlDbType.NVarChar).Value = drv("BillingReference")
				' OriginalDescription is sent as the original reference alongside the current one,
				' for updates and deletes alike.
				pc.Add("@OriginalBillingReference", SqlDbType.NVarChar).Value = drv("OriginalDescription")
				' Description and Notes fall back to String.Empty through Nz, while
				' BillingReference and Active are sent as stored in the row.
				pc.Add("@Description", SqlDbType.NVarChar).Value = Nz(drv("Description"), String.Empty)
				pc.Add("@Notes", SqlDbType.NVarChar).Value = Nz(drv("Notes"), String.Empty)
				pc.Add("@GroupID", SqlDbType.Int).Value = ID
				pc.Add("@Active", SqlDbType.Bit).Value = drv("Active")
				pc.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
				dac.Execute("tellera_RES_Group_Edit_BillingReferences", pc)
			End If
		Next
		pc = Nothing
	End Sub

	''' <summary>
	''' Persists changes to the PO dataview
	''' </summary>
	''' <remarks></remarks>
	Private Sub SavePONumbers()
		Dim pc As SqlParameterCollection = dac.ParameterCollection
		' PO numbers follow the same Edited filter and add, delete, update or skip rules as
		' billing references.
		stcCurrentGroup.PONumbers.RowFilter = "Edited <> 0"
		For Each drv As DataRowView In stcCurrentGroup.PONumbers
			pc.Clear()
			Dim blnValidateSuccess As Boolean = True
			' A new row with a PO number is added, a pre-existing row left blank is deleted, and
			' other pre-existing rows are updated.
			If drv("PreExisting") = 0 AndAlso (Nz(drv("PONumber"), Nothing) IsNot Nothing OrElse drv("PONumber").ToString.Length <> 0) Then
				pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
			ElseIf drv("PreExisting") <> 0 AndAlso (Nz(drv("PONumber"), Nothing) Is Nothing OrElse drv("PONumber").ToString.Length = 0) Then
				pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
			ElseIf drv("PreExisting") <> 0 Then
				pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Update
			Else
				blnValidateSuccess = False
			End If
			If blnValidateSuccess Then
				pc.Add("@PONumber", SqlDbType.NVarChar).Value = drv("PONumber")
				' OriginalDescription supplies the original PO number for each row sent.
				pc.Add("@OriginalPONumber", SqlDbType.NVarChar).Value = drv("OriginalDescription")
				pc.Add("@Description", SqlDbType.NVarChar).Value = Nz(drv("Description"), String.Empty)
				pc.Add("@Notes", SqlDbType.NVarChar).Value = Nz(drv("Notes"), String.Empty)
				pc.Add("@GroupID", SqlDbType.Int).Value = ID
				pc.Add("@Active", SqlDbType.Bit).Value = drv("Active")
				pc.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
				dac.Execute("tellera_RES_Group_Edit_PONumbers", pc)
			End If
		Next
		pc = Nothing
	End Sub

	''' <summary>
	''' Persists changes to the web user dataview
	''' </summary>
	''' <remarks></remarks>
	Private Sub SaveWebUsers()
		Dim pc As SqlParameterCollection = dac.ParameterCollection
		' Only web users whose Selected value differs from OriginalValue are written; unchanged
		' rows produce no call.
		WebUsers.RowFilter = "OriginalValue <> Selected"
		Dim drv As DataRowView
		For Each drv In WebUsers
			pc.Clear()
			' Selected 1 adds the group-to-web-user link, and any other value deletes it, each
			' keyed by this group ID and the row's WebUserID.
			If drv("Selected") = 1 Then
				pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
			Else
				pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
			End If
			pc.Add("@GroupID", SqlDbType.Int).Value = ID
			pc.Add("@WebUserID", SqlDbType.Int).Value = drv("WebUserID")
			dac.Execute("tellera_CFG_Group_Edit_WebUsers", pc)
		Next
		pc = Nothing
		drv = Nothing
	End Sub

End Class
