' Builds lookup lists of reservation sources, resources, rate schedules, reminder types and room
' or resource pricing as DataViews read from stored procedures. Each list has one full overload
' that does the work, and the shorter overloads fill in defaults and forward to it. The full
' overload creates its own DataAccessComponent, adds any SQL parameters to that component's
' ParameterCollection, and calls Retrieve with the procedure name, "Description" as sort, and
' usually a row filter from StandardFilter. It then disposes the component before returning the
' view. The show flags become filter clauses on the returned view and are never sent to the
' procedure; production items and import sessions come from ReportData instead.
Imports System.Data.SqlClient

Partial Public Class List

    ''' <summary>
    ''' The row filter the list functions share: "(none)" (ID 0) and "(all)" (ID -1) rows only when
    ''' asked for, active and inactive rows as asked, and intIncludeID (-9999 for none) always.
    ''' </summary>
    Private Shared Function StandardFilter(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As String
        ' Each False flag adds one exclusion clause, and the clauses are joined with AND, so the
        ' order of the four checks only changes the text of the filter.
        Dim lstFilter As New List(Of String)
        If blnShowNone = False Then lstFilter.Add("ID <> " & Constants.None)
        If blnShowAll = False Then lstFilter.Add("ID <> " & Constants.All)
        If blnShowActive = False Then lstFilter.Add("Active <> 1")
        If blnShowInactive = False Then lstFilter.Add("Active <> 0")
        ' String.Join of an empty list gives an empty string, so with every flag True the filter
        ' is empty and the view shows every row.
        Dim strFilter As String = String.Join(" AND ", lstFilter)
        ' The include term is skipped when the filter is empty, because every row already shows.
        ' Example: none False, all False, active True, inactive False and include 7 give "(ID <> 0
        ' AND ID <> -1 AND Active <> 0) OR ID = 7", so row 7 shows even if it is inactive.
        If strFilter <> String.Empty AndAlso intIncludeID <> Constants.EMSIDNothing Then strFilter = "(" & strFilter & ") OR ID = " & intIncludeID
        Return strFilter
    End Function

#Region "ReservationSources"

    ''' <summary>
    ''' The short overloads default to active rows only and no include ID.
    ''' </summary>
    Public Shared Function ReservationSources(ByVal blnShowNone As Boolean) As DataView
        Return ReservationSources(blnShowNone, True, False, Constants.EMSIDNothing)
    End Function

    Public Shared Function ReservationSources(ByVal blnShowNone As Boolean, ByVal intIncludeID As Integer) As DataView
        Return ReservationSources(blnShowNone, True, False, intIncludeID)
    End Function

    Public Shared Function ReservationSources(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Return ReservationSources(blnShowNone, blnShowActive, blnShowInactive, Constants.EMSIDNothing)
    End Function

    Public Shared Function ReservationSources(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView
        Dim dac As New DataAccessComponent
        ' blnShowAll is always passed False here, so reservation sources never show the "(all)"
        ' row, whatever the caller asks for.
        Dim dvw As DataView = dac.Retrieve("tellera_COM_List_ReservationSources", "Description", StandardFilter(blnShowNone, False, blnShowActive, blnShowInactive, intIncludeID))
        dac.Dispose()
        Return dvw
    End Function

#End Region

#Region "Resources"

    Public Shared Function Resources() As DataView
        ' With no arguments this lists every category, with rate plan 0 and room 0, active rows
        ' only, and no "(none)" or "(all)" row.
        Return Resources(Constants.All, 0, False, False, True, False, 0, Constants.EMSIDNothing)
    End Function

    Public Shared Function Resources(ByVal intCategoryID As Integer) As DataView
        Return Resources(intCategoryID, 0, False, False, True, False, 0, Constants.EMSIDNothing)
    End Function

    Public Shared Function Resources(ByVal intCategoryID As Integer, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Return Resources(intCategoryID, 0, False, False, blnShowActive, blnShowInactive, 0, Constants.EMSIDNothing)
    End Function

    ''' <summary>
    ''' This overload and the one below differ only in the type of the second argument. An Integer
    ''' rate plan selects this one, while a Boolean selects the show-none overload with rate plan 0.
    ''' </summary>
    Public Shared Function Resources(ByVal intCategoryID As Integer, ByVal intRatePlanID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean) As DataView
        Return Resources(intCategoryID, intRatePlanID, blnShowNone, blnShowAll, True, False, 0, Constants.EMSIDNothing)
    End Function

    Public Shared Function Resources(ByVal intCategoryID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Return Resources(intCategoryID, 0, blnShowNone, blnShowAll, blnShowActive, blnShowInactive, 0, Constants.EMSIDNothing)
    End Function

    Public Shared Function Resources(ByVal intCategoryID As Integer, ByVal intRatePlanID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal intRoomID As Integer) As DataView
        Return Resources(intCategoryID, intRatePlanID, blnShowNone, blnShowAll, True, False, intRoomID, Constants.EMSIDNothing)
    End Function

    Public Shared Function Resources(ByVal intCategoryID As Integer, ByVal intRatePlanID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal intRoomID As Integer, ByVal intIncludeID As Integer) As DataView
        Return Resources(intCategoryID, intRatePlanID, blnShowNone, blnShowAll, True, False, intRoomID, intIncludeID)
    End Function

    Public Shared Function Resources(ByVal intCategoryID As Integer, ByVal intRatePlanID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Return Resources(intCategoryID, intRatePlanID, blnShowNone, blnShowAll, blnShowActive, blnShowInactive, 0, Constants.EMSIDNothing)
    End Function

    ''' <summary>
    ''' Resources of a category (-1 for every category) with their price under the rate plan and
    ''' room given (0 for none); the flags narrow the rows through the row filter.
    ''' </summary>
    Public Shared Function Resources(ByVal intCategoryID As Integer, ByVal intRatePlanID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intRoomID As Integer, ByVal intIncludeID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim prm As SqlParameterCollection = dac.ParameterCollection
        ' The three values go to the procedure, while the show flags and intIncludeID only shape
        ' the client-side filter.
        prm.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID
        prm.Add("@RatePlanID", SqlDbType.Int).Value = intRatePlanID
        prm.Add("@RoomID", SqlDbType.Int).Value = intRoomID
        Dim dvw As DataView = dac.Retrieve("tellera_COM_List_Resources", "Description", StandardFilter(blnShowNone, blnShowAll, blnShowActive, blnShowInactive, intIncludeID), prm)
        dac.Dispose()
        Return dvw
    End Function

#End Region

#Region "RateSchedules, ReminderTypes"

    Public Shared Function RateSchedules(ByVal blnShowNone As Boolean) As DataView
        Dim dac As New DataAccessComponent
        ' Unlike the other lists, this overload shows both active and inactive schedules and never
        ' the "(all)" row. It is chosen over the rate plan overload only by the Boolean argument
        ' type.
        Dim dvw As DataView = dac.Retrieve("tellera_COM_List_RateSchedules", "Description", StandardFilter(blnShowNone, False, True, True, Constants.EMSIDNothing))
        dac.Dispose()
        Return dvw
    End Function

    ''' <summary>The rate schedules of rate plan intRatePlanID.</summary>
    Public Shared Function RateSchedules(ByVal intRatePlanID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim prm As SqlParameterCollection = dac.ParameterCollection
        prm.Add("@RatePlanID", SqlDbType.Int).Value = intRatePlanID
        ' No filter is passed, so every row the procedure returns for this rate plan is kept,
        ' including any "(none)", "(all)" or inactive rows.
        Dim dvw As DataView = dac.Retrieve("tellera_COM_List_RateSchedules", "Description", prm)
        dac.Dispose()
        Return dvw
    End Function

    ''' <summary>The reminder types of event type intEventTypeID.</summary>
    Public Shared Function ReminderTypes(ByVal intEventTypeID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim prm As SqlParameterCollection = dac.ParameterCollection
        prm.Add("@EventTypeID", SqlDbType.Int).Value = intEventTypeID
        ' As with RateSchedules by rate plan, no filter is applied to the rows returned for the
        ' event type.
        Dim dvw As DataView = dac.Retrieve("tellera_COM_List_ReminderTypes", "Description", prm)
        dac.Dispose()
        Return dvw
    End Function

    Public Shared Function ReminderTypes(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean) As DataView
        ' Defaults to active reminder types only, with no include ID.
        Return ReminderTypes(blnShowNone, blnShowAll, True, False)
    End Function

    Public Shared Function ReminderTypes(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim dac As New DataAccessComponent
        ' No include ID is possible here, so a row hidden by these flags cannot be forced back in.
        Dim dvw As DataView = dac.Retrieve("tellera_COM_List_ReminderTypes", "Description", StandardFilter(blnShowNone, blnShowAll, blnShowActive, blnShowInactive, Constants.EMSIDNothing))
        dac.Dispose()
        Return dvw
    End Function

#End Region

#Region "Pricing, production items, import sessions"

    ''' <summary>The rate plans with the price of room intRoomID (0 for a new room) of building intBuildingID.</summary>
    Public Shared Function RoomPricing(ByVal intRoomID As Integer, ByVal intBuildingID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim prm As SqlParameterCollection = dac.ParameterCollection
        ' The pricing edit procedure is called with the Retrieve edit type. This read shares the
        ' procedure with the editing calls that change pricing.
        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
        prm.Add("@RoomID", SqlDbType.Int).Value = intRoomID
        prm.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        ' No filter is given, so every rate plan row the procedure returns appears, sorted by
        ' Description.
        Dim dvw As DataView = dac.Retrieve("tellera_CFG_Room_Edit_Pricing", "Description", prm)
        dac.Dispose()
        Return dvw
    End Function

    ''' <summary>The rate plans with the price of resource intResourceID (0 for a new one) of category intCategoryID.</summary>
    Public Shared Function ResourcePricing(ByVal intResourceID As Integer, ByVal intCategoryID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim prm As SqlParameterCollection = dac.ParameterCollection
        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
        prm.Add("@ResourceID", SqlDbType.Int).Value = intResourceID
        prm.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID
        Dim dvw As DataView = dac.Retrieve("tellera_CFG_Resource_Edit_Pricing", "Description", prm)
        dac.Dispose()
        Return dvw
    End Function

    Public Shared Function ProductionItems(ByVal intCategoryID As Integer, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        ' Only forwards to ReportData with the same arguments, so filtering and sorting follow
        ' that method.
        Return ReportData.ProductionItems(intCategoryID, blnShowActive, blnShowInactive)
    End Function

    Public Shared Function ReservationImportSessions() As DataView
        Return ReportData.ReservationImportSessions()
    End Function

#End Region

End Class
