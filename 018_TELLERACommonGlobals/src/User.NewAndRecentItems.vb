' Holds one user's preference defaults and per-session state, runs the dashboard polling timer,
' and keeps short lists of recently opened items. The constructor fills stcUser with defaults,
' creates empty lists, and creates a disabled timer. Many properties read and write stcUser
' directly, while others keep their values in private fields of this class. On each tick,
' tmrTimer_Tick compares the time of the last notifications-and-reminders check with
' DashboardTimerInterval, decides which dashboard checks DataAccessComponent should run, and
' re-times the timer. The Add methods keep at most ten entries of each kind, move a reopened ID to
' the newest position, and evict the oldest entry when the list is full.
Imports System.Web
Imports System.Web.Mail
Imports System.Drawing
Imports TELLERA.Common.Data
Imports TELLERA.Common
Imports Microsoft.Win32
Imports System.Threading
Imports System.ServiceProcess
Imports System.Runtime.CompilerServices
Imports System.Security.Permissions
Imports System.DirectoryServices.AccountManagement

Partial Public Class User
    Implements IDisposable

    ''' <summary>
    ''' Recent-item lists for reservations, bookings and service orders, each holding
    ''' ReservationItem entries of ID plus time added. They are untyped ArrayLists, so For Each
    ''' binds each element to a ReservationItem variable at run time.
    ''' </summary>
    Private astcReservations As New ArrayList
    Private astcBookings As New ArrayList
    Private astcServiceOrders As New ArrayList
    ''' <summary>
    ''' Recent courses, keyed by CRN string instead of an integer ID and capped at ten entries like
    ''' the other lists.
    ''' </summary>
    Private gstcCourses As New List(Of CourseItem)

    ''' <summary>
    ''' Sets every preference to its default so a new User is usable before any saved settings are
    ''' applied. Order matters in two places: NavigatorHighlightCategories must be created before -1
    ''' is added to it, and AcademicBookStartHour must be set before the print window is derived
    ''' from it.
    ''' </summary>
    Public Sub New()
        stcUser.NavigatorHighlightCategories = New List(Of Integer)
        stcUser.RememberWindowCoordinates = True
        stcUser.BookTipShowDate = True
        stcUser.BookTipShowRoom = True
        stcUser.BookTipShowGroup = True
        stcUser.BookTipShowEventName = True
        stcUser.BookTipShowReservedTime = True
        stcUser.BookTipShowEventTime = True
        stcUser.BookTipShowSetup = True
        stcUser.BookTipShowStatus = True
        stcUser.BookTipShowReservationID = True
        stcUser.BookTipShowBookingID = True
        stcUser.BookTipShowContactName = True
        stcUser.BookTipShowContactPhone = True
        stcUser.BookTipShowContactEmailAddress = True
        stcUser.BookTipShowEventType = True
        stcUser.BookRoomDisplay = Constants.RoomDisplay.Description
        stcUser.BookBuildingDisplay = Constants.BuildingDisplay.Description
        stcUser.BookStartupGoToToday = True
        stcUser.BookHighlightEmptyRoomsColor = Color.Green
        stcUser.BookMaxRooms = 100
        BookShowCapacity = True
        AcademicBookShowCapacity = True
        ' The highlight category list starts with the single value -1 rather than empty.
        stcUser.NavigatorHighlightCategories.Add(-1)
        stcUser.NavigatorSplitterPositionV = 175
        stcUser.BrowseNumberOfRecords = 100
        ' BrowseMode defaults to -1 and BrowseFilterMode to 1. These are raw integers, not enum
        ' members.
        stcUser.BrowseMode = -1
        stcUser.BrowseFilterMode = 1
        stcUser.BrowseIncludeComboRoomComponents = True
        stcUser.QueryBuilderIncludeComboRoomComponents = True
        stcUser.UseGlobalEmailSettings = True
        ' SMTP fields start as empty strings, not Nothing, so string operations on them do not
        ' fail before settings are loaded. UseGlobalEmailSettings defaults to True.
        stcUser.SMTPServer = String.Empty
        stcUser.SMTPUserName = String.Empty
        stcUser.SMTPPassword = String.Empty
        stcUser.GroupBrowseNumberOfRecords = 1000
        stcUser.GroupBrowseShowActiveGroups = True
        stcUser.GroupBrowseShowActiveContacts = True
        stcUser.AttendeesNumberOfRecords = 100
        stcUser.WebUserNumberOfRecords = 1000
        stcUser.NavigatorShowCanceled = True
        stcUser.NavigatorShowOld = True
        stcUser.NavigatorInvoicedBackColor = Color.Green
        stcUser.NavigatorBookingDisplayTime = Constants.NavigatorBookingDisplayTime.EventTime
        stcUser.NavigatorConfirmationEmailFromOption = Constants.EmailFrom.User
        stcUser.NavigatorChangeStatusUpdateReservation = True
        stcUser.BookStartHour = 7
        stcUser.BookDisplayTimeInterval = 15
        stcUser.TimeInterval = Constants.IntervalMinutes.ThirtyMinutes
        stcUser.QueryBuilderNumberOfRecords = 100
        stcUser.ReservationNumberOfRooms = 1000
        stcUser.BillingReferenceNumberOfRecords = 100
        stcUser.PONumberNumberOfRecords = 100
        CalendarDayCountColor = Color.OrangeRed
        stcUser.AcademicBookStartHour = 7
        stcUser.AcademicBookTipShowDate = True
        stcUser.AcademicBookTipShowRoom = True
        stcUser.AcademicBookTipShowGroup = True
        stcUser.AcademicBookTipShowEventName = True
        stcUser.AcademicBookTipShowReservedTime = True
        stcUser.AcademicBookTipShowEventTime = True
        stcUser.AcademicBookTipShowSetup = True
        stcUser.AcademicBookTipShowStatus = True
        stcUser.AcademicBookTipShowReservationID = True
        stcUser.AcademicBookTipShowBookingID = True
        stcUser.AcademicBookTipShowContactName = True
        stcUser.AcademicBookTipShowContactPhone = True
        stcUser.AcademicBookTipShowContactEmailAddress = True
        stcUser.AcademicBookTipShowEventType = True
        stcUser.AcademicBookRoomDisplay = Constants.RoomDisplay.Description
        stcUser.AcademicBookBuildingDisplay = Constants.BuildingDisplay.Description
        stcUser.AcademicBookHighlightEmptyRoomsColor = Color.Green
        stcUser.AcademicBookTipUnpublishedShowDate = True
        stcUser.AcademicBookTipUnpublishedShowRoom = True
        stcUser.AcademicBookTipUnpublishedShowInstructor = True
        stcUser.AcademicBookTipUnpublishedShowCourseTitle = True
        stcUser.AcademicBookTipUnpublishedShowTime = True
        stcUser.AcademicBookTipUnpublishedShowSetup = True
        stcUser.AcademicBookInstructorShowBuilding = True
        stcUser.AcademicBookInstructorShowRoom = True
        ' The academic print window spans one full day from the start hour on a fixed 1900-01-01
        ' date. With AcademicBookStartHour = 7, start is 1900-01-01 07:00 and end is 1900-01-02
        ' 07:00, so only the time of day carries meaning.
        AcademicBookPrintStartTime = DateSerial(1900, 1, 1).AddHours(stcUser.AcademicBookStartHour)
        AcademicBookPrintEndTime = DateSerial(1900, 1, 1).AddHours(stcUser.AcademicBookStartHour).AddDays(1)
        stcUser.DefaultDomainTermID = -1
        stcUser.ReservationWizardSetupTeardown = "Minutes"
        stcUser.ReservationWizardSearchMethod = Constants.SearchMethod.Standard
        stcUser.RemindersHideCancelled = True
        stcUser.RemindersResponsibleUsers = New List(Of Integer)
        stcUser.ReportSetupBookingStartsOnly = True
        stcUser.AutomaticallyCheckDashboardAtStartup = True
        stcUser.DashboardShowReminders = True
        ' Reads Variables.TELLERASettings, so settings must be loaded before a User is constructed.
        stcUser.DashboardShowWebReservations = Variables.TELLERASettings.WebUserLimit > 0
        ' Web requests appear on the dashboard when either the WebApp license is present or the
        ' web user limit is positive. The same license test gates WebRequestsCheck in
        ' tmrTimer_Tick.
        stcUser.DashboardShowWebRequests = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebApp) OrElse Variables.TELLERASettings.WebUserLimit > 0
        stcUser.DashboardShowWaitList = True
        stcUser.DashboardShowReconfirmDates = True
        stcUser.DashboardShowBuildingHoursExceptions = True
        stcUser.DashboardShowAnalytics = True
        stcUser.DashboardThruTodayDays = 7
        ' Every status and building filter list starts empty, so callers can Add or test Count
        ' without checking for Nothing.
        stcUser.WebReservationsStatuses = New List(Of Integer)
        stcUser.WebReservationsBuildings = New List(Of Integer)
        stcUser.WebRequestStatuses = New List(Of Integer)
        stcUser.WebRequestBuildings = New List(Of Integer)
        stcUser.WaitListStatuses = New List(Of Integer)
        stcUser.WaitListBuildings = New List(Of Integer)
        stcUser.ReconfirmDatesStatuses = New List(Of Integer)
        stcUser.ReconfirmDatesBuildings = New List(Of Integer)
        stcUser.BuildingHoursExceptionsStatuses = New List(Of Integer)
        stcUser.BuildingHoursExceptionsBuildings = New List(Of Integer)
        stcUser.ExecutiveOverviewStatuses = New List(Of Integer)
        stcUser.ExecutiveOverviewBuildings = New List(Of Integer)
        ManageServicesCategories = New List(Of Integer)
        ManageServicesStates = New List(Of Integer)
        ManageServicesStatuses = New List(Of Integer)
        ManageServicesCategoryID = -1
        ManageServicesBuildingID = -1
        ManageServicesBuildingViewType = Constants.BuildingViewType.Building
        ManageServicesRESTimeDisplay = Constants.RESTimeDisplay.Reserved
        ManageServicesShowDeleted = True
        CurrentDataTranslationParentType = Constants.TranslationParentType.None
        NavigatorOpenType = Constants.NavigatorOpenType.None
        NavigatorBookingEditAutoAdjustReservedTime = False
        DashboardWebReservationsView = -1
        stcUser.CheckInCheckOutBuildingID = -1
        stcUser.CheckInStatusFloorID = -1
        stcUser.CheckInStatusGroupTypeID = -1
        stcUser.CheckInStatusRoomTypeID = -1
        ' Notifications and reminders default to Automatic, so they are refreshed on every due
        ' tick after the first. The wait list defaults to Manual, so it is refreshed only on the
        ' first due tick.
        stcUser.NotificationsDisplayType = Constants.DashboardDisplayType.Automatic
        stcUser.RemindersDisplayType = Constants.DashboardDisplayType.Automatic
        stcUser.WaitListDisplayType = Constants.DashboardDisplayType.Manual
        stcUser.NoShowEmailToContact = True
        stcUser.NoShowEmailToAltContact = True
        stcUser.OpenMDIMaximized = True
        DefaultCurrencyID = 1
        ' Paths are only collected here; nothing in this file deletes them.
        TempFilesToBeDeleted = New List(Of String)
        ' Assigning the timer wires tmrTimer_Tick through its Handles clause. The timer stays
        ' disabled until something else enables it and sets its interval.
        tmrTimer = New System.Windows.Forms.Timer
        tmrTimer.Enabled = False
    End Sub


#Region "DynamicSetting"

    ''' <summary>
    ''' Check-in status filters are stored on stcUser, so they share its lifetime with the other
    ''' persisted preferences.
    ''' </summary>
    Public Property CheckInStatusRoomTypeID() As Integer
        Get
            Return stcUser.CheckInStatusRoomTypeID
        End Get
        Set(ByVal value As Integer)
            stcUser.CheckInStatusRoomTypeID = value
        End Set
    End Property

    Public Property CheckInStatusGroupTypeID() As Integer
        Get
            Return stcUser.CheckInStatusGroupTypeID
        End Get
        Set(ByVal value As Integer)
            stcUser.CheckInStatusGroupTypeID = value
        End Set
    End Property

    ''' <summary>
    ''' Record limit for billing reference lists, defaulted to 100 in the constructor.
    ''' </summary>
    Public Property BillingReferenceNumberOfRecords As Integer
        Get
            Return stcUser.BillingReferenceNumberOfRecords
        End Get
        Set(value As Integer)
            stcUser.BillingReferenceNumberOfRecords = value
        End Set
    End Property


    ''' <summary>
    ''' Record limit for PO number lists, also defaulted to 100 in the constructor.
    ''' </summary>
    Public Property PONumberNumberOfRecords As Integer
        Get
            Return stcUser.PONumberNumberOfRecords
        End Get
        Set(value As Integer)
            stcUser.PONumberNumberOfRecords = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Read-only view of stcUser.IALoggedIn. There is no setter here.
    ''' </summary>
    Public ReadOnly Property IALoggedIn As Boolean
        Get
            Return stcUser.IALoggedIn
        End Get
    End Property


