' Shared lookup functions that each run one stored procedure through a new DataAccessComponent and
' return the rows as a DataView for binding. Most groups of overloads pass their defaults along a
' chain until they reach one overload that does the work. That overload turns Boolean show-flags
' into a filter string joined with AND, adds SqlParameters, calls Retrieve with a procedure name
' and usually a sort column, then disposes the component and returns the view. Every call makes
' its own component, so no state is shared between calls. A few methods also add a row of their
' own to the returned table, or return the column schema through a ByRef table.
Option Strict On
Option Explicit On

Imports TELLERA.Common.DataAccessComponent
Imports System.Data.SqlClient

Partial Public Class List

#Region "Lists"

#Region "Accounts"

    ''' <summary>
    ''' Shortest Accounts form: only active accounts, the row with ID 0 is kept only when
    ''' blnShowNone is set, and nothing is excluded by ID.
    ''' </summary>
    Public Shared Function Accounts(ByVal blnShowNone As Boolean) As DataView

        Return Accounts(blnShowNone, True, False, Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' Passes Constants.EMSIDNothing as the exclude ID, which the full overload takes to mean that
    ''' no ID is excluded.
    ''' </summary>
    Public Shared Function Accounts(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Return Accounts(blnShowNone, blnShowActive, blnShowInactive, Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' Builds a filter expression from the flags and hands it to Retrieve with a Description sort.
    ''' Each clause starts the filter if it is still empty and is otherwise added with " AND ". For
    ''' example, blnShowNone False, blnShowActive True, blnShowInactive False and intExcludeID 12
    ''' give "ID &lt;&gt; 0 AND Active &lt;&gt; 0 AND ID &lt;&gt; 12". If every flag is True and no
    ''' ID is excluded, the filter stays empty.
    ''' </summary>
    Public Shared Function Accounts(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intExcludeID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim dvwAccounts As DataView

        Dim strFilter As String = String.Empty

        ' The row with ID 0 is dropped unless the caller asks for it.
        If Not blnShowNone Then strFilter = "ID <> 0"

        ' A cleared blnShowActive removes rows whose Active is 1. If blnShowInactive is also
        ' cleared, only rows whose Active is neither 1 nor 0 can pass.
        If Not blnShowActive Then

            If strFilter = String.Empty Then
                strFilter = "Active <> 1"
            Else
                strFilter &= " AND Active <> 1"
            End If

        End If

        If Not blnShowInactive Then

            If strFilter = String.Empty Then
                strFilter = "Active <> 0"
            Else
                strFilter &= " AND Active <> 0"
            End If

        End If

        ' The sentinel Constants.EMSIDNothing means that no row is excluded by ID. Any other value
        ' is written into the filter as text with CStr.
        If intExcludeID <> Constants.EMSIDNothing Then

            If strFilter = String.Empty Then
                strFilter = "ID <> " & CStr(intExcludeID)
            Else
                strFilter &= " AND ID <> " & CStr(intExcludeID)
            End If

        End If

        ' The accounts procedure takes no parameters, so all narrowing happens through the filter
        ' string.
        dvwAccounts = objData.Retrieve("tellera_COM_List_Accounts", "Description", strFilter)
        ' The component is disposed as soon as the view has been built. The returned DataView is
        ' still used by the caller after this point.
        objData.Dispose()
        objData = Nothing

        Return dvwAccounts

    End Function

#End Region

#Region "Areas"

    ''' <summary>
    ''' Area list for user 0 without view-only rooms. It goes through the (intUserID,
    ''' blnShowViewOnlyRooms) overload.
    ''' </summary>
    Public Shared Function Areas() As DataView

        Return Areas(0, False)

    End Function

    ''' <summary>
    ''' User-independent form: the user ID is 0, view-only rooms and the none row are off, and the
    ''' caller's ShowAll and web-only choices are passed through.
    ''' </summary>
    Public Shared Function Areas(ByVal blnShowAll As Boolean, ByVal blnDisplayOnWebOnly As Boolean) As DataView

        Return Areas(0, False, blnShowAll, False, blnDisplayOnWebOnly)

    End Function

    ''' <summary>
    ''' Each of the following overloads adds one more argument and fills the rest with False, ending
    ''' at the six-argument version.
    ''' </summary>
    Public Shared Function Areas(ByVal intUserID As Integer) As DataView

        Return Areas(intUserID, False)

    End Function

    Public Shared Function Areas(ByVal intUserID As Integer, ByVal blnShowViewOnlyRooms As Boolean) As DataView

        Return Areas(intUserID, blnShowViewOnlyRooms, False)

    End Function

    Public Shared Function Areas(ByVal intUserID As Integer, ByVal blnShowViewOnlyRooms As Boolean, ByVal blnShowAll As Boolean) As DataView

        Return Areas(intUserID, blnShowViewOnlyRooms, blnShowAll, False)

    End Function

    Public Shared Function Areas(ByVal intUserID As Integer, ByVal blnShowViewOnlyRooms As Boolean, ByVal blnShowAll As Boolean, ByVal blnDisplayOnWebOnly As Boolean) As DataView

        Return Areas(intUserID, blnShowViewOnlyRooms, blnShowAll, False, blnDisplayOnWebOnly)

    End Function

    Public Shared Function Areas(ByVal intUserID As Integer, ByVal blnShowViewOnlyRooms As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowNone As Boolean, ByVal blnDisplayOnWebOnly As Boolean) As DataView

        Return Areas(intUserID, blnShowViewOnlyRooms, blnShowAll, blnShowNone, blnDisplayOnWebOnly, False)

    End Function

    ''' <summary>
    ''' Sends all the flags to the areas procedure as parameters. Only the web-display choice is
    ''' applied afterwards, through the filter. When blnDisplayOnWebOnly is False, the filter stays
    ''' empty and every row the procedure returns is kept.
    ''' </summary>
    Public Shared Function Areas(ByVal intUserID As Integer, ByVal blnShowViewOnlyRooms As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowNone As Boolean, ByVal blnDisplayOnWebOnly As Boolean, ByVal blnConfiguration As Boolean) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwAreas As DataView

        objParams = objData.ParameterCollection()

        Dim strFilter As String = String.Empty

        ' The web-only filter keeps rows with a non-zero DisplayOnWeb. The row with ID -1 is kept
        ' as well when blnShowAll is set; otherwise the row with ID 0 is kept when blnShowNone is
        ' set. When both flags are set, only the ID -1 row is kept and the ID 0 row is filtered
        ' out.
        If blnDisplayOnWebOnly Then

            If blnShowAll Then
                strFilter = "DisplayOnWeb <> 0 OR ID = -1"
            ElseIf blnShowNone Then
                strFilter = "DisplayOnWeb <> 0 OR ID = 0"
            Else
                strFilter = "DisplayOnWeb <> 0"
            End If

        End If

        ' These parameters are sent whatever the filter is, so ShowAll and ShowNone also reach the
        ' procedure even when no web filter is built.
        objParams.Add("@UserID", SqlDbType.Int).Value = intUserID
        objParams.Add("@IncludeViewOnlyRooms", SqlDbType.Bit).Value = blnShowViewOnlyRooms
        objParams.Add("@ShowAll", SqlDbType.Bit).Value = blnShowAll
        objParams.Add("@ShowNone", SqlDbType.Bit).Value = blnShowNone
        objParams.Add("@Configuration", SqlDbType.Bit).Value = blnConfiguration
        dvwAreas = objData.Retrieve("tellera_COM_List_Areas", "Description", strFilter, objParams)
        objData.Dispose()
        objData = Nothing

        Return dvwAreas

    End Function

#End Region

#Region "Attendees"

    ''' <summary>
    ''' Search lookup. The search type, the text and the row limit all go to the procedure, and no
    ''' filter is applied on the client.
    ''' </summary>
    Public Shared Function Attendees(ByVal intSearchType As Constants.GroupSearchMethod, ByVal strSearch As String, ByVal intNumberOfRecords As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwAttendees As DataView

        objParams = objData.ParameterCollection()

        Dim strFilter As String = String.Empty

        objParams.Add("@SearchType", SqlDbType.Int).Value = intSearchType
        objParams.Add("@SearchText", SqlDbType.NVarChar).Value = strSearch
        objParams.Add("@NumberOfRecords", SqlDbType.Int).Value = intNumberOfRecords
        ' An empty filter is passed so that the same Retrieve overload (name, sort, filter,
        ' parameters) is used as in the other filtered lists.
        dvwAttendees = objData.Retrieve("tellera_COM_List_Attendees", "Description", strFilter, objParams)
        objData.Dispose()
        objData = Nothing

        Return dvwAttendees

    End Function

#End Region

#Region "Attachments"

    ''' <summary>
    ''' Read-only form: no schema is requested, and Nothing fills the ByRef table argument.
    ''' </summary>
    Public Shared Function Attachments(ByVal intParentID As Integer, ByVal intType As Constants.ParentType) As DataView
        Return Attachments(intParentID, intType, False, Nothing)
    End Function

    ''' <summary>
    ''' Uses the attachment edit procedure with EditType None to read the rows. When blnEditing is
    ''' set, the column schema of the same procedure is also returned through dtbColumns.
    ''' </summary>
    Public Shared Function Attachments(ByVal intParentID As Integer, ByVal intType As Constants.ParentType, ByVal blnEditing As Boolean, ByRef dtbColumns As DataTable) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwAttachments As DataView

        objParams = objData.ParameterCollection()

        ' EditType None asks the edit procedure only to read rows, as the other edit-procedure
        ' readers in this class also do.
        objParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        objParams.Add("@ParentType", SqlDbType.Int).Value = intType
        objParams.Add("@ParentID", SqlDbType.Int).Value = intParentID

        ' The schema is read before the rows with the same parameter collection. When blnEditing
        ' is False, dtbColumns is left as the caller passed it.
        If blnEditing Then dtbColumns = objData.GetSchemaTable("tellera_COM_Edit_Attachments", objParams)

        dvwAttachments = objData.Retrieve("tellera_COM_Edit_Attachments", "Description", objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwAttachments

    End Function

#End Region

#Region "Attachment Types"

    ''' <summary>
    ''' Active attachment types only, with no extra ID forced into the list.
    ''' </summary>
    Public Shared Function AttachmentTypes(ByVal blnShowNone As Boolean) As DataView

        Return AttachmentTypes(blnShowNone, True, False, Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' intIncludeID names one type that stays in the list even when it would otherwise be filtered
    ''' out, for example an inactive type that is already in use.
    ''' </summary>
    Public Shared Function AttachmentTypes(ByVal blnShowNone As Boolean, ByVal intIncludeID As Integer) As DataView

        Return AttachmentTypes(blnShowNone, True, False, intIncludeID)

    End Function

    Public Shared Function AttachmentTypes(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Return AttachmentTypes(blnShowNone, blnShowActive, blnShowInactive, Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' Builds the same ShowNone/active/inactive filter as Accounts, but adds an included ID instead
    ''' of an excluded one.
    ''' </summary>
    Public Shared Function AttachmentTypes(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim dvwAttachmentTypes As DataView

        Dim strFilter As String = String.Empty

        If Not blnShowNone Then strFilter = "ID <> 0"

        If Not blnShowActive Then

            If strFilter = String.Empty Then
                strFilter = "Active <> 1"
            Else
                strFilter &= " AND Active <> 1"
            End If

        End If

        If Not blnShowInactive Then

            If strFilter = String.Empty Then
                strFilter = "Active <> 0"
            Else
                strFilter &= " AND Active <> 0"
            End If

        End If

        ' The included ID is appended with OR and no parentheses. Because AND binds tighter than
        ' OR, "ID <> 0 AND Active <> 0 OR ID = 5" keeps active non-zero rows plus row 5. When the
        ' filter is empty, nothing is appended, because every row is kept anyway.
        If strFilter <> String.Empty Then strFilter &= " OR ID = " & CStr(intIncludeID)

        dvwAttachmentTypes = objData.Retrieve("tellera_COM_List_AttachmentTypes", "Description", strFilter)
        objData.Dispose()
        objData = Nothing

        Return dvwAttachmentTypes

    End Function

#End Region

#Region "AutomatedReports"

    ''' <summary>
    ''' The user ID and user type default to 0 through the two-argument overload.
    ''' </summary>
    Public Shared Function AutomatedReports(ByVal blnShowActive As Boolean) As DataView

        Return AutomatedReports(blnShowActive, False)

    End Function

    Public Shared Function AutomatedReports(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Return AutomatedReports(blnShowActive, blnShowInactive, 0, 0)

    End Function

    ''' <summary>
    ''' The user and user type go to the procedure as parameters. Active and inactive are then
    ''' filtered on the client. There is no clause for ID 0 here.
    ''' </summary>
    Public Shared Function AutomatedReports(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intUserID As Integer, userType As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim dvwAutomatedReports As DataView

        Dim objParams As SqlParameterCollection = objData.ParameterCollection()

        Dim strFilter As String = String.Empty

        objParams.Add("@UserID", SqlDbType.Int).Value = intUserID
        objParams.Add("@UserType", SqlDbType.Int).Value = userType

        ' The active clause always comes first here, so the empty-filter check only matters for
        ' the later inactive clause.
        If Not blnShowActive Then

            If strFilter = String.Empty Then
                strFilter = "Active <> 1"
            Else
                strFilter &= " AND Active <> 1"
            End If

        End If

        If Not blnShowInactive Then

            If strFilter = String.Empty Then
                strFilter = "Active <> 0"
            Else
                strFilter &= " AND Active <> 0"
            End If

        End If


        ' The Description sort and the active filter are applied to whatever rows the procedure
        ' returned for this user.
        dvwAutomatedReports = objData.Retrieve("tellera_COM_List_AutomatedReports", "Description", strFilter, objParams)
        objData.Dispose()
        objData = Nothing

        Return dvwAutomatedReports

    End Function

#End Region

#Region "AutomatedReportEmailAddresses"

    ''' <summary>
    ''' Reads the e-mail addresses of one automated report through its edit procedure with EditType
    ''' None. This Retrieve call gives no sort and no filter.
    ''' </summary>
    Public Shared Function AutomatedReportEmailAddresses(ByVal intAutomatedReportID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwAutomatedReportEmailAddresses As DataView

        objParams = objData.ParameterCollection()

        objParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        objParams.Add("@AutomatedReportID", SqlDbType.Int).Value = intAutomatedReportID
        dvwAutomatedReportEmailAddresses = objData.Retrieve("tellera_CFG_AutomatedReport_Edit_EmailAddresses", objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwAutomatedReportEmailAddresses

    End Function

#End Region

#Region "BillingReferences"

    ''' <summary>
    ''' The overloads below fill in defaults: active only, group 0 and bill-to group 0. The row
    ''' limit is always passed through.
    ''' </summary>
    Public Shared Function BillingReferences(ByVal strSearchText As String, ByVal intNumberOfRecords As Integer) As DataView

        Return BillingReferences(strSearchText, True, False, 0, intNumberOfRecords)

    End Function

    Public Shared Function BillingReferences(ByVal strSearchText As String, ByVal intGroupID As Integer, ByVal intNumberOfRecords As Integer) As DataView

        Return BillingReferences(strSearchText, True, False, intGroupID, intNumberOfRecords)

    End Function

    Public Shared Function BillingReferences(ByVal strSearchText As String, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intNumberOfRecords As Integer) As DataView

        Return BillingReferences(strSearchText, blnShowActive, blnShowInactive, 0, intNumberOfRecords)

    End Function

    Public Shared Function BillingReferences(ByVal strSearchText As String, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intGroupID As Integer, ByVal intNumberOfRecords As Integer) As DataView

        Return BillingReferences(strSearchText, blnShowActive, blnShowInactive, intGroupID, 0, intNumberOfRecords)

    End Function

    ''' <summary>
    ''' Unlike most lists here, active and inactive go to the procedure as Bit parameters, not into
    ''' a client-side filter. Rows are sorted by BillingReference, not Description.
    ''' </summary>
    Public Shared Function BillingReferences(ByVal strSearchText As String, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intGroupID As Integer, ByVal intBillToGroupID As Integer, ByVal intNumberOfRecords As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwBillingReferences As DataView

        objParams = objData.ParameterCollection()
        ' Search text and row limit let the procedure return a bounded match list, for example for
        ' type-ahead lookups.
        objParams.Add("@SearchText", SqlDbType.NVarChar).Value = strSearchText
        objParams.Add("@GroupID", SqlDbType.Int).Value = intGroupID
        objParams.Add("@BillToGroupID", SqlDbType.Int).Value = intBillToGroupID
        objParams.Add("@NumberOfRecords", SqlDbType.Int).Value = intNumberOfRecords
        objParams.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        objParams.Add("@ShowInactive", SqlDbType.Bit).Value = blnShowInactive
        dvwBillingReferences = objData.Retrieve("tellera_COM_List_BillingReferences", "BillingReference", objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwBillingReferences

    End Function

    ''' <summary>
    ''' Different source from the search overloads: it reads the billing references attached to one
    ''' group through the group edit procedure with EditType None.
    ''' </summary>
    Public Shared Function BillingReferences(ByVal intGroupID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwBillingReferences As DataView

        objParams = objData.ParameterCollection()

        objParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        objParams.Add("@GroupID", SqlDbType.Int).Value = intGroupID
        dvwBillingReferences = objData.Retrieve("tellera_RES_Group_Edit_BillingReferences", "BillingReference", objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwBillingReferences

    End Function

#End Region


#Region "BuildingHoursExceptions"

    ''' <summary>
    ''' The status and building lists are sent as XML parameters built by Functions.GetIDsXML.
    ''' Together with the date range and user, they select the exceptions.
    ''' </summary>
    Public Shared Function BuildingHoursExceptions(ByVal dteStart As DateTime, ByVal dteEnd As DateTime, ByVal gintStatuses As List(Of Integer), ByVal gintBuildings As List(Of Integer), ByVal intUserID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwBuildingHoursException As DataView

        objParams = objData.ParameterCollection()

        objParams.Add("@StartDate", SqlDbType.DateTime).Value = dteStart
        objParams.Add("@EndDate", SqlDbType.DateTime).Value = dteEnd
        ' Each List(Of Integer) becomes one XML value, named "Statuses" or "Buildings", so any
        ' number of IDs fits into a single parameter.
        objParams.Add("@StatusList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintStatuses, "Statuses")
        objParams.Add("@BuildingList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintBuildings, "Buildings")
        objParams.Add("@UserID", SqlDbType.Int).Value = intUserID
        ' Sorted on three columns, Date, then Start, then Room, so exceptions on the same day are
        ' ordered by time and then by room.
        dvwBuildingHoursException = objData.Retrieve("tellera_RES_BuildingHoursExceptions", "Date, Start, Room", objParams)
        objData.Dispose()
        objData = Nothing


        Return dvwBuildingHoursException

    End Function

#End Region


#Region "DatabaseConnections"

    ''' <summary>
    ''' Lists the database connections visible to the user. It sets the AppFacade connection flag,
    ''' then puts a row for the default AppFacade connection at the top of the result.
    ''' </summary>
    Public Shared Function DatabaseConnections(ByVal intUserID As Integer, userType As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwDatabaseConnections As DataView

        objParams = objData.ParameterCollection()

        ' Set before Retrieve, so that the query runs through the AppFacade connection instead of
        ' the component's usual one.
        objData.UseAppFacadeConnection = True
        objParams.Add("@UserID", SqlDbType.Int).Value = intUserID
        objParams.Add("@UserType", SqlDbType.Int).Value = userType

        ' No sort is given here, so the row inserted below stays where InsertAt puts it in the
        ' table.
        dvwDatabaseConnections = objData.Retrieve("tellera_COM_List_DatabaseConnections", objParams)

        ' Create an extra row in the DatabaseConnections table which contains the values for the default AppFacade connection
        Dim drowAppFacadeConnection As DataRow = dvwDatabaseConnections.Table.NewRow()
        ' Only Server, Database, ID and SystemRecord are set. The other columns keep the table's
        ' defaults for new rows.
        drowAppFacadeConnection.Item("Server") = AppFacadeServer
        drowAppFacadeConnection.Item("Database") = AppFacadeDatabase
        ' ID -1 and SystemRecord 1 mark this row apart from the rows the procedure returned.
        drowAppFacadeConnection.Item("ID") = -1
        drowAppFacadeConnection.Item("SystemRecord") = 1
        ' Inserted at index 0 of the underlying table, so that the view shows it with the other
        ' rows and first in table order.
        dvwDatabaseConnections.Table.Rows.InsertAt(drowAppFacadeConnection, 0)

        objData.Dispose()
        objData = Nothing

        Return dvwDatabaseConnections

    End Function

#End Region

#Region "ExecutiveOverviewCounts"

    ''' <summary>
    ''' Counts for one date, narrowed by the status and building ID lists (sent as XML) and the
    ''' user. No sort is applied.
    ''' </summary>
    Public Shared Function ExecutiveOverviewCounts(ByVal dteDate As DateTime, ByVal gintStatuses As List(Of Integer), ByVal gintBuildings As List(Of Integer), ByVal intUserID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwExecutiveOverviewCounts As DataView

        objParams = objData.ParameterCollection()

        objParams.Add("@Date", SqlDbType.DateTime).Value = dteDate
        objParams.Add("@StatusList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintStatuses, "Statuses")
        objParams.Add("@BuildingList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintBuildings, "Buildings")
        objParams.Add("@UserID", SqlDbType.Int).Value = intUserID
        dvwExecutiveOverviewCounts = objData.Retrieve("tellera_RES_ExecutiveOverviewCounts", objParams)
        objData.Dispose()
        objData = Nothing

        Return dvwExecutiveOverviewCounts

    End Function

#End Region

#Region "ExecutiveOverviewDetails"

    Public Shared Function ExecutiveOverviewDetails(ByVal dteDate As DateTime, ByVal intType As Constants.ExecutiveOverviewType, ByVal gintStatuses As List(Of Integer), ByVal gintBuildings As List(Of Integer), ByVal intUserID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwExecutiveOverviewDetails As DataView

        objParams = objData.ParameterCollection()

        objParams.Add("@Date", SqlDbType.DateTime).Value = dteDate
        objParams.Add("@Type", SqlDbType.Int).Value = intType
        objParams.Add("@StatusList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintStatuses, "Statuses")
        objParams.Add("@BuildingList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintBuildings, "Buildings")
        objParams.Add("@UserID", SqlDbType.Int).Value = intUserID
        dvwExecutiveOverviewDetails = objData.Retrieve("tellera_RES_ExecutiveOverviewDetails", "Description", objParams)
        objData.Dispose()
        objData = Nothing

        Return dvwExecutiveOverviewDetails

    End Function

#End Region

#Region "BookViewBuildings"

    ''' <summary>
    ''' Buildings that belong to one book view, sorted by Description.
    ''' </summary>
    Public Shared Function BookViewBuildings(ByVal intBookViewID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwBookViewBuildings As DataView

        objParams = objData.ParameterCollection()

        objParams.Add("@BookViewID", SqlDbType.Int).Value = intBookViewID
        dvwBookViewBuildings = objData.Retrieve("tellera_COM_List_BookViewBuildings", "Description", objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwBookViewBuildings

    End Function

#End Region

#Region "Buildings"

    ''' <summary>
    ''' Returns the list of Buildings
    ''' </summary>
    Public Shared Function Buildings(ByVal blnShowAll As Boolean, ByVal blnShowOther As Boolean) As DataView

        ' Default building list: inactive rooms are off, the user is 0, and bookable-only and
        ' configuration are both False.
        Return Buildings(blnShowAll, blnShowOther, False, 0)

    End Function

    ''' <summary>
    ''' Same call with a choice about inactive rooms. The user stays 0.
    ''' </summary>
    Public Shared Function Buildings(ByVal blnShowAll As Boolean, ByVal blnShowOther As Boolean, ByVal blnShowInactiveRooms As Boolean) As DataView

        Return Buildings(blnShowAll, blnShowOther, blnShowInactiveRooms, 0)

    End Function

    ''' <summary>
    ''' Differs from the overload above only by the type of the third argument. An Integer here is
    ''' taken as the user ID.
    ''' </summary>
    Public Shared Function Buildings(ByVal blnShowAll As Boolean, ByVal blnShowOther As Boolean, ByVal intUserID As Integer) As DataView
        Return Buildings(blnShowAll, blnShowOther, False, intUserID)
    End Function

    Public Shared Function Buildings(ByVal blnShowAll As Boolean, ByVal blnShowOther As Boolean, ByVal blnShowInactiveRooms As Boolean, ByVal intUserID As Integer) As DataView
        Return Buildings(blnShowAll, blnShowOther, blnShowInactiveRooms, intUserID, False)
    End Function

    ''' <summary>
    ''' Adds the bookable-only choice. Configuration stays False.
    ''' </summary>
    Public Shared Function Buildings(ByVal blnShowAll As Boolean, ByVal blnShowOther As Boolean, ByVal blnShowInactiveRooms As Boolean, ByVal intUserID As Integer, ByVal blnBookableOnly As Boolean) As DataView
        Return Buildings(blnShowAll, blnShowOther, blnShowInactiveRooms, intUserID, blnBookableOnly, False)
    End Function

    ''' <summary>
    ''' Returns the list of Buildings based on filter
    ''' </summary>
    Public Shared Function Buildings(ByVal blnShowAll As Boolean, ByVal blnShowOther As Boolean, ByVal blnShowInactiveRooms As Boolean, ByVal intUserID As Integer, ByVal blnBookableOnly As Boolean, ByVal blnConfiguration As Boolean) As DataView

        ' The user, inactive rooms, bookable-only and configuration go to the procedure. ShowAll
        ' and ShowOther are applied afterwards through the filter.
        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwBuildings As DataView
        Dim strFilter As String = String.Empty
        objParams = objData.ParameterCollection()
        objParams.Add("@UserID", SqlDbType.Int).Value = intUserID
        objParams.Add("@ShowInactiveRooms", SqlDbType.Bit).Value = blnShowInactiveRooms
        objParams.Add("@BookableOnly", SqlDbType.Bit).Value = blnBookableOnly
        objParams.Add("@Configuration", SqlDbType.Bit).Value = blnConfiguration

        ' Without blnShowAll, the row with ID -1 is removed.
        If Not blnShowAll Then strFilter = "ID <> -1"

        ' Without blnShowOther, the row with ID -10 is removed as well. For example, both flags
        ' False gives "ID <> -1 AND ID <> -10".
        If Not blnShowOther Then

            If strFilter = String.Empty Then
                strFilter = "ID <> -10"
            Else
                strFilter &= " AND ID <> -10"
            End If

        End If

        ' Same procedure as the overload with the OverrideDescriptionRoomsOnly flag, but this
        ' overload sends a different parameter set.
        dvwBuildings = objData.Retrieve("tellera_COM_List_Buildings", "Description", strFilter, objParams)
        objData.Dispose()
        objData = Nothing
        Return dvwBuildings

    End Function

    ''' <summary>
    ''' Buildings assigned to one category, read through the category edit procedure.
    ''' </summary>
    Public Shared Function Buildings(ByVal intCategoryID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwBuildings As DataView

        objParams = objData.ParameterCollection()

        ' A literal 0 is used here for EditType, where other readers use Constants.EditType.None.
        objParams.Add("@EditType", SqlDbType.Int).Value = 0
        objParams.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID
        dvwBuildings = objData.Retrieve("tellera_CFG_Category_Edit_Buildings", "Description", objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwBuildings

    End Function

    ''' <summary>
    ''' Sends only the user and the override flag, and passes no filter. The rows with ID -1 and -10
    ''' are therefore not removed on the client.
    ''' </summary>
    Public Shared Function Buildings(ByVal blnOverrideDescriptionRoomsOnly As Boolean, ByVal intUserID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwBuildings As DataView

        objParams = objData.ParameterCollection()

        objParams.Add("@UserID", SqlDbType.Int).Value = intUserID
        ' In VB, CInt turns True into -1 and False into 0 before the value is set on the Bit
        ' parameter.
        objParams.Add("@OverrideDescriptionRoomsOnly", SqlDbType.Bit).Value = CInt(blnOverrideDescriptionRoomsOnly)
        dvwBuildings = objData.Retrieve("tellera_COM_List_Buildings", "Description", objParams)
        objData.Dispose()
        objData = Nothing

        Return dvwBuildings

    End Function

#End Region

#Region "BuildingCodes"

    'Returns the list of BuildingCodes based on filter
    Public Shared Function BuildingCodes(ByVal blnShowAll As Boolean, ByVal blnShowOther As Boolean, ByVal blnShowInactiveRooms As Boolean, ByVal intUserID As Integer) As DataView

        'Intitialize variables
        Dim objData As New DataAccessComponent
        ' Same flag handling as the filtered Buildings overload, but reads building codes, and
        ' only the user and inactive-room parameters are sent.
        Dim objParams As SqlParameterCollection
        Dim dvwBuildings As DataView
        Dim strFilter As String = String.Empty
        objParams = objData.ParameterCollection()
        objParams.Add("@UserID", SqlDbType.Int).Value = intUserID
        objParams.Add("@ShowInactiveRooms", SqlDbType.Bit).Value = blnShowInactiveRooms

        ' As in Buildings, the rows with ID -1 and ID -10 are dropped unless blnShowAll or
        ' blnShowOther ask for them.
        If Not blnShowAll Then strFilter = "ID <> -1"

        If Not blnShowOther Then

            If strFilter = String.Empty Then
                strFilter = "ID <> -10"
            Else
                strFilter &= " AND ID <> -10"
            End If

        End If

        ' Still sorted by Description, so the codes appear in the order of their descriptions.
        dvwBuildings = objData.Retrieve("tellera_COM_List_BuildingCodes", "Description", strFilter, objParams)
        objData.Dispose()
        objData = Nothing
        Return dvwBuildings

    End Function

#End Region

#Region "BuildingCategories"

    ''' <summary>
    ''' Catering categories are included by default when the list is limited to resource categories.
    ''' </summary>
    Public Shared Function BuildingCategories(ByVal intBuildingID As Integer, ByVal blnResourceCategoriesOnly As Boolean) As DataView

        Return BuildingCategories(intBuildingID, blnResourceCategoriesOnly, True)

    End Function

    Public Shared Function BuildingCategories(ByVal intBuildingID As Integer, ByVal blnResourceCategoriesOnly As Boolean, ByVal blnIncludeCatering As Boolean) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwBuildingCategories As DataView

        objParams = objData.ParameterCollection()
        Dim strFilter As String = String.Empty

        ' With blnResourceCategoriesOnly False, the filter stays empty and blnIncludeCatering has
        ' no effect. With it True, only the listed type codes pass, and 'CAT' is added to the list
        ' only when blnIncludeCatering is set.
        If blnResourceCategoriesOnly Then
            If blnIncludeCatering Then
                strFilter = "ResourceCategoryTypeCode IN ('RES', 'RSO', 'CAT')"
            Else
                strFilter = "ResourceCategoryTypeCode IN ('RES', 'RSO')"
            End If
        End If

        ' The building is the only parameter. The category-type choice is made entirely in the
        ' filter.
        objParams.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        dvwBuildingCategories = objData.Retrieve("tellera_COM_List_BuildingCategories", "Description", strFilter, objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwBuildingCategories

    End Function

#End Region


#Region "BuildingClosures"

    ''' <summary>
    ''' Closures of one building between the start and end dates, sorted by Date.
    ''' </summary>
    Public Shared Function BuildingClosures(ByVal intBuildingID As Integer, ByVal dteStartDate As DateTime, ByVal dteEndDate As DateTime) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwBuildingClosures As DataView

        objParams = objData.ParameterCollection()
        objParams.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        objParams.Add("@StartDate", SqlDbType.DateTime).Value = dteStartDate
        objParams.Add("@EndDate", SqlDbType.DateTime).Value = dteEndDate
        dvwBuildingClosures = objData.Retrieve("tellera_COM_List_BuildingClosures", "Date", objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwBuildingClosures

    End Function

#End Region

#Region "BuildingHours"

    ''' <summary>
    ''' Read-only form of the hours editor list: no schema, and Nothing fills the ByRef table.
    ''' </summary>
    Public Shared Function BuildingHours(ByVal intBuildingID As Integer) As DataView
        Return BuildingHours(intBuildingID, False, Nothing)
    End Function

    ''' <summary>
    ''' Reads the hours of one building through the building edit procedure with EditType 0, sorted
    ''' by Date.
    ''' </summary>
    Public Shared Function BuildingHours(ByVal intBuildingID As Integer, ByVal blnEditing As Boolean, ByRef dtbColumns As DataTable) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwBuildingHours As DataView

        objParams = objData.ParameterCollection()

        objParams.Add("@EditType", SqlDbType.Int).Value = 0
        objParams.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        ' Only when editing, the column layout is fetched first with the same parameters and
        ' returned to the caller through dtbColumns.
        If blnEditing Then dtbColumns = objData.GetSchemaTable("tellera_CFG_Building_Edit_Hours", objParams)
        dvwBuildingHours = objData.Retrieve("tellera_CFG_Building_Edit_Hours", "Date", objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwBuildingHours

    End Function

    ''' <summary>
    ''' Read-only hours between two dates from the list procedure, not the edit procedure. The sort
    ''' is again by Date.
    ''' </summary>
    Public Shared Function BuildingHours(ByVal intBuildingID As Integer, ByVal dteStart As DateTime, ByVal dteEnd As DateTime) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwBuildingHours As DataView

        objParams = objData.ParameterCollection()
        objParams.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        objParams.Add("@StartDate", SqlDbType.DateTime).Value = dteStart
        objParams.Add("@EndDate", SqlDbType.DateTime).Value = dteEnd
        dvwBuildingHours = objData.Retrieve("tellera_COM_List_BuildingHours", "Date", objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwBuildingHours

    End Function

#End Region

#Region "BuildingHoursExceeded"

    ''' <summary>
    ''' Checks one building and one time span against its hours. The procedure's rows are returned
    ''' unsorted, and how the caller reads the result depends on what the procedure returns.
    ''' </summary>
    Public Shared Function BuildingHoursExceeded(ByVal intBuildingID As Integer, ByVal dteStartTime As DateTime, ByVal dteEndTime As DateTime) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwBuildingHours As DataView

        objParams = objData.ParameterCollection()
        objParams.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        objParams.Add("@StartTime", SqlDbType.DateTime).Value = dteStartTime
        objParams.Add("@EndTime", SqlDbType.DateTime).Value = dteEndTime
        dvwBuildingHours = objData.Retrieve("tellera_RES_ExceedsBuildingHours", objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwBuildingHours

    End Function

#End Region

#Region "Calculations"

    ''' <summary>
    ''' Only active calculations.
    ''' </summary>
    Public Shared Function Calculations() As DataView

        Return Calculations(True, False)

    End Function

    ''' <summary>
    ''' Filters on Active only. There is no ID 0 clause and no include or exclude ID.
    ''' </summary>
    Public Shared Function Calculations(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Dim objData As New DataAccessComponent
        Dim dvwCalculations As DataView

        Dim strFilter As String = String.Empty

        ' Same rule as the other lists: clearing blnShowActive drops rows with Active 1, and
        ' clearing blnShowInactive drops rows with Active 0.
        If Not blnShowActive Then strFilter = "Active <> 1"

        If Not blnShowInactive Then

            If strFilter = String.Empty Then
                strFilter = "Active <> 0"
            Else
                strFilter &= " AND Active <> 0"
            End If

        End If

        dvwCalculations = objData.Retrieve("tellera_COM_List_Calculations", "Description", strFilter)
        objData.Dispose()
        objData = Nothing

        Return dvwCalculations

    End Function

    ''' <summary>
    ''' Currency ID 1 is used when the caller gives none.
    ''' </summary>
    Public Shared Function Calculations(ByVal intParentType As Constants.CalculationParentType, ByVal intParentID As Integer) As DataView

        Return Calculations(intParentType, intParentID, 1)

    End Function

    ''' <summary>
    ''' Calculations of one parent, read through the calculation edit procedure with EditType None,
    ''' with the currency as an extra parameter.
    ''' </summary>
    Public Shared Function Calculations(ByVal intParentType As Constants.CalculationParentType, ByVal intParentID As Integer, ByVal intCurrencyID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwCalculations As DataView

        objParams = objData.ParameterCollection()
        objParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        objParams.Add("@ParentType", SqlDbType.Int).Value = intParentType
        objParams.Add("@ParentID", SqlDbType.Int).Value = intParentID
        objParams.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
        dvwCalculations = objData.Retrieve("tellera_CFG_Edit_Calculations", "Description", objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwCalculations

    End Function

    ''' <summary>
    ''' Assignment lookup for a known parent. The group is empty and the group type is -1.
    ''' </summary>
    Public Shared Function Calculations(ByVal intCalculationID As Integer, ByVal intParentType As Constants.CalculationParentType, ByVal intParentID As Integer) As DataView

        Return Calculations(intCalculationID, intParentType, intParentID, String.Empty, -1)

    End Function

    ''' <summary>
    ''' These two overloads pass Constants.EMSIDNothing as the parent ID, so no building or category
    ''' parameter is added and the group text selects the rows instead.
    ''' </summary>
    Public Shared Function Calculations(ByVal intCalculationID As Integer, ByVal intParentType As Constants.CalculationParentType, ByVal strGroup As String) As DataView

        Return Calculations(intCalculationID, intParentType, Constants.EMSIDNothing, strGroup, -1)

    End Function

    Public Shared Function Calculations(ByVal intCalculationID As Integer, ByVal intParentType As Constants.CalculationParentType, ByVal strGroup As String, ByVal intGroupTypeID As Integer) As DataView

        Return Calculations(intCalculationID, intParentType, Constants.EMSIDNothing, strGroup, intGroupTypeID)

    End Function

    ''' <summary>
    ''' Builds the parameters for the calculation-assign procedure. The parent ID is sent under a
    ''' name that depends on the parent type.
    ''' </summary>
    Public Shared Function Calculations(ByVal intCalculationID As Integer, ByVal intParentType As Constants.CalculationParentType, ByVal intParentID As Integer, ByVal strGroup As String, ByVal intGroupTypeID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim objParams As SqlParameterCollection
        Dim dvwCalculations As DataView

        objParams = objData.ParameterCollection()
        objParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        objParams.Add("@CalculationID", SqlDbType.Int).Value = intCalculationID
        objParams.Add("@ParentType", SqlDbType.Int).Value = intParentType
        ' The parent ID is sent only when it is not the EMSIDNothing sentinel. Building sends
        ' @BuildingID and Category sends @CategoryID. For any other parent type, no parent
        ' parameter is added even when an ID is given.
        If intParentID <> Constants.EMSIDNothing Then
            Select Case intParentType
                Case Constants.CalculationParentType.Building
                    objParams.Add("@BuildingID", SqlDbType.Int).Value = intParentID
                Case Constants.CalculationParentType.Category
                    objParams.Add("@CategoryID", SqlDbType.Int).Value = intParentID
            End Select
        End If
        ' The group and group type are always sent, including the String.Empty and -1 defaults
        ' from the shorter overloads.
        objParams.Add("@Group", SqlDbType.NVarChar).Value = strGroup
        objParams.Add("@GroupTypeID", SqlDbType.Int).Value = intGroupTypeID
        dvwCalculations = objData.Retrieve("tellera_CFG_Calculation_Assign", "Description", objParams)
        objData.Dispose()
        objData = Nothing
        objParams = Nothing

        Return dvwCalculations

    End Function

#End Region

#Region "CalendarFormats"

    ''' <summary>
    ''' By default a Standard entry is added to the formats read from the database.
    ''' </summary>
    Public Shared Function CalendarFormats() As DataView

        Return CalendarFormats(True)

    End Function

    ''' <summary>
    ''' Reads the formats sorted by Description. When blnShowStandard is set, it adds a row with
    ''' Description "Standard", ID 0 and ReportSetupID 0 to the end of the underlying table.
    ''' </summary>
    Public Shared Function CalendarFormats(ByVal blnShowStandard As Boolean) As DataView

        Dim objData As New DataAccessComponent
        Dim dvwCalendarFormats As DataView
        Dim dtbCalendarFormats As DataTable
        Dim drowCalendarFormat As DataRow

        dvwCalendarFormats = objData.Retrieve("tellera_COM_List_CalendarFormats", "Description")
        dtbCalendarFormats = dvwCalendarFormats.Table
        ' The new row is always created but is added to the table only inside the If. When
        ' blnShowStandard is False, it is left unattached.
        drowCalendarFormat = dtbCalendarFormats.NewRow()
        ' Only Description, ID and ReportSetupID are filled. The other columns keep the table's
        ' defaults.
        If blnShowStandard Then
            drowCalendarFormat("Description") = "Standard"
            drowCalendarFormat("ID") = 0
            drowCalendarFormat("ReportSetupID") = 0
            dtbCalendarFormats.Rows.Add(drowCalendarFormat)
        End If

        ' Here only Dispose is called and the local is not cleared. The returned view and its
        ' table are unaffected.
        objData.Dispose()
        Return dvwCalendarFormats

    End Function

#End Region

#Region "CalendarStyles"

    ''' <summary>
    ''' Default: Standard shown, active only, and no extra ID forced in.
    ''' </summary>
    Public Shared Function CalendarStyles() As DataView

        Return CalendarStyles(True, True, False, Constants.EMSIDNothing)

    End Function

    Public Shared Function CalendarStyles(ByVal blnShowStandard As Boolean) As DataView

        Return CalendarStyles(blnShowStandard, True, False, Constants.EMSIDNothing)

    End Function

    Public Shared Function CalendarStyles(ByVal blnShowStandard As Boolean, ByVal intIncludeID As Integer) As DataView

        Return CalendarStyles(blnShowStandard, True, False, intIncludeID)

    End Function

    Public Shared Function CalendarStyles(ByVal blnShowStandard As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Return CalendarStyles(blnShowStandard, blnShowActive, blnShowInactive, Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' Same flag rules as AttachmentTypes. Here the row with ID 0 is controlled by blnShowStandard,
    ''' and the included ID is appended outside parentheses.
    ''' </summary>
    Public Shared Function CalendarStyles(ByVal blnShowStandard As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView

        Dim objData As New DataAccessComponent
        Dim dvwCalendarStyles As DataView

        Dim strFilter As String = String.Empty

        ' Clearing blnShowStandard drops the row with ID 0.
        If Not blnShowStandard Then strFilter = "ID <> " & CStr(0)

        If Not blnShowActive Then

            If strFilter = String.Empty Then
                strFilter = "Active <> 1"
            Else
                strFilter &= " AND Active <> 1"
            End If

        End If

        If Not blnShowInactive Then

            If strFilter = String.Empty Then
                strFilter = "Active <> 0"
            Else
                strFilter &= " AND Active <> 0"
            End If

        End If

        ' The flag clauses are wrapped in parentheses before OR is added, so the included ID is
        ' always kept. For example, Standard hidden, active only and include 7 give "(ID <> 0 AND
        ' Active <> 0) OR ID = 7". When the filter is empty, it stays empty.
        If strFilter <> String.Empty Then strFilter = "(" & strFilter & ") OR ID = " & CStr(intIncludeID)

        ' No parameters are sent. The list is narrowed only by the filter string and sorted by
        ' Description.
        dvwCalendarStyles = objData.Retrieve("tellera_COM_List_CalendarStyles", "Description", strFilter)
        objData.Dispose()
        objData = Nothing

        Return dvwCalendarStyles

    End Function

#End Region

#End Region

End Class
