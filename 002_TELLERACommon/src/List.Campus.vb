' Supplies the Campus lookup lists as DataView objects. Each list has one full shared function
' that creates a DataAccessComponent and adds typed SQL parameters to that component's own
' ParameterCollection. It then calls Retrieve with a stored procedure name, a column list for
' ordering and sometimes a filter string, disposes the component and returns the view. The shorter
' overloads hold no logic of their own: they fill in defaults such as False flags, 0, -1 or
' Constants.EMSIDNothing and forward, sometimes through another overload, to the longest form.
' Several lists turn show/hide flags into a row filter whose clauses are joined with AND, then OR
' in one include ID so that a chosen row can stay visible. No field is kept between calls: every
' function in this file that reaches the database creates and disposes its own component, so call
' order does not matter.
Imports TELLERA.Common.Constants

Partial Public Class List


#Region "Campus"

    ''' <summary>
    ''' Shortest form: UnitID becomes 0 here, and the next overload adds both configuration flags as
    ''' False before the full form runs.
    ''' </summary>
    Public Shared Function CampusAreas(ByVal intDomainID As Integer) As DataView

        Return CampusAreas(intDomainID, 0)

    End Function

    ''' <summary>
    ''' Middle step of the chain; it keeps the caller's unit ID and only adds the two configuration
    ''' flags as False.
    ''' </summary>
    Public Shared Function CampusAreas(ByVal intDomainID As Integer, _
                                       ByVal intUnitID As Integer) As DataView

        Return CampusAreas(intDomainID, intUnitID, False, False)

    End Function

    ''' <summary>
    ''' The four values go to tellera_CAM_List_Areas exactly as given and no filter string is
    ''' passed, so any narrowing by domain, unit or configuration flags is left to the procedure.
    ''' </summary>
    Public Shared Function CampusAreas(ByVal intDomainID As Integer, _
                                       ByVal intUnitID As Integer, _
                                       ByVal blnDomainConfiguration As Boolean, _
                                       ByVal blnUnitConfiguration As Boolean) As DataView

        Dim dacData As New DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        ' Build collection of procedure parameters
        colParameters = dacData.ParameterCollection
        ' Parameters go into the collection obtained from dacData, and that same object is handed
        ' back to Retrieve. Each name has to match a parameter of the stored procedure being
        ' called.
        colParameters.Add("@DomainID", SqlDbType.Int).Value = intDomainID
        colParameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID
        colParameters.Add("@DomainConfiguration", SqlDbType.Bit).Value = blnDomainConfiguration
        colParameters.Add("@UnitConfiguration", SqlDbType.Bit).Value = blnUnitConfiguration

        ' Retrieve datatable (sorted by name)
        dv = dacData.Retrieve("tellera_CAM_List_Areas", "Description", colParameters)

        ' Dispose runs only after Retrieve has produced dv, and dv is returned afterwards, so the
        ' caller uses the view after the component has been released.
        dacData.Dispose()
        ' This only clears the local reference; the collection itself was obtained from dacData
        ' and was already passed to Retrieve.
        colParameters = Nothing

        Return dv

    End Function

    ''' <summary>
    ''' This overload has no As clause, so its declared return type is Object although it hands back
    ''' the DataView from the overload it calls. Constants.EMSIDNothing is the value the filtering
    ''' lists in this file treat as "no include ID".
    ''' </summary>
    Public Shared Function CampusViews(ByVal intDomainID As Integer, _
                                       ByVal intUserID As Integer)

        ' Forwards to the three-argument form, which then adds UnitID 0.
        Return CampusViews(intDomainID, intUserID, Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' Keeps the caller's include ID and inserts UnitID 0 ahead of the user ID. The argument order
    ''' changes from (domain, user, include) to (domain, unit, user, include).
    ''' </summary>
    Public Shared Function CampusViews(ByVal intDomainID As Integer, _
                                       ByVal intUserID As Integer, _
                                       ByVal intIncludeID As Integer) As DataView

        Return CampusViews(intDomainID, 0, intUserID, intIncludeID)

    End Function

    ''' <summary>
    ''' Adds both configuration flags as False and otherwise passes the values on unchanged.
    ''' </summary>
    Public Shared Function CampusViews(ByVal intDomainID As Integer, _
                                       ByVal intUnitID As Integer, _
                                       ByVal intUserID As Integer, _
                                       ByVal intIncludeID As Integer) As DataView

        Return CampusViews(intDomainID, intUnitID, intUserID, intIncludeID, False, False)

    End Function

    Public Shared Function CampusViews(ByVal intDomainID As Integer, _
                                       ByVal intUnitID As Integer, _
                                       ByVal intUserID As Integer, _
                                       ByVal intIncludeID As Integer, _
                                       ByVal blnDomainConfiguration As Boolean, _
                                       ByVal blnUnitConfiguration As Boolean) As DataView

        Dim dacData As New DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        ' Build collection of procedure parameters
        colParameters = dacData.ParameterCollection
        ' All six values are sent together. @UserID and @IncludeID are Int like the domain and
        ' unit IDs, and the two configuration flags are sent as Bit.
        colParameters.Add("@DomainID", SqlDbType.Int).Value = intDomainID
        colParameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID
        colParameters.Add("@UserID", SqlDbType.Int).Value = intUserID
        colParameters.Add("@IncludeID", SqlDbType.Int).Value = intIncludeID
        colParameters.Add("@DomainConfiguration", SqlDbType.Bit).Value = blnDomainConfiguration
        colParameters.Add("@UnitConfiguration", SqlDbType.Bit).Value = blnUnitConfiguration

        ' Retrieve datatable (sorted by name)
        dv = dacData.Retrieve("tellera_CAM_List_Views", "Description", colParameters)

        dacData.Dispose()
        colParameters = Nothing

        Return dv

    End Function

    ''' <summary>
    ''' Takes no input, sends no parameters and builds no filter. The whole result of
    ''' tellera_CAM_List_SISBuildings comes back, with Description given as the ordering column.
    ''' </summary>
    Public Shared Function CampusSISBuildings() As DataView

        ' Holds the only database object this function uses. It is created, used for a single
        ' Retrieve and disposed before the view is returned.
        Dim dacData As DataAccessComponent
        Dim dv As DataView

        ' Created with the empty constructor; because no parameter collection is touched, the
        ' two-argument Retrieve form (procedure and ordering column) is used.
        dacData = New DataAccessComponent()

        ' Retrieve datatable (sorted by description)
        dv = dacData.Retrieve("tellera_CAM_List_SISBuildings", "Description")

        ' The view in dv is kept and returned after the component is disposed.
        dacData.Dispose()

        Return dv

    End Function

    ''' <summary>
    ''' Shortest form: both configuration flags and SetAllToUnassigned are False, and the include ID
    ''' is Constants.EMSIDNothing, so the full form never adds an OR clause and never relabels a
    ''' row.
    ''' </summary>
    Public Shared Function CampusBuildings(ByVal blnShowAll As Boolean, _
                                           ByVal blnShowNoPreference As Boolean, _
                                           ByVal intDomainID As Integer, _
                                           ByVal intUnitID As Integer) As DataView

        ' The eight arguments follow the full form's order: the two show flags, domain, unit, the
        ' two configuration flags, SetAllToUnassigned and include ID.
        Return CampusBuildings(blnShowAll, _
                               blnShowNoPreference, _
                               intDomainID, _
                               intUnitID, _
                               False, _
                               False, _
                               False, _
                               Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' Keeps the caller's SetAllToUnassigned choice and include ID but forces both configuration
    ''' flags to False.
    ''' </summary>
    Public Shared Function CampusBuildings(ByVal blnShowAll As Boolean, _
                                           ByVal blnShowNoPreference As Boolean, _
                                           ByVal intDomainID As Integer, _
                                           ByVal intUnitID As Integer, _
                                           ByVal blnSetAllToUnassigned As Boolean, _
                                           ByVal intIncludeID As Integer) As DataView

        ' Fills the configuration slots with False and passes the caller's relabel flag and
        ' include ID through.
        Return CampusBuildings(blnShowAll, _
                               blnShowNoPreference, _
                               intDomainID, _
                               intUnitID, _
                               False, _
                               False, _
                               blnSetAllToUnassigned, _
                               intIncludeID)

    End Function

    ''' <summary>
    ''' Keeps the caller's configuration flags; relabelling is off and there is no include ID.
    ''' </summary>
    Public Shared Function CampusBuildings(ByVal blnShowAll As Boolean, _
                                           ByVal blnShowNoPreference As Boolean, _
                                           ByVal intDomainID As Integer, _
                                           ByVal intUnitID As Integer, _
                                           ByVal blnDomainConfiguration As Boolean, _
                                           ByVal blnUnitConfiguration As Boolean) As DataView

        ' Fills the last two slots with False and Constants.EMSIDNothing.
        Return CampusBuildings(blnShowAll, _
                               blnShowNoPreference, _
                               intDomainID, _
                               intUnitID, _
                               blnDomainConfiguration, _
                               blnUnitConfiguration, _
                               False, _
                               Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' Full form. It builds a client filter from the two show flags, fetches
    ''' tellera_CAM_List_Buildings with that filter, and can rename the row whose ID is -1 before
    ''' handing back the view.
    ''' </summary>
    Public Shared Function CampusBuildings(ByVal blnShowAll As Boolean, _
                                           ByVal blnShowNoPreference As Boolean, _
                                           ByVal intDomainID As Integer, _
                                           ByVal intUnitID As Integer, _
                                           ByVal blnDomainConfiguration As Boolean, _
                                           ByVal blnUnitConfiguration As Boolean, _
                                           ByVal blnSetAllToUnassigned As Boolean, _
                                           ByVal intIncludeID As Integer) As DataView

        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        ' Starts empty so that the first clause added can be told apart from later ones. Only
        ' later clauses get an " AND " prefix, and an empty result means no filtering at all.
        Dim strFilter As String = String.Empty
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'build filter 
        If blnShowAll = False Then strFilter = "ID <> " & CStr(Constants.All)
        ' Row ID 0 is dropped unless blnShowNoPreference is True. Worked example, with A standing
        ' for Constants.All: if both show flags are False, strFilter becomes "ID <> A AND ID <>
        ' 0".
        If blnShowNoPreference = False Then
            If strFilter = String.Empty Then
                strFilter = "ID <> " & CStr(0)
            Else
                strFilter &= " AND ID <> " & CStr(0)
            End If
        End If
        ' The include ID is ORed in only when some filter already exists; with an empty filter
        ' every row shows anyway. The parentheses keep the AND group together. With include ID 7
        ' the example above becomes "(ID <> A AND ID <> 0) OR ID = 7", so row 7 shows even if it
        ' matches one of the hidden IDs.
        If intIncludeID <> Constants.EMSIDNothing AndAlso strFilter <> String.Empty Then
            strFilter = "(" & strFilter & ") OR ID = " & CStr(intIncludeID)
        End If

        'add parameters
        colParameters.Add("@DomainID", SqlDbType.Int).Value = intDomainID
        ' The unit ID and both configuration flags go to the procedure alongside the domain. The
        ' filter string is passed to Retrieve separately and never becomes a SQL parameter.
        colParameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID
        ' Configuration flags are sent as Bit values.
        colParameters.Add("@DomainConfiguration", SqlDbType.Bit).Value = blnDomainConfiguration
        colParameters.Add("@UnitConfiguration", SqlDbType.Bit).Value = blnUnitConfiguration

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_List_Buildings", "Description", strFilter, colParameters)

        'if set all to unassigned
        If blnSetAllToUnassigned = True Then
            ' The view is narrowed to the row with ID -1 for a moment so that it can be reached as
            ' item 0. The rename must happen while this filter is in place and before the original
            ' filter is restored.
            dv.RowFilter = "ID = " & CStr(-1)
            'replace with unassigned bracket
            If dv.Count = 1 Then dv.Item(0)("Description") = "(unassigned)"
            ' Puts back the filter built above, so the caller sees the same rows as without
            ' relabelling. If strFilter was empty this clears the filter and shows every row.
            dv.RowFilter = strFilter
        End If

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Forwards with Constants.EMSIDNothing as the include ID, so no OR clause is added.
    ''' </summary>
    Public Shared Function CampusInstructors(ByVal intDomainTermID As Integer, _
                                             ByVal blnShowNone As Boolean, _
                                             ByVal blnShowAll As Boolean) As DataView

        ' The caller's none/all flags pass through; only the include slot is filled in.
        Return CampusInstructors(intDomainTermID, blnShowNone, blnShowAll, Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' Defaults to active instructors only: blnShowActive True and blnShowInactive False.
    ''' </summary>
    Public Shared Function CampusInstructors(ByVal intDomainTermID As Integer, _
                                             ByVal blnShowNone As Boolean, _
                                             ByVal blnShowAll As Boolean, _
                                             ByVal intIncludeID As Integer) As DataView

        ' The two activity flags are inserted between blnShowAll and the include ID, matching the
        ' full form's parameter order.
        Return CampusInstructors(intDomainTermID, blnShowNone, blnShowAll, True, False, intIncludeID)

    End Function

    Public Shared Function CampusInstructors(ByVal intDomainTermID As Integer, _
                                             ByVal blnShowNone As Boolean, _
                                             ByVal blnShowAll As Boolean, _
                                             ByVal blnShowActive As Boolean, _
                                             ByVal blnShowInactive As Boolean, _
                                             ByVal intIncludeID As Integer) As DataView

        ' The component is the only resource opened here, and it is disposed once Retrieve has
        ' returned the view.
        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        ' Built from up to four clauses, each added only when the matching show flag is False.
        Dim strFilter As String
        ' Receives the view from Retrieve.
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'add input parameter values to parameter list
        colParameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

        'build filter 
        strFilter = String.Empty
        ' Hiding active rows leaves only Active = 0; hiding inactive rows adds Active <> 0. If
        ' both flags are False the two clauses contradict each other, so no row matches except
        ' through an include ID.
        If blnShowActive = False Then strFilter &= "Active = 0"
        If blnShowInactive = False Then
            If strFilter = String.Empty Then
                strFilter &= "Active <> 0"
            Else
                strFilter &= " AND Active <> 0"
            End If
        End If
        ' SISID is compared with the quoted text '0', so the filter treats that column as a
        ' string. Rows whose SISID is '0' are the ones dropped when blnShowNone is False.
        If blnShowNone = False Then
            If strFilter = String.Empty Then
                strFilter = "SISID <> '" & CStr(0) & "'"
            Else
                strFilter &= " AND SISID <> '" & CStr(0) & "'"
            End If
        End If
        ' Drops the row whose ID equals Constants.All unless blnShowAll is True.
        If blnShowAll = False Then
            If strFilter = String.Empty Then
                strFilter = "ID <> " & CStr(Constants.All)
            Else
                strFilter &= " AND ID <> " & CStr(Constants.All)
            End If
        End If
        ' Same rule as for buildings: an include ID is ORed around the whole AND group, and only
        ' when the filter is not empty.
        If intIncludeID <> Constants.EMSIDNothing AndAlso strFilter <> String.Empty Then
            strFilter = "(" & strFilter & ") OR ID = " & CStr(intIncludeID)
        End If

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_List_Instructors", "Description", strFilter, colParameters)

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    Public Shared Function CampusInstructors(ByVal strSearchText As String, _
                                             ByVal blnShowActive As Boolean, _
                                             ByVal blnShowInactive As Boolean) As DataView

        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim strFilter As String
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'build filter 
        strFilter = "SISID <> '" & CStr(0) & "' AND ID <> " & CStr(Constants.All)
        ' If both activity flags are False, the result "… AND Active = 0 AND Active <> 0" matches
        ' no row.
        If blnShowActive = False Then strFilter &= " AND Active = 0"
        If blnShowInactive = False Then strFilter &= " AND Active <> 0"

        'add input parameterS to parameter list
        colParameters.Add("@SearchText", SqlDbType.NVarChar).Value = strSearchText

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_List_Instructors", "Description", strFilter, colParameters)

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Like CampusSISBuildings: no input, no parameters and no filter, with Description as the
    ''' ordering column for tellera_CAM_List_SISCampusCodes.
    ''' </summary>
    Public Shared Function CampusSISSubjectCampusCodes() As DataView

        Dim dacData As DataAccessComponent
        Dim dv As DataView

        dacData = New DataAccessComponent()

        ' Retrieve datatable (sorted by description)
        dv = dacData.Retrieve("tellera_CAM_List_SISCampusCodes", "Description")

        ' Released after the view is captured.
        dacData.Dispose()

        Return dv

    End Function

    ''' <summary>
    ''' Reaches the full form through the six-argument overload, which supplies UnitID -1. The
    ''' defaults are active only and no include ID.
    ''' </summary>
    Public Shared Function CampusSubjects(ByVal intDomainID As Integer, _
                                          ByVal blnShowNone As Boolean, _
                                          ByVal blnShowAll As Boolean) As DataView

        ' Passes True and False for the activity flags and Constants.EMSIDNothing for the include
        ' ID.
        Return CampusSubjects(intDomainID, blnShowNone, blnShowAll, True, False, Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' Keeps the caller's unit ID and goes straight to the full form; active only, no include ID.
    ''' </summary>
    Public Shared Function CampusSubjects(ByVal intDomainID As Integer, _
                                          ByVal intUnitID As Integer, _
                                          ByVal blnShowNone As Boolean, _
                                          ByVal blnShowAll As Boolean) As DataView

        ' Seven arguments, so this call reaches the full form directly.
        Return CampusSubjects(intDomainID, intUnitID, blnShowNone, blnShowAll, True, False, Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' Active only, with the caller's include ID; the unit ID becomes -1 one step later.
    ''' </summary>
    Public Shared Function CampusSubjects(ByVal intDomainID As Integer, _
                                          ByVal blnShowNone As Boolean, _
                                          ByVal blnShowAll As Boolean, _
                                          ByVal intIncludeID As Integer) As DataView

        Return CampusSubjects(intDomainID, blnShowNone, blnShowAll, True, False, intIncludeID)

    End Function

    ''' <summary>
    ''' The last step before the full form.
    ''' </summary>
    Public Shared Function CampusSubjects(ByVal intDomainID As Integer, _
                                          ByVal blnShowNone As Boolean, _
                                          ByVal blnShowAll As Boolean, _
                                          ByVal blnShowActive As Boolean, _
                                          ByVal blnShowInactive As Boolean, _
                                          ByVal intIncludeID As Integer) As DataView

        ' When no unit is given, this list sends -1 as @UnitID, whereas CampusAreas and
        ' CampusViews send 0.
        Return CampusSubjects(intDomainID, -1, blnShowNone, blnShowAll, blnShowActive, blnShowInactive, intIncludeID)

    End Function

    ''' <summary>
    ''' Full form. It uses the same flag-to-filter scheme as CampusInstructors, except that the
    ''' "none" row is identified by ID = Constants.None rather than by SISID.
    ''' </summary>
    Public Shared Function CampusSubjects(ByVal intDomainID As Integer, _
                                          ByVal intUnitID As Integer, _
                                          ByVal blnShowNone As Boolean, _
                                          ByVal blnShowAll As Boolean, _
                                          ByVal blnShowActive As Boolean, _
                                          ByVal blnShowInactive As Boolean, _
                                          ByVal intIncludeID As Integer) As DataView

        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim strFilter As String
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'build filter 
        strFilter = String.Empty
        ' Worked example: with all four show flags True, strFilter stays empty. The include clause
        ' below is then skipped and Retrieve gets an empty filter, so every row from
        ' tellera_CAM_List_Subjects shows.
        If blnShowActive = False Then strFilter = "Active = 0"
        If blnShowInactive = False Then
            If strFilter = String.Empty Then
                strFilter = "Active <> 0"
            Else
                strFilter &= " AND Active <> 0"
            End If
        End If
        ' The "none" row is recognised by ID = Constants.None in this list, while CampusUnits uses
        ' the literal 0 for the same flag.
        If blnShowNone = False Then
            If strFilter = String.Empty Then
                strFilter = "ID <> " & CStr(Constants.None)
            Else
                strFilter &= " AND ID <> " & CStr(Constants.None)
            End If
        End If
        If blnShowAll = False Then
            If strFilter = String.Empty Then
                strFilter = "ID <> " & CStr(Constants.All)
            Else
                strFilter &= " AND ID <> " & CStr(Constants.All)
            End If
        End If
        ' An include ID re-admits that one subject even if it is inactive, active-hidden, None or
        ' All.
        If intIncludeID <> Constants.EMSIDNothing AndAlso strFilter <> String.Empty Then
            strFilter = "(" & strFilter & ") OR ID = " & CStr(intIncludeID)
        End If

        'add input parameter values to parameter list
        colParameters.Add("@DomainID", SqlDbType.Int).Value = intDomainID
        ' The unit ID, possibly the -1 default from the overloads, goes to the procedure alongside
        ' the domain.
        colParameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_List_Subjects", "Description", strFilter, colParameters)

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Filter only, with no include ID. blnShowNone hides the row with ID 0 (a literal, not
    ''' Constants.None), and blnShowAll hides the Constants.All row.
    ''' </summary>
    Public Shared Function CampusUnits(ByVal intDomainID As Integer, _
                                       ByVal blnShowNone As Boolean, _
                                       ByVal blnShowAll As Boolean) As DataView

        ' Created, used for one Retrieve and disposed before the view is returned.
        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        ' Starts empty; it stays empty only when both flags are True.
        Dim strFilter As String = String.Empty
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'build filter 
        If blnShowNone = False Then strFilter = "ID <> 0"
        ' Worked example: with both flags False the filter is "ID <> 0 AND ID <> A", where A is
        ' Constants.All.
        If blnShowAll = False Then
            If strFilter = String.Empty Then
                strFilter = "ID <> " & CStr(Constants.All)
            Else
                strFilter &= " AND ID <> " & CStr(Constants.All)
            End If
        End If

        'add input parameter values to parameter list
        colParameters.Add("@DomainID", SqlDbType.Int).Value = intDomainID

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_List_Units", "Description", strFilter, colParameters)

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Single-parameter lookup with no filter, using Description as the ordering column for
    ''' tellera_CAM_List_ScenarioUnits.
    ''' </summary>
    Public Shared Function CampusScenarioUnits(ByVal intScenarioID As Integer) As DataView

        ' Declared with New in the Dim statement, so the component already exists when the
        ' parameter collection is read below.
        Dim dacData As New DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        'get parameter collection
        colParameters = dacData.ParameterCollection

        ' The scenario ID is the only input sent to the procedure.
        colParameters.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID

        dv = dacData.Retrieve("tellera_CAM_List_ScenarioUnits", "Description", colParameters)

        dacData.Dispose()

        Return dv

    End Function
    ''' <summary>
    ''' Both IDs go to tellera_CAM_CourseCrossListings and no filter is applied. Unlike most lists
    ''' here, the ordering column is Course, not Description.
    ''' </summary>
    Public Shared Function CampusCrosslistings(ByVal intDomainTermID As Integer, _
                                     ByVal intCourseID As Integer) As DataView
        ' Get the courses crosslisted with the specified course

        Dim dacData As New DataAccessComponent
        ' Obtained from the component and filled with the two IDs before Retrieve.
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        ' Build collection of procedure parameters
        colParameters = dacData.ParameterCollection
        colParameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
        colParameters.Add("@CourseID", SqlDbType.Int).Value = intCourseID

        ' Retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_CourseCrossListings", "Course", colParameters)

        ' Clean up
        dacData.Dispose()
        ' Drops only the local reference after Dispose.
        colParameters = Nothing

        Return dv

    End Function
    ''' <summary>
    ''' Sends no parameters, so the three-argument Retrieve form (procedure, ordering column,
    ''' filter) is used. The only filtering is hiding the Constants.None row.
    ''' </summary>
    Public Shared Function CampusDomains(ByVal blnShowNone As Boolean) As DataView

        Dim dacData As DataAccessComponent
        Dim strFilter As String = String.Empty
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'build filter 
        If blnShowNone = False Then strFilter = "ID <> " & CStr(Constants.None)

        'retrieve datatable (sorted by description)
        dv = dacData.Retrieve("tellera_CAM_List_Domains", "Description", strFilter)

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Lists domain terms for one term ID, with Description as the ordering column and no filter.
    ''' </summary>
    Public Shared Function CampusDomainTerms(ByVal intTermID As Integer) As DataView

        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'add input parameter values to parameter list
        colParameters.Add("@TermID", SqlDbType.Int).Value = intTermID

        'retrieve datatable (sorted by description)
        dv = dacData.Retrieve("tellera_CAM_List_DomainTerms", "Description", colParameters)

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Returns the course-update domain terms for one domain.
    ''' </summary>
    Public Shared Function CampusDomainTermsCourseUpdates(ByVal intDomainID As Integer) As DataView

        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'add input parameter values to parameter list
        colParameters.Add("@DomainID", SqlDbType.Int).Value = intDomainID

        'retrieve datatable (sorted by description)
        dv = dacData.Retrieve("tellera_CAM_List_DomainTermCourseUpdates", "Description", colParameters)

        'dispose of object
        dacData.Dispose()

        ' Sort is set on the returned view itself, after the component is disposed. The caller
        ' therefore gets Description order whatever order Retrieve left in place.
        dv.Sort = "Description"

        'return dataview
        Return dv

    End Function

    Public Shared Function CampusScenarios(ByVal intDomainTermID As Integer, _
                                           ByVal blnShowNone As Boolean) As DataView


        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim strFilter As String
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'build filter 
        strFilter = String.Empty
        ' With blnShowNone True the filter stays empty and every scenario row is returned.
        If blnShowNone = False Then strFilter = "ID <> " & CStr(Constants.None)

        'add input parameter values to parameter list
        colParameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_List_Scenarios", "Description", strFilter, colParameters)

        'dispose of object
        dacData.Dispose()
        ' Drops only the local reference.
        colParameters = Nothing

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Single-parameter list of final exam sessions for a domain term, with no filter.
    ''' </summary>
    Public Shared Function CampusFinalExamSessions(ByVal intDomainTermID As Integer) As DataView

        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'add input parameter values to parameter list
        colParameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_List_FinalExamSessions", "Description", colParameters)

        'dispose of object
        dacData.Dispose()
        ' Drops only the local reference.
        colParameters = Nothing

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Same pattern as CampusDomains: no parameters, and the Constants.None row is hidden unless
    ''' blnShowNone is True.
    ''' </summary>
    Public Shared Function CampusFinalExamScheduleTemplates(ByVal blnShowNone As Boolean) As DataView

        Dim dacData As DataAccessComponent
        Dim strFilter As String = String.Empty
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        ' Build filter
        If blnShowNone = False Then strFilter = "ID <> " & CStr(Constants.None)

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_List_FinalExamScheduleTemplates", "Description", strFilter)

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Same shape as the final exam schedule template list, but for
    ''' tellera_CAM_List_TimeBlockTemplates.
    ''' </summary>
    Public Shared Function CampusTimeBlockTemplates(ByVal blnShowNone As Boolean) As DataView

        Dim dacData As DataAccessComponent
        Dim strFilter As String = String.Empty
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        ' Build filter
        If blnShowNone = False Then strFilter = "ID <> " & CStr(Constants.None)

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_List_TimeBlockTemplates", "Description", strFilter)

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Defaults to active terms only with no include ID; the user and academic types pass through
    ''' unchanged.
    ''' </summary>
    Public Shared Function CampusTerms(ByVal intDomainID As Integer, _
                                       ByVal blnShowAll As Boolean, _
                                       ByVal blnShowPublished As Boolean, _
                                       ByVal intUserType As UserType, _
                                       ByVal intType As AcademicType) As DataView

        ' Inserts True, False and Constants.EMSIDNothing between the published flag and the user
        ' type.
        Return CampusTerms(intDomainID, blnShowAll, blnShowPublished, True, False, Constants.EMSIDNothing, intUserType, intType)

    End Function

    ''' <summary>
    ''' Active only, keeping the caller's include ID.
    ''' </summary>
    Public Shared Function CampusTerms(ByVal intDomainID As Integer, _
                                       ByVal blnShowAll As Boolean, _
                                       ByVal blnShowPublished As Boolean, _
                                       ByVal intIncludeID As Integer, _
                                       ByVal intUserType As UserType, _
                                       ByVal intType As AcademicType) As DataView

        Return CampusTerms(intDomainID, blnShowAll, blnShowPublished, True, False, intIncludeID, intUserType, intType)

    End Function

    ''' <summary>
    ''' Full form, with the most clauses in this file: All row, published, active, inactive and
    ''' availability to units, then the include ID. The ordering column list "[Start Date],
    ''' Description" brackets the name that contains a space and puts start date ahead of
    ''' description.
    ''' </summary>
    Public Shared Function CampusTerms(ByVal intDomainID As Integer, _
                                       ByVal blnShowAll As Boolean, _
                                       ByVal blnShowPublished As Boolean, _
                                       ByVal blnShowActive As Boolean, _
                                       ByVal blnShowInactive As Boolean, _
                                       ByVal intIncludeID As Integer, _
                                       ByVal intUserType As UserType, _
                                       ByVal intType As AcademicType) As DataView

        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim strFilter As String = String.Empty
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'build filter for all & published
        If blnShowAll = False Then strFilter = "ID <> " & CStr(Constants.All)

        ' When blnShowPublished is False, only rows with Published = 0 are kept. True adds no
        ' clause, so published and unpublished rows both show.
        If blnShowPublished = False Then
            If strFilter = String.Empty Then
                strFilter = "Published = 0"
            Else
                strFilter &= " AND Published = 0"
            End If
        End If

        'build filter for active and inactive
        If blnShowActive = False Then
            ' Active is tested against 1 here, while the inactive test below uses 0. With both
            ' flags False the filter asks for Active to be neither 1 nor 0.
            If strFilter = String.Empty Then
                strFilter = "Active <> 1"
            Else
                strFilter &= " AND Active <> 1"
            End If
        End If

        If blnShowInactive = False Then
            If strFilter = String.Empty Then
                strFilter = "Active <> 0"
            Else
                strFilter &= " AND Active <> 0"
            End If
        End If

        'updates to available terms
        If intUserType <> UserType.eSystemAdministrator And intType <> AcademicType.eAdmin Then
            ' The AvailableToUnits clause is skipped when intUserType is eSystemAdministrator or
            ' intType is eAdmin, because And needs both inequalities to be True. VB's And does not
            ' short-circuit, but both sides are plain comparisons.
            If strFilter = String.Empty Then
                strFilter = "AvailableToUnits <> 0"
            Else
                strFilter &= " AND AvailableToUnits <> 0"
            End If
        End If

        ' An include ID re-admits that term even if it would be hidden as All, published, inactive
        ' or unavailable to units.
        If intIncludeID <> Constants.EMSIDNothing AndAlso strFilter <> String.Empty Then
            strFilter = "(" & strFilter & ") OR ID = " & CStr(intIncludeID)
        End If

        'add input parameter values to parameter list
        colParameters.Add("@DomainID", SqlDbType.Int).Value = intDomainID

        'retrieve datatable (sorted by description)
        dv = dacData.Retrieve("tellera_CAM_List_Terms", "[Start Date], Description", strFilter, colParameters)

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    Public Shared Function InactiveCampusCourseDates(ByVal intCourseID As Integer) As DataView

        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'add input parameter values to parameter list
        colParameters.Add("@CourseID", SqlDbType.Int).Value = intCourseID

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_List_InactiveCourseDates", "[Start Date], [Start Time], Room", colParameters)

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Keeps the scenario and sets the post-publish flag to False.
    ''' </summary>
    Public Shared Function CampusCourseDates(ByVal intCourseID As Integer, _
                                             ByVal intScenarioID As Integer) As DataView

        Return CampusCourseDates(intCourseID, False, intScenarioID)

    End Function

    ''' <summary>
    ''' No As clause, so the declared return type is Object. The scenario ID becomes 0. A call with
    ''' an Integer second argument picks the scenario overload above; a Boolean picks this one.
    ''' </summary>
    Public Shared Function CampusCourseDates(ByVal intCourseID As Integer, _
                                             ByVal blnPostPublishNew As Boolean)

        Return CampusCourseDates(intCourseID, blnPostPublishNew, 0)

    End Function

    Public Shared Function CampusCourseDates(ByVal intCourseID As Integer, _
                                             ByVal blnPostPublishNew As Boolean, _
                                             ByVal intScenarioID As Integer) As DataView

        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'add input parameter values to parameter list
        colParameters.Add("@CourseID", SqlDbType.Int).Value = intCourseID
        colParameters.Add("@PostPublishNew", SqlDbType.Bit).Value = blnPostPublishNew
        colParameters.Add("@SelectedScenarioID", SqlDbType.Int).Value = intScenarioID

        'retrieve datatable (sorted by start date & start time)
        dv = dacData.Retrieve("tellera_CAM_List_CourseDates", "[Start Date], [Start Time], Location", colParameters)

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Sends many IDs at once as an XML parameter to the same procedure. blnCourseDates decides
    ''' whether the IDs are treated as course dates or as courses.
    ''' </summary>
    Public Shared Function CampusCourseDates(ByVal gCourses As System.Collections.Generic.List(Of Integer), _
                                             ByVal blnCourseDates As Boolean) As DataView

        Dim dacData As New DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dsCourses As DataSet
        Dim dtCourses As DataTable
        Dim drCourses As DataRow
        Dim dv As DataView

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'build dataset object (xml)
        If blnCourseDates = True Then
            ' The DataSet name becomes the root element of the XML text, so the two modes produce
            ' different root elements.
            dsCourses = New DataSet("CourseDates")
        Else
            dsCourses = New DataSet("Courses")
        End If
        dtCourses = dsCourses.Tables.Add("Data")
        ' Mapping ID as an attribute makes GetXml write each row as an element named Data with an
        ' ID attribute. For example, IDs 12 and 15 with blnCourseDates False give <Courses><Data
        ' ID="12" /><Data ID="15" /></Courses>.
        dtCourses.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = _
        MappingType.Attribute

        'load the courses or course dates into the xml dataset
        For Each intCourseDateID As Integer In gCourses
            ' Each list entry becomes its own row, so duplicates are kept and order follows the
            ' list. A gCourses of Nothing makes For Each throw a NullReferenceException.
            drCourses = dtCourses.NewRow
            drCourses("ID") = intCourseDateID
            dtCourses.Rows.Add(drCourses)
        Next

        'add xml dataset
        If blnCourseDates = True Then
            ' Only one XML parameter is ever added: @CourseDatesList or @CourseList, depending on
            ' the mode. The XML goes as one Xml-typed value.
            colParameters.Add("@CourseDatesList", SqlDbType.Xml).Value = dsCourses.GetXml
        Else
            colParameters.Add("@CourseList", SqlDbType.Xml).Value = dsCourses.GetXml
        End If

        'retrieve datatable (sorted by start date & start time)
        dv = dacData.Retrieve("tellera_CAM_List_CourseDates", "Course, [Start Date], [Start Time], Location", colParameters)

        'dispose of objects
        dtCourses.Dispose()
        ' GetXml has already produced a string for the parameter, so disposing the table and
        ' dataset here does not change what was sent.
        dsCourses.Dispose()
        dacData.Dispose()
        ' Drops the local reference once the component is disposed.
        dacData = Nothing

        ' Return the results
        Return dv

    End Function

    ''' <summary>
    ''' No As clause, so the declared return type is Object. It lists courses for one domain term,
    ''' ordered by Course.
    ''' </summary>
    Public Shared Function Courses(ByVal intDomainTermID As Integer)

        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'add input parameter values to parameter list
        colParameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_List_Courses", "Course", colParameters)

        'dispose of object
        dacData.Dispose()
        ' Drops only the local reference.
        colParameters = Nothing

        'return dataview
        Return dv

    End Function

    Public Shared Function CampusPreferences(ByVal intParentType As CampusParentType, _
                                             ByVal intParentID As Integer) As DataView

        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'add all input parameter values to parameter list
        colParameters.Add("@EditType", SqlDbType.Int).Value = EditType.eBook
        colParameters.Add("@ParentType", SqlDbType.Int).Value = intParentType
        colParameters.Add("@ParentID", SqlDbType.Int).Value = intParentID

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_Preferences_Edit", colParameters)

        'dispose of object
        dacData.Dispose()

        'return dataview
        Return dv

    End Function

    '********************************************************************************
    '*  SPECIAL CASE LISTS FOR SCHEDULE BOOKER
    '********************************************************************************

    Public Shared Function CampusBookInstructors(ByVal intDomainTermID As Integer, _
                                                 ByVal intSubjectID As Integer, _
                                                 ByVal intUnitID As Integer, _
                                                 ByVal intScenarioID As Integer, _
                                                 ByVal strName As String, _
                                                 ByVal blnIncludeUnassigned As Boolean) As DataView

        ' The six inputs all go to tellera_CAM_Book_Instructors and no client filter is built.
        ' Ordering by Building, then SeqNo, then Description groups rows by building first.
        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'add all input parameter values to parameter list
        colParameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
        colParameters.Add("@SubjectID", SqlDbType.Int).Value = intSubjectID
        colParameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID
        colParameters.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID
        ' The name is sent as NVarChar with no size; blnIncludeUnassigned goes as Bit.
        colParameters.Add("@Name", SqlDbType.NVarChar).Value = strName
        colParameters.Add("@IncludeUnassigned", SqlDbType.Bit).Value = blnIncludeUnassigned

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_Book_Instructors", "Building, SeqNo, Description", colParameters)

        'dispose of object
        dacData.Dispose()
        ' Drops only the local reference.
        colParameters = Nothing

        'return dataview
        Return dv

    End Function

    Public Shared Function CampusBookRooms(ByVal intBuildingID As Integer, _
                                           ByVal intDomainID As Integer, _
                                           ByVal intUnitID As Integer) As DataView

        ' The building, domain and unit IDs go to tellera_CAM_Book_Rooms with the same three-key
        ' ordering as the booking instructor list.
        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'set parameters
        colParameters.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        colParameters.Add("@DomainID", SqlDbType.Int).Value = intDomainID
        colParameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID

        'retrieve datatable
        dv = dacData.Retrieve("tellera_CAM_Book_Rooms", "Building, SeqNo, Description", colParameters)

        'dispose of object
        dacData.Dispose()
        ' Drops only the local reference.
        colParameters = Nothing

        'return dataview
        Return dv

    End Function

    '********************************************************************************
    '*  SPECIAL CASE LISTS FOR TELLERA COURSE
    '********************************************************************************

    Public Shared Function CampusRooms(ByVal blnShowUnassigned As Boolean, _
                                       ByVal blnShowNoPreference As Boolean, _
                                       ByVal intBuildingID As Integer, _
                                       ByVal intDomainID As Integer, _
                                       ByVal intUnitID As Integer, _
                                       ByVal intIncludeRoomID As Integer) As DataView

        ' Estimated enrollment defaults to -1 and the scenario to 0.
        Return CampusRooms(blnShowUnassigned, blnShowNoPreference, intBuildingID, intDomainID, intUnitID, intIncludeRoomID, -1, 0)

    End Function

    Public Shared Function CampusRooms(ByVal blnShowUnassigned As Boolean, _
                                       ByVal blnShowNoPreference As Boolean, _
                                       ByVal intBuildingID As Integer, _
                                       ByVal intDomainID As Integer, _
                                       ByVal intUnitID As Integer, _
                                       ByVal intIncludeRoomID As Integer, _
                                       ByVal intEstimatedEnrollment As Integer) As DataView

        ' Scenario defaults to 0.
        Return CampusRooms(blnShowUnassigned, blnShowNoPreference, intBuildingID, intDomainID, intUnitID, intIncludeRoomID, intEstimatedEnrollment, 0)

    End Function

    Public Shared Function CampusRooms(ByVal blnShowUnassigned As Boolean, _
                                       ByVal blnShowNoPreference As Boolean, _
                                       ByVal intBuildingID As Integer, _
                                       ByVal intDomainID As Integer, _
                                       ByVal intUnitID As Integer, _
                                       ByVal intIncludeRoomID As Integer, _
                                       ByVal intEstimatedEnrollment As Integer, _
                                       ByVal intScenarioID As Integer) As DataView

        ' Full form. Here the "no include" value is 0 rather than Constants.EMSIDNothing, and
        ' intIncludeRoomID is used twice: ORed into the client filter and sent as @IncludeRoomID.
        Dim dacData As DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection

        Dim strFilter As String
        Dim dv As DataView

        'create data access object
        dacData = New DataAccessComponent()

        'get parameter collection
        colParameters = dacData.ParameterCollection

        'build filter 
        strFilter = String.Empty
        ' ID 0 is hidden without blnShowNoPreference, and ID -1 without blnShowUnassigned. Worked
        ' example: both flags False with room 42 gives "(ID <> 0 AND ID <> -1) OR ID = 42".
        If blnShowNoPreference = False Then strFilter = "ID <> " & CStr(0)
        If blnShowUnassigned = False Then
            If strFilter = String.Empty Then
                strFilter = "ID <> " & CStr(-1)
            Else
                strFilter &= " AND ID <> " & CStr(-1)
            End If
        End If
        ' An include room ID of 0 is never ORed in, since 0 means no include in this function.
        If intIncludeRoomID <> 0 AndAlso strFilter <> String.Empty Then
            strFilter = "(" & strFilter & ") OR ID = " & CStr(intIncludeRoomID)
        End If

        'add all input parameter values to parameter list
        colParameters.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        colParameters.Add("@DomainID", SqlDbType.Int).Value = intDomainID
        colParameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID
        colParameters.Add("@IncludeRoomID", SqlDbType.Int).Value = intIncludeRoomID
        ' The enrollment value, -1 from the shortest overload, is passed through to the procedure.
        colParameters.Add("@EstimatedEnrollment", SqlDbType.Int).Value = intEstimatedEnrollment
        colParameters.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID

        'retrieve datatable 
        dv = dacData.Retrieve("tellera_CAM_List_Rooms", "Description", strFilter, colParameters)

        'dispose of object
        dacData.Dispose()
        colParameters = Nothing

        'return dataview
        Return dv

    End Function

    ''' <summary>
    ''' Forwards with blnShowAll False. This five-argument call resolves to the overload whose first
    ''' parameter is blnShowAll, which then adds blnByDomain False.
    ''' </summary>
    Public Shared Function CampusRoomTypes(ByVal blnShowNoPreference As Boolean, _
                                           ByVal intBuildingID As Integer, _
                                           ByVal intDomainID As Integer, _
                                           ByVal intIncludeRoomTypeID As Integer) As DataView

        Return CampusRoomTypes(False, blnShowNoPreference, intBuildingID, intDomainID, intIncludeRoomTypeID)

    End Function

    Public Shared Function CampusRoomTypes(ByVal blnShowNoPreference As Boolean, _
                                           ByVal intBuildingID As Integer, _
                                           ByVal intDomainID As Integer, _
                                           ByVal intIncludeRoomTypeID As Integer, _
                                           ByVal blnByDomain As Boolean) As DataView

        ' Passes blnShowAll False and the caller's blnByDomain straight to the six-argument form.
        Return CampusRoomTypes(False, blnShowNoPreference, intBuildingID, intDomainID, intIncludeRoomTypeID, blnByDomain)

    End Function

    Public Shared Function CampusRoomTypes(ByVal blnShowAll As Boolean, _
                                           ByVal blnShowNoPreference As Boolean, _
                                           ByVal intBuildingID As Integer, _
                                           ByVal intDomainID As Integer, _
                                           ByVal intIncludeRoomTypeID As Integer) As DataView

        ' Adds blnByDomain False and keeps the other five values in the same order.
        Return CampusRoomTypes(blnShowAll, blnShowNoPreference, intBuildingID, intDomainID, intIncludeRoomTypeID, False)

    End Function

#End Region

End Class
