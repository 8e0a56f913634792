' Partial List class members that each fetch one lookup list as a DataView: views, visitors and
' visitor groups, wait-list and web reservations, web requests, web menus, roles, templates,
' translations, delegates and web users. Each method that queries creates its own
' DataAccessComponent, fills its ParameterCollection, calls Retrieve with a stored procedure name,
' usually a sort expression and sometimes a row-filter string, then disposes the component and
' returns the view. No state is shared between calls. Many overloads only supply defaults and
' forward to a fuller overload of the same name. Lists of IDs or names reach the database as XML
' built by Functions.GetIDsXML, Functions.GetValuesXML or, in one WebRequests overload,
' DataSet.GetXml.
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.Linq
Imports TELLERA.Common.DataAccess
Imports System.Xml.Serialization
Imports System.Xml

Partial Public Class List

  ''' <summary>
  ''' Returns the rooms of one reservation from tellera_RES_ReservationRooms, sorted by RoomID; the
  ''' reservation ID is the only parameter.
  ''' </summary>
  Public Shared Function VideoConferenceHosts(ByVal reservationId As Integer) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    parameters.Add("@ReservationID", SqlDbType.Int).Value = reservationId

    Dim dvwData As DataView = dac.Retrieve("tellera_RES_ReservationRooms", "RoomID", parameters)
    dac.Dispose()

    Return dvwData

  End Function

  ''' <summary>
  ''' Uses user ID 0 with user-specific filtering off, so the filter takes the public-records-only
  ''' branch of the full overload.
  ''' </summary>
  Public Shared Function Views(ByVal blnShowAll As Boolean) As DataView

    Return Views(blnShowAll, 0, False, False)

  End Function

  ''' <summary>
  ''' Turns user-specific filtering on. For example, Views(False, 12) yields the filter "ID &lt;&gt;
  ''' -1 AND UserID = 12".
  ''' </summary>
  Public Shared Function Views(ByVal blnShowAll As Boolean, ByVal intUserID As Integer) As DataView

    Return Views(blnShowAll, intUserID, True, False)

  End Function

  ''' <summary>
  ''' Lets the caller choose between only the user's own views (True) and the user's views plus
  ''' public ones (False).
  ''' </summary>
  Public Shared Function Views(ByVal blnShowAll As Boolean, ByVal intUserID As Integer, ByVal blnUserSpecific As Boolean) As DataView

    Return Views(blnShowAll, intUserID, blnUserSpecific, False)

  End Function

  ''' <summary>
  ''' Forwards with the configuration flag False; both flags are sent as Bit parameters and are not
  ''' part of the row filter.
  ''' </summary>
  Public Shared Function Views(ByVal blnShowAll As Boolean, ByVal intUserID As Integer, ByVal blnUserSpecific As Boolean, ByVal blnShowViewOnlyRooms As Boolean) As DataView

    Return Views(blnShowAll, intUserID, blnUserSpecific, blnShowViewOnlyRooms, False)

  End Function

  ''' <summary>
  ''' Builds a row filter from the show-all flag, the user ID and the user-specific flag, then
  ''' passes it with the parameters to tellera_COM_List_Views, sorted by Description. Example:
  ''' Views(False, 12, False) gives "ID &lt;&gt; -1 AND (UserID = 12 OR PublicRecord &lt;&gt; 0)",
  ''' and Views(True, 0) gives "PublicRecord &lt;&gt; 0 OR ID = -1".
  ''' </summary>
  Public Shared Function Views(ByVal blnShowAll As Boolean, ByVal intUserID As Integer, ByVal blnUserSpecific As Boolean, ByVal blnShowViewOnlyRooms As Boolean, ByVal blnConfiguration As Boolean) As DataView

    '''' <summary>
    '''' Selects all views from table with option for no records, return all records or specific record
    '''' </summary>
    '''' <param name="blnShowAll">Indicates whether to return all views or user-specific views</param>
    '''' <returns>DataView</returns>

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    Dim strFilter As String = String.Empty

    parameters.Add("@UserID", SqlDbType.Int).Value = intUserID ' If zero all public and admin views are returned
    parameters.Add("@IncludeViewOnlyRooms", SqlDbType.Bit).Value = blnShowViewOnlyRooms
    parameters.Add("@Configuration", SqlDbType.Bit).Value = blnConfiguration

    ' The ID -1 row is dropped first, so every later clause has to be joined to it with AND.
    If Not blnShowAll Then
      strFilter = "ID <> -1"
    End If

    ' Constants.EMSIDNothing and 0 are handled the same way: there is no user restriction, and
    ' only public records are kept.
    If intUserID = Constants.EMSIDNothing OrElse intUserID = 0 Then ' Add ID 0 to handle calls from SchedulerControl.ascx.vb, which specify ViewID 0
      If strFilter = String.Empty Then
        strFilter = "PublicRecord <> 0"
      Else
        strFilter = strFilter & " AND PublicRecord <> 0"
      End If
    Else
      If blnUserSpecific Then
        If strFilter = String.Empty Then
          strFilter = "UserID = " & intUserID
        Else
          strFilter = strFilter & " AND UserID = " & intUserID
        End If
      Else
        If strFilter = String.Empty Then
          ' No parentheses are needed when this is the only clause. In the Else branch the OR is
          ' wrapped, so "ID <> -1" still applies to both sides.
          strFilter = "UserID = " & intUserID & " OR PublicRecord <> 0"
        Else
          strFilter = strFilter & " AND (UserID = " & intUserID & " OR PublicRecord <> 0)"
        End If
      End If
    End If

    ' When all views are shown, no "ID <> -1" clause exists, so the ID -1 row is added back with
    ' OR. The non-empty check is always true here, because each user branch above sets a filter.
    If blnShowAll AndAlso strFilter <> String.Empty Then
      strFilter = strFilter & " OR ID = -1"
    End If

    Dim dvwData As DataView

    dvwData = dac.Retrieve("tellera_COM_List_Views", "Description", strFilter, parameters)

    dac.Dispose()

    Return dvwData

  End Function

  ''' <summary>
  ''' Forwards with "%" as the visitor text and an empty group name, keeping the given group ID.
  ''' </summary>
  Public Shared Function Visitors(ByVal dteStartDate As Date, ByVal dteEndDate As Date, ByVal intGroupID As Integer, ByVal intBuildingID As Integer, ByVal intBookViewType As Constants.BuildingViewType, ByVal intUserID As Integer) As DataView

    Return Visitors(dteStartDate, dteEndDate, "%", String.Empty, intGroupID, intBuildingID, intBookViewType, intUserID)

  End Function

  '''' <param name="intUserID">ID of the logged-in user</param>
  '''' <returns>DataView</returns>
  Public Shared Function Visitors(ByVal dteStartDate As Date, ByVal dteEndDate As Date, ByVal strVisitor As String, ByVal strGroupName As String, ByVal intBuildingID As Integer, ByVal intBookViewType As Constants.BuildingViewType, ByVal intUserID As Integer) As DataView

    ' Forwards with group ID 0 alongside the given visitor text and group name.
    Return Visitors(dteStartDate, dteEndDate, strVisitor, strGroupName, 0, intBuildingID, intBookViewType, intUserID)

  End Function


  ''' <summary>
  ''' Sends every criterion as a parameter to tellera_COM_List_Visitors and sorts by Date, then
  ''' Attendee. The BuildingViewType enum is sent as its integer value.
  ''' </summary>
  Public Shared Function Visitors(ByVal dteStartDate As Date, ByVal dteEndDate As Date, ByVal strVisitor As String, ByVal strGroupName As String, ByVal intGroupID As Integer, ByVal intBuildingID As Integer, ByVal intBookViewType As Constants.BuildingViewType, ByVal intUserID As Integer) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    parameters.Add("@StartDate", SqlDbType.DateTime).Value = dteStartDate
    parameters.Add("@EndDate", SqlDbType.DateTime).Value = dteEndDate
    parameters.Add("@Visitor", SqlDbType.NVarChar).Value = strVisitor
    parameters.Add("@GroupName", SqlDbType.NVarChar).Value = strGroupName
    parameters.Add("@GroupID", SqlDbType.Int).Value = intGroupID
    parameters.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
    parameters.Add("@BookViewType", SqlDbType.Int).Value = intBookViewType
    parameters.Add("@UserID", SqlDbType.Int).Value = intUserID

    Dim dvwData As DataView = dac.Retrieve("tellera_COM_List_Visitors", "Date, Attendee", parameters)
    dac.Dispose()
    parameters = Nothing
    Return dvwData

  End Function

  ''' <summary>
  ''' Returns visitor groups matching a group name and a comma-separated city list, sorted by Group
  ''' and then City.
  ''' </summary>
  Public Shared Function VisitorGroups(ByVal strGroupName As String, ByVal strCities As String) As DataView

    Dim dac As DataAccessComponent = New DataAccessComponent()
    Dim paramters As SqlParameterCollection = dac.ParameterCollection

    Dim lstCities As List(Of String) = New List(Of String)

    paramters.Add("@GroupName", SqlDbType.NVarChar).Value = strGroupName

    ' Splitting on commas and trimming turns "North, South" into two entries. An empty string
    ' still yields one empty entry, and a Nothing value throws before any query runs.
    Dim city() As String = strCities.Split(","c)
    For Each value As String In city
      lstCities.Add(value.Trim)
    Next

    ' The trimmed city names go to the procedure as a single XML value built under the name
    ' Cities.
    paramters.Add("@CityList", SqlDbType.Xml).Value = Functions.GetValuesXML(lstCities, "Cities")

    Dim dvw As DataView = dac.Retrieve("tellera_COM_List_Visitor_Groups", "Group, City", paramters)

    dac.Dispose()

    dac = Nothing
    paramters = Nothing

    Return dvw

  End Function

  ''' <summary>
  ''' Lists active intents with a fixed column list; MenuSequence is aliased to the bracketed name
  ''' "Menu Sequence" so its column header contains a space.
  ''' </summary>
  Public Shared Function WebIntents() As DataView

    Dim dac As DataAccessComponent = New DataAccessComponent()

    Dim selectedColumns As String = "IntentName, MenuSequence AS [Menu Sequence], ID"
    Dim strformattedQuery As String = String.Format("SELECT {0} FROM dbo.tblIntent WHERE Active = 1", selectedColumns)
    ' Nothing is cast to List(Of SqlParameter) so overload resolution picks the Retrieve that
    ' takes query text and a parameter list. No sort expression is passed here.
    Dim dvw As DataView = dac.Retrieve(strformattedQuery, CType(Nothing, List(Of SqlParameter)))

    dac.Dispose()
    Return dvw
  End Function

  Public Shared Function WebIntentsWebTemplates(ByVal intentID As Integer) As DataView

    Dim dac As DataAccessComponent = New DataAccessComponent()
    Dim paramters As SqlParameterCollection = dac.ParameterCollection

    ' EditType is sent as enum value 0, the same value used by every CFG edit procedure call in
    ' this class.
    paramters.Add("@EditType", SqlDbType.Int).Value = CType(0, Constants.EditType)
    paramters.Add("@IntentID", SqlDbType.Int).Value = intentID
    Dim dvw As DataView = dac.Retrieve("tellera_CFG_WebIntent_Edit_WebTemplates", "Priority, Description", paramters)

    dac.Dispose()

    Return dvw
  End Function

  ''' <summary>
  ''' Both ID lists become XML parameters through Functions.GetIDsXML. Rows are sorted by Date,
  ''' Start and Room.
  ''' </summary>
  Public Shared Function WaitList(ByVal dteStart As Date, ByVal dteEnd As Date, ByVal gintStatuses As List(Of Integer), ByVal gintBuildings As List(Of Integer), ByVal intUserID As Integer) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    parameters.Add("@StartDate", SqlDbType.DateTime).Value = dteStart
    parameters.Add("@EndDate", SqlDbType.DateTime).Value = dteEnd
    parameters.Add("@StatusList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintStatuses, "Statuses")
    parameters.Add("@BuildingList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintBuildings, "Buildings")
    parameters.Add("@UserID", SqlDbType.Int).Value = intUserID

    Dim dvwData As DataView = dac.Retrieve("tellera_RES_WaitList", "Date, Start, Room", parameters)
    dac.Dispose()

    Return dvwData

  End Function

  ''' <summary>
  ''' Forwards with edit mode off, so no row filter is applied.
  ''' </summary>
  Public Shared Function WebMenus(ByVal blnShowNone As Boolean) As DataView

    Return WebMenus(blnShowNone, False)

  End Function

  Public Shared Function WebMenus(ByVal blnShowNone As Boolean, ByVal blnWebMenuEdit As Boolean) As DataView

    Dim dac As New DataAccessComponent

    Dim strWebMenuFilter As String = String.Empty
    ' In edit mode only menu IDs -4 and -33 are kept. Otherwise the filter stays empty.
    If blnWebMenuEdit = True Then
      strWebMenuFilter = "ID IN (-4, -33)"

    End If

    Dim dvwData As DataView = dac.Retrieve("tellera_COM_List_WebMenus", "Description", strWebMenuFilter)

    ' The "(none)" row is added to the view's underlying table after retrieval, giving callers an
    ' empty choice with ID 0, ParentID 0 and Product 2. This must happen before the table is
    ' returned.
    If blnShowNone Then
      Dim drwNew As DataRow = dvwData.Table.NewRow

      drwNew("Description") = "(none)"
      drwNew("ID") = 0
      drwNew("ParentID") = 0
      drwNew("Product") = 2

      dvwData.Table.Rows.Add(drwNew)

    End If

    dac.Dispose()

    Return dvwData

  End Function

  ''' <summary>
  ''' Lists translations of one web menu, identified by its parent ID, sorted by Translation.
  ''' </summary>
  Public Shared Function WebMenuTranslations(ByVal intParentID As Integer) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    parameters.Add("@EditType", SqlDbType.Int).Value = CType(0, Constants.EditType)
    parameters.Add("@ParentID", SqlDbType.Int).Value = intParentID

    Dim dvwData As DataView = dac.Retrieve("tellera_CFG_WebMenu_Edit_Translations", "Translation", parameters)
    dac.Dispose()
    parameters = Nothing
    Return dvwData

  End Function

  ''' <summary>
  ''' Forwards with the pro-license flag False, so role 15 is never excluded by this overload.
  ''' </summary>
  Public Shared Function WebRoles(ByVal intTemplateID As Integer, ByVal blnFloorPlans As Boolean, ByVal blnWebUsers As Boolean) As DataView

    Return WebRoles(intTemplateID, False, blnFloorPlans, blnWebUsers)

  End Function

  ''' <summary>
  ''' Excludes role IDs based on the template ID and the two feature flags, then retrieves the rest
  ''' sorted by Description. Example: template -1 with web users off, no pro license and floor plans
  ''' on gives "ID &lt;&gt; 10 AND ID &lt;&gt; 6 AND ID &lt;&gt; 7". Template 3 with floor plans off
  ''' gives "ID &lt;&gt; 5 AND ID &lt;&gt; 16".
  ''' </summary>
  Public Shared Function WebRoles(ByVal intTemplateID As Integer, ByVal blnProLicense As Boolean, ByVal blnFloorPlans As Boolean, ByVal blnWebUsers As Boolean) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection
    Dim strFilter As String = String.Empty

    parameters.Add("@EditType", SqlDbType.Int).Value = CType(0, Constants.EditType)
    parameters.Add("@TemplateID", SqlDbType.Int).Value = intTemplateID

    ' This test and the next are exact opposites, so exactly one of roles 5 and 10 is always
    ' excluded. Role 5 is excluded for any template other than -1.
    If intTemplateID <> -1 Then
      If strFilter = String.Empty Then
        strFilter = "ID <> 5"
      Else
        strFilter = strFilter & " AND ID <> 5"
      End If
    End If

    If intTemplateID = -1 Then
      If strFilter = String.Empty Then
        strFilter = "ID <> 10"
      Else
        strFilter = strFilter & " AND ID <> 10"
      End If
    End If

    ' Role 6 is hidden for template -1 unless web users are allowed.
    If intTemplateID = -1 AndAlso blnWebUsers = False Then
      If strFilter = String.Empty Then
        strFilter = "ID <> 6"
      Else
        strFilter = strFilter & " AND ID <> 6"
      End If
    End If

    ' Role 7 is hidden for both template -1 and template -2.
    If intTemplateID = -1 OrElse intTemplateID = -2 Then
      If strFilter = String.Empty Then
        strFilter = "ID <> 7"
      Else
        strFilter = strFilter & " AND ID <> 7"
      End If
    End If

    ' Role 15 is hidden when the pro-license flag is set.
    If blnProLicense = True Then
      If strFilter = String.Empty Then
        strFilter = "ID <> 15"
      Else
        strFilter = strFilter & " AND ID <> 15"
      End If
    End If

    ' Role 16 is hidden when floor plans are off.
    If blnFloorPlans = False Then
      If strFilter = String.Empty Then
        strFilter = "ID <> 16"
      Else
        strFilter = strFilter & " AND ID <> 16"
      End If
    End If

    Dim dvwData As DataView = dac.Retrieve("tellera_CFG_WebTemplate_Edit_Roles", "Description", strFilter, parameters)
    dac.Dispose()
    parameters = Nothing

    Return dvwData

  End Function

  ''' <summary>
  ''' Single-status, single-building form: both IDs go to tellera_COM_List_WebRequests as integers,
  ''' sorted by the bracketed "Date Requested" column.
  ''' </summary>
  Public Shared Function WebRequests(ByVal intStatusID As Integer, ByVal intBuildingID As Integer) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    parameters.Add("@StatusID", SqlDbType.Int).Value = intStatusID
    parameters.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID

    Dim dvwData As DataView = dac.Retrieve("tellera_COM_List_WebRequests", "[Date Requested]", parameters)
    dac.Dispose()

    Return dvwData

  End Function

  ''' <summary>
  ''' Multi-value form. It turns each ID list into an XML string through a throwaway DataSet and
  ''' calls the same procedure as the single-ID overload.
  ''' </summary>
  Public Shared Function WebRequests(ByVal gintStatuses As List(Of Integer), ByVal gintBuildings As List(Of Integer)) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    Dim dstStatuses As New DataSet("Statuses")
    Dim dstBuildings As New DataSet("Buildings")

    Dim dtbData As DataTable = dstStatuses.Tables.Add("Data")
    Dim dtbBuildings As DataTable = dstBuildings.Tables.Add("Data")

    ' Mapping ID as an attribute makes GetXml write each entry as an element named Data with an ID
    ' attribute, inside a root named Statuses or Buildings, rather than as a nested ID element.
    dtbData.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
    dtbBuildings.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

    Dim drwNew As DataRow

    For Each intStatusID As Integer In gintStatuses

      drwNew = dtbData.NewRow

      drwNew("ID") = intStatusID

      dtbData.Rows.Add(drwNew)

    Next

    For Each intBuildingID As Integer In gintBuildings

      drwNew = dtbBuildings.NewRow

      drwNew("ID") = intBuildingID

      dtbBuildings.Rows.Add(drwNew)

    Next

    ' These lists are sent as NVarChar strings, not as Xml parameters as elsewhere in this class.
    parameters.Add("@StatusList", SqlDbType.NVarChar).Value = dstStatuses.GetXml
    parameters.Add("@BuildingList", SqlDbType.NVarChar).Value = dstBuildings.GetXml

    Dim dvwData As DataView = dac.Retrieve("tellera_COM_List_WebRequests", "[Date Requested]", parameters)
    dac.Dispose()
    dac = Nothing

    ' The DataSets only fed the XML strings, so disposing them does not affect the returned view.
    dtbData.Dispose()
    dstStatuses.Dispose()
    dtbData = Nothing
    dstStatuses = Nothing

    dtbBuildings.Dispose()
    dstBuildings.Dispose()
    dtbBuildings = Nothing
    dstBuildings = Nothing

    Return dvwData

  End Function

  ''' <summary>
  ''' Lists web reservations for status and building ID lists and a user, sorted by the bracketed
  ''' "First Booking" column.
  ''' </summary>
  Public Shared Function WebReservations(ByVal dteStart As Date, ByVal dteEnd As Date, ByVal gintStatuses As List(Of Integer), ByVal gintBuildings As List(Of Integer), ByVal intUserID As Integer) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    ' A Date compared with Nothing is compared with its default value. If either date is unset,
    ' both date parameters are left out entirely.
    If dteStart <> Nothing AndAlso dteEnd <> Nothing Then

      parameters.Add("@StartDate", SqlDbType.DateTime).Value = dteStart
      ' Adding 1439 minutes moves an end date at midnight to 23:59 of that day, so bookings on the
      ' last day fall inside the range.
      parameters.Add("@EndDate", SqlDbType.DateTime).Value = dteEnd.AddMinutes(1439)

    End If

    parameters.Add("@StatusList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintStatuses, "Statuses")
    parameters.Add("@BuildingList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintBuildings, "Buildings")
    parameters.Add("@UserID", SqlDbType.Int).Value = intUserID

    Dim dvwData As DataView = dac.Retrieve("tellera_RES_WebReservations", "[First Booking]", parameters)
    dac.Dispose()

    Return dvwData

  End Function

  ''' <summary>
  ''' Active templates only, with no excluded ID.
  ''' </summary>
  Public Shared Function WebTemplates(ByVal blnShowUnauthenticatedUser As Boolean) As DataView

    Return WebTemplates(True, False, blnShowUnauthenticatedUser)

  End Function

  ''' <summary>
  ''' Passes Constants.EMSIDNothing as the excluded ID, which the full overload ignores.
  ''' </summary>
  Public Shared Function WebTemplates(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal blnShowUnauthenticatedUser As Boolean) As DataView

    Return WebTemplates(blnShowActive, blnShowInactive, blnShowUnauthenticatedUser, Constants.EMSIDNothing)

  End Function

  ''' <summary>
  ''' Active templates only, minus the given ID.
  ''' </summary>
  Public Shared Function WebTemplates(ByVal blnShowUnauthenticatedUser As Boolean, ByVal intExcludeID As Integer) As DataView

    Return WebTemplates(True, False, blnShowUnauthenticatedUser, intExcludeID)

  End Function

  ''' <summary>
  ''' Combines the exclusion, active and inactive choices into one filter for
  ''' tellera_COM_List_WebTemplates. Example: WebTemplates(True, False, False, 7) gives "ID &lt;&gt;
  ''' 7 AND Active &lt;&gt; 0 AND ID &lt;&gt; -1".
  ''' </summary>
  Public Shared Function WebTemplates(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal blnShowUnauthenticatedUser As Boolean, ByVal intExcludeID As Integer) As DataView

    Dim dac As New DataAccessComponent
    Dim strFilter As String = String.Empty

    ' An ID is excluded only when it is positive and not Constants.EMSIDNothing, so 0 and negative
    ' IDs add no clause.
    If intExcludeID <> Constants.EMSIDNothing AndAlso intExcludeID > 0 Then

      strFilter = "ID <> " & intExcludeID

    End If

    ' Each show flag that is off removes rows with that Active value. If both flags are off, both
    ' clauses are added together.
    If Not blnShowActive Then
      If strFilter = String.Empty Then
        strFilter = "Active <> 1"
      Else
        strFilter = strFilter & " AND Active <> 1"
      End If

    End If

    If Not blnShowInactive Then
      If strFilter = String.Empty Then
        strFilter = "Active <> 0"
      Else
        strFilter = strFilter & " AND Active <> 0"
      End If

    End If

    ' Concatenating -1 yields the text "ID <> -1", which hides the unauthenticated-user template.
    If Not blnShowUnauthenticatedUser Then
      If strFilter = String.Empty Then
        strFilter = "ID <> " & -1
      Else
        strFilter = strFilter & " AND ID <> " & -1
      End If

    End If

    Dim dvwData As DataView = dac.Retrieve("tellera_COM_List_WebTemplates", "Description", strFilter)
    dac.Dispose()

    Return dvwData

  End Function

  ' 2.6 PRB0041646 Room Send to Device Default Template
  Public Shared Function WebTemplates(ByVal blnShowNone As Boolean, ByVal intWebUser As Integer, ByVal gintRoomIDs As List(Of Integer), ByVal intIncludeID As Integer) As DataView

    ' Lists templates for one web user, optionally limited to rooms, and filters the view
    ' afterwards. The include ID is sent to the procedure and can also be kept by the row filter.
    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    parameters.Add("@WebUserID", SqlDbType.Int).Value = intWebUser
    parameters.Add("@IncludeID", SqlDbType.Int).Value = intIncludeID

    ' When no room list is given, the @RoomList parameter is not added at all.
    If gintRoomIDs IsNot Nothing Then
      parameters.Add("@RoomList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintRoomIDs, "Rooms")
    End If

    Dim dvwData As DataView = dac.Retrieve("tellera_COM_List_WebTemplates", "Description", parameters)

    ' Example with rows 0 (active), 3 (inactive) and 4 (active) and include ID 3. With blnShowNone
    ' True the filter "Active <> 0 OR ID = 3" keeps 0, 3 and 4. With blnShowNone False, "ID <> 0"
    ' leaves rows, so the final filter keeps only 4.
    If blnShowNone = False Then

      dvwData.RowFilter = "ID <> 0"

      ' If nothing but the ID 0 row was returned, the branch falls back to the same filters as the
      ' show-none case, so an active ID 0 row can reappear.
      If dvwData.Count = 0 Then
        If intIncludeID <> 0 Then

          dvwData.RowFilter = "Active <> 0 OR ID = " & intIncludeID

        Else

          dvwData.RowFilter = "Active <> 0"

        End If

      Else
        ' In this branch the include ID has no effect on the filter.
        dvwData.RowFilter = "Active <> 0 AND ID <> 0"
      End If

    Else

      ' The include ID keeps that template even when it is inactive.
      If intIncludeID <> 0 Then

        dvwData.RowFilter = "Active <> 0 OR ID = " & intIncludeID

      Else

        dvwData.RowFilter = "Active <> 0"

      End If


    End If

    dac.Dispose()
    parameters = Nothing

    Return dvwData

  End Function

  ''' <summary>
  ''' Same as the room-based overload, with an optional group-name list sent as XML. The view is
  ''' filtered by the same RowFilter rules.
  ''' </summary>
  Public Shared Function WebTemplates(ByVal blnShowNone As Boolean, ByVal intWebUser As Integer, ByVal gintRoomIDs As List(Of Integer), ByVal intIncludeID As Integer, ByVal gStrLDAPGroups As List(Of String)) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    parameters.Add("@WebUserID", SqlDbType.Int).Value = intWebUser
    parameters.Add("@IncludeID", SqlDbType.Int).Value = intIncludeID

    If Not gintRoomIDs Is Nothing Then
      parameters.Add("@RoomList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintRoomIDs, "Rooms")
    End If

    ' The group names are sent through GetValuesXML under the name Description; when the list is
    ' Nothing, @GroupList is omitted.
    If Not gStrLDAPGroups Is Nothing Then
      parameters.Add("@GroupList", SqlDbType.Xml).Value = Functions.GetValuesXML(gStrLDAPGroups, "Description")
    End If

    Dim dvwData As DataView = dac.Retrieve("tellera_COM_List_WebTemplates", "Description", parameters)

    If blnShowNone = False Then

      dvwData.RowFilter = "ID <> 0"

      If dvwData.Count = 0 Then
        If intIncludeID <> 0 Then

          dvwData.RowFilter = "Active <> 0 OR ID = " & intIncludeID

        Else

          dvwData.RowFilter = "Active <> 0"

        End If

      Else
        dvwData.RowFilter = "Active <> 0 AND ID <> 0"
      End If

    Else

      If intIncludeID <> 0 Then

        dvwData.RowFilter = "Active <> 0 OR ID = " & intIncludeID

      Else

        dvwData.RowFilter = "Active <> 0"

      End If


    End If

    dac.Dispose()
    parameters = Nothing

    Return dvwData

  End Function

  ''' <summary>
  ''' Lists the templates tied to one web user through the CFG edit procedure, sorted by
  ''' Description.
  ''' </summary>
  Public Shared Function WebTemplates(ByVal intWebUser As Integer) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    parameters.Add("@EditType", SqlDbType.Int).Value = CType(0, Constants.EditType)
    parameters.Add("@WebUserID", SqlDbType.Int).Value = intWebUser

    Dim dvwData As DataView = dac.Retrieve("tellera_CFG_WebUser_Edit_Templates", "Description", parameters)
    dac.Dispose()
    parameters = Nothing
    Return dvwData

  End Function

  ''' <summary>
  ''' Lists translations for one web template, identified by its parent ID.
  ''' </summary>
  Public Shared Function WebTemplateTranslations(ByVal intParentID As Integer) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    parameters.Add("@EditType", SqlDbType.Int).Value = CType(0, Constants.EditType)
    parameters.Add("@ParentID", SqlDbType.Int).Value = intParentID

    Dim dvwData As DataView = dac.Retrieve("tellera_CFG_WebTemplate_Edit_Translations", "Translation", parameters)
    dac.Dispose()
    parameters = Nothing
    Return dvwData

  End Function

  ''' <summary>
  ''' Lists translations for one lookup key under a parent. The ParentType enum is sent as its
  ''' integer value.
  ''' </summary>
  Public Shared Function WebTextTranslations(ByVal strLookupKey As String, ByVal intParentID As Integer, ByVal intParentTypeID As Constants.ParentType) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    parameters.Add("@EditType", SqlDbType.Int).Value = CType(0, Constants.EditType)
    parameters.Add("@LookupKey", SqlDbType.NVarChar).Value = strLookupKey
    parameters.Add("@ParentID", SqlDbType.Int).Value = intParentID
    parameters.Add("@ParentTypeID", SqlDbType.Int).Value = intParentTypeID

    Dim dvwData As DataView = dac.Retrieve("tellera_CFG_WebText_Edit_Translations", "Translation", parameters)
    dac.Dispose()
    parameters = Nothing
    Return dvwData

  End Function

  ''' <summary>
  ''' Takes no parameters and no filter; it only names the procedure and the Description sort.
  ''' </summary>
  Public Shared Function WebTranslations() As DataView

    Dim dac As New DataAccessComponent

    Dim dvwData As DataView = dac.Retrieve("tellera_COM_List_WebTranslations", "Description")
    dac.Dispose()

    Return dvwData

  End Function

  ''' <summary>
  ''' Passes Constants.EMSIDNothing, so no template ID is excluded.
  ''' </summary>
  Public Shared Function WebSecurityTemplates(ByVal blnShowUnauthenticatedUser As Boolean, ByVal blnRequestReserve As Boolean) As DataView

    Return WebSecurityTemplates(blnShowUnauthenticatedUser, Constants.EMSIDNothing, blnRequestReserve)

  End Function

  ''' <summary>
  ''' Builds the same kind of ID-exclusion filter as WebTemplates, plus a request/reserve switch.
  ''' Example: (False, 4, False) gives "ID &lt;&gt; 4 AND ID &lt;&gt; -1 AND ID &lt;&gt; -2 AND ID
  ''' &lt;&gt; -3".
  ''' </summary>
  Public Shared Function WebSecurityTemplates(ByVal blnShowUnauthenticatedUser As Boolean, ByVal intExcludeID As Integer, ByVal blnRequestReserve As Boolean) As DataView

    Dim dac As New DataAccessComponent
    Dim strFilter As String = String.Empty

    ' Only positive IDs other than Constants.EMSIDNothing are excluded.
    If intExcludeID <> Constants.EMSIDNothing AndAlso intExcludeID > 0 Then

      strFilter = "ID <> " & intExcludeID

    End If

    If Not blnShowUnauthenticatedUser Then
      If strFilter = String.Empty Then
        strFilter = "ID <> " & -1
      Else
        strFilter = strFilter & " AND ID <> " & -1
      End If

    End If

    ' With request/reserve off, templates -2 and -3 are both removed.
    If Not blnRequestReserve Then
      If strFilter = String.Empty Then
        strFilter = "ID <> -2 AND ID <> -3"
      Else
        strFilter = strFilter & " AND ID <> -2 AND ID <> -3"
      End If

    End If

    Dim dvwData As DataView = dac.Retrieve("tellera_COM_List_WebSecurityTemplates", "Description", strFilter)
    dac.Dispose()

    Return dvwData

  End Function

  ''' <summary>
  ''' Lists the tooltip fields of one security template; the limit flag is sent as a Bit.
  ''' </summary>
  Public Shared Function WebSecurityTemplateToolTips(ByVal intTemplateID As Integer, ByVal blnLimitFields As Boolean) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    parameters.Add("@EditType", SqlDbType.Int).Value = CType(0, Constants.EditType)
    parameters.Add("@TemplateID", SqlDbType.Int).Value = intTemplateID
    parameters.Add("@LimitFields", SqlDbType.Bit).Value = blnLimitFields

    Dim dvwData As DataView = dac.Retrieve("tellera_CFG_WebSecurityTemplate_Edit_ToolTipFields", "Description", parameters)
    dac.Dispose()
    parameters = Nothing
    Return dvwData

  End Function

  ''' <summary>
  ''' Searches delegates for a web user by user text and email text. The procedure receives the
  ''' record count, and rows are sorted by "Web User".
  ''' </summary>
  Public Shared Function Delegates(ByVal intWebUserID As Integer, ByVal strWebUserSearchText As String, ByVal strEmailSearchText As String, ByVal intNumberOfRecords As Integer) As DataView

    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection

    parameters.Add("@EditType", SqlDbType.Int).Value = CType(0, Constants.EditType)
    parameters.Add("@WebUserID", SqlDbType.Int).Value = intWebUserID
    parameters.Add("@WebUserSearchText", SqlDbType.NVarChar).Value = strWebUserSearchText
    parameters.Add("@EmailSearchText", SqlDbType.NVarChar).Value = strEmailSearchText
    parameters.Add("@NumberOfRecords", SqlDbType.Int).Value = intNumberOfRecords

    Dim dvwData As DataView = dac.Retrieve("tellera_CFG_WebUser_Edit_Delegates", "Web User", parameters)
    dac.Dispose()
    parameters = Nothing

    Return dvwData

  End Function

  ''' <summary>
  ''' Forwards with reservations-only False; the next overload then adds the remaining defaults.
  ''' </summary>
  Public Shared Function WebUsers(ByVal intStatus As Constants.WebUserStatus, ByVal strUserSearchText As String, ByVal strEmailSearchText As String, ByVal intNumberOfRecords As Integer) As DataView

    Return WebUsers(intStatus, strUserSearchText, strEmailSearchText, False, intNumberOfRecords)

  End Function

  ''' <summary>
  ''' Fixes reservations-only and exclude-activate-on-login to False, keeping the template, group
  ''' and city criteria.
  ''' </summary>
  Public Shared Function WebUsers(ByVal intStatus As Constants.WebUserStatus, ByVal strUserSearchText As String, ByVal strEmailSearchText As String, ByVal intNumberOfRecords As Integer, ByVal intWebTemplateID As Integer, ByVal blnLinkToGroups As Boolean, ByVal intGroupTypeID As Integer, ByVal strCity As String) As DataView

    Return WebUsers(intStatus, strUserSearchText, strEmailSearchText, False, intNumberOfRecords, False, intWebTemplateID, blnLinkToGroups, intGroupTypeID, strCity)

  End Function

  ''' <summary>
  ''' Return active or inactive users. Reservation Only will set active users that are 
  ''' allowed to only make reservations to a yellow list item.
  ''' </summary>
  ''' <returns>Dataview</returns>
  Public Shared Function WebUsers(ByVal intStatus As Constants.WebUserStatus, ByVal strUserSearchText As String, ByVal strEmailSearchText As String, ByVal blnReservationsOnly As Boolean, _
                                   ByVal intNumberOfRecords As Integer) As DataView

    ' Forwards with the sixth flag False.
    Return WebUsers(intStatus, strUserSearchText, strEmailSearchText, blnReservationsOnly, intNumberOfRecords, False)

  End Function

  ''' <summary>
  ''' The flag passed in sixth position is forwarded as the exclude-activate-on-login flag. The
  ''' defaults are template -1, no group linking, group type -1 and city "%".
  ''' </summary>
  Public Shared Function WebUsers(ByVal intStatus As Constants.WebUserStatus, ByVal strUserSearchText As String, ByVal strEmailSearchText As String, ByVal blnReservationsOnly As Boolean, _
                                 ByVal intNumberOfRecords As Integer, ByVal blnExcludeNoAccess As Boolean) As DataView

    ' The -1 and "%" defaults match the values a caller would otherwise pass for "any template",
    ' "any group type" and "any city" in the full overload's parameters.
    Return WebUsers(intStatus, strUserSearchText, strEmailSearchText, blnReservationsOnly, intNumberOfRecords, blnExcludeNoAccess, -1, False, -1, "%")


  End Function

  ''' <summary>
  ''' Return active or inactive users. Reservation Only will set active users that are 
  ''' allowed to only make reservations to a yellow list item.
  ''' </summary>
  ''' <returns>Dataview</returns>
  Public Shared Function WebUsers(ByVal intStatus As Constants.WebUserStatus, ByVal strUserSearchText As String, ByVal strEmailSearchText As String, ByVal blnReservationsOnly As Boolean, _
                                  ByVal intNumberOfRecords As Integer, ByVal blnExcludeActivateOnLogin As Boolean, ByVal intWebTemplateID As Integer, ByVal blnLinkToGroups As Boolean, ByVal intGroupTypeID As Integer, ByVal strCity As String) As DataView

    ' All criteria go to tellera_COM_List_WebUsers as parameters. The status enum is sent as its
    ' integer, and rows are sorted by "User Name".
    Dim dac As New DataAccessComponent
    Dim parameters As SqlParameterCollection = dac.ParameterCollection
    Dim strFilter As String = String.Empty

    parameters.Add("@UserSearchText", SqlDbType.NVarChar).Value = strUserSearchText
    parameters.Add("@EmailSearchText", SqlDbType.NVarChar).Value = strEmailSearchText
    parameters.Add("@ReservationsOnly", SqlDbType.Bit).Value = blnReservationsOnly
    parameters.Add("@WebTemplateID", SqlDbType.Int).Value = intWebTemplateID
    parameters.Add("@LinkToGroups", SqlDbType.Bit).Value = blnLinkToGroups
    parameters.Add("@GroupTypeID", SqlDbType.Int).Value = intGroupTypeID
    parameters.Add("@City", SqlDbType.NVarChar).Value = strCity
    parameters.Add("@NumberOfRecords", SqlDbType.Int).Value = intNumberOfRecords
    parameters.Add("@StatusID", SqlDbType.Int).Value = intStatus
    parameters.Add("@ExcludeActivateOnLogin", SqlDbType.Bit).Value = blnExcludeActivateOnLogin

    ' The filter is always empty here, so every row the procedure returns is kept.
    Dim dvwData As DataView = dac.Retrieve("tellera_COM_List_WebUsers", "User Name", strFilter, parameters)
    dac.Dispose()
    parameters = Nothing
    Return dvwData

  End Function

  ''' <summary>
  ''' Forwards to the fuller WebUserCount, inserting False for the two flags after the email search
  ''' text.
  ''' </summary>
  Public Shared Function WebUserCount(ByVal intStatus As Constants.WebUserStatus, ByVal strUserSearchText As String, ByVal strEmailSearchText As String, ByVal intWebTemplateID As Integer, ByVal blnLinkToGroups As Boolean, ByVal intGroupTypeID As Integer, ByVal strCity As String, ByVal assignedToWebSecurityTemplateOnly As Boolean) As DataView
    Return WebUserCount(intStatus, strUserSearchText, strEmailSearchText, False, False, intWebTemplateID, blnLinkToGroups, intGroupTypeID, strCity, assignedToWebSecurityTemplateOnly)
  End Function

End Class
