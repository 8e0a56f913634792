' Supplies lookup lists as DataViews for campus room and course types, features, cancel reasons,
' categories, category groups, services, states, external providers and currencies. Most list
' methods follow one pattern. They create a DataAccessComponent, add typed SQL parameters to its
' ParameterCollection, and build a filter expression from boolean show flags. They then pass the
' procedure name, sort order, filter and parameters to Retrieve, dispose the component and return
' the view. Short overloads only fill in defaults, usually active rows only and
' Common.Constants.EMSIDNothing for the ID, and forward to a longer overload of the same name. In
' the filters, each False flag adds an exclusion clause joined with AND, and an include ID is ORed
' onto the end so one chosen row survives the exclusions; a few methods also append synthetic
' "(all)" and "(none)" rows.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports TELLERA.Common.DataAccessComponent

Partial Public Class List

#Region "Campus"

    ''' <summary>
    ''' Returns room types for a building and domain, sorted by Description. ID 0 is hidden unless
    ''' blnShowNoPreference is True, and ID -1 is hidden unless blnShowAll is True. All four SQL
    ''' parameters are sent on every call, whatever the flags.
    ''' </summary>
    Public Shared Function CampusRoomTypes(ByVal blnShowAll As Boolean, ByVal blnShowNoPreference As Boolean, ByVal intBuildingID As Integer, ByVal intDomainID As Integer, ByVal intIncludeRoomTypeID As Integer, ByVal blnByDomain As Boolean) As DataView
        Dim dac As New DataAccessComponent
        Dim dbp As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim strFilter As String = String.Empty
        Dim dvwRooms As DataView

        If Not blnShowNoPreference Then
            strFilter = "ID <> 0"
        End If

        'don't show all if selected
        If Not blnShowAll Then
            ' The first clause is assigned and later ones are appended with AND, so the expression
            ' never starts with a dangling AND; the same pattern recurs in every list method
            ' below.
            If strFilter = String.Empty Then
                strFilter = "ID <> -1"
            Else
                strFilter += " AND ID <> -1"
            End If
        End If

        'Include X Room Type down if found
        If intIncludeRoomTypeID <> 0 Then
            ' The include clause is added only when some exclusion exists, because with both flags
            ' True the filter stays empty and every row is returned anyway. Example: flags False
            ' and False with ID 7 gives "(ID <> 0 AND ID <> -1) OR ID = 7".
            If strFilter <> String.Empty Then
                strFilter = "(" & strFilter & ") OR ID = " & intIncludeRoomTypeID
            End If
        End If

        ' The include ID is also sent to the procedure itself as well as being used in the filter.
        dbp.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        dbp.Add("@DomainID", SqlDbType.Int).Value = intDomainID
        dbp.Add("@IncludeRoomTypeID", SqlDbType.Int).Value = intIncludeRoomTypeID
        dbp.Add("@ByDomain", SqlDbType.Bit).Value = blnByDomain

        dvwRooms = dac.Retrieve("tellera_CAM_List_RoomTypes", "Description", strFilter, dbp)

        dac.Dispose()
        dbp = Nothing

        Return dvwRooms
    End Function


    ''' <summary>
    ''' Fills in EMSIDNothing, which the full overload treats as no row to include.
    ''' </summary>
    Public Shared Function CampusCourseTypes(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean) As DataView
        Return CampusCourseTypes(blnShowNone, blnShowAll, Common.Constants.EMSIDNothing)
    End Function

    ''' <summary>
    ''' Hides rows whose SISID equals the quoted text '0' unless blnShowNone is True, and hides ID
    ''' -1 unless blnShowAll is True. No SQL parameters are sent. The include clause is added only
    ''' when intIncludeID differs from EMSIDNothing and a filter exists; for example, both flags
    ''' False with ID 3 give "(SISID &lt;&gt; '0' AND ID &lt;&gt; -1) OR ID = 3".
    ''' </summary>
    Public Shared Function CampusCourseTypes(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal intIncludeID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim strFilter As String = String.Empty
        Dim dvwTypes As DataView

        If Not blnShowNone Then
            strFilter = "SISID <> '0'"
        End If

        'don't show all if selected
        If Not blnShowAll Then
            If strFilter = String.Empty Then
                strFilter = "ID <> -1"
            Else
                strFilter += " AND ID <> -1"
            End If
        End If

        If intIncludeID <> Common.Constants.EMSIDNothing AndAlso strFilter <> String.Empty Then
            strFilter = "(" & strFilter & ") OR ID = " & intIncludeID
        End If

        dvwTypes = dac.Retrieve("tellera_CAM_List_CourseTypes", "Description", strFilter)

        dac.Dispose()
        Return dvwTypes
    End Function

    ''' <summary>
    ''' Returns every feature for the building, sorted by Feature, with no filter applied.
    ''' </summary>
    Public Shared Function CampusFeatures(ByVal intBuildingID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim dbp As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dvwFeatures As DataView

        dbp.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID

        dvwFeatures = dac.Retrieve("tellera_CAM_List_Features", "Feature", dbp)

        dac.Dispose()
        dbp = Nothing

        Return dvwFeatures
    End Function

    ''' <summary>
    ''' Same as CampusFeatures but keyed by a domain term and read through the optimize procedure.
    ''' </summary>
    Public Shared Function CampusOptimizeFeatures(ByVal intDomainTermID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim dbp As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dvwFeatures As DataView

        dbp.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

        dvwFeatures = dac.Retrieve("tellera_CAM_List_OptimizeFeatures", "Feature", dbp)

        dac.Dispose()
        dbp = Nothing

        Return dvwFeatures
    End Function

#End Region

#Region "Cancel Reasons"

    ''' <summary>
    ''' Active reasons only, inactive hidden, and no specific reason to include.
    ''' </summary>
    Public Shared Function CancelReasons(ByVal blnShowNone As Boolean) As DataView
        Return CancelReasons(blnShowNone, True, False, Common.Constants.EMSIDNothing)
    End Function

    ''' <summary>
    ''' Active reasons only, plus the reason intIncludeID, so a reason already stored on a record
    ''' still appears after it is made inactive.
    ''' </summary>
    Public Shared Function CancelReasons(ByVal blnShowNone As Boolean, ByVal intIncludeID As Integer) As DataView
        Return CancelReasons(blnShowNone, True, False, intIncludeID)
    End Function

    Public Shared Function CancelReasons(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Return CancelReasons(blnShowNone, blnShowActive, blnShowInactive, Common.Constants.EMSIDNothing)
    End Function

    ''' <summary>
    ''' ID 0 is hidden unless blnShowNone is True. Example: blnShowNone False, active True, inactive
    ''' False, include 5 gives "ID &lt;&gt; 0 AND Active &lt;&gt; 0 OR ID = 5". AND binds tighter
    ''' than OR, so this reads as (ID &lt;&gt; 0 AND Active &lt;&gt; 0) OR ID = 5, and inactive
    ''' reason 5 still appears. With both active flags False, the clauses exclude Active 1 and
    ''' Active 0, leaving only the included ID.
    ''' </summary>
    Public Shared Function CancelReasons(ByVal blnShowNone As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim strFilter As String = String.Empty
        Dim dvwReasons As DataView

        If Not blnShowNone Then
            strFilter = "ID <> 0"
        End If

        'don't show active
        If Not blnShowActive Then
            If strFilter = String.Empty Then
                strFilter = "Active <> 1"
            Else
                strFilter += " AND Active <> 1"
            End If
        End If

        'don't show inactive
        If Not blnShowInactive Then
            If strFilter = String.Empty Then
                strFilter = "Active <> 0"
            Else
                strFilter += " AND Active <> 0"
            End If
        End If

        'Include X down if found
        If strFilter <> String.Empty Then
            strFilter = strFilter & " OR ID = " & intIncludeID
        End If

        dvwReasons = dac.Retrieve("tellera_COM_List_CancelReasons", "Description", strFilter)

        dac.Dispose()

        Return dvwReasons
    End Function

#End Region

#Region "Categories"

    Public Shared Function Categories(ByVal intType As Common.Constants.CategoryParentType, ByVal intParentID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim dbp As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dvwCategories As DataView

        dbp.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
        If intType = Common.Constants.CategoryParentType.NotificationGroupRule Then
            dbp.Add("@GroupNotificationRuleID", SqlDbType.Int).Value = intParentID
            dvwCategories = dac.Retrieve("tellera_CFG_GroupNotificationRule_Edit_Categories", "Description", dbp)
        Else
            dbp.Add("@ParentType", SqlDbType.Int).Value = intType
            dbp.Add("@ParentID", SqlDbType.Int).Value = intParentID

            dvwCategories = dac.Retrieve("tellera_CFG_Edit_Categories", "Description", dbp)
        End If

        dac.Dispose()
        dac = Nothing
        dbp = Nothing

        Return dvwCategories
    End Function

    ''' <summary>
    ''' Defaults: hide the user-specified category ID -3, show room-charge (ROM) categories, active
    ''' only, no include ID, and user 0.
    ''' </summary>
    Public Shared Function Categories() As DataView
        Return Categories(False, True, True, False, Common.Constants.EMSIDNothing, 0)
    End Function

    Public Shared Function Categories(ByVal blnShowUserSpecified As Boolean) As DataView
        Return Categories(blnShowUserSpecified, True, True, False, Common.Constants.EMSIDNothing, 0)
    End Function

    Public Shared Function Categories(ByVal blnShowUserSpecified As Boolean, ByVal blnShowRoomCharge As Boolean) As DataView
        Return Categories(blnShowUserSpecified, blnShowRoomCharge, True, False, Common.Constants.EMSIDNothing, 0)
    End Function

    ''' <summary>
    ''' The Integer and Boolean one-argument overloads are told apart only by the argument type,
    ''' which Option Strict keeps from converting. An Integer selects this user overload, which
    ''' hides ROM categories.
    ''' </summary>
    Public Shared Function Categories(ByVal intUserID As Integer) As DataView
        Return Categories(False, False, True, False, Common.Constants.EMSIDNothing, intUserID)
    End Function

    Public Shared Function Categories(ByVal intUserID As Integer, ByVal blnShowRoomCharge As Boolean) As DataView
        Return Categories(False, blnShowRoomCharge, True, False, Common.Constants.EMSIDNothing, intUserID)
    End Function


    ''' <summary>
    ''' ROM categories are shown here, unlike the user-only overload, and intIncludeID is kept
    ''' visible through the OR clause.
    ''' </summary>
    Public Shared Function Categories(ByVal intUserID As Integer, ByVal intIncludeID As Integer) As DataView
        Return Categories(False, True, True, False, intIncludeID, intUserID)
    End Function

    Public Shared Function Categories(ByVal intUserID As Integer, ByVal blnShowUserSpecified As Boolean, ByVal intIncludeID As Integer) As DataView
        Return Categories(blnShowUserSpecified, True, True, False, intIncludeID, intUserID)
    End Function

    ''' <summary>
    ''' In this four-flag overload the second Boolean is blnShowRoomCharge.
    ''' </summary>
    Public Shared Function Categories(ByVal blnShowUserSpecified As Boolean, ByVal blnShowRoomCharge As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Return Categories(blnShowUserSpecified, blnShowRoomCharge, blnShowActive, blnShowInactive, Common.Constants.EMSIDNothing, 0)
    End Function

    ''' <summary>
    ''' The three-flag overload below takes active and inactive in the second and third positions
    ''' and fixes room charge to True. Callers must match the flag count to the overload they mean.
    ''' </summary>
    Public Shared Function Categories(ByVal blnShowUserSpecified As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Return Categories(blnShowUserSpecified, True, blnShowActive, blnShowInactive, Common.Constants.EMSIDNothing, 0)
    End Function

    Public Shared Function Categories(ByVal blnShowUserSpecified As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView
        Return Categories(blnShowUserSpecified, True, blnShowActive, blnShowInactive, intIncludeID, 0)
    End Function

    Public Shared Function Categories(ByVal blnShowUserSpecified As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer, ByVal intUserID As Integer) As DataView
        Return Categories(blnShowUserSpecified, True, blnShowActive, blnShowInactive, intIncludeID, intUserID)
    End Function

    Public Shared Function Categories(ByVal blnShowUserSpecified As Boolean, ByVal blnShowRoomCharge As Boolean, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer, ByVal intUserID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim dbp As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim strFilter As String = String.Empty
        Dim dvwCategories As DataView

        If Not blnShowUserSpecified Then
            strFilter = "ID <> -3"
        End If


        If Not blnShowRoomCharge Then
            If strFilter = String.Empty Then
                strFilter = "ResourceCategoryTypeCode <> 'ROM'"
            Else
                strFilter += " AND ResourceCategoryTypeCode <> 'ROM'"

            End If
        End If

        'don't show active
        If Not blnShowActive Then
            If strFilter = String.Empty Then
                strFilter = "Active <> 1"
            Else
                strFilter += " AND Active <> 1"
            End If
        End If

        'don't show inactive
        If Not blnShowInactive Then
            If strFilter = String.Empty Then
                strFilter = "Active <> 0"
            Else
                strFilter += " AND Active <> 0"
            End If
        End If

        'Include X down if found
        If strFilter <> String.Empty Then
            ' There are no parentheses, but AND binds tighter than OR, so the included ID still
            ' overrides every exclusion above.
            strFilter = strFilter & " OR ID = " & intIncludeID
        End If

        ' @UserID is always sent; overloads without a user pass 0.
        dbp.Add("@UserID", SqlDbType.Int).Value = intUserID

        dvwCategories = dac.Retrieve("tellera_COM_List_Categories", "Description", strFilter, dbp)

        dac.Dispose()
        dbp = Nothing

        Return dvwCategories
    End Function

    ''' <summary>
    ''' Each type flag that is False hides that ResourceCategoryTypeCode. No user is passed, no
    ''' "(all)" or "(none)" row is added, no include ID is used, and category process is off. The
    ''' call reaches the thirteen-argument overload through the twelve-argument one.
    ''' </summary>
    Public Shared Function Categories(ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean, _
                                    ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean, _
                                    ByVal blnShowNOT As Boolean) As DataView
        Return Categories(Common.Constants.EMSIDNothing, blnShowCAT, blnShowRSO, blnShowRES, blnShowACT, blnShowATT, blnShowROM, blnShowNOT, False, _
                        False, Common.Constants.EMSIDNothing, False)
    End Function
    ''' <summary>
    ''' Same as the seven-flag overload, but it forwards blnShowNotificationRulesExist straight to
    ''' the thirteen-argument overload.
    ''' </summary>
    Public Shared Function Categories(ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean,
                                    ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean,
                                   ByVal blnShowNOT As Boolean, ByVal blnShowNotificationRulesExist As Boolean) As DataView
        Return Categories(Common.Constants.EMSIDNothing, blnShowCAT, blnShowRSO, blnShowRES, blnShowACT, blnShowATT, blnShowROM, blnShowNOT, False,
                        False, Common.Constants.EMSIDNothing, False, blnShowNotificationRulesExist)
    End Function

    Public Shared Function Categories(ByVal intUserID As Integer, ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean, _
                                    ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean, _
                                    ByVal blnShowNOT As Boolean) As DataView
        Return Categories(intUserID, blnShowCAT, blnShowRSO, blnShowRES, blnShowACT, blnShowATT, blnShowROM, blnShowNOT, False, _
                        False, Common.Constants.EMSIDNothing, False)
    End Function

    ''' <summary>
    ''' blnUseCategoryProcess reaches the procedure only when intUserID is not EMSIDNothing, because
    ''' the full overload adds both parameters together.
    ''' </summary>
    Public Shared Function Categories(ByVal intUserID As Integer, ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean, _
                                    ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean, _
                                   ByVal blnShowNOT As Boolean, ByVal blnUseCategoryProcess As Boolean) As DataView
        Return Categories(intUserID, blnShowCAT, blnShowRSO, blnShowRES, blnShowACT, blnShowATT, blnShowROM, blnShowNOT, False,
                        False, Common.Constants.EMSIDNothing, blnUseCategoryProcess)
    End Function

    Public Shared Function Categories(ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean, _
                                    ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean, _
                                    ByVal blnShowNOT As Boolean, ByVal intIncludeID As Integer) As DataView
        Return Categories(Common.Constants.EMSIDNothing, blnShowCAT, blnShowRSO, blnShowRES, blnShowACT, blnShowATT, blnShowROM, blnShowNOT, False, _
                        False, intIncludeID, False)
    End Function

    Public Shared Function Categories(ByVal intUserID As Integer, ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean, _
                                ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean, _
                                ByVal blnShowNOT As Boolean, ByVal intIncludeID As Integer) As DataView
        Return Categories(intUserID, blnShowCAT, blnShowRSO, blnShowRES, blnShowACT, blnShowATT, blnShowROM, blnShowNOT, False, _
                        False, intIncludeID, False)
    End Function

    Public Shared Function Categories(ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean, _
                                   ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean, _
                                   ByVal blnShowNOT As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowNone As Boolean) As DataView
        Return Categories(Common.Constants.EMSIDNothing, blnShowCAT, blnShowRSO, blnShowRES, blnShowACT, blnShowATT, blnShowROM, blnShowNOT, blnShowAll, _
                       blnShowNone, Common.Constants.EMSIDNothing, False)
    End Function

    Public Shared Function Categories(ByVal intUserID As Integer, ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean, _
                                   ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean, _
                                   ByVal blnShowNOT As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowNone As Boolean) As DataView
        Return Categories(intUserID, blnShowCAT, blnShowRSO, blnShowRES, blnShowACT, blnShowATT, blnShowROM, blnShowNOT, blnShowAll, _
                       blnShowNone, Common.Constants.EMSIDNothing, False)
    End Function

    Public Shared Function Categories(ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean, _
                                   ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean, _
                                   ByVal blnShowNOT As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowNone As Boolean, _
                                   ByVal intIncludeID As Integer) As DataView
        Return Categories(Common.Constants.EMSIDNothing, blnShowCAT, blnShowRSO, blnShowRES, blnShowACT, blnShowATT, blnShowROM, blnShowNOT, blnShowAll, _
                      blnShowNone, intIncludeID, False)
    End Function

    Public Shared Function Categories(ByVal intUserID As Integer, ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean, _
                                   ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean, _
                                   ByVal blnShowNOT As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowNone As Boolean, _
                                   ByVal intIncludeID As Integer) As DataView
        Return Categories(intUserID, blnShowCAT, blnShowRSO, blnShowRES, blnShowACT, blnShowATT, blnShowROM, blnShowNOT, blnShowAll, _
                       blnShowNone, intIncludeID, False)
    End Function

    ''' <summary>
    ''' Forwards with blnShowNotificationRulesExist False.
    ''' </summary>
    Public Shared Function Categories(ByVal intUserID As Integer, ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean, _
                                   ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean, _
                                   ByVal blnShowNOT As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowNone As Boolean, _
                                   ByVal intIncludeID As Integer, ByVal blnUseCategoryProcess As Boolean) As DataView
        Return Categories(intUserID, blnShowCAT, blnShowRSO, blnShowRES, blnShowACT, blnShowATT, blnShowROM, blnShowNOT, blnShowAll,
                       blnShowNone, intIncludeID, blnUseCategoryProcess, False)
    End Function
    ''' <summary>
    ''' Builds a category list restricted by resource category type. It can optionally be scoped to
    ''' a user and can gain synthetic "(all)" and "(none)" rows for selection controls.
    ''' </summary>
    Public Shared Function Categories(ByVal intUserID As Integer, ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean,
                              ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean,
                              ByVal blnShowNOT As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowNone As Boolean,
                              ByVal intIncludeID As Integer, ByVal blnUseCategoryProcess As Boolean, ByVal blnShowNotificationRulesExist As Boolean) As DataView
        Dim dac As New DataAccessComponent
        Dim dbp As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim strFilter As String = String.Empty
        Dim dvwCategories As DataView
        Dim drwNew As DataRow

        ' @UserID and @UseCategoryProcess are added as a pair and only for a real user, so
        ' overloads passing EMSIDNothing send neither of them.
        If intUserID <> Common.Constants.EMSIDNothing Then
            dbp.Add("@UserID", SqlDbType.Int).Value = intUserID
            dbp.Add("@UseCategoryProcess", SqlDbType.Bit).Value = blnUseCategoryProcess
        End If
        dbp.Add("@ShowNotificationRulesExist", SqlDbType.Bit).Value = blnShowNotificationRulesExist
        ' The base clause always hides ID -3 and inactive rows; this overload has no flag to show
        ' them.
        strFilter = "ID <> -3 AND Active <> 0"

        'If not used for selection, don't show U
        If Not blnShowCAT Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'CAT'"
        End If
        If Not blnShowRSO Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'RSO'"
        End If
        If Not blnShowRES Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'RES'"
        End If
        If Not blnShowACT Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'ACT'"
        End If
        If Not blnShowATT Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'ATT'"
        End If
        If Not blnShowROM Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'ROM'"
        End If
        If Not blnShowNOT Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'NOT'"
        End If

        'Include X down if found
        If strFilter <> String.Empty Then
            strFilter = "(" & strFilter & ") OR ID = " & intIncludeID
        End If

        dvwCategories = dac.Retrieve("tellera_COM_List_Categories", "Description", strFilter, dbp)
        ' AllowNew is switched on while synthetic rows are added to the retrieved table and
        ' switched off again before return.
        dvwCategories.AllowNew = True
        ' The "(all)" row uses ID -1 and takes the first True flag in the order CAT, RSO, RES,
        ' ACT, ATT, ROM, NOT as its type code. For example, RES and ROM True give "RES". Active 1
        ' and a requested type meet the filter's Active and type conditions. With every flag
        ' False, the type code is left unassigned.
        If blnShowAll Then
            drwNew = dvwCategories.Table.NewRow
            drwNew("Description") = "(all)"
            drwNew("ID") = -1
            If blnShowCAT Then
                drwNew("ResourceCategoryTypeCode") = "CAT"
            ElseIf blnShowRSO Then
                drwNew("ResourceCategoryTypeCode") = "RSO"
            ElseIf blnShowRES Then
                drwNew("ResourceCategoryTypeCode") = "RES"
            ElseIf blnShowACT Then
                drwNew("ResourceCategoryTypeCode") = "ACT"
            ElseIf blnShowATT Then
                drwNew("ResourceCategoryTypeCode") = "ATT"
            ElseIf blnShowROM Then
                drwNew("ResourceCategoryTypeCode") = "ROM"
            ElseIf blnShowNOT Then
                drwNew("ResourceCategoryTypeCode") = "NOT"
            End If
            drwNew("Active") = 1
            dvwCategories.Table.Rows.Add(drwNew)
        End If


        ' The "(none)" row uses ID -999 rather than the 0 used by other lists here. Its type code
        ' is chosen by the same first-True-flag order.
        If blnShowNone Then
            drwNew = dvwCategories.Table.NewRow
            drwNew("Description") = "(none)"
            drwNew("ID") = -999
            If blnShowCAT Then
                drwNew("ResourceCategoryTypeCode") = "CAT"
            ElseIf blnShowRSO Then
                drwNew("ResourceCategoryTypeCode") = "RSO"
            ElseIf blnShowRES Then
                drwNew("ResourceCategoryTypeCode") = "RES"
            ElseIf blnShowACT Then
                drwNew("ResourceCategoryTypeCode") = "ACT"
            ElseIf blnShowATT Then
                drwNew("ResourceCategoryTypeCode") = "ATT"
            ElseIf blnShowROM Then
                drwNew("ResourceCategoryTypeCode") = "ROM"
            ElseIf blnShowNOT Then
                drwNew("ResourceCategoryTypeCode") = "NOT"
            End If
            drwNew("Active") = 1
            dvwCategories.Table.Rows.Add(drwNew)
        End If

        ' With AllowNew False, consumers of the returned view cannot call AddNew on it.
        dvwCategories.AllowNew = False
        dac.Dispose()

        Return dvwCategories
    End Function

    ''' <summary>
    ''' Mirrors the full Categories overload for one building through
    ''' tellera_RES_BuildingCategories. There is no user, notification or include parameter, and the
    ''' filter has no OR clause, so excluded types, ID -3 and inactive rows never appear.
    ''' </summary>
    Public Shared Function BuildingCategories(ByVal intBuildingID As Integer, ByVal blnShowCAT As Boolean, ByVal blnShowRSO As Boolean, ByVal blnShowRES As Boolean,
                                          ByVal blnShowACT As Boolean, ByVal blnShowATT As Boolean, ByVal blnShowROM As Boolean,
                                          ByVal blnShowNOT As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowNone As Boolean) As DataView
        Dim dac As New DataAccessComponent
        Dim dbp As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim strFilter As String = String.Empty
        Dim dvwCategories As DataView
        Dim drwNew As DataRow


        dbp.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        strFilter = "ID <> -3 AND Active <> 0"

        'If not used for selection, don't show U
        If Not blnShowCAT Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'CAT'"
        End If
        If Not blnShowRSO Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'RSO'"
        End If
        If Not blnShowRES Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'RES'"
        End If
        If Not blnShowACT Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'ACT'"
        End If
        If Not blnShowATT Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'ATT'"
        End If
        If Not blnShowROM Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'ROM'"
        End If
        If Not blnShowNOT Then
            strFilter += " AND ResourceCategoryTypeCode  <> 'NOT'"
        End If

        dvwCategories = dac.Retrieve("tellera_RES_BuildingCategories", "Description", strFilter, dbp)
        dvwCategories.AllowNew = True
        ' The synthetic rows are built exactly as in Categories: "(all)" with ID -1, then "(none)"
        ' with ID -999, both with Active 1 and the first requested type code.
        If blnShowAll Then
            drwNew = dvwCategories.Table.NewRow
            drwNew("Description") = "(all)"
            drwNew("ID") = -1
            If blnShowCAT Then
                drwNew("ResourceCategoryTypeCode") = "CAT"
            ElseIf blnShowRSO Then
                drwNew("ResourceCategoryTypeCode") = "RSO"
            ElseIf blnShowRES Then
                drwNew("ResourceCategoryTypeCode") = "RES"
            ElseIf blnShowACT Then
                drwNew("ResourceCategoryTypeCode") = "ACT"
            ElseIf blnShowATT Then
                drwNew("ResourceCategoryTypeCode") = "ATT"
            ElseIf blnShowROM Then
                drwNew("ResourceCategoryTypeCode") = "ROM"
            ElseIf blnShowNOT Then
                drwNew("ResourceCategoryTypeCode") = "NOT"
            End If
            drwNew("Active") = 1
            dvwCategories.Table.Rows.Add(drwNew)
        End If


        If blnShowNone Then
            drwNew = dvwCategories.Table.NewRow
            drwNew("Description") = "(none)"
            drwNew("ID") = -999
            If blnShowCAT Then
                drwNew("ResourceCategoryTypeCode") = "CAT"
            ElseIf blnShowRSO Then
                drwNew("ResourceCategoryTypeCode") = "RSO"
            ElseIf blnShowRES Then
                drwNew("ResourceCategoryTypeCode") = "RES"
            ElseIf blnShowACT Then
                drwNew("ResourceCategoryTypeCode") = "ACT"
            ElseIf blnShowATT Then
                drwNew("ResourceCategoryTypeCode") = "ATT"
            ElseIf blnShowROM Then
                drwNew("ResourceCategoryTypeCode") = "ROM"
            ElseIf blnShowNOT Then
                drwNew("ResourceCategoryTypeCode") = "NOT"
            End If
            drwNew("Active") = 1
            dvwCategories.Table.Rows.Add(drwNew)
        End If

        dvwCategories.AllowNew = False
        dac.Dispose()

        Return dvwCategories
    End Function


    ''' <summary>
    ''' Active selection categories only.
    ''' </summary>
    Public Shared Function SelectionCategories() As DataView
        Return SelectionCategories(True, False)
    End Function

    ''' <summary>
    ''' Filters only on Active and sends no SQL parameters. With both flags False, the filter
    ''' becomes "Active &lt;&gt; 1 AND Active &lt;&gt; 0", hiding rows whose Active is 0 or 1.
    ''' </summary>
    Public Shared Function SelectionCategories(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim dac As New DataAccessComponent
        Dim strFilter As String = String.Empty
        Dim dvwCategories As DataView

        'don't show active
        If Not blnShowActive Then
            ' strFilter is always empty at this point, so only the first branch runs.
            If strFilter = String.Empty Then
                strFilter = "Active <> 1"
            Else
                strFilter = " AND Active <> 1"
            End If
        End If

        'don't show inactive
        If Not blnShowInactive Then
            If strFilter = String.Empty Then
                strFilter = "Active <> 0"
            Else
                strFilter += " AND Active <> 0"
            End If
        End If

        dvwCategories = dac.Retrieve("tellera_COM_List_SelectionCategories", "Description", strFilter)
        dvwCategories.AllowNew = False

        dac.Dispose()

        Return dvwCategories
    End Function

    ''' <summary>
    ''' Active groups only, with no group excluded.
    ''' </summary>
    Public Shared Function CategoryGroups(ByVal intCategoryID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean) As DataView
        Return CategoryGroups(intCategoryID, blnShowNone, blnShowAll, True, False, Common.Constants.EMSIDNothing)
    End Function

    Public Shared Function CategoryGroups(ByVal intCategoryID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal intExcludeID As Integer) As DataView
        Return CategoryGroups(intCategoryID, blnShowNone, blnShowAll, True, False, intExcludeID)
    End Function

    ''' <summary>
    ''' Groups for a category, sorted by OrderID and then Description. ID 0 is hidden unless
    ''' blnShowNone is True and ID -1 unless blnShowAll is True; the active flags then apply. Unlike
    ''' the other lists, the extra ID here removes a row rather than keeping one.
    ''' </summary>
    Public Shared Function CategoryGroups(ByVal intCategoryID As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, _
                                        ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, _
                                        ByVal intExcludeID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim dbp As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim strFilter As String = String.Empty
        Dim dvwGroups As DataView

        If Not blnShowNone Then
            strFilter = "ID <> 0"
        End If

        'don't show all if selected
        If Not blnShowAll Then
            If strFilter = String.Empty Then
                strFilter = "ID <> -1"
            Else
                strFilter += " AND ID <> -1"
            End If
        End If

        'don't show active
        If Not blnShowActive Then
            If strFilter = String.Empty Then
                strFilter = "Active <> 1"
            Else
                strFilter += " AND Active <> 1"
            End If
        End If

        'don't show inactive
        If Not blnShowInactive Then
            If strFilter = String.Empty Then
                strFilter = "Active <> 0"
            Else
                strFilter += " AND Active <> 0"
            End If
        End If

        'Exclude group if necessary
        If intExcludeID <> Common.Constants.EMSIDNothing AndAlso _
           intExcludeID > 0 Then
            If strFilter = String.Empty Then
                strFilter = "ID <> " & intExcludeID
            Else
                strFilter = strFilter & " AND ID <> " & intExcludeID
            End If
        End If

        dbp.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID

        dvwGroups = dac.Retrieve("tellera_COM_List_CategoryGroups", "OrderID, Description", strFilter, dbp)

        dac.Dispose()
        dbp = Nothing

        Return dvwGroups
    End Function

    ''' <summary>
    ''' Active services only, with no service to include.
    ''' </summary>
    Public Shared Function CategoryServices(ByVal intCategoryID As Integer, ByVal blnShowNone As Boolean) As DataView
        Return CategoryServices(intCategoryID, blnShowNone, True, False, Common.Constants.EMSIDNothing)
    End Function

    Public Shared Function CategoryServices(ByVal intCategoryID As Integer, ByVal blnShowNone As Boolean, ByVal intIncludeID As Integer) As DataView
        Return CategoryServices(intCategoryID, blnShowNone, True, False, intIncludeID)
    End Function

    Public Shared Function CategoryServices(ByVal intCategoryID As Integer, ByVal blnShowNone As Boolean, _
                                        ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Return CategoryServices(intCategoryID, blnShowNone, blnShowActive, blnShowInactive, Common.Constants.EMSIDNothing)
    End Function

    ''' <summary>
    ''' Services for a category, sorted by Sequence and then Description. ID 0 is hidden unless
    ''' blnShowNone is True, and the active flags apply as elsewhere.
    ''' </summary>
    Public Shared Function CategoryServices(ByVal intCategoryID As Integer, ByVal blnShowNone As Boolean, _
                                        ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, _
                                        ByVal intIncludeID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim dbp As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim strFilter As String = String.Empty
        Dim dvwGroups As DataView

        If Not blnShowNone Then
            strFilter = "ID <> 0"
        End If

        'don't show active
        If Not blnShowActive Then
            If strFilter = String.Empty Then
                strFilter = "Active <> 1"
            Else
                strFilter += " AND Active <> 1"
            End If
        End If

        'don't show inactive
        If Not blnShowInactive Then
            If strFilter = String.Empty Then
                strFilter = "Active <> 0"
            Else
                strFilter += " AND Active <> 0"
            End If
        End If
        'Include X service down if found
        If strFilter.Length <> 0 AndAlso intIncludeID <> 0 Then
            strFilter = strFilter & " OR ID = " & intIncludeID
        End If

        dbp.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID

        dvwGroups = dac.Retrieve("tellera_COM_List_CategoryServices", "Sequence, Description", strFilter, dbp)

        dac.Dispose()
        dbp = Nothing

        Return dvwGroups
    End Function

    ''' <summary>
    ''' Unfiltered states for a category, sorted by Description and read through the list procedure.
    ''' The longer overloads use the edit procedure instead.
    ''' </summary>
    Public Shared Function CategoryStates(ByVal intCategoryID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim dbp As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dvwGroups As DataView

        dbp.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID

        dvwGroups = dac.Retrieve("tellera_COM_List_CategoryStates", "Description", dbp)

        dac.Dispose()

        Return dvwGroups
    End Function

    ''' <summary>
    ''' Not editing, so Nothing is passed for the schema table and it is never assigned, and no
    ''' "(all)" row is added.
    ''' </summary>
    Public Shared Function CategoryStates(ByVal intCategory As Integer, ByVal blnShowNone As Boolean) As DataView
        Return CategoryStates(intCategory, blnShowNone, False, Nothing, False)
    End Function

    Public Shared Function CategoryStates(ByVal intCategory As Integer, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean) As DataView
        Return CategoryStates(intCategory, blnShowNone, False, Nothing, blnShowAll)
    End Function

    ''' <summary>
    ''' Returns a category's states from the edit procedure, optionally with "(none)" and "(all)"
    ''' rows. When blnEditing is True, it also fills the caller's dtbColumns with the procedure's
    ''' schema.
    ''' </summary>
    Public Shared Function CategoryStates(ByVal intCategory As Integer, ByVal blnShowNone As Boolean, ByVal blnEditing As Boolean, ByRef dtbColumns As DataTable, ByVal blnShowAll As Boolean) As DataView
        Dim dac As New DataAccessComponent
        Dim dbp As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dvwStates As DataView
        Dim drwRow As DataRow

        dbp.Add("@EditType", SqlDbType.Int).Value = 0
        dbp.Add("@CategoryID", SqlDbType.Int).Value = intCategory

        ' The schema is read before Retrieve using the same parameter collection. dtbColumns is
        ' replaced through ByRef only when editing; otherwise the caller's reference is left as
        ' passed.
        If blnEditing Then
            'populates schema table for editing
            dtbColumns = dac.GetSchemaTable("tellera_CFG_Category_Edit_States", dbp)
        End If

        dvwStates = dac.Retrieve("tellera_CFG_Category_Edit_States", "OrderID, Description", dbp, blnEditing, False)

        ' "(none)" gets ID 0 and "(all)" gets ID -1, and both get OrderID 0 so the sort below can
        ' place them.
        If blnShowNone Then
            drwRow = dvwStates.Table.NewRow
            drwRow.Item("Description") = "(none)"
            drwRow.Item("ID") = 0
            drwRow.Item("OrderID") = 0
            dvwStates.Table.Rows.Add(drwRow)
        End If

        If blnShowAll Then
            drwRow = dvwStates.Table.NewRow
            drwRow.Item("Description") = "(all)"
            drwRow.Item("ID") = -1
            drwRow.Item("OrderID") = 0
            dvwStates.Table.Rows.Add(drwRow)
        End If

        ' The sort is reapplied after the rows are added. Both synthetic rows share OrderID 0, so
        ' Description decides and "(all)" precedes "(none)". Both come before any state whose
        ' OrderID is above 0.
        dvwStates.Sort = "OrderID, Description"

        dac.Dispose()

        Return dvwStates
    End Function

    ''' <summary>
    ''' Every external provider, sorted by Description, with no parameters or filter.
    ''' </summary>
    Public Shared Function CategoryExternalProviders() As DataView
        Dim dac As New DataAccessComponent
        Dim dvwProviders As DataView

        dvwProviders = dac.Retrieve("tellera_COM_List_CategoryExternalProviders", "Description")

        dac.Dispose()

        Return dvwProviders
    End Function

#End Region

    ''' <summary>
    ''' Active currencies only.
    ''' </summary>
    Public Shared Function Currencies() As DataView
        Return Currencies(True, False)
    End Function

    ''' <summary>
    ''' Passes EMSIDNothing so no specific currency is included.
    ''' </summary>
    Public Shared Function Currencies(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Return Currencies(blnShowActive, blnShowInactive, Common.Constants.EMSIDNothing)
    End Function

    ''' <summary>
    ''' Active currencies plus the currency intIncludeID.
    ''' </summary>
    Public Shared Function Currencies(ByVal intIncludeID As Integer) As DataView
        Return Currencies(True, False, intIncludeID)
    End Function
End Class 'List
