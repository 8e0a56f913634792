''' <summary>
''' Defines the product's license keys and logo codes as integer enums, and provides two shared
''' helpers for logo codes. In LicenseKey, a first block of unnumbered members sets the base values.
''' A long list of further names follows, each with either its own number or the value of an earlier
''' member. Because of that second kind, several names can stand for one license. GetLogoCode turns
''' a logo name back into its LogoCode by scanning every defined value. GetTELLERAVersion maps a
''' LogoCode to a version string.
''' </summary>
Public Class LicenseEnums

#Region " LicenseKey "

  ''' <summary>
  ''' No member before WebClient has an explicit value, so VB numbers them from 0 in declaration
  ''' order.
  ''' </summary>
  Public Enum LicenseKey

    ''' <summary>
    ''' TELLERABase is 0, and each following member is one more, ending at WebClient = 44. Because 0
    ''' is also the default of any LicenseKey variable, a variable that was never assigned reads as
    ''' TELLERABase.
    ''' </summary>
    TELLERABase
    VirtualTELLERA ' no longer have access to VirtualTELLERA site, TELLERABase license converted to empty.
    VirtualRequestOnly ' no longer have access to VirtualTELLERA site, TELLERABase license converted to empty.
    Hoteling 'license handled by API
    Campus
    Kiosk
    FloorPlanDiagrams
    TELLERAForOutlook
    TandbergInterface 'license is handled by API (the actual API license is "AdvancedAPI" license)
    CiscoInterface 'license is handled by API (removed from TELLERA, but stays by means of the API. the actual API license is "AdvancedAPI" license)
    VisitorManagement
    AttendanceTracker
    ReportsOnly
    VDI
    AIU
    PAMExchange
    IntegratedAuthentication
    AdvancedAPI 'actually encompasses both Advanced and Basic API's (Tandberg and Cisco)
    AdvancedNotifications
    CategoriesByBuilding
    VideoConferencing
    PAMLotusNotes 'license is handled by notes agent
    CategoryTypeCAT 'these are just aliases, not values to be stored in the lic file
    CategoryTypeRSO
    CategoryTypeRES
    CategoryTypeNOT
    CategoryTypeATT
    CategoryTypeACT
    ManageServices 'added in v6.1
    ResourcePackages 'added in v6.1
    SelectionsProductionItems
    Areas
    Views
    AdvancedReporting
    CCProcessing
    WordMerge
    SaveEmailAttachments
    BillingReferencePONumberStorage
    AdvancedSecurity
    KioskAPI
    BTInterface
    TELLERAGlance
    Polycom
    PAMGoogle
    WebClient

    ' Names the other parts use for these values.
    [Academic] = [Campus]
    ''' <summary>
    ''' From here each member has either an explicit integer or another member's name. A member
    ''' given a name takes that member's value, so Academic equals Campus (4) and compares equal to
    ''' it. The explicit numbers start at 46, above the first block's 0–44. They increase down the
    ''' list and none repeats, so the only shared values come from the name references.
    ''' </summary>
    [RoomPreference] = 46
    [Web] = 47
    ''' <summary>
    ''' PAMGoogle is 43, so GoogleApi is 43 as well. Google, GoogleCalendarIntegration,
    ''' GoogleCalendar, GoogleCalendarSync and mod_google_g_suite_integration also resolve to 43.
    ''' Parsing any of these names gives 43. Calling ToString on 43 can return any of them, because
    ''' .NET does not specify which name wins when several share a value.
    ''' </summary>
    [GoogleApi] = [PAMGoogle]
    [VideoConference] = [VideoConferencing]
    [WebApp] = 50
    [Reservation] = 51
    [WebSuite] = 52
    [LicensedModule_TELLERACampus] = [Campus]
    [AcademicBook] = 54
    [Calendar] = 55
    [UserGroups] = 56
    [Catering] = 57
    [SchedulingPlus] = 58
    [Substitutions] = 59
    [SchoolScheduling] = 60
    [Google] = [PAMGoogle]
    [AcademicProperty] = 62
    [AdvancedResourceOptions] = 63
    [Outlook] = [TELLERAForOutlook]
    [FloorPlandesigner] = [FloorPlanDiagrams]
    [Notifications] = 66
    [CustomCode] = 67
    [LicensedModule_BookingGrid] = 68
    [LicensedAPI_Calendaring_AppointmentSubject] = 69
    [LicensedModule_TELLERAWebUser] = 70
    [EVReserve] = 71
    [MeetingsAndEvents] = 72
    [TELLERAMeeting] = 73
    [WebEvents] = 74
    [ESMS_Web] = 75
    [Publish] = 76
    [CAM] = 77
    [WebAppReservationModule] = 78
    [Attendees] = 79
    [EmailForGMX] = 80
    [Housekeeping] = 81
    [GoogleCalendarIntegration] = [PAMGoogle]
    [TermsandStudentGroups] = 83
    [Package] = [ResourcePackages]
    [ProductionOrder] = 85
    [ConferenceCenter] = 86
    [AssetManagement] = 87
    [Config] = 88
    [GroupNotificationRuleLimit] = 89
    ''' <summary>
    ''' mod_virtual, like Virtual further down, takes VirtualTELLERA's value 1, so both compare
    ''' equal to VirtualTELLERA.
    ''' </summary>
    [mod_virtual] = [VirtualTELLERA]
    [AutoCall] = 91
    [CLAM] = 92
    [ManageAttendee] = 93
    [AllowWhenRoomsAreLocked] = 94
    [AllowAcademicRoomFiltering] = 95
    [AccessOnline] = 96
    [CheckIn] = 97
    [Attachments] = 98
    [Alerts] = 99
    [ReserveControl] = 100
    [Hyperfind] = 101
    [ImportExportUtility] = 102
    [OutlookPlugin] = [TELLERAForOutlook]
    [ZebraExtension] = 104
    [LicensedModule_Services] = [ManageServices]
    [LicensedModule_BookingCheckIn] = 106
    [LicensedModule_ProductionAreas] = 107
    [LicensedModule_RoomUtilization] = 108
    [LicensedModule_Areas] = [Areas]
    [LicensedModule_FloorPlans] = [FloorPlanDiagrams]
    [LicensedModule_ViewManagement] = [Views]
    [LicensedAPI_Billing_Mivolin] = 112
    [LicensedModule_Arrangements] = 113
    [LicensedModule_Assets] = 114
    [LicensedModule_Beverage_Menu_Management] = 115
    [LicensedModule_Event_Rentals] = 116
    [LicensedModule_Events] = 117
    [LicensedModule_F_And_B_Management] = 118
    [LicensedModule_ReservationWizardTemplates] = 119
    [LicensedModule_ADPExtension] = 120
    [LicensedModule_VideoDisplayInterface] = 121
    [LicensedModule_MultiRoomBooking] = 122
    [LicensedModule_Kiosk] = [Kiosk]
    [LicensedModule_Glance] = [TELLERAGlance]
    [LicensedModule_Hoteling] = [Hoteling]
    [LicensedAPI_Cognos_Importer] = 126
    [LotusNotes] = [PAMLotusNotes]
    [Advancement] = 128
    [BookingCheckIn] = 129
    [ServiceManagement] = [ManageServices]
    [Questionnaires] = 131
    [CiscoTMSActivity] = [TandbergInterface]
    [BTActivity] = [BTInterface]
    [CiscoActivity] = [CiscoInterface]
    [CourseScheduling] = 135
    [WebReservations] = 136
    [Point_of_Sale] = 137
    [WorkingDays] = 138
    [ManualReservations] = 139
    [FoodAndBeverage] = 140
    [ReviewBooking] = 141
    [WebBookingClient] = 142
    [CollaborateWeb] = 143
    [CalenderLink] = 144
    [WebReservationsMultiRoomBlocks] = 145
    [LiveStreaming] = 146
    [Classes] = 147
    [rpt] = 148
    [Dashboard] = 149
    [WebCourseBrowser] = 150
    [FMSIntegration] = 151
    [ServiceDeliveryGroupDeployment] = 152
    [Audits] = 153
    [CheckInCheckOut] = 154
    [vcHost] = 155
    [Modules] = 156
    [RoomQuery] = 157
    [GroupTracking] = 158
    [WebEventMgmt] = 159
    [RoomSeat] = 160
    [RoomSeatWebUser] = 161
    [RoomManager] = 162
    [WebRequestForms] = 163
    [TELLERAClassroom] = 164
    [eHotelValue] = 165
    [Calendaring] = 166
    [WizardTemplates] = 167
    [CourseUpdates] = 168
    [WebReservationsEvents] = 169
    [VideoConferenceSupport] = [VideoConferencing]
    [ItemReservations] = 171
    [DocumentManagement] = 172
    [GroupWiseIntegration] = 173
    [Courses] = 174
    [Mpvo] = 175
    [EXCHANGE_CALENDADAR] = 176
    [VCInfo] = 177
    [BookingStates] = 178
    [TELLERABasic] = 179
    [TELLERAEnterprise] = 180
    [TELLERAHotel] = 181
    [TELLERAAcademic] = [Campus]
    [MultiCampus] = 183
    [CometWebScheduler] = 184
    [ExchangeRoomSync] = 185
    [AcademicSpace] = 186
    [CheckInSpace] = 187
    [CheckInCheckOutofRooms] = 188
    [ExchangeSync] = [PAMExchange]
    [Outlook2007] = [TELLERAForOutlook]
    [GoogleCalendar] = [PAMGoogle]
    [OccupancyManagementAdvanced] = 192
    [ResourceManagement] = 193
    [TELLERA_EVOLLUTION] = 194
    [AcademicScheduling] = 195
    [PlusSchedulerWithValues] = 196
    [PremiumEdition] = 197
    [GroupNotifRuleBkngs] = 198
    [Buildings] = 199
    [WebSettings] = 200
    [Scheduling] = 201
    [AcademicInventory] = 202
    [RecurringSeries] = 203
    [EventManager] = 204
    [LDAP] = 205
    [PerBuilding] = 206
    [SkedTrackEvents] = 207
    [States] = 208
    [MicrosoftGroupsTeams] = 209
    [Mobile365Users] = 210
    [OutlookSync] = 211
    [GoogleCalendarSync] = [PAMGoogle]
    [WebUser] = 213
    [CheckInOut] = 214
    [mod_kiosk] = [Kiosk]
    [mod_academic] = [Campus]
    [mod_campus] = [Campus]
    [mod_resource] = 218
    [mod_floorplan] = [FloorPlanDiagrams]
    [mod_microsoft_exchange_integration] = [PAMExchange]
    [is_lite_trial] = 221
    [mod_google_g_suite_integration] = [PAMGoogle]
    [mod_dynamic_reporting] = 223
    [TELLERA_SchoolManagement] = 224
    [TELLERA_Hoteling] = [Hoteling]
    [TELLERA_FloorPlan] = [FloorPlanDiagrams]
    [VCHostEditor] = 227
    [RecurringMeeting] = 228
    [RecurringMeetingSetup] = 229
    [CalendarAdministration] = 230
    [CalendarAdministrationGoogle] = 231
    [TimeOff] = 232
    [WebBookingModule] = 233
    [Virtual] = [VirtualTELLERA]
    ''' <summary>
    ''' Category resolves to CategoryTypeCAT, which is 22. Categories, by contrast, resolves to
    ''' CategoriesByBuilding, which is 19, so the two similar names are different keys.
    ''' </summary>
    [Category] = [CategoryTypeCAT]
    [FloorPlan] = [FloorPlanDiagrams]
    [PolycomActivity] = [Polycom]
    [Billing_] = [BillingReferencePONumberStorage]
    [WordMergeDocuments] = [WordMerge]
    [AreasAndAreaGroups] = [Areas]
    [Categories] = [CategoriesByBuilding]
    ''' <summary>
    ''' Resource resolves to ResourcePackages (29), the same value as Package.
    ''' </summary>
    [Resource] = [ResourcePackages]
    ' Names the other parts use for these values.
    [Event] = [EventManager]
  End Enum

