' Builds lookup lists of statuses, time zones, toolbar buttons, transactions, user-defined field
' definitions and items, users and user templates, each returned as a DataView. Each list has a
' chain of overloads that fills in default arguments and forwards to one full overload. That
' overload creates its own DataAccessComponent, adds stored-procedure parameters to its
' ParameterCollection and may build a row-filter string from the boolean flags. It then calls
' Retrieve with a sort column, may append a placeholder row such as "(all)", "(none)" or
' "(local)", and disposes the component. No state is shared between calls.
Imports System.Data.SqlClient
Partial Public Class List

#Region "Public Shared Methods"

    ''' <summary>
    ''' Shortest Statuses form: forwards with no "(all)" row and without excluding statuses that
    ''' have a reconfirm date.
    ''' </summary>
    Public Shared Function Statuses(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean,
        ByVal blnShowBookedSpace As Boolean,
        ByVal blnShowInfoOnly As Boolean,
        ByVal blnShowWait As Boolean,
        ByVal blnShowCancel As Boolean,
        ByVal intIncludeID As Integer,
        ByVal intUserID As Integer) As DataView

        Return Statuses(blnShowNone, blnShowActive, blnShowInactive, blnShowBookedSpace, blnShowInfoOnly, blnShowWait, blnShowCancel, intIncludeID, intUserID, False, False)
    End Function

    ''' <summary>
    ''' Adds the choice of an "(all)" row, still keeping statuses whose ReconfirmDate is not 0.
    ''' </summary>
    Public Shared Function Statuses(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean,
        ByVal blnShowBookedSpace As Boolean,
        ByVal blnShowInfoOnly As Boolean,
        ByVal blnShowWait As Boolean,
        ByVal blnShowCancel As Boolean,
        ByVal intIncludeID As Integer,
        ByVal intUserID As Integer,
        ByVal blnShowAll As Boolean) As DataView

        Return Statuses(blnShowNone, blnShowActive, blnShowInactive, blnShowBookedSpace, blnShowInfoOnly, blnShowWait, blnShowCancel, intIncludeID, intUserID, blnShowAll, False)
    End Function

    ''' <summary>
    ''' Full Statuses overload. Each False show-flag adds one exclusion clause, joined with AND
    ''' inside a single opening parenthesis that is closed only at the end. The include ID is then
    ''' OR'ed on, so that record stays visible even when the other clauses would hide it. Example:
    ''' blnShowNone False, blnShowInactive False, every other show flag True and include 12 gives
    ''' "(ID &lt;&gt; 0 AND Active &lt;&gt; 0) OR ID = 12". With every show flag True and no
    ''' reconfirm exclusion, the filter stays empty and the include ID is not added to it.
    ''' </summary>
    Public Shared Function Statuses(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean,
        ByVal blnShowBookedSpace As Boolean,
        ByVal blnShowInfoOnly As Boolean,
        ByVal blnShowWait As Boolean,
        ByVal blnShowCancel As Boolean,
        ByVal intIncludeID As Integer,
        ByVal intUserID As Integer,
        ByVal blnShowAll As Boolean,
        ByVal blnExcludeReconfirmDateStatuses As Boolean) As DataView

        Const strMySP As String = "tellera_COM_List_Statuses"

        Dim objDAC As New DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
        Dim strFilter As String = String.Empty
        Dim dtvList As DataView

        ' Build the filter.
        If Not blnShowNone Then
            ' The first clause opens the parenthesis. Each later block checks for an empty string
            ' to decide whether to open it or to append with AND.
            strFilter = "(ID <> 0"
        End If
        ' Turning off both active and inactive statuses leaves only rows whose Active is neither 1
        ' nor 0, plus the include ID.
        If Not blnShowActive Then
            If strFilter = String.Empty Then
                strFilter = "(Active <> 1"
            Else
                strFilter &= " AND Active <> 1"
            End If
        End If
        If Not blnShowInactive Then
            If strFilter = String.Empty Then
                strFilter = "(Active <> 0"
            Else
                strFilter &= " AND Active <> 0"
            End If
        End If
        ' Status-type clauses compare StatusTypeID against the enum values converted with CInt, so
        ' the filter text carries plain numbers.
        If Not blnShowBookedSpace Then
            If strFilter = String.Empty Then
                strFilter = "(StatusTypeID <> " & CInt(Constants.StatusType.SpaceBooking)
            Else
                strFilter &= " AND StatusTypeID <> " & CInt(Constants.StatusType.SpaceBooking)
            End If
        End If
        If Not blnShowInfoOnly Then
            If strFilter = String.Empty Then
                strFilter = "(StatusTypeID <> " & CInt(Constants.StatusType.InfoOnly)
            Else
                strFilter &= " AND StatusTypeID <> " & CInt(Constants.StatusType.InfoOnly)
            End If
        End If
        If Not blnShowWait Then
            If strFilter = String.Empty Then
                strFilter = "(StatusTypeID <> " & CInt(Constants.StatusType.Wait)
            Else
                strFilter &= " AND StatusTypeID <> " & CInt(Constants.StatusType.Wait)
            End If
        End If
        If Not blnShowCancel Then
            If strFilter = String.Empty Then
                strFilter = "(StatusTypeID <> " & CInt(Constants.StatusType.Cancelled)
            Else
                strFilter &= " AND StatusTypeID <> " & CInt(Constants.StatusType.Cancelled)
            End If
        End If
        ' This flag works the other way round from the show flags: True adds the clause, keeping
        ' only statuses whose ReconfirmDate is 0.
        If blnExcludeReconfirmDateStatuses Then
            If strFilter = String.Empty Then
                strFilter = "(ReconfirmDate = 0"
            Else
                strFilter &= " AND ReconfirmDate = 0"
            End If
        End If
        ' The closing parenthesis is appended only here, so every earlier branch must keep
        ' producing the unclosed "(" form; the OR term sits outside it.
        If strFilter <> String.Empty Then
            strFilter &= ")"
            strFilter &= " OR ID = " & intIncludeID
        End If

        ' Populate the parameters collection for the database call.
        objParams.Add("@UserID", SqlDbType.Int).Value = intUserID
        ' The include ID goes to the procedure as a parameter as well as being OR'ed into the
        ' local filter.
        objParams.Add("@IncludeID", SqlDbType.Int).Value = intIncludeID

        ' Retrieve gets the procedure name, the Description sort, the built filter and the
        ' parameters together.
        dtvList = objDAC.Retrieve(strMySP, "Description", strFilter, objParams)
        dtvList.AllowNew = True
        ' The "(all)" row gets ID -1 and Active 1. Its StatusTypeID takes the first enabled type
        ' in the order booked space, info only, wait, cancel, and is left unset when none of those
        ' four flags is True. Example: blnShowBookedSpace False and blnShowInfoOnly True gives
        ' InfoOnly.
        If blnShowAll Then
            Dim dtrNew As DataRow
            dtrNew = dtvList.Table.NewRow
            dtrNew.Item("Description") = "(all)"
            dtrNew.Item("ID") = -1
            If blnShowBookedSpace Then
                dtrNew.Item("StatusTypeID") = Constants.StatusType.SpaceBooking
            ElseIf blnShowInfoOnly Then
                dtrNew.Item("StatusTypeID") = Constants.StatusType.InfoOnly
            ElseIf blnShowWait Then
                dtrNew.Item("StatusTypeID") = Constants.StatusType.Wait
            ElseIf blnShowCancel Then
                dtrNew.Item("StatusTypeID") = Constants.StatusType.Cancelled
            End If
            dtrNew.Item("Active") = 1
            dtvList.Table.Rows.Add(dtrNew)
        End If

        objDAC.Dispose()
        objParams = Nothing

        Return dtvList

    End Function

    ''' <summary>
    ''' Every TimeZones overload ends at the eight-argument version. Building -1 is passed where no
    ''' building is given, and missing flags default to False. Visual Basic picks between this
    ''' Integer form and the Boolean single-argument form by argument type, so TimeZones(5) and
    ''' TimeZones(True) take different paths.
    ''' </summary>
    Public Overloads Shared Function TimeZones(
        ByVal intBuildingID As Integer) As DataView

        Return TimeZones(False, intBuildingID, False)

    End Function

    Public Overloads Shared Function TimeZones(
        ByVal intBuildingID As Integer,
        ByVal blnIncludeLocal As Boolean) As DataView

        Return TimeZones(False, intBuildingID, blnIncludeLocal)

    End Function

    ''' <summary>
    ''' Forwards show-all False, so only the building, local and none choices come from the caller.
    ''' </summary>
    Public Overloads Shared Function TimeZones(
        ByVal intBuildingID As Integer,
        ByVal blnIncludeLocal As Boolean,
        ByVal blnShowNone As Boolean) As DataView

        Return TimeZones(False, intBuildingID, blnIncludeLocal, blnShowNone)

    End Function

    ''' <summary>
    ''' Passes building -1 and no "(local)" row along with the caller's show-all flag.
    ''' </summary>
    Public Overloads Shared Function TimeZones(
        ByVal blnShowAll As Boolean) As DataView

        Return TimeZones(blnShowAll, -1, False)

    End Function

    Public Overloads Shared Function TimeZones(
        ByVal blnShowAll As Boolean,
        ByVal blnIncludeLocal As Boolean) As DataView

        Return TimeZones(blnShowAll, -1, blnIncludeLocal)

    End Function

    Public Overloads Shared Function TimeZones(
        ByVal blnShowAll As Boolean,
        ByVal blnIncludeLocal As Boolean,
        ByVal blnShowNone As Boolean) As DataView

        Return TimeZones(blnShowAll, -1, blnIncludeLocal, blnShowNone)

    End Function

    Public Overloads Shared Function TimeZones(
        ByVal blnShowAll As Boolean,
        ByVal intBuildingID As Integer) As DataView
        Return TimeZones(blnShowAll, intBuildingID, False)
    End Function

    ''' <summary>
    ''' Sends blnShowNone False.
    ''' </summary>
    Public Overloads Shared Function TimeZones(
        ByVal blnShowAll As Boolean,
        ByVal intBuildingID As Integer,
        ByVal blnIncludeLocal As Boolean) As DataView

        Return TimeZones(blnShowAll, intBuildingID, blnIncludeLocal, False)

    End Function

    ''' <summary>
    ''' Sends blnShowNoPreference False.
    ''' </summary>
    Public Overloads Shared Function TimeZones(
        ByVal blnShowAll As Boolean,
        ByVal intBuildingID As Integer,
        ByVal blnIncludeLocal As Boolean,
        ByVal blnShowNone As Boolean) As DataView

        Return TimeZones(blnShowAll, intBuildingID, blnIncludeLocal, blnShowNone, False)

    End Function

    ''' <summary>
    ''' Passes user 0 when no user is given.
    ''' </summary>
    Public Overloads Shared Function TimeZones(
        ByVal blnShowAll As Boolean,
        ByVal intBuildingID As Integer,
        ByVal blnIncludeLocal As Boolean,
        ByVal blnShowNone As Boolean,
        ByVal blnShowNoPreference As Boolean) As DataView

        Return TimeZones(blnShowAll, intBuildingID, blnIncludeLocal, blnShowNone, blnShowNoPreference, 0)

    End Function

    ''' <summary>
    ''' Sends blnIncludeViewOnly False.
    ''' </summary>
    Public Overloads Shared Function TimeZones(
        ByVal blnShowAll As Boolean,
        ByVal intBuildingID As Integer,
        ByVal blnIncludeLocal As Boolean,
        ByVal blnShowNone As Boolean,
        ByVal blnShowNoPreference As Boolean,
        ByVal intUserID As Integer) As DataView
        Return TimeZones(blnShowAll, intBuildingID, blnIncludeLocal, blnShowNone, blnShowNoPreference, intUserID, False)
    End Function

    Public Overloads Shared Function TimeZones(
        ByVal blnShowAll As Boolean,
        ByVal intBuildingID As Integer,
        ByVal blnIncludeLocal As Boolean,
        ByVal blnShowNone As Boolean,
        ByVal blnShowNoPreference As Boolean,
        ByVal intUserID As Integer, ByVal blnIncludeViewOnly As Boolean) As DataView
        Return TimeZones(blnShowAll, intBuildingID, blnIncludeLocal, blnShowNone, blnShowNoPreference, intUserID, blnIncludeViewOnly, Constants.EMSIDNothing)
    End Function

    ''' <summary>
    ''' Full TimeZones overload. Every option, including show-all, show-none and no-preference, is
    ''' sent to the stored procedure as a parameter, and no local filter is built. Results are
    ''' sorted by Description.
    ''' </summary>
    Public Overloads Shared Function TimeZones(
        ByVal blnShowAll As Boolean,
        ByVal intBuildingID As Integer,
        ByVal blnIncludeLocal As Boolean,
        ByVal blnShowNone As Boolean,
        ByVal blnShowNoPreference As Boolean,
        ByVal intUserID As Integer, ByVal blnIncludeViewOnly As Boolean, ByVal intIncludeID As Integer) As DataView

        Const MY_SP As String = "tellera_COM_List_TimeZones"
        Dim objDAC As New DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
        Dim dtvTimeZones As DataView

        objParams.Add("@ShowAll", SqlDbType.Bit).Value = blnShowAll
        objParams.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        objParams.Add("@ShowNone", SqlDbType.Bit).Value = blnShowNone
        objParams.Add("@ShowNoPreference", SqlDbType.Bit).Value = blnShowNoPreference
        objParams.Add("@UserID", SqlDbType.Int).Value = intUserID
        objParams.Add("@IncludeViewOnly", SqlDbType.Bit).Value = blnIncludeViewOnly

        ' -9999 is the default value meaning no specific ID has to be included.
        objParams.Add("@IncludeID", SqlDbType.Int).Value = intIncludeID
        dtvTimeZones = objDAC.Retrieve(MY_SP, "Description", objParams)

        ' The "(local)" row is added only when the procedure returned more than one row, so a list
        ' of zero or one time zones gets none. It is filled by column position, so the result must
        ' have at least five columns. Columns 0 and 1 get "(local)", column 2 gets -1, and columns
        ' 3 and 4 get empty strings.
        If blnIncludeLocal AndAlso dtvTimeZones.Count > 1 Then
            Dim newRow As DataRow = dtvTimeZones.Table.NewRow
            newRow.Item(0) = "(local)"
            newRow.Item(1) = "(local)"
            newRow.Item(2) = -1
            newRow.Item(3) = String.Empty
            newRow.Item(4) = String.Empty
            dtvTimeZones.Table.Rows.Add(newRow)
            newRow = Nothing
        End If

        objDAC.Dispose()
        objParams = Nothing
        Return dtvTimeZones

    End Function

    ''' <summary>
    ''' Returns one user's toolbar buttons ordered by ToolbarIndex, with no filter or placeholder
    ''' row.
    ''' </summary>
    Public Shared Function ToolbarButtons(ByVal intUserID As Integer) As DataView

        Dim objDAC As New DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
        Dim dtvButtons As DataView

        objParams.Add("@UserID", SqlDbType.Int).Value = intUserID
        dtvButtons = objDAC.Retrieve("tellera_SYS_GetUserToolbarButtons", "ToolbarIndex", objParams)

        objDAC.Dispose()
        objParams = Nothing
        Return dtvButtons

    End Function

    ''' <summary>
    ''' Lists the transactions of one reservation. This Retrieve call passes only the procedure and
    ''' parameters, with no sort column or filter.
    ''' </summary>
    Public Shared Function Transactions(
        ByVal intReservationID As Integer) As DataView

        Dim objDAC As New DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
        Dim dtvList As DataView

        objParams.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
        dtvList = objDAC.Retrieve("tellera_RES_Transactions", objParams)

        objDAC.Dispose()
        objParams = Nothing
        Return dtvList

    End Function

    ''' <summary>
    ''' Hides invoices and the ID -1 row, leaving only the booking-deposit choice to the caller.
    ''' </summary>
    Public Overloads Shared Function TransactionTypes(
        ByVal blnIncludeBookingDeposit As Boolean) As DataView

        Return TransactionTypes(False, False, blnIncludeBookingDeposit)

    End Function

    ''' <summary>
    ''' Builds an AND-joined filter with no include ID and calls Retrieve without any parameters.
    ''' Example: all three flags False gives "TransactionType &lt;&gt; Invoice AND TransactionType
    ''' &lt;&gt; BookingDeposit AND ID &lt;&gt; -1", with both enum values written as integers.
    ''' </summary>
    Public Overloads Shared Function TransactionTypes(
        ByVal blnIncludeInvoice As Boolean,
        ByVal blnShowAll As Boolean,
        ByVal blnIncludeBookingDeposit As Boolean) As DataView

        Const strMySP As String = "tellera_COM_List_TransactionTypes"

        Dim objDAC As New DataAccessComponent
        Dim strFilter As String = String.Empty
        Dim dtvList As DataView

        ' Build the filter.
        If Not blnIncludeInvoice Then
            strFilter = "TransactionType <> " &
                CInt(Constants.TransactionType.Invoice)
        End If
        If Not blnIncludeBookingDeposit Then
            If strFilter = String.Empty Then
                strFilter = "TransactionType <> " &
                    CInt(Constants.TransactionType.BookingDeposit)
            Else
                strFilter &= " AND TransactionType <> " &
                    CInt(Constants.TransactionType.BookingDeposit)
            End If
        End If
        ' The row with ID -1 is kept only when blnShowAll is True.
        If Not blnShowAll Then
            If strFilter = String.Empty Then
                strFilter = "ID <> -1"
            Else
                strFilter &= " AND ID <> -1"
            End If
        End If

        dtvList = objDAC.Retrieve(strMySP, "Description", strFilter)

        objDAC.Dispose()

        Return dtvList

    End Function

    ''' <summary>
    ''' Short form: not editing, so Nothing is passed for the ByRef schema table, which is then
    ''' never assigned.
    ''' </summary>
    Public Overloads Shared Function UDFDefinitionItems(ByVal intUDFDefinition As Integer, ByVal blnShowNone As Boolean) As DataView
        Return UDFDefinitionItems(intUDFDefinition, blnShowNone, False, Nothing)
    End Function

    Public Overloads Shared Function UDFDefinitionItems(
        ByVal intUDFDefinition As Integer,
        ByVal blnShowNone As Boolean,
        ByVal blnEditing As Boolean,
        ByRef dtbColumns As DataTable) As DataView

        Const MySPItems As String = "tellera_CFG_UDFDefinition_Edit_Items"

        Dim objDAC As New DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
        Dim dtvList As DataView
        Dim dtrNew As DataRow

        objParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
        objParams.Add("@UDFTypeID", SqlDbType.Int).Value = intUDFDefinition

        ' dtbColumns is assigned only when blnEditing is True; otherwise the caller's variable is
        ' left as it was. The schema is fetched with the same parameter collection before Retrieve
        ' uses it.
        If blnEditing Then
            dtbColumns = objDAC.GetSchemaTable(MySPItems, objParams)
        End If

        dtvList = objDAC.Retrieve(MySPItems, "Sequence, Description", objParams, blnEditing, False)

        ' The "(none)" row sets only Description and ID 0, so every other column takes the table's
        ' column default.
        If blnShowNone Then
            dtrNew = dtvList.Table.NewRow
            dtrNew.Item("Description") = "(none)"
            dtrNew.Item("ID") = 0
            dtvList.Table.Rows.Add(dtrNew)
        End If
        ' Sort is set again after the row is added, so the view orders that row together with the
        ' fetched rows.
        dtvList.Sort = "Sequence, Description"

        objDAC.Dispose()

        Return dtvList

    End Function

    ''' <summary>
    ''' Active definitions only, any category, all field types. The five-argument overload is
    ''' chosen, and parentsOnly takes its optional default False.
    ''' </summary>
    Public Overloads Shared Function UDFDefinitions(ByVal intParentType As Constants.ParentType) As DataView
        Return UDFDefinitions(intParentType, True, False, Constants.EMSIDNothing, False)
    End Function


    ''' <summary>
    ''' Eight-argument call, so parentsOnly, parentID and allowUsed keep their defaults (False, 0,
    ''' False).
    ''' </summary>
    Public Overloads Shared Function UDFDefinitions(ByVal intParentType As Constants.ParentType, ByVal blnListTypeOnly As Boolean) As DataView
        Return UDFDefinitions(intParentType, True, False, Constants.EMSIDNothing, blnListTypeOnly, Constants.EMSIDNothing, Constants.EMSIDNothing, False)
    End Function

    ''' <summary>
    ''' Active only, with no list-type limit and no exclusion. Both parentsOnly and allowUsed are
    ''' True and the parent ID is passed through.
    ''' </summary>
    Public Overloads Shared Function UDFDefinitions(
        ByVal intParentType As Constants.ParentType,
        ByVal intCategoryID As Integer,
        ByVal includeID As Integer,
        ByVal parentID As Integer) As DataView
        Return UDFDefinitions(intParentType, True, False, intCategoryID, False, Constants.EMSIDNothing, includeID, False, True, parentID, True)
    End Function

    Public Overloads Shared Function UDFDefinitions(
        ByVal intParentType As Constants.ParentType,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean) As DataView

        Return UDFDefinitions(intParentType, blnShowActive, blnShowInactive, Constants.EMSIDNothing, False)

    End Function

    Public Overloads Shared Function UDFDefinitions(
        ByVal intParentType As Constants.ParentType,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean,
        ByVal intCategoryID As Integer,
    Optional ByVal parentsOnly As Boolean = False) As DataView

        ' Passes no list-type limit, no exclude or include, no "(none)" row, parent ID 0 and
        ' allowUsed False, with the caller's parentsOnly.
        Return UDFDefinitions(intParentType, blnShowActive, blnShowInactive, intCategoryID, False, Constants.EMSIDNothing, Constants.EMSIDNothing, False, parentsOnly, 0, False)

    End Function

    ''' <summary>
    ''' Active definitions in any category, with parentsOnly set True and allowUsed left False.
    ''' </summary>
    Public Overloads Shared Function UDFDefinitions(
        ByVal intParentType As Constants.ParentType,
        ByVal blnListTypeOnly As Boolean,
        ByVal intExcludeID As Integer,
        ByVal intIncludeID As Integer,
        ByVal blnShowNone As Boolean) As DataView

        Return UDFDefinitions(intParentType, True, False, Constants.EMSIDNothing, blnListTypeOnly, intExcludeID, intIncludeID, blnShowNone, True)

    End Function

    ''' <summary>
    ''' Full UDFDefinitions overload. Clauses are AND-joined without parentheses, and an include ID
    ''' wraps the whole string in parentheses before OR-ing itself on. Example: active only,
    ''' category 4, list type only and include 9 gives "(Active &lt;&gt; 0 AND CategoryID = 4 AND
    ''' FieldType = List) OR ID = 9", with List written as its integer value.
    ''' </summary>
    Public Overloads Shared Function UDFDefinitions(
        ByVal intParentType As Constants.ParentType,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean,
        ByVal intCategoryID As Integer,
        ByVal blnListTypeOnly As Boolean,
        ByVal intExcludeID As Integer,
        ByVal intIncludeID As Integer,
        ByVal blnShowNone As Boolean,
        Optional ByVal parentsOnly As Boolean = False,
        Optional ByVal parentID As Integer = 0,
        Optional ByVal allowUsed As Boolean = False) As DataView

        Const MySP As String = "tellera_COM_List_UDFDefinitions"

        Dim objDAC As New DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
        Dim strFilter As String = String.Empty
        Dim dtvList As DataView
        Dim dtrNew As DataRow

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
        ' Constants.EMSIDNothing means any category; every other value, 0 included, restricts the
        ' list to that CategoryID.
        If intCategoryID <> Constants.EMSIDNothing Then
            If strFilter = String.Empty Then
                strFilter = "CategoryID = " & intCategoryID
            Else
                strFilter &= " AND CategoryID = " & intCategoryID
            End If
        End If
        If blnListTypeOnly Then
            If strFilter = String.Empty Then
                strFilter = "FieldType = " & Constants.UDFFieldType.List
            Else
                strFilter &= " AND FieldType = " & Constants.UDFFieldType.List
            End If
        End If
        ' Both 0 and Constants.EMSIDNothing mean nothing is excluded.
        If intExcludeID <> 0 And intExcludeID <> Constants.EMSIDNothing Then
            If strFilter = String.Empty Then
                strFilter = "ID <> " & intExcludeID
            Else
                strFilter &= " AND ID <> " & intExcludeID
            End If
        End If
        ' parentsOnly keeps definitions that are not children and are unused. With allowUsed and a
        ' DataAccessComponent.PatchNumber of at least 201802070, used definitions are also kept as
        ' long as they are not parents. A definition is then dropped only if it is a child, or is
        ' both used and a parent.
        If parentsOnly Then
            If allowUsed AndAlso DataAccessComponent.PatchNumber >= 201802070 Then
                If strFilter = String.Empty Then
                    strFilter = "IsChild = 0 AND (Used = 0 OR IsParent = 0)"
                Else
                    strFilter &= " AND IsChild = 0 AND (Used = 0 OR IsParent = 0)"
                End If
            Else
                If strFilter = String.Empty Then
                    strFilter = "IsChild = 0 AND Used = 0"
                Else
                    strFilter &= " AND IsChild = 0 AND Used = 0"
                End If
            End If
        End If
        ' With an empty filter every row already shows, so the include term is added only when
        ' there is a filter to override.
        If intIncludeID <> Constants.EMSIDNothing Then
            If strFilter <> String.Empty Then
                strFilter = "(" & strFilter & ") OR ID = " & intIncludeID
            End If
        End If

        objParams.Add("@ParentTypeID", SqlDbType.Int).Value = intParentType
        ' @ParentID is added only for a positive parent ID; otherwise the procedure is called
        ' without it.
        If parentID > 0 Then
            objParams.Add("@ParentID", SqlDbType.Int).Value = parentID
        End If

        dtvList = objDAC.Retrieve(MySP, "Description", strFilter, objParams)

        ' The "(none)" row has ID 0 and values matching the clauses built above: Active 1, list
        ' field type, not a child, unused, and the requested category when one was given.
        If blnShowNone Then
            dtrNew = dtvList.Table.NewRow
            dtrNew.Item("Description") = "(none)"
            dtrNew.Item("ID") = 0
            dtrNew.Item("Active") = 1
            dtrNew.Item("FieldType") = Constants.UDFFieldType.List
            dtrNew.Item("IsChild") = 0
            dtrNew.Item("Used") = 0

            If intCategoryID <> Constants.EMSIDNothing Then
                dtrNew.Item("CategoryID") = intCategoryID
            End If

            dtvList.Table.Rows.Add(dtrNew)
        End If

        ' Re-sorting after the insert places the "(none)" row by Description among the fetched
        ' rows.
        dtvList.Sort = "Description"

        objDAC.Dispose()

        Return dtvList

    End Function

    ''' <summary>
    ''' Users overloads default to active users only, no "(all)" row and no user templates. Users
    ''' assigned to templates are shown, and through the eight-argument form academic templates and
    ''' their users are shown as well.
    ''' </summary>
    Public Overloads Shared Function Users(ByVal blnShowNone As Boolean) As DataView
        Return Users(blnShowNone, True, False, Constants.EMSIDNothing, False, False, True)
    End Function

    Public Overloads Shared Function Users(
        ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean) As DataView

        Return Users(blnShowNone, True, False, Constants.EMSIDNothing, blnShowAll, False, True)

    End Function

    ''' <summary>
    ''' VB chooses this over the (Boolean, Boolean) form when the second argument is an Integer; it
    ''' sets the include ID rather than the "(all)" flag.
    ''' </summary>
    Public Overloads Shared Function Users(
        ByVal blnShowNone As Boolean, ByVal intIncludeID As Integer) As DataView
        Return Users(blnShowNone, True, False, intIncludeID, False, False, True)
    End Function

    Public Overloads Shared Function Users(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean) As DataView

        Return Users(blnShowNone, blnShowActive, blnShowInactive, Constants.EMSIDNothing, False, False, True)

    End Function

    Public Overloads Shared Function Users(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean, ByVal blnAcademicProperties As Boolean) As DataView

        Return Users(blnShowNone, blnShowActive, blnShowInactive, Constants.EMSIDNothing, False, False, True, blnAcademicProperties)

    End Function

    Public Overloads Shared Function Users(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean,
        ByVal intIncludeID As Integer) As DataView

        Return Users(blnShowNone, blnShowActive, blnShowInactive, intIncludeID, False, False, True)

    End Function

    Public Overloads Shared Function Users(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean,
        ByVal intIncludeID As Integer,
        ByVal blnShowAll As Boolean) As DataView

        Return Users(blnShowNone, blnShowActive, blnShowInactive, intIncludeID, blnShowAll, False, True)

    End Function

    Public Overloads Shared Function Users(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean,
        ByVal intIncludeID As Integer,
        ByVal blnShowAll As Boolean,
        ByVal blnShowTemplates As Boolean,
        ByVal blnShowUsersAssignedToTemplates As Boolean) As DataView

        Return Users(blnShowNone, blnShowActive, blnShowInactive, intIncludeID, blnShowAll, blnShowTemplates, blnShowUsersAssignedToTemplates, False)

    End Function

    Public Overloads Shared Function Users(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean,
        ByVal intIncludeID As Integer,
        ByVal blnShowAll As Boolean,
        ByVal blnShowTemplates As Boolean,
        ByVal blnShowUsersAssignedToTemplates As Boolean,
        ByVal blnAcademicProperties As Boolean) As DataView

        Return Users(blnShowNone, blnShowActive, blnShowInactive, intIncludeID, blnShowAll, blnShowTemplates, blnShowUsersAssignedToTemplates, blnAcademicProperties, True, True)

    End Function

    ''' <summary>
    ''' Full Users overload. Each False flag adds an AND-joined exclusion, then any non-empty filter
    ''' is parenthesised and OR'ed with the include ID. Example from Users(False): "(ID &lt;&gt; 0
    ''' AND Active &lt;&gt; 0 AND ID &lt;&gt; -1 AND UserType &lt;&gt; UserTemplate) OR ID = "
    ''' followed by Constants.EMSIDNothing.
    ''' </summary>
    Public Overloads Shared Function Users(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean,
        ByVal intIncludeID As Integer,
        ByVal blnShowAll As Boolean,
        ByVal blnShowTemplates As Boolean,
        ByVal blnShowUsersAssignedToTemplates As Boolean,
        ByVal blnAcademicProperties As Boolean,
        ByVal blnShowAcademicTemplates As Boolean,
        ByVal blnShowUsersAssignedToAcademicTemplates As Boolean) As DataView


        Const MySP As String = "tellera_COM_List_Users"

        Dim objDAC As New DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
        Dim strFilter As String = String.Empty
        Dim dtvList As DataView

        ' @AcademicProperties is the only procedure parameter; every other option is applied
        ' through the local filter.
        objParams.Add("@AcademicProperties", SqlDbType.Bit).Value = blnAcademicProperties

        If Not blnShowNone Then
            strFilter = "ID <> 0"
        End If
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
        ' The row with ID -1 is hidden unless blnShowAll is True.
        If Not blnShowAll Then
            If strFilter = String.Empty Then
                strFilter = "ID <> -1"
            Else
                strFilter &= " AND ID <> -1"
            End If
        End If
        If Not blnShowTemplates Then
            If strFilter = String.Empty Then
                strFilter = "UserType <> " & Constants.UserType.UserTemplate
            Else
                strFilter &= " AND UserType <> " & Constants.UserType.UserTemplate
            End If
        End If
        ' Users tied to a template have a TemplateID other than 0 and are dropped unless
        ' requested. The academic pair below works the same way on AcademicUserType and
        ' AcademicTemplateID, both compared against the same UserTemplate constant.
        If Not blnShowUsersAssignedToTemplates Then
            If strFilter = String.Empty Then
                strFilter = "TemplateID = 0"
            Else
                strFilter &= " AND TemplateID = 0"
            End If
        End If
        If Not blnShowAcademicTemplates Then
            If strFilter = String.Empty Then
                strFilter = "AcademicUserType <> " & Constants.UserType.UserTemplate
            Else
                strFilter &= " AND AcademicUserType <> " & Constants.UserType.UserTemplate
            End If
        End If
        If Not blnShowUsersAssignedToAcademicTemplates Then
            If strFilter = String.Empty Then
                strFilter = "AcademicTemplateID = 0"
            Else
                strFilter &= " AND AcademicTemplateID = 0"
            End If
        End If
        ' The include term is appended whenever the filter is non-empty, whatever the include ID's
        ' value.
        If strFilter <> String.Empty Then
            strFilter = "(" & strFilter & ") OR ID = " & intIncludeID
        End If

        dtvList = objDAC.Retrieve(MySP, "Description", strFilter, objParams)

        objDAC.Dispose()

        Return dtvList

    End Function

    Public Overloads Shared Function Users(
        ByVal intParentType As Constants.UserParentType,
        ByVal intType As Constants.UserSecurityType,
        ByVal intValue As Integer) As DataView

        Const MySP As String = "tellera_ADM_UserSecurity_Users"

        Dim objDAC As New DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
        Dim dtvList As DataView

        objParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
        objParams.Add("@SecurityType", SqlDbType.Int).Value = intType
        objParams.Add("@Value", SqlDbType.Int).Value = intValue
        dtvList = objDAC.Retrieve(MySP, "User", objParams)
        objDAC.Dispose()
        objParams = Nothing

        Return dtvList

    End Function

    ''' <summary>
    ''' Chooses the procedure by parent type. Notification rules use their own procedure sorted by
    ''' User, while the four configuration parent types share one sorted by Description. Users and
    ''' any other type return Nothing, so callers must check the result. The component is disposed
    ''' in every case.
    ''' </summary>
    Public Overloads Shared Function Users(ByVal intParentType As Constants.UserParentType,
                                           ByVal intParentID As Integer) As DataView

        Dim objDAC As New DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
        Dim dtvList As DataView

        objParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add

        Select Case intParentType
            Case Constants.UserParentType.NotificationRules
                objParams.Add("@NotificationRuleID", SqlDbType.Int).Value = intParentID
                dtvList = objDAC.Retrieve("tellera_CFG_NotificationRule_Edit_Users", "User", objParams)
            Case Constants.UserParentType.Templates, Constants.UserParentType.Buildings,
                 Constants.UserParentType.Rooms, Constants.UserParentType.BuildingRooms
                objParams.Add("@ParentType", SqlDbType.Int).Value = intParentType
                objParams.Add("@ParentID", SqlDbType.Int).Value = intParentID
                dtvList = objDAC.Retrieve("tellera_CFG_Edit_Users", "Description", objParams)
            Case Constants.UserParentType.Users
                dtvList = Nothing
            Case Else
                dtvList = Nothing
        End Select

        objDAC.Dispose()
        objDAC = Nothing
        objParams = Nothing

        Return dtvList

    End Function

    ''' <summary>
    ''' UserTemplates defaults: "(none)" row shown, active only, nothing excluded or forced in.
    ''' </summary>
    Public Overloads Shared Function UserTemplates() As DataView
        Return UserTemplates(True, True, False, Constants.EMSIDNothing, Constants.EMSIDNothing)
    End Function

    Public Overloads Shared Function UserTemplates(ByVal intExcludeID As Integer) As DataView
        Return UserTemplates(True, True, False, intExcludeID, Constants.EMSIDNothing)
    End Function

    ''' <summary>
    ''' This overload takes include before exclude while the full one takes exclude before include,
    ''' so the call swaps them.
    ''' </summary>
    Public Overloads Shared Function UserTemplates(ByVal intIncludeID As Integer, ByVal intExcludeID As Integer) As DataView
        Return UserTemplates(True, True, False, intExcludeID, intIncludeID)
    End Function

    ''' <summary>
    ''' Always shows the "(none)" row.
    ''' </summary>
    Public Overloads Shared Function UserTemplates(ByVal blnShowActive As Boolean,
                                                   ByVal blnShowInactive As Boolean,
                                                   ByVal intExcludeID As Integer,
                                                   ByVal intIncludeID As Integer) As DataView

        Return UserTemplates(True, blnShowActive, blnShowInactive, intExcludeID, intIncludeID)
    End Function

    Public Overloads Shared Function UserTemplates(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean) As DataView

        Return UserTemplates(blnShowNone, blnShowActive, blnShowInactive, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' Full UserTemplates overload. Constants.None hides the "(none)" row unless requested, and
    ''' Constants.EMSIDNothing turns off the exclusion. The include term is appended without
    ''' parentheses, but AND binds tighter than OR in DataView expressions, so the result still
    ''' reads as all clauses OR ID = include. Example: showNone False, exclude 3, inactive hidden
    ''' and include 7 gives "ID &lt;&gt; None AND ID &lt;&gt; 3 AND Active &lt;&gt; 0 OR ID = 7".
    ''' </summary>
    Public Overloads Shared Function UserTemplates(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean,
        ByVal intExcludeID As Integer,
        ByVal intIncludeID As Integer) As DataView

        Const MySP As String = "tellera_COM_List_UserTemplates"

        Dim objDAC As New DataAccessComponent
        Dim strFilter As String = String.Empty
        Dim dtvList As DataView

        If Not blnShowNone Then
            strFilter = "ID <> " & Constants.None
        End If

        If intExcludeID <> Constants.EMSIDNothing Then
            If strFilter = String.Empty Then
                strFilter = "ID <> " & intExcludeID
            Else
                strFilter &= " AND ID <> " & intExcludeID
            End If
        End If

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

        If strFilter <> String.Empty Then
            strFilter = strFilter & " OR ID = " & intIncludeID
        End If

        dtvList = objDAC.Retrieve(MySP, "Description", strFilter)

        objDAC.Dispose()

        Return dtvList

    End Function

    ''' <summary>
    ''' Same defaults and overload pattern as UserTemplates, applied to the academic template
    ''' procedure.
    ''' </summary>
    Public Overloads Shared Function AcademicUserTemplates() As DataView
        Return AcademicUserTemplates(True, True, False, Constants.EMSIDNothing, Constants.EMSIDNothing)
    End Function

    Public Overloads Shared Function AcademicUserTemplates(ByVal intExcludeID As Integer) As DataView
        Return AcademicUserTemplates(True, True, False, intExcludeID, Constants.EMSIDNothing)
    End Function

    Public Overloads Shared Function AcademicUserTemplates(ByVal intIncludeID As Integer, ByVal intExcludeID As Integer) As DataView
        Return AcademicUserTemplates(True, True, False, intExcludeID, intIncludeID)
    End Function

    Public Overloads Shared Function AcademicUserTemplates(ByVal blnShowActive As Boolean,
                                                   ByVal blnShowInactive As Boolean,
                                                   ByVal intExcludeID As Integer,
                                                   ByVal intIncludeID As Integer) As DataView

        Return AcademicUserTemplates(True, blnShowActive, blnShowInactive, intExcludeID, intIncludeID)
    End Function

    Public Overloads Shared Function AcademicUserTemplates(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean) As DataView

        Return AcademicUserTemplates(blnShowNone, blnShowActive, blnShowInactive, Constants.EMSIDNothing, Constants.EMSIDNothing)

    End Function

    ''' <summary>
    ''' Builds the filter exactly as UserTemplates does, with the same Constants.None and
    ''' Constants.EMSIDNothing meanings and the unparenthesised include term. It calls the academic
    ''' templates procedure with no parameters.
    ''' </summary>
    Public Overloads Shared Function AcademicUserTemplates(
        ByVal blnShowNone As Boolean,
        ByVal blnShowActive As Boolean,
        ByVal blnShowInactive As Boolean,
        ByVal intExcludeID As Integer,
        ByVal intIncludeID As Integer) As DataView

        Const MySP As String = "tellera_CAM_List_AcademicUserTemplates"

        Dim objDAC As New DataAccessComponent
        Dim strFilter As String = String.Empty
        Dim dtvList As DataView

        If Not blnShowNone Then
            strFilter = "ID <> " & Constants.None
        End If

        If intExcludeID <> Constants.EMSIDNothing Then
            If strFilter = String.Empty Then
                strFilter = "ID <> " & intExcludeID
            Else
                strFilter &= " AND ID <> " & intExcludeID
            End If
        End If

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

        If strFilter <> String.Empty Then
            strFilter = strFilter & " OR ID = " & intIncludeID
        End If

        dtvList = objDAC.Retrieve(MySP, "Description", strFilter)

        objDAC.Dispose()

        Return dtvList

    End Function

#End Region

End Class
