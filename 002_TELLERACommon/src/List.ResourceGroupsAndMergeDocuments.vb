' Fetches lookup lists as DataViews from stored procedures: web user counts and searches, the
' groups of a resource and the items of a resource group, reservation attachments, Word merge
' documents, and reservation wizard template features and UDFs. The working methods create a
' DataAccessComponent, add typed SQL parameters to its ParameterCollection when the procedure
' takes arguments, call Retrieve with the procedure name, dispose the component and return the
' view. Active and inactive choices are applied as a row filter string built in code, not as
' procedure parameters. The shorter overloads pass defaults on to the fullest overload.
Imports TELLERA.Common.DataAccess
Imports System.Data.SqlClient

Partial Public Class List
    Public Shared Function WebUserCount(ByVal intStatus As Constants.WebUserStatus, ByVal strUserSearchText As String, ByVal strEmailSearchText As String, ByVal blnReservationsOnly As Boolean, ByVal blnExcludeActivateOnLogin As Boolean, ByVal intWebTemplateID As Integer, ByVal blnLinkToGroups As Boolean, ByVal intGroupTypeID As Integer, ByVal strCity As String, ByVal assignedToWebSecurityTemplateOnly As Boolean) As DataView
        Dim dac As New DataAccessComponent
        Dim prms As SqlParameterCollection

        prms = dac.ParameterCollection
        prms.Add("@UserSearchText", SqlDbType.NVarChar).Value = strUserSearchText
        prms.Add("@EmailSearchText", SqlDbType.NVarChar).Value = strEmailSearchText
        prms.Add("@ReservationsOnly", SqlDbType.Bit).Value = blnReservationsOnly
        prms.Add("@WebTemplateID", SqlDbType.Int).Value = intWebTemplateID
        prms.Add("@LinkToGroups", SqlDbType.Bit).Value = blnLinkToGroups
        prms.Add("@GroupTypeID", SqlDbType.Int).Value = intGroupTypeID
        prms.Add("@City", SqlDbType.NVarChar).Value = strCity
        prms.Add("@StatusID", SqlDbType.Int).Value = intStatus
        prms.Add("@ExcludeActivateOnLogin", SqlDbType.Bit).Value = blnExcludeActivateOnLogin
        prms.Add("@AssignedToWebSecurityTemplateOnly", SqlDbType.Bit).Value = assignedToWebSecurityTemplateOnly

        Dim dvw As DataView
        dvw = dac.Retrieve("tellera_CFG_WebUserCount", prms)
        dac.Dispose()
        prms = Nothing

        Return dvw
    End Function

    Public Shared Function GroupWebUsers(ByVal intGroupID As Integer, ByVal strWebUserSearchText As String, ByVal strEmailSearchText As String, ByVal intNumberOfRecords As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim prms As SqlParameterCollection

        prms = dac.ParameterCollection
        prms.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Reservations
        prms.Add("@GroupID", SqlDbType.Int).Value = intGroupID
        prms.Add("@WebUserSearchText", SqlDbType.NVarChar).Value = strWebUserSearchText
        prms.Add("@EmailSearchText", SqlDbType.NVarChar).Value = strEmailSearchText
        prms.Add("@NumberOfRecords", SqlDbType.Int).Value = intNumberOfRecords

        Dim dvw As DataView
        dvw = dac.Retrieve("tellera_CFG_Group_Edit_WebUsers", "Everyday User", prms)
        dac.Dispose()
        prms = Nothing

        Return dvw
    End Function

    ''' <summary>
    ''' Shows active groups only and forces no extra row in, because EMSIDNothing turns off the
    ''' include clause.
    ''' </summary>
    Public Shared Function ResourceGroups(ByVal intResourceID As Integer) As DataView
        Return ResourceGroups(intResourceID, True, False, Constants.EMSIDNothing)
    End Function

    Public Shared Function ResourceGroups(ByVal intResourceID As Integer, ByVal intIncludeID As Integer) As DataView
        Return ResourceGroups(intResourceID, True, False, intIncludeID)
    End Function

    Public Shared Function ResourceGroups(ByVal intResourceID As Integer, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Return ResourceGroups(intResourceID, blnShowActive, blnShowInactive, Constants.EMSIDNothing)
    End Function

    ''' <summary>
    ''' The two flags each add an exclusion. Leaving out active rows adds "Active &lt;&gt; 1", and
    ''' leaving out inactive rows adds "Active &lt;&gt; 0". With both flags True the filter stays
    ''' empty and every row returned by the procedure is kept. With both False the filter becomes
    ''' "Active &lt;&gt; 1 AND Active &lt;&gt; 0".
    ''' </summary>
    Public Shared Function ResourceGroups(ByVal intResourceID As Integer, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean, ByVal intIncludeID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim prms As SqlParameterCollection

        prms = dac.ParameterCollection
        Dim strRowFilter As String = String.Empty

        If blnShowActive = False Then
            If strRowFilter = String.Empty Then
                strRowFilter = "Active <> 1"
            Else
                strRowFilter &= " AND Active <> 1"
            End If
        End If

        If blnShowInactive = False Then
            If strRowFilter = String.Empty Then
                strRowFilter = "Active <> 0"
            Else
                strRowFilter &= " AND Active <> 0"
            End If
        End If

        ' The include ID is added only when a filter already exists, because an empty filter
        ' already keeps every row. For example, active only with intIncludeID 42 gives "(Active <>
        ' 0) OR ID = 42". The brackets keep an inactive row 42 visible even though it fails the
        ' active test.
        If intIncludeID <> Constants.EMSIDNothing AndAlso strRowFilter <> String.Empty Then
            strRowFilter = "(" & strRowFilter & ")" & " OR ID = " & intIncludeID
        End If

        prms.Add("@ResourceID", SqlDbType.Int).Value = intResourceID

        Dim dvw As DataView
        ' The row filter is passed with the "Sequence, Description" argument, so the view shaping
        ' happens inside Retrieve after the procedure runs.
        dvw = dac.Retrieve("tellera_COM_List_ResourceGroups", "Sequence, Description", strRowFilter, prms)
        dac.Dispose()
        prms = Nothing

        Return dvw
    End Function

    Public Shared Function ResourceItems(ByVal intResourceGroupID As Integer) As DataView
        ' Passes Nothing for the columns table. It stays Nothing because the schema is read only
        ' when editing.
        Return ResourceItems(intResourceGroupID, False, Nothing)
    End Function

    ''' <summary>
    ''' dtbColumns is ByRef and is assigned only when blnEditing is True. Otherwise the caller's
    ''' variable is left as it was.
    ''' </summary>
    Public Shared Function ResourceItems(ByVal intResourceGroupID As Integer, ByVal blnEditing As Boolean, ByRef dtbColumns As DataTable) As DataView
        Dim dac As New DataAccessComponent
        Dim prms As SqlParameterCollection

        prms = dac.ParameterCollection
        ' The literal 0 is sent as @EditType here, unlike the other edit procedures in this class,
        ' which send the Reservations constant.
        prms.Add("@EditType", SqlDbType.Int).Value = 0
        prms.Add("@ResourceGroupID", SqlDbType.Int).Value = intResourceGroupID

        If blnEditing = True Then
            ' The schema comes from the same procedure and the same parameter collection as the
            ' later Retrieve, so the returned columns describe the rows in the view.
            dtbColumns = dac.GetSchemaTable("tellera_CFG_ResourceGroup_Edit_Items", prms)
        End If

        Dim dvw As DataView
        ' "LEN(Description) > 0" drops items whose Description is empty, whatever the editing
        ' mode. blnEditing is also passed on to Retrieve.
        dvw = dac.Retrieve("tellera_CFG_ResourceGroup_Edit_Items", "Description", "LEN(Description) > 0", prms, blnEditing, False)
        ' Sets the second column of the underlying table to default to 0, so rows added to the
        ' view start with 0 there instead of DBNull. This depends on that column's position, not
        ' its name.
        dvw.Table.Columns(1).DefaultValue = 0
        dac.Dispose()
        prms = Nothing

        Return dvw
    End Function

    Public Shared Function ReservationAttachments(ByVal intReservationID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim prms As SqlParameterCollection

        prms = dac.ParameterCollection
        prms.Add("@ReservationID", SqlDbType.Int).Value = intReservationID

        Dim dvw As DataView
        dvw = dac.Retrieve("tellera_RES_Reservation_Attachments", "Description", prms)
        dac.Dispose()
        prms = Nothing

        Return dvw
    End Function

    Public Shared Function WordMergeDocuments() As DataView
        Return WordMergeDocuments(True, False)
    End Function

    ''' <summary>
    ''' Uses the same active and inactive filter rules as ResourceGroups but has no include ID. The
    ''' procedure takes no parameters, so no collection is filled.
    ''' </summary>
    Public Shared Function WordMergeDocuments(ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView
        Dim dac As New DataAccessComponent
        Dim strRowFilter As String = String.Empty

        ' The filter is always empty at this point, so the first clause can be assigned directly
        ' without the append branch.
        If blnShowActive = False Then
            strRowFilter = "Active <> 1"
        End If

        If blnShowInactive = False Then
            If strRowFilter = String.Empty Then
                strRowFilter = "Active <> 0"
            Else
                strRowFilter &= " AND Active <> 0"
            End If
        End If

        Dim dvw As DataView
        dvw = dac.Retrieve("tellera_COM_List_WordMergeDocuments", "Description", strRowFilter)
        dac.Dispose()

        Return dvw
    End Function

#Region "Web Security"

    ''' <summary>
    ''' Both template procedures send the Reservations edit type and differ only in the procedure
    ''' they call, one for features and one for UDFs.
    ''' </summary>
    Public Shared Function ReservationWizardTemplateFeatures(ByVal intTemplateID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim prms As SqlParameterCollection

        prms = dac.ParameterCollection
        prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Reservations
        prms.Add("@TemplateID", SqlDbType.Int).Value = intTemplateID

        Dim dvw As DataView
        dvw = dac.Retrieve("tellera_CFG_ReservationWizardTemplate_Edit_Features", "Description", prms)
        dac.Dispose()
        prms = Nothing

        Return dvw
    End Function

    Public Shared Function ReservationWizardTemplateUDFs(ByVal intTemplateID As Integer) As DataView
        Dim dac As New DataAccessComponent
        Dim prms As SqlParameterCollection

        prms = dac.ParameterCollection
        prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Reservations
        prms.Add("@TemplateID", SqlDbType.Int).Value = intTemplateID

        Dim dvw As DataView
        dvw = dac.Retrieve("tellera_CFG_ReservationWizardTemplate_Edit_UDFs", "Description", prms)
        dac.Dispose()
        prms = Nothing

        Return dvw
    End Function


#End Region

End Class