#Region "Dashboard"

    ''' <summary>
    ''' False until the first due tick runs. That tick enables every dashboard check whose display
    ''' type is not None, including Manual ones, and later ticks enable only Automatic ones. Nothing
    ''' in this file clears it again.
    ''' </summary>
    Private _dashboardTimerActive As Boolean

    ''' <summary>
    ''' Polling period in milliseconds. tmrTimer_Tick adds it to the last check time to find when
    ''' the next check is due, and also writes it back as the timer interval.
    ''' </summary>
    Public Property DashboardTimerInterval() As Integer
        Get
            Return (intTimerInterval)
        End Get
        Set(ByVal value As Integer)
            intTimerInterval = value
        End Set
    End Property

    ''' <summary>
    ''' Decides on each tick whether a dashboard check is due, and if so which check flags
    ''' DataAccessComponent should act on. It then resets the timer so the next tick lands near the
    ''' next due time. Any exception goes to Functions.ErrorHandler instead of escaping the timer
    ''' event.
    ''' </summary>
    Private Sub tmrTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrTimer.Tick
        Try
            ' A check is due when the last check time plus the interval falls before now plus one
            ' second. The one-second allowance treats a tick that arrives slightly early as on
            ' time. Example: interval 60000, last check 10:00:00, now 10:00:59.5 gives 10:01:00 <
            ' 10:01:00.5, so the check is due.
            If DataAccessComponent.LastNotificationsAndRemindersCheck.AddMilliseconds(intTimerInterval) < TELLERA.Common.Functions.GetNowOffSet().AddSeconds(1) Then
                If Not _dashboardTimerActive Then
                    _dashboardTimerActive = True
                    ' Each flag combines licensing, security access and display type, and stays
                    ' False when any part fails. Here, on the first pass, a display type of Manual
                    ' still enables the check; only None suppresses it.
                    DataAccessComponent.NotificationCheck = Variables.TELLERAUser.NotificationRulesExist AndAlso Variables.TELLERAUser.NotificationsDisplayType <> Constants.DashboardDisplayType.None
                    DataAccessComponent.CourseUpdatesCheck = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Academic) AndAlso Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.CourseUpdates) AndAlso Variables.TELLERAUser.CourseUpdatesDisplayType <> Constants.DashboardDisplayType.None
                    DataAccessComponent.RemindersCheck = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[AccessReminders]) AndAlso Variables.TELLERAUser.RemindersDisplayType <> Constants.DashboardDisplayType.None
                    DataAccessComponent.WebReservationsCheck = Variables.TELLERASettings.WebUserLimit > 0 AndAlso Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.WebReservations) AndAlso Variables.TELLERAUser.WebReservationsDisplayType <> Constants.DashboardDisplayType.None
                    DataAccessComponent.WebRequestsCheck = (Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebApp) OrElse Variables.TELLERASettings.WebUserLimit > 0) AndAlso Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.WebReservations) AndAlso Variables.TELLERAUser.WebRequestsDisplayType <> Constants.DashboardDisplayType.None
                    ' Wait list, reconfirm dates and building hours exceptions are assigned only
                    ' on this first pass. Later due ticks do not reassign them, so they keep the
                    ' values set here.
                    DataAccessComponent.WaitListCheck = Variables.TELLERAUser.WaitListStatusesExist AndAlso Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[WaitListReport]) AndAlso Variables.TELLERAUser.WaitListDisplayType <> Constants.DashboardDisplayType.None
                    DataAccessComponent.ReconfirmDatesCheck = Variables.TELLERAUser.ReconfirmStatusesExist AndAlso Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.ReconfirmDates) AndAlso Variables.TELLERAUser.ReconfirmDatesDisplayType <> Constants.DashboardDisplayType.None
                    DataAccessComponent.BuildingHoursExceptionsCheck = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.BuildingHoursExceptions) AndAlso Variables.TELLERAUser.BuildingHoursExceptionsDisplayType <> Constants.DashboardDisplayType.None
                Else
                    ' After the first pass, a check runs only when its display type is Automatic,
                    ' so Manual items are not refreshed by the timer.
                    DataAccessComponent.NotificationCheck = Variables.TELLERAUser.NotificationRulesExist AndAlso Variables.TELLERAUser.NotificationsDisplayType = Constants.DashboardDisplayType.Automatic
                    DataAccessComponent.CourseUpdatesCheck = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Academic) AndAlso Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.CourseUpdates) AndAlso Variables.TELLERAUser.CourseUpdatesDisplayType = Constants.DashboardDisplayType.Automatic
                    DataAccessComponent.RemindersCheck = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[AccessReminders]) AndAlso Variables.TELLERAUser.RemindersDisplayType = Constants.DashboardDisplayType.Automatic
                    DataAccessComponent.WebReservationsCheck = Variables.TELLERASettings.WebUserLimit > 0 AndAlso Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.WebReservations) AndAlso Variables.TELLERAUser.WebReservationsDisplayType = Constants.DashboardDisplayType.Automatic
                    DataAccessComponent.WebRequestsCheck = (Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebApp) OrElse Variables.TELLERASettings.WebUserLimit > 0) AndAlso Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.WebReservations) AndAlso Variables.TELLERAUser.WebRequestsDisplayType = Constants.DashboardDisplayType.Automatic
                End If
                If tmrTimer IsNot Nothing Then
                    ' Once a check is due, the timer returns to the full polling interval.
                    tmrTimer.Interval = intTimerInterval
                End If
            ElseIf DataAccessComponent.LastNotificationsAndRemindersCheck.AddMilliseconds(intTimerInterval) > TELLERA.Common.Functions.GetNowOffSet() Then
                ' The check is not yet due, so the next tick is set to the remaining whole seconds
                ' converted to milliseconds. Example: interval 60000, last check 10:00:00, now
                ' 10:00:45 gives a due time of 10:01:00, DateDiff gives 15 seconds, and the
                ' interval becomes 15000.
                Dim intInterval As Integer = CInt(DateDiff(DateInterval.Second, TELLERA.Common.Functions.GetNowOffSet(), DataAccessComponent.LastNotificationsAndRemindersCheck.AddMilliseconds(intTimerInterval)) * 1000)
                ' A Windows Forms Timer rejects an Interval of zero, so a zero result falls back
                ' to the full polling interval.
                If intInterval = 0 Then
                    intInterval = intTimerInterval
                End If
                If tmrTimer IsNot Nothing Then
                    tmrTimer.Interval = intInterval
                End If
            ElseIf tmrTimer IsNot Nothing Then
                tmrTimer.Interval = intTimerInterval
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "User Interface Preferences"

    ''' <summary>
    ''' Defaulted to True in the constructor. The value is kept on stcUser.
    ''' </summary>
    Public Property OpenMDIMaximized As Boolean
        Get
            Return stcUser.OpenMDIMaximized
        End Get
        Set(value As Boolean)
            stcUser.OpenMDIMaximized = value
        End Set
    End Property

