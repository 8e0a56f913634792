' Extends the User partial class with lookups of the user's recently used items, with permission
' checks and with login helpers. Each database method creates its own DataAccessComponent, adds
' parameters, runs a stored procedure or query and disposes the component before returning. The
' list methods turn an in-memory collection (astcBookings, astcReservations, gstcCourses,
' astcServiceOrders) into an XML document of Data rows and pass it to a stored procedure,
' returning the resulting view. GetSecurityProcesses fills gintSecurityProcesses, which
' SecurityAccess reads, so for a non-Super user it has to run before SecurityAccess can grant
' anything; it also clears dashboard settings the user has no rights to. The Login overloads all
' lead into a three-argument Login, and IsLoggedIn checks the stored TaskID against sTask.
Imports System.Web
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports TELLERA.Common.Data
Imports System.DirectoryServices.Protocols

Partial Public Class User
    Implements IDisposable

    ''' <summary>
    ''' Looks up the latest ID of the given OpenType for the current user through
    ''' tellera_RES_GetLastID. When no row comes back the sentinel -9999 is returned, so callers
    ''' must test for that value rather than for zero; otherwise the first row's ID column is
    ''' converted to Integer.
    ''' </summary>
    Private Function GetLastID(ByVal intType As OpenType) As Integer

        Dim objDB As New DataAccessComponent()
        Dim objParameters As SqlParameterCollection
        Dim dvData As DataView
        Dim id As Integer = -9999

        objParameters = objDB.ParameterCollection()
        objParameters.Add("@Type", SqlDbType.Int).Value = intType
        ' The user comes from TELLERAUser.Name, not from this instance's fields, so the lookup
        ' follows whichever user TELLERAUser currently holds.
        objParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

        dvData = objDB.Retrieve("tellera_RES_GetLastID", objParameters)
        ' The view is read after the component is disposed; a DataView holds its rows in memory,
        ' so they stay readable without the component.
        objDB.Dispose()

        If dvData.Count = 0 Then

            dvData.Dispose()
            dvData = Nothing

            Return id

        Else

            ' Only the first row is read and any further rows are ignored.
            id = CType(dvData(0)("ID"), Integer)

            dvData.Dispose()
            dvData = Nothing

            Return id

        End If

    End Function

    ''' <summary>
    ''' Works like GetLastID but is keyed by domain term and reads the CRN column; String.Empty is
    ''' the no-result value, so an empty string means no course was found.
    ''' </summary>
    Public Function GetLastCourseCRN(ByVal intDomainTermID As Integer) As String

        Dim objDB As New DataAccessComponent()
        Dim objParameters As SqlParameterCollection
        Dim dvData As DataView
        Dim strCRN As String = [String].Empty

        objParameters = objDB.ParameterCollection()
        objParameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
        objParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

        dvData = objDB.Retrieve("tellera_RES_GetLastCRN", objParameters)
        objDB.Dispose()

        If dvData.Count = 0 Then

            dvData.Dispose()
            dvData = Nothing

            Return strCRN

        Else

            strCRN = CType(dvData(0)("CRN"), String)

            dvData.Dispose()
            dvData = Nothing

            Return strCRN

        End If

    End Function

    ''' <summary>
    ''' Sends the astcBookings collection to tellera_RES_GetLastBookings as XML and returns the view
    ''' Retrieve builds, with "Date DESC" passed as its second argument.
    ''' </summary>
    Public Function GetBookings() As DataView

        Dim objDB As New DataAccessComponent()
        Dim objParameters As SqlParameterCollection
        Dim dstData As New DataSet("Bookings")
        Dim dvData As DataView
        Dim drwData As DataRow
        Dim stcItem As ReservationItem

        objParameters = objDB.ParameterCollection()
        dstData.Tables.Add("Data")
        ' Both columns are strings mapped as attributes, so GetXml writes each row as one Data
        ' element carrying ID and Date attributes inside the Bookings root rather than as child
        ' elements.
        dstData.Tables("Data").Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        dstData.Tables("Data").Columns.Add("Date", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        ' An empty collection still yields an XML document, just with no Data rows. If
        ' astcBookings is Nothing, For Each throws.
        For Each stcItem In astcBookings

            drwData = dstData.Tables("Data").NewRow()
            drwData("ID") = stcItem.ID
            ' Builds month/day/year from separate integers with no zero padding and no time part,
            ' so month 3 and day 7 give a string starting "3/7/", whatever the current culture is.
            drwData("Date") = CStr(DateAndTime.Month(stcItem.Date)) & "/" & CStr(DateAndTime.Day(stcItem.Date)) & "/" & CStr(DateAndTime.Year(stcItem.Date))
            dstData.Tables("Data").Rows.Add(drwData)

        Next

        ' The list is sent as NVarChar text; GetCourses sends its list as SqlDbType.Xml instead.
        objParameters.Add("@BookingList", SqlDbType.NVarChar).Value = dstData.GetXml()
        dvData = objDB.Retrieve("tellera_RES_GetLastBookings", "Date DESC", objParameters)

        ' Disposing the component here does not empty dvData, which goes back to the caller.
        objDB.Dispose()
        objDB = Nothing
        objParameters = Nothing
        drwData = Nothing
        stcItem = Nothing

        Return dvData

    End Function

    Public Function GetReservations() As DataView

        Dim objDB As New DataAccessComponent()
        Dim objParameters As SqlParameterCollection
        Dim dstData As New DataSet("Reservations")
        Dim dvData As DataView
        Dim drwData As DataRow
        Dim stcItem As ReservationItem

        objParameters = objDB.ParameterCollection()
        dstData.Tables.Add("Data")
        dstData.Tables("Data").Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        dstData.Tables("Data").Columns.Add("Date", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        For Each stcItem In astcReservations

            drwData = dstData.Tables("Data").NewRow()
            drwData("ID") = stcItem.ID
            drwData("Date") = CStr(DateAndTime.Month(stcItem.Date)) & "/" & CStr(DateAndTime.Day(stcItem.Date)) & "/" & CStr(DateAndTime.Year(stcItem.Date))
            dstData.Tables("Data").Rows.Add(drwData)

        Next

        objParameters.Add("@ReservationList", SqlDbType.NVarChar).Value = dstData.GetXml()
        dvData = objDB.Retrieve("tellera_RES_GetLastReservations", "Date DESC", objParameters)

        objDB.Dispose()
        objDB = Nothing
        objParameters = Nothing
        drwData = Nothing
        stcItem = Nothing

        Return dvData

    End Function

    ''' <summary>
    ''' Differs from the ID-based lists in keying each row by CRN, adding the domain term as a
    ''' second parameter, and typing the list as XML rather than NVarChar.
    ''' </summary>
    Public Function GetCourses(ByVal intDomainTermID As Integer) As DataView

        Dim objDB As New DataAccessComponent()
        Dim objParameters As SqlParameterCollection
        Dim dstData As New DataSet("Courses")
        Dim dvData As DataView
        Dim drwData As DataRow
        Dim stcItem As CourseItem

        objParameters = objDB.ParameterCollection()
        dstData.Tables.Add("Data")
        dstData.Tables("Data").Columns.Add("CRN", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        dstData.Tables("Data").Columns.Add("Date", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        For Each stcItem In gstcCourses

            drwData = dstData.Tables("Data").NewRow()
            drwData("CRN") = stcItem.CRN
            drwData("Date") = CStr(DateAndTime.Month(stcItem.Date)) & "/" & CStr(DateAndTime.Day(stcItem.Date)) & "/" & CStr(DateAndTime.Year(stcItem.Date))
            dstData.Tables("Data").Rows.Add(drwData)

        Next

        objParameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
        ' SqlDbType.Xml makes the server receive a typed XML value built from the same GetXml
        ' string the other lists send as text.
        objParameters.Add("@CRNList", SqlDbType.Xml).Value = dstData.GetXml()
        dvData = objDB.Retrieve("tellera_RES_GetLastCourses", "Date DESC", objParameters)

        objDB.Dispose()
        objDB = Nothing
        objParameters = Nothing
        drwData = Nothing
        stcItem = Nothing

        Return dvData

    End Function

    ''' <summary>
    ''' Super users pass every check without looking at gintSecurityProcesses; any other user passes
    ''' only for a process already present in that list, which GetSecurityProcesses fills.
    ''' </summary>
    Public Function SecurityAccess(ByVal intSecurityProcess As Constants.SecurityProcess) As Boolean

        If Me.stcUser.Type = Constants.UserType.Super Then

            Return True

        Else

            Return gintSecurityProcesses.Contains(intSecurityProcess)

        End If

    End Function

    Public Function GetServiceOrders() As DataView

        Dim objDB As New DataAccessComponent()
        Dim objParameters As SqlParameterCollection
        Dim dstData As New DataSet("ServiceOrders")
        Dim dvData As DataView
        Dim drwData As DataRow
        ' Service orders are held as ReservationItem values, the same structure the bookings and
        ' reservations use.
        Dim stcItem As ReservationItem

        objParameters = objDB.ParameterCollection()
        dstData.Tables.Add("Data")
        dstData.Tables("Data").Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        dstData.Tables("Data").Columns.Add("Date", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        For Each stcItem In astcServiceOrders

            drwData = dstData.Tables("Data").NewRow()
            drwData("ID") = stcItem.ID
            drwData("Date") = CStr(DateAndTime.Month(stcItem.Date)) & "/" & CStr(DateAndTime.Day(stcItem.Date)) & "/" & CStr(DateAndTime.Year(stcItem.Date))
            dstData.Tables("Data").Rows.Add(drwData)

        Next

        objParameters.Add("@ServiceOrderList", SqlDbType.NVarChar).Value = dstData.GetXml()
        dvData = objDB.Retrieve("tellera_RES_GetLastServiceOrders", "Date DESC", objParameters)

        objDB.Dispose()
        objDB = Nothing
        objParameters = Nothing
        drwData = Nothing
        stcItem = Nothing

        Return dvData

    End Function

    ''' <summary>
    ''' Reads every ProcessID linked to this user's ID in tblUserProcess. Each ID is added to the
    ''' caller's gintProcesses, but only IDs named in the Select Case go into gintSecurityProcesses,
    ''' the list SecurityAccess checks; an ID outside that list reaches the caller yet never grants
    ''' access through SecurityAccess. Neither list is cleared first, so a second call adds the same
    ''' IDs again.
    ''' </summary>
    Public Sub GetSecurityProcesses(ByRef gintProcesses As List(Of Constants.SecurityProcess))

        Dim objDB As New DataAccessComponent()
        Dim drData As DataTableReader
        Dim stcProcess As Constants.SecurityProcess

        ' The query has no ORDER BY, so both lists follow whatever row order the server returns.
        drData = objDB.ExecuteReader("SELECT ProcessID FROM tblUserProcess WHERE UserID = " & Me.ID)

        Do While drData.Read()

            ' The integer is cast straight to the enum; a number with no matching member still
            ' converts but then matches no Case and only reaches gintProcesses.
            stcProcess = CType(drData("ProcessID"), Constants.SecurityProcess)

            Select Case stcProcess

                Case Constants.SecurityProcess.AdminSecurityUsersEntities, _
                    Constants.SecurityProcess.AdminSecurityGroupsEntities, _
                    Constants.SecurityProcess.AdminSecurityUserLimit, _
                    Constants.SecurityProcess.AdminBuildingsRoomsEntities, _
                    Constants.SecurityProcess.AdminScheduleSessionsEntities, _
                    Constants.SecurityProcess.AdminRoomCategoriesEntities, _
                    Constants.SecurityProcess.AdminSchoolsEntities, _
                    Constants.SecurityProcess.AdminStateList, _
                    Constants.SecurityProcess.AdminRapidListBox, _
                    Constants.SecurityProcess.AdminHolidaysEntities, _
                    Constants.SecurityProcess.AdminDatabaseAdminBackup, _
                    Constants.SecurityProcess.AdminDatabaseAdminRestore, _
                    Constants.SecurityProcess.AdminDatabaseAdminConfig, _
                    Constants.SecurityProcess.AdminDatabaseAdminView, _
                    Constants.SecurityProcess.AdminSecurityPassword, _
                    Constants.SecurityProcess.AdminSpaceCommitteeReviewerAFM, _
                    Constants.SecurityProcess.AdminSpaceCommitteeReviewerFPP, _
                    Constants.SecurityProcess.AdminSpaceCommitteeReviewerSPC, _
                    Constants.SecurityProcess.RoomsInventoryLoading, _
                    Constants.SecurityProcess.RoomsInventoryView, _
                    Constants.SecurityProcess.FacultyLoading, _
                    Constants.SecurityProcess.FacultyView, _
                    Constants.SecurityProcess.FacultyRoomsLoading, _
                    Constants.SecurityProcess.FacultyRoomsView, _
                    Constants.SecurityProcess.FacultyRoomsApproveDeny, _
                    Constants.SecurityProcess.ReportsAccess, _
                    Constants.SecurityProcess.ReportsRaw, _
                    Constants.SecurityProcess.ReportsDisputed, _
                    Constants.SecurityProcess.ReportsErrors, _
                    Constants.SecurityProcess.ReportsMASSFM, _
                    Constants.SecurityProcess.ReportsMASSFPP, _
                    Constants.SecurityProcess.ReportsMASSSPC, _
                    Constants.SecurityProcess.ReportsReconfirm, _
                    Constants.SecurityProcess.ReportsDeniedAFM, _
                    Constants.SecurityProcess.ReportsDeniedFPP, _
                    Constants.SecurityProcess.ReportsDeniedSPC, _
                    Constants.SecurityProcess.ReportsPartial, _
                    Constants.SecurityProcess.ReportsLocationsWITS, _
                    Constants.SecurityProcess.ReportsPartialOccupancy, _
                    Constants.SecurityProcess.ReportsRequestInProgressModified, _
                    Constants.SecurityProcess.ReportsUtilizartionByDepartment, _
                    Constants.SecurityProcess.SpaceCommitteeReviewAccess, _
                    Constants.SecurityProcess.SpaceCommitteeReviewViewOnly, _
                    Constants.SecurityProcess.SpaceCommitteeReviewFunctionsPathYear3, _
                    Constants.SecurityProcess.SpaceCommitteeReviewFunctionsPathYear4, _
                    Constants.SecurityProcess.SpaceCommitteeReviewFunctionsPathSPC, _
                    Constants.SecurityProcess.SpaceCommitteeReviewFunctionsPathOnling, _
                    Constants.SecurityProcess.Reserve, _
                    Constants.SecurityProcess.Confirm, _
                    Constants.SecurityProcess.Cancel, _
                    Constants.SecurityProcess.Delete, _
                    Constants.SecurityProcess.EditAllRequests, _
                    Constants.SecurityProcess.AdminSecurityGroupEntitySecurityFunctionsModule, _
                    Constants.SecurityProcess.AdminRoomDataElementTypesEntities, _
                    Constants.SecurityProcess.AdminRoomDataElementsEntities, _
                    Constants.SecurityProcess.AdminULUAreasEntities, _
                    Constants.SecurityProcess.AdminRoomCategoryCodesEntities, _
                    Constants.SecurityProcess.AdminSchedulingCommitteeFunctionsEntity, _
                    Constants.SecurityProcess.AdminRoomTypeEntity, _
                    Constants.SecurityProcess.AdminAdministrativeOwnersEntity, _
                    Constants.SecurityProcess.AdminScheduleCategoryEntity, _
                    Constants.SecurityProcess.AdminSchedulingCommitteeFunctions, _
                    Constants.SecurityProcess.AdminPostingText, _
                    Constants.SecurityProcess.AdminHoursOfOperationEntity, _
                    Constants.SecurityProcess.AdminBusinessFunctionsEntity, _
                    Constants.SecurityProcess.AdminPaceAsNonDefault, _
                    Constants.SecurityProcess.AdminSecurityGroupEntityFacultyFacilities, _
                    Constants.SecurityProcess.AdminFacultyFacilitiesStaffContact, _
                    Constants.SecurityProcess.RoomsInventoryLoadingCensus, _
                    Constants.SecurityProcess.AdminSecurityDefaultProfiles
                    ' Reads the column again instead of reusing stcProcess; the value is the same.
                    gintSecurityProcesses.Add(CType(drData("ProcessID"), Constants.SecurityProcess))
            End Select

            ' Runs for every row, whether or not the Select Case matched.
            gintProcesses.Add(CType(drData("ProcessID"), Constants.SecurityProcess))

        Loop

        drData.Close()

        ' These checks come after the loop so SecurityAccess sees the processes just added; for a
        ' Super user every check passes and nothing is cleared. Assigning Nothing gives each
        ' TELLERAUser property its type's default value, and only TELLERAUser is changed, not this
        ' instance.
        If SecurityAccess(Constants.SecurityProcess.FacultyView) = False Then TELLERAUser.DashboardShowReminders = Nothing
        If SecurityAccess(Constants.SecurityProcess.SpaceCommitteeReviewAccess) = False Then
            TELLERAUser.DashboardShowWebReservations = Nothing
            TELLERAUser.WebReservationsDisplayType = Nothing
            TELLERAUser.DashboardShowWebRequests = Nothing
            TELLERAUser.WebRequestsDisplayType = Nothing
        End If
        ' Without FacultyRoomsView both wait-list dashboard settings are reset.
        If SecurityAccess(Constants.SecurityProcess.FacultyRoomsView) = False Then
            TELLERAUser.DashboardShowWaitList = Nothing
            TELLERAUser.WaitListDisplayType = Nothing
        End If
        If SecurityAccess(Constants.SecurityProcess.FacultyLoading) = False Then
            TELLERAUser.DashboardShowReconfirmDates = Nothing
            TELLERAUser.ReconfirmDatesDisplayType = Nothing
        End If
        ' Building hours exceptions follow the AdminHoursOfOperationEntity right rather than a
        ' reports right.
        If SecurityAccess(Constants.SecurityProcess.AdminHoursOfOperationEntity) = False Then
            TELLERAUser.DashboardShowBuildingHoursExceptions = Nothing
            TELLERAUser.BuildingHoursExceptionsDisplayType = Nothing
        End If
        ' Lacking Cancel resets the booking auto-adjust option in the navigator.
        If SecurityAccess(Constants.SecurityProcess.Cancel) = False Then
            TELLERAUser.NavigatorBookingEditAutoAdjustReservedTime = Nothing
        End If

        objDB.Dispose()
        objDB = Nothing
        drData = Nothing

    End Sub

    ''' <summary>
    ''' Returns True without touching the database when the user limit is 9999 or more, or when
    ''' OBBEVODomain is set. Otherwise the user counts as logged in only while an sTask row with the
    ''' stored TaskID exists.
    ''' </summary>
    Public Function IsLoggedIn() As Boolean

        If TELLERASettings.UserLimit >= 9999 Then

            Return True
        End If


        If DataAccessComponent.OBBEVODomain Then
            Return True
        End If

        Dim objDB As DataAccessComponent
        Dim drData As DataTableReader
        ' Starts False, so it stays False whenever the query finds no matching task.
        Dim blnLoggedIn As Boolean

        objDB = New DataAccessComponent()

        ' Only whether a row exists matters; the returned ID is never read.
        drData = objDB.ExecuteReader("SELECT T.ID FROM sTask AS T WHERE T.ID = " & stcUser.TaskID)

        If drData.Read() = True Then

            blnLoggedIn = True

        End If

        drData.Close()

        objDB.Dispose()

        Return blnLoggedIn

    End Function

    ''' <summary>
    ''' Repeats the login with the user name and password held in stcUser, going through the
    ''' two-string overload, so the third argument is False.
    ''' </summary>
    Public Sub ReLogin()

        Me.Login(Me.stcUser.UserName, Me.stcUser.Password)

    End Sub

#Region "Overloads"

    ''' <summary>
    ''' Passes String.Empty as the password together with blnIA to the three-argument Login.
    ''' </summary>
    Public Sub Login(ByVal strUserName As String, ByVal blnIA As Boolean)

        Me.Login(strUserName, String.Empty, blnIA)

    End Sub

    ''' <summary>
    ''' Fixes the third argument to False; ReLogin goes through this overload.
    ''' </summary>
    Public Sub Login(ByVal strUserName As String, ByVal strPassword As String)

        Me.Login(strUserName, strPassword, False)

    End Sub

#End Region

    ''' <summary>
    ''' Hands the credentials to DataAccessComponent.LoginAppFacade and returns its string and
    ''' DateTime pair as is; no state of this User is changed here.
    ''' </summary>
    Public Function LoginAppFacade(ByVal strUserName As String, ByVal strPassword As String) As Tuple(Of String, DateTime)
        Dim objdb As New DataAccessComponent()

        Dim tplResult As Tuple(Of String, DateTime) = objdb.LoginAppFacade(strUserName, strPassword)
        ' The component is disposed before returning; the tuple is a separate object and stays
        ' usable.
        objdb.Dispose()

        Return tplResult

    End Function

End Class
