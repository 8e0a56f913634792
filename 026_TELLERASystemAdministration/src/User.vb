' Models one user account for administration: it loads the account row and its assignment lists
' from the database, checks edits, and writes them back through stored procedures. Scalar values
' live in the private stcUser structure behind plain properties. Statuses, queries, buildings,
' rooms, categories and security processes are DataViews whose rows carry ID, Selected and
' OriginalValue columns. Save writes the main record first, because a new user only gets its ID
' from that call. It then writes just the list rows whose Selected differs from OriginalValue,
' runs a post-processing procedure and stores one option row. Load, Save and Delete each create
' the shared dac field, and the private save helpers rely on Save having set it.
Option Explicit On

Imports TELLERA.Common
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals

Public Class User
    Inherits Common.BaseObjects.TELLERAObject

#Region "Private Member Variables"

    ''' <summary>
    ''' Single backing store for every value the properties expose. Department and Template are
    ''' display text filled only by Load and never sent back by Save. The DataView members are lists
    ''' whose Selected and OriginalValue columns decide which rows the save helpers write.
    ''' </summary>
    Private Structure stcUser
        Dim UserNameInternal As String
        Dim UserName As String
        Dim ReportFooterInitials As String
        Dim Title As String
        Dim Password As String
        Dim Phone As String
        Dim Fax As String
        Dim EmailAddress As String
        Dim DepartmentID As Integer
        Dim DefaultBuildingID As Integer
        ''' <summary>
        ''' Set only by Load, which substitutes None when the column is null; Save never sends it.
        ''' </summary>
        Dim DefaultBuildingType As Constants.BuildingViewType
        Dim DefaultStatusID As Integer
        Dim DefaultReservationSourceID As Integer
        Dim Type As Constants.UserType
        Dim TemplateID As Integer
        Dim EventCoordinator As Boolean
        Dim Salesperson As Boolean
        Dim Notes As String
        Dim TimeZoneID As Integer
        Dim DefaultEventName As String
        Dim DefaultEventTypeID As Integer
        Dim DefaultStartTime As DateTime
        Dim DefaultEndTime As DateTime
        ''' <summary>
        ''' Filled by Load only; the constructor leaves it Nothing.
        ''' </summary>
        Dim Categories As DataView
        Dim SecurityProcesses As DataView
        Dim Buildings As DataView
        ''' <summary>
        ''' Left Nothing until LoadRooms runs, so room assignments are fetched only when first
        ''' needed.
        ''' </summary>
        Dim Rooms As DataView
        Dim Statuses As DataView
        Dim Queries As DataView
        Dim DefineEditResourcesPro As Boolean
        Dim NetworkID As String
        Dim ExternalReference As String
        Dim Department As String
        Dim Template As String
        Dim AcademicType As Constants.AcademicType
        Dim AcademicUnitID As Integer
        Dim AcademicTemplateID As Integer
        Dim DomainID As Integer
    End Structure

    ''' <summary>
    ''' A structure is a value type, so each User instance owns its own set of these fields.
    ''' </summary>
    Private stcCurrentUser As New stcUser
    ''' <summary>
    ''' Connection wrapper created anew by Load, Save and Delete and disposed at their end. The save
    ''' helpers and ProcessUser use it without creating one, so they can only run from inside Save.
    ''' </summary>
    Private dac As Common.DataAccessComponent
    ''' <summary>
    ''' When True, Save treats every selected list row as new for the record it has just written;
    ''' see the copy block in Save.
    ''' </summary>
    Private blnCopy As Boolean
#End Region

#Region "Public Properties"

