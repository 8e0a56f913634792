' Holds one web booking template in memory and moves it to and from the database through the main
' edit procedure and several child procedures. Load reads a single row into a private structure
' and then fills the child lists (rooms, categories, LDAP groups, UDFs, registry parameters, web
' text, event types, translations) as DataViews. Save validates, adds or updates the main row,
' reads back the new ID or a success flag, and then writes each child list keyed by that ID.
' Setting Copy to True after Load marks the loaded child rows so that the next Save writes them
' again under a new template. The shared dac field is created by each entry point and disposed
' before it returns.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports System.Data.SqlClient

Public Class WebTemplate
  Inherits TELLERAObject

  ''' <summary>
  ''' All per-template state lives in this one structure, so the public properties below are thin
  ''' wrappers and Load can fill it in a single With block.
  ''' </summary>
  Private Structure stcWebTemplate
    Dim TemplateID As Integer
    Dim Description As String
    Dim RequestStatusID As Integer
    Dim ReserveStatusID As Integer
    Dim ConflictStatusID As Integer
    Dim CancelStatusID As Integer
    Dim MaxBookings As Integer
    Dim UseMaxDays As Boolean
    Dim MaxDays As Integer
    Dim MaxDate As DateTime
    Dim UseMinDays As Boolean
    Dim MinDate As DateTime
    Dim AddWindow As Integer
    Dim Mode As WebTemplateMode
    Dim CancelUseCutOff As Boolean
    Dim CancelCutOffTime As DateTime
    Dim CancelCutOffDays As Integer
    Dim CancelCutOffHours As Integer
    Dim MinUseCutOff As Boolean
    Dim MinCutOffTime As DateTime
    Dim MinCutOffDays As Integer
    Dim MinCutOffHours As Integer
    Dim AllowInvitations As Boolean
    Dim EventName As String
    Dim EventTypeID As Integer
    Dim StartTime As DateTime
    Dim EndTime As DateTime
    Dim BuildingID As Integer
    Dim BuildingType As BuildingViewType
    Dim TimeZoneID As Integer
    Dim MenuID As Integer
    Dim MenuText As String
    Dim AvailableToNewWebUser As Boolean
    Dim AllowWebUserPersonalization As Boolean
    Dim AllowCancelBookingInProgress As Boolean
    Dim CancelBookingInProgressStatusID As Integer
    Dim AllowEndNow As Boolean
    Dim MenuSequence As Integer
    Dim OutlookHeaderID As Integer
    Dim OutlookFooterID As Integer
    Dim OutlookSubject As String
    Dim MobileDeviceEnabled As Boolean
    Dim VideoConference As Boolean
    Dim FeatureID As Integer
    Dim HostEventTypeID As Integer
    Dim NoEasyPass As Boolean

    ''' <summary>
    ''' Set only by Load from the main row and exposed read-only; Save never sends it back.
    ''' </summary>
    Dim ReservationsExist As Boolean
    ''' <summary>
    ''' Child lists kept as DataViews so Save can narrow them with RowFilter to the rows that
    ''' changed; each view's RowFilter is overwritten by the Copy setter and the Save helpers.
    ''' </summary>
    Dim Rooms As DataView
    Dim Categories As DataView
    Dim LDAPGroups As DataView
    Dim UDFs As DataView
    Dim Parameters As DataView
    Dim WebText As DataView
    Dim EventTypes As DataView
    Dim Translations As DataView
    ''' <summary>
    ''' Filled only by the Copy setter with one WebText object per non-global text; SaveWebText
    ''' saves whatever is in this list.
    ''' </summary>
    Dim WebTextValues As List(Of WebText)

  End Structure
  Private blnModeChanged As Boolean
  ''' <summary>
  ''' Set through the Copy property; when True, Save resets the child rows' original-value markers
  ''' so every selected child is written for the new ID.
  ''' </summary>
  Private blnCopy As Boolean
  Private intCopyID As Integer
  Private stcCurrentWebTemplate As stcWebTemplate = New stcWebTemplate
  ''' <summary>
  ''' Shared by Load, Save, Delete and the private helpers; each entry point creates it and disposes
  ''' it and sets it to Nothing before leaving, so a helper that uses it must run inside one of
  ''' those calls.
  ''' </summary>
  Private dac As DataAccessComponent

  Public Property TemplateID() As Integer
    Get
      Return stcCurrentWebTemplate.TemplateID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.TemplateID = Value
    End Set
  End Property
  Public Property Description() As String
    Get
      Return stcCurrentWebTemplate.Description
    End Get
    Set(ByVal Value As String)
      stcCurrentWebTemplate.Description = Value
    End Set
  End Property
  Public Property RequestStatusID() As Integer
    Get
      Return stcCurrentWebTemplate.RequestStatusID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.RequestStatusID = Value
    End Set
  End Property
  Public Property ReserveStatusID() As Integer
    Get
      Return stcCurrentWebTemplate.ReserveStatusID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.ReserveStatusID = Value
    End Set
  End Property
  Public Property ConflictStatusID() As Integer
    Get
      Return stcCurrentWebTemplate.ConflictStatusID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.ConflictStatusID = Value
    End Set
  End Property
  Public Property CancelStatusID() As Integer
    Get
      Return stcCurrentWebTemplate.CancelStatusID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.CancelStatusID = Value
    End Set
  End Property
  Public Property MaxBookings() As Integer
    Get
      Return stcCurrentWebTemplate.MaxBookings
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.MaxBookings = Value
    End Set
  End Property
  Public Property UseMaxDays As Boolean
    Get
      Return stcCurrentWebTemplate.UseMaxDays
    End Get
    Set(value As Boolean)
      stcCurrentWebTemplate.UseMaxDays = value
    End Set
  End Property
  Public Property MaxDays() As Integer
    Get
      Return stcCurrentWebTemplate.MaxDays
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.MaxDays = Value
    End Set
  End Property
  Public Property MaxDate() As DateTime
    Get
      Return stcCurrentWebTemplate.MaxDate
    End Get
    Set(ByVal Value As DateTime)
      stcCurrentWebTemplate.MaxDate = Value
    End Set
  End Property
  Public Property UseMinDays As Boolean
    Get
      Return stcCurrentWebTemplate.UseMinDays
    End Get
    Set(value As Boolean)
      stcCurrentWebTemplate.UseMinDays = value
    End Set
  End Property
  Public Property MinDate() As DateTime
    Get
      Return stcCurrentWebTemplate.MinDate
    End Get
    Set(ByVal Value As DateTime)
      stcCurrentWebTemplate.MinDate = Value
    End Set
  End Property
  Public Property AddWindow() As Integer
    Get
      Return stcCurrentWebTemplate.AddWindow
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.AddWindow = Value
    End Set
  End Property
  Public Property Mode() As WebTemplateMode
    Get
      Return stcCurrentWebTemplate.Mode
    End Get
    Set(ByVal Value As WebTemplateMode)
      stcCurrentWebTemplate.Mode = Value
    End Set
  End Property
  Public Property CancelUseCutOff() As Boolean
    Get
      Return stcCurrentWebTemplate.CancelUseCutOff
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentWebTemplate.CancelUseCutOff = Value
    End Set
  End Property
  Public Property CancelCutOffTime() As DateTime
    Get
      Return stcCurrentWebTemplate.CancelCutOffTime
    End Get
    Set(ByVal Value As DateTime)
      stcCurrentWebTemplate.CancelCutOffTime = Value
    End Set
  End Property
  Public Property CancelCutOffDays() As Integer
    Get
      Return stcCurrentWebTemplate.CancelCutOffDays
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.CancelCutOffDays = Value
    End Set
  End Property
  Public Property CancelCutOffHours() As Integer
    Get
      Return stcCurrentWebTemplate.CancelCutOffHours
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.CancelCutOffHours = Value
    End Set
  End Property
  Public Property MinUseCutOff() As Boolean
    Get
      Return stcCurrentWebTemplate.MinUseCutOff
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentWebTemplate.MinUseCutOff = Value
    End Set
  End Property
  Public Property MinCutOffTime() As DateTime
    Get
      Return stcCurrentWebTemplate.MinCutOffTime
    End Get
    Set(ByVal Value As DateTime)
      stcCurrentWebTemplate.MinCutOffTime = Value
    End Set
  End Property
  Public Property MinCutOffDays() As Integer
    Get
      Return stcCurrentWebTemplate.MinCutOffDays
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.MinCutOffDays = Value
    End Set
  End Property
  Public Property MinCutOffHours() As Integer
    Get
      Return stcCurrentWebTemplate.MinCutOffHours
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.MinCutOffHours = Value
    End Set
  End Property
  Public Property AllowInvitations() As Boolean
    Get
      Return stcCurrentWebTemplate.AllowInvitations
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentWebTemplate.AllowInvitations = Value
    End Set
  End Property
  Public Property EventName() As String
    Get
      Return stcCurrentWebTemplate.EventName
    End Get
    Set(ByVal Value As String)
      stcCurrentWebTemplate.EventName = Value
    End Set
  End Property
  Public Property EventTypeID() As Integer
    Get
      Return stcCurrentWebTemplate.EventTypeID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.EventTypeID = Value
    End Set
  End Property
  Public Property StartTime() As DateTime
    Get
      Return stcCurrentWebTemplate.StartTime
    End Get
    Set(ByVal Value As DateTime)
      stcCurrentWebTemplate.StartTime = Value
    End Set
  End Property
  Public Property EndTime() As DateTime
    Get
      Return stcCurrentWebTemplate.EndTime
    End Get
    Set(ByVal Value As DateTime)
      stcCurrentWebTemplate.EndTime = Value
    End Set
  End Property
  Public Property BuildingID() As Integer
    Get
      Return stcCurrentWebTemplate.BuildingID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.BuildingID = Value
    End Set
  End Property
  ''' <summary>
  ''' Read-only because only Load sets it from the database; Save does not send a building type.
  ''' </summary>
  Public ReadOnly Property BuildingType() As BuildingViewType
    Get
      Return stcCurrentWebTemplate.BuildingType
    End Get
  End Property
  Public Property TimeZoneID() As Integer
    Get
      Return stcCurrentWebTemplate.TimeZoneID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.TimeZoneID = Value
    End Set
  End Property
  Public Property MenuID() As Integer
    Get
      Return stcCurrentWebTemplate.MenuID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.MenuID = Value
    End Set
  End Property
  Public Property MenuText() As String
    Get
      Return stcCurrentWebTemplate.MenuText
    End Get
    Set(ByVal Value As String)
      stcCurrentWebTemplate.MenuText = Value
    End Set
  End Property
  Public Property AvailableToNewWebUser() As Boolean
    Get
      Return stcCurrentWebTemplate.AvailableToNewWebUser
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentWebTemplate.AvailableToNewWebUser = Value
    End Set
  End Property
  Public Property AllowWebUserPersonalization() As Boolean
    Get
      Return stcCurrentWebTemplate.AllowWebUserPersonalization
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentWebTemplate.AllowWebUserPersonalization = Value
    End Set
  End Property
  Public Property AllowCancelBookingInProgress() As Boolean
    Get
      Return stcCurrentWebTemplate.AllowCancelBookingInProgress
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentWebTemplate.AllowCancelBookingInProgress = Value
    End Set
  End Property
  Public Property CancelBookingInProgressStatusID() As Integer
    Get
      Return stcCurrentWebTemplate.CancelBookingInProgressStatusID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.CancelBookingInProgressStatusID = Value
    End Set
  End Property
  Public Property AllowEndNow() As Boolean
    Get
      Return stcCurrentWebTemplate.AllowEndNow
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentWebTemplate.AllowEndNow = Value
    End Set
  End Property
  Public Property MenuSequence() As Integer
    Get
      Return stcCurrentWebTemplate.MenuSequence
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.MenuSequence = Value
    End Set
  End Property
  Public Property OutlookHeaderID() As Integer
    Get
      Return stcCurrentWebTemplate.OutlookHeaderID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.OutlookHeaderID = Value
    End Set
  End Property
  Public Property OutlookFooterID() As Integer
    Get
      Return stcCurrentWebTemplate.OutlookFooterID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.OutlookFooterID = Value
    End Set
  End Property
  Public Property OutlookSubject As String
    Get
      Return stcCurrentWebTemplate.OutlookSubject
    End Get
    Set(value As String)
      stcCurrentWebTemplate.OutlookSubject = value
    End Set
  End Property
  Public Property MobileDeviceEnabled() As Boolean
    Get
      Return stcCurrentWebTemplate.MobileDeviceEnabled
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentWebTemplate.MobileDeviceEnabled = Value
    End Set
  End Property
  Public Property VideoConference() As Boolean
    Get
      Return stcCurrentWebTemplate.VideoConference
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentWebTemplate.VideoConference = Value
    End Set
  End Property
  Public Property FeatureID() As Integer
    Get
      Return stcCurrentWebTemplate.FeatureID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.FeatureID = Value
    End Set
  End Property
  Public Property HostEventTypeID() As Integer
    Get
      Return stcCurrentWebTemplate.HostEventTypeID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentWebTemplate.HostEventTypeID = Value
    End Set
  End Property
  Public Property NoEasyPass() As Boolean
    Get
      Return stcCurrentWebTemplate.NoEasyPass
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentWebTemplate.NoEasyPass = Value
    End Set
  End Property
  ''' <summary>
  ''' True when the loaded row's ReservationsExist column said so; a new template keeps the default
  ''' False.
  ''' </summary>
  Public ReadOnly Property ReservationsExist() As Boolean
    Get
      Return stcCurrentWebTemplate.ReservationsExist
    End Get
  End Property
  Public Property Rooms() As DataView
    Get
      Return stcCurrentWebTemplate.Rooms
    End Get
    Set(ByVal Value As DataView)
      stcCurrentWebTemplate.Rooms = Value
    End Set
  End Property
  Public Property Categories() As DataView
    Get
      Return stcCurrentWebTemplate.Categories
    End Get
    Set(ByVal Value As DataView)
      stcCurrentWebTemplate.Categories = Value
    End Set
  End Property
  Public Property LDAPGroups() As DataView
    Get
      Return stcCurrentWebTemplate.LDAPGroups
    End Get
    Set(ByVal Value As DataView)
      stcCurrentWebTemplate.LDAPGroups = Value
    End Set
  End Property
  Public Property UDFs() As DataView
    Get
      Return stcCurrentWebTemplate.UDFs
    End Get
    Set(ByVal Value As DataView)
      stcCurrentWebTemplate.UDFs = Value
    End Set
  End Property
  Public Property Parameters() As DataView
    Get
      Return stcCurrentWebTemplate.Parameters
    End Get
    Set(ByVal Value As DataView)
      stcCurrentWebTemplate.Parameters = Value
    End Set
  End Property
  Public Property WebText() As DataView
    Get
      Return stcCurrentWebTemplate.WebText
    End Get
    Set(ByVal Value As DataView)
      stcCurrentWebTemplate.WebText = Value
    End Set
  End Property
  Public Property EventTypes() As DataView
    Get
      Return stcCurrentWebTemplate.EventTypes
    End Get
    Set(ByVal Value As DataView)
      stcCurrentWebTemplate.EventTypes = Value
    End Set
  End Property
  Public Property Translations() As DataView
    Get
      Return stcCurrentWebTemplate.Translations
    End Get
    Set(ByVal Value As DataView)
      stcCurrentWebTemplate.Translations = Value
    End Set
  End Property
  Public Property WebTextValues() As List(Of WebText)
    Get
      Return stcCurrentWebTemplate.WebTextValues
    End Get
    Set(ByVal Value As List(Of WebText))
      stcCurrentWebTemplate.WebTextValues = Value
    End Set
  End Property

  Public WriteOnly Property ModeChanged() As Boolean
    Set(ByVal Value As Boolean)
      blnModeChanged = Value
    End Set
  End Property
  Public Property CopyID() As Integer
    Get
      Return intCopyID
    End Get
    Set(ByVal Value As Integer)
      intCopyID = Value
    End Set
  End Property
  ''' <summary>
  ''' Setting this to True turns the loaded template into an unsaved copy; the views Parameters,
  ''' WebText, Translations and UDFs must already be loaded by Load, or the setter fails on the
  ''' first RowFilter access.
  ''' </summary>
  Public Property Copy() As Boolean
    Get
      Return blnCopy
    End Get
    Set(ByVal Value As Boolean)
      blnCopy = Value
      ' Setting False only clears the flag and leaves the views as they are; the marking below
      ' runs only on True.
      If blnCopy Then
        ' With the ID at 0, Save chooses EditType.Add and the procedure returns a new ID for the
        ' copy.
        stcCurrentWebTemplate.TemplateID = 0
        ' Each view's filter is saved so it can be restored after the loops below widen it; the
        ' event type filter is captured here too, but event types are handled later in Save.
        Dim strSavedParameterFilter As String = stcCurrentWebTemplate.Parameters.RowFilter
        Dim strSavedWebTextFilter As String = stcCurrentWebTemplate.WebText.RowFilter
        Dim strSavedTranslationFilter As String = stcCurrentWebTemplate.Translations.RowFilter
        Dim strSavedUDFFilter As String = stcCurrentWebTemplate.UDFs.RowFilter
        Dim strSavedEventTypeFilter As String = stcCurrentWebTemplate.EventTypes.RowFilter
        ' Only parameters that do not use the global value are marked Edited, so SaveParameters
        ' (filter "Edited <> 0") writes exactly those for the new template.
        stcCurrentWebTemplate.Parameters.RowFilter = "UseGlobal = 0"
        For Each drvView As DataRowView In stcCurrentWebTemplate.Parameters
          drvView("Edited") = 1
        Next
        ' AcceptChanges commits the Edited flags so the rows carry no pending modified state while
        ' keeping the new values.
        stcCurrentWebTemplate.Parameters.Table.AcceptChanges()
        stcCurrentWebTemplate.Parameters.RowFilter = strSavedParameterFilter
        ' All translation rows are marked, not only non-empty ones, so SaveTranslations sends
        ' every row under the new ID.
        stcCurrentWebTemplate.Translations.RowFilter = String.Empty
        For Each drvView As DataRowView In stcCurrentWebTemplate.Translations
          drvView("Edited") = 1
        Next
        stcCurrentWebTemplate.Translations.Table.AcceptChanges()
        stcCurrentWebTemplate.Translations.RowFilter = strSavedTranslationFilter
        ' For each template-specific text, a WebText is built for the source template (intCopyID),
        ' loaded by its lookup key and queued in WebTextValues; BypassSave stays True until
        ' SaveWebText turns it off.
        stcCurrentWebTemplate.WebText.RowFilter = "UseGlobal = 0"
        Dim WebText As WebText = Nothing

        For Each drvView As DataRowView In stcCurrentWebTemplate.WebText
          WebText = New WebText(intCopyID, ParentType.Default)
          WebText.Load(drvView("Lookup Key"))
          ' The ID is still 0 here; SaveWebText sets ParentID again once Save has obtained the new
          ' template ID.
          WebText.ParentID = stcCurrentWebTemplate.TemplateID
          WebText.BypassSave = True
          ' Only translations that have text are marked Edited; the filter is cleared afterwards
          ' so the WebText object's view shows all rows again.
          WebText.Translations.RowFilter = "Text Is Not Null"
          For Each drvTranslation As DataRowView In WebText.Translations
            drvTranslation("Edited") = 1
          Next
          WebText.Translations.Table.AcceptChanges()
          WebText.Translations.RowFilter = String.Empty
          stcCurrentWebTemplate.WebTextValues.Add(WebText)
          ' The row itself is marked Edited as well, then committed with AcceptChanges below along
          ' with the others.
          drvView("Edited") = 1
        Next
        stcCurrentWebTemplate.WebText.Table.AcceptChanges()
        stcCurrentWebTemplate.WebText.RowFilter = strSavedWebTextFilter
        ' Setting OriginalValue to 0 makes every row whose Selected is nonzero pass SaveUDFs'
        ' "OriginalValue <> Selected" filter; for example Selected 1, OriginalValue 1 becomes 1 vs
        ' 0 and is added for the copy.
        stcCurrentWebTemplate.UDFs.RowFilter = String.Empty
        For Each drvView As DataRowView In stcCurrentWebTemplate.UDFs
          drvView("OriginalValue") = 0
        Next
        stcCurrentWebTemplate.UDFs.Table.AcceptChanges()
        stcCurrentWebTemplate.UDFs.RowFilter = strSavedUDFFilter
      End If
    End Set
  End Property

  ''' <summary>
  ''' Builds a blank template with defaults; only the UDF and LDAP group lists are loaded here, so a
  ''' Copy on an object that was never loaded will fail.
  ''' </summary>
  Public Sub New()

    ' Passes the display name and the main edit procedure name to the base object.
    MyBase.New("Process Template", "tellera_CFG_WebTemplate_Edit")

    ' Defaults for a new template: day counts rather than fixed dates for both booking limits,
    ' Reservations mode, and time zone -1 and menu -2 until the user picks values.
    With stcCurrentWebTemplate
      .UseMaxDays = True
      .UseMinDays = True
      .Mode = WebTemplateMode.Reservations
      .TimeZoneID = -1
      .MenuID = -2
    End With

    ' A new template starts active; Load overwrites this from the row.
    Active = True

    ' Created here so the Copy setter can always add to it.
    stcCurrentWebTemplate.WebTextValues = New List(Of WebText)

    ' Both run while TemplateID is still 0, so they fetch the lists for an unsaved template;
    ' LoadUDFs creates dac because it is Nothing and LoadLDAPGroups reuses it.
    LoadUDFs()
    LoadLDAPGroups()
    ' The constructor owns the connection that the two loaders created, so it disposes it here.
    dac.Dispose()
    dac = Nothing

    ' With a single time zone configured, the -1 default is replaced by that zone so the
    ' TimeZoneID check in Validated passes without user input.
    If Not Variables.TELLERASettings.MultipleTimeZones Then
      TimeZoneID = Variables.TELLERASettings.SingleTimeZoneID
    End If

  End Sub
  ''' <summary>
  ''' Reads one template by ID; if the procedure returns no row, the structure and child lists keep
  ''' whatever they held before.
  ''' </summary>
  Public Overrides Sub Load(ByVal intTemplateID As Integer)

    dac = New DataAccessComponent

    Dim dbcParams As SqlParameterCollection = dac.ParameterCollection

    dbcParams.Add("@EditType", SqlDbType.Int).Value = EditType.Select
    dbcParams.Add("@TemplateID", SqlDbType.Int).Value = intTemplateID

    ' The same procedure and parameters serve both for the row and, below, for the column schema
    ' that Validated walks.
    Dim dtrWebTemplates As DataTableReader = dac.ExecuteReader(StoredProcedure, dbcParams)

    Columns = dac.GetSchemaTable(StoredProcedure, dbcParams)

    If dtrWebTemplates.Read Then
      With stcCurrentWebTemplate
        .TemplateID = dtrWebTemplates("TemplateID")
        .Description = dtrWebTemplates("Description")
        .RequestStatusID = dtrWebTemplates("RequestStatusID")
        .ReserveStatusID = dtrWebTemplates("ReserveStatusID")
        .ConflictStatusID = dtrWebTemplates("ConflictStatusID")
        .CancelStatusID = dtrWebTemplates("CancelStatusID")
        .MaxBookings = dtrWebTemplates("MaxBookings")
        .UseMaxDays = dtrWebTemplates("UseMaxDays")
        .MaxDays = dtrWebTemplates("MaxDays")
        ' Nz substitutes Nothing for a null date, which leaves the DateTime at its default value.
        .MaxDate = Nz(dtrWebTemplates("MaxDate"), Nothing)
        .UseMinDays = dtrWebTemplates("UseMinDays")
        .MinDate = Nz(dtrWebTemplates("MinDate"), Nothing)
        .AddWindow = Nz(dtrWebTemplates("AddWindow"), 0)
        ' A null Mode falls back to Requests here, while the constructor's default for a new
        ' template is Reservations.
        .Mode = Nz(dtrWebTemplates("Mode"), WebTemplateMode.Requests)
        .CancelUseCutOff = dtrWebTemplates("CancelUseCutOff")
        .CancelCutOffTime = dtrWebTemplates("CancelCutOffTime")
        .CancelCutOffDays = dtrWebTemplates("CancelCutOffDays")
        .CancelCutOffHours = dtrWebTemplates("CancelCutOffHours")
        .MinUseCutOff = dtrWebTemplates("MinUseCutOff")
        .MinCutOffTime = dtrWebTemplates("MinCutOffTime")
        .MinCutOffDays = dtrWebTemplates("MinCutOffDays")
        .MinCutOffHours = dtrWebTemplates("MinCutOffHours")
        .AllowInvitations = dtrWebTemplates("AllowInvitations")
        .EventName = Nz(dtrWebTemplates("EventName"), String.Empty)
        .EventTypeID = dtrWebTemplates("EventTypeID")
        .StartTime = Nz(dtrWebTemplates("StartTime"), Nothing)
        .EndTime = Nz(dtrWebTemplates("EndTime"), Nothing)
        .BuildingID = dtrWebTemplates("BuildingID")
        .BuildingType = dtrWebTemplates("BuildingType")
        .TimeZoneID = dtrWebTemplates("TimeZoneID")
        .MenuID = dtrWebTemplates("MenuID")
        .MenuText = dtrWebTemplates("MenuText")
        .AvailableToNewWebUser = dtrWebTemplates("AvailableToNewWebUser")
        .AllowWebUserPersonalization = dtrWebTemplates("AllowWebUserPersonalization")
        .AllowCancelBookingInProgress = dtrWebTemplates("AllowCancelBookingInProgress")
        .CancelBookingInProgressStatusID = dtrWebTemplates("CancelBookingInProgressStatusID")
        .AllowEndNow = dtrWebTemplates("AllowEndNow")
        .MenuSequence = dtrWebTemplates("MenuSequence")
        .OutlookHeaderID = dtrWebTemplates("OutlookHeaderID")
        .OutlookFooterID = dtrWebTemplates("OutlookFooterID")
        .OutlookSubject = Nz(dtrWebTemplates("OutlookSubject"), String.Empty)
        .MobileDeviceEnabled = dtrWebTemplates("MobileDeviceEnabled")
        .VideoConference = dtrWebTemplates("VideoConference")
        .FeatureID = dtrWebTemplates("FeatureID")
        .HostEventTypeID = dtrWebTemplates("HostEventTypeID")
        .NoEasyPass = dtrWebTemplates("NoEasyPass")
        ' These are the class's own auto-properties rather than structure fields, so they are
        ' assigned without the leading dot inside the With block.
        MaxNumberMinutes = dtrWebTemplates("MaxNumberMinutes")
        TermsAndConditions = Nz(dtrWebTemplates("TermsAndConditions"), String.Empty)
        Outlook = dtrWebTemplates("Outlook")
        RuleViolationStatusID = dtrWebTemplates("RuleViolationStatusID")
        DefaultSetupTypeID = dtrWebTemplates("DefaultSetupTypeID")
        MaxBookingsPerDate = dtrWebTemplates("MaxBookingsPerDate")
        MaxBookingsPerDateRange = dtrWebTemplates("MaxBookingsPerDateRange")
        .ReservationsExist = dtrWebTemplates("ReservationsExist")
        ' Audit and concurrency values are not declared in this class; ChangeCounter is sent back
        ' by Save for the concurrency check.
        DateAdded = dtrWebTemplates("DateAdded")
        AddedBy = dtrWebTemplates("AddedBy")
        DateChanged = dtrWebTemplates("DateChanged")
        ChangedBy = dtrWebTemplates("ChangedBy")
        ChangeCounter = dtrWebTemplates("ChangeCounter")
        Active = dtrWebTemplates("Active")
        WebApp = dtrWebTemplates("WebApp")

        ' The reader is closed before the list loads that follow run their own queries.
        dtrWebTemplates.Close()
        ' Uses .TemplateID just read from the row, so rooms and categories belong to the loaded
        ' template.
        .Rooms = List.Rooms(RoomParentType.WebLink, .TemplateID, 0)
        .Categories = List.Categories(CategoryParentType.WebTemplate, .TemplateID)
      End With
      ' Both loaders reuse the dac created above and query by the TemplateID now in the structure,
      ' so they must run after it is set.
      LoadLDAPGroups()
      LoadUDFs()

      ' These four views are exactly the ones the Copy setter and the Save helpers filter and
      ' walk.
      stcCurrentWebTemplate.Parameters = LocalList.Registry(stcCurrentWebTemplate.TemplateID, ParentType.Default)
      stcCurrentWebTemplate.WebText = LocalList.WebText(WebTextParentType.Default, ParentType.Default, stcCurrentWebTemplate.TemplateID)
      stcCurrentWebTemplate.EventTypes = List.EventTypes(EventTypeParentType.WebTemplate, stcCurrentWebTemplate.TemplateID)
      stcCurrentWebTemplate.Translations = List.WebTemplateTranslations(TemplateID)
    Else
      ' No matching row: only the reader is closed and nothing else is reloaded.
      dtrWebTemplates.Close()
    End If

    ' Disposes the connection created at the top of Load, which the two loaders also used.
    dac.Dispose()
    dac = Nothing
    dbcParams = Nothing
    dtrWebTemplates = Nothing
  End Sub
  ''' <summary>
  ''' Creates dac only if the caller has none and leaves disposal to the caller, so it shares the
  ''' connection of Load or the constructor.
  ''' </summary>
  Private Sub LoadLDAPGroups()
    If dac Is Nothing Then
      dac = New DataAccessComponent
    End If
    Dim dbcParams As SqlParameterCollection = dac.ParameterCollection
    dbcParams.Add("@EditType", SqlDbType.Int).Value = EditType.Select
    dbcParams.Add("@TemplateID", SqlDbType.Int).Value = stcCurrentWebTemplate.TemplateID
    ' The result replaces the LDAPGroups view wholesale; SaveLDAPGroups later sends every row of
    ' this view.
    stcCurrentWebTemplate.LDAPGroups = dac.Retrieve("tellera_CFG_WebTemplate_Edit_LDAPGroups", dbcParams)
  End Sub
  ''' <summary>
  ''' Same pattern as LoadLDAPGroups: lazily creates dac, queries by the current TemplateID, and
  ''' leaves disposal to the caller.
  ''' </summary>
  Private Sub LoadUDFs()
    If dac Is Nothing Then
      dac = New DataAccessComponent
    End If
    Dim dbcParams As SqlParameterCollection = dac.ParameterCollection
    dbcParams.Add("@EditType", SqlDbType.Int).Value = EditType.Select
    dbcParams.Add("@TemplateID", SqlDbType.Int).Value = stcCurrentWebTemplate.TemplateID
    stcCurrentWebTemplate.UDFs = dac.Retrieve("tellera_CFG_WebTemplate_Edit_UDFs", dbcParams)
  End Sub
  ''' <summary>
  ''' Returns True after the main row and all child lists are written; returns False without writing
  ''' when validation fails, and throws when the procedure reports no success.
  ''' </summary>
  Public Overrides Function Save() As Boolean

    Dim intEditType As Integer
    Dim intSuccess As Integer
    ' This dac stays open through all the child saves below except SaveEventTypes, which opens its
    ' own.
    dac = New DataAccessComponent(True)

    Dim dbcParams As SqlParameterCollection = dac.ParameterCollection

    ' Validated shows its own error list and returns False, so nothing is sent when any rule
    ' fails.
    If Validated() Then

      ' TemplateID 0 means a new or copied template, so the row is added; any other value updates.
      If stcCurrentWebTemplate.TemplateID = 0 Then
        intEditType = EditType.Add
      Else
        intEditType = EditType.Update
      End If

      dbcParams.Add("@EditType", SqlDbType.Int).Value = intEditType
      dbcParams.Add("@TemplateID", SqlDbType.Int).Value = stcCurrentWebTemplate.TemplateID
      dbcParams.Add("@UseMaxDays", SqlDbType.Bit).Value = stcCurrentWebTemplate.UseMaxDays
      ' Only one of @MaxDays and @MaxDate is sent, chosen by UseMaxDays.
      If stcCurrentWebTemplate.UseMaxDays Then
        dbcParams.Add("@MaxDays", SqlDbType.NVarChar).Value = stcCurrentWebTemplate.MaxDays
      Else
        dbcParams.Add("@MaxDate", SqlDbType.DateTime).Value = stcCurrentWebTemplate.MaxDate
      End If
      ' CInt of True is -1 in VB; it is sent as a nonzero bit.
      dbcParams.Add("@UseMinDays", SqlDbType.Bit).Value = CInt(stcCurrentWebTemplate.UseMinDays)
      ' With day-based minimums the cutoff settings are sent; otherwise only the fixed @MinDate
      ' is.
      If stcCurrentWebTemplate.UseMinDays Then
        dbcParams.Add("@MinUseCutOff", SqlDbType.Bit).Value = CInt(stcCurrentWebTemplate.MinUseCutOff)
        ' An unset DateTime (equal to Nothing) leaves the @MinCutOffTime parameter out entirely
        ' rather than sending the default date.
        If Not stcCurrentWebTemplate.MinCutOffTime = Nothing Then
          dbcParams.Add("@MinCutOffTime", SqlDbType.DateTime).Value = stcCurrentWebTemplate.MinCutOffTime
        End If
        dbcParams.Add("@MinCutOffDays", SqlDbType.Int).Value = stcCurrentWebTemplate.MinCutOffDays
        dbcParams.Add("@MinCutOffHours", SqlDbType.Int).Value = stcCurrentWebTemplate.MinCutOffHours
      Else
        dbcParams.Add("@MinDate", SqlDbType.DateTime).Value = stcCurrentWebTemplate.MinDate
      End If
      dbcParams.Add("@MenuText", SqlDbType.NVarChar).Value = stcCurrentWebTemplate.MenuText
      dbcParams.Add("@EventName", SqlDbType.NVarChar).Value = stcCurrentWebTemplate.EventName
      dbcParams.Add("@EventTypeID", SqlDbType.Int).Value = stcCurrentWebTemplate.EventTypeID
      dbcParams.Add("@BuildingID", SqlDbType.Int).Value = stcCurrentWebTemplate.BuildingID
      dbcParams.Add("@TimeZoneID", SqlDbType.Int).Value = stcCurrentWebTemplate.TimeZoneID
      ' Start and end times are sent only when they are neither unset nor #1/2/1900#; either of
      ' those values leaves the parameter out.
      If Not stcCurrentWebTemplate.StartTime = Nothing AndAlso Not stcCurrentWebTemplate.StartTime = #1/2/1900# Then
        dbcParams.Add("@StartTime", SqlDbType.DateTime).Value = stcCurrentWebTemplate.StartTime
      End If
      If Not stcCurrentWebTemplate.EndTime = Nothing AndAlso Not stcCurrentWebTemplate.EndTime = #1/2/1900# Then
        dbcParams.Add("@EndTime", SqlDbType.DateTime).Value = stcCurrentWebTemplate.EndTime
      End If
      dbcParams.Add("@TermsAndConditions", SqlDbType.NVarChar).Value = TermsAndConditions
      ' When TemplateID is -1 only the shared fields above plus Active, User and ChangeCounter are
      ' sent; every field in this block is skipped.
      If Not stcCurrentWebTemplate.TemplateID = -1 Then
        dbcParams.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentWebTemplate.Description
        dbcParams.Add("@RequestStatusID", SqlDbType.Int).Value = stcCurrentWebTemplate.RequestStatusID
        dbcParams.Add("@ReserveStatusID", SqlDbType.Int).Value = stcCurrentWebTemplate.ReserveStatusID
        dbcParams.Add("@ConflictStatusID", SqlDbType.Int).Value = stcCurrentWebTemplate.ConflictStatusID
        dbcParams.Add("@CancelStatusID", SqlDbType.Int).Value = stcCurrentWebTemplate.CancelStatusID
        dbcParams.Add("@MaxBookings", SqlDbType.Int).Value = stcCurrentWebTemplate.MaxBookings
        dbcParams.Add("@AddWindow", SqlDbType.Int).Value = stcCurrentWebTemplate.AddWindow
        dbcParams.Add("@Mode", SqlDbType.Int).Value = stcCurrentWebTemplate.Mode
        dbcParams.Add("@CancelUseCutOff", SqlDbType.Bit).Value = CInt(stcCurrentWebTemplate.CancelUseCutOff)
        If Not stcCurrentWebTemplate.CancelCutOffTime = Nothing Then
          dbcParams.Add("@CancelCutOffTime", SqlDbType.DateTime).Value = stcCurrentWebTemplate.CancelCutOffTime
        End If
        dbcParams.Add("@CancelCutOffDays", SqlDbType.Int).Value = stcCurrentWebTemplate.CancelCutOffDays
        dbcParams.Add("@CancelCutOffHours", SqlDbType.Int).Value = stcCurrentWebTemplate.CancelCutOffHours
        dbcParams.Add("@AllowInvitations", SqlDbType.Bit).Value = stcCurrentWebTemplate.AllowInvitations
        dbcParams.Add("@MenuID", SqlDbType.Int).Value = stcCurrentWebTemplate.MenuID
        dbcParams.Add("@AvailableToNewWebUser", SqlDbType.Bit).Value = stcCurrentWebTemplate.AvailableToNewWebUser
        dbcParams.Add("@AllowWebUserPersonalization", SqlDbType.Bit).Value = True
        dbcParams.Add("@AllowCancelBookingInProgress", SqlDbType.Bit).Value = stcCurrentWebTemplate.AllowCancelBookingInProgress
        dbcParams.Add("@CancelBookingInProgressStatusID", SqlDbType.Int).Value = stcCurrentWebTemplate.CancelBookingInProgressStatusID
        dbcParams.Add("@AllowEndNow", SqlDbType.Bit).Value = stcCurrentWebTemplate.AllowEndNow
        dbcParams.Add("@MenuSequence", SqlDbType.Int).Value = stcCurrentWebTemplate.MenuSequence
        dbcParams.Add("@OutlookHeaderID", SqlDbType.Int).Value = stcCurrentWebTemplate.OutlookHeaderID
        dbcParams.Add("@OutlookFooterID", SqlDbType.Int).Value = stcCurrentWebTemplate.OutlookFooterID
        dbcParams.Add("@OutlookSubject", SqlDbType.NVarChar).Value = stcCurrentWebTemplate.OutlookSubject
        dbcParams.Add("@MobileDeviceEnabled", SqlDbType.Bit).Value = stcCurrentWebTemplate.MobileDeviceEnabled
        dbcParams.Add("@VideoConference", SqlDbType.Bit).Value = stcCurrentWebTemplate.VideoConference
        dbcParams.Add("@FeatureID", SqlDbType.Int).Value = stcCurrentWebTemplate.FeatureID
        dbcParams.Add("@HostEventTypeID", SqlDbType.Int).Value = stcCurrentWebTemplate.HostEventTypeID
        dbcParams.Add("@NoEasyPass", SqlDbType.Bit).Value = stcCurrentWebTemplate.NoEasyPass
        dbcParams.Add("@MaxNumberMinutes", SqlDbType.Int).Value = MaxNumberMinutes
        dbcParams.Add("@Outlook", SqlDbType.Bit).Value = Outlook
        dbcParams.Add("@RuleViolationStatusID", SqlDbType.Int).Value = RuleViolationStatusID
        dbcParams.Add("@DefaultSetupTypeID", SqlDbType.Int).Value = DefaultSetupTypeID
        dbcParams.Add("@MaxBookingsPerDate", SqlDbType.Int).Value = MaxBookingsPerDate
        dbcParams.Add("@MaxBookingsPerDateRange", SqlDbType.Int).Value = MaxBookingsPerDateRange
        ' The source ID of a copy; 0 unless CopyID was assigned.
        dbcParams.Add("@CopyID", SqlDbType.Int).Value = intCopyID

        dbcParams.Add("@WebApp", SqlDbType.Bit).Value = WebApp
      End If


      dbcParams.Add("@Active", SqlDbType.Bit).Value = Active
      dbcParams.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
      ' The counter read by Load goes back so the procedure can report no success when another
      ' user has changed the row since.
      dbcParams.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
      Dim dtrWebTemplates As DataTableReader = dac.ExecuteReader(StoredProcedure, dbcParams)
      ' An add returns the new ID in NextCounter; an update returns a Success column instead.
      If intEditType = EditType.Add Then

        If dtrWebTemplates.Read Then
          stcCurrentWebTemplate.TemplateID = dtrWebTemplates("NextCounter")
          dtrWebTemplates.Close()
          ' The comparison yields a Boolean, which becomes -1 (True) or 0 in the Integer, so only
          ' a positive new ID counts as success.
          intSuccess = stcCurrentWebTemplate.TemplateID > 0
        End If
      ElseIf dtrWebTemplates.Read Then

        intSuccess = dtrWebTemplates("Success")
        dtrWebTemplates.Close()
      End If


      ' Zero also covers the case where the procedure returned no row, since intSuccess starts at
      ' 0.
      If intSuccess = 0 Then
        ' Invalid is set and the connection released before throwing, since the caller will not
        ' reach the disposal at the end.
        Invalid = True
        dac.Dispose()
        dac = Nothing
        Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
      End If

      ' Resetting OriginalValue to 0 makes each row look unsaved, so the category, UDF and
      ' parameter saves that follow write them under the new ID.
      If blnCopy Then
        stcCurrentWebTemplate.Categories.RowFilter = String.Empty
        For Each drvView As DataRowView In stcCurrentWebTemplate.Categories
          drvView("OriginalValue") = 0
        Next

        stcCurrentWebTemplate.Categories.Table.AcceptChanges()

        ' UDFs and parameters are remarked only when TemplateID is not -1, matching the field
        ' block above.
        If Not stcCurrentWebTemplate.TemplateID = -1 Then

          stcCurrentWebTemplate.UDFs.RowFilter = String.Empty
          For Each drvView As DataRowView In stcCurrentWebTemplate.UDFs
            drvView("OriginalValue") = 0
          Next
          stcCurrentWebTemplate.UDFs.Table.AcceptChanges()

          stcCurrentWebTemplate.Parameters.RowFilter = String.Empty
          For Each drvView As DataRowView In stcCurrentWebTemplate.Parameters
            drvView("Edited") = 1
          Next
          stcCurrentWebTemplate.Parameters.Table.AcceptChanges()
        End If
      End If
      ' Categories are saved for every template, including TemplateID -1.
      SaveChildren.Categories(Me)

      dtrWebTemplates = Nothing

      ' LDAP groups are saved only when TemplateID is not -1; rooms are reset for a copy here but
      ' saved below either way.
      If Not stcCurrentWebTemplate.TemplateID = -1 Then

        If blnCopy Then
          stcCurrentWebTemplate.Rooms.RowFilter = String.Empty
          For Each drvView As DataRowView In stcCurrentWebTemplate.Rooms
            drvView("OriginalValue") = 0
          Next
          stcCurrentWebTemplate.Rooms.Table.AcceptChanges()
        End If
        SaveLDAPGroups()
      End If

      ' Every child save runs after the main row so that TemplateID already holds the new ID on an
      ' add.
      SaveChildren.Rooms(Me)
      SaveUDFs()
      SaveParameters()
      SaveWebText()
      If blnCopy Then
        ' The filter limits which rows get OriginalValue reset; rows with Selected 2 keep theirs,
        ' and SaveEventTypes then sets its own filter.
        stcCurrentWebTemplate.EventTypes.RowFilter = "Selected <> 2"
        For Each drvView As DataRowView In stcCurrentWebTemplate.EventTypes
          drvView("OriginalValue") = 0
        Next
        stcCurrentWebTemplate.EventTypes.Table.AcceptChanges()
      End If

      SaveEventTypes()
      SaveTranslations()
      ' Released only after every child save, since SaveTranslations, SaveUDFs and SaveLDAPGroups
      ' all use this connection.
      dac.Dispose()
      dac = Nothing
      dbcParams = Nothing
      ' Assigning to the function name sets the return value; the validation failure branch leaves
      ' it at the default False.
      Save = True

    Else
      dac.Dispose()
      dac = Nothing
    End If

  End Function
  ''' <summary>
  ''' Sends one Update per translation whose Edited flag is nonzero; needs the dac opened by Save
  ''' and leaves the view filtered to edited rows.
  ''' </summary>
  Private Sub SaveTranslations()
    stcCurrentWebTemplate.Translations.RowFilter = "Edited <> 0"
    Dim dbcParams As SqlParameterCollection = dac.ParameterCollection
    For Each drvView As DataRowView In stcCurrentWebTemplate.Translations
      dbcParams.Clear()
      dbcParams.Add("@EditType", SqlDbType.Int).Value = EditType.Update
      ' TemplateID is read after Save's add, so a copied template's translations attach to the new
      ' ID.
      dbcParams.Add("@ParentID", SqlDbType.Int).Value = TemplateID
      dbcParams.Add("@TranslationID", SqlDbType.Int).Value = drvView("ID")
      dbcParams.Add("@Text", SqlDbType.NVarChar).Value = drvView("Text")
      dac.Execute("tellera_CFG_WebTemplate_Edit_Translations", dbcParams)
    Next
    dbcParams = Nothing
  End Sub
  ''' <remarks> Should test with: Edit existing WebTemplate >> Edit Event Types >> add to Web Template
  ''' >> Navigate off WebTemplate >> re-select Web Template.
  ''' </remarks>
  Private Sub SaveEventTypes()

    ' This local dac shadows the shared field, so event types are written through their own
    ' connection and the shared one is untouched.
    Dim dac As New DataAccessComponent
    Dim dbcParams As SqlParameterCollection = dac.ParameterCollection
    ' Only rows whose selection differs from what was loaded are sent; unchanged rows cause no
    ' call.
    stcCurrentWebTemplate.EventTypes.RowFilter = "OriginalValue <> Selected"
    Dim drvView As DataRowView
    For Each drvView In stcCurrentWebTemplate.EventTypes
      dbcParams.Clear()
      dbcParams.Add("@TemplateID", SqlDbType.Int).Value = TemplateID
      dbcParams.Add("@EventTypeID", SqlDbType.Int).Value = drvView("ID")
      ' Any nonzero Selected adds the link and 0 deletes it; for example OriginalValue 0 and
      ' Selected 1 sends an Add, and OriginalValue 1 and Selected 0 sends a Delete.
      If Not drvView("Selected") = 0 Then
        dbcParams.Add("@EditType", SqlDbType.Int).Value = EditType.Add
      Else
        dbcParams.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
      End If

      dac.Execute("tellera_CFG_WebTemplate_Edit_EventTypes", dbcParams)
    Next

    dac.Dispose()
    dac = Nothing
    dbcParams = Nothing
    drvView = Nothing

  End Sub
  ''' <summary>
  ''' Sends the whole LDAP group list in one call as XML rather than row by row.
  ''' </summary>
  Private Sub SaveLDAPGroups()
    Dim dbcParams As SqlParameterCollection = dac.ParameterCollection
    Dim dstLDAPGroups As DataSet = New DataSet("LDAPGroups")
    Dim dtbLDAPGroups As DataTable = dstLDAPGroups.Tables.Add("Data")
    ' Mapping both columns as attributes makes GetXml emit one Data element per group with LDAPID
    ' and Description as attributes under an LDAPGroups root.
    dtbLDAPGroups.Columns.Add("LDAPID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
    dtbLDAPGroups.Columns.Add("Description", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
    Dim dtrLDAPGroups As DataRow
    ' Walks the view with whatever RowFilter it currently has, so only visible rows reach the XML.
    For Each drvLDAPGroup As DataRowView In stcCurrentWebTemplate.LDAPGroups
      dtrLDAPGroups = dtbLDAPGroups.NewRow
      dtrLDAPGroups("LDAPID") = drvLDAPGroup("LDAPID")
      dtrLDAPGroups("Description") = drvLDAPGroup("Description")
      dtbLDAPGroups.Rows.Add(dtrLDAPGroups)
    Next
    dbcParams.Add("@EditType", SqlDbType.Int).Value = EditType.Update
    dbcParams.Add("@TemplateID", SqlDbType.Int).Value = stcCurrentWebTemplate.TemplateID
    dbcParams.Add("@LDAPGroupList", SqlDbType.Xml).Value = dstLDAPGroups.GetXml
    dac.Execute("tellera_CFG_WebTemplate_Edit_LDAPGroups", dbcParams)
    dstLDAPGroups.Dispose()
    dstLDAPGroups = Nothing
    dtbLDAPGroups.Dispose()
    dtbLDAPGroups = Nothing
    dbcParams = Nothing
  End Sub
  ''' <summary>
  ''' Writes only the UDFs whose selection changed since loading, one procedure call each, through
  ''' the dac opened by Save.
  ''' </summary>
  Private Sub SaveUDFs()
    Dim dbcParams As SqlParameterCollection = dac.ParameterCollection
    stcCurrentWebTemplate.UDFs.RowFilter = "OriginalValue <> Selected"
    Dim drvView As DataRowView
    For Each drvView In stcCurrentWebTemplate.UDFs
      dbcParams.Clear()

      ' Selected 0 deletes the link; any other value adds it.
      If Not drvView("Selected") = 0 Then

        dbcParams.Add("@EditType", SqlDbType.Int).Value = EditType.Add
        dbcParams.Add("@TemplateID", SqlDbType.Int).Value = stcCurrentWebTemplate.TemplateID
        dbcParams.Add("@UDFID", SqlDbType.Int).Value = drvView("ID")
        ' Selected 1 adds the UDF as required and any other nonzero value adds it as optional, so
        ' Selected 2 gives @Required False.
        If drvView("Selected") = 1 Then
          dbcParams.Add("@Required", SqlDbType.Bit).Value = True
        Else
          dbcParams.Add("@Required", SqlDbType.Bit).Value = False
        End If
      Else
        dbcParams.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
        dbcParams.Add("@TemplateID", SqlDbType.Int).Value = stcCurrentWebTemplate.TemplateID
        dbcParams.Add("@UDFID", SqlDbType.Int).Value = drvView("ID")
      End If
      dac.Execute("tellera_CFG_WebTemplate_Edit_UDFs", dbcParams)
    Next
    dbcParams = Nothing
    drvView = Nothing
  End Sub
  ''' <summary>
  ''' Saves each edited parameter through its own Registry object, loaded for this template by the
  ''' row's KeyValue.
  ''' </summary>
  Private Sub SaveParameters()
    Dim dbcParams As SqlParameterCollection = dac.ParameterCollection
    stcCurrentWebTemplate.Parameters.RowFilter = "Edited <> 0"
    Dim drvView As DataRowView
    For Each drvView In stcCurrentWebTemplate.Parameters
      ' The Registry is built with the current TemplateID, so after an add or copy the parameters
      ' are stored against the new template.
      Dim objRegistry As New Registry(stcCurrentWebTemplate.TemplateID, ParentType.Default)
      objRegistry.Load(drvView("KeyValue").ToString())

      ' A nonzero UseGlobal only switches the entry to the global value; no value is copied from
      ' the row.
      If Not drvView("UseGlobal") = 0 Then
        objRegistry.UseGlobal = True
      Else
        objRegistry.UseGlobal = False
        objRegistry.DisplayValue = drvView("Value")
        With objRegistry
          ' The row's ActualValue goes into the typed member that matches the Registry type; any
          ' other type gets only UseGlobal and DisplayValue set before saving.
          Select Case .Type
            Case Registry.RegistryType.Text
              .Text = drvView("ActualValue") 'Value
            Case Registry.RegistryType.ComboBox, Registry.RegistryType.YesNo, Registry.RegistryType.Number, Registry.RegistryType.Number, Registry.RegistryType.ComboBox, Registry.RegistryType.ComboBoxFromString
              .Number = drvView("ActualValue")
            Case Registry.RegistryType.DoubleValue
              .DoubleValue = drvView("ActualValue")
            Case Registry.RegistryType.[Date]
              .Date = drvView("ActualValue")
            Case Registry.RegistryType.Memo
              .Memo = drvView("ActualValue")
          End Select
        End With
      End If
      objRegistry.Save()
    Next

    drvView = Nothing
  End Sub
  ''' <summary>
  ''' Saves every WebText queued by the Copy setter; the list is not cleared afterwards.
  ''' </summary>
  Private Sub SaveWebText()
    Dim objWebText As WebText
    For Each objWebText In stcCurrentWebTemplate.WebTextValues
      ' BypassSave was set True when the object was queued; it is switched off here so Save really
      ' writes.
      objWebText.BypassSave = False
      ' Replaces the 0 set during Copy with the ID Save has just obtained.
      objWebText.ParentID = stcCurrentWebTemplate.TemplateID
      objWebText.Save()
    Next
  End Sub
  ''' <summary>
  ''' Returns True only after a successful delete; returns False when reservations still use the
  ''' template or VerifyDelete returns False, and throws when the procedure affects nothing.
  ''' </summary>
  Public Overrides Function Delete(ByVal intTemplateID As Integer) As Boolean

    dac = New DataAccessComponent(True)

    Dim dbcParameters As SqlParameterCollection = dac.ParameterCollection

    ErrorList.ErrorType = ErrorList.Type.Delete
    ' Any tblReservation row whose WebTemplateID equals this ID adds a delete error to ErrorList.
    CheckForRecords("tblReservation", "WebTemplateID", intTemplateID, Name, "Reservation(s)", ErrorList,
                     Nothing)

    If ErrorList.ErrorsExist Then
      ErrorList.Show()
      dac.Dispose()
      dac = Nothing
      ' Leaving here returns the default False after the errors have been shown.
      Exit Function
    End If

    If VerifyDelete(Name) Then
      dbcParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
      dbcParameters.Add("@TemplateID", SqlDbType.Int).Value = intTemplateID
      ' A result of 0 from Execute is treated as a failed delete and raises an exception after
      ' releasing the connection.
      If dac.Execute(StoredProcedure, dbcParameters) = 0 Then
        dac.Dispose()
        dac = Nothing
        Throw New Exception("Delete operation failed.", Variables.TELLERAException)
      Else
        dac.Dispose()
        dac = Nothing
        dbcParameters = Nothing
        Return True
      End If

    End If

    dac.Dispose()
    dac = Nothing

  End Function
  ''' <summary>
  ''' Loads the column schema only when Load has not already set Columns; uses a local dac so the
  ''' shared field is untouched.
  ''' </summary>
  Protected Overrides Sub SetColumns()

    Dim dac As DataAccessComponent
    Dim dbcParams As SqlParameterCollection
    Dim dtrWebTemplates As DataTableReader

    If Columns Is Nothing Then
      dac = New DataAccessComponent
      dbcParams = dac.ParameterCollection
      dbcParams.Add("@EditType", SqlDbType.Int).Value = EditType.Select
      ' The ID -9999 is passed only so the procedure can be run for its schema; no row from the
      ' reader is read.
      dbcParams.Add("@TemplateID", SqlDbType.Int).Value = -9999
      dtrWebTemplates = dac.ExecuteReader(StoredProcedure, dbcParams)
      Columns = dac.GetSchemaTable(StoredProcedure, dbcParams)
      dtrWebTemplates.Close()
      dac.Dispose()
      dac = Nothing
      dbcParams = Nothing
      dtrWebTemplates = Nothing
    End If

  End Sub
  ''' <summary>
  ''' Walks every column of the main procedure's schema and applies the check for that column name;
  ''' returns True only when ErrorList holds no errors.
  ''' </summary>
  Public Overrides Function Validated() As Boolean

    Dim objRow As DataRow

    MyBase.Validated()

    ' Columns must be filled by Load or SetColumns before this runs.
    For Each objRow In Columns.Rows
      Select Case objRow("ColumnName").ToString
        Case "Description"
          ' Required-ness and maximum length come from the schema's AllowDBNull and ColumnSize, so
          ' a database change alters the rule without code edits.
          ValidateFieldString(stcCurrentWebTemplate.Description, "Description", Not objRow("AllowDBNull"),
                              objRow("ColumnSize"), ErrorList)
          CheckForDuplicates("tblWebTemplate", "Description", stcCurrentWebTemplate.Description, "TemplateID",
                              stcCurrentWebTemplate.TemplateID, ErrorList)
        ' The four status combos are checked only in Reservations mode; in any other mode they are
        ' not validated.
        Case "RequestStatusID"
          Select Case stcCurrentWebTemplate.Mode
            Case WebTemplateMode.Reservations
              ValidateFieldComboBox(stcCurrentWebTemplate.RequestStatusID, "Request Status", ErrorList)
          End Select
        Case "ReserveStatusID"
          Select Case stcCurrentWebTemplate.Mode
            Case WebTemplateMode.Reservations
              ValidateFieldComboBox(stcCurrentWebTemplate.ReserveStatusID, "Reserve Status", ErrorList)
          End Select
        Case "ConflictStatusID"
          Select Case stcCurrentWebTemplate.Mode
            Case WebTemplateMode.Reservations
              ValidateFieldComboBox(stcCurrentWebTemplate.ConflictStatusID, "Conflict Status", ErrorList)
          End Select
        Case "CancelStatusID"
          Select Case stcCurrentWebTemplate.Mode
            Case WebTemplateMode.Reservations
              ValidateFieldComboBox(stcCurrentWebTemplate.CancelStatusID, "Cancel Status", ErrorList)
          End Select
        ' Reservations mode needs at least 1 booking; other modes accept 0, both up to 999999.
        Case "MaxBookings"
          Select Case stcCurrentWebTemplate.Mode
            Case WebTemplateMode.Reservations
              ValidateFieldNumber(stcCurrentWebTemplate.MaxBookings, "Max. No. Bookings Allowed", 1, 999999, ErrorList)
            Case Else
              ValidateFieldNumber(stcCurrentWebTemplate.MaxBookings, "Max. No. Bookings Allowed", 0, 999999, ErrorList)
          End Select
        Case "AddWindow"
          ValidateFieldNumber(stcCurrentWebTemplate.AddWindow, "No. Days in Advance for Bookings", 0, 999999,
                              ErrorList)
        Case "Mode"
          ValidateFieldComboBox(stcCurrentWebTemplate.Mode, "Mode", ErrorList)
        ' The MaxDays column checks either the fixed date or the day count, matching which of the
        ' two Save sends.
        Case "MaxDays"
          If Not stcCurrentWebTemplate.UseMaxDays Then
            ValidateFieldDate(stcCurrentWebTemplate.MaxDate, "New Bookings Prior To Date", True, ErrorList)
          Else
            ValidateFieldNumber(stcCurrentWebTemplate.MaxDays, "New Bookings Range of Days", 0, 999999, ErrorList)
          End If
        ' Only the fixed minimum date is checked here, and only when day-based minimums are off.
        Case "MinDate"
          If Not stcCurrentWebTemplate.UseMinDays Then
            ValidateFieldDate(stcCurrentWebTemplate.MinDate, "New Bookings After Date", True, ErrorList)
          End If

        ' Cutoff times are required only when their cutoff flag is on.
        Case "CancelCutOffTime"
          If stcCurrentWebTemplate.CancelUseCutOff Then
            ValidateFieldTime(stcCurrentWebTemplate.CancelCutOffTime, "Cancellation Cutoff Time", True, ErrorList)
          End If
        Case "MinCutOffTime"
          If stcCurrentWebTemplate.MinUseCutOff Then
            ValidateFieldTime(stcCurrentWebTemplate.MinCutOffTime, "New Booking Cutoff Time", True, ErrorList)
          End If
        Case "EventTypeID"
          ValidateFieldComboBox(stcCurrentWebTemplate.EventTypeID, "Event Type", ErrorList)
        Case "EventName"
          ValidateFieldString(stcCurrentWebTemplate.EventName, "Event Name", False, 255, ErrorList)
        Case "BuildingID"
          ValidateFieldComboBox(stcCurrentWebTemplate.BuildingID, Variables.TELLERASettings.BuildingTitleSingular,
                                ErrorList)
        Case "TimeZoneID"
          ValidateFieldComboBox(stcCurrentWebTemplate.TimeZoneID, "Time Zone", ErrorList)
        Case "MenuID"
          ValidateFieldComboBox(stcCurrentWebTemplate.MenuID, "Parent Menu", ErrorList)
        Case "MenuText"
          ValidateFieldString(stcCurrentWebTemplate.MenuText, "Menu Text", Not objRow("AllowDBNull"),
                              objRow("ColumnSize"), ErrorList)
        ' In Reservations mode the status is checked as a combo, and is also reported as required
        ' when cancelling in progress is allowed and the status is 0.
        Case "CancelBookingInProgressStatusID"
          Select Case stcCurrentWebTemplate.Mode
            Case WebTemplateMode.Reservations
              ValidateFieldComboBox(stcCurrentWebTemplate.CancelBookingInProgressStatusID,
                                    "Cancel Booking In Progress Status", ErrorList)
              If stcCurrentWebTemplate.AllowCancelBookingInProgress AndAlso
                        stcCurrentWebTemplate.CancelBookingInProgressStatusID = 0 Then
                ErrorList.Add("Cancel Booking In Progress Status is required.")
              End If
          End Select
        Case "OutlookHeaderID"
          ValidateFieldComboBox(stcCurrentWebTemplate.OutlookHeaderID, "Outlook Header", ErrorList)
        Case "OutlookFooterID"
          ValidateFieldComboBox(stcCurrentWebTemplate.OutlookFooterID, "Outlook Footer", ErrorList)
        Case "OutlookSubject"
          ValidateFieldString(stcCurrentWebTemplate.OutlookSubject, "Outlook Subject", Not objRow("AllowDBNull"),
                              objRow("ColumnSize"), ErrorList)
        Case "FeatureID"
          ValidateFieldComboBox(stcCurrentWebTemplate.FeatureID, "Feature", ErrorList)
        Case "HostEventTypeID"
          ValidateFieldComboBox(stcCurrentWebTemplate.HostEventTypeID, "Host Event Type", ErrorList)
        ' A positive minute limit is rejected for a video conference template, and otherwise
        ' requires MaxBookings to be exactly 1; for example 30 minutes with MaxBookings 2 adds an
        ' error.
        Case "MaxNumberMinutes"
          If MaxNumberMinutes > 0 Then
            If VideoConference Then
              ErrorList.Add("'Max No. Minutes Allowed' must be set to zero for a Video Conference Web Template.")
            ElseIf stcCurrentWebTemplate.MaxBookings <> 1 Then
              ErrorList.Add(
                "If 'Max No. Minutes Allowed' is used then 'Max No. Bookings Allowed per Reservation' must be set to 1.")
            End If
          End If
        ' The rule violation status is required only when Outlook is on.
        Case "RuleViolationStatusID"
          If Outlook Then
            ValidateFieldComboBox(RuleViolationStatusID, "Rule Violation Status", ErrorList)
          End If
        Case "DefaultSetupTypeID"
          ValidateFieldComboBox(DefaultSetupTypeID, "Default Setup Type", ErrorList)
        ' A range limit of 0 disables the check; for example 5 per day with a range of 3 adds an
        ' error, while 5 with 0 does not.
        Case "MaxBookingsPerDate"
          If MaxBookingsPerDate > MaxBookingsPerDateRange AndAlso MaxBookingsPerDateRange <> 0 Then
            ErrorList.Add("Max. No Bookings Per Day cannot be greater than Max. No Bookings Per Date Range.")
          End If

      End Select

      ' Runs for every schema column, whether or not it has a check above.
      SetSelectedField(objRow("ColumnName"))

    Next

    If ErrorList.ErrorsExist Then
      ErrorList.Show()
      ' Leaving here returns False after showing the collected errors.
      Exit Function
    End If

    Return True

  End Function

  ''' <summary>
  ''' These values sit outside the structure; Load fills them from the main row and Save sends all
  ''' but TermsAndConditions only when TemplateID is not -1.
  ''' </summary>
  Public Property MaxNumberMinutes As Integer

  Public Property TermsAndConditions As String

  Public Property Outlook As Boolean

  Public Property RuleViolationStatusID As Integer
  Public Property DefaultSetupTypeID As Integer
  Public Property MaxBookingsPerDate As Integer
  Public Property MaxBookingsPerDateRange As Integer
  Public Property WebApp As Boolean
End Class
