' Builds filtered, sorted DataViews of lookup values for currencies, comment types, contacts, PO
' numbers, queries, departments, deposit transaction types, drawings, event coordinators, event
' types, features, floor plan indicators and diagrams, floors and groups. Most areas have a chain
' of short overloads that fill in defaults and pass them down to one full overload, so changing a
' default means editing the short form that supplies it. Each full overload creates a
' DataAccessComponent, builds a row-filter string or a SqlParameterCollection (or both), calls
' Retrieve with a stored procedure name and a sort column, disposes the component and returns the
' view. The filter strings are built the same way in each area: each excluded flag adds a clause,
' the clauses are joined with AND, and an "OR ID = includeID" clause is then added so that the
' currently selected value stays in the list.
Imports System.Data.SqlClient
Imports System.Data

Partial Public Class List

#Region "Functions - Currencies"

	''' <summary>
	''' Returns currencies sorted by Symbol, filtered only through a row filter. For example, (True,
	''' False, 5) builds "Active &lt;&gt; 0 OR ID = 5". With both flags False the filter becomes
	''' "Active &lt;&gt; 1 AND Active &lt;&gt; 0 OR ID = 5", which leaves only row 5, because an
	''' Active value of 0 or 1 fails one of the two clauses.
	''' </summary>
	Public Shared Function Currencies(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, _
									  ByVal intIncludeID As Integer) As DataView

		'String variables
		'***************************
		Dim strFilter As String

		'Objects
		'*****************************
		Dim objData As New DataAccessComponent
		Dim dtvCurrencies As DataView

		'Build filter for active/inactive currencies
		'*********************************
		strFilter = String.Empty
		' The first clause is assigned directly because the filter is still empty here. Later
		' clauses must check for emptiness so that the filter never starts with " AND ".
		If blnShowActive = False Then strFilter = "Active <> 1"
		If blnShowInactive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 0"
			Else
				strFilter &= " AND " & "Active <> 0"
			End If
		End If

		'Must also not filter out the current value of the field
		'*****************************
		If strFilter <> String.Empty Then
			' AND binds tighter than OR in DataView filter expressions, so this reads as
			' (exclusions) OR ID = include. The include row survives even when the flags would
			' remove it. When there are no exclusions, every row is already kept, so the clause is
			' skipped.
			strFilter &= " OR ID = " & intIncludeID
		End If

		'Retrieve currencies from db
		'*****************************
		dtvCurrencies = objData.Retrieve("tellera_COM_List_CurrencySymbols", "Symbol", strFilter)

		'Clean up
		'***********************
		objData.Dispose()

		'Return result
		'********************
		Return dtvCurrencies

	End Function

#End Region


#Region "Functions - CommentTypes"


	''' <summary>
	''' The short form shows active comment types only and keeps no extra ID.
	''' </summary>
	Public Shared Function CommentTypes(ByVal blnShowAll As Boolean, ByVal blnShowUserSpecified As Boolean) As DataView
		Return CommentTypes(blnShowAll, blnShowUserSpecified, True, False, Constants.EMSIDNothing)
	End Function

	''' <summary>
	''' Fills in the include ID with Constants.EMSIDNothing and delegates to the full filter-based
	''' overload.
	''' </summary>
	Public Shared Function CommentTypes(ByVal blnShowAll As Boolean, ByVal blnShowUserSpecified As Boolean, _
					ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
		Return CommentTypes(blnShowAll, blnShowUserSpecified, blnShowActive, blnShowInactive, Constants.EMSIDNothing)
	End Function

	''' <summary>
	''' Stacks up to four exclusions: the Constants.All row, the row with ID -38, active rows and
	''' inactive rows. It then ORs in intIncludeID. For example, (False, False, True, False, 7)
	''' gives "ID &lt;&gt; " &amp; Constants.All &amp; " AND ID &lt;&gt; -38 AND Active &lt;&gt; 0
	''' OR ID = 7".
	''' </summary>
	Public Shared Function CommentTypes(ByVal blnShowAll As Boolean, ByVal blnShowUserSpecified As Boolean, _
					ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView

		'String variables
		'********************************************
		Dim strFilter As String

		'Objects
		'*********************************************
		Dim objData As New DataAccessComponent
		Dim dtvCommentTypes As DataView

		'Build filter for active/inactive userTypes.
		'*********************************************
		strFilter = String.Empty
		' Constants.All is concatenated into the text, so its numeric value becomes part of the
		' filter expression.
		If blnShowAll = False Then strFilter = "ID <> " & Constants.All
		If blnShowUserSpecified = False Then
			If strFilter = String.Empty Then
				' Whether the -38 clause is assigned or appended depends on whether the
				' Constants.All clause was added first.
				strFilter = "ID <> -38"
			Else
				strFilter &= " AND " & "ID <> -38"
			End If
		End If
		If blnShowActive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 1"
			Else
				strFilter &= " AND " & "Active <> 1"
			End If
		End If
		If blnShowInactive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 0"
			Else
				strFilter &= " AND " & "Active <> 0"
			End If
		End If

		'Must also not filter out the current value of the field
		'*****************************
		If strFilter <> String.Empty Then
			' The OR is appended last, after every AND clause, so that precedence groups all the
			' exclusions together on its left.
			strFilter &= " OR ID = " & intIncludeID
		End If

		'Retrieve comment types from db
		'*********************************************
		dtvCommentTypes = objData.Retrieve("tellera_COM_List_CommentTypes", "Description", strFilter)

		'Clean up
		'*********************************************
		objData.Dispose()

		'Return result
		Return dtvCommentTypes

	End Function

	''' <summary>
	''' Unlike the other CommentTypes forms, this one filters on the server by event type through
	''' parameters rather than through a row filter. The procedure it calls also differs and is
	''' sorted by Description.
	''' </summary>
	Public Shared Function CommentTypes(ByVal intEventTypeID As Integer) As DataView

		'Objects
		'**************************************************
		Dim objData As New DataAccessComponent
		Dim prmParamCollection As SqlParameterCollection
		Dim dtvCommentTypes As DataView

		'Get parameter collection
		'*********************************************
		prmParamCollection = objData.ParameterCollection()

		'Add parameters
		'*********************************************
		prmParamCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
		prmParamCollection.Add("@EventTypeID", SqlDbType.Int).Value = intEventTypeID
		' @Tickler is fixed at 0 for this lookup, so callers cannot choose it.
		prmParamCollection.Add("@Tickler", SqlDbType.Bit).Value = 0

		'Retrieve comment types from db
		'*********************************************
		dtvCommentTypes = objData.Retrieve("tellera_CFG_EventType_Edit_TicklerTypes", "Description", prmParamCollection)

		'Clean up
		'*********************************************
		objData.Dispose()
		prmParamCollection = Nothing

		'Return result
		Return dtvCommentTypes

	End Function

#End Region


#Region "Functions - Contacts"

	''' <summary>
	''' Defaults to active contacts only and the EMSIDNothing include ID. It reaches the full
	''' overload through the six-argument form, which passes False for blnContactMustBeActive.
	''' </summary>
	Public Shared Function Contacts(ByVal intGroupID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowTemporary As Boolean) As DataView
		Return Contacts(intGroupID, blnShowNone, blnShowTemporary, True, False, Constants.EMSIDNothing)
	End Function

	Public Shared Function Contacts(ByVal intGroupID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowTemporary As Boolean, ByVal intIncludeID As Integer) As DataView
		Return Contacts(intGroupID, blnShowNone, blnShowTemporary, True, False, intIncludeID)
	End Function

	''' <summary>
	''' Keeps active-only defaults but lets the caller decide whether the included contact must
	''' itself be active.
	''' </summary>
	Public Shared Function Contacts(ByVal intGroupID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowTemporary As Boolean, ByVal intIncludeID As Integer, ByVal blnContactMustBeActive As Boolean) As DataView
		Return Contacts(intGroupID, blnShowNone, blnShowTemporary, True, False, intIncludeID, blnContactMustBeActive)
	End Function

	''' <summary>
	''' Passes blnContactMustBeActive as False, so the include ID is kept whatever its Active value.
	''' </summary>
	Public Shared Function Contacts(ByVal intGroupID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowTemporary As Boolean, _
			ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
		Return Contacts(intGroupID, blnShowNone, blnShowTemporary, blnShowActive, blnShowInactive, Constants.EMSIDNothing, False)
	End Function

	Public Shared Function Contacts(ByVal intGroupID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowTemporary As Boolean, _
			ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView
		Return Contacts(intGroupID, blnShowNone, blnShowTemporary, blnShowActive, blnShowInactive, intIncludeID, False)
	End Function
	''' <summary>
	''' Returns a dataview of contacts list values. 
	''' </summary>
	''' <param name="intGroupID">The group to select from. Pass 0 for all groups, or the GroupID of an individual group.</param>
	''' <param name="blnShowNone">If True display the (none) selection. -1</param>
	''' <param name="blnShowTemporary">If True display the (temporary) selection. 0 </param>
	''' <param name="blnShowActive">When True, display all records marked as Active</param>
	''' <param name="blnShowInactive">When True, display all records marked as Inactive</param>
	''' <param name="intIncludeID">Adds 1 extra ID. </param>
	''' <param name="blnContactMustBeActive">If True, the contact with ID = intIncludeID must be Active.
	''' If False, the contact with ID = intIncludeID will be included even if the contact's active
	''' status = 0. </param>
	Public Shared Function Contacts(ByVal intGroupID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowTemporary As Boolean, _
			ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer, ByVal blnContactMustBeActive As Boolean) As DataView

		'Objects
		'*********************************************
		Dim objData As New DataAccessComponent
		Dim prmParamCollection As SqlParameterCollection
		Dim dtvContacts As DataView

		'String variables
		'*************************************
		Dim strFilter As String = String.Empty


		'Get parameter collection
		'*********************************************
		prmParamCollection = objData.ParameterCollection()

		'Add parameters
		'*********************************************
		prmParamCollection.Add("@GroupID", SqlDbType.Int).Value = intGroupID
		' The include ID goes to the procedure as @IncludeID and is also used again below in the
		' client-side row filter, so one value drives both sides.
		prmParamCollection.Add("@IncludeID", SqlDbType.Int).Value = intIncludeID

		'Build contact filter
		'*********************************************
		If blnShowNone = False Then
			' The contact filter can combine up to four exclusions in this fixed order: ID -1, ID
			' 0, active rows and inactive rows.
			strFilter = "ID <> -1"
		End If
		If blnShowTemporary = False Then
			If strFilter = String.Empty Then
				strFilter = "ID <> 0"
			Else
				strFilter &= " AND " & "ID <> 0"
			End If
		End If
		If blnShowActive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 1"
			Else
				strFilter &= " AND " & "Active <> 1"
			End If
		End If
		If blnShowInactive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 0"
			Else
				strFilter &= " AND " & "Active <> 0"
			End If
		End If

		'Must also not filter out the current value of the field
		'*****************************
		If strFilter <> String.Empty Then
			'Contact must be either selected in the combo box (IncludeID is set), 
			'or the contact must be active
			'*****************************
			If blnContactMustBeActive = True Then
				' The parentheses keep the Active check attached to the include ID only. For
				' example, with include 42 and active-only flags, the end of the filter becomes
				' "... AND Active <> 0 OR (ID = 42 AND Active <> 0)". Row 42 then drops out if its
				' Active is 0.
				strFilter &= " OR (ID = " & intIncludeID & " AND Active <> 0)"
			Else
				strFilter &= " OR ID = " & intIncludeID
			End If
		End If

		'Retrieve contacts from db
		'*********************************************
		dtvContacts = objData.Retrieve("tellera_COM_List_Contacts", "Description", strFilter, prmParamCollection)

		'Clean up
		'*********************************************
		objData.Dispose()

		'Return result
		Return dtvContacts

	End Function

#End Region


#Region "Functions - PO Numbers"

	''' <summary>
	''' The defaults cascade down the overloads: active only, group 0 and bill-to group 0, with the
	''' search text and record count passed through unchanged.
	''' </summary>
	Public Shared Function PONumbers(ByVal strSearchText As String, ByVal intNumberOfRecords As Integer) As DataView
		Return PONumbers(strSearchText, True, False, intNumberOfRecords)
	End Function

	Public Shared Function PONumbers(ByVal strSearchText As String, ByVal intGroupID As Integer, ByVal intNumberOfRecords As Integer) As DataView
		Return PONumbers(strSearchText, True, False, intGroupID, intNumberOfRecords)
	End Function

	Public Shared Function PONumbers(ByVal strSearchText As String, ByVal blnShowActive As Boolean, _
					ByVal blnShowInactive As Boolean, ByVal intNumberOfRecords As Integer) As DataView

		Return PONumbers(strSearchText, blnShowActive, blnShowInactive, 0, intNumberOfRecords)

	End Function

	Public Shared Function PONumbers(ByVal strSearchText As String, ByVal blnShowActive As Boolean, _
					ByVal blnShowInactive As Boolean, ByVal intGroupID As Integer, ByVal intNumberOfRecords As Integer) As DataView

		Return PONumbers(strSearchText, blnShowActive, blnShowInactive, intGroupID, 0, intNumberOfRecords)

	End Function

	''' <summary>
	''' All PO number filtering is done by the procedure through parameters, so the returned view
	''' has no row filter from this code. The active flags travel as Bit parameters rather than as
	''' filter clauses.
	''' </summary>
	Public Shared Function PONumbers(ByVal strSearchText As String, ByVal blnShowActive As Boolean, _
					ByVal blnShowInactive As Boolean, ByVal intGroupID As Integer, _
						  ByVal intBillToGroupID As Integer, ByVal intNumberOfRecords As Integer) As DataView

		'Objects
		'**************************************************
		Dim objData As New DataAccessComponent
		Dim prmParamCollection As SqlParameterCollection
		Dim dtvPONumbers As DataView

		'Get parameter collection
		'*********************************************
		prmParamCollection = objData.ParameterCollection()

		'Add parameters
		'*********************************************
		prmParamCollection.Add("@SearchText", SqlDbType.NVarChar).Value = strSearchText
		prmParamCollection.Add("@GroupID", SqlDbType.Int).Value = intGroupID
		prmParamCollection.Add("@BillToGroupID", SqlDbType.Int).Value = intBillToGroupID
		' @NumberOfRecords is passed straight through as the caller's limit. This code does not
		' check it or clamp it.
		prmParamCollection.Add("@NumberOfRecords", SqlDbType.Int).Value = intNumberOfRecords
		prmParamCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
		prmParamCollection.Add("@ShowInactive", SqlDbType.Bit).Value = blnShowInactive

		'Retrieve PONumbers from db
		'*********************************************
		dtvPONumbers = objData.Retrieve("tellera_COM_List_PONumbers", "PONumber", prmParamCollection)

		'Clean up
		'*********************************************
		objData.Dispose()
		prmParamCollection = Nothing

		'Return result
		Return dtvPONumbers

	End Function

	''' <summary>
	''' Lists the PO numbers attached to one group through a separate edit procedure with EditType
	''' Retrieve. It takes none of the search or active options that the other PONumbers forms take.
	''' </summary>
	Public Shared Function PONumbers(ByVal intGroupID As Integer) As DataView

		'Objects
		'**************************************************
		Dim objData As New DataAccessComponent
		Dim prmParamCollection As SqlParameterCollection
		Dim dtvPONumbers As DataView

		'Get parameter collection
		'*********************************************
		prmParamCollection = objData.ParameterCollection()

		'Add parameters
		'*********************************************
		prmParamCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
		prmParamCollection.Add("@GroupID", SqlDbType.Int).Value = intGroupID

		'Retrieve PONumbers from db
		'*********************************************
		dtvPONumbers = objData.Retrieve("tellera_RES_Group_Edit_PONumbers", "PONumber", prmParamCollection)

		'Clean up
		'*********************************************
		objData.Dispose()
		prmParamCollection = Nothing

		'Return result
		Return dtvPONumbers

	End Function

#End Region


#Region "Functions - Queries"

	''' <summary>
	''' Passes -9999 as the BrowseMode. The full overload treats -9999 as meaning no FilterType
	''' clause. This form also ends up with ShowAll False, active-only rows and blnAdvancedSecurity
	''' True through the chain of overloads.
	''' </summary>
	Public Shared Function Queries(ByVal intUserID As Integer) As DataView
		Return Queries(intUserID, False, -9999)
	End Function

	''' <summary>
	''' Skips the middle overloads and calls the full form directly, so that the caller's
	''' blnAdvancedSecurity replaces the default of True.
	''' </summary>
	Public Shared Function Queries(ByVal intUserID As Integer, ByVal blnAdvancedSecurity As Boolean) As DataView
		Return Queries(intUserID, False, -9999, False, True, False, blnAdvancedSecurity)
	End Function
	Public Shared Function Queries(ByVal intUserID As Integer, ByVal blnShowDisplayInBrowserOnly As Boolean, _
					ByVal intFilterType As Constants.BrowseMode) As DataView
		Return Queries(intUserID, blnShowDisplayInBrowserOnly, intFilterType, False)
	End Function
	Public Shared Function Queries(ByVal intUserID As Integer, ByVal blnShowDisplayInBrowserOnly As Boolean, _
		ByVal intFilterType As Constants.BrowseMode, ByVal blnShowAll As Boolean) As DataView

		Return Queries(intUserID, blnShowDisplayInBrowserOnly, intFilterType, blnShowAll, True, False)

	End Function
	Public Shared Function Queries(ByVal intUserID As Integer, ByVal blnShowDisplayInBrowserOnly As Boolean, _
			ByVal intFilterType As Constants.BrowseMode, ByVal blnShowAll As Boolean, _
			ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

		Return Queries(intUserID, blnShowDisplayInBrowserOnly, intFilterType, blnShowAll, _
					blnShowActive, blnShowInactive, True)

	End Function

	''' <summary>
	''' Filters queries in two stages. The active flags go into the filter passed to Retrieve, with
	''' no include-ID clause. After retrieval, the DisplayInBrowser and FilterType conditions are
	''' set on the view's RowFilter when blnShowDisplayInBrowserOnly is True.
	''' </summary>
	Public Shared Function Queries(ByVal intUserID As Integer, ByVal blnShowDisplayInBrowserOnly As Boolean, _
		ByVal intFilterType As Constants.BrowseMode, ByVal blnShowAll As Boolean, _
		ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal blnAdvancedSecurity As Boolean) As DataView

		'Strings
		'************************************
		Dim strFilter As String

		'Objects
		'****************************************************

		Dim objData As New DataAccessComponent
		Dim prmParamCollection As SqlParameterCollection
		Dim dtvQueries As DataView

		prmParamCollection = objData.ParameterCollection()

		'Build filter for active/inactive userTypes.
		'************************************************
		strFilter = String.Empty
		' This active and inactive filter is built exactly as in Currencies. Both flags False
		' leaves no rows, because nothing here ORs an ID back in.
		If blnShowActive = False Then strFilter = "Active <> 1"
		If blnShowInactive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 0"
			Else
				strFilter &= " AND " & "Active <> 0"
			End If
		End If

		prmParamCollection.Add("@UserID", SqlDbType.Int).Value = intUserID
		' CInt converts the Boolean before it is assigned to the Bit parameter, whereas
		' @AdvancedSecurity below receives the Boolean directly.
		prmParamCollection.Add("@ShowAll", SqlDbType.Bit).Value = CInt(blnShowAll)
		prmParamCollection.Add("@AdvancedSecurity", SqlDbType.Bit).Value = blnAdvancedSecurity

		'Retrieve lookup values from db
		'************************************************
		dtvQueries = objData.Retrieve("tellera_COM_List_Queries", "Description", strFilter, prmParamCollection)

		'check for filter by filtertype
		If blnShowDisplayInBrowserOnly = True Then
			' -9999 is the value the short overloads pass to mean no FilterType restriction. Any
			' other value adds "FilterType = n" to the filter, using the enum's numeric value.
			If intFilterType <> -9999 Then
				If strFilter = String.Empty Then
					dtvQueries.RowFilter = "DisplayInBrowser <> 0 AND FilterType = " & intFilterType
				Else
					' This branch appends to the RowFilter the view already carries rather than
					' replacing it, so the active and inactive conditions stay ANDed with the
					' browser conditions. This relies on the first-stage filter text still being
					' on the view.
					dtvQueries.RowFilter &= " AND DisplayInBrowser <> 0 AND FilterType = " & intFilterType
				End If
			Else
				If strFilter = String.Empty Then
					dtvQueries.RowFilter = "DisplayInBrowser <> 0"
				Else
					dtvQueries.RowFilter &= " AND DisplayInBrowser <> 0"

				End If
			End If
		End If

		'Clean up
		'************************************************
		objData.Dispose()
		prmParamCollection = Nothing


		'Return result
		'***************************************
		Return dtvQueries

	End Function

#End Region


#Region "Functions - Departments"

	''' <summary>
	''' Defaults to active departments with no "(none)" row, no "(all)" row and the EMSIDNothing
	''' include ID.
	''' </summary>
	Public Shared Function Departments() As DataView
		Return Departments(False, True, False, Constants.EMSIDNothing)
	End Function

	Public Shared Function Departments(ByVal intIncludeID As Integer) As DataView
		Return Departments(False, True, False, intIncludeID)
	End Function

	''' <summary>
	''' Separated from Departments(Integer) only by the parameter type. Passing True adds the
	''' synthetic "(all)" row to active departments.
	''' </summary>
	Public Shared Function Departments(ByVal blnShowAll As Boolean) As DataView
		Return Departments(False, True, False, Constants.EMSIDNothing, blnShowAll)
	End Function

	Public Shared Function Departments(ByVal blnShowActive As Boolean, _
					ByVal blnShowInactive As Boolean) As DataView
		Return Departments(False, blnShowActive, blnShowInactive, Constants.EMSIDNothing)
	End Function

	Public Shared Function Departments(ByVal blnShowActive As Boolean, _
					ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView
		Return Departments(False, blnShowActive, blnShowInactive, intIncludeID)
	End Function

	Public Shared Function Departments(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, _
					ByVal intIncludeID As Integer) As DataView
		Return Departments(blnShowNone, blnShowActive, blnShowInactive, intIncludeID, False)
	End Function

	''' <summary>
	''' Builds the active and inactive clauses and then the ID 0 exclusion. It wraps them in
	''' parentheses before ORing in the include ID, which has the same result as the unparenthesised
	''' form used elsewhere. For example, (False, True, False, 3, False) gives "(Active &lt;&gt; 0
	''' AND ID &lt;&gt; 0) OR ID = 3".
	''' </summary>
	Public Shared Function Departments(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, _
					ByVal intIncludeID As Integer, ByVal blnShowAll As Boolean) As DataView

		'String variables
		'***************************************
		Dim strFilter As String

		'Objects
		'****************************************
		Dim objData As New DataAccessComponent
		Dim dtvDepartments As DataView

		'Build filter for active/inactive departments.
		'***************************************
		strFilter = String.Empty
		If blnShowActive = False Then strFilter = "Active <> 1"
		If blnShowInactive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 0"
			Else
				strFilter &= " AND " & "Active <> 0"
			End If
		End If
		If blnShowNone = False Then
			If strFilter = String.Empty Then
				strFilter = "ID <> 0"
			Else
				strFilter &= " AND " & "ID <> 0"
			End If

		End If
		' The parentheses make the grouping explicit. Because of AND precedence, "(A AND B) OR ID
		' = n" and "A AND B OR ID = n" select the same rows.
		If strFilter <> String.Empty Then strFilter = "(" & strFilter & ") OR ID = " & intIncludeID

		'Retrieve lookup values from db
		'***************************************
		dtvDepartments = objData.Retrieve("tellera_COM_List_Departments", "Description", strFilter)

		' The "(all)" row is added to the view's underlying table after retrieval, so it is not
		' stored anywhere else. Like any other row, it must still pass the view's row filter to
		' appear.
		If blnShowAll = True Then
			Dim row As DataRow = dtvDepartments.Table.NewRow()
			row("Description") = "(all)"
			' Because the row has ID -1 and Active 1, a filter that excludes active rows hides it
			' unless intIncludeID is -1.
			row("ID") = -1
			row("Active") = 1
			dtvDepartments.Table.Rows.Add(row)
		End If

		'Clean up
		'***************************************
		objData.Dispose()

		'Return result
		'***************************************
		Return dtvDepartments

	End Function

#End Region

#Region "Functions - DepositTransactionTypes"

	''' <summary>
	''' Returns every deposit transaction type sorted by Description, with no filter, parameters or
	''' options.
	''' </summary>
	Public Shared Function DepositTransactionTypes() As DataView

		Dim objData As New DataAccessComponent
		Dim dtvDepositTransactionTypes As DataView

		dtvDepositTransactionTypes = objData.Retrieve("tellera_COM_List_DepositTransactionTypes", "Description")

		'Clean up
		'***************************************
		objData.Dispose()

		'Return result
		'***************************************
		Return dtvDepositTransactionTypes

	End Function

#End Region


#Region "Functions - Drawings"

	''' <summary>
	''' Passes Nothing for the ByRef column table. Because blnEditing is False, that argument is
	''' never assigned and no schema is fetched.
	''' </summary>
	Public Shared Function Drawings(ByVal intParentType As Constants.ParentType, ByVal intParentID As Integer) As DataView
		Return Drawings(intParentType, intParentID, False, Nothing)
	End Function

	''' <summary>
	''' When blnEditing is True, fills the caller's dtbColumns with the schema of the same procedure
	''' and the same parameters. Only after that does it retrieve the rows, so a caller gets the
	''' columns and the data from identical inputs.
	''' </summary>
	Public Shared Function Drawings(ByVal intParentType As Constants.ParentType, ByVal intParentID As Integer, _
			ByVal blnEditing As Boolean, ByRef dtbColumns As DataTable) As DataView

		'Objects
		'****************************************************
		Dim objData As New DataAccessComponent
		Dim prmParamCollection As SqlParameterCollection
		Dim dtvDrawings As DataView

		'Get parameter collection
		'*********************************************
		prmParamCollection = objData.ParameterCollection()

		'Add parameters
		'*********************************************
		prmParamCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
		prmParamCollection.Add("@ParentID", SqlDbType.Int).Value = intParentID
		prmParamCollection.Add("@ParentType", SqlDbType.Int).Value = intParentType

		'Set columns from procedure
		'*********************************************
		If blnEditing = True Then
			' The schema is requested before Retrieve, and both calls share one parameter
			' collection, so the parameters must be complete by this point.
			dtbColumns = objData.GetSchemaTable("tellera_COM_Edit_Drawings", prmParamCollection)
		End If

		'Retrieve drawing tree from db
		'*********************************************
		dtvDrawings = objData.Retrieve("tellera_COM_Edit_Drawings", "Description", prmParamCollection)

		'Clean up
		'*********************************************
		objData.Dispose()
		' Clearing the local references after Dispose has no effect on the returned view.
		objData = Nothing
		prmParamCollection = Nothing

		'Return result
		'*********************************************
		Return dtvDrawings

	End Function

#End Region


#Region "Functions - Event Coordinators"

	''' <summary>
	''' Defaults to active coordinators and hides the Constants.All row. No ID is excluded, and the
	''' include ID is EMSIDNothing.
	''' </summary>
	Public Shared Function EventCoordinators() As DataView
		Return EventCoordinators(True, False, Constants.EMSIDNothing, Constants.EMSIDNothing)
	End Function

	Public Shared Function EventCoordinators(ByVal blnShowAll As Boolean) As DataView
		Return EventCoordinators(blnShowAll, True, False, Constants.EMSIDNothing, Constants.EMSIDNothing)
	End Function

	''' <summary>
	''' The single Integer is treated as an ID to exclude, not one to include. That is the opposite
	''' of the one-Integer forms in other areas such as Departments(Integer).
	''' </summary>
	Public Shared Function EventCoordinators(ByVal intExcludeID As Integer) As DataView
		Return EventCoordinators(True, False, intExcludeID, Constants.EMSIDNothing)
	End Function

	''' <summary>
	''' The arguments are passed on in swapped order: include comes first here but last in the
	''' callee.
	''' </summary>
	Public Shared Function EventCoordinators(ByVal intIncludeID As Integer, ByVal intExcludeID As Integer) As DataView
		Return EventCoordinators(True, False, intExcludeID, intIncludeID)
	End Function
	Public Shared Function EventCoordinators(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, _
					ByVal intExcludeID As Integer, ByVal intIncludeID As Integer) As DataView
		Return EventCoordinators(False, blnShowActive, blnShowInactive, intExcludeID, intIncludeID)
	End Function
	''' <summary>
	''' Builds the filter in this order: the excluded ID, the Constants.All row, active rows,
	''' inactive rows, then the include OR. If intExcludeID equals intIncludeID, the OR brings that
	''' row back. For example, (False, True, False, 5, 5) gives "ID &lt;&gt; 5 AND ID &lt;&gt; All
	''' AND Active &lt;&gt; 0 OR ID = 5", which still keeps row 5.
	''' </summary>
	Public Shared Function EventCoordinators(ByVal blnShowAll As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, _
					ByVal intExcludeID As Integer, ByVal intIncludeID As Integer) As DataView

		Dim objData As New DataAccessComponent
		Dim strFilter As String = String.Empty
		Dim dtvEventCoordinators As DataView

		' The exclusion is skipped when the excluded ID is EMSIDNothing, so the defaults never
		' filter out an ID.
		If intExcludeID <> Constants.EMSIDNothing Then
			strFilter = "ID <> " & intExcludeID
		End If
		If blnShowAll = False Then
			If strFilter = String.Empty Then
				strFilter = "ID <> " & Constants.All
			Else
				strFilter &= " AND " & "ID <> " & Constants.All
			End If
		End If
		If blnShowActive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 1"
			Else
				strFilter &= " AND " & "Active <> 1"
			End If
		End If
		If blnShowInactive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 0"
			Else
				strFilter &= " AND " & "Active <> 0"
			End If
		End If
		' The include clause is added only when some exclusion exists. When no exclusions are set,
		' every row is returned anyway.
		If strFilter <> String.Empty Then
			strFilter &= " OR ID = " & intIncludeID
		End If

		dtvEventCoordinators = objData.Retrieve("tellera_COM_List_EventCoordinators", "Description", strFilter)

		objData.Dispose()
		Return dtvEventCoordinators

	End Function

#End Region


#Region "Functions - EventTypes"

	''' <summary>
	''' Chooses the procedure and the ID parameter from intParentType, and adds the parent ID under
	''' a parameter name specific to each case. A parent type that matches no Case leaves
	''' dtvEventTypes as Nothing, and that Nothing is returned to the caller.
	''' </summary>
	Public Shared Function EventTypes(ByVal intParentType As Constants.EventTypeParentType, ByVal intParentID As Integer) As DataView

		'Objects
		'****************************************************
		Dim objData As New DataAccessComponent
		Dim prmParamCollection As SqlParameterCollection
		Dim dtvEventTypes As DataView = Nothing


		'Get parameter collection
		'*********************************************
		prmParamCollection = objData.ParameterCollection()

		'Add parameters
		'*********************************************
		prmParamCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve

		'Retrieve lookup values from db
		'*********************************************
		Select Case intParentType

			' Each case adds exactly one ID parameter on top of the shared @EditType, so the
			' collection never carries parameters for two parent types at once.
			Case Constants.EventTypeParentType.GroupNotificationRule

				prmParamCollection.Add("@GroupNotificationRuleID", SqlDbType.Int).Value = intParentID
				dtvEventTypes = objData.Retrieve("tellera_CFG_GroupNotificationRule_Edit_EventTypes", "Description", prmParamCollection)

			Case Constants.EventTypeParentType.NotificationRule

				prmParamCollection.Add("@NotificationRuleID", SqlDbType.Int).Value = intParentID
				' This procedure is sorted by a column whose name contains a space, so the column
				' is bracketed in the sort expression.
				dtvEventTypes = objData.Retrieve("tellera_CFG_NotificationRule_Edit_EventTypes", "[Event Type]", prmParamCollection)

			Case Constants.EventTypeParentType.WebTemplate

				prmParamCollection.Add("@TemplateID", SqlDbType.Int).Value = intParentID
				dtvEventTypes = objData.Retrieve("tellera_CFG_WebTemplate_Edit_EventTypes", "Description", prmParamCollection)

			Case Constants.EventTypeParentType.NoShowNotificationRule
				prmParamCollection.Add("@RuleID", SqlDbType.Int).Value = intParentID
				dtvEventTypes = objData.Retrieve("tellera_CFG_NoShowNotificationRule_Edit_EventTypes", "Description", prmParamCollection)

		End Select

		'Clean up
		'*********************************************
		objData.Dispose()
		objData = Nothing
		prmParamCollection = Nothing


		' This value can be Nothing, as explained above, so callers that pass other parent types
		' must be ready for it.
		Return dtvEventTypes

	End Function

	''' <summary>
	''' Defaults to active event types, no web-request restriction and the EMSIDNothing include ID.
	''' The Constants.All row is hidden because the chain passes blnShowAll as False.
	''' </summary>
	Public Shared Function EventTypes(ByVal blnShowNone As Boolean) As DataView
		Return EventTypes(blnShowNone, True, False, Constants.EMSIDNothing, False)
	End Function

	Public Shared Function EventTypes(ByVal blnShowNone As Boolean, ByVal blnAllowWebRequestOnly As Boolean) As DataView
		Return EventTypes(blnShowNone, True, False, Constants.EMSIDNothing, blnAllowWebRequestOnly)
	End Function

	Public Shared Function EventTypes(ByVal blnShowNone As Boolean, ByVal intIncludeID As Integer) As DataView
		Return EventTypes(blnShowNone, True, False, intIncludeID, False)
	End Function
	Public Shared Function EventTypes(ByVal blnShowNone As Boolean, _
					ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
		Return EventTypes(blnShowNone, blnShowActive, blnShowInactive, Constants.EMSIDNothing, False)
	End Function
	Public Shared Function EventTypes(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, _
			 ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
		Return EventTypes(blnShowNone, blnShowAll, blnShowActive, blnShowInactive, Constants.EMSIDNothing, False)
	End Function
	Public Shared Function EventTypes(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, _
					ByVal intIncludeID As Integer) As DataView
		Return EventTypes(blnShowNone, blnShowActive, blnShowInactive, intIncludeID, False)
	End Function
	Public Shared Function EventTypes(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, _
					ByVal intIncludeID As Integer, ByVal blnAllowWebRequestOnly As Boolean) As DataView

		Return EventTypes(blnShowNone, False, blnShowActive, blnShowInactive, intIncludeID, blnAllowWebRequestOnly)

	End Function
	''' <summary>
	''' Builds up to five AND clauses in this order: ID 0, the Constants.All row, active rows,
	''' inactive rows and the web-request flag. It then ORs in the include ID, which can bring back
	''' a row that fails any of those clauses, including the AllowWebRequest test.
	''' </summary>
	Public Shared Function EventTypes(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, _
					ByVal intIncludeID As Integer, ByVal blnAllowWebRequestOnly As Boolean) As DataView

		'Object
		'***************************************
		Dim objData As New DataAccessComponent

		'Dataview
		'**********************************************
		Dim dtvEventTypes As DataView

		'filter
		'*****************************************
		Dim strFilter As String = String.Empty

		If blnShowNone = False Then
			strFilter = "ID <> 0"
		End If
		If blnShowAll = False Then
			If strFilter = String.Empty Then
				strFilter = "ID <> " & Constants.All
			Else
				strFilter &= " AND " & "ID <> " & Constants.All
			End If
		End If
		If blnShowActive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 1"
			Else
				strFilter &= " AND " & "Active <> 1"
			End If
		End If
		If blnShowInactive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 0"
			Else
				strFilter &= " AND " & "Active <> 0"
			End If
		End If
		' This flag works the other way from the others: True adds a restriction ("AllowWebRequest
		' <> 0") rather than removing one.
		If blnAllowWebRequestOnly = True Then
			If strFilter = String.Empty Then
				strFilter = "AllowWebRequest <> 0"
			Else
				strFilter &= " AND " & "AllowWebRequest <> 0"
			End If
		End If

		' AND precedence makes this equivalent to "(all exclusions) OR ID = include".
		If strFilter <> String.Empty Then
			strFilter &= " OR ID = " & intIncludeID
		End If

		dtvEventTypes = objData.Retrieve("tellera_COM_List_EventTypes", "Description", strFilter)

		'clean up
		'**********************************************
		objData.Dispose()

		Return dtvEventTypes


	End Function

#End Region


#Region "Functions - Features"

	''' <summary>
	''' Defaults to active features, hides the ID 0 row and uses the EMSIDNothing include ID.
	''' </summary>
	Public Shared Function Features() As DataView
		Return Features(False, True, False, Constants.EMSIDNothing)
	End Function

	Public Shared Function Features(ByVal blnShowActive As Boolean, _
					ByVal blnShowInactive As Boolean) As DataView
		Return Features(False, blnShowActive, blnShowInactive, Constants.EMSIDNothing)
	End Function

	Public Shared Function Features(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, _
					ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView

		'Objects
		'****************************************
		Dim objData As New DataAccessComponent

		'filter
		'*****************************************
		Dim strFilter As String = String.Empty

		' For example, (False, True, False, 9) gives "(ID <> 0 AND Active <> 0) OR ID = 9" once
		' the include clause below has been added.
		If blnShowNone = False Then strFilter = "ID <> 0"
		If blnShowActive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 1"
			Else
				strFilter &= " AND " & "Active <> 1"
			End If
		End If
		If blnShowInactive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 0"
			Else
				strFilter &= " AND " & "Active <> 0"
			End If
		End If

		'Must also not filter out the current value of the field
		If strFilter <> String.Empty Then strFilter = "(" & strFilter & ") OR ID = " & intIncludeID

		'Return result
		'**********************************************
		Dim dtvFeatures As DataView = objData.Retrieve("tellera_COM_List_Features", "Description", strFilter)
		objData.Dispose()
		Return dtvFeatures

	End Function

	''' <summary>
	''' Returns the features attached to a parent through the edit procedure, with the parent type
	''' enum and ID sent as parameters. No row filter or active flags are applied here.
	''' </summary>
	Public Shared Function Features(ByVal intParent As Constants.FeatureParent, ByVal intParentID As Integer) As DataView

		'Object
		'*****************************************
		Dim objData As New DataAccessComponent

		'dataview and collection
		'*******************************************
		Dim prmParamCollection As SqlParameterCollection
		Dim dtvFeatures As DataView

		'Get parameters
		'********************************************
		prmParamCollection = objData.ParameterCollection()
		prmParamCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
		prmParamCollection.Add("@ParentType", SqlDbType.Int).Value = intParent
		prmParamCollection.Add("@ParentID", SqlDbType.Int).Value = intParentID

		dtvFeatures = objData.Retrieve("tellera_CFG_Edit_Features", "Description", prmParamCollection)

		'Clean up
		'*********************************************
		objData.Dispose()
		prmParamCollection = Nothing

		Return dtvFeatures

	End Function

#End Region


#Region "Functions - FloorPlanIndicators"

	''' <summary>
	''' Has no include-ID clause, so with both flags False no indicator passes the filter.
	''' </summary>
	Public Shared Function FloorPlanIndicators(ByVal blnShowActive As Boolean, _
					ByVal blnShowInactive As Boolean) As DataView

		'Objects
		'****************************************************
		Dim objData As New DataAccessComponent

		Dim strFilter As String = String.Empty

		'Build filter for active/inactive indicators.
		'***************************************
		If blnShowActive = False Then strFilter = "Active <> 1"
		If blnShowInactive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 0"
			Else
				strFilter &= " AND " & "Active <> 0"
			End If
		End If

		Dim dtvFloorPlanIndicators As DataView = objData.Retrieve("tellera_COM_List_FloorPlanIndicators", "Description", strFilter)
		objData.Dispose()
		Return dtvFloorPlanIndicators

	End Function

	''' <summary>
	''' Lists indicators for one image through the diagram edit procedure with EditType Retrieve.
	''' The collection is not cleared here, unlike in most other procedures in this file.
	''' </summary>
	Public Shared Function FloorPlanIndicators(ByVal intImageID As Integer) As DataView

		'Objects
		'****************************************************
		Dim objData As New DataAccessComponent
		Dim prmParamCollection As SqlParameterCollection

		'Get parameters
		'********************************************
		prmParamCollection = objData.ParameterCollection()
		prmParamCollection.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
		prmParamCollection.Add("@ImageID", SqlDbType.Int).Value = intImageID

		Dim dtvFloorPlanIndicators As DataView = objData.Retrieve("tellera_CFG_FloorDiagram_Edit_Indicators", "Description", prmParamCollection)
		objData.Dispose()
		Return dtvFloorPlanIndicators

	End Function

#End Region


#Region "Functions - FloorPlanDiagrams"

	''' <summary>
	''' Defaults to no "(none)" row.
	''' </summary>
	Public Shared Function FloorPlanDiagrams(ByVal intBuildingID As Integer) As DataView
		Return FloorPlanDiagrams(intBuildingID, False)
	End Function

	Public Shared Function FloorPlanDiagrams(ByVal intBuildingID As Integer, ByVal blnShowNone As Boolean) As DataView

		'Objects
		'****************************************************
		Dim objData As New DataAccessComponent
		Dim prmParamCollection As SqlParameterCollection
		Dim dtvFloorPlanDiagrams As DataView
		Dim drNewRow As DataRow

		'Get parameters
		'********************************************
		prmParamCollection = objData.ParameterCollection()
		prmParamCollection.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID

		dtvFloorPlanDiagrams = objData.Retrieve("tellera_COM_List_FloorPlanDiagrams", "Description", prmParamCollection)

		' The "(none)" row is added only to the in-memory table. Its Active column is left unset,
		' and because there is no row filter here it is always visible.
		If blnShowNone = True Then
			drNewRow = dtvFloorPlanDiagrams.Table.NewRow()
			drNewRow("Description") = "(none)"
			drNewRow("ID") = 0
			dtvFloorPlanDiagrams.Table.Rows.Add(drNewRow)

		End If

		objData.Dispose()
		Return dtvFloorPlanDiagrams

	End Function

#End Region


#Region "Functions - Floors"

	''' <summary>
	''' Defaults to active floors and the EMSIDNothing include ID. The caller chooses whether the ID
	''' 0 and ID -1 rows are shown.
	''' </summary>
	Public Shared Function Floors(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal intBuildingID As Integer) As DataView
		Return Floors(blnShowNone, blnShowAll, intBuildingID, True, False, Constants.EMSIDNothing)
	End Function

	Public Shared Function Floors(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal intBuildingID As Integer, _
									ByVal intIncludeID As Integer) As DataView
		Return Floors(blnShowNone, blnShowAll, intBuildingID, True, False, intIncludeID)
	End Function

	Public Shared Function Floors(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal intBuildingID As Integer, _
			ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

		Return Floors(blnShowNone, blnShowAll, intBuildingID, blnShowActive, blnShowInactive, Constants.EMSIDNothing)

	End Function

	Public Shared Function Floors(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal intBuildingID As Integer, _
			ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView

		'Strings
		'************************************
		Dim strFilter As String

		'Objects
		'****************************************************
		Dim objData As New DataAccessComponent
		Dim prmParamCollection As SqlParameterCollection
		Dim dtvFloors As DataView

		prmParamCollection = objData.ParameterCollection()

		'Build filter for active/inactive floors.
		'************************************************
		strFilter = String.Empty
		' blnShowNone controls the ID 0 row and blnShowAll controls the ID -1 row. These are the
		' same IDs that Departments and FloorPlanDiagrams give to their synthetic rows.
		If blnShowNone = False Then strFilter = "ID <> 0"
		If blnShowAll = False Then
			If strFilter = String.Empty Then
				strFilter = "ID <> -1"
			Else
				strFilter &= " AND " & "ID <> -1"
			End If
		End If
		If blnShowActive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 1"
			Else
				strFilter &= " AND " & "Active <> 1"
			End If
		End If
		If blnShowInactive = False Then
			If strFilter = String.Empty Then
				strFilter = "Active <> 0"
			Else
				strFilter &= " AND " & "Active <> 0"
			End If
		End If

		'Must also not filter out the current value of the field
		'*****************************
		If strFilter <> String.Empty Then strFilter &= " OR ID = " & intIncludeID

		' @BuildingID is added after the filter is built. The order does not matter, because the
		' filter and the parameters only meet in the Retrieve call below, which also sorts by
		' SeqNo before Description.
		prmParamCollection.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID

		'Retrieve lookup values from db
		'************************************************
		dtvFloors = objData.Retrieve("tellera_COM_List_Floors", "SeqNo, Description", strFilter, prmParamCollection)

		'Clean up
		'************************************************
		objData.Dispose()

		'Return result
		'***************************************
		Return dtvFloors

	End Function

#End Region


#Region "Functions - Groups"

	''' <summary>
	''' All of the Groups forms here only fill in arguments. "%" is passed for each of the four text
	''' fields, with active-only flags, True for the fifth flag and a record count of 0.
	''' </summary>
	Public Shared Function Groups() As DataView
		Return Groups(Constants.GroupSearchMethod.SearchGroupFields, "%", "%", "%", "%", _
			  False, True, False, True, 0)
	End Function

	Public Shared Function Groups(ByVal intIncludeID As Integer) As DataView
		Return Groups(Constants.GroupSearchMethod.SearchGroupFields, "%", "%", "%", "%", _
			  False, True, False, True, 0, intIncludeID)
	End Function

	Public Shared Function Groups(ByVal blnShowNone As Boolean) As DataView
		Return Groups(Constants.GroupSearchMethod.SearchGroupFields, "%", "%", "%", "%", _
			  blnShowNone, True, False, True, 0)
	End Function
	''' <summary>
	''' Passes empty strings instead of "%" and gives only nine arguments, dropping the fifth
	''' Boolean flag. This form therefore binds to a different overload from the other Groups forms.
	''' </summary>
	Public Shared Function Groups(ByVal intSearchType As Constants.GroupSearchMethod) As DataView

		'Return results
		'******************************************
		Return Groups(intSearchType, String.Empty, String.Empty, String.Empty, _
					 String.Empty, False, True, False, 0)


	End Function

	Public Shared Function Groups(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, _
					ByVal blnShowInactive As Boolean) As DataView

		Return Groups(Constants.GroupSearchMethod.SearchGroupFields, "%", "%", "%", "%", _
			  blnShowNone, blnShowActive, blnShowInactive, True, 0)

	End Function

	Public Shared Function Groups(ByVal blnShowNone As Boolean, ByVal intIncludeID As Integer) As DataView
		Return Groups(Constants.GroupSearchMethod.SearchGroupFields, "%", "%", "%", "%", _
			  blnShowNone, True, False, True, 0, intIncludeID)
	End Function

	''' <summary>
	''' The caller's groupName goes in the first text slot, with "%" for the other three, and
	''' blnShowBad goes in the flag position where the other forms pass True.
	''' </summary>
	Public Shared Function Groups(ByVal blnShowNone As Boolean, ByVal blnShowBad As Boolean, _
		ByVal groupName As String, ByVal intNumberOfRecords As Integer) As DataView

		'Return results
		'******************************************
		Return Groups(Constants.GroupSearchMethod.SearchGroupFields, groupName, "%", "%", "%", _
				blnShowNone, True, False, blnShowBad, intNumberOfRecords)


	End Function
#End Region

End Class
