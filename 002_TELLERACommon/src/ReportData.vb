' Supplies the lists that report and lookup screens read, each shared function calling one stored
' procedure through a new DataAccessComponent and returning either a DataSet or an ordered
' DataView. Every function takes the same steps in the same order: create the component, take its
' ParameterCollection, add typed parameters, call RetrieveDataset or Retrieve, and dispose the
' component once the result has been assigned. No state is kept between calls, because each call
' builds and releases its own component. Some functions also build a row filter string in code,
' either passed to Retrieve or written onto the returned view's RowFilter, to narrow the rows the
' procedure returned. One WebRequests overload turns integer lists into XML text and sends it as
' NVarChar parameters.
Imports TELLERA.Common.DataAccess
Imports System.Data.SqlClient

''' <summary>
''' Holds only shared functions and no fields, so callers never create an instance. The Dataset
''' Retrieval region returns whole DataSets. The Dataview Retrieval region returns views ordered by
''' the column list passed to Retrieve after the procedure name.
''' </summary>
Public Class ReportData
#Region " Data Retrieval "
#Region " Dataset Retrieval "

    ''' <summary>
    ''' Parameterless form that delegates to the overload below with a user ID of 0, so both forms
    ''' run the same procedure. What a user ID of 0 selects is left to the procedure.
    ''' </summary>
    Public Shared Function Views() As DataSet

        Return Views(0)

    End Function

    ''' <summary>
    ''' Sends the user ID as an Int parameter and returns the DataSet from tellera_RPT_List_Views
    ''' without ordering or filtering it. The parameters go into the component's own collection, and
    ''' that collection is handed back to RetrieveDataset, so it has to come from the same component
    ''' that makes the call.
    ''' </summary>
    Public Shared Function Views(ByVal intUserID As Integer) As DataSet
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@UserID", SqlDbType.Int).Value = intUserID

        ' Assigning to the function name sets the return value without leaving the function, so
        ' Dispose still runs afterwards with the result already held.
        Views = objDataAccess.RetrieveDataset("tellera_RPT_List_Views", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' No parameters are needed here, so RetrieveDataset gets only the procedure name. The DataSet
    ''' comes back without the client-side ordering that the DataView functions below apply.
    ''' </summary>
    Public Shared Function Areas() As DataSet
        Dim objDataAccess As New DataAccessComponent

        Areas = objDataAccess.RetrieveDataset("tellera_RPT_List_Areas")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Both flags pass through CInt before going into Bit parameters, so True is sent as -1 and
    ''' False as 0. The flags are independent, so a caller can ask for active rows, inactive rows,
    ''' both, or neither.
    ''' </summary>
    Public Shared Function Categories(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataSet
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        Categories = objDataAccess.RetrieveDataset("tellera_RPT_List_Categories", lsqlParameterCollection)

        objDataAccess.Dispose()
        ' Clearing the local reference after Dispose affects only this variable, because the
        ' function result already holds the DataSet.
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' Takes the same pair of flags as Categories but puts the Booleans straight into the Bit
    ''' parameters without CInt. Both styles of flag handling appear throughout the class.
    ''' </summary>
    Public Shared Function NotificationRules(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataSet
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        NotificationRules = objDataAccess.RetrieveDataset("tellera_RPT_List_NotificationRules", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' The mode enum goes into an Int parameter as its underlying number, so renumbering
    ''' Constants.GroupNotificationRuleMode changes what the procedure receives even when the member
    ''' names stay the same.
    ''' </summary>
    Public Shared Function GroupNotificationRules(ByVal intMode As Constants.GroupNotificationRuleMode, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataSet
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@RuleMode", SqlDbType.Int).Value = intMode
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        GroupNotificationRules = objDataAccess.RetrieveDataset("tellera_RPT_List_GroupNotificationRules", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

#End Region
#Region " Dataview Retrieval "

    ''' <summary>
    ''' From this point the functions use Retrieve instead of RetrieveDataset. Besides the procedure
    ''' name, Retrieve takes the columns the returned view is ordered by, here Description alone.
    ''' </summary>
    Public Shared Function Accounts() As DataView
        Dim objDataAccess As New DataAccessComponent

        Accounts = objDataAccess.Retrieve("tellera_RPT_List_Accounts", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Follows the usual flag pattern: CInt turns each Boolean into -1 or 0 for the Bit parameter,
    ''' and the view is ordered by Description.
    ''' </summary>
    Public Shared Function AttachmentTypes(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        AttachmentTypes = objDataAccess.Retrieve("tellera_RPT_List_AttachmentTypes", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Sends the search text as NVarChar, the flag pair, and two group IDs, then orders the view by
    ''' BillingReference. PONumbers further down sends the same five parameters in the same order to
    ''' a different procedure.
    ''' </summary>
    Public Shared Function BillingReferences(ByVal strSearchText As String, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intGroupID As Integer, ByVal intBillToGroupID As Integer) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@SearchText", SqlDbType.NVarChar).Value = strSearchText
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)
        lsqlParameterCollection.Add("@GroupID", SqlDbType.Int).Value = intGroupID
        lsqlParameterCollection.Add("@BillToGroupID", SqlDbType.Int).Value = intBillToGroupID

        BillingReferences = objDataAccess.Retrieve("tellera_RPT_List_BillingReferences", "BillingReference", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' No parameters are sent, and the buildings come back ordered by BuildingDescription.
    ''' </summary>
    Public Shared Function Buildings() As DataView
        Dim objDataAccess As New DataAccessComponent

        Buildings = objDataAccess.Retrieve("tellera_RPT_List_Buildings", "BuildingDescription")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Ordering uses two columns, BuildingDescription first and Description within each building,
    ''' so all rows of one building sit together. CategoryBuildings further down uses the reverse
    ''' order of columns.
    ''' </summary>
    Public Shared Function BuildingCategories() As DataView
        Dim objDataAccess As New DataAccessComponent

        BuildingCategories = objDataAccess.Retrieve("tellera_RPT_List_BuildingCategories", "BuildingDescription, Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Usual flag pattern, with CInt on each flag and rows ordered by Description.
    ''' </summary>
    Public Shared Function Calculations(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        Calculations = objDataAccess.Retrieve("tellera_RPT_List_Calculations", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Same flag handling as Calculations. The local parameter reference is left as it is after
    ''' Dispose, which has no effect on the returned view.
    ''' </summary>
    Public Shared Function CalendarStyles(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        CalendarStyles = objDataAccess.Retrieve("tellera_RPT_List_CalendarStyles", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' No parameters are sent, and domains are ordered by DomainDescription.
    ''' </summary>
    Public Shared Function CampusDomains() As DataView
        Dim objDataAccess As New DataAccessComponent

        CampusDomains = objDataAccess.Retrieve("tellera_RPT_List_CampusDomains", "DomainDescription")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Rooms are grouped under their domain by ordering on DomainDescription first and
    ''' RoomDescription second. CampusDomainSubjects below does the same for subjects.
    ''' </summary>
    Public Shared Function CampusDomainRooms() As DataView
        Dim objDataAccess As New DataAccessComponent

        CampusDomainRooms = objDataAccess.Retrieve("tellera_RPT_List_CampusDomainRooms", "DomainDescription, RoomDescription")

        objDataAccess.Dispose()

    End Function

    Public Shared Function CampusDomainSubjects() As DataView
        Dim objDataAccess As New DataAccessComponent

        CampusDomainSubjects = objDataAccess.Retrieve("tellera_RPT_List_CampusDomainSubjects", "DomainDescription, SubjectDescription")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Terms are narrowed on the server by domain ID and the two flags, which go in as Booleans
    ''' without CInt. The view is ordered by StartDate and then TermCode, so terms that share a
    ''' start date come out in code order.
    ''' </summary>
    Public Shared Function CampusTerms(ByVal intDomainID As Integer, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@DomainID", SqlDbType.Int).Value = intDomainID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInactive", SqlDbType.Bit).Value = blnShowInactive

        CampusTerms = objDataAccess.Retrieve("tellera_RPT_List_CampusTerms", "StartDate, TermCode", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' The collection is taken but nothing is added to it, so the procedure runs through the
    ''' parameterised overload of Retrieve with an empty parameter set.
    ''' </summary>
    Public Shared Function CampusCourseTypes() As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        CampusCourseTypes = objDataAccess.Retrieve("tellera_RPT_List_CampusCourseTypes", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Sends only the search text to the procedure. The important-only choice and the active and
    ''' inactive choices are applied afterwards as a row filter on the view, built from up to three
    ''' clauses joined with AND.
    ''' </summary>
    Public Shared Function CampusInstructors(ByVal strSearchText As String, ByVal blnImportantOnly As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim lstrRowFilter As String = String.Empty

        ' A row counts as important when its Important column holds anything other than an empty
        ' string. When this flag is False, the filter stays empty at this point.
        If blnImportantOnly Then lstrRowFilter = "Important <> ''"

        ' Hiding active rows keeps only rows where Active = 0. The clause either becomes the whole
        ' filter or is appended with AND to the Important clause. For example, important-only True
        ' with show-active False gives Important <> '' AND Active = 0.
        If Not blnShowActive Then
            If lstrRowFilter = String.Empty Then
                lstrRowFilter = "Active = 0"
            Else
                lstrRowFilter = lstrRowFilter & " AND Active = 0"
            End If
        End If
        ' Hiding inactive rows adds Active <> 0 in the same way. When both show flags are False,
        ' the clauses combine into Active = 0 AND Active <> 0, which no row satisfies, so the view
        ' holds no rows. When both are True, no Active clause is added at all.
        If Not blnShowInactive Then
            If lstrRowFilter = String.Empty Then
                lstrRowFilter = "Active <> 0"
            Else
                lstrRowFilter = lstrRowFilter & " AND Active <> 0"
            End If
        End If

        ' The search text is the only value the procedure sees. Every other choice this function
        ' takes is applied to the view.
        lsqlParameterCollection.Add("@SearchText", SqlDbType.NVarChar).Value = strSearchText

        ' This Retrieve overload takes the row filter between the ordering columns and the
        ' parameters. When no clause was added, the filter passed is String.Empty.
        CampusInstructors = objDataAccess.Retrieve("tellera_RPT_List_CampusInstructors", "Description", lstrRowFilter, lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' The domain ID narrows the units on the server. CampusUnitRooms and CampusUnitSubjects below
    ''' take the same single parameter and differ only in procedure and ordering columns.
    ''' </summary>
    Public Shared Function CampusUnits(ByVal intDomainID As Integer) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@DomainID", SqlDbType.Int).Value = intDomainID

        CampusUnits = objDataAccess.Retrieve("tellera_RPT_List_CampusUnits", "UnitDescription", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Rooms are grouped under their unit by ordering on UnitDescription, then RoomDescription.
    ''' </summary>
    Public Shared Function CampusUnitRooms(ByVal intDomainID As Integer) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@DomainID", SqlDbType.Int).Value = intDomainID

        CampusUnitRooms = objDataAccess.Retrieve("tellera_RPT_List_CampusUnitRooms", "UnitDescription, RoomDescription", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Subjects are grouped under their unit by ordering on UnitDescription, then
    ''' SubjectDescription.
    ''' </summary>
    Public Shared Function CampusUnitSubjects(ByVal intDomainID As Integer) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@DomainID", SqlDbType.Int).Value = intDomainID

        CampusUnitSubjects = objDataAccess.Retrieve("tellera_RPT_List_CampusUnitSubjects", "UnitDescription, SubjectDescription", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Exam sessions are keyed by a domain-term ID rather than a domain ID, which is the one value
    ''' sent to the procedure.
    ''' </summary>
    Public Shared Function CampusFinalExamSessions(ByVal intDomainTermID As Integer) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

        CampusFinalExamSessions = objDataAccess.Retrieve("tellera_RPT_List_CampusFinalExamSessions", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Takes the same domain-term ID as CampusFinalExamSessions but orders by SessionID, then
    ''' RoomDescription, so the rooms of each session appear together in session order.
    ''' </summary>
    Public Shared Function CampusFinalExamSessionRooms(ByVal intDomainTermID As Integer) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

        CampusFinalExamSessionRooms = objDataAccess.Retrieve("tellera_RPT_List_CampusFinalExamSessionRooms", "SessionID, RoomDescription", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function
    ''' <summary>
    ''' No parameters are sent, and templates are ordered by Description.
    ''' </summary>
    Public Shared Function CampusFinalExamScheduleTemplates() As DataView
        Dim objDataAccess As New DataAccessComponent

        CampusFinalExamScheduleTemplates = objDataAccess.Retrieve("tellera_RPT_List_CampusFinalExamScheduleTemplates", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Template days are ordered by Days and then StartTime. This is the same ordering used by
    ''' CampusTimeBlockTemplateDays.
    ''' </summary>
    Public Shared Function CampusFinalExamScheduleTemplateDays() As DataView
        Dim objDataAccess As New DataAccessComponent

        CampusFinalExamScheduleTemplateDays = objDataAccess.Retrieve("tellera_RPT_List_CampusFinalExamScheduleTemplateDays", "Days, StartTime")

        objDataAccess.Dispose()

    End Function
    ''' <summary>
    ''' No parameters are sent, and time block templates are ordered by Description.
    ''' </summary>
    Public Shared Function CampusTimeBlockTemplates() As DataView
        Dim objDataAccess As New DataAccessComponent

        CampusTimeBlockTemplates = objDataAccess.Retrieve("tellera_RPT_List_CampusTimeBlockTemplates", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Uses the Days, StartTime ordering, so entries for the same days value run in start-time
    ''' order.
    ''' </summary>
    Public Shared Function CampusTimeBlockTemplateDays() As DataView
        Dim objDataAccess As New DataAccessComponent

        CampusTimeBlockTemplateDays = objDataAccess.Retrieve("tellera_RPT_List_CampusTimeBlockTemplateDays", "Days, StartTime")

        objDataAccess.Dispose()

    End Function


    ''' <summary>
    ''' Usual flag pattern, with CInt on each flag and rows ordered by Description.
    ''' </summary>
    Public Shared Function CancelReasons(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        CancelReasons = objDataAccess.Retrieve("tellera_RPT_List_CancelReasons", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing
    End Function

    ''' <summary>
    ''' Orders by the category Description first and BuildingDescription second. This is the reverse
    ''' of BuildingCategories, so the same pairs are grouped by category here and by building there.
    ''' </summary>
    Public Shared Function CategoryBuildings(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        CategoryBuildings = objDataAccess.Retrieve("tellera_RPT_List_CategoryBuildings", "Description, BuildingDescription", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing
    End Function
    ''' <summary>
    ''' Usual CInt flag pattern, with rows ordered by Description.
    ''' </summary>
    Public Shared Function CategoryWebSettings(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        CategoryWebSettings = objDataAccess.Retrieve("tellera_RPT_List_CategoryWebSettings", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing
    End Function

    ''' <summary>
    ''' The category ID arrives as Int64 but is narrowed with CInt to fit the Int parameter. A value
    ''' outside the Int32 range raises an OverflowException before the database is reached:
    ''' 3,000,000,000 fails, while 2,147,483,647 passes.
    ''' </summary>
    Public Shared Function CategoryGroups(ByVal lngCategoryID As Int64, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = CInt(lngCategoryID)
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        CategoryGroups = objDataAccess.Retrieve("tellera_RPT_List_CategoryGroups", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Uses the same Int64-to-CInt narrowing and flag handling as CategoryGroups, so the same
    ''' OverflowException applies to category IDs above the Int32 range.
    ''' </summary>
    Public Shared Function CategoryServiceTypes(ByVal lngCategoryID As Int64, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = CInt(lngCategoryID)
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        CategoryServiceTypes = objDataAccess.Retrieve("tellera_RPT_List_CategoryServiceTypes", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Usual CInt flag pattern, with rows ordered by Description.
    ''' </summary>
    Public Shared Function CommentTypes(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        CommentTypes = objDataAccess.Retrieve("tellera_RPT_List_CommentTypes", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' The flags go in as Booleans without CInt, and the symbols are ordered by the Symbol column
    ''' rather than a description.
    ''' </summary>
    Public Shared Function CurrencySymbols(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        CurrencySymbols = objDataAccess.Retrieve("tellera_RPT_List_CurrencySymbols", "Symbol", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function


    ''' <summary>
    ''' No parameters are sent, and the filters are ordered by Description.
    ''' </summary>
    Public Shared Function DataExtractionFilters() As DataView
        Dim objDataAccess As New DataAccessComponent

        DataExtractionFilters = objDataAccess.Retrieve("tellera_RPT_List_DataExtractionFilters", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Usual CInt flag pattern. The ordering column is named Department rather than Description.
    ''' </summary>
    Public Shared Function Departments(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        Departments = objDataAccess.Retrieve("tellera_RPT_List_Departments", "Department", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Usual CInt flag pattern, with rows ordered by Description.
    ''' </summary>
    Public Shared Function EventTypes(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        EventTypes = objDataAccess.Retrieve("tellera_RPT_List_EventTypes", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' Orders by Description and then CalcDesc, so a group type that appears more than once is
    ''' split by its calculation text.
    ''' </summary>
    Public Shared Function GroupTypes(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        GroupTypes = objDataAccess.Retrieve("tellera_RPT_List_GroupTypes", "Description, CalcDesc", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' No parameters are sent, and features are ordered by Description.
    ''' </summary>
    Public Shared Function Features() As DataView
        Dim objDataAccess As New DataAccessComponent

        Features = objDataAccess.Retrieve("tellera_RPT_List_Features", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Only the building ID is sent, and diagrams are ordered by Building, then Description, so
    ''' each building's diagrams stay together.
    ''' </summary>
    Public Shared Function FloorPlanDiagrams(ByVal intBuildingID As Integer) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID

        FloorPlanDiagrams = objDataAccess.Retrieve("tellera_RPT_List_FloorPlanDiagrams", "Building, Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' The flags go in as Booleans without CInt, and indicators are ordered by Description.
    ''' </summary>
    Public Shared Function FloorPlanIndicators(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        FloorPlanIndicators = objDataAccess.Retrieve("tellera_RPT_List_FloorPlanIndicators", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' No parameters are sent, and floors are ordered by Description.
    ''' </summary>
    Public Shared Function Floors() As DataView
        Dim objDataAccess As New DataAccessComponent

        Floors = objDataAccess.Retrieve("tellera_RPT_List_Floors", "Description")

        objDataAccess.Dispose()

    End Function
    Public Shared Function Holidays(ByVal lngBuildingID As Int64, ByVal blnShowOld As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@Building", SqlDbType.Int).Value = lngBuildingID
        lsqlParameterCollection.Add("@ShowOld", SqlDbType.Bit).Value = CInt(blnShowOld)

        Holidays = objDataAccess.Retrieve("tellera_RPT_List_Holidays", "Building, Date", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function


    ''' <summary>
    ''' The flags go in as Booleans, and templates are ordered by Description.
    ''' </summary>
    Public Shared Function ReservationWizardTemplates(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        ReservationWizardTemplates = objDataAccess.Retrieve("tellera_RPT_List_ReservationWizardTemplates", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' Takes the same flags as ReservationWizardTemplates and calls the procedure whose name
    ''' carries the _Features suffix.
    ''' </summary>
    Public Shared Function ReservationWizardTemplateFeatures(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        ReservationWizardTemplateFeatures = objDataAccess.Retrieve("tellera_RPT_List_ReservationWizardTemplate_Features", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' Takes the same flags and ordering and calls the _UDFs procedure.
    ''' </summary>
    Public Shared Function ReservationWizardTemplateUDFs(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        ReservationWizardTemplateUDFs = objDataAccess.Retrieve("tellera_RPT_List_ReservationWizardTemplate_UDFs", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' The flags go in as Booleans, and profiles are ordered by Description.
    ''' </summary>
    Public Shared Function KioskProfiles(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        KioskProfiles = objDataAccess.Retrieve("tellera_RPT_List_KioskProfiles", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' Profile rooms, menu items and translations are each ordered by the profile Description first
    ''' and then by their own column, so the entries of one profile stay next to each other.
    ''' </summary>
    Public Shared Function KioskProfileRooms(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        KioskProfileRooms = objDataAccess.Retrieve("tellera_RPT_List_KioskProfile_Rooms", "Description, Room", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function
    ''' <summary>
    ''' Same flags as the other kiosk profile lists, with ordering Description, then MenuItem.
    ''' </summary>
    Public Shared Function KioskProfileMenuItems(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        KioskProfileMenuItems = objDataAccess.Retrieve("tellera_RPT_List_KioskProfile_MenuItems", "Description, MenuItem", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function
    ''' <summary>
    ''' Same flags as the other kiosk profile lists, with ordering Description, then Translation.
    ''' </summary>
    Public Shared Function KioskProfileTranslations(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        KioskProfileTranslations = objDataAccess.Retrieve("tellera_RPT_List_KioskProfile_Translations", "Description, Translation", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function
    ''' <summary>
    ''' No parameters are sent, and menus are ordered by MenuName.
    ''' </summary>
    Public Shared Function KioskMenus() As DataView
        Dim objDataAccess As New DataAccessComponent

        KioskMenus = objDataAccess.Retrieve("tellera_RPT_List_KioskMenus", "MenuName")

        objDataAccess.Dispose()

    End Function


    ''' <summary>
    ''' No parameters are sent, and messages are ordered by Description.
    ''' </summary>
    Public Shared Function Messages() As DataView
        Dim objDataAccess As New DataAccessComponent

        Messages = objDataAccess.Retrieve("tellera_RPT_List_Messages", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' The flags go in as Booleans without CInt, and payment types are ordered by Description.
    ''' </summary>
    Public Shared Function PaymentTypes(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        PaymentTypes = objDataAccess.Retrieve("tellera_RPT_List_PaymentTypes", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' The category ID and flags go to the procedure. The view orders by Description, then
    ''' Sequence, so Sequence only decides the order among packages that share a description.
    ''' </summary>
    Public Shared Function Packages(ByVal intCategoryID As Integer, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        Packages = objDataAccess.Retrieve("tellera_RPT_List_Packages", "Description, Sequence", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Usual CInt flag pattern, with rows ordered by Description and then Category.
    ''' </summary>
    Public Shared Function RatePlans(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        RatePlans = objDataAccess.Retrieve("tellera_RPT_List_RatePlans", "Description, Category", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function


    ''' <summary>
    ''' Takes the same parameter list as BillingReferences, with search text, flags and two group
    ''' IDs, and the view is ordered by PONumber.
    ''' </summary>
    Public Shared Function PONumbers(ByVal strSearchText As String, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intGroupID As Integer, ByVal intBillToGroupID As Integer) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@SearchText", SqlDbType.NVarChar).Value = strSearchText
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)
        lsqlParameterCollection.Add("@GroupID", SqlDbType.Int).Value = intGroupID
        lsqlParameterCollection.Add("@BillToGroupID", SqlDbType.Int).Value = intBillToGroupID

        PONumbers = objDataAccess.Retrieve("tellera_RPT_List_PONumbers", "PONumber", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' The category ID comes in as Integer, so no narrowing is needed. The flags go in as Booleans.
    ''' </summary>
    Public Shared Function ProductionAreas(ByVal intCategoryID As Integer, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        ProductionAreas = objDataAccess.Retrieve("tellera_RPT_List_ProductionAreas", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Uses the same parameters as ProductionAreas against the items procedure, ordered by
    ''' Description.
    ''' </summary>
    Public Shared Function ProductionItems(ByVal intCategoryID As Integer, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        ProductionItems = objDataAccess.Retrieve("tellera_RPT_List_ProductionItems", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' No parameters are sent, and the view is ordered by the RatePlanID column rather than a
    ''' description.
    ''' </summary>
    Public Shared Function RatePlanCalculations() As DataView
        Dim objDataAccess As New DataAccessComponent

        RatePlanCalculations = objDataAccess.Retrieve("tellera_RPT_List_RatePlanCalculations", "RatePlanID")

        objDataAccess.Dispose()

    End Function
    ''' <summary>
    ''' No parameters are sent, and schedules are ordered by Description.
    ''' </summary>
    Public Shared Function RateSchedules() As DataView
        Dim objDataAccess As New DataAccessComponent

        RateSchedules = objDataAccess.Retrieve("tellera_RPT_List_RateSchedules", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Usual CInt flag pattern, with rows ordered by Description.
    ''' </summary>
    Public Shared Function ReminderTypes(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        ReminderTypes = objDataAccess.Retrieve("tellera_RPT_List_ReminderTypes", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' No parameters are sent, and sessions are ordered by Description.
    ''' </summary>
    Public Shared Function ReservationImportSessions() As DataView
        Dim objDataAccess As New DataAccessComponent

        ReservationImportSessions = objDataAccess.Retrieve("tellera_RPT_List_ReservationImportSessions", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Usual CInt flag pattern, with rows ordered by Description.
    ''' </summary>
    Public Shared Function ReservationSources(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        ReservationSources = objDataAccess.Retrieve("tellera_RPT_List_ReservationSources", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Resources and the pricing, calculation and mailbox variants below send the same three
    ''' parameters, with the Int64 category ID narrowed by CInt. All four order by
    ''' CategoryGroupDescription, then ResourceDescription, and differ only in the procedure called.
    ''' </summary>
    Public Shared Function Resources(ByVal lngCategoryID As Int64, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = CInt(lngCategoryID)
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        Resources = objDataAccess.Retrieve("tellera_RPT_List_Resources", "CategoryGroupDescription, ResourceDescription", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' Same parameters and ordering as Resources, against the pricing procedure.
    ''' </summary>
    Public Shared Function ResourcePricing(ByVal lngCategoryID As Int64, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = CInt(lngCategoryID)
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        ResourcePricing = objDataAccess.Retrieve("tellera_RPT_List_ResourcePricing", "CategoryGroupDescription, ResourceDescription", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Same parameters and ordering as Resources, against the calculations procedure.
    ''' </summary>
    Public Shared Function ResourceCalculations(ByVal lngCategoryID As Int64, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = CInt(lngCategoryID)
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        ResourceCalculations = objDataAccess.Retrieve("tellera_RPT_List_ResourceCalculations", "CategoryGroupDescription, ResourceDescription", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' Same parameters and ordering as Resources, against the mailbox procedure.
    ''' </summary>
    Public Shared Function ResourceExchangeMailboxes(ByVal lngCategoryID As Int64, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@CategoryID", SqlDbType.Int).Value = CInt(lngCategoryID)
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        ResourceExchangeMailboxes = objDataAccess.Retrieve("tellera_RPT_List_ResourceExchangeMailboxes", "CategoryGroupDescription, ResourceDescription", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Sends the building ID, room type ID and flag pair to the procedure. The room classification
    ''' and the room name prefix instead become a row filter on the view. The same filter-building
    ''' block is repeated in every Room function below, so a change to the filter rules has to be
    ''' made in each of them.
    ''' </summary>
    Public Shared Function Rooms(ByVal intBuildingID As Integer, ByVal intRoomTypeID As Integer, ByVal intRoomClassificationID As Constants.RoomClassification, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal strRoomFilter As String) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim lstrFilter As String = String.Empty

        ' The enum is used as a condition, so any nonzero classification adds a RoomType clause
        ' and zero adds nothing. Concatenation writes the enum as its number, so a classification
        ' of value 3 gives RoomType = 3.
        If intRoomClassificationID Then lstrFilter = "RoomType = " & intRoomClassificationID
        ' An empty prefix adds no clause. Otherwise each single quote in the prefix is doubled so
        ' it stays inside the quoted LIKE pattern, and % is appended to match rooms that start
        ' with the prefix.
        If strRoomFilter <> String.Empty Then
            ' For example, classification 3 with prefix O'B gives (RoomType = 3) AND Room LIKE
            ' 'O''B%', while classification 0 with the same prefix gives Room LIKE 'O''B%' alone.
            If lstrFilter = String.Empty Then
                lstrFilter = "Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            Else : lstrFilter = "(" & lstrFilter & ")" & " AND Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            End If
        End If

        ' The room type ID is sent to the procedure separately from the classification. The type
        ' narrows rows on the server, while the classification narrows them in the view.
        lsqlParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive
        lsqlParameterCollection.Add("@RoomTypeID", SqlDbType.Int).Value = intRoomTypeID

        ' Rows are ordered by BuildingDescription, then Room, and the filter built above is passed
        ' between the ordering and the parameters.
        Rooms = objDataAccess.Retrieve("tellera_RPT_List_Rooms", "BuildingDescription, Room", lstrFilter, lsqlParameterCollection)

        objDataAccess.Dispose()
        ' Setting the reference to Nothing only clears the local variable, since Dispose has
        ' already run.
        objDataAccess = Nothing
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' Uses the same parameters and filter as Rooms but calls the combo components procedure and
    ''' orders only by RoomDescription. The filter names the Room and RoomType columns, so a
    ''' non-empty filter needs those columns in the result.
    ''' </summary>
    Public Shared Function RoomComboComponents(ByVal intBuildingID As Integer, ByVal intRoomTypeID As Integer, ByVal intRoomClassificationID As Constants.RoomClassification, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal strRoomFilter As String) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim lstrFilter As String = String.Empty

        If intRoomClassificationID Then lstrFilter = "RoomType = " & intRoomClassificationID
        If strRoomFilter <> String.Empty Then
            If lstrFilter = String.Empty Then
                lstrFilter = "Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            Else : lstrFilter = "(" & lstrFilter & ")" & " AND Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            End If
        End If

        lsqlParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive
        lsqlParameterCollection.Add("@RoomTypeID", SqlDbType.Int).Value = intRoomTypeID

        RoomComboComponents = objDataAccess.Retrieve("tellera_RPT_List_Rooms_ComboComponents", "RoomDescription", lstrFilter, lsqlParameterCollection)

        objDataAccess.Dispose()
        objDataAccess = Nothing
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Uses the same filter and parameters as Rooms. The ordering starts with CurrencyDescription,
    ''' so rooms are grouped by currency before building and room.
    ''' </summary>
    Public Shared Function RoomPricing(ByVal intBuildingID As Integer, ByVal intRoomTypeID As Integer, ByVal intRoomClassificationID As Constants.RoomClassification, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal strRoomFilter As String) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim lstrFilter As String = String.Empty

        If intRoomClassificationID Then lstrFilter = "RoomType = " & intRoomClassificationID
        If strRoomFilter <> String.Empty Then
            If lstrFilter = String.Empty Then
                lstrFilter = "Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            Else : lstrFilter = "(" & lstrFilter & ")" & " AND Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            End If
        End If

        lsqlParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive
        lsqlParameterCollection.Add("@RoomTypeID", SqlDbType.Int).Value = intRoomTypeID

        RoomPricing = objDataAccess.Retrieve("tellera_RPT_List_RoomPricing", "CurrencyDescription, BuildingDescription, Room", lstrFilter, lsqlParameterCollection)

        objDataAccess.Dispose()
        objDataAccess = Nothing
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Uses the same filter and parameters as Rooms against the setups procedure, ordered by
    ''' BuildingDescription, then Room.
    ''' </summary>
    Public Shared Function RoomSetups(ByVal intBuildingID As Integer, ByVal intRoomTypeID As Integer, ByVal intRoomClassificationID As Constants.RoomClassification, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal strRoomFilter As String) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim lstrFilter As String = String.Empty

        If intRoomClassificationID Then lstrFilter = "RoomType = " & intRoomClassificationID
        If strRoomFilter <> String.Empty Then
            If lstrFilter = String.Empty Then
                lstrFilter = "Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            Else : lstrFilter = "(" & lstrFilter & ")" & " AND Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            End If
        End If

        lsqlParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive
        lsqlParameterCollection.Add("@RoomTypeID", SqlDbType.Int).Value = intRoomTypeID

        RoomSetups = objDataAccess.Retrieve("tellera_RPT_List_RoomSetups", "BuildingDescription, Room", lstrFilter, lsqlParameterCollection)

        objDataAccess.Dispose()
        objDataAccess = Nothing
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Uses the same filter and parameters as Rooms against the calculations procedure, with the
    ''' same building-then-room ordering.
    ''' </summary>
    Public Shared Function RoomCalculations(ByVal intBuildingID As Integer, ByVal intRoomTypeID As Integer, ByVal intRoomClassificationID As Constants.RoomClassification, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal strRoomFilter As String) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim lstrFilter As String = String.Empty

        If intRoomClassificationID Then lstrFilter = "RoomType = " & intRoomClassificationID
        If strRoomFilter <> String.Empty Then
            If lstrFilter = String.Empty Then
                lstrFilter = "Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            Else : lstrFilter = "(" & lstrFilter & ")" & " AND Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            End If
        End If

        lsqlParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive
        lsqlParameterCollection.Add("@RoomTypeID", SqlDbType.Int).Value = intRoomTypeID

        RoomCalculations = objDataAccess.Retrieve("tellera_RPT_List_RoomCalculations", "BuildingDescription, Room", lstrFilter, lsqlParameterCollection)

        objDataAccess.Dispose()
        objDataAccess = Nothing
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Uses the same filter and parameters as Rooms against the features procedure, with the same
    ''' ordering.
    ''' </summary>
    Public Shared Function RoomFeatures(ByVal intBuildingID As Integer, ByVal intRoomTypeID As Integer, ByVal intRoomClassificationID As Constants.RoomClassification, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal strRoomFilter As String) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim lstrFilter As String = String.Empty

        If intRoomClassificationID Then lstrFilter = "RoomType = " & intRoomClassificationID
        If strRoomFilter <> String.Empty Then
            If lstrFilter = String.Empty Then
                lstrFilter = "Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            Else : lstrFilter = "(" & lstrFilter & ")" & " AND Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            End If
        End If

        lsqlParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive
        lsqlParameterCollection.Add("@RoomTypeID", SqlDbType.Int).Value = intRoomTypeID

        RoomFeatures = objDataAccess.Retrieve("tellera_RPT_List_RoomFeatures", "BuildingDescription, Room", lstrFilter, lsqlParameterCollection)

        objDataAccess.Dispose()
        objDataAccess = Nothing
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' Uses the same filter and parameters as Rooms against the mailbox procedure, with the same
    ''' ordering.
    ''' </summary>
    Public Shared Function RoomExchangeMailboxes(ByVal intBuildingID As Integer, ByVal intRoomTypeID As Integer, ByVal intRoomClassificationID As Constants.RoomClassification, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal strRoomFilter As String) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim lstrFilter As String = String.Empty

        If intRoomClassificationID Then lstrFilter = "RoomType = " & intRoomClassificationID
        If strRoomFilter <> String.Empty Then
            If lstrFilter = String.Empty Then
                lstrFilter = "Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            Else : lstrFilter = "(" & lstrFilter & ")" & " AND Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            End If
        End If

        lsqlParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive
        lsqlParameterCollection.Add("@RoomTypeID", SqlDbType.Int).Value = intRoomTypeID

        RoomExchangeMailboxes = objDataAccess.Retrieve("tellera_RPT_List_RoomExchangeMailboxes", "BuildingDescription, Room", lstrFilter, lsqlParameterCollection)

        objDataAccess.Dispose()
        objDataAccess = Nothing
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Uses the same filter and parameters as Rooms. The procedure called is
    ''' tellera_RPT_List_RoomResourceExclusions, a name that differs from the function name.
    ''' </summary>
    Public Shared Function RoomExcludedResources(ByVal intBuildingID As Integer, ByVal intRoomTypeID As Integer, ByVal intRoomClassificationID As Constants.RoomClassification, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal strRoomFilter As String) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim lstrFilter As String = String.Empty

        If intRoomClassificationID Then lstrFilter = "RoomType = " & intRoomClassificationID
        If strRoomFilter <> String.Empty Then
            If lstrFilter = String.Empty Then
                lstrFilter = "Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            Else : lstrFilter = "(" & lstrFilter & ")" & " AND Room LIKE '" & strRoomFilter.Replace("'", "''") & "%'"
            End If
        End If

        lsqlParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive
        lsqlParameterCollection.Add("@RoomTypeID", SqlDbType.Int).Value = intRoomTypeID

        RoomExcludedResources = objDataAccess.Retrieve("tellera_RPT_List_RoomResourceExclusions", "BuildingDescription, Room", lstrFilter, lsqlParameterCollection)

        objDataAccess.Dispose()
        objDataAccess = Nothing
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' No parameters are sent, and room types are ordered by Description.
    ''' </summary>
    Public Shared Function RoomTypes() As DataView
        Dim objDataAccess As New DataAccessComponent

        RoomTypes = objDataAccess.Retrieve("tellera_RPT_List_RoomTypes", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Usual CInt flag pattern, with rows ordered by Description.
    ''' </summary>
    Public Shared Function SalesCategories(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection()

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        SalesCategories = objDataAccess.Retrieve("tellera_RPT_List_SalesCategories", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Usual CInt flag pattern, with rows ordered by Description.
    ''' </summary>
    Public Shared Function SetupTypes(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        SetupTypes = objDataAccess.Retrieve("tellera_RPT_List_SetupTypes", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Usual CInt flag pattern, with rows ordered by Description.
    ''' </summary>
    Public Shared Function Statuses(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        Statuses = objDataAccess.Retrieve("tellera_RPT_List_Statuses", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function


    ''' <summary>
    ''' The parent type enum goes into an Int parameter as its number. Rows are ordered by
    ''' AppliesTo, then Description, so definitions are grouped by what they apply to.
    ''' </summary>
    Public Shared Function UDFDefinitions(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intParentType As Constants.UDFFieldType) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)
        lsqlParameterCollection.Add("@ParentType", SqlDbType.Int).Value = intParentType

        UDFDefinitions = objDataAccess.Retrieve("tellera_RPT_List_UDFDefinitions", "AppliesTo, Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Usual CInt flag pattern, with users ordered by UserName.
    ''' </summary>
    Public Shared Function Users(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        Users = objDataAccess.Retrieve("tellera_RPT_List_Users", "UserName", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Usual CInt flag pattern, with templates ordered by Description.
    ''' </summary>
    Public Shared Function UserAcademicTemplates(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        UserAcademicTemplates = objDataAccess.Retrieve("tellera_RPT_List_UserAcademicTemplates", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' Same as UserAcademicTemplates, against the general user template procedure.
    ''' </summary>
    Public Shared Function UserTemplates(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = CInt(blnShowActive)
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = CInt(blnShowInactive)

        UserTemplates = objDataAccess.Retrieve("tellera_RPT_List_UserTemplates", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' No parameters are sent, and menus are ordered by MenuText.
    ''' </summary>
    Public Shared Function WebMenus() As DataView
        Dim objDataAccess As New DataAccessComponent

        WebMenus = objDataAccess.Retrieve("tellera_RPT_List_WebMenus", "MenuText")

        objDataAccess.Dispose()

    End Function

    Public Shared Function WebRequests(ByVal intStatus As Constants.WebRequestStatus) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@StatusID", SqlDbType.Int).Value = intStatus

        WebRequests = objDataAccess.Retrieve("tellera_RPT_List_WebRequests", "DateRequested", lsqlParameterCollection)

        objDataAccess.Dispose()
    End Function
    ''' <summary>
    ''' Packs each integer list into XML text. Each list gets its own DataSet, named Statuses or
    ''' Buildings, holding a table named Data with a single string column ID. The local table names
    ''' do not match their contents: ldtServices holds statuses and ldtRooms holds buildings.
    ''' </summary>
    Public Shared Function WebRequests(ByVal gintStatuses As List(Of Integer), ByVal gintBuildings As List(Of Integer)) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim ldstStatuses As New DataSet("Statuses")
        Dim ldstBuildings As New DataSet("Buildings")
        Dim ldtServices As DataTable = ldstStatuses.Tables.Add("Data")
        Dim ldtRooms As DataTable = ldstBuildings.Tables.Add("Data")

        ' MappingType.Attribute makes GetXml write each ID as an attribute of its Data element
        ' instead of as a child element. Each integer is stored in the string column as its text.
        ldtServices.Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        ldtRooms.Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        Dim ldrNewRow As DataRow

        ' Each status becomes one row. With statuses 2 and 5, GetXml yields <Statuses><Data ID="2"
        ' /><Data ID="5" /></Statuses>, apart from line breaks and indentation. Duplicates are
        ' kept as separate rows, an empty list adds no rows, and a list passed as Nothing makes
        ' For Each throw.
        For Each lintStatusID As Integer In gintStatuses
            ldrNewRow = ldtServices.NewRow
            ldrNewRow("ID") = lintStatusID
            ldtServices.Rows.Add(ldrNewRow)
        Next

        ' Buildings fill the second DataSet in the same way, so their XML has Buildings as its
        ' root element and one Data element per building ID.
        For Each lintBuildingID As Integer In gintBuildings
            ldrNewRow = ldtRooms.NewRow
            ldrNewRow("ID") = lintBuildingID
            ldtRooms.Rows.Add(ldrNewRow)
        Next

        ' GetXml is called only after both loops have filled their tables. The IDs reach the
        ' procedure only as this XML text in the two NVarChar parameters.
        lsqlParameterCollection.Add("@StatusList", SqlDbType.NVarChar).Value = ldstStatuses.GetXml
        lsqlParameterCollection.Add("@BuildingList", SqlDbType.NVarChar).Value = ldstBuildings.GetXml

        ' Uses the same procedure and DateRequested ordering as the single-status overload.
        WebRequests = objDataAccess.Retrieve("tellera_RPT_List_WebRequests", "DateRequested", lsqlParameterCollection)

        objDataAccess.Dispose()
        objDataAccess = Nothing

    End Function

    ''' <summary>
    ''' Sends a single web request ID, and the dates come back ordered by Date.
    ''' </summary>
    Public Shared Function WebRequestDates(ByVal intWebRequestID As Integer) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@WebRequestID", SqlDbType.Int).Value = intWebRequestID

        WebRequestDates = objDataAccess.Retrieve("tellera_RPT_List_WebRequests_Dates", "Date", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Questions for one request are ordered by Sequence.
    ''' </summary>
    Public Shared Function WebRequestQuestions(ByVal intWebRequestID As Integer) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@WebRequestID", SqlDbType.Int).Value = intWebRequestID

        WebRequestQuestions = objDataAccess.Retrieve("tellera_RPT_List_WebRequests_Questions", "Sequence", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Services for one request are ordered by Category, then Resource.
    ''' </summary>
    Public Shared Function WebRequestServices(ByVal intWebRequestID As Integer) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@WebRequestID", SqlDbType.Int).Value = intWebRequestID

        WebRequestServices = objDataAccess.Retrieve("tellera_RPT_List_WebRequests_Services", "Category, Resource", lsqlParameterCollection)

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' No parameters are sent, and templates are ordered by Description.
    ''' </summary>
    Public Shared Function WebSecurityTemplates() As DataView
        Dim objDataAccess As New DataAccessComponent

        WebSecurityTemplates = objDataAccess.Retrieve("tellera_RPT_List_WebSecurityTemplates", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Roles are grouped under their template by ordering on Description, then WebRoleDescription.
    ''' </summary>
    Public Shared Function WebSecurityTemplatesRoles() As DataView
        Dim objDataAccess As New DataAccessComponent

        WebSecurityTemplatesRoles = objDataAccess.Retrieve("tellera_RPT_List_WebSecurityTemplates_Roles", "Description, WebRoleDescription")

        objDataAccess.Dispose()

    End Function
    ''' <summary>
    ''' No parameters are sent, and templates are ordered by Description.
    ''' </summary>
    Public Shared Function WebTemplates() As DataView
        Dim objDataAccess As New DataAccessComponent

        WebTemplates = objDataAccess.Retrieve("tellera_RPT_List_WebTemplates", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' No parameters are sent, and the view is ordered by Description.
    ''' </summary>
    Public Shared Function WebTemplatesBookingRules() As DataView
        Dim objDataAccess As New DataAccessComponent

        WebTemplatesBookingRules = objDataAccess.Retrieve("tellera_RPT_List_WebTemplates_BookingRules", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Categories are grouped under each template by ordering on Description, then
    ''' CategoryDescription.
    ''' </summary>
    Public Shared Function WebTemplatesCategories() As DataView
        Dim objDataAccess As New DataAccessComponent

        WebTemplatesCategories = objDataAccess.Retrieve("tellera_RPT_List_WebTemplates_Categories", "Description, CategoryDescription")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' No parameters are sent, and the view is ordered by Description.
    ''' </summary>
    Public Shared Function WebTemplatesDefaults() As DataView
        Dim objDataAccess As New DataAccessComponent

        WebTemplatesDefaults = objDataAccess.Retrieve("tellera_RPT_List_WebTemplates_Defaults", "Description")

        objDataAccess.Dispose()

    End Function
    ''' <summary>
    ''' The ordering mixes directions. Description is ascending, then ReserveRequest DESC puts the
    ''' larger ReserveRequest values first within a template, and then building and room
    ''' descriptions break ties.
    ''' </summary>
    Public Shared Function WebTemplatesRooms() As DataView
        Dim objDataAccess As New DataAccessComponent

        WebTemplatesRooms = objDataAccess.Retrieve("tellera_RPT_List_WebTemplates_Rooms", "Description, ReserveRequest DESC, BuildingDescription, RoomDescription")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' No parameters are sent, and translations are ordered by Description.
    ''' </summary>
    Public Shared Function WebTranslations() As DataView
        Dim objDataAccess As New DataAccessComponent

        WebTranslations = objDataAccess.Retrieve("tellera_RPT_List_WebTranslations", "Description")

        objDataAccess.Dispose()

    End Function

    ''' <summary>
    ''' Shortcut to the full overload with parent type ID 0, parent ID 0 and no overridable
    ''' restriction. Only the parent type string and the obsolete flag come from the caller.
    ''' </summary>
    Public Shared Function WebText(ByVal strParentType As String, ByVal blnShowObsolete As Boolean) As DataView

        Return WebText(strParentType, 0, 0, False, blnShowObsolete)

    End Function

    ''' <summary>
    ''' Fetches text rows by parent ID and parent type ID, then narrows the returned view by editing
    ''' its RowFilter after Retrieve. The obsolete test comes first, then either the All rules or a
    ''' LookupKey prefix. Each step checks whether the filter is still empty, so AND only ever joins
    ''' two clauses.
    ''' </summary>
    Public Shared Function WebText(ByVal strParentType As String, ByVal intParentTypeID As Constants.ParentType, ByVal intParentID As Integer, ByVal blnOverridableOnly As Boolean, ByVal blnShowObsolete As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim lstrRowFilter As String = String.Empty
        Dim ldvText As DataView

        ' With obsolete rows hidden, the filter starts as Obsolete = 0. With them shown, it starts
        ' empty, so the first later clause becomes the whole filter.
        If Not blnShowObsolete Then lstrRowFilter = "Obsolete = 0"

        lsqlParameterCollection.Add("@ParentID", SqlDbType.Int).Value = intParentID
        lsqlParameterCollection.Add("@ParentTypeID", SqlDbType.Int).Value = intParentTypeID

        ' The view is kept in a local variable rather than assigned to the function name, because
        ' its RowFilter still has to be extended below.
        ldvText = objDataAccess.Retrieve("tellera_RPT_List_WebText", "Description", lstrRowFilter, lsqlParameterCollection)

        ' Select Case compares the string exactly, so only All takes the first branch. Any other
        ' value, including an empty string, is used as a LookupKey prefix, and an empty string
        ' gives the pattern '%'.
        Select Case strParentType
            Case "All"
                ' The overridable test is either the whole filter or appended with AND to the
                ' filter the view already holds. Keys starting with VEMSCategory are left out
                ' whenever only overridable text is wanted.
                If blnOverridableOnly Then If ldvText.RowFilter = String.Empty Then ldvText.RowFilter = "Overridable <> 0 AND LookupKey NOT LIKE 'VEMSCategory%'" Else ldvText.RowFilter &= " AND Overridable <> 0 AND LookupKey NOT LIKE 'VEMSCategory%'"
                ' The Kiosk exclusion depends only on the parent type ID being SiteSettings and is
                ' added after the overridable clause. For example, obsolete hidden, overridable
                ' only and SiteSettings give Obsolete = 0 AND Overridable <> 0 AND LookupKey NOT
                ' LIKE 'VEMSCategory%' AND LookupKey NOT LIKE 'Kiosk%'.
                If intParentTypeID = Constants.ParentType.SiteSettings Then If ldvText.RowFilter = String.Empty Then ldvText.RowFilter = "LookupKey NOT LIKE 'Kiosk%'" Else ldvText.RowFilter &= " AND LookupKey NOT LIKE 'Kiosk%'"

            Case Else
                ' The prefix test is either the whole filter or appended with AND to the filter
                ' the view came back with. The prefix is placed between quotes exactly as given.
                If ldvText.RowFilter = String.Empty Then ldvText.RowFilter = "LookupKey LIKE '" & strParentType & "%'" Else ldvText.RowFilter &= " AND LookupKey LIKE '" & strParentType & "%'"
                ' The prefix line above always leaves the filter non-empty, so this clause is
                ' appended with AND directly. For example, prefix Abc with obsolete hidden and
                ' overridable only gives Obsolete = 0 AND LookupKey LIKE 'Abc%' AND Overridable <>
                ' 0 AND LookupKey NOT LIKE 'VEMSCategory%'.
                If blnOverridableOnly Then ldvText.RowFilter &= " AND Overridable <> 0 AND LookupKey NOT LIKE 'VEMSCategory%'"

        End Select

        ' The component is disposed only after the view's filter has been edited, and the view
        ' itself is what gets returned.
        objDataAccess.Dispose()
        objDataAccess = Nothing

        Return ldvText

    End Function

    ''' <summary>
    ''' Sends every search value to the procedure. The status is applied afterwards as a row filter,
    ''' and only when it is not All.
    ''' </summary>
    Public Shared Function WebUsers(ByVal intStatus As Constants.WebUserStatus, ByVal strUserSearchText As String, ByVal strEmailSearchText As String, ByVal intWebTemplateID As Integer, ByVal blnLinkToGroups As Boolean, ByVal intGroupTypeID As Integer, ByVal strCity As String) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim lstrFilter As String = String.Empty
        Dim ldvWebUsers As DataView

        Select Case intStatus
            ' The All case is empty on purpose, so the filter stays String.Empty and every
            ' returned row stays in the view.
            Case Constants.WebUserStatus.All

            Case Else
                ' Concatenating the enum writes its numeric value, so a member with value 1 gives
                ' SecurityStatus = 1.
                lstrFilter = "SecurityStatus = " & intStatus

        End Select

        lsqlParameterCollection.Add("@UserSearchText", SqlDbType.NVarChar).Value = strUserSearchText
        lsqlParameterCollection.Add("@EmailSearchText", SqlDbType.NVarChar).Value = strEmailSearchText
        lsqlParameterCollection.Add("@WebTemplateID", SqlDbType.Int).Value = intWebTemplateID
        ' The Boolean goes straight into the Bit parameter without CInt.
        lsqlParameterCollection.Add("@LinkToGroups", SqlDbType.Bit).Value = blnLinkToGroups
        lsqlParameterCollection.Add("@GroupTypeID", SqlDbType.Int).Value = intGroupTypeID
        lsqlParameterCollection.Add("@City", SqlDbType.NVarChar).Value = strCity

        ldvWebUsers = objDataAccess.Retrieve("tellera_RPT_List_WebUsers", "UserName", lstrFilter, lsqlParameterCollection)

        objDataAccess.Dispose()
        objDataAccess = Nothing
        lsqlParameterCollection = Nothing

        Return ldvWebUsers

    End Function
    ''' <summary>
    ''' Only the two search texts are sent, to the tellera_RPT_List_WebUsers_ProcessTemplates
    ''' procedure, and rows are ordered by Description.
    ''' </summary>
    Public Shared Function WebUsersWebTemplates(ByVal strUserSearchText As String, ByVal strEmailSearchText As String) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@UserSearchText", SqlDbType.NVarChar).Value = strUserSearchText
        lsqlParameterCollection.Add("@EmailSearchText", SqlDbType.NVarChar).Value = strEmailSearchText

        WebUsersWebTemplates = objDataAccess.Retrieve("tellera_RPT_List_WebUsers_ProcessTemplates", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function
    ''' <summary>
    ''' Takes the same search parameters and status filter as WebUsers, plus a switch that chooses
    ''' between listing by delegate or by user.
    ''' </summary>
    Public Shared Function WebUserDelegates(ByVal blnByDelegate As Boolean, ByVal intStatus As Constants.WebUserStatus, ByVal strUserSearchText As String, ByVal strEmailSearchText As String, ByVal intWebTemplateID As Integer, ByVal blnLinkToGroups As Boolean, ByVal intGroupTypeID As Integer, ByVal strCity As String) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection
        Dim lstrFilter As String = String.Empty
        Dim ldvResults As DataView
        Dim lstrSort As String

        ' By-delegate listings are ordered by DelegateUserName and all others by UserName. The
        ' same flag is also sent to the procedure as @ByDelegate, so the server-side selection and
        ' the ordering follow one switch.
        If blnByDelegate = True Then lstrSort = "DelegateUserName" Else lstrSort = "UserName"

        Select Case intStatus
            Case Constants.WebUserStatus.All

            Case Else
                ' Works as in WebUsers: All leaves the filter empty, and any other status becomes
                ' SecurityStatus = n, using the enum's number.
                lstrFilter = "SecurityStatus = " & intStatus

        End Select

        lsqlParameterCollection.Add("@ByDelegate", SqlDbType.Bit).Value = blnByDelegate
        lsqlParameterCollection.Add("@UserSearchText", SqlDbType.NVarChar).Value = strUserSearchText
        lsqlParameterCollection.Add("@EmailSearchText", SqlDbType.NVarChar).Value = strEmailSearchText
        lsqlParameterCollection.Add("@WebTemplateID", SqlDbType.Int).Value = intWebTemplateID
        lsqlParameterCollection.Add("@LinkToGroups", SqlDbType.Bit).Value = blnLinkToGroups
        lsqlParameterCollection.Add("@GroupTypeID", SqlDbType.Int).Value = intGroupTypeID
        lsqlParameterCollection.Add("@City", SqlDbType.NVarChar).Value = strCity

        ' The ordering chosen above is passed in place of a fixed column list.
        ldvResults = objDataAccess.Retrieve("tellera_RPT_List_WebDelegates", lstrSort, lstrFilter, lsqlParameterCollection)

        objDataAccess.Dispose()
        objDataAccess = Nothing
        lsqlParameterCollection = Nothing

        Return ldvResults

    End Function

    ''' <summary>
    ''' The resource ID and flags go to the procedure. Groups are ordered by SeqNo first, with
    ''' Description only breaking ties between equal sequence numbers.
    ''' </summary>
    Public Shared Function ResourceGroups(ByVal intResourceID As Integer, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ResourceID", SqlDbType.Int).Value = intResourceID
        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        ResourceGroups = objDataAccess.Retrieve("tellera_RPT_List_ResourceGroups", "SeqNo, Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function

    ''' <summary>
    ''' The flags go in as Booleans without CInt, and documents are ordered by Description.
    ''' </summary>
    Public Shared Function WordMergeDocuments(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim objDataAccess As New DataAccessComponent
        Dim lsqlParameterCollection As SqlParameterCollection = objDataAccess.ParameterCollection

        lsqlParameterCollection.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        lsqlParameterCollection.Add("@ShowInActive", SqlDbType.Bit).Value = blnShowInactive

        WordMergeDocuments = objDataAccess.Retrieve("tellera_RPT_List_WordMergeDocuments", "Description", lsqlParameterCollection)

        objDataAccess.Dispose()
        lsqlParameterCollection = Nothing

    End Function


#End Region

#End Region

End Class
