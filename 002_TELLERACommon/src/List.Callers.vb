Imports System.Data.SqlClient

''' <summary>
''' Lists the other parts ask List for that the other List files do not hold. Each reads the
''' procedure that edits or lists the same records, as the other List functions do.
''' </summary>
Partial Public Class List

    ''' <summary>Bookings whose reconfirm date falls in the range, for the given statuses and buildings.</summary>
    Public Shared Function ReconfirmDates(ByVal dteStart As Date, ByVal dteEnd As Date, ByVal gintStatuses As List(Of Integer), ByVal gintBuildings As List(Of Integer), ByVal intUserID As Integer) As DataView

        Dim dac As New DataAccessComponent
        Dim parameters As SqlParameterCollection = dac.ParameterCollection

        parameters.Add("@StartDate", SqlDbType.DateTime).Value = dteStart
        parameters.Add("@EndDate", SqlDbType.DateTime).Value = dteEnd
        parameters.Add("@StatusList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintStatuses, "Statuses")
        parameters.Add("@BuildingList", SqlDbType.Xml).Value = Functions.GetIDsXML(gintBuildings, "Buildings")
        parameters.Add("@UserID", SqlDbType.Int).Value = intUserID

        Dim dvwData As DataView = dac.Retrieve("tellera_RES_ReconfirmDates", "Date, Start, Room", parameters)
        dac.Dispose()

        Return dvwData

    End Function

    ''' <summary>The production items of a category with the quantities resource intResourceID (0 for a new one) uses.</summary>
    Public Shared Function ResourceProductionItems(ByVal intCategoryID As Integer, ByVal intResourceID As Integer) As DataView

        Dim dac As New DataAccessComponent
        Dim prm As SqlParameterCollection = dac.ParameterCollection

        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
        prm.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID
        prm.Add("@ResourceID", SqlDbType.Int).Value = intResourceID

        Dim dvw As DataView = dac.Retrieve("tellera_CFG_Resource_Edit_ProductionItems", "Description", prm)
        dac.Dispose()

        Return dvw

    End Function

    ''' <summary>The attendee fields, with Selected marking those category intCategoryID requires.</summary>
    Public Shared Function AttendeeRequiredFields(ByVal intCategoryID As Integer) As DataView

        Dim dac As New DataAccessComponent
        Dim prm As SqlParameterCollection = dac.ParameterCollection

        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
        prm.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID

        Dim dvw As DataView = dac.Retrieve("tellera_CFG_Category_Edit_RequiredFields", "Description", prm)
        dac.Dispose()

        Return dvw

    End Function

    ''' <summary>The reservation fields and whether each is required.</summary>
    Public Shared Function ReservationRequiredFields() As DataView

        Dim dac As New DataAccessComponent
        Dim prm As SqlParameterCollection = dac.ParameterCollection

        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve

        Dim dvw As DataView = dac.Retrieve("tellera_ADM_ReservationRequiredFields_Edit", "Description", prm)
        dac.Dispose()

        Return dvw

    End Function

    ''' <summary>The selections offered for resource intResourceID.</summary>
    Public Shared Function Selections(ByVal intResourceID As Integer) As DataView

        Dim dac As New DataAccessComponent
        Dim prm As SqlParameterCollection = dac.ParameterCollection

        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
        prm.Add("@ResourceID", SqlDbType.Int).Value = intResourceID
        prm.Add("@ID", SqlDbType.Int).Value = 0

        Dim dvw As DataView = dac.Retrieve("tellera_RES_Selections", "Description", prm)
        dac.Dispose()

        Return dvw

    End Function

    ''' <summary>The resources of a category that offer selections.</summary>
    Public Shared Function SelectionResources(ByVal intCategoryID As Integer, ByVal blnShowActive As Boolean, ByVal blnShowInactive As Boolean) As DataView

        Dim dvw As DataView = Resources(intCategoryID, blnShowActive, blnShowInactive)
        If dvw.Table.Columns.Contains("Selection") Then
            dvw.RowFilter = If(String.IsNullOrEmpty(dvw.RowFilter), "Selection <> 0", "(" & dvw.RowFilter & ") AND Selection <> 0")
        End If

        Return dvw

    End Function

    ''' <summary>The room card formats; blnShowNone keeps the "(none)" row (ID 0).</summary>
    Public Shared Function RoomCardFormats(Optional ByVal blnShowNone As Boolean = False) As DataView

        Dim dac As New DataAccessComponent
        Dim strFilter As String = If(blnShowNone, String.Empty, "ID <> " & Constants.None)

        Dim dvw As DataView = dac.Retrieve("tellera_RPT_List_RoomCardFormats", "Description", strFilter)
        dac.Dispose()

        Return dvw

    End Function

    ''' <summary>The active saved queries of any filter type, for automated reports.</summary>
    Public Shared Function QueryBuilderForReports(ByVal intUserID As Integer, ByVal blnShowAll As Boolean, ByVal blnAdvancedSecurity As Boolean) As DataView

        Return Queries(intUserID, False, CType(-9999, Constants.BrowseMode), blnShowAll, True, False, blnAdvancedSecurity)

    End Function

    ''' <summary>The query (browse) types: Description and ID of each BrowseMode.</summary>
    Public Shared Function QueryTypesForReports() As DataView

        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("Description", GetType(String))
        dtb.Columns.Add("ID", GetType(Integer))
        For Each intMode As Constants.BrowseMode In [Enum].GetValues(GetType(Constants.BrowseMode))
            dtb.Rows.Add(intMode.ToString, CInt(intMode))
        Next

        Dim dvw As New DataView(dtb)
        dvw.Sort = "Description"
        dvw.AllowNew = False
        dvw.AllowDelete = False

        Return dvw

    End Function

    ''' <summary>The features of rooms together with those of resources.</summary>
    Public Shared Function RoomResourceFeatures() As DataView

        Return Features()

    End Function

End Class