#Region "stcCurrentUser Properties"

    Public Property UserNameInternal() As String
        Get
            Return stcCurrentUser.UserNameInternal
        End Get
        Set(ByVal Value As String)
            stcCurrentUser.UserNameInternal = Value
        End Set
    End Property
    Public Property UserName() As String
        Get
            Return stcCurrentUser.UserName
        End Get
        Set(ByVal Value As String)
            stcCurrentUser.UserName = Value
        End Set
    End Property
    Public Property ReportFooterInitials() As String
        Get
            Return stcCurrentUser.ReportFooterInitials
        End Get
        Set(ByVal Value As String)
            stcCurrentUser.ReportFooterInitials = Value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return stcCurrentUser.Title
        End Get
        Set(ByVal Value As String)
            stcCurrentUser.Title = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds the plain value: Load decrypts the stored column, and Save and Validated encrypt it
    ''' again before use.
    ''' </summary>
    Public Property Password() As String
        Get
            Return stcCurrentUser.Password
        End Get
        Set(ByVal Value As String)
            stcCurrentUser.Password = Value
        End Set
    End Property
    Public Property Phone() As String
        Get
            Return stcCurrentUser.Phone
        End Get
        Set(ByVal Value As String)
            stcCurrentUser.Phone = Value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return stcCurrentUser.Fax
        End Get
        Set(ByVal Value As String)
            stcCurrentUser.Fax = Value
        End Set
    End Property
    Public Property EmailAddress() As String
        Get
            Return stcCurrentUser.EmailAddress
        End Get
        Set(ByVal Value As String)
            stcCurrentUser.EmailAddress = Value
        End Set
    End Property
    Public Property DepartmentID() As Integer
        Get
            Return stcCurrentUser.DepartmentID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentUser.DepartmentID = Value
        End Set
    End Property
    Public Property DefaultBuildingID() As Integer
        Get
            Return stcCurrentUser.DefaultBuildingID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentUser.DefaultBuildingID = Value
        End Set
    End Property
    ''' <summary>
    ''' Only Load sets this, and Save does not write it back, so changes to the view type are not
    ''' persisted from here.
    ''' </summary>
    Public ReadOnly Property DefaultBuildingType() As Constants.BuildingViewType
        Get
            Return stcCurrentUser.DefaultBuildingType
        End Get
    End Property
    Public Property DefaultStatusID() As Integer
        Get
            Return stcCurrentUser.DefaultStatusID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentUser.DefaultStatusID = Value
        End Set
    End Property
    Public Property DefaultReservationSourceID() As Integer
        Get
            Return stcCurrentUser.DefaultReservationSourceID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentUser.DefaultReservationSourceID = Value
        End Set
    End Property
    Public Property Type() As Constants.UserType
        Get
            Return stcCurrentUser.Type
        End Get
        Set(ByVal Value As Constants.UserType)
            stcCurrentUser.Type = Value
        End Set
    End Property
    Public Property TemplateID() As Integer
        Get
            Return stcCurrentUser.TemplateID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentUser.TemplateID = Value
        End Set
    End Property
    Public Property EventCoordinator() As Boolean
        Get
            Return stcCurrentUser.EventCoordinator
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentUser.EventCoordinator = Value
        End Set
    End Property
    Public Property Salesperson() As Boolean
        Get
            Return stcCurrentUser.Salesperson
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentUser.Salesperson = Value
        End Set
    End Property
    Public Property Notes() As String
        Get
            Return stcCurrentUser.Notes
        End Get
        Set(ByVal Value As String)
            stcCurrentUser.Notes = Value
        End Set
    End Property
    Public Property TimeZoneID() As Integer
        Get
            Return stcCurrentUser.TimeZoneID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentUser.TimeZoneID = Value
        End Set
    End Property
    Public Property DefaultEventName() As String
        Get
            Return stcCurrentUser.DefaultEventName
        End Get
        Set(ByVal Value As String)
            stcCurrentUser.DefaultEventName = Value
        End Set
    End Property
    Public Property DefaultEventTypeID() As Integer
        Get
            Return stcCurrentUser.DefaultEventTypeID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentUser.DefaultEventTypeID = Value
        End Set
    End Property
    ''' <summary>
    ''' Stays at the default DateTime unless Load finds a stored start or end that differs from the
    ''' fixed tick value; Save sends it only when it is not the default.
    ''' </summary>
    Public Property DefaultStartTime() As DateTime
        Get
            Return stcCurrentUser.DefaultStartTime
        End Get
        Set(ByVal Value As DateTime)
            stcCurrentUser.DefaultStartTime = Value
        End Set
    End Property
    Public Property DefaultEndTime() As DateTime
        Get
            Return stcCurrentUser.DefaultEndTime
        End Get
        Set(ByVal Value As DateTime)
            stcCurrentUser.DefaultEndTime = Value
        End Set
    End Property
    ''' <summary>
    ''' We Have A Child Object For This Property
    ''' </summary>
    Public Property Categories() As DataView
        Get
            Return stcCurrentUser.Categories
        End Get
        Set(ByVal Value As DataView)
            stcCurrentUser.Categories = Value
        End Set
    End Property
    ''' <summary>
    ''' We Have A Child Object For This Property
    ''' </summary>
    Public Property Statuses() As DataView
        Get
            Return stcCurrentUser.Statuses
        End Get
        Set(ByVal Value As DataView)
            stcCurrentUser.Statuses = Value
        End Set
    End Property
    ''' <summary>
    ''' We Have A Child Object For This Property
    ''' </summary>
    Public Property Rooms() As DataView
        Get
            ' Reading Rooms triggers the lazy fetch, so callers, including the check in Save, get
            ' a loaded view rather than Nothing unless List.Rooms itself returns Nothing.
            LoadRooms()
            Return stcCurrentUser.Rooms
        End Get
        Set(ByVal Value As DataView)
            stcCurrentUser.Rooms = Value
        End Set
    End Property
    ''' <summary>
    ''' We Have A Child Object For This Property
    ''' </summary>
    Public Property Queries() As DataView
        Get
            Return stcCurrentUser.Queries
        End Get
        Set(ByVal Value As DataView)
            stcCurrentUser.Queries = Value
        End Set
    End Property
    ''' <summary>
    ''' We Have A Child Object For This Property
    ''' </summary>
    Public Property SecurityProcesses() As DataView
        Get
            Return stcCurrentUser.SecurityProcesses
        End Get
        Set(ByVal Value As DataView)
            stcCurrentUser.SecurityProcesses = Value
        End Set
    End Property
    ''' <summary>
    ''' We Have A Child Object For This Property
    ''' </summary>
    Public Property Buildings() As DataView
        Get
            Return stcCurrentUser.Buildings
        End Get
        Set(ByVal Value As DataView)
            stcCurrentUser.Buildings = Value
        End Set
    End Property
    Public Property DefineEditResourcesPro() As Boolean
        Get
            Return stcCurrentUser.DefineEditResourcesPro
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentUser.DefineEditResourcesPro = Value
        End Set
    End Property
    Public Property NetworkID() As String
        Get
            Return stcCurrentUser.NetworkID
        End Get
        Set(ByVal Value As String)
            stcCurrentUser.NetworkID = Value
        End Set
    End Property
    Public Property ExternalReference() As String
        Get
            Return stcCurrentUser.ExternalReference
        End Get
        Set(ByVal Value As String)
            stcCurrentUser.ExternalReference = Value
        End Set
    End Property
    ''' <summary>
    ''' Display text filled by Load; it is not refreshed when DepartmentID changes, and Save does
    ''' not send it.
    ''' </summary>
    Public ReadOnly Property Department() As String
        Get
            Return stcCurrentUser.Department
        End Get
    End Property
    ''' <summary>
    ''' Display text filled by Load; TemplateID is the value that Save writes.
    ''' </summary>
    Public ReadOnly Property Template() As String
        Get
            Return stcCurrentUser.Template
        End Get
    End Property
    Public Property AcademicType() As Constants.AcademicType
        Get
            Return stcCurrentUser.AcademicType
        End Get
        Set(ByVal Value As Constants.AcademicType)
            stcCurrentUser.AcademicType = Value
        End Set
    End Property
    Public Property AcademicUnitID() As Integer
        Get
            Return stcCurrentUser.AcademicUnitID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentUser.AcademicUnitID = Value
        End Set
    End Property
    Public Property AcademicTemplateID() As Integer
        Get
            Return stcCurrentUser.AcademicTemplateID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentUser.AcademicTemplateID = Value
        End Set
    End Property
    Public Property DomainID() As Integer
        Get
            Return stcCurrentUser.DomainID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentUser.DomainID = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Read only by Save, which then resets every list's OriginalValue to 0 so that all selected
    ''' rows are inserted for the saved ID.
    ''' </summary>
    Public Property Copy() As Boolean
        Get
            Return blnCopy
        End Get
        Set(ByVal Value As Boolean)
            blnCopy = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept outside the main record, in tblUserOptions under this option name. Load reads it, Save
    ''' updates or inserts it, and it stays False when no option row exists.
    ''' </summary>
    Public Property UseDefaultTimeZoneForAuditTimes As Boolean

#End Region

#Region "Private Functions"

    ''' <summary>
    ''' Writes only the security process rows the user changed. The filter keeps rows where Selected
    ''' differs from OriginalValue, and each remaining row costs one procedure call. Example: a row
    ''' loaded at 0 and ticked to 1 becomes an Add; a row loaded at 1 and cleared to 0 becomes a
    ''' Delete.
    ''' </summary>
    Private Sub SaveProcesses()

        Dim drv As DataRowView
        Dim prm As SqlClient.SqlParameterCollection

        ' The filter stays on the view after saving, which is why the copy block in Save clears
        ' every RowFilter before walking the rows.
        stcCurrentUser.SecurityProcesses.RowFilter = "OriginalValue <> Selected"

        prm = dac.ParameterCollection

        For Each drv In stcCurrentUser.SecurityProcesses
            ' One parameter collection is reused for every row, so it is emptied before each row's
            ' parameters are added.
            prm.Clear()
            ' Only Selected = 1 means assigned; every other changed value is sent as a Delete.
            If drv("Selected") = 1 Then
                prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
                prm.Add("@UserID", SqlDbType.Int).Value = ID
                prm.Add("@ProcessID", SqlDbType.Int).Value = drv("ID")
            Else
                prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
                prm.Add("@UserID", SqlDbType.Int).Value = ID
                prm.Add("@ProcessID", SqlDbType.Int).Value = drv("ID")
            End If
            dac.Execute("tellera_ADM_User_Edit_Processes", prm)
        Next

        prm = Nothing

    End Sub

    ''' <summary>
    ''' Same change-only pattern as SaveProcesses, applied to building assignments. Save calls it
    ''' only for non-template users.
    ''' </summary>
    Private Sub SaveBuildings()

        Dim drv As DataRowView
        Dim prm As SqlClient.SqlParameterCollection

        stcCurrentUser.Buildings.RowFilter = "OriginalValue <> Selected"

        prm = dac.ParameterCollection

        For Each drv In stcCurrentUser.Buildings
            prm.Clear()
            ' Selected = 1 adds the building link; any other changed value removes it.
            If drv("Selected") = 1 Then
                prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
                prm.Add("@UserID", SqlDbType.Int).Value = ID
                prm.Add("@BuildingID", SqlDbType.Int).Value = drv("ID")
            Else
                prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
                prm.Add("@UserID", SqlDbType.Int).Value = ID
                prm.Add("@BuildingID", SqlDbType.Int).Value = drv("ID")
            End If
            dac.Execute("tellera_ADM_User_Edit_Buildings", prm)
        Next

        prm = Nothing

    End Sub

#End Region

#Region "Public Functions"

    ''' <summary>
    ''' Builds an active user with the default building at -1. Statuses, queries, security processes
    ''' and buildings are fetched for the ID as it stands before any Load. Categories and Rooms are
    ''' left Nothing.
    ''' </summary>
    Public Sub New()

        MyBase.New("User", "tellera_ADM_User_Edit")

        Active = True
        stcCurrentUser.DefaultBuildingID = -1
        stcCurrentUser.Statuses = UserStatuses()
        stcCurrentUser.Queries = UserQueries()
        stcCurrentUser.SecurityProcesses = LocalList.UserSecurityProcesses(ID)
        stcCurrentUser.Buildings = UserBuildings()
        ' With a single configured time zone, the user starts on that zone instead of 0.
        If Not Variables.TELLERASettings.MultipleTimeZones Then TimeZoneID = Variables.TELLERASettings.SingleTimeZoneID

    End Sub


    ''' <summary>
    ''' Passes the object's Name as the type text that VerifyDelete shows.
    ''' </summary>
    Public Overrides Function Delete(ByVal intUserID As Integer) As Boolean

        Return Delete(intUserID, Name)

    End Function

    ''' <summary>
    ''' Runs blocking checks first, then asks for confirmation, adding a warning when reservations
    ''' refer to the user, then calls the edit procedure in Delete mode. Returns False when a check
    ''' fails or the user declines, and True after a row is removed. Throws when the procedure
    ''' reports zero rows.
    ''' </summary>
    Public Overloads Function Delete(ByVal intUserID As Integer, ByVal strType As String) As Boolean

        Dim prm As SqlClient.SqlParameterCollection
        Dim strVerify As String = String.Empty
        Dim blnReturnValue As Boolean

        ' The field is reassigned here, so any earlier connection it held is replaced; every exit
        ' below disposes this one.
        dac = New DataAccessComponent(True)

        prm = dac.ParameterCollection

        ErrorList.ErrorType = ErrorList.Type.Processing

        ' Each of these four checks adds to ErrorList when matching rows exist, and any one of
        ' them blocks the delete. They cover users that use this one as a template or academic
        ' template, public memorized reports it owns (narrowed by the extra filter), and reminders
        ' it is responsible for.
        CheckForRecords("tblUser", "TemplateID", intUserID, "User Template", "User(s)", ErrorList)

        CheckForRecords("tblUser", "AcademicTemplateID", intUserID, "Academic Template", "User(s)", ErrorList)

        CheckForRecords("tblReportSetup", "UserID", intUserID, "User", "Public Saved Report(s)", ErrorList, "Memorized <> 0 AND PublicRecord <> 0")

        CheckForRecords("tblTickler", "ResponsibleUserID", intUserID, "User", "Reminder(s)", ErrorList)

        ' Exit Function without a value returns False to the caller.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
            dac.Dispose()
            Exit Function
        End If

        ' These two counts do not block the delete; a nonzero total only adds a warning to the
        ' confirmation. Example: 3 reservations as coordinator plus 0 as salesperson gives 3 > 0,
        ' so the warning text is set.
        If CheckForRecords("tblReservation", "EventCoordID", intUserID) + CheckForRecords("tblReservation", "SalesRepID", intUserID) > 0 Then strVerify = "Deleting this User will delete ALL references to Event Coordinator and Salesperson for this User on existing Reservations."

        ' VerifyDelete is called even when strVerify is empty; declining disposes the connection
        ' and returns False.
        If Not VerifyDelete(strType, strVerify) Then dac.Dispose() : Exit Function

        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
        prm.Add("@ID", SqlDbType.Int).Value = intUserID

        ' Zero rows affected means nothing was deleted. The exception carries TELLERAException as
        ' its inner exception.
        If dac.Execute(Me.StoredProcedure, prm) = 0 Then dac.Dispose() : Throw New Exception("Delete operation failed.", Variables.TELLERAException)

        dac.Dispose()
        dac = Nothing
        prm = Nothing
        blnReturnValue = True

        Return blnReturnValue

    End Function

    ''' <summary>
    ''' Fills the object from the record that the edit procedure returns in Load mode, and keeps the
    ''' procedure's result schema in Columns for Validated. It then reloads the child lists for the
    ''' loaded ID and reads the audit time-zone option. If no row comes back, the fields keep their
    ''' earlier values but the lists are still refetched.
    ''' </summary>
    Public Overrides Sub Load(ByVal intUserID As Integer)

        Dim prm As SqlClient.SqlParameterCollection
        Dim dtr As DataTableReader

        dac = New DataAccessComponent(True)
        prm = dac.ParameterCollection

        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Load
        prm.Add("@ID", SqlDbType.Int).Value = intUserID

        dtr = dac.ExecuteReader(Me.StoredProcedure, prm)
        ' Columns supplies the AllowDBNull and ColumnSize values that Validated uses as required
        ' flags and length limits.
        Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, prm)

        If dtr.Read Then
            ' ID is set first because the child list loads further down are keyed on it.
            ID = CType(dtr("ID"), Integer)
            ' Nz supplies the given default for null columns. Columns read without Nz, such as
            ' DepartmentID, cannot be null here, because converting DBNull to Integer or Boolean
            ' throws.
            stcCurrentUser.UserNameInternal = CType(Nz(dtr("UserNameInternal"), String.Empty), String)
            stcCurrentUser.UserName = CType(Nz(dtr("UserName"), String.Empty), String)
            stcCurrentUser.ReportFooterInitials = CType(Nz(dtr("ReportFooterInitials"), String.Empty), String)
            stcCurrentUser.Title = CType(Nz(dtr("Title"), String.Empty), String)
            ' The column holds encrypted text; the property keeps the decrypted form.
            stcCurrentUser.Password = CType(Decrypt(CType(Nz(dtr("Password"), String.Empty), String)), String)
            stcCurrentUser.Phone = CType(Nz(dtr("Phone"), String.Empty), String)
            stcCurrentUser.Fax = CType(Nz(dtr("Fax"), String.Empty), String)
            stcCurrentUser.EmailAddress = CType(Nz(dtr("EmailAddress"), String.Empty), String)
            stcCurrentUser.DepartmentID = CType(dtr("DepartmentID"), Integer)
            stcCurrentUser.DefaultBuildingID = CType(dtr("DefaultBuildingID"), Integer)
            ' A null view type falls back to None before the enum conversion.
            stcCurrentUser.DefaultBuildingType = CType(Nz(dtr("DefaultBuildingType"), Constants.BuildingViewType.None), Constants.BuildingViewType)
            stcCurrentUser.TimeZoneID = CType(dtr("TimeZoneID"), Integer)
            stcCurrentUser.DefaultStatusID = CType(dtr("DefaultStatusID"), Integer)
            stcCurrentUser.DefaultReservationSourceID = CType(dtr("DefaultReservationSourceID"), Integer)
            stcCurrentUser.Type = CType(dtr("Type"), Constants.UserType)
            stcCurrentUser.TemplateID = CType(dtr("TemplateID"), Integer)
            stcCurrentUser.EventCoordinator = CType(dtr("EventCoordinator"), Boolean)
            stcCurrentUser.Salesperson = CType(dtr("Salesperson"), Boolean)
            stcCurrentUser.Notes = CType(Nz(dtr("Notes"), String.Empty), String)
            stcCurrentUser.TimeZoneID = CType(dtr("TimeZoneID"), Integer)
            stcCurrentUser.DefaultEventName = CType(Nz(dtr("DefaultEventName"), String.Empty), String)
            stcCurrentUser.DefaultEventTypeID = CType(dtr("DefaultEventTypeID"), Integer)
            ' Start and end are copied only when at least one of them differs from the fixed tick
            ' value. When both match it, the fields keep their existing values: on a fresh object
            ' that is the default DateTime, which Save then leaves out.
            If Nz(dtr("DefaultStartTime"), Nothing) <> New DateTime(599266080000000000) OrElse Nz(dtr("DefaultEndTIme"), Nothing) <> New DateTime(599266080000000000) Then
                stcCurrentUser.DefaultStartTime = CType(Nz(dtr("DefaultStartTime"), Nothing), Date)
                stcCurrentUser.DefaultEndTime = CType(Nz(dtr("DefaultEndTIme"), Nothing), Date)
            End If
            DateAdded = CType(dtr("DateAdded"), String)
            AddedBy = CType(dtr("AddedBy"), String)
            DateChanged = CType(dtr("DateChanged"), String)
            ChangedBy = CType(dtr("ChangedBy"), String)
            Active = CType(dtr("Active"), Boolean)
            ' ChangeCounter goes back to the procedure on Save; an edit the procedure reports as
            ' unsuccessful ends in the concurrent-change exception.
            ChangeCounter = CType(dtr("ChangeCounter"), Integer)
            stcCurrentUser.DefineEditResourcesPro = CType(dtr("DefineEditResourcesPro"), Boolean)
            stcCurrentUser.NetworkID = CType(Nz(dtr("NetworkID"), String.Empty), String)
            stcCurrentUser.ExternalReference = CType(Nz(dtr("ExternalReference"), String.Empty), String)
            stcCurrentUser.Department = CType(Nz(dtr("Department"), String.Empty), String)
            stcCurrentUser.Template = CType(Nz(dtr("Template"), String.Empty), String)
            stcCurrentUser.AcademicType = CType(dtr("AcademicType"), Constants.AcademicType)
            stcCurrentUser.AcademicUnitID = CType(dtr("AcademicUnitID"), Integer)
            stcCurrentUser.AcademicTemplateID = CType(dtr("AcademicTemplateID"), Integer)
            stcCurrentUser.DomainID = CType(dtr("DomainID"), Integer)
        End If
        dtr.Close()

        ' Rooms is not refetched here; it keeps whatever view it already has until LoadRooms finds
        ' it Nothing.
        stcCurrentUser.Categories = List.Categories(Constants.CategoryParentType.User, ID)
        stcCurrentUser.SecurityProcesses = LocalList.UserSecurityProcesses(ID)
        stcCurrentUser.Buildings = UserBuildings()
        stcCurrentUser.Statuses = UserStatuses()
        stcCurrentUser.Queries = UserQueries()

        ' The option lives in its own table keyed by user and option name; when no row exists, the
        ' property keeps its current value.
        dtr = dac.ExecuteReader("SELECT OptionValue FROM tblUserOptions WHERE UserID = " & ID & " AND OptionName = 'UseDefaultTimeZoneForAuditTimes'")
        If dtr.Read() Then
            UseDefaultTimeZoneForAuditTimes = CType(dtr("OptionValue"), Boolean)
        End If
        dtr.Close()

        DataAccessComponent.PersistConnection = False
        dac.Dispose()
        dac = Nothing
        prm = Nothing
        dtr = Nothing

    End Sub

    ''' <summary>
    ''' Save The User Record And Any Child Objects That Are Not Lazy Loaded On Demand
    ''' </summary>
    Public Overrides Function Save() As Boolean

        ' The steps run in this order: validation, the main record (which yields the ID for a new
        ' user), the copy reset, the changed list rows, security processes, the post-process
        ' procedure and the option row. Returns False when validation fails and throws when the
        ' record write reports no success.
        Dim prm As SqlClient.SqlParameterCollection
        Dim lngSuccess As Integer
        Dim intEditType As Integer
        Dim dtr As DataTableReader
        Dim drv As DataRowView
        Dim blnReturnValue As Boolean

        dac = New DataAccessComponent(True)
        prm = dac.ParameterCollection

        ' Regular and academic templates skip Validated. Only the description (required, at most
        ' 50) and initials (optional, at most 3) are checked, and an active template's name must
        ' be unique among Type = 2 records.
        If stcCurrentUser.Type = Constants.UserType.Template OrElse stcCurrentUser.AcademicType = Constants.AcademicType.Template Then
            ErrorList.ErrorType = ErrorList.Type.Processing
            ValidateFieldString(stcCurrentUser.UserName, "User Template Description", True, 50, ErrorList)
            ValidateFieldString(stcCurrentUser.ReportFooterInitials, "Initials", False, 3, ErrorList)
            If Active Then CheckForDuplicates("tblUser", "UserName", stcCurrentUser.UserName, "ID", ID.ToString, ErrorList, "Type = 2")
            SetSelectedField("UserName")

            If ErrorList.ErrorsExist Then
                ErrorList.Show()
                dac.Dispose()
                Exit Function
            End If

        Else
            ' Every other user goes through Validated, which shows its own errors before returning
            ' False.
            If Not Validated() Then dac.Dispose() : Exit Function
        End If

        ' An ID of 0 marks a record that has not been stored yet.
        If ID = 0 Then
            intEditType = Constants.EditType.Add
        Else
            intEditType = Constants.EditType.Edit
        End If

        prm.Add("@EditType", SqlDbType.Int).Value = intEditType
        prm.Add("@ID", SqlDbType.Int).Value = ID
        prm.Add("@UserName", SqlDbType.NVarChar).Value = stcCurrentUser.UserName
        prm.Add("@ReportFooterInitials", SqlDbType.NVarChar).Value = stcCurrentUser.ReportFooterInitials

        ' Personal and default fields are sent only for non-template users; templates store just
        ' the name, initials and the common fields below.
        If stcCurrentUser.Type <> Constants.UserType.Template AndAlso stcCurrentUser.AcademicType <> Constants.AcademicType.Template Then

            prm.Add("@UserNameInternal", SqlDbType.NVarChar).Value = stcCurrentUser.UserNameInternal
            prm.Add("@Title", SqlDbType.NVarChar).Value = stcCurrentUser.Title
            ' The parameter carries the encrypted form, the same form whose length Validated
            ' checks.
            prm.Add("@Password", SqlDbType.NVarChar).Value = Encrypt(stcCurrentUser.Password)
            prm.Add("@Phone", SqlDbType.NVarChar).Value = stcCurrentUser.Phone
            prm.Add("@Fax", SqlDbType.NVarChar).Value = stcCurrentUser.Fax
            prm.Add("@EmailAddress", SqlDbType.NVarChar).Value = stcCurrentUser.EmailAddress
            prm.Add("@DepartmentID", SqlDbType.Int).Value = stcCurrentUser.DepartmentID
            prm.Add("@DefaultBuildingID", SqlDbType.Int).Value = stcCurrentUser.DefaultBuildingID
            prm.Add("@TimeZoneID", SqlDbType.Int).Value = stcCurrentUser.TimeZoneID
            prm.Add("@DefaultStatusID", SqlDbType.Int).Value = stcCurrentUser.DefaultStatusID
            prm.Add("@DefaultReservationSourceID", SqlDbType.Int).Value = stcCurrentUser.DefaultReservationSourceID
            prm.Add("@TemplateID", SqlDbType.Int).Value = stcCurrentUser.TemplateID
            prm.Add("@EventCoordinator", SqlDbType.Bit).Value = stcCurrentUser.EventCoordinator
            prm.Add("@Salesperson", SqlDbType.Bit).Value = stcCurrentUser.Salesperson
            prm.Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentUser.Notes
            prm.Add("@DefaultEventName", SqlDbType.NVarChar).Value = stcCurrentUser.DefaultEventName
            prm.Add("@DefaultEventTypeID", SqlDbType.Int).Value = stcCurrentUser.DefaultEventTypeID
            ' A default DateTime means no default time was set, so the parameter is left out
            ' rather than sent.
            If (stcCurrentUser.DefaultStartTime <> CDate(Nothing)) Then prm.Add("@DefaultStartTime", SqlDbType.DateTime).Value = stcCurrentUser.DefaultStartTime
            If (stcCurrentUser.DefaultEndTime <> CDate(Nothing)) Then prm.Add("@DefaultEndTime", SqlDbType.DateTime).Value = stcCurrentUser.DefaultEndTime

        End If

        prm.Add("@Type", SqlDbType.Int).Value = stcCurrentUser.Type
        ' The acting application user is recorded, not the user being edited.
        prm.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
        prm.Add("@Active", SqlDbType.Bit).Value = Active
        prm.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
        prm.Add("@DefineEditResourcesPro", SqlDbType.Bit).Value = stcCurrentUser.DefineEditResourcesPro
        prm.Add("@NetworkID", SqlDbType.NVarChar).Value = stcCurrentUser.NetworkID
        prm.Add("@ExternalReference", SqlDbType.NVarChar).Value = stcCurrentUser.ExternalReference
        prm.Add("@AcademicType", SqlDbType.Int).Value = stcCurrentUser.AcademicType

        ' Academic unit, academic template and domain are likewise sent only for non-template
        ' users.
        If stcCurrentUser.Type <> Constants.UserType.Template AndAlso stcCurrentUser.AcademicType <> Constants.AcademicType.Template Then

            prm.Add("@AcademicUnitID", SqlDbType.Int).Value = stcCurrentUser.AcademicUnitID
            prm.Add("@AcademicTemplateID", SqlDbType.Int).Value = stcCurrentUser.AcademicTemplateID
            prm.Add("@DomainID", SqlDbType.Int).Value = stcCurrentUser.DomainID

        End If

        dtr = dac.ExecuteReader(Me.StoredProcedure, prm)

        ' An add returns the new key in NextCounter, and an edit returns a Success value.
        If intEditType = Constants.EditType.Add Then
            If dtr.Read Then
                ID = CType(dtr("NextCounter"), Integer)
                dtr.Close()
                ' Converting True to Integer gives -1 in VB. So a new ID of 57 gives lngSuccess -1
                ' and an ID of 0 gives 0; only 0 counts as failure.
                lngSuccess = CType(IIf(ID > 0, True, False), Integer)
            End If
        Else
            If dtr.Read Then
                lngSuccess = CType(dtr("Success"), Integer)
                dtr.Close()
            End If
        End If

        ' Zero covers a failed add, an edit the procedure reports as unsuccessful, and a call that
        ' returned no row at all. Invalid is set before the exception, which carries
        ' TELLERAException as its inner exception.
        If lngSuccess = 0 Then
            Invalid = True
            dtr.Close()
            dac.Dispose()
            Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
        End If

        ' For a copy, every row's OriginalValue is forced to 0, so each row with a nonzero
        ' Selected passes the OriginalValue <> Selected filters and is written for the new ID.
        ' Unselected rows are skipped. Filters are cleared first so that rows hidden by an earlier
        ' save are included.
        If blnCopy Then

            stcCurrentUser.Categories.RowFilter = String.Empty
            stcCurrentUser.Rooms.RowFilter = String.Empty
            stcCurrentUser.Statuses.RowFilter = String.Empty
            stcCurrentUser.Queries.RowFilter = String.Empty
            stcCurrentUser.Buildings.RowFilter = String.Empty
            stcCurrentUser.SecurityProcesses.RowFilter = String.Empty

            For Each drv In stcCurrentUser.Categories : drv("OriginalValue") = 0 : Next

            For Each drv In stcCurrentUser.Rooms : drv("OriginalValue") = 0 : Next

            For Each drv In stcCurrentUser.Statuses : drv("OriginalValue") = 0 : Next

            For Each drv In stcCurrentUser.Queries : drv("OriginalValue") = 0 : Next

            For Each drv In stcCurrentUser.Buildings : drv("OriginalValue") = 0 : Next

            For Each drv In stcCurrentUser.SecurityProcesses : drv("OriginalValue") = 0 : Next

            ' AcceptChanges commits the OriginalValue edits, so the tables no longer hold them as
            ' pending changes.
            stcCurrentUser.Categories.Table.AcceptChanges()
            stcCurrentUser.Rooms.Table.AcceptChanges()
            stcCurrentUser.Statuses.Table.AcceptChanges()
            stcCurrentUser.Queries.Table.AcceptChanges()
            stcCurrentUser.Buildings.Table.AcceptChanges()
            stcCurrentUser.SecurityProcesses.Table.AcceptChanges()

        End If

        ' Categories, rooms, statuses, queries and buildings are saved only for non-template
        ' users; security processes below are saved for every user.
        If stcCurrentUser.Type <> Constants.UserType.Template AndAlso stcCurrentUser.AcademicType <> Constants.AcademicType.Template Then

            SaveCategories()

            ' Reading the Rooms property calls LoadRooms first, so room assignments are fetched
            ' here if they were never loaded.
            If Rooms IsNot Nothing Then SaveRooms()

            SaveStatuses()
            SaveQueries()
            SaveBuildings()

        End If

        SaveProcesses()

        ' Runs after all list writes on the same connection, so the procedure works on the final
        ' assignments.
        ProcessUser()

        ' Updates first and inserts only when no row was affected. The update writes 1 or 0, but
        ' the insert uses CInt, which gives -1 for True in VB. Load's Boolean conversion reads
        ' either nonzero value as True.
        If dac.Execute("UPDATE tblUserOptions SET OptionValue = " & IIf(Me.UseDefaultTimeZoneForAuditTimes, "1", "0") & " WHERE UserID = " & Me.ID & " AND OptionName = 'UseDefaultTimeZoneForAuditTimes'") = 0 Then
            dac.Execute("INSERT INTO tblUserOptions (UserID, OptionName, OptionValue) VALUES (" & Me.ID & ", 'UseDefaultTimeZoneForAuditTimes', " & CInt(Me.UseDefaultTimeZoneForAuditTimes) & ")")
        End If

        dac.Dispose()
        dac = Nothing
        prm = Nothing
        dtr = Nothing
        blnReturnValue = True

        Return blnReturnValue

    End Function

    ''' <summary>
    ''' Change-only write of category links, keyed by parent type User and this ID. Selected 1 adds
    ''' a link, and any other changed value removes it.
    ''' </summary>
    Private Sub SaveCategories()

        Dim drv As DataRowView
        Dim prm As SqlClient.SqlParameterCollection

        prm = dac.ParameterCollection

        stcCurrentUser.Categories.RowFilter = "OriginalValue <> Selected"

        For Each drv In stcCurrentUser.Categories
            prm.Clear()
            prm.Add("@ParentType", SqlDbType.Int).Value = Constants.CategoryParentType.User
            prm.Add("@ParentID", SqlDbType.Int).Value = ID
            prm.Add("@CategoryID", SqlDbType.Int).Value = drv("ID")
            If drv("Selected") = 1 Then
                prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
            Else
                prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
            End If
            dac.Execute("tellera_CFG_Edit_Categories", prm)

        Next

        prm = Nothing
        drv = Nothing

    End Sub

    ''' <summary>
    ''' Sorts the changed room rows into three lists and sends each list as one XML batch. Selected
    ''' 0 removes, 1 grants full access, and any other nonzero value grants view-only access.
    ''' Example: rows 5 (0 to 1), 8 (1 to 0) and 9 (0 to 2) give one delete for 8, one full-access
    ''' add for 5 and one view-only add for 9.
    ''' </summary>
    Private Sub SaveRooms()

        Dim prm As SqlClient.SqlParameterCollection
        Dim drv As DataRowView
        Dim lstRemovedIDs As New List(Of Integer)
        Dim lstFullAccessIDs As New List(Of Integer)
        Dim lstViewOnlyIDs As New List(Of Integer)

        prm = dac.ParameterCollection

        ' The row with ID -10 is never written, whatever its selection.
        stcCurrentUser.Rooms.RowFilter = "OriginalValue <> Selected AND ID <> -10"

        For Each drv In stcCurrentUser.Rooms

            ' Selected 0 goes to the removal list handled by the delete call below.
            If drv("Selected") <> 0 Then
                If drv("Selected") = 1 Then
                    lstFullAccessIDs.Add(CType(drv("ID"), Integer))
                Else
                    lstViewOnlyIDs.Add(CType(drv("ID"), Integer))
                End If
            Else
                ' lstRemovedIDs collects the rows whose Selected is now 0; these are the ones
                ' deleted below.
                lstRemovedIDs.Add(CType(drv("ID"), Integer))
            End If

        Next

        ' Delete Rooms Not In List
        If lstRemovedIDs.Count > 0 Then
            prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
            prm.Add("@ParentID", SqlDbType.Int).Value = ID
            prm.Add("@ParentType", SqlDbType.Int).Value = Constants.RoomParentType.User
            ' GetIDsXML packs the whole list into one XML value, so each group costs a single
            ' procedure call regardless of how many rooms it holds.
            prm.Add("@RoomList", SqlDbType.Xml).Value = GetIDsXML(lstRemovedIDs, "Rooms")
            dac.Execute("tellera_CFG_Edit_Rooms", prm)
        End If

        If lstFullAccessIDs.Count > 0 Then
            prm.Clear()
            prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
            prm.Add("@ParentID", SqlDbType.Int).Value = ID
            prm.Add("@ParentType", SqlDbType.Int).Value = Constants.RoomParentType.User
            prm.Add("@ViewOnly", SqlDbType.Bit).Value = False
            prm.Add("@RoomList", SqlDbType.Xml).Value = GetIDsXML(lstFullAccessIDs, "Rooms")
            dac.Execute("tellera_CFG_Edit_Rooms", prm)
        End If

        If lstViewOnlyIDs.Count > 0 Then
            prm.Clear()
            prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
            prm.Add("@ParentID", SqlDbType.Int).Value = ID
            prm.Add("@ParentType", SqlDbType.Int).Value = Constants.RoomParentType.User
            prm.Add("@ViewOnly", SqlDbType.Bit).Value = True
            prm.Add("@RoomList", SqlDbType.Xml).Value = GetIDsXML(lstViewOnlyIDs, "Rooms")
            dac.Execute("tellera_CFG_Edit_Rooms", prm)
        End If

        prm = Nothing
        drv = Nothing

    End Sub

    ''' <summary>
    ''' Calls the post-save user procedure with the user ID and whether the AdvancedSecurity license
    ''' key is present.
    ''' </summary>
    Private Sub ProcessUser()

        Dim prm As SqlClient.SqlParameterCollection

        prm = dac.ParameterCollection

        prm.Add("@UserID", SqlDbType.Int).Value = Me.ID
        prm.Add("@AdvancedSecurity", SqlDbType.Bit).Value = Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.AdvancedSecurity)
        dac.Execute("tellera_ADM_User_Process", prm)

        prm = Nothing

    End Sub

    ''' <summary>
    ''' Same change-only pattern for status assignments, one procedure call per changed row.
    ''' </summary>
    Private Sub SaveStatuses()

        Dim drv As DataRowView
        Dim prm As SqlClient.SqlParameterCollection

        stcCurrentUser.Statuses.RowFilter = "OriginalValue <> Selected"

        prm = dac.ParameterCollection

        For Each drv In stcCurrentUser.Statuses
            prm.Clear()
            If drv("Selected") = 1 Then
                prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
                prm.Add("@UserID", SqlDbType.Int).Value = ID
                prm.Add("@StatusID", SqlDbType.Int).Value = drv("ID")
            Else
                prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
                prm.Add("@UserID", SqlDbType.Int).Value = ID
                prm.Add("@StatusID", SqlDbType.Int).Value = drv("ID")
            End If
            dac.Execute("tellera_ADM_User_Edit_Statuses", prm)
        Next

        prm = Nothing

    End Sub

    ''' <summary>
    ''' Same change-only pattern for saved query assignments, one procedure call per changed row.
    ''' </summary>
    Private Sub SaveQueries()

        Dim drv As DataRowView
        Dim prm As SqlClient.SqlParameterCollection

        stcCurrentUser.Queries.RowFilter = "OriginalValue <> Selected"

        prm = dac.ParameterCollection

        For Each drv In stcCurrentUser.Queries
            prm.Clear()
            If drv("Selected") = 1 Then
                prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
                prm.Add("@UserID", SqlDbType.Int).Value = ID
                prm.Add("@QueryID", SqlDbType.Int).Value = drv("ID")
            Else
                prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
                prm.Add("@UserID", SqlDbType.Int).Value = ID
                prm.Add("@QueryID", SqlDbType.Int).Value = drv("ID")
            End If
            dac.Execute("tellera_ADM_User_Edit_Queries", prm)
        Next

        prm = Nothing

    End Sub

    ''' <summary>
    ''' Retrieve A List Of All Availible Statuses In The System And Indicate
    ''' Which Are Currently Assigned To The User On A Selected Column
    ''' </summary>
    ''' <returns>DataView</returns>
    Private Function UserStatuses() As DataView

        Dim prm As SqlClient.SqlParameterCollection
        Dim dv As DataView
        Dim objDAC As DataAccessComponent

        ' Uses its own DataAccessComponent rather than dac, so it can run from the constructor,
        ' where dac is not set, and from Load without affecting dac.
        objDAC = New DataAccessComponent
        prm = objDAC.ParameterCollection

        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Load
        prm.Add("@UserID", SqlDbType.Int).Value = ID
        dv = objDAC.Retrieve("tellera_ADM_User_Edit_Statuses", "Description", prm)

        objDAC.Dispose()

        prm = Nothing

        Return dv

    End Function

    ''' <summary>
    ''' Retrieve A List Of All Availible Queries In The System And Indicate
    ''' Which Are Currently Assigned To The User On A Selected Column
    ''' </summary>
    ''' <returns>DataView</returns>
    Private Function UserQueries() As DataView

        Dim prm As SqlClient.SqlParameterCollection
        Dim dv As DataView
        Dim objDAC As DataAccessComponent

        ' Uses its own DataAccessComponent rather than dac, so the constructor can call it before
        ' any connection field exists.
        objDAC = New DataAccessComponent
        prm = objDAC.ParameterCollection

        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Load
        prm.Add("@UserID", SqlDbType.Int).Value = ID
        dv = objDAC.Retrieve("tellera_ADM_User_Edit_Queries", "Description", prm)

        objDAC.Dispose()

        prm = Nothing

        Return dv

    End Function

    ''' <summary>
    ''' Builds the Pro security list in memory rather than through a procedure. Each
    ''' SecurityProcessPro value becomes one row with Description, ID, OriginalValue and Selected,
    ''' sorted by Description. The selection comes from the user's tblUserProcess rows.
    ''' </summary>
    Private Function UserSecurityProcessesPro() As DataView

        Dim intIndex As Integer
        Dim intProcessesEnabled As Integer
        Dim dv As New DataView
        Dim dtbData As New DataTable("Data")
        Dim NewRow As DataRow
        Dim dtr As DataTableReader
        Dim objDAC As DataAccessComponent
        Dim arlProcessIDs As ArrayList
        Dim blnDisabled As Boolean
        Dim blnSelected As Boolean

        objDAC = New DataAccessComponent
        arlProcessIDs = New ArrayList

        System.Diagnostics.Debug.Assert(Not objDAC Is Nothing)

        ' The stored process IDs are kept as SecurityProcess values, so the Contains checks below
        ' compare against that enum type.
        dtr = objDAC.ExecuteReader("SELECT ProcessID FROM tblUserProcess WHERE UserID = " & ID)

        Do While dtr.Read
            arlProcessIDs.Add(CType(dtr("ProcessID"), Constants.SecurityProcess))
        Loop

        dtr.Close()
        objDAC.Dispose()
        objDAC = Nothing
        dtr = Nothing

        dtbData.Columns.Add("Description", System.Type.GetType("System.String"))
        dtbData.Columns.Add("ID", System.Type.GetType("System.Int32"))
        dtbData.Columns.Add("OriginalValue", System.Type.GetType("System.Int32"))
        dtbData.Columns.Add("Selected", System.Type.GetType("System.Int32"))

        ' Each enum value is read into an Integer, so the Select Case tests compare numbers.
        For Each intProcessesEnabled In [Enum].GetValues(GetType(Constants.SecurityProcessPro))

            blnDisabled = False
            blnSelected = False

            Select Case intProcessesEnabled

                Case Constants.SecurityProcessPro.RecurringMeeting
                    ' Recurring meeting entries are left out entirely when the matching license
                    ' key is missing.
                    If Not Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.RecurringMeeting) Then blnDisabled = True
                Case Constants.SecurityProcessPro.DefineRecurringMeeting
                    If Not Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.RecurringMeetingSetup) Then blnDisabled = True

            End Select

            If blnDisabled Then Continue For

            NewRow = dtbData.NewRow

            NewRow(0) = GetSecurityProcessPro(CType(intProcessesEnabled, Constants.SecurityProcessPro))
            ' The row's ID is the Pro enum value, not the stored process number; the case list
            ' below translates between the two.
            NewRow(1) = intProcessesEnabled

            ' Pro values with no case here stay unselected.
            Select Case intProcessesEnabled
                Case Constants.SecurityProcessPro.DefineRecurringMeeting
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.DefineRecurringMeeting)
                Case Constants.SecurityProcessPro.AffiliationCompany
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.AffiliationCompany)
                Case Constants.SecurityProcessPro.AffiliationPerson
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.AffiliationPerson)
                Case Constants.SecurityProcessPro.AffiliationUniversity
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.AffiliationUniversity)
                Case Constants.SecurityProcessPro.DefineConversionRules
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.ConversionRulesPro)
                Case Constants.SecurityProcessPro.CustomFields
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.CustomFields)
                Case Constants.SecurityProcessPro.DefineLockoutPeriod
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.DefineLockoutPeriod)
                Case Constants.SecurityProcessPro.LockRoomResourceSetup
                    ' This entry reflects the DefineEditResourcesPro flag on the user record
                    ' rather than a process row.
                    blnSelected = stcCurrentUser.DefineEditResourcesPro
                Case Constants.SecurityProcessPro.DefineBookingCodes
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.DefineBookingCodes)
                Case Constants.SecurityProcessPro.DefineSpace
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.DefineSpace)
                Case Constants.SecurityProcessPro.DefineResearchLaboratories
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.DefineResearchLaboratories)
                Case Constants.SecurityProcessPro.RecurrenceSkipDatePermission
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.RecurrenceSkipDatePermission)
                Case Constants.SecurityProcessPro.SurveySetupPermission
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.SurveySetupPermission)
                Case Constants.SecurityProcessPro.RecurringMeeting
                    blnSelected = arlProcessIDs.Contains(Constants.SecurityProcess.RecurringMeeting)
            End Select

            If blnSelected Then
                intIndex = 1
            Else
                intIndex = 0
            End If

            ' OriginalValue and Selected start equal, so no row counts as changed until it is
            ' edited. Example: a stored DefineSpace process gives 1 and 1.
            NewRow(2) = intIndex
            NewRow(3) = intIndex

            dtbData.Rows.Add(NewRow)

        Next

        dv.Table = dtbData
        dv.Sort = "Description"

        Return dv

    End Function
    ''' <summary>
    ''' Get All Buildings And Indicate Which Ones Are Assosiates With The User.
    ''' </summary>
    ''' <returns>DataView</returns>
    Private Function UserBuildings() As DataView

        Dim prm As SqlClient.SqlParameterCollection
        Dim dv As DataView
        Dim objDAC As DataAccessComponent

        ' Uses its own connection like UserStatuses; the view comes back sorted by Description.
        objDAC = New DataAccessComponent
        prm = objDAC.ParameterCollection

        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Load
        prm.Add("@UserID", SqlDbType.Int).Value = ID
        dv = objDAC.Retrieve("tellera_ADM_User_Edit_Buildings", "Description", prm)

        objDAC.Dispose()

        prm = Nothing

        Return dv

    End Function

    ''' <summary>
    ''' Walks the schema rows in Columns and validates each known column against its own limits.
    ''' AllowDBNull false makes a text field required and ColumnSize caps its length; ID fields go
    ''' through ValidateFieldComboBox. Columns that are not listed are ignored. When errors exist
    ''' they are shown and False is returned; otherwise True.
    ''' </summary>
    Public Overrides Function Validated() As Boolean

        Dim drRow As DataRow
        Dim blnFound As Boolean

        MyBase.Validated()

        For Each drRow In Columns.Rows

            ' Matching is on the schema's column name, so a field is validated only if the
            ' procedure's result includes that column.
            Select Case drRow("ColumnName").ToString
                Case "UserNameInternal"
                    ValidateFieldString(stcCurrentUser.UserNameInternal, "User ID", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                    ' blnFound is shared across columns. Once a duplicate is found on one name,
                    ' the duplicate check on the other is skipped, so at most one duplicate
                    ' message is added. The check is also skipped for empty values and inactive
                    ' users, and the "Type <> 2" filter leaves template records out of the
                    ' comparison.
                    If blnFound Then
                    ElseIf stcCurrentUser.UserNameInternal = String.Empty Then
                    ElseIf Not Active Then
                    Else
                        blnFound = CheckForDuplicates("tblUser", drRow("ColumnName").ToString, stcCurrentUser.UserNameInternal, "ID", ID.ToString, ErrorList, "Type <> 2")
                    End If
                Case "UserName"
                    ValidateFieldString(stcCurrentUser.UserName, "Name", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                    If blnFound Then
                    ElseIf stcCurrentUser.UserName = String.Empty Then
                    ElseIf Not Active Then
                    Else
                        blnFound = CheckForDuplicates("tblUser", CType(drRow("ColumnName"), String), stcCurrentUser.UserName, "ID", ID.ToString, ErrorList, "Type <> 2")
                    End If
                Case "ReportFooterInitials"
                    ValidateFieldString(stcCurrentUser.ReportFooterInitials, "Initials", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                Case "Title"
                    ValidateFieldString(stcCurrentUser.Title, "Title", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                Case "Password"
                    ' The column stores encrypted text, so the length of the encrypted form is
                    ' checked rather than the plain password.
                    ValidateFieldString(Encrypt(stcCurrentUser.Password), "Encrypted Password", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                Case "Phone"
                    ValidateFieldString(stcCurrentUser.Phone, "Phone", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                Case "Fax"
                    ValidateFieldString(stcCurrentUser.Fax, "Fax", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                Case "EmailAddress"
                    ValidateFieldString(stcCurrentUser.EmailAddress, "Email Address", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                Case "DepartmentID"
                    ValidateFieldComboBox(stcCurrentUser.DepartmentID, "Department", ErrorList)
                Case "DefaultBuildingID"
                    ValidateFieldComboBox(stcCurrentUser.DefaultBuildingID, "Default " & Variables.TELLERASettings.BuildingTitleSingular, ErrorList)
                Case "DefaultStatusID"
                    ValidateFieldComboBox(stcCurrentUser.DefaultStatusID, "Default Status", ErrorList)
                Case "DefaultReservationSourceID"
                    ValidateFieldComboBox(stcCurrentUser.DefaultReservationSourceID, "Default Reservation Source", ErrorList)
                Case "TemplateID"
                    ValidateFieldComboBox(stcCurrentUser.TemplateID, "Template", ErrorList)
                Case "Notes"
                    ValidateFieldString(stcCurrentUser.Notes, "Notes", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                Case "TimeZoneID"
                    ValidateFieldComboBox(stcCurrentUser.TimeZoneID, "Time Zone", ErrorList)
                Case "DefaultEventName"
                    ValidateFieldString(stcCurrentUser.DefaultEventName, "Default Event Name", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                Case "DefaultEventTypeID"
                    ValidateFieldComboBox(stcCurrentUser.DefaultEventTypeID, "Default Event Type", ErrorList)
                Case "NetworkID"
                    ValidateFieldString(stcCurrentUser.NetworkID, "Network ID", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                    ' Network IDs must be unique across all users: there is no Type filter, and
                    ' the check runs regardless of Active or an earlier duplicate.
                    If stcCurrentUser.NetworkID <> String.Empty Then CheckForDuplicates("tblUser", CType(drRow("ColumnName"), String), stcCurrentUser.NetworkID, "ID", ID, ErrorList)
                Case "ExternalReference"
                    ValidateFieldString(stcCurrentUser.ExternalReference, "External Reference", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                Case "AcademicType"
                    ValidateFieldComboBox(CType(stcCurrentUser.AcademicType, Integer), "Academic Type", ErrorList)
                Case "AcademicUnitID"
                    ' With academic type None and a domain chosen, a unit is required. Example:
                    ' DomainID 4 with AcademicUnitID 0 gives the required message instead of the
                    ' combo check.
                    If stcCurrentUser.AcademicType = Constants.AcademicType.None AndAlso stcCurrentUser.DomainID <> 0 AndAlso stcCurrentUser.AcademicUnitID = 0 Then
                        ErrorList.Add(Variables.TELLERASettings.AcademicUnitTitleSingular & " is required.")
                    Else
                        ValidateFieldComboBox(stcCurrentUser.AcademicUnitID, Variables.TELLERASettings.AcademicUnitTitleSingular, ErrorList)
                    End If
                Case "AcademicTemplateID"
                    ValidateFieldComboBox(stcCurrentUser.AcademicTemplateID, "Academic Template", ErrorList)
                Case "DomainID"
                    ' Non-administrator academic users must have a domain; administrators and
                    ' other academic types fall through to the combo check.
                    If stcCurrentUser.Type <> Constants.UserType.Administrator AndAlso stcCurrentUser.AcademicType = Constants.AcademicType.User AndAlso stcCurrentUser.DomainID = 0 Then
                        ErrorList.Add(Variables.TELLERASettings.DomainTitleSingular & " is required.")
                    Else
                        ValidateFieldComboBox(stcCurrentUser.DomainID, "Domain", ErrorList)
                    End If
            End Select

            ' Runs for every schema column, whether or not a case above matched it.
            SetSelectedField(CType(drRow("ColumnName"), String))

        Next

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
            ' Exit Function returns the default False.
            Exit Function
        Else
            Return True
        End If

    End Function
#End Region

    ''' <summary>
    ''' Fetches room assignments once. While Rooms is non-Nothing, later calls keep the existing
    ''' view, including after a Load of another ID.
    ''' </summary>
    Public Sub LoadRooms()

        If stcCurrentUser.Rooms Is Nothing Then
            stcCurrentUser.Rooms = List.Rooms(Constants.RoomParentType.User, ID, 0)
        End If

    End Sub

End Class