#End Region

#Region "Status Properties"

    ''' <summary>
    ''' Kept on stcUser with no default set in the constructor, so it starts at False.
    ''' </summary>
    Public Property VisitorGroupLookup() As Boolean
        Get
            Return stcUser.VisitorGroupLookup
        End Get
        Set(ByVal Value As Boolean)
            stcUser.VisitorGroupLookup = Value
        End Set
    End Property

#End Region

#Region "Manage Services"


    ''' <summary>
    ''' Auto-implemented; the constructor gives it no value, so it starts at 0.
    ''' </summary>
    Public Property ManageServicesTimerInterval As Integer

    ''' <summary>
    ''' Defaults to Reserved in the constructor.
    ''' </summary>
    Public Property ManageServicesRESTimeDisplay As Constants.RESTimeDisplay

    ''' <summary>
    ''' The Manage Services settings below keep their values in fields of this class rather than on
    ''' stcUser. Of them, only this highlight-hours value receives no constructor default and starts
    ''' at 0.
    ''' </summary>
    Private _ManageServicesHighlightHours As Integer
    Public Property ManageServicesHighlightHours As Integer
        Get
            Return _ManageServicesHighlightHours
        End Get
        Set(value As Integer)
            _ManageServicesHighlightHours = value
        End Set
    End Property

    Private _ManageServicesShowDeleted As Boolean
    Public Property ManageServicesShowDeleted As Boolean
        Get
            Return _ManageServicesShowDeleted
        End Get
        Set(value As Boolean)
            _ManageServicesShowDeleted = value
        End Set
    End Property

    Private _ManageServicesCategoryID As Integer
    Public Property ManageServicesCategoryID As Integer
        Get
            Return _ManageServicesCategoryID
        End Get
        Set(value As Integer)
            _ManageServicesCategoryID = value
        End Set
    End Property

    Private _ManageServicesBuildingID As Integer
    Public Property ManageServicesBuildingID As Integer
        Get
            Return _ManageServicesBuildingID
        End Get
        Set(value As Integer)
            _ManageServicesBuildingID = value
        End Set
    End Property

    Private _ManageServicesBuildingViewType As Constants.BuildingViewType
    Public Property ManageServicesBuildingViewType As Constants.BuildingViewType
        Get
            Return _ManageServicesBuildingViewType
        End Get
        Set(value As Constants.BuildingViewType)
            _ManageServicesBuildingViewType = value
        End Set
    End Property

    ''' <summary>
    ''' The Manage Services filter lists are created empty in the constructor. The setters accept
    ''' any list, including Nothing.
    ''' </summary>
    Private _ManageServicesCategories As List(Of Integer)
    Public Property ManageServicesCategories As List(Of Integer)
        Get
            Return _ManageServicesCategories
        End Get
        Set(value As List(Of Integer))
            _ManageServicesCategories = value
        End Set
    End Property
    Private _ManageServicesStates As List(Of Integer)
    Public Property ManageServicesStates As List(Of Integer)
        Get
            Return _ManageServicesStates
        End Get
        Set(value As List(Of Integer))
            _ManageServicesStates = value
        End Set
    End Property
    Private _ManageServicesStatuses As List(Of Integer)
    Public Property ManageServicesStatuses As List(Of Integer)
        Get
            Return _ManageServicesStatuses
        End Get
        Set(value As List(Of Integer))
            _ManageServicesStatuses = value
        End Set
    End Property