#End Region

#Region " LogoCode "

  ''' <summary>
  ''' Every member has its own explicit value from 1 to 9, and no two share one. Each value
  ''' therefore has exactly one name, which GetLogoCode depends on when it matches names. No member
  ''' is 0.
  ''' </summary>
  Public Enum LogoCode

    Enterprise = 1
    Campus = 2
    Legal = 3
    Professional = 4
    Workplace = 5
    District = 6

    ' Names the other parts use for these values.
    [TELLERA] = 7
    [TELLERA_NOLOGO_NOHOTELING] = 8
    [Simplicity] = 9
  End Enum

  ''' <summary>
  ''' Walks every defined value, casts it to LogoCode and compares its name with strCode. The first
  ''' match is returned, so "Legal" gives 3. If no name matches, for example with an unknown or
  ''' empty string, the loop finishes without a Return. The function then yields the type's default,
  ''' 0, which no member defines.
  ''' </summary>
  Public Shared Function GetLogoCode(ByVal strCode As String) As LogoCode

    For Each LogoCodeValue As Integer In System.Enum.GetValues(GetType(LogoCode))
      Dim LogoCode As LogoCode
      LogoCode = CType(LogoCodeValue, LogoCode)
      If LogoCode.ToString = strCode Then
        Return LogoCode
      End If
    Next

  End Function

  ''' <summary>
  ''' Returns "2016" whatever code is passed; intCode is not read.
  ''' </summary>
  Public Shared Function GetTELLERAVersion(ByVal intCode As LogoCode) As String

    Return "2016"

  End Function


#End Region

End Class
