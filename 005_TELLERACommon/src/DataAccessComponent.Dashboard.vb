' Decides, for each dashboard item, whether anything is waiting for the current user.
' CheckDashboardItems runs each CheckX whose shared XCheck flag is set. Each CheckX builds its own
' parameter collection from the shared filter lists, ThruTodayDays, CurrentUserID or
' CurrentDomainID, runs the listing procedure through a short-lived instance, and keeps only
' whether rows came back. All fields here are Shared, so the flags, filters and results form one
' set for the whole process. Filters must be filled before a check runs for them to apply.
Imports System.Data.SqlClient

''' <summary>
''' The dashboard's background checks: each XCheck flag says whether X is to be looked at, CheckX
''' asks the same procedure the dashboard lists X with, and XExist tells whether it returned rows.
''' The date range is today back ThruTodayDays days through the end of today, in the user's time.
''' </summary>
Partial Public Class DataAccessComponent

    ''' <summary>
    ''' With 7, the start is GetTodayOffSet minus seven days and the end is GetTodayOffSet plus 23 h
    ''' 59 min, so the range covers eight calendar days; 0 narrows it to today alone.
    ''' </summary>
    Public Shared ThruTodayDays As Integer
    ''' <summary>
    ''' Set only at the end of CheckDashboardItems after every enabled check has returned; a check
    ''' that throws leaves it at its previous value.
    ''' </summary>
    Public Shared LastNotificationsAndRemindersCheck As Date

    ''' <summary>
    ''' Read only by CheckDashboardItems; calling a CheckX method directly runs it whatever its flag
    ''' says.
    ''' </summary>
    Public Shared NotificationCheck, CourseUpdatesCheck, RemindersCheck, WebReservationsCheck, WebRequestsCheck As Boolean
    Public Shared WaitListCheck, ReconfirmDatesCheck, BuildingHoursExceptionsCheck As Boolean

    ''' <summary>
    ''' Each keeps its last value until its check runs again or ClearDashboardItems resets it.
    ''' </summary>
    Public Shared NotificationsExist, CourseUpdatesExist, RemindersExist, WebReservationsExist, WebRequestsExist As Boolean
    Public Shared WaitListExist, ReconfirmDatesExist, BuildingHoursExceptionsExist As Boolean

    Public Shared ResponsibleUsers As New List(Of Integer)
    ''' <summary>
    ''' When set, CheckReminders counts only rows whose Deleted column is 0; a result without that
    ''' column is counted unfiltered.
    ''' </summary>
    Public Shared HideCancelledReminders As Boolean
    ''' <summary>
    ''' Each name in these declarations gets its own list. The lists are turned into XML afresh at
    ''' every check, so edits take effect on the next check with no other call.
    ''' </summary>
    Public Shared WebReservationsStatuses, WebReservationsBuildings As New List(Of Integer)
    Public Shared WebRequestStatuses, WebRequestBuildings As New List(Of Integer)
    Public Shared WaitListStatuses, WaitListBuildings As New List(Of Integer)
    Public Shared ReconfirmDatesStatuses, ReconfirmDatesBuildings As New List(Of Integer)
    Public Shared BuildingHoursExceptionsStatuses, BuildingHoursExceptionsBuildings As New List(Of Integer)

    ''' <summary>
    ''' Leaves blnKeepConnection False, so in direct mode each call on this instance closes its
    ''' connection afterwards unless PersistConnection is on.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>blnKeepConnection keeps this instance's connection open across its calls until Dispose.</summary>
    Public Sub New(ByVal blnKeepConnection As Boolean)
        Me.blnKeepConnection = blnKeepConnection
    End Sub

    ''' <summary>
    ''' A fresh instance keeps the caller's connection state out of the check. Retrieve already
    ''' closes the instance's connection in direct mode, and the Finally covers a procedure that
    ''' throws, after which the exception still reaches the caller. With PersistConnection on, the
    ''' shared connection stays open because Dispose only touches the instance's own.
    ''' </summary>
    Private Shared Function RowsExist(ByVal strProcedure As String, ByVal prmParameters As SqlParameterCollection) As Boolean
        Dim dac As New DataAccessComponent
        Try
            Return dac.Retrieve(strProcedure, prmParameters).Count > 0
        Finally
            dac.Dispose()
        End Try
    End Function

    ''' <summary>IDs as the attribute list the procedures read: &lt;Root&gt;&lt;Data ID="1"/&gt;…&lt;/Root&gt;.</summary>
    Public Shared Function AttributeIDsXML(ByVal gintIDs As List(Of Integer), ByVal strDataSetName As String) As String
        ' Example: IDs {3, 7} with the name Statuses give a Statuses root holding two Data
        ' elements with ID attributes 3 and 7; an empty or Nothing list gives no Data elements.
        Using dts As New DataSet(strDataSetName)
            Dim dtb As DataTable = dts.Tables.Add("Data")
            ' As an attribute, each row serialises as an empty Data element carrying ID, not as a
            ' nested ID element.
            dtb.Columns.Add("ID", GetType(String)).ColumnMapping = MappingType.Attribute
            If gintIDs IsNot Nothing Then
                For Each intID As Integer In gintIDs
                    dtb.Rows.Add(CStr(intID))
                Next
            End If
            Return dts.GetXml
        End Using
    End Function

    ''' <summary>Parameters of the dated lists: the range, the status and building lists as XML and the user.</summary>
    Private Shared Function DatedListParameters(ByVal gintStatuses As List(Of Integer), ByVal gintBuildings As List(Of Integer)) As SqlParameterCollection
        Dim prm As SqlParameterCollection = ParameterCollection()
        ' Both bounds come from GetTodayOffSet; the end adds 1439 minutes, one minute short of a
        ' day, so it stops at the last minute of that day.
        prm.Add("@StartDate", SqlDbType.DateTime).Value = Functions.GetTodayOffSet().AddDays(-ThruTodayDays)
        prm.Add("@EndDate", SqlDbType.DateTime).Value = Functions.GetTodayOffSet().AddMinutes(1439)
        ' A Nothing list becomes an empty one, so the procedure always gets an XML value rather
        ' than NULL; these lists go through Functions.GetIDsXML as typed XML, while CheckReminders
        ' and CheckWebRequests send AttributeIDsXML text.
        prm.Add("@StatusList", SqlDbType.Xml).Value = Functions.GetIDsXML(If(gintStatuses, New List(Of Integer)), "Statuses")
        prm.Add("@BuildingList", SqlDbType.Xml).Value = Functions.GetIDsXML(If(gintBuildings, New List(Of Integer)), "Buildings")
        prm.Add("@UserID", SqlDbType.Int).Value = CurrentUserID
        Return prm
    End Function

    Public Shared Sub CheckNotifications()
        Dim prm As SqlParameterCollection = ParameterCollection()
        prm.Add("@UserID", SqlDbType.Int).Value = CurrentUserID
        ' Only the user ID is sent, so no filter list or date range affects this result.
        NotificationsExist = RowsExist("tellera_RES_Notifications", prm)
    End Sub

    Public Shared Sub CheckCourseUpdates()
        Dim prm As SqlParameterCollection = ParameterCollection()
        prm.Add("@DomainID", SqlDbType.Int).Value = CurrentDomainID
        ' Filtered by the current domain, not by the user.
        CourseUpdatesExist = RowsExist("tellera_CAM_List_DomainTermCourseUpdates", prm)
    End Sub

    Public Shared Sub CheckReminders()
        Dim prm As SqlParameterCollection = ParameterCollection()
        ' NavigatorMode is always 0 here; the date bounds are the same as those of
        ' DatedListParameters.
        prm.Add("@NavigatorMode", SqlDbType.Bit).Value = 0
        prm.Add("@StartDate", SqlDbType.DateTime).Value = Functions.GetTodayOffSet().AddDays(-ThruTodayDays)
        prm.Add("@EndDate", SqlDbType.DateTime).Value = Functions.GetTodayOffSet().AddMinutes(1439)
        prm.Add("@ResponsibleUserList", SqlDbType.NText).Value = AttributeIDsXML(ResponsibleUsers, "ResponsibleUsers")
        ' Runs without RowsExist because the rows must be filtered after loading and before they
        ' are counted.
        Dim dac As New DataAccessComponent
        Try
            Dim dvw As DataView = dac.Retrieve("tellera_RES_Reminders", prm)
            ' The filter changes the view's Count but not the table, so a list whose every
            ' reminder is cancelled counts as empty.
            If HideCancelledReminders AndAlso dvw.Table.Columns.Contains("Deleted") Then dvw.RowFilter = "Deleted = 0"
            RemindersExist = dvw.Count > 0
        Finally
            dac.Dispose()
        End Try
    End Sub

    Public Shared Sub CheckWebReservations()
        WebReservationsExist = RowsExist("tellera_RES_WebReservations", DatedListParameters(WebReservationsStatuses, WebReservationsBuildings))
    End Sub

    Public Shared Sub CheckWebRequests()
        Dim prm As SqlParameterCollection = ParameterCollection()
        ' Sent as NVarChar text, with no date range or user, unlike the dated lists.
        prm.Add("@StatusList", SqlDbType.NVarChar).Value = AttributeIDsXML(WebRequestStatuses, "Statuses")
        prm.Add("@BuildingList", SqlDbType.NVarChar).Value = AttributeIDsXML(WebRequestBuildings, "Buildings")
        WebRequestsExist = RowsExist("tellera_COM_List_WebRequests", prm)
    End Sub

    Public Shared Sub CheckWaitList()
        WaitListExist = RowsExist("tellera_RES_WaitList", DatedListParameters(WaitListStatuses, WaitListBuildings))
    End Sub

    Public Shared Sub CheckReconfirmDates()
        ReconfirmDatesExist = RowsExist("tellera_RES_ReconfirmDates", DatedListParameters(ReconfirmDatesStatuses, ReconfirmDatesBuildings))
    End Sub

    Public Shared Sub CheckBuildingHoursExceptions()
        BuildingHoursExceptionsExist = RowsExist("tellera_RES_BuildingHoursExceptions", DatedListParameters(BuildingHoursExceptionsStatuses, BuildingHoursExceptionsBuildings))
    End Sub

    ''' <summary>Runs the checks whose flags are set and notes the time; blnClear first clears every result.</summary>
    Public Shared Sub CheckDashboardItems(ByVal blnClear As Boolean)
        ' Clearing first makes the flags of disabled checks read False; without it they keep their
        ' last result.
        If blnClear Then ClearDashboardItems()
        ' The checks run one after another in this fixed order; an exception from any of them
        ' stops the rest and skips the timestamp below.
        If NotificationCheck Then CheckNotifications()
        If CourseUpdatesCheck Then CheckCourseUpdates()
        If RemindersCheck Then CheckReminders()
        If WebReservationsCheck Then CheckWebReservations()
        If WebRequestsCheck Then CheckWebRequests()
        If WaitListCheck Then CheckWaitList()
        If ReconfirmDatesCheck Then CheckReconfirmDates()
        If BuildingHoursExceptionsCheck Then CheckBuildingHoursExceptions()
        LastNotificationsAndRemindersCheck = Functions.GetNowOffSet()
    End Sub

    ''' <summary>
    ''' Resets results only; the Check flags, filter lists and LastNotificationsAndRemindersCheck
    ''' stay as they are.
    ''' </summary>
    Public Shared Sub ClearDashboardItems()
        NotificationsExist = False
        CourseUpdatesExist = False
        RemindersExist = False
        WebReservationsExist = False
        WebRequestsExist = False
        WaitListExist = False
        ReconfirmDatesExist = False
        BuildingHoursExceptionsExist = False
    End Sub

End Class