#End Region

#Region "Data Translations"


    ''' <summary>
    ''' Defaults to None in the constructor.
    ''' </summary>
    Private _CurrentDataTranslationParentType As Constants.TranslationParentType
    Public Property CurrentDataTranslationParentType As Constants.TranslationParentType
        Get
            Return _CurrentDataTranslationParentType
        End Get
        Set(value As Constants.TranslationParentType)
            _CurrentDataTranslationParentType = value
        End Set
    End Property

#End Region

#Region "Group Preferences "

    ''' <summary>
    ''' Kept in a field of this class rather than on stcUser. The constructor does not set it, so it
    ''' starts as Nothing.
    ''' </summary>
    Private _NetworkID As String
    Public Property NetworkID As String
        Get
            Return _NetworkID
        End Get
        Set(value As String)
            _NetworkID = value
        End Set
    End Property

    ''' <summary>
    ''' The email settings below are not set in the constructor. The strings start as Nothing and
    ''' the Booleans as False.
    ''' </summary>
    Private _DefaultEmailAddressSearchType As Constants.EmailAddressSearchType
    Public Property DefaultEmailAddressSearchType As Constants.EmailAddressSearchType
        Get
            Return _DefaultEmailAddressSearchType
        End Get
        Set(value As Constants.EmailAddressSearchType)
            _DefaultEmailAddressSearchType = value
        End Set
    End Property

    Private _AlwaysUseDepartmentEmailAddress As Boolean
    Public Property AlwaysUseDepartmentEmailAddress As Boolean
        Get
            Return _AlwaysUseDepartmentEmailAddress
        End Get
        Set(value As Boolean)
            _AlwaysUseDepartmentEmailAddress = value
        End Set
    End Property

    Private _UserEmailAddress As String
    Public Property UserEmailAddress As String
        Get
            Return _UserEmailAddress
        End Get
        Set(value As String)
            _UserEmailAddress = value
        End Set
    End Property

    Private _DepartmentEmailAddress As String
    Public Property DepartmentEmailAddress As String
        Get
            Return _DepartmentEmailAddress
        End Get
        Set(value As String)
            _DepartmentEmailAddress = value
        End Set
    End Property

    Private _UseOutlookEmailSignature As Boolean
    Public Property UseOutlookEmailSignature As Boolean
        Get
            Return _UseOutlookEmailSignature
        End Get
        Set(value As Boolean)
            _UseOutlookEmailSignature = value
        End Set
    End Property

    Private _SMTPEmailSignature As String
    Public Property SMTPEmailSignature As String
        Get
            Return _SMTPEmailSignature
        End Get
        Set(value As String)
            _SMTPEmailSignature = value
        End Set
    End Property


    ''' <summary>
    ''' Defaults to False, since the constructor does not set it.
    ''' </summary>
    Private _ReservationWizardSortRoomsByBookSequence As Boolean
    Public Property ReservationWizardSortRoomsByBookSequence As Boolean
        Get
            Return _ReservationWizardSortRoomsByBookSequence
        End Get
        Set(value As Boolean)
            _ReservationWizardSortRoomsByBookSequence = value
        End Set
    End Property


    ''' <summary>
    ''' Not set in the constructor, so it starts at 0.
    ''' </summary>
    Private _ReservationWizardPanel2SplitterPosition As Integer
    Public Property ReservationWizardPanel2SplitterPosition As Integer
        Get
            Return _ReservationWizardPanel2SplitterPosition
        End Get
        Set(value As Integer)
            _ReservationWizardPanel2SplitterPosition = value
        End Set
    End Property

#End Region

#Region "Navigator Preferences "
    ''' <summary>
    ''' Defaults to None in the constructor.
    ''' </summary>
    Private _NavigatorOpenType As Constants.NavigatorOpenType
    Public Property NavigatorOpenType As Constants.NavigatorOpenType
        Get
            Return _NavigatorOpenType
        End Get
        Set(value As Constants.NavigatorOpenType)
            _NavigatorOpenType = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Holds paths queued for deletion. The constructor creates it empty.
    ''' </summary>
    Private _TempFilesToBeDeleted As List(Of String)
    Public Property TempFilesToBeDeleted As List(Of String)
        Get
            Return _TempFilesToBeDeleted
        End Get
        Set(value As List(Of String))
            _TempFilesToBeDeleted = value
        End Set
    End Property


#Region "system generated enum names"

#Region "1000"

    ''' <summary>
    ''' The constructor sets this to 1, not -1 like the other IDs.
    ''' </summary>
    Private _DefaultCurrencyID As Integer
    Public Property DefaultCurrencyID As Integer
        Get
            Return _DefaultCurrencyID
        End Get
        Set(value As Integer)
            _DefaultCurrencyID = value
        End Set
    End Property

    ''' <summary>
    ''' Not set in the constructor, so it holds the enum's zero value.
    ''' </summary>
    Private _GroupNavigatorDefaultSelection As Constants.GroupNavigatorDefaultSelection
    Public Property GroupNavigatorDefaultSelection As Constants.GroupNavigatorDefaultSelection
        Get
            Return _GroupNavigatorDefaultSelection
        End Get
        Set(value As Constants.GroupNavigatorDefaultSelection)
            _GroupNavigatorDefaultSelection = value
        End Set
    End Property

#End Region


#End Region

    ''' <summary>
    ''' Defaults to -1 in the constructor.
    ''' </summary>
    Private _DashboardWebReservationsView As Integer
    Public Property DashboardWebReservationsView As Integer
        Get
            Return _DashboardWebReservationsView
        End Get
        Set(value As Integer)
            _DashboardWebReservationsView = value
        End Set
    End Property

    ''' <summary>
    ''' Web Admin User Only Display whether web users where assigned at least a manager security access template under links for security process.
    ''' </summary>
    Private _OnlyDisplayWebUsersAssignedToSecurityTemplate As Boolean
    Public Property OnlyDisplayWebUsersAssignedToSecurityTemplate As Boolean
        Get
            Return _OnlyDisplayWebUsersAssignedToSecurityTemplate
        End Get
        Set(value As Boolean)
            _OnlyDisplayWebUsersAssignedToSecurityTemplate = value
        End Set
    End Property

    ''' <summary>
    ''' Not set in the constructor, so it starts at False.
    ''' </summary>
    Private _NavigatorGroupByUTCDate As Boolean
    Public Property NavigatorGroupByUTCDate As Boolean
        Get
            Return _NavigatorGroupByUTCDate
        End Get
        Set(value As Boolean)
            _NavigatorGroupByUTCDate = value
        End Set
    End Property

    ''' <summary>
    ''' Not set in the constructor, so it starts at False.
    ''' </summary>
    Private _MobileRequire2FA As Boolean
    Public Property MobileRequire2FA As Boolean
        Get
            Return _MobileRequire2FA
        End Get
        Set(value As Boolean)
            _MobileRequire2FA = value
        End Set
    End Property

#Region "Recent Items"

    ''' <summary>
    ''' Records that a booking was opened, keeping at most ten entries. An existing entry with the
    ''' same ID is removed first, so reopening moves it to the end with a fresh time instead of
    ''' duplicating it. If ten entries still remain, the one with the earliest Date is evicted.
    ''' Example: ten entries and a new ID 42 drop the oldest entry and append 42, leaving ten.
    ''' Reopening an ID already listed leaves nine after removal, so nothing is evicted.
    ''' </summary>
    Public Sub AddBookingID(ByVal intBookingID As Integer)
        Dim intIndex As Integer
        Dim stcItem As ReservationItem
        Dim dtmOldest As DateTime = TELLERA.Common.Functions.GetNowOffSet()

        ' The loop must exit right after RemoveAt, because continuing to enumerate an ArrayList
        ' after it changes throws.
        For Each stcItem In astcBookings
            If stcItem.ID = intBookingID Then
                intIndex = astcBookings.IndexOf(stcItem)
                astcBookings.RemoveAt(intIndex)
                Exit For
            End If
        Next

        ' dtmOldest starts at the current time, so any entry added earlier qualifies. The scan
        ' keeps the index of the strictly earliest entry, and on equal times the first such entry
        ' wins.
        If astcBookings.Count >= 10 Then
            For Each stcItem In astcBookings
                If stcItem.Date < dtmOldest Then
                    dtmOldest = stcItem.Date
                    intIndex = astcBookings.IndexOf(stcItem)
                End If
            Next
            astcBookings.RemoveAt(intIndex)
        End If

        stcItem = New ReservationItem
        stcItem.ID = intBookingID
        stcItem.Date = TELLERA.Common.Functions.GetNowOffSet()
        astcBookings.Add(stcItem)
    End Sub

    ''' <summary>
    ''' Same duplicate removal and ten-entry eviction as AddBookingID, applied to the reservation
    ''' list.
    ''' </summary>
    Public Sub AddReservationID(ByVal intReservationID As Integer)
        Dim intIndex As Integer
        Dim stcItem As ReservationItem
        Dim dtmOldest As DateTime = TELLERA.Common.Functions.GetNowOffSet()

        For Each stcItem In astcReservations
            If stcItem.ID = intReservationID Then
                intIndex = astcReservations.IndexOf(stcItem)
                astcReservations.RemoveAt(intIndex)
                Exit For
            End If
        Next

        If astcReservations.Count >= 10 Then
            For Each stcItem In astcReservations
                If stcItem.Date < dtmOldest Then
                    dtmOldest = stcItem.Date
                    intIndex = astcReservations.IndexOf(stcItem)
                End If
            Next
            astcReservations.RemoveAt(intIndex)
        End If

        stcItem = New ReservationItem
        stcItem.ID = intReservationID
        stcItem.Date = TELLERA.Common.Functions.GetNowOffSet()
        astcReservations.Add(stcItem)
    End Sub

    ''' <summary>
    ''' Same duplicate removal and ten-entry eviction as AddBookingID, applied to the service order
    ''' list.
    ''' </summary>
    Public Sub AddServiceOrderID(ByVal intServiceOrderID As Integer)
        Dim intIndex As Integer
        Dim stcItem As ReservationItem
        Dim dtmOldest As DateTime = TELLERA.Common.Functions.GetNowOffSet()

        For Each stcItem In astcServiceOrders
            If stcItem.ID = intServiceOrderID Then
                intIndex = astcServiceOrders.IndexOf(stcItem)
                astcServiceOrders.RemoveAt(intIndex)
                Exit For
            End If
        Next

        If astcServiceOrders.Count >= 10 Then
            For Each stcItem In astcServiceOrders
                If stcItem.Date < dtmOldest Then
                    dtmOldest = stcItem.Date
                    intIndex = astcServiceOrders.IndexOf(stcItem)
                End If
            Next
            astcServiceOrders.RemoveAt(intIndex)
        End If

        stcItem = New ReservationItem
        stcItem.ID = intServiceOrderID
        stcItem.Date = TELLERA.Common.Functions.GetNowOffSet()
        astcServiceOrders.Add(stcItem)
    End Sub

    ''' <summary>
    ''' Course variant of the same logic, keyed by CRN string. CRN matching uses VB string equality,
    ''' so two CRNs differing only in case count as different entries under the default Option
    ''' Compare Binary.
    ''' </summary>
    Public Sub AddCourseCRN(ByVal strCRN As String)
        Dim intIndex As Integer
        Dim stcCourse As CourseItem
        Dim dtmOldest As DateTime = TELLERA.Common.Functions.GetNowOffSet()

        ' Exit For after RemoveAt is required here too, because List(Of T) enumeration also throws
        ' once the list is modified.
        For Each stcCourse In gstcCourses
            If stcCourse.CRN = strCRN Then
                intIndex = gstcCourses.IndexOf(stcCourse)
                gstcCourses.RemoveAt(intIndex)
                Exit For
            End If
        Next

        If gstcCourses.Count >= 10 Then
            For Each stcCourse In gstcCourses
                If stcCourse.Date < dtmOldest Then
                    dtmOldest = stcCourse.Date
                    intIndex = gstcCourses.IndexOf(stcCourse)
                End If
            Next
            gstcCourses.RemoveAt(intIndex)
        End If

        stcCourse = New CourseItem
        stcCourse.CRN = strCRN
        stcCourse.Date = TELLERA.Common.Functions.GetNowOffSet()
        gstcCourses.Add(stcCourse)
    End Sub

    ''' <summary>
    ''' Delegates to GetLastID with the booking open type. The three GetLast functions differ only
    ''' in the OpenType they pass.
    ''' </summary>
    Public Function GetLastBookingID() As Integer
        Return GetLastID(OpenType.Booking)
    End Function

    Public Function GetLastReservationID() As Integer
        Return GetLastID(OpenType.Reservation)
    End Function

    Public Function GetLastServiceOrderID() As Integer
        Return GetLastID(OpenType.ServiceOrder)
    End Function

#End Region

End Class
