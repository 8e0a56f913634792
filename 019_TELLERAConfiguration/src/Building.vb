' Represents one building record for configuration editing, held in a private structure and
' exposed through properties, with load, save and delete all going through one stored procedure
' that switches on an @EditType parameter. Load fills the structure, the Columns schema and the
' ChangeCounter. Save depends on all three: Validated checks values against that schema, and the
' counter is sent back with the row. After the main row is written, Save writes the building's
' categories, images and user-defined fields. Each database method creates its own
' DataAccessComponent in the dac field and disposes of it when done, and the time-zone checks
' query the other buildings' time zones against the licensed limit.
Imports System.Data
Imports System.Data.SqlClient
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common
Imports TELLERA.Common.Data

Public Class Building
    Inherits TELLERAObject

#Region "Declarations"
    Private Structure stcBuilding
        Dim Description As String
        Dim Notes As String
        Dim TimeZoneID As Integer
        Dim EmailAddress As String
        Dim BuildingCode As String
        Dim ImageFileName As String
        Dim BookingsExist As Boolean
        Dim TimeZone As String
        Dim PrintNotesOnConfirmation As Boolean
        Dim URL As String
        Dim ExternalReference As String
        Dim CostPerSquareFoot As Single
        Dim AnnualOperatingHours As Integer
        Dim VisitorCategoryID As Integer
        Dim VisitorStatusID As Integer
        Dim VisitorEventTypeID As Integer
        Dim VisitorEventName As String
        Dim VisitorRoomID As Integer
        Dim Cities As String
        Dim VisitorEndTime As Date
        Dim ChangeCounter As Integer
        Dim Categories As DataView
        Dim Images As DataView
        Dim UDFs As DataView
    End Structure
    ''' <summary>
    ''' The single instance that all property getters and setters read and write. Load overwrites it
    ''' field by field.
    ''' </summary>
    Private stcCurrentBuilding As New stcBuilding
    ''' <summary>
    ''' dtbImageColumns is passed to List.Images, and Validated reads its rows for the image
    ''' Description column's nullability and size. dtbHoursColumns is only exposed through
    ''' HoursColumnDefinition.
    ''' </summary>
    Private dtbHoursColumns, dtbImageColumns As DataTable
    ''' <summary>
    ''' Shared by Load, Save, Delete, Validated and CheckTimeZoneLock. Each of them assigns a new
    ''' instance here, so a nested call such as Validated inside Save replaces the instance the
    ''' caller created.
    ''' </summary>
    Private dac As DataAccessComponent
#End Region

