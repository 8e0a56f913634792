' Builds DataViews of configuration data for list and edit screens: groups, group types,
' notification rules, reservation wizard templates, holidays, images, kiosk profiles, menus and
' translations, memorized reports, messages, payment types, packages and rate plans. Methods that
' reach the database create their own DataAccessComponent, add typed SQL parameters to its
' ParameterCollection, call a tellera_ stored procedure through Retrieve, and dispose the
' component before returning. Short overloads fill in defaults and forward to the fullest overload
' of the same name, so database work sits in the overload that takes every argument. Rows are
' narrowed in one of two ways: by criteria sent to the procedure as parameters, or by a filter
' string built here from ShowNone, ShowAll, ShowActive, ShowInactive, exclude and include
' arguments and passed to Retrieve. No state is shared between calls.
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Constants

Partial Public Class List

#Region "Public Methods"

    ''' <summary>
    ''' Searches by group name with the BeginWith method, sends % (the SQL LIKE wildcard) for
    ''' contact, email and external reference, lists active groups only, and passes intIncludeID and
    ''' the record cap through.
    ''' </summary>
    Public Shared Function Groups(ByVal blnShowNone As Boolean, ByVal blnShowBad As Boolean, ByVal intIncludeID As Integer, ByVal groupName As String, ByVal intNumberOfRecords As Integer) As DataView

        Return Groups(Constants.GroupSearchMethod.BeginWith, groupName, "%", "%", "%", blnShowNone, True, False, blnShowBad, intNumberOfRecords, intIncludeID)

    End Function
    ''' <summary>
    ''' Forwards with % as the name pattern, a record count of 0 and active groups only; it lands on
    ''' the ten-argument overload, which then supplies EMSIDNothing as the include ID.
    ''' </summary>
    Public Shared Function Groups(ByVal blnShowNone As Boolean, ByVal blnShowBad As Boolean) As DataView

        Return Groups(Constants.GroupSearchMethod.BeginWith, "%", "%", "%", "%", blnShowNone, True, False, blnShowBad, 0)

    End Function
    ''' <summary>
    ''' Same as the two-flag overload, except that intIncludeID goes straight to the eleven-argument
    ''' overload.
    ''' </summary>
    Public Shared Function Groups(ByVal blnShowNone As Boolean, ByVal blnShowBad As Boolean, ByVal intIncludeID As Integer) As DataView

        Return Groups(Constants.GroupSearchMethod.BeginWith, "%", "%", "%", "%", blnShowNone, True, False, blnShowBad, 0, intIncludeID)

    End Function
    Public Shared Function Groups(ByVal intSearchType As GroupSearchMethod, ByVal strGroupName As String, ByVal strContactName As String, ByVal strEmailAddress As String, ByVal strExternalReference As String, ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intNumberOfRecords As Integer) As DataView

        Return Groups(intSearchType, strGroupName, strContactName, strEmailAddress, strExternalReference, blnShowNone, blnShowActive, blnShowInactive, True, intNumberOfRecords)

    End Function
    Public Shared Function Groups(ByVal intSearchType As GroupSearchMethod, ByVal strGroupName As String, ByVal strContactName As String, ByVal strEmailAddress As String, ByVal strExternalReference As String, ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intNumberOfRecords As Integer, ByVal intGroupTypeID As Integer) As DataView

        Return Groups(intSearchType, strGroupName, strContactName, strEmailAddress, strExternalReference, blnShowNone, blnShowActive, blnShowInactive, True, intNumberOfRecords, Constants.EMSIDNothing, intGroupTypeID)

    End Function
    ''' <summary>
    ''' Supplies EMSIDNothing as the include ID.
    ''' </summary>
    Public Shared Function Groups(ByVal intSearchType As GroupSearchMethod, ByVal strGroupName As String, ByVal strContactName As String, ByVal strEmailAddress As String, ByVal strExternalReference As String, ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal blnShowBad As Boolean, ByVal intNumberOfRecords As Integer) As DataView

        Return Groups(intSearchType, strGroupName, strContactName, strEmailAddress, strExternalReference, blnShowNone, blnShowActive, blnShowInactive, blnShowBad, intNumberOfRecords, Constants.EMSIDNothing)

    End Function
    Public Shared Function Groups(ByVal intSearchType As GroupSearchMethod, ByVal strGroupName As String, ByVal strContactName As String, ByVal strEmailAddress As String, ByVal strExternalReference As String, ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal blnShowBad As Boolean, ByVal intNumberOfRecords As Integer, ByVal intIncludeID As Integer) As DataView

        Return Groups(intSearchType, strGroupName, strContactName, strEmailAddress, strExternalReference, blnShowNone, blnShowActive, blnShowInactive, blnShowBad, intNumberOfRecords, intIncludeID, (-1))

    End Function
    ''' <summary>
    ''' Every group criterion goes to tellera_COM_List_Groups as a typed parameter, so the procedure
    ''' does all the group filtering and the local filter string stays empty. The GroupSearchMethod
    ''' value is sent as a plain Int.
    ''' </summary>
    Public Shared Function Groups(ByVal intSearchType As GroupSearchMethod, ByVal strGroupName As String, ByVal strContactName As String, ByVal strEmailAddress As String, ByVal strExternalReference As String, ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal blnShowBad As Boolean, ByVal intNumberOfRecords As Integer, ByVal intIncludeID As Integer, ByVal intGroupTypeID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim strBaseFilter As String = String.Empty

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@SearchType", SqlDbType.Int).Value = intSearchType
        prmParameters.Add("@GroupName", SqlDbType.NVarChar).Value = strGroupName
        prmParameters.Add("@ContactName", SqlDbType.NVarChar).Value = strContactName
        prmParameters.Add("@EmailAddress", SqlDbType.NVarChar).Value = strEmailAddress
        prmParameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
        prmParameters.Add("@NumberOfRecords", SqlDbType.Int).Value = intNumberOfRecords
        prmParameters.Add("@ShowActive", SqlDbType.Bit).Value = blnShowActive
        prmParameters.Add("@ShowInactive", SqlDbType.Bit).Value = blnShowInactive
        prmParameters.Add("@GroupTypeID", SqlDbType.Int).Value = intGroupTypeID
        prmParameters.Add("@ShowNone", SqlDbType.Bit).Value = blnShowNone
        prmParameters.Add("@ShowBad", SqlDbType.Bit).Value = blnShowBad
        prmParameters.Add("@IncludeID", SqlDbType.Int).Value = intIncludeID

        ' The result is assigned to the function name before Dispose runs, so the DataView is
        ' still returned after the component is released.
        Groups = dacCommon.Retrieve("tellera_COM_List_Groups", "Description", strBaseFilter, prmParameters)

        dacCommon.Dispose()

    End Function
    ''' <summary>
    ''' Forwards with EMSIDNothing as the group to include.
    ''' </summary>
    Public Shared Function WebUserGroups(ByVal intWebUserID As Integer, ByVal intGroupTypeID As Integer, ByVal strGroupSearchText As String, ByVal intNumberOfRecords As Integer) As DataView

        Return WebUserGroups(intWebUserID, intGroupTypeID, strGroupSearchText, intNumberOfRecords, Constants.EMSIDNothing)

    End Function
    ''' <summary>
    ''' Lists the groups linked to a web user through the edit procedure
    ''' tellera_CFG_WebUser_Edit_Groups, with GroupName as the column argument. Search text, group
    ''' type, record cap and include ID all go to the procedure rather than into a local filter.
    ''' </summary>
    Public Shared Function WebUserGroups(ByVal intWebUserID As Integer, ByVal intGroupTypeID As Integer, ByVal strGroupSearchText As String, ByVal intNumberOfRecords As Integer, ByVal intIncludeGroupID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        prmParameters.Add("@WebUserID", SqlDbType.Int).Value = intWebUserID
        prmParameters.Add("@GroupTypeID", SqlDbType.Int).Value = intGroupTypeID
        prmParameters.Add("@GroupSearchText", SqlDbType.NVarChar).Value = strGroupSearchText
        prmParameters.Add("@NumberOfRecords", SqlDbType.Int).Value = intNumberOfRecords
        prmParameters.Add("@IncludeGroupID", SqlDbType.Int).Value = intIncludeGroupID

        ' This is the three-argument Retrieve form, with parameters but no filter string.
        WebUserGroups = dacCommon.Retrieve("tellera_CFG_WebUser_Edit_Groups", "GroupName", prmParameters)

        dacCommon.Dispose()

    End Function

    ''' <summary>
    ''' Builds the Active filter locally and sends only the rule mode to the procedure.
    ''' </summary>
    Public Shared Function GroupNotificationRules(ByVal intMode As GroupNotificationRuleMode, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim strBaseFilter As String = String.Empty

        ' Worked example: ShowActive True with ShowInactive False gives "Active <> 0"; both False
        ' gives "Active <> 1 AND Active <> 0"; both True leaves the string empty, so no row is
        ' filtered out.
        If blnShowActive = False Then strBaseFilter = "Active <> 1"

        If blnShowInactive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 0"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 0"
            End If
        End If

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@RuleMode", SqlDbType.Int).Value = intMode

        GroupNotificationRules = dacCommon.Retrieve("tellera_COM_List_GroupNotificationRules", "Description", strBaseFilter, prmParameters)

        dacCommon.Dispose()

    End Function
    ''' <summary>
    ''' Filters on Active the same way as GroupNotificationRules, but the procedure takes no
    ''' parameters, so Retrieve gets only the procedure name, column and filter.
    ''' </summary>
    Public Shared Function NoShowNotificationRules(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim strBaseFilter As String = String.Empty

        If blnShowActive = False Then strBaseFilter = "Active <> 1"

        If blnShowInactive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 0"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 0"
            End If
        End If

        NoShowNotificationRules = dacCommon.Retrieve("tellera_COM_List_NoShowNotificationRules", "Description", strBaseFilter)

        dacCommon.Dispose()

    End Function
    ''' <summary>
    ''' Returns the group types attached to one parent rule; intParentType picks both the edit
    ''' procedure and the name of the ID parameter.
    ''' </summary>
    Public Shared Function GroupTypes(ByVal intParentType As GroupTypeParentType, ByVal intParentID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim dtvSections As DataView = Nothing

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None

        ' A parent type that matches neither case adds no ID parameter and runs no query, so
        ' dtvSections stays Nothing and the caller gets Nothing back.
        Select Case intParentType
            Case GroupTypeParentType.GroupNotificationRule
                prmParameters.Add("@GroupNotificationRuleID", SqlDbType.Int).Value = intParentID
                dtvSections = dacCommon.Retrieve("tellera_CFG_GroupNotificationRule_Edit_GroupTypes", "Description", prmParameters)
            ' This procedure takes the rule's ID as @RuleID, not as @NoShowNotificationRuleID.
            Case GroupTypeParentType.NoShowNotificationRule
                prmParameters.Add("@RuleID", SqlDbType.Int).Value = intParentID
                dtvSections = dacCommon.Retrieve("tellera_CFG_NoShowNotificationRule_Edit_GroupTypes", "Description", prmParameters)
        End Select

        dacCommon.Dispose()
        dacCommon = Nothing
        prmParameters = Nothing

        Return dtvSections

    End Function
    ''' <summary>
    ''' Active group types only, with EMSIDNothing passed as both the include and the exclude ID.
    ''' </summary>
    Public Shared Function GroupTypes(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean) As DataView

        Return GroupTypes(blnShowNone, blnShowAll, True, False, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function
    ''' <summary>
    ''' Passes intIncludeID on with EMSIDNothing as the exclude ID; the four-argument overload then
    ''' adds active-only.
    ''' </summary>
    Public Shared Function GroupTypes(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal intIncludeID As Integer) As DataView

        Return GroupTypes(blnShowNone, blnShowAll, intIncludeID, Constants.EMSIDNothing)

    End Function

    Public Shared Function GroupTypes(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal intIncludeID As Integer, ByVal intExcludeID As Integer) As DataView

        Return GroupTypes(blnShowNone, blnShowAll, True, False, intIncludeID, intExcludeID)

    End Function
    ''' <summary>
    ''' Builds the filter in a fixed order: drop ID 0 unless blnShowNone, drop Constants.All unless
    ''' blnShowAll, drop active, drop inactive, drop intExcludeID, then OR in intIncludeID. Clauses
    ''' are joined with AND, and because AND binds tighter than OR, the include row survives every
    ''' earlier clause.
    ''' </summary>
    Public Shared Function GroupTypes(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer, ByVal intExcludeID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim strBaseFilter As String = String.Empty

        If blnShowNone = False Then strBaseFilter = "ID <> 0"

        ' The All row is found by the numeric value of Constants.All, which is turned into text
        ' for the filter.
        If blnShowAll = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "ID <> " & CType(Constants.All, String)
            Else
                strBaseFilter = strBaseFilter & " AND ID <> " & CType(Constants.All, String)
            End If
        End If

        If blnShowActive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 1"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 1"
            End If
        End If

        If blnShowInactive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 0"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 0"
            End If
        End If

        ' The exclude clause is added only when intExcludeID differs from EMSIDNothing, so passing
        ' EMSIDNothing excludes nothing.
        If intExcludeID <> Constants.EMSIDNothing Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "ID <> " & intExcludeID
            Else
                strBaseFilter = strBaseFilter & " AND ID <> " & intExcludeID
            End If
        End If

        ' Worked example: blnShowNone False, blnShowAll True, active only, no exclude and
        ' intIncludeID 7 give "ID <> 0 AND Active <> 0 OR ID = 7", so row 7 is listed even when
        ' inactive. If every flag lets all rows through, the string is empty and this step is
        ' skipped, since nothing needs adding back. The clause is still appended when intIncludeID
        ' is EMSIDNothing.
        If strBaseFilter <> String.Empty Then strBaseFilter = (strBaseFilter & " OR ID = ") & intIncludeID

        GroupTypes = dacCommon.Retrieve("tellera_COM_List_GroupTypes", "Description", strBaseFilter)

        dacCommon.Dispose()

    End Function

    ''' <summary>
    ''' Defaults: hide ID 0 and list active templates only.
    ''' </summary>
    Public Shared Function ReservationWizardTemplates() As DataView

        Return ReservationWizardTemplates(False, True, False)

    End Function
    Public Shared Function ReservationWizardTemplates(ByVal blnShowNone As Boolean) As DataView

        Return ReservationWizardTemplates(blnShowNone, True, False)

    End Function
    ''' <summary>
    ''' Uses the same None and Active filter steps as the other lists, with no include or exclude
    ''' ID; the defaults give "ID &lt;&gt; 0 AND Active &lt;&gt; 0".
    ''' </summary>
    Public Shared Function ReservationWizardTemplates(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim strBaseFilter As String = String.Empty

        ' ID 0 is the row blnShowNone controls; it is handled first, so the later clauses join
        ' onto it with AND.
        If blnShowNone = False Then strBaseFilter = "ID <> 0"

        If blnShowActive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 1"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 1"
            End If
        End If

        If blnShowInactive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 0"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 0"
            End If
        End If

        ReservationWizardTemplates = dacCommon.Retrieve("tellera_COM_List_ReservationWizardTemplates", "Description", strBaseFilter)

        dacCommon.Dispose()

    End Function

    ''' <summary>
    ''' When no date range is given, the overloads pass the same fixed date literal, #1/2/1900#, as
    ''' both start and end, and the procedure receives it unchanged.
    ''' </summary>
    Public Shared Function Holidays(ByVal intBuildingID As Integer) As DataView

        Return Holidays(intBuildingID, #1/2/1900#, #1/2/1900#, False, 0)

    End Function
    Public Shared Function Holidays(ByVal intBuildingID As Integer, ByVal blnAllBuildingsOnly As Boolean) As DataView

        Return Holidays(intBuildingID, #1/2/1900#, #1/2/1900#, blnAllBuildingsOnly, 0)

    End Function

    Public Shared Function Holidays(ByVal intBuildingID As Integer, ByVal blnAllBuildingsOnly As Boolean, ByVal intUserID As Integer) As DataView

        Return Holidays(intBuildingID, #1/2/1900#, #1/2/1900#, blnAllBuildingsOnly, intUserID)

    End Function

    Public Shared Function Holidays(ByVal intBuildingID As Integer, ByVal dteStartDate As Date, ByVal dteEndDate As Date) As DataView

        Return Holidays(intBuildingID, dteStartDate, dteEndDate, False, 0)

    End Function

    Public Shared Function Holidays(ByVal intBuildingID As Integer, ByVal dteStartDate As Date, ByVal dteEndDate As Date, ByVal blnAllBuildingsOnly As Boolean) As DataView

        Return Holidays(intBuildingID, dteStartDate, dteEndDate, blnAllBuildingsOnly, 0)

    End Function

    ''' <summary>
    ''' All Holidays overloads end here. The shorter forms default the user ID to 0 and
    ''' AllBuildingsOnly to False, and Date is the column argument given to Retrieve.
    ''' </summary>
    Public Shared Function Holidays(ByVal intBuildingID As Integer, ByVal dteStartDate As Date, ByVal dteEndDate As Date, ByVal blnAllBuildingsOnly As Boolean, ByVal intUserID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        ' CInt on a Boolean follows VB rules: True becomes -1 and False becomes 0, so
        ' @AllBuildingsOnly receives -1 rather than 1 when set.
        prmParameters.Add("@AllBuildingsOnly", SqlDbType.Int).Value = CInt(blnAllBuildingsOnly)
        prmParameters.Add("@StartDate", SqlDbType.DateTime).Value = dteStartDate
        prmParameters.Add("@EndDate", SqlDbType.DateTime).Value = dteEndDate
        prmParameters.Add("@UserID", SqlDbType.Int).Value = intUserID

        Holidays = dacCommon.Retrieve("tellera_COM_List_Holidays", "Date", prmParameters)

        dacCommon.Dispose()
        prmParameters = Nothing

    End Function

    ''' <summary>
    ''' Read-only form: no schema table is wanted, so Nothing is passed for the ByRef columns
    ''' argument.
    ''' </summary>
    Public Shared Function Images(ByVal intParentID As Integer, ByVal intType As ParentType) As DataView

        Return Images(intParentID, intType, False, Nothing)

    End Function
    ''' <summary>
    ''' When blnEditing is True, fills the caller's ByRef dtbColumns with the schema of
    ''' tellera_CFG_Edit_Images before retrieving the rows; when False, dtbColumns is left as the
    ''' caller passed it.
    ''' </summary>
    Public Shared Function Images(ByVal intParentID As Integer, ByVal intType As ParentType, ByVal blnEditing As Boolean, ByRef dtbColumns As DataTable) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        prmParameters.Add("@ParentType", SqlDbType.Int).Value = intType
        prmParameters.Add("@ParentID", SqlDbType.Int).Value = intParentID

        ' Both calls reuse the same parameter collection, so the schema and the data come from the
        ' same procedure with the same arguments.
        If blnEditing = True Then dtbColumns = dacCommon.GetSchemaTable("tellera_CFG_Edit_Images", prmParameters)
        Images = dacCommon.Retrieve("tellera_CFG_Edit_Images", "Description", prmParameters)

        dacCommon.Dispose()
        dacCommon = Nothing
        prmParameters = Nothing

    End Function

    ''' <summary>
    ''' Active profiles only, with nothing extra included.
    ''' </summary>
    Public Shared Function KioskProfiles() As DataView

        Return KioskProfiles(True, False, Constants.EMSIDNothing)

    End Function
    Public Shared Function KioskProfiles(ByVal intIncludeID As Integer) As DataView

        Return KioskProfiles(True, False, intIncludeID)

    End Function

    Public Shared Function KioskProfiles(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Return KioskProfiles(blnShowActive, blnShowInactive, Constants.EMSIDNothing)

    End Function
    ''' <summary>
    ''' Applies the Active filter plus the include clause; kiosk profiles have no None or exclude
    ''' handling. Example: the defaults with intIncludeID 3 give "Active &lt;&gt; 0 OR ID = 3".
    ''' </summary>
    Public Shared Function KioskProfiles(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim strBaseFilter As String = String.Empty

        If blnShowActive = False Then
            If strBaseFilter = String.Empty Then strBaseFilter = "Active <> 1" Else strBaseFilter = strBaseFilter & " AND Active <> 1"
        End If

        If blnShowInactive = False Then
            If strBaseFilter = String.Empty Then strBaseFilter = "Active <> 0" Else strBaseFilter = strBaseFilter & " AND Active <> 0"
        End If

        ' This is skipped when both flags are True, since then every row is already listed.
        If strBaseFilter <> String.Empty Then strBaseFilter = (strBaseFilter & " OR ID = ") & intIncludeID

        KioskProfiles = dacCommon.Retrieve("tellera_COM_List_KioskProfiles", "Description", strBaseFilter)

        dacCommon.Dispose()

    End Function
    ''' <summary>
    ''' Reads the menu items of one kiosk profile through the edit procedure with EditType.None, and
    ''' passes the two-column list "Sequence, Description" instead of a single column.
    ''' </summary>
    Public Shared Function KioskMenus(ByVal intKioskProfileID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        prmParameters.Add("@KioskProfileID", SqlDbType.Int).Value = intKioskProfileID

        KioskMenus = dacCommon.Retrieve("tellera_CFG_KioskProfile_Edit_MenuItems", "Sequence, Description", prmParameters)

        dacCommon.Dispose()
        prmParameters = Nothing

    End Function
    ''' <summary>
    ''' The overload without a profile lists all kiosk menus from a different procedure, with no
    ''' parameters and no filter.
    ''' </summary>
    Public Shared Function KioskMenus() As DataView

        Dim dacCommon As New DataAccessComponent

        ' The brackets are needed because this column name contains a space.
        KioskMenus = dacCommon.Retrieve("tellera_COM_List_KioskMenus", "[Menu Name]")

        dacCommon.Dispose()

    End Function
    ''' <summary>
    ''' Reads the translations of one kiosk profile, following the same pattern as KioskMenus with a
    ''' profile ID.
    ''' </summary>
    Public Shared Function KioskTranslations(ByVal intKioskProfileID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        prmParameters.Add("@KioskProfileID", SqlDbType.Int).Value = intKioskProfileID

        KioskTranslations = dacCommon.Retrieve("tellera_CFG_KioskProfile_Edit_Translations", "Description", prmParameters)

        dacCommon.Dispose()
        prmParameters = Nothing

    End Function

    Public Shared Function KioskMenuTranslations(ByVal intMenuID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        prmParameters.Add("@MenuID", SqlDbType.Int).Value = intMenuID

        KioskMenuTranslations = dacCommon.Retrieve("tellera_CFG_KioskMenu_Edit_Translations", "Translation", prmParameters)

        dacCommon.Dispose()
        prmParameters = Nothing

    End Function

    ''' <summary>
    ''' The procedure picks reports by user ID and user type; the empty filter string is there only
    ''' so that the four-argument Retrieve form can be used.
    ''' </summary>
    Public Shared Function MemorizedReports(ByVal intUserID As Integer, ByVal userType As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim strBaseFilter As String = String.Empty

        'No base filter is needed for this method

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@UserID", SqlDbType.Int).Value = intUserID
        prmParameters.Add("@UserType", SqlDbType.Int).Value = userType

        MemorizedReports = dacCommon.Retrieve("tellera_COM_List_MemorizedReports", "Description", strBaseFilter, prmParameters)

        dacCommon.Dispose()

    End Function
    ''' <summary>
    ''' Hides ID 0 unless asked, and lists active messages only.
    ''' </summary>
    Public Shared Function Messages(ByVal blnShowNone As Boolean) As DataView

        Return Messages(blnShowNone, True, False)

    End Function
    ''' <summary>
    ''' Example: blnShowNone False with the defaults gives "ID &lt;&gt; 0 AND Active &lt;&gt; 0".
    ''' There is no include clause, so an inactive message cannot be forced into this list.
    ''' </summary>
    Public Shared Function Messages(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim strBaseFilter As String = String.Empty

        If blnShowNone = False Then strBaseFilter = "ID <> 0"

        If blnShowActive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 1"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 1"
            End If
        End If

        If blnShowInactive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 0"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 0"
            End If
        End If

        Messages = dacCommon.Retrieve("tellera_COM_List_Messages", "Description", strBaseFilter)

        dacCommon.Dispose()

    End Function
    ''' <summary>
    ''' Passes 0 as the user ID; the next overload then adds active-only.
    ''' </summary>
    Public Shared Function NotificationRules() As DataView

        Return NotificationRules(0)

    End Function
    Public Shared Function NotificationRules(ByVal intUserID As Integer) As DataView

        Return NotificationRules(True, False, intUserID)

    End Function
    ''' <summary>
    ''' Returns the same DataView as the three-argument overload with user ID 0, but typed as
    ''' Object.
    ''' </summary>
    Public Shared Function NotificationRules(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As Object

        Return NotificationRules(blnShowActive, blnShowInactive, 0)

    End Function
    Public Shared Function NotificationRules(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intUserID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim strBaseFilter As String = String.Empty

        If blnShowActive = False Then strBaseFilter = "Active <> 1"

        If blnShowInactive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 0"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 0"
            End If
        End If

        prmParameters = dacCommon.ParameterCollection

        ' When intUserID equals EMSIDNothing, no @UserID parameter is added at all, so the
        ' procedure is called without it.
        If intUserID <> Constants.EMSIDNothing Then
            prmParameters.Add("@UserID", SqlDbType.Int).Value = intUserID
        End If
        NotificationRules = dacCommon.Retrieve("tellera_COM_List_NotificationRules", "Description", strBaseFilter, prmParameters)

        dacCommon.Dispose()

    End Function
    ''' <summary>
    ''' The trigger, source, email address, resource and state lists below share one pattern:
    ''' EditType.None and the rule ID are sent to a tellera_CFG_NotificationRule_Edit_ procedure,
    ''' and Retrieve is called with no column or filter argument.
    ''' </summary>
    Public Shared Function NotificationRuleTriggers(ByVal intNotificationRuleID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        prmParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = intNotificationRuleID

        NotificationRuleTriggers = dacCommon.Retrieve("tellera_CFG_NotificationRule_Edit_Triggers", prmParameters)

        dacCommon.Dispose()
        prmParameters = Nothing

    End Function
    Public Shared Function NotificationRuleSources(ByVal intNotificationRuleID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        prmParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = intNotificationRuleID

        NotificationRuleSources = dacCommon.Retrieve("tellera_CFG_NotificationRule_Edit_Sources", prmParameters)

        dacCommon.Dispose()
        prmParameters = Nothing

    End Function
    Public Shared Function NotificationRuleEmailAddresses(ByVal intNotificationRuleID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        prmParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = intNotificationRuleID

        NotificationRuleEmailAddresses = dacCommon.Retrieve("tellera_CFG_NotificationRule_Edit_EmailAddresses", prmParameters)

        dacCommon.Dispose()
        prmParameters = Nothing

    End Function

    Public Shared Function NotificationRuleResources(ByVal intNotificationRuleID As Integer, ByVal intCategoryID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        prmParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = intNotificationRuleID
        prmParameters.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID

        NotificationRuleResources = dacCommon.Retrieve("tellera_CFG_NotificationRule_Edit_Resources", prmParameters)

        dacCommon.Dispose()
        prmParameters = Nothing

    End Function

    Public Shared Function NotificationRuleStates(ByVal intNotificationRuleID As Integer, ByVal intCategoryID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
        prmParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = intNotificationRuleID
        prmParameters.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID

        NotificationRuleStates = dacCommon.Retrieve("tellera_CFG_NotificationRule_Edit_States", prmParameters)

        dacCommon.Dispose()
        prmParameters = Nothing

    End Function
    ''' <summary>
    ''' The PaymentTypes overloads mirror the RatePlans chain: include and exclude IDs that are not
    ''' given become EMSIDNothing, and state flags that are not given mean active only.
    ''' </summary>
    Public Shared Function PaymentTypes(ByVal blnShowNone As Boolean) As DataView

        Return PaymentTypes(blnShowNone, True, False)

    End Function
    Public Shared Function PaymentTypes(ByVal blnShowNone As Boolean, ByVal intIncludeID As Integer) As DataView

        Return PaymentTypes(blnShowNone, True, False, intIncludeID, Constants.EMSIDNothing)

    End Function
    Public Shared Function PaymentTypes(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Return PaymentTypes(blnShowNone, blnShowActive, blnShowInactive, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function
    Public Shared Function PaymentTypes(ByVal blnShowNone As Boolean, ByVal intIncludeID As Integer, ByVal intExcludeID As Integer) As DataView

        Return PaymentTypes(blnShowNone, True, False, intIncludeID, intExcludeID)

    End Function
    ''' <summary>
    ''' Filter order is ID 0, Active, Inactive, exclude, then OR include. Example: blnShowNone True,
    ''' active only, intExcludeID 4 and intIncludeID 9 give "Active &lt;&gt; 0 AND ID &lt;&gt; 4 OR
    ''' ID = 9".
    ''' </summary>
    Public Shared Function PaymentTypes(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer, ByVal intExcludeID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim strBaseFilter As String = String.Empty

        If blnShowNone = False Then strBaseFilter = "ID <> 0"

        If blnShowActive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 1"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 1"
            End If
        End If

        If blnShowInactive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 0"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 0"
            End If
        End If

        If intExcludeID <> Constants.EMSIDNothing Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "ID <> " & intExcludeID
            Else
                strBaseFilter = strBaseFilter & " AND ID <> " & intExcludeID
            End If
        End If

        ' As in GroupTypes, this runs whenever any clause was added, including when intIncludeID
        ' is EMSIDNothing.
        If strBaseFilter <> String.Empty Then strBaseFilter = (strBaseFilter & " OR ID = ") & intIncludeID

        PaymentTypes = dacCommon.Retrieve("tellera_COM_List_PaymentTypes", "Description", strBaseFilter)

        dacCommon.Dispose()

    End Function
    ''' <summary>
    ''' Active packages of one category.
    ''' </summary>
    Public Shared Function Packages(ByVal intCategoryID As Integer) As DataView

        Return Packages(intCategoryID, True, False)

    End Function
    ''' <summary>
    ''' Packages have no None row and no include or exclude ID; the category goes to the procedure
    ''' and the Active filter is applied locally.
    ''' </summary>
    Public Shared Function Packages(ByVal intCategoryID As Integer, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim strBaseFilter As String = String.Empty

        If blnShowActive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 1"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 1"
            End If
        End If

        If blnShowInactive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 0"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 0"
            End If
        End If

        prmParameters = dacCommon.ParameterCollection
        prmParameters.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID

        Packages = dacCommon.Retrieve("tellera_COM_List_Packages", "Description", strBaseFilter, prmParameters)

        dacCommon.Dispose()

    End Function
    ''' <summary>
    ''' Active rate plans, with include and exclude defaulting to EMSIDNothing.
    ''' </summary>
    Public Shared Function RatePlans(ByVal blnShowNone As Boolean) As DataView

        Return RatePlans(blnShowNone, True, False)

    End Function
    Public Shared Function RatePlans(ByVal blnShowNone As Boolean, ByVal intIncludeID As Integer) As DataView

        Return RatePlans(blnShowNone, True, False, intIncludeID, Constants.EMSIDNothing)

    End Function
    Public Shared Function RatePlans(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Return RatePlans(blnShowNone, blnShowActive, blnShowInactive, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function
    Public Shared Function RatePlans(ByVal blnShowNone As Boolean, ByVal intIncludeID As Integer, ByVal intExcludeID As Integer) As DataView

        Return RatePlans(blnShowNone, True, False, intIncludeID, intExcludeID)

    End Function
    ''' <summary>
    ''' Builds its filter the same way as PaymentTypes, against tellera_COM_List_RatePlans. Each
    ''' method builds its own string, so a change to one list's filter rules does not carry over to
    ''' the other.
    ''' </summary>
    Public Shared Function RatePlans(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer, ByVal intExcludeID As Integer) As DataView

        Dim dacCommon As New DataAccessComponent
        Dim strBaseFilter As String = String.Empty

        If blnShowNone = False Then strBaseFilter = "ID <> 0"

        If blnShowActive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 1"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 1"
            End If
        End If

        If blnShowInactive = False Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "Active <> 0"
            Else
                strBaseFilter = strBaseFilter & " AND Active <> 0"
            End If
        End If

        If intExcludeID <> Constants.EMSIDNothing Then
            If strBaseFilter = String.Empty Then
                strBaseFilter = "ID <> " & intExcludeID
            Else
                strBaseFilter = strBaseFilter & " AND ID <> " & intExcludeID
            End If
        End If

        ' Example: both state flags True with blnShowNone True and no exclude leave the string
        ' empty, so intIncludeID is not used, because every rate plan is already listed.
        If strBaseFilter <> String.Empty Then strBaseFilter = (strBaseFilter & " OR ID = ") & intIncludeID

        RatePlans = dacCommon.Retrieve("tellera_COM_List_RatePlans", "Description", strBaseFilter)

        dacCommon.Dispose()

    End Function
    ''' <summary>
    ''' Forwards with active-only and EMSIDNothing as the include ID.
    ''' </summary>
    Public Shared Function ProductionAreas(ByVal intCategoryID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean) As DataView

        Return ProductionAreas(intCategoryID, blnShowNone, blnShowAll, True, False, Constants.EMSIDNothing)

    End Function
    ''' <summary>
    ''' Forwards with active-only and the caller's include ID.
    ''' </summary>
    Public Shared Function ProductionAreas(ByVal intCategoryID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal intIncludeID As Integer) As DataView

        Return ProductionAreas(intCategoryID, blnShowNone, blnShowAll, True, False, intIncludeID)

    End Function
    ''' <summary>
    ''' Forwards with the caller's state flags and EMSIDNothing as the include ID.
    ''' </summary>
    Public Shared Function ProductionAreas(ByVal intCategoryID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Return ProductionAreas(intCategoryID, blnShowNone, blnShowAll, blnShowActive, blnShowInactive, Constants.EMSIDNothing)

    End Function

#End Region

End Class