#Region "Properties"
    Property Description() As String
        Get
            Return stcCurrentBuilding.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentBuilding.Description = Value
        End Set
    End Property
    Property Notes() As String
        Get
            Return stcCurrentBuilding.Notes
        End Get
        Set(ByVal Value As String)
            stcCurrentBuilding.Notes = Value
        End Set
    End Property
    Property TimeZoneID() As Integer
        Get
            Return stcCurrentBuilding.TimeZoneID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentBuilding.TimeZoneID = Value
        End Set
    End Property
    Property EmailAddress() As String
        Get
            Return stcCurrentBuilding.EmailAddress
        End Get
        Set(ByVal Value As String)
            stcCurrentBuilding.EmailAddress = Value
        End Set
    End Property
    Property BuildingCode() As String
        Get
            Return stcCurrentBuilding.BuildingCode
        End Get
        Set(ByVal Value As String)
            stcCurrentBuilding.BuildingCode = Value
        End Set
    End Property
    Property ImageFileName() As String
        Get
            Return stcCurrentBuilding.ImageFileName
        End Get
        Set(ByVal Value As String)
            stcCurrentBuilding.ImageFileName = Value
        End Set
    End Property
    ''' <summary>
    ''' Filled from the BookingsExist column by Load. Save never sends it back to the database.
    ''' </summary>
    Property BookingsExist() As Boolean
        Get
            Return stcCurrentBuilding.BookingsExist
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentBuilding.BookingsExist = Value
        End Set
    End Property
    Property Categories() As DataView
        Get
            Return stcCurrentBuilding.Categories
        End Get
        Set(ByVal Value As DataView)
            stcCurrentBuilding.Categories = Value
        End Set
    End Property
    Property Images() As DataView
        Get
            Return stcCurrentBuilding.Images
        End Get
        Set(ByVal Value As DataView)
            stcCurrentBuilding.Images = Value
        End Set
    End Property
    Property UDFs() As DataView
        Get
            Return stcCurrentBuilding.UDFs
        End Get
        Set(ByVal Value As DataView)
            stcCurrentBuilding.UDFs = Value
        End Set
    End Property
    Property PrintNotesOnConfirmation() As Boolean
        Get
            Return stcCurrentBuilding.PrintNotesOnConfirmation
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentBuilding.PrintNotesOnConfirmation = Value
        End Set
    End Property
    Property URL() As String
        Get
            Return stcCurrentBuilding.URL
        End Get
        Set(ByVal Value As String)
            stcCurrentBuilding.URL = Value
        End Set
    End Property
    Property ExternalReference() As String
        Get
            Return stcCurrentBuilding.ExternalReference
        End Get
        Set(ByVal Value As String)
            stcCurrentBuilding.ExternalReference = Value
        End Set
    End Property
    Property CostPerSquareFoot() As Single
        Get
            Return stcCurrentBuilding.CostPerSquareFoot
        End Get
        Set(ByVal Value As Single)
            stcCurrentBuilding.CostPerSquareFoot = Value
        End Set
    End Property
    Property AnnualOperatingHours() As Integer
        Get
            Return stcCurrentBuilding.AnnualOperatingHours
        End Get
        Set(ByVal Value As Integer)
            stcCurrentBuilding.AnnualOperatingHours = Value
        End Set
    End Property
    ''' <summary>
    ''' The constructor sets this to -999. While it still holds that value, Validated skips the End
    ''' Time check.
    ''' </summary>
    Property VisitorCategoryID() As Integer
        Get
            Return stcCurrentBuilding.VisitorCategoryID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentBuilding.VisitorCategoryID = Value
        End Set
    End Property
    Property VisitorStatusID() As Integer
        Get
            Return stcCurrentBuilding.VisitorStatusID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentBuilding.VisitorStatusID = Value
        End Set
    End Property
    Property VisitorEventTypeID() As Integer
        Get
            Return stcCurrentBuilding.VisitorEventTypeID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentBuilding.VisitorEventTypeID = Value
        End Set
    End Property
    Property VisitorEventName() As String
        Get
            Return stcCurrentBuilding.VisitorEventName
        End Get
        Set(ByVal Value As String)
            stcCurrentBuilding.VisitorEventName = Value
        End Set
    End Property
    Property VisitorRoomID() As Integer
        Get
            Return stcCurrentBuilding.VisitorRoomID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentBuilding.VisitorRoomID = Value
        End Set
    End Property
    Property Cities() As String
        Get
            Return stcCurrentBuilding.Cities
        End Get
        Set(ByVal Value As String)
            stcCurrentBuilding.Cities = Value
        End Set
    End Property
    Property VisitorEndTime() As Date
        Get
            Return stcCurrentBuilding.VisitorEndTime
        End Get
        Set(ByVal Value As Date)
            stcCurrentBuilding.VisitorEndTime = Value
        End Set
    End Property
    ''' <summary>
    ''' Read-only because it is the time zone's name as returned by the Details query. Changing
    ''' TimeZoneID does not update it until the next Load.
    ''' </summary>
    ReadOnly Property TimeZone() As String
        Get
            Return stcCurrentBuilding.TimeZone
        End Get
    End Property
    ReadOnly Property HoursColumnDefinition() As DataTable
        Get
            Return dtbHoursColumns
        End Get
    End Property
    ReadOnly Property ImageColumnDefinition() As DataTable
        Get
            Return dtbImageColumns
        End Get
    End Property
    ''' <summary>
    ''' CurrencySymbolID through LockTimeZone are auto-properties stored outside stcCurrentBuilding.
    ''' CurrencySymbol and TrailingSymbol are only read by Load and never sent by Save.
    ''' </summary>
    Property CurrencySymbolID() As Integer
    Property CurrencySymbol() As String
    Property TrailingSymbol() As Boolean
    Property Latitude() As Decimal
    Property Longitude() As Decimal
    ''' <summary>
    ''' Set by CheckTimeZoneLock to True when the other buildings already use at least TimeZoneLimit
    ''' distinct time zones.
    ''' </summary>
    Property LockTimeZone() As Boolean
#End Region

#Region "Interface"
    ''' <summary>
    ''' Prepares a new, unsaved building (ID 0). It passes the singular building title and the edit
    ''' procedure name to the base, then defaults to Active, currency 1 and, when multiple time
    ''' zones are off, the configured single time zone. It also loads empty image and
    ''' user-defined-field lists for parent ID 0.
    ''' </summary>
    Public Sub New()
        MyBase.New(Variables.TELLERASettings.BuildingTitleSingular, "tellera_CFG_Building_Edit")
        Active = True
        CurrencySymbolID = 1
        If Not Variables.TELLERASettings.MultipleTimeZones Then
            TimeZoneID = Variables.TELLERASettings.SingleTimeZoneID
        End If
        ' Runs while ID is still 0, so every saved building (ID > 0) counts toward the lock.
        CheckTimeZoneLock()

        stcCurrentBuilding.Images = List.Images(0, Constants.ParentType.tblBuilding, True, dtbImageColumns)
        stcCurrentBuilding.UDFs = LocalList.UserDefinedFields(Constants.ParentType.tblBuilding, 0)
        ' Marks the visitor category as not chosen, so Validated does not require a visitor End
        ' Time for a new building.
        stcCurrentBuilding.VisitorCategoryID = -999
    End Sub

    ''' <summary>
    ''' Reads one building by ID through the Details edit type. It copies the columns into the
    ''' structure and the base fields, then reloads the child lists and the time-zone lock for that
    ''' ID.
    ''' </summary>
    Public Overrides Sub Load(ByVal intBuildingID As Integer)
        dac = New DataAccessComponent

        Dim prm As SqlParameterCollection = dac.ParameterCollection
        prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Details
        prm.Add("@ID", SqlDbType.Int).Value = intBuildingID

        ' PersistConnection is shared, not per instance, and is set before both the reader and the
        ' schema call are made on the same parameters.
        DataAccessComponent.PersistConnection = True
        Dim dtrBuilding As DataTableReader = dac.ExecuteReader(StoredProcedure, prm)

        ' Columns holds the procedure's result schema. Validated later takes each column's
        ' AllowDBNull and ColumnSize from it, so a building must be loaded before it is validated
        ' against real limits.
        Columns = dac.GetSchemaTable(StoredProcedure, prm)

        ' If no row comes back, ID and the structure keep their previous values, but the children
        ' below are still loaded for that ID.
        If dtrBuilding.Read Then
            ID = CInt(dtrBuilding("ID"))
            stcCurrentBuilding.Description = CStr(dtrBuilding("Description"))
            ' Nz turns a database null into Nothing here, whereas TimeZone, URL and the later text
            ' columns use String.Empty instead.
            stcCurrentBuilding.Notes = CStr(Nz(dtrBuilding("Notes"), Nothing))
            ' DateAdded and DateChanged are stored as text in the current user's short date-time
            ' format, not as Date values.
            DateAdded = Format(dtrBuilding("DateAdded"), Variables.TELLERAUser.FormatDateTimeShort)
            AddedBy = CStr(dtrBuilding("AddedBy"))
            DateChanged = Format(dtrBuilding("DateChanged"), Variables.TELLERAUser.FormatDateTimeShort)
            ChangedBy = CStr(dtrBuilding("ChangedBy"))
            Active = CBool(dtrBuilding("Active"))
            stcCurrentBuilding.TimeZoneID = CInt(dtrBuilding("TimeZoneID"))
            stcCurrentBuilding.EmailAddress = CStr(Nz(dtrBuilding("EmailAddress"), Nothing))
            stcCurrentBuilding.BuildingCode = CStr(Nz(dtrBuilding("BuildingCode"), Nothing))
            stcCurrentBuilding.ImageFileName = CStr(Nz(dtrBuilding("ImageFileName"), Nothing))
            stcCurrentBuilding.ChangeCounter = CInt(dtrBuilding("ChangeCounter"))
            stcCurrentBuilding.BookingsExist = CBool(dtrBuilding("BookingsExist"))
            stcCurrentBuilding.TimeZone = CStr(Nz(dtrBuilding("TimeZone"), String.Empty))
            stcCurrentBuilding.PrintNotesOnConfirmation = CBool(dtrBuilding("PrintNotesOnConfirmation"))
            stcCurrentBuilding.URL = CStr(Nz(dtrBuilding("URL"), String.Empty))
            stcCurrentBuilding.ExternalReference = CStr(Nz(dtrBuilding("ExternalReference"), String.Empty))
            stcCurrentBuilding.CostPerSquareFoot = CSng(dtrBuilding("CostPerSquareFoot"))
            stcCurrentBuilding.AnnualOperatingHours = CInt(dtrBuilding("AnnualOperatingHours"))
            stcCurrentBuilding.VisitorCategoryID = CInt(dtrBuilding("VisitorCategoryID"))
            stcCurrentBuilding.VisitorStatusID = CInt(dtrBuilding("VisitorStatusID"))
            stcCurrentBuilding.VisitorEventTypeID = CInt(dtrBuilding("VisitorEventTypeID"))
            stcCurrentBuilding.VisitorEventName = CStr(Nz(dtrBuilding("VisitorEventName"), String.Empty))
            stcCurrentBuilding.VisitorRoomID = CInt(dtrBuilding("VisitorRoomID"))
            stcCurrentBuilding.Cities = CStr(Nz(dtrBuilding("Cities"), String.Empty))
            ' A null end time becomes Nothing, which CDate turns into the default Date. Save tests
            ' for that default to decide whether to send the parameter.
            stcCurrentBuilding.VisitorEndTime = CDate(Nz(dtrBuilding("VisitorEndTime"), Nothing))
            CurrencySymbolID = CInt(dtrBuilding("CurrencySymbolID"))
            CurrencySymbol = CStr(dtrBuilding("Symbol"))
            TrailingSymbol = CBool(dtrBuilding("TrailingSymbol"))
            Latitude = CDec(dtrBuilding("Latitude"))
            Longitude = CDec(dtrBuilding("Longitude"))
        End If
        dtrBuilding.Close()

        ' Runs after the reader is closed and after ID has been set from the row, so the
        ' categories, images and user-defined fields match the loaded building.
        stcCurrentBuilding.Categories = List.Categories(Constants.CategoryParentType.tblBuilding, ID)
        stcCurrentBuilding.Images = TELLERA.Common.List.Images(ID, Constants.ParentType.tblBuilding, True, dtbImageColumns)
        stcCurrentBuilding.UDFs = LocalList.UserDefinedFields(Constants.ParentType.tblBuilding, ID)

        ' Re-evaluated with the real ID, so this building's own time zone is left out of the
        ' count.
        CheckTimeZoneLock()

        dac.Dispose()
        dac = Nothing
        prm = Nothing
    End Sub

    ''' <summary>
    ''' Validates, then inserts (ID 0) or updates the building and writes its child lists. It
    ''' returns True only on full success. Validation errors are shown by Validated and end in a
    ''' False return, while a failed update throws.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        dac = New DataAccessComponent

        Dim prm As SqlParameterCollection = dac.ParameterCollection
        Dim intEditType, intSuccess As Integer

        DataAccessComponent.PersistConnection = True

        Try
        If Validated() Then
            If ID = 0 Then
                intEditType = Constants.EditType.Add
            Else
                intEditType = Constants.EditType.Edit
            End If

            ' With a licence for exactly one time zone, saving the first building, or one in a
            ' different zone, moves the global single time zone. For example, SingleTimeZoneID 0
            ' and TimeZoneID 4 set the setting to 4 and send @SingleTimeZoneID 4; TimeZoneID 4
            ' already stored sends nothing.
            If Variables.TELLERASettings.TimeZoneLimit = 1 Then
                If Variables.TELLERASettings.SingleTimeZoneID = 0 OrElse Variables.TELLERASettings.SingleTimeZoneID <> TimeZoneID Then
                    Variables.TELLERASettings.SingleTimeZoneID = TimeZoneID
                    prm.Add("@SingleTimeZoneID", SqlDbType.Int).Value = TimeZoneID
                End If
            End If

            prm.Add("@EditType", SqlDbType.Int).Value = intEditType
            prm.Add("@ID", SqlDbType.Int).Value = ID
            prm.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentBuilding.Description
            prm.Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentBuilding.Notes
            prm.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            prm.Add("@Active", SqlDbType.Bit).Value = Active
            prm.Add("@TimeZoneID", SqlDbType.Int).Value = stcCurrentBuilding.TimeZoneID
            prm.Add("@EmailAddress", SqlDbType.NVarChar).Value = stcCurrentBuilding.EmailAddress
            prm.Add("@BuildingCode", SqlDbType.NVarChar).Value = stcCurrentBuilding.BuildingCode
            prm.Add("@ImageFileName", SqlDbType.NVarChar).Value = stcCurrentBuilding.ImageFileName
            prm.Add("@PrintNotesOnConfirmation", SqlDbType.Bit).Value = stcCurrentBuilding.PrintNotesOnConfirmation
            prm.Add("@URL", SqlDbType.NVarChar).Value = stcCurrentBuilding.URL
            prm.Add("@ExternalReference", SqlDbType.NVarChar).Value = stcCurrentBuilding.ExternalReference
            ' The Single value is sent as SQL money and Latitude/Longitude as float, so the
            ' provider converts them on the way in.
            prm.Add("@CostPerSquareFoot", SqlDbType.Money).Value = stcCurrentBuilding.CostPerSquareFoot
            prm.Add("@AnnualOperatingHours", SqlDbType.Int).Value = stcCurrentBuilding.AnnualOperatingHours
            prm.Add("@VisitorCategoryID", SqlDbType.Int).Value = stcCurrentBuilding.VisitorCategoryID
            prm.Add("@VisitorStatusID", SqlDbType.Int).Value = stcCurrentBuilding.VisitorStatusID
            prm.Add("@VisitorEventTypeID", SqlDbType.Int).Value = stcCurrentBuilding.VisitorEventTypeID
            prm.Add("@VisitorEventName", SqlDbType.NVarChar).Value = stcCurrentBuilding.VisitorEventName
            prm.Add("@VisitorRoomID", SqlDbType.Int).Value = stcCurrentBuilding.VisitorRoomID
            prm.Add("@Cities", SqlDbType.NVarChar).Value = stcCurrentBuilding.Cities
            ' A Date equal to Nothing is the default Date. Omitting the parameter then leaves the
            ' procedure's own default in effect.
            If stcCurrentBuilding.VisitorEndTime <> Nothing Then prm.Add("@VisitorEndTime", SqlDbType.DateTime).Value = stcCurrentBuilding.VisitorEndTime
            prm.Add("@CurrencySymbolID", SqlDbType.Int).Value = CurrencySymbolID
            prm.Add("@Latitude", SqlDbType.Float).Value = Latitude
            prm.Add("@Longitude", SqlDbType.Float).Value = Longitude
            ' The counter read by Load goes back with the update. A Success of 0 in reply is
            ' reported as another user's change.
            prm.Add("@ChangeCounter", SqlDbType.Int).Value = stcCurrentBuilding.ChangeCounter
            prm.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

            Dim dtrSave As DataTableReader = dac.ExecuteReader(StoredProcedure, prm)

            ' An add returns the new key in NextCounter. CInt(ID > 0) gives -1 for True and 0 for
            ' False, so an ID of 57 yields -1 and counts as success, while 0 counts as failure.
            If intEditType = Constants.EditType.Add Then
                If dtrSave.Read Then
                    ID = CInt(dtrSave("NextCounter"))
                    intSuccess = CInt(ID > 0)
                End If
            Else
                If dtrSave.Read Then
                    intSuccess = CInt(dtrSave("Success"))
                End If
            End If
            dtrSave.Close()

            ' intSuccess is compared with False, which converts to 0, so any nonzero result is
            ' treated as success. Invalid is set before throwing so the base object records the
            ' failed save.
            If intSuccess = False Then
                Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
            Else
                ' Children are saved only after the main row succeeds, so a new building already
                ' has its ID from NextCounter when they are written.
                SaveChildren.Categories(Me)
                SaveChildren.Images(Me)
                SaveChildren.UserDefinedFields(Me)

                Return True
            End If
        End If
        Finally
            ' Runs on success, on the thrown concurrency error and on a failed validation, so the
            ' component never outlives the call.
            If dac IsNot Nothing Then dac.Dispose()
            dac = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Deletes the building with the given ID after two checks: no rooms may reference it, and the
    ''' user must confirm. It returns False without an exception when rooms exist or the user
    ''' declines.
    ''' </summary>
    Public Overrides Function Delete(ByVal intBuildingID As Integer) As Boolean
        dac = New DataAccessComponent

        Dim prm As SqlParameterCollection = dac.ParameterCollection

        Try
        ' Prevent makes any error that CheckForRecords adds block the delete rather than just
        ' warn.
        ErrorList.ErrorType = ErrorList.Type.Prevent
        DataAccessComponent.PersistConnection = True
        'don't delete building if it still has rooms
        Functions.CheckForRecords("tblRoom", "BuildingID", CStr(intBuildingID), Name, Variables.TELLERASettings.RoomTitlePlural, ErrorList, Nothing)

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            If Messages.VerifyDelete(Name) Then
                prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
                prm.Add("@ID", SqlDbType.Int).Value = intBuildingID

                ' Execute's result is taken as the number of rows affected. Zero means nothing was
                ' deleted, which is raised as an exception instead of being returned as False.
                If dac.Execute(StoredProcedure, prm) = 0 Then
                    Throw New Exception("Delete operation failed.", Variables.TELLERAException)
                Else
                    Return True
                End If
            End If
        End If
        Finally
            If dac IsNot Nothing Then dac.Dispose()
            dac = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Collects every problem into ErrorList, shows the list once at the end, and returns True only
    ''' when it is empty. Falling out of the function otherwise returns False.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        ' The base result is ignored, and only ErrorList decides the outcome.
        MyBase.Validated()

        ' Only fields whose columns appear in the loaded schema are checked. Each check takes its
        ' required flag and maximum length from that column's AllowDBNull and ColumnSize.
        For Each drwColumnProperty As DataRow In Columns.Rows
            Select Case drwColumnProperty("ColumnName").ToString
                Case "Description"
                    Functions.ValidateFieldString(stcCurrentBuilding.Description, "Description", Not drwColumnProperty("AllowDBNull"), CInt(drwColumnProperty("ColumnSize")), ErrorList)
                    ' The duplicate check leaves out the row with this building's own ID, so
                    ' re-saving an unchanged description is not flagged.
                    Functions.CheckForDuplicates("tblBuilding", "Description", stcCurrentBuilding.Description, "ID", CStr(ID), ErrorList)
                Case "Notes"
                    Functions.ValidateFieldString(stcCurrentBuilding.Notes, "Notes", Not drwColumnProperty("AllowDBNull"), CInt(drwColumnProperty("ColumnSize")), ErrorList)
                Case "EmailAddress"
                    Functions.ValidateFieldString(stcCurrentBuilding.EmailAddress, "Email Address", Not drwColumnProperty("AllowDBNull"), CInt(drwColumnProperty("ColumnSize")), ErrorList)
                Case "BuildingCode"
                    Functions.ValidateFieldString(stcCurrentBuilding.BuildingCode, Variables.TELLERASettings.BuildingTitleSingular & " Code", Not drwColumnProperty("AllowDBNull"), CInt(drwColumnProperty("ColumnSize")), ErrorList)
                Case "ImageFileName"
                    Functions.ValidateFieldString(stcCurrentBuilding.ImageFileName, "Image File Name", Not drwColumnProperty("AllowDBNull"), CInt(drwColumnProperty("ColumnSize")), ErrorList)
                Case "TimeZoneID"
                    Functions.ValidateFieldComboBox(stcCurrentBuilding.TimeZoneID, "Time Zone", ErrorList)
                Case "URL"
                    Functions.ValidateFieldString(stcCurrentBuilding.URL, "URL", Not drwColumnProperty("AllowDBNull"), CInt(drwColumnProperty("ColumnSize")), ErrorList)
                Case "ExternalReference"
                    Functions.ValidateFieldString(stcCurrentBuilding.ExternalReference, "External Reference", Not drwColumnProperty("AllowDBNull"), CInt(drwColumnProperty("ColumnSize")), ErrorList)
                Case "VisitorCategoryID"
                    Functions.ValidateFieldComboBox(stcCurrentBuilding.VisitorCategoryID, "Visitor Category", ErrorList)
                Case "VisitorStatusID"
                    Functions.ValidateFieldComboBox(stcCurrentBuilding.VisitorStatusID, "Visitor Status", ErrorList)
                Case "VisitorEventTypeID"
                    Functions.ValidateFieldComboBox(stcCurrentBuilding.VisitorEventTypeID, "Visitor Event Type", ErrorList)
                Case "VisitorEventName"
                    ' The event name's length limit comes from the MaxEventNameLength setting
                    ' rather than the column size.
                    Functions.ValidateFieldString(stcCurrentBuilding.VisitorEventName, "Visitor Event Name", Not drwColumnProperty("AllowDBNull"), Variables.TELLERASettings.MaxEventNameLength, ErrorList)
                Case "VisitorRoomID"
                    Functions.ValidateFieldComboBox(stcCurrentBuilding.VisitorRoomID, "Visitor " & Variables.TELLERASettings.RoomTitleSingular, ErrorList)
                Case "Cities"
                    Functions.ValidateFieldString(stcCurrentBuilding.Cities, "Cities", Not drwColumnProperty("AllowDBNull"), CInt(drwColumnProperty("ColumnSize")), ErrorList)
                Case "CurrencySymbolID"
                    Functions.ValidateFieldComboBox(CurrencySymbolID, "Currency", ErrorList)
                Case "VisitorEndTime"
                    ' The End Time is required only once a visitor category has been chosen,
                    ' meaning the value is no longer the -999 set by the constructor.
                    If stcCurrentBuilding.VisitorCategoryID <> -999 Then
                        Functions.ValidateFieldDate(CStr(stcCurrentBuilding.VisitorEndTime), "End Time", True, ErrorList)
                    End If
            End Select

            ' Runs for every schema column, not just the ones that failed.
            SetSelectedField(CStr(drwColumnProperty("ColumnName")))
        Next

        ' A limit of 9999 or more skips the licence check. Otherwise the distinct time zones of
        ' all other saved buildings are gathered, and this building's zone is added if it is new.
        If Variables.TELLERASettings.TimeZoneLimit < 9999 Then
            Dim timeZones = New List(Of Integer)
            dac = New DataAccessComponent
            Dim dtrBuildingTimeZones = dac.ExecuteReader("SELECT DISTINCT TimeZoneID FROM dbo.tblBuilding WHERE ID > 0 AND ID <> " & ID)

            While dtrBuildingTimeZones.Read
                timeZones.Add(CInt(dtrBuildingTimeZones("TimeZoneID")))
            End While
            dtrBuildingTimeZones.Close()
            dtrBuildingTimeZones = Nothing

            ' -9999 is not counted as a zone. For example, with a limit of 2 and other buildings
            ' in zones 5 and 7, choosing 9 gives 3 zones and an error, while choosing 5 keeps the
            ' count at 2.
            If Not timeZones.Contains(TimeZoneID) AndAlso TimeZoneID <> -9999 Then timeZones.Add(TimeZoneID)

            If timeZones.Count > Variables.TELLERASettings.TimeZoneLimit Then
                ErrorList.Add("Time Zone limit exceeded. You are licensed to use only " & Variables.TELLERASettings.TimeZoneLimit & " Time Zone(s).")
            End If
        End If

        ' Works on a copy of the image table, filtered to rows marked Edited = 1, so only changed
        ' images have their descriptions checked.
        Dim dvMaxImages As New DataView(stcCurrentBuilding.Images.Table.Copy)
        dvMaxImages.RowFilter = "Edited = 1"
        For Each drvImage As DataRowView In dvMaxImages
            ' Looks only for the Description column definition and stops at the first match,
            ' checking each edited image against its size and nullability.
            For Each drwColumnProperty As DataRow In dtbImageColumns.Rows
                If drwColumnProperty("ColumnName") = "Description" Then
                    Functions.ValidateFieldString(CStr(Nz(drvImage("Description"), String.Empty)), "Image Description", Not drwColumnProperty("AllowDBNull"), CInt(drwColumnProperty("ColumnSize")))
                    SetSelectedField("Images")
                    Exit For
                End If
            Next
        Next

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Counts the distinct time zones used by every other saved building and locks time-zone
    ''' selection once that count reaches TimeZoneLimit. For example, with a limit of 1, any other
    ''' building makes the count 1 and the time zone is locked. With no other buildings the count is
    ''' 0 and it stays open.
    ''' </summary>
    Private Sub CheckTimeZoneLock()
        dac = New DataAccessComponent
        Dim dtrTimeZones =
            dac.ExecuteReader("SELECT COUNT(DISTINCT TimeZoneID) AS TimeZoneCount FROM dbo.tblBuilding WHERE ID > 0 AND ID <> " &
                              ID)
        Dim lockTzone = False
        If dtrTimeZones.Read Then
            lockTzone = dtrTimeZones("TimeZoneCount") >= Variables.TELLERASettings.TimeZoneLimit
        End If
        dtrTimeZones.Close()
        LockTimeZone = lockTzone
    End Sub
#End Region

End Class
