' Holds one user's identity values and per-user display and behaviour preferences behind
' properties of the User object. Most properties pass straight through to members of a single
' UserSettings value in stcUser. Getters return the stored member unchanged, and setters overwrite
' it with no validation, conversion or change notification, so a getter returns exactly what was
' last assigned. A few auto-implemented properties keep their values on the User object itself
' instead of in stcUser. The list properties hand out the lists held by this object by reference,
' and DashboardCheckEnabled is the one member that acts on another object, by switching a timer on
' or off.
Imports TELLERA.Utility
Imports TELLERA.Kernel
Imports System.ComponentModel
Imports Microsoft.Win32

Partial Public Class User
    Implements IDisposable
    ''' <summary>
    ''' Backing text for ErrorMessage. None of the accessors below assign or clear it, so it keeps
    ''' whatever message was last stored in it.
    ''' </summary>
    Private strErrorMessage As String
    ''' <summary>
    ''' Store behind every property whose getter reads stcUser. Each setter writes its member in
    ''' place and does nothing else. No other member is recalculated, and no event is raised when a
    ''' value changes.
    ''' </summary>
    Private stcUser As UserSettings
    ''' <summary>
    ''' Created empty together with the object, so code that reads it before anything is added sees
    ''' an empty list rather than Nothing.
    ''' </summary>
    Private gintSecurityProcesses As New List(Of Constants.SecurityProcess)
    ''' <summary>
    ''' Declared WithEvents so that its Tick event can be bound with Handles clauses in this class.
    ''' DashboardCheckEnabled only changes Enabled and leaves the timer's Interval as it is.
    ''' </summary>
    Private WithEvents tmrTimer As System.Windows.Forms.Timer
    Private intTimerInterval As Integer

    ''' <summary>
    ''' Read-only view of strErrorMessage. Callers can read the last message but cannot reset it
    ''' through this property.
    ''' </summary>
    Public ReadOnly Property ErrorMessage() As String
        Get
            Return strErrorMessage
        End Get
    End Property
    ''' <summary>
    ''' Active, Type, the academic values and the other read-only members have no setter here. They
    ''' change only when the matching stcUser member is written directly.
    ''' </summary>
    Public ReadOnly Property Active() As Boolean
        Get
            Return stcUser.Active
        End Get
    End Property
    Public ReadOnly Property Type() As Constants.UserType
        Get
            Return stcUser.Type
        End Get
    End Property
    Public ReadOnly Property AcademicType() As Constants.AcademicType
        Get
            Return stcUser.AcademicType
        End Get
    End Property
    Public ReadOnly Property AcademicUnitID() As Integer
        Get
            Return stcUser.AcademicUnitID
        End Get
    End Property
    ''' <summary>
    ''' The Default* setters store IDs without checking them against any list. A value such as 0 or
    ''' -1 is kept and returned unchanged by the matching getter.
    ''' </summary>
    Public Property DefaultBuildingID() As Integer
        Get
            Return stcUser.DefaultBuildingID
        End Get
        Set(ByVal intValue As Integer)
            stcUser.DefaultBuildingID = intValue
        End Set
    End Property
    Public Property DefaultBuildingType() As Constants.BuildingViewType
        Get
            Return stcUser.DefaultBuildingType
        End Get
        Set(ByVal enuValue As Constants.BuildingViewType)
            stcUser.DefaultBuildingType = enuValue
        End Set
    End Property
    ''' <summary>
    ''' Stored separately from DefaultStartTime and never compared with it. Setting an end of 09:00
    ''' while the start is 10:00 leaves both values exactly as assigned.
    ''' </summary>
    Public Property DefaultEndTime() As Date
        Get
            Return stcUser.DefaultEndTime
        End Get
        Set(ByVal datValue As Date)
            stcUser.DefaultEndTime = datValue
        End Set
    End Property
    ''' <summary>
    ''' An empty string or Nothing is stored as given. The getter returns it without substituting
    ''' any fallback name.
    ''' </summary>
    Public Property DefaultEventName() As String
        Get
            Return stcUser.DefaultEventName
        End Get
        Set(ByVal strValue As String)
            stcUser.DefaultEventName = strValue
        End Set
    End Property
    Public Property DefaultEventTypeID() As Integer
        Get
            Return stcUser.DefaultEventTypeID
        End Get
        Set(ByVal intValue As Integer)
            stcUser.DefaultEventTypeID = intValue
        End Set
    End Property
    Public Property DefaultStartTime() As Date
        Get
            Return stcUser.DefaultStartTime
        End Get
        Set(ByVal datValue As Date)
            stcUser.DefaultStartTime = datValue
        End Set
    End Property
    Public Property DefaultStatusID() As Integer
        Get
            Return stcUser.DefaultStatusID
        End Get
        Set(ByVal intValue As Integer)
            stcUser.DefaultStatusID = intValue
        End Set
    End Property
    Public Property DefaultReservationSourceID() As Integer
        Get
            Return stcUser.DefaultReservationSourceID
        End Get
        Set(value As Integer)
            stcUser.DefaultReservationSourceID = value
        End Set
    End Property
    ''' <summary>
    ''' Like Fax and Phone, this value is read-only here, although EmailAddress just below has a
    ''' setter.
    ''' </summary>
    Public ReadOnly Property DepartmentID() As Integer
        Get
            Return stcUser.DepartmentID
        End Get
    End Property
    ''' <summary>
    ''' Writable, unlike Phone and Fax. A new address is stored as given, with no format check.
    ''' </summary>
    Public Property EmailAddress() As String
        Get
            Return stcUser.EmailAddress
        End Get
        Set(ByVal strValue As String)
            stcUser.EmailAddress = strValue
        End Set
    End Property
    ''' <summary>
    ''' EventCoordinator and SalesPerson are read-only flags. They are returned from stcUser as
    ''' stored, and nothing here derives them from Type or any other member.
    ''' </summary>
    Public ReadOnly Property EventCoordinator() As Boolean
        Get
            Return stcUser.EventCoordinator
        End Get
    End Property
    Public ReadOnly Property Fax() As String
        Get
            Return stcUser.Fax
        End Get
    End Property
    ''' <summary>
    ''' The Format* getters return stored format strings as is. They are not built from MilitaryTime
    ''' or the current culture here, so changing MilitaryTime leaves FormatTime and
    ''' FormatDateTimeShort unchanged.
    ''' </summary>
    Public ReadOnly Property FormatDateLong() As String
        Get
            Return stcUser.FormatDateLong
        End Get
    End Property
    Public ReadOnly Property FormatDateShort() As String
        Get
            Return stcUser.FormatDateShort
        End Get
    End Property
    Public ReadOnly Property FormatDateShortPlusDay() As String
        Get
            Return stcUser.FormatDateShortPlusDay
        End Get
    End Property
    Public ReadOnly Property FormatDateTimeFull() As String
        Get
            Return stcUser.FormatDateTimeFull
        End Get
    End Property
    Public ReadOnly Property FormatDateTimeShort() As String
        Get
            Return stcUser.FormatDateTimeShort
        End Get
    End Property
    Public ReadOnly Property FormatTime() As String
        Get
            Return stcUser.FormatTime
        End Get
    End Property
    ''' <summary>
    ''' Auto-implemented, so its value lives in a hidden backing field of this object rather than in
    ''' stcUser. Replacing or copying stcUser does not carry this value along.
    ''' </summary>
    Public Property NumberFormat() As String
    ''' <summary>
    ''' ID is writable while UserName, Initials and the other identity values are read-only.
    ''' Assigning a new ID alone therefore leaves Name, Initials, DepartmentID and the rest holding
    ''' the previous user's values.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return stcUser.ID
        End Get
        Set(ByVal intValue As Integer)
            stcUser.ID = intValue
        End Set
    End Property
    Public ReadOnly Property Initials() As String
        Get
            Return stcUser.Initials
        End Get
    End Property
    ''' <summary>
    ''' Read-only stored flag. The getter does not check the session or AuthToken; it only returns
    ''' what stcUser holds.
    ''' </summary>
    Public ReadOnly Property LoggedIn() As Boolean
        Get
            Return stcUser.LoggedIn
        End Get
    End Property
    Public Property Name() As String
        Get
            Return stcUser.Name
        End Get
        Set(ByVal strValue As String)
            stcUser.Name = strValue
        End Set
    End Property
    Public ReadOnly Property UserName() As String
        Get
            Return stcUser.UserName
        End Get
    End Property
    ''' <summary>
    ''' Returns the stored string unchanged. The getter applies no transformation of its own.
    ''' </summary>
    Public ReadOnly Property Password() As String
        Get
            Return stcUser.Password
        End Get
    End Property
    Public ReadOnly Property AuthToken() As String
        Get
            Return stcUser.AuthToken
        End Get
    End Property
    ''' <summary>
    ''' Only the stored date is returned. The getter does not compare it with the current time, so a
    ''' token whose expiration has already passed is still returned by AuthToken, and callers must
    ''' check expiry themselves.
    ''' </summary>
    Public ReadOnly Property AuthTokenExpiration() As Date
        Get
            Return stcUser.AuthTokenExpiration
        End Get
    End Property
    Public ReadOnly Property DomainID() As Integer
        Get
            Return stcUser.DomainID
        End Get
    End Property
    ''' <summary>
    ''' Write-only switch for tmrTimer: True starts the timer and False stops it. tmrTimer must
    ''' already be assigned, because setting Enabled on Nothing throws NullReferenceException. There
    ''' is no getter, so the current state can be read only from the timer itself.
    ''' </summary>
    Public WriteOnly Property DashboardCheckEnabled() As Boolean
        Set(ByVal value As Boolean)
            Me.tmrTimer.Enabled = value
        End Set
    End Property
    ''' <summary>
    ''' Stored flag, not computed. The getter examines no rules, so the value stays at whatever was
    ''' last assigned until a caller sets it again.
    ''' </summary>
    Public Property NotificationRulesExist() As Boolean
        Get
            Return stcUser.NotificationRulesExist
        End Get
        Set(value As Boolean)
            stcUser.NotificationRulesExist = value
        End Set
    End Property
    Public ReadOnly Property Phone() As String
        Get
            Return stcUser.Phone
        End Get
    End Property
    Public ReadOnly Property SalesPerson() As Boolean
        Get
            Return stcUser.SalesPerson
        End Get
    End Property
    Public Property TaskID() As Integer
        Get
            Return stcUser.TaskID
        End Get
        Set(ByVal intValue As Integer)
            stcUser.TaskID = intValue
        End Set
    End Property
    Public ReadOnly Property TemplateID() As Integer
        Get
            Return stcUser.TemplateID
        End Get
    End Property
    ''' <summary>
    ''' Setting TimeZoneID does not update TimeZoneOffsetMinutes or BookTimeZone. Each of the three
    ''' is stored separately, so callers that change one must keep the others in step themselves.
    ''' </summary>
    Public Property TimeZoneID() As Integer
        Get
            Return stcUser.TimeZoneID
        End Get
        Set(ByVal intValue As Integer)
            stcUser.TimeZoneID = intValue
        End Set
    End Property
    ''' <summary>
    ''' Auto-implemented and held outside stcUser. For example, if this holds -300 and TimeZoneID is
    ''' then changed, it still holds -300 until assigned directly.
    ''' </summary>
    Public Property TimeZoneOffsetMinutes() As Integer
    ''' <summary>
    ''' Auto-implemented flag kept on the User object itself. Nothing in the accessors here consults
    ''' it.
    ''' </summary>
    Public Property UseDefaultTimeZoneForAuditTimes() As Boolean
    ''' <summary>
    ''' Only the flag is stored. Formatting strings such as FormatTime are separate read-only values
    ''' and do not follow this setting.
    ''' </summary>
    Public Property MilitaryTime() As Boolean
        Get
            Return stcUser.MilitaryTime
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.MilitaryTime = blnValue
        End Set
    End Property
    Public Property PaperSize() As Constants.PaperSize
        Get
            Return stcUser.PaperSize
        End Get
        Set(ByVal enuValue As Constants.PaperSize)
            stcUser.PaperSize = enuValue
        End Set
    End Property
    Public Property TipOfDay() As Boolean
        Get
            Return stcUser.TipOfDay
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.TipOfDay = blnValue
        End Set
    End Property
    Public Property VisioSupport() As Boolean
        Get
            Return stcUser.VisioSupport
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.VisioSupport = blnValue
        End Set
    End Property
    Public Property ReviewNotificationsOnOpen() As Boolean
        Get
            Return stcUser.ReviewNotificationsOnOpen
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.ReviewNotificationsOnOpen = blnValue
        End Set
    End Property
    Public Property RememberWindowCoordinates() As Boolean
        Get
            Return stcUser.RememberWindowCoordinates
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.RememberWindowCoordinates = blnValue
        End Set
    End Property
    Public Property ResetFilters() As Boolean
        Get
            Return stcUser.ResetFilters
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.ResetFilters = blnValue
        End Set
    End Property
    Public Property CloseReportSetupForm() As Boolean
        Get
            Return stcUser.CloseReportSetupForm
        End Get
        Set(ByVal blnCloseReportSetupForm As Boolean)
            stcUser.CloseReportSetupForm = blnCloseReportSetupForm
        End Set
    End Property
    ''' <summary>
    ''' These mail flags are independent Booleans. Nothing here stops UseOutlook, UseLotusNotes and
    ''' UseGmail from all being True at once, so code that chooses a mail path must decide which one
    ''' takes precedence.
    ''' </summary>
    Public Property UseGlobalEmailSettings() As Boolean
        Get
            Return stcUser.UseGlobalEmailSettings
        End Get
        Set(ByVal blnUseGlobalEmailSettings As Boolean)
            stcUser.UseGlobalEmailSettings = blnUseGlobalEmailSettings
        End Set
    End Property
    Public Property UseOutlook() As Boolean
        Get
            Return stcUser.UseOutlook
        End Get
        Set(ByVal blnUseOutlook As Boolean)
            stcUser.UseOutlook = blnUseOutlook
        End Set
    End Property
    Public Property UseLotusNotes() As Boolean
        Get
            Return stcUser.UseLotusNotes
        End Get
        Set(ByVal blnUseLotusNotes As Boolean)
            stcUser.UseLotusNotes = blnUseLotusNotes
        End Set
    End Property
    ''' <summary>
    ''' Auto-implemented, so, unlike the neighbouring mail flags, its value is held on the User
    ''' object and not in stcUser.
    ''' </summary>
    Public Property UseGmail() As Boolean
    ''' <summary>
    ''' SMTPServer, SMTPMode, SMTPUserName and SMTPPassword are stored exactly as assigned. An empty
    ''' server name or an undefined SMTPMode number is accepted without a check.
    ''' </summary>
    Public Property SMTPServer() As String
        Get
            Return stcUser.SMTPServer
        End Get
        Set(ByVal strSMTPServer As String)
            stcUser.SMTPServer = strSMTPServer
        End Set
    End Property
    Public Property SMTPMode() As Constants.SMTPMode
        Get
            Return stcUser.SMTPMode
        End Get
        Set(ByVal intSMTPMode As Constants.SMTPMode)
            stcUser.SMTPMode = intSMTPMode
        End Set
    End Property
    Public Property SMTPUserName() As String
        Get
            Return stcUser.SMTPUserName
        End Get
        Set(ByVal strSMTPUserName As String)
            stcUser.SMTPUserName = strSMTPUserName
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the same string that the setter stored, with no transformation in
    ''' between.
    ''' </summary>
    Public Property SMTPPassword() As String
        Get
            Return stcUser.SMTPPassword
        End Get
        Set(ByVal strSMTPPassword As String)
            stcUser.SMTPPassword = strSMTPPassword
        End Set
    End Property
    ''' <summary>
    ''' Returns the ArrayList held by this object, not a copy. An Add or Remove by one caller is
    ''' seen by every later caller. Items come back typed as Object and need a cast.
    ''' </summary>
    Public ReadOnly Property Reservations() As ArrayList
        Get
            Return astcReservations
        End Get
    End Property
    ''' <summary>
    ''' Same sharing as Reservations: the returned ArrayList is the live list, so changes made
    ''' through it persist on this object.
    ''' </summary>
    Public ReadOnly Property Bookings() As ArrayList
        Get
            Return astcBookings
        End Get
    End Property
    Public ReadOnly Property ServiceOrders() As ArrayList
        Get
            Return astcServiceOrders
        End Get
    End Property
    ''' <summary>
    ''' Returns the typed list itself rather than a copy. Callers can add or remove CourseItem
    ''' entries, and the changes remain visible through this property.
    ''' </summary>
    Public ReadOnly Property Courses() As List(Of CourseItem)
        Get
            Return gstcCourses
        End Get
    End Property
    ''' <summary>
    ''' The Navigator* Boolean preferences are each stored as one separate member. Setting one never
    ''' changes another, so, for example, NavigatorShowDeleted and NavigatorShowCanceled can be
    ''' combined in any way.
    ''' </summary>
    Public Property NavigatorShowDeleted() As Boolean
        Get
            Return stcUser.NavigatorShowDeleted
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowDeleted = blnValue
        End Set
    End Property
    Public Property NavigatorShowOld() As Boolean
        Get
            Return stcUser.NavigatorShowOld
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowOld = blnValue
        End Set
    End Property
    Public Property NavigatorShowCanceled() As Boolean
        Get
            Return stcUser.NavigatorShowCanceled
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowCanceled = blnValue
        End Set
    End Property
    Public Property NavigatorShowReservationReminders() As Boolean
        Get
            Return stcUser.NavigatorShowReservationReminders
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowReservationReminders = blnValue
        End Set
    End Property
    Public Property NavigatorShowReservationComments() As Boolean
        Get
            Return stcUser.NavigatorShowReservationComments
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowReservationComments = blnValue
        End Set
    End Property
    Public Property NavigatorShowReservationAttachments() As Boolean
        Get
            Return stcUser.NavigatorShowReservationAttachments
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowReservationAttachments = blnValue
        End Set
    End Property
    Public Property NavigatorShowReservationUDFs() As Boolean
        Get
            Return stcUser.NavigatorShowReservationUDFs
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowReservationUDFs = blnValue
        End Set
    End Property
    Public Property NavigatorShowReservationAttendees() As Boolean
        Get
            Return stcUser.NavigatorShowReservationAttendees
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowReservationAttendees = blnValue
        End Set
    End Property
    Public Property NavigatorShowReservationTransactions() As Boolean
        Get
            Return stcUser.NavigatorShowReservationTransactions
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowReservationTransactions = blnValue
        End Set
    End Property
    Public Property NavigatorShowReservationHistory() As Boolean
        Get
            Return stcUser.NavigatorShowReservationHistory
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowReservationHistory = blnValue
        End Set
    End Property
    Public Property NavigatorShowReservationEmails() As Boolean
        Get
            Return stcUser.NavigatorShowReservationEmails
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowReservationEmails = blnValue
        End Set
    End Property
    Public Property NavigatorShowBookingReminders() As Boolean
        Get
            Return stcUser.NavigatorShowBookingReminders
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowBookingReminders = blnValue
        End Set
    End Property
    Public Property NavigatorShowBookingComments() As Boolean
        Get
            Return stcUser.NavigatorShowBookingComments
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowBookingComments = blnValue
        End Set
    End Property
    Public Property NavigatorShowBookingAttachments() As Boolean
        Get
            Return stcUser.NavigatorShowBookingAttachments
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowBookingAttachments = blnValue
        End Set
    End Property
    Public Property NavigatorShowBookingDrawings() As Boolean
        Get
            Return stcUser.NavigatorShowBookingDrawings
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowBookingDrawings = blnValue
        End Set
    End Property
    ''' <summary>
    ''' Auto-implemented, unlike the other NavigatorShowBooking* flags around it. Its value lives on
    ''' the User object and not in stcUser.
    ''' </summary>
    Public Property NavigatorShowBookingUDFs() As Boolean
    Public Property NavigatorShowBookingHistory() As Boolean
        Get
            Return stcUser.NavigatorShowBookingHistory
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowBookingHistory = blnValue
        End Set
    End Property
    Public Property NavigatorShowServiceOrderReminders() As Boolean
        Get
            Return stcUser.NavigatorShowServiceOrderReminders
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowServiceOrderReminders = blnValue
        End Set
    End Property
    Public Property NavigatorShowServiceOrderComments() As Boolean
        Get
            Return stcUser.NavigatorShowServiceOrderComments
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowServiceOrderComments = blnValue
        End Set
    End Property
    Public Property NavigatorShowServiceOrderAttachments() As Boolean
        Get
            Return stcUser.NavigatorShowServiceOrderAttachments
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowServiceOrderAttachments = blnValue
        End Set
    End Property
    Public Property NavigatorShowServiceOrderUDFs() As Boolean
        Get
            Return stcUser.NavigatorShowServiceOrderUDFs
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowServiceOrderUDFs = blnValue
        End Set
    End Property
    Public Property NavigatorShowServiceOrderHistory() As Boolean
        Get
            Return stcUser.NavigatorShowServiceOrderHistory
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowServiceOrderHistory = blnValue
        End Set
    End Property
    Public Property NavigatorShowServiceOrderDetailHistory() As Boolean
        Get
            Return stcUser.NavigatorShowServiceOrderDetailHistory
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorShowServiceOrderDetailHistory = blnValue
        End Set
    End Property
    Public Property NavigatorHideEmptyTabs() As Boolean
        Get
            Return stcUser.NavigatorHideEmptyTabs
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorHideEmptyTabs = blnValue
        End Set
    End Property
    ''' <summary>
    ''' The enum value is stored without a range check. An integer cast to NavigatorDoubleClickMode
    ''' that matches no named member is kept as given.
    ''' </summary>
    Public Property NavigatorFolderDoubleClickMode() As Constants.NavigatorDoubleClickMode
        Get
            Return stcUser.NavigatorFolderDoubleClickMode
        End Get
        Set(ByVal value As Constants.NavigatorDoubleClickMode)
            stcUser.NavigatorFolderDoubleClickMode = value
        End Set
    End Property
    Public Property NavigatorShowWizardsInMenu() As Boolean
        Get
            Return stcUser.NavigatorShowWizardsInMenu
        End Get
        Set(ByVal value As Boolean)
            stcUser.NavigatorShowWizardsInMenu = value
        End Set
    End Property
    ''' <summary>
    ''' Read-only only in that the list cannot be replaced. The getter returns the List itself, so
    ''' callers can still add or remove category IDs and the change lands in stcUser's list. If that
    ''' member is Nothing, the getter returns Nothing.
    ''' </summary>
    Public ReadOnly Property NavigatorHighlightCategories() As List(Of Integer)
        Get
            Return stcUser.NavigatorHighlightCategories
        End Get
    End Property
    ''' <summary>
    ''' Splitter positions are plain integers with no range check. A negative value or one wider
    ''' than the window is stored and returned unchanged.
    ''' </summary>
    Public Property NavigatorSplitterPositionV() As Integer
        Get
            Return stcUser.NavigatorSplitterPositionV
        End Get
        Set(ByVal intValue As Integer)
            stcUser.NavigatorSplitterPositionV = intValue
        End Set
    End Property
    Public Property NavigatorSplitterPositionH() As Integer
        Get
            Return stcUser.NavigatorSplitterPositionH
        End Get
        Set(ByVal intValue As Integer)
            stcUser.NavigatorSplitterPositionH = intValue
        End Set
    End Property
    Public Property NavigatorSendConfirmationOption() As Constants.NavigatorSendConfirmationOption
        Get
            Return stcUser.NavigatorSendConfirmationOption
        End Get
        Set(value As Constants.NavigatorSendConfirmationOption)
            stcUser.NavigatorSendConfirmationOption = value
        End Set
    End Property
    Public Property NavigatorBookingStatusChangeSendConfirmation() As Boolean
        Get
            Return stcUser.NavigatorBookingStatusChangeSendConfirmation
        End Get
        Set(ByVal value As Boolean)
            stcUser.NavigatorBookingStatusChangeSendConfirmation = value
        End Set
    End Property
    Public Property NavigatorToolsShowUnchangedResultsOnly() As Boolean
        Get
            Return stcUser.NavigatorToolsShowUnchangedResultsOnly
        End Get
        Set(value As Boolean)
            stcUser.NavigatorToolsShowUnchangedResultsOnly = value
        End Set
    End Property
    ''' <summary>
    ''' Color is a structure, so the getter returns a copy. Changing the stored colour requires
    ''' assigning a new value through the setter, not modifying the returned one.
    ''' </summary>
    Public Property NavigatorInvoicedBackColor() As System.Drawing.Color
        Get
            Return stcUser.NavigatorInvoicedBackColor
        End Get
        Set(value As System.Drawing.Color)
            stcUser.NavigatorInvoicedBackColor = value
        End Set
    End Property
    ''' <summary>
    ''' NavigatorBookingDisplayTime and NavigatorConfirmationEmailFromOption store whatever enum
    ''' value they are given; no combination with other settings is checked here.
    ''' </summary>
    Public Property NavigatorBookingDisplayTime() As Constants.NavigatorBookingDisplayTime
        Get
            Return stcUser.NavigatorBookingDisplayTime
        End Get
        Set(ByVal value As Constants.NavigatorBookingDisplayTime)
            stcUser.NavigatorBookingDisplayTime = value
        End Set
    End Property
    Public Property NavigatorConfirmationEmailFromOption() As Constants.EmailFrom
        Get
            Return stcUser.NavigatorConfirmationEmailFromOption
        End Get
        Set(ByVal value As Constants.EmailFrom)
            stcUser.NavigatorConfirmationEmailFromOption = value
        End Set
    End Property
    Public Property NavigatorChangeStatusUpdateReservation() As Boolean
        Get
            Return stcUser.NavigatorChangeStatusUpdateReservation
        End Get
        Set(ByVal value As Boolean)
            stcUser.NavigatorChangeStatusUpdateReservation = value
        End Set
    End Property
    Public Property NavigatorServiceOrdersShowPricing() As Boolean
        Get
            Return stcUser.NavigatorServiceOrdersShowPricing
        End Get
        Set(ByVal value As Boolean)
            stcUser.NavigatorServiceOrdersShowPricing = value
        End Set
    End Property
    Public Property NavigatorServiceOrdersShowItemNotes() As Boolean
        Get
            Return stcUser.NavigatorServiceOrdersShowItemNotes
        End Get
        Set(ByVal value As Boolean)
            stcUser.NavigatorServiceOrdersShowItemNotes = value
        End Set
    End Property
    Public Property NavigatorServiceOrdersShowItemSpecialInstructions() As Boolean
        Get
            Return stcUser.NavigatorServiceOrdersShowItemSpecialInstructions
        End Get
        Set(ByVal value As Boolean)
            stcUser.NavigatorServiceOrdersShowItemSpecialInstructions = value
        End Set
    End Property
    ''' <summary>
    ''' Stored without validation: 0 or a negative number of days is kept as assigned and returned
    ''' to any code that uses it.
    ''' </summary>
    Public Property NavigatorServiceOrdersHighlightDays() As Integer
        Get
            Return stcUser.NavigatorServiceOrdersHighlightDays
        End Get
        Set(ByVal intValue As Integer)
            stcUser.NavigatorServiceOrdersHighlightDays = intValue
        End Set
    End Property
    ''' <summary>
    ''' Footer and status IDs are stored without checking that they name an existing record. A value
    ''' of 0 is kept like any other.
    ''' </summary>
    Public Property NavigatorServiceOrdersFooterID() As Integer
        Get
            Return stcUser.NavigatorServiceOrdersFooterID
        End Get
        Set(ByVal intValue As Integer)
            stcUser.NavigatorServiceOrdersFooterID = intValue
        End Set
    End Property
    Public Property NavigatorToolsChangeStatusStatusID() As Integer
        Get
            Return stcUser.NavigatorToolsChangeStatusStatusID
        End Get
        Set(ByVal intValue As Integer)
            stcUser.NavigatorToolsChangeStatusStatusID = intValue
        End Set
    End Property
    Public Property NavigatorConfirmationPromptForAttachments() As Boolean
        Get
            Return stcUser.NavigatorConfirmationPromptForAttachments
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NavigatorConfirmationPromptForAttachments = blnValue
        End Set
    End Property
    ''' <summary>
    ''' Auto-implemented and held on the User object, outside stcUser, unlike the Navigator*
    ''' settings around it.
    ''' </summary>
    Public Property NavigatorBookingEditAutoAdjustReservedTime() As Boolean
    Public Property NotificationsShowNewOnly() As Boolean
        Get
            Return stcUser.NotificationsShowNewOnly
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.NotificationsShowNewOnly = blnValue
        End Set
    End Property
    ''' <summary>
    ''' NotificationVSplitterPosition and NotificationHSplitterPosition are independent integers,
    ''' stored like the Navigator splitter values with no range check.
    ''' </summary>
    Public Property NotificationVSplitterPosition() As Integer
        Get
            Return stcUser.NotificationVSplitterPosition
        End Get
        Set(ByVal intValue As Integer)
            stcUser.NotificationVSplitterPosition = intValue
        End Set
    End Property
    Public Property NotificationHSplitterPosition() As Integer
        Get
            Return stcUser.NotificationHSplitterPosition
        End Get
        Set(ByVal intValue As Integer)
            stcUser.NotificationHSplitterPosition = intValue
        End Set
    End Property
    Public Property BookDisplayText() As Constants.BookDisplayText
        Get
            Return stcUser.BookDisplayText
        End Get
        Set(ByVal enuValue As Constants.BookDisplayText)
            stcUser.BookDisplayText = enuValue
        End Set
    End Property
    ''' <summary>
    ''' Stored without a range check. For example, 25 or -1 is kept and returned unchanged, so any
    ''' code that turns it into a time of day receives the raw value.
    ''' </summary>
    Public Property BookStartHour() As Integer
        Get
            Return stcUser.BookStartHour
        End Get
        Set(ByVal intValue As Integer)
            stcUser.BookStartHour = intValue
        End Set
    End Property
    ''' <summary>
    ''' 0 is accepted and returned as is. Code that divides by this interval gets no protection from
    ''' this setter.
    ''' </summary>
    Public Property BookDisplayTimeInterval() As Integer
        Get
            Return stcUser.BookDisplayTimeInterval
        End Get
        Set(ByVal intValue As Integer)
            stcUser.BookDisplayTimeInterval = intValue
        End Set
    End Property
    Public Property BookBuildingID() As Integer
        Get
            Return stcUser.BookBuildingID
        End Get
        Set(ByVal intValue As Integer)
            stcUser.BookBuildingID = intValue
        End Set
    End Property
    ''' <summary>
    ''' The full Date is stored, including any time part. The setter does not trim the value to
    ''' midnight.
    ''' </summary>
    Public Property BookDate() As Date
        Get
            Return stcUser.BookDate
        End Get
        Set(ByVal datValue As Date)
            stcUser.BookDate = datValue
        End Set
    End Property
    ''' <summary>
    ''' BookViewAllBuildings and BookBuildingID are stored separately. Setting this to True does not
    ''' clear BookBuildingID, and the reverse is also true.
    ''' </summary>
    Public Property BookViewAllBuildings() As Boolean
        Get
            Return stcUser.BookViewAllBuildings
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookViewAllBuildings = blnValue
        End Set
    End Property
    Public Property BookView() As Constants.BookView
        Get
            Return stcUser.BookView
        End Get
        Set(ByVal enuValue As Constants.BookView)
            stcUser.BookView = enuValue
        End Set
    End Property
    Public Property BookViewType() As Constants.BuildingViewType
        Get
            Return stcUser.BookViewType
        End Get
        Set(ByVal enuValue As Constants.BuildingViewType)
            stcUser.BookViewType = enuValue
        End Set
    End Property
    ''' <summary>
    ''' Separate from TimeZoneID. Changing the user's zone leaves this value as it was.
    ''' </summary>
    Public Property BookTimeZone() As Integer
        Get
            Return stcUser.BookTimeZone
        End Get
        Set(ByVal intValue As Integer)
            stcUser.BookTimeZone = intValue
        End Set
    End Property
    ''' <summary>
    ''' Each BookTipShow* flag is its own Boolean in stcUser. Turning one on or off never changes
    ''' another.
    ''' </summary>
    Public Property BookTipShowDate() As Boolean
        Get
            Return stcUser.BookTipShowDate
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowDate = blnValue
        End Set
    End Property
    Public Property BookTipShowRoom() As Boolean
        Get
            Return stcUser.BookTipShowRoom
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowRoom = blnValue
        End Set
    End Property
    Public Property BookTipShowBuilding() As Boolean
        Get
            Return stcUser.BookTipShowBuilding
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowBuilding = blnValue
        End Set
    End Property
    Public Property BookTipShowGroup() As Boolean
        Get
            Return stcUser.BookTipShowGroup
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowGroup = blnValue
        End Set
    End Property
    Public Property BookTipShowEventName() As Boolean
        Get
            Return stcUser.BookTipShowEventName
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowEventName = blnValue
        End Set
    End Property
    Public Property BookTipShowReservedTime() As Boolean
        Get
            Return stcUser.BookTipShowReservedTime
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowReservedTime = blnValue
        End Set
    End Property
    Public Property BookTipShowEventTime() As Boolean
        Get
            Return stcUser.BookTipShowEventTime
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowEventTime = blnValue
        End Set
    End Property
    Public Property BookTipShowSetup() As Boolean
        Get
            Return stcUser.BookTipShowSetup
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowSetup = blnValue
        End Set
    End Property
    Public Property BookTipShowStatus() As Boolean
        Get
            Return stcUser.BookTipShowStatus
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowStatus = blnValue
        End Set
    End Property
    Public Property BookTipShowReservationID() As Boolean
        Get
            Return stcUser.BookTipShowReservationID
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowReservationID = blnValue
        End Set
    End Property
    Public Property BookTipShowBookingID() As Boolean
        Get
            Return stcUser.BookTipShowBookingID
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowBookingID = blnValue
        End Set
    End Property
    Public Property BookTipShowContactName() As Boolean
        Get
            Return stcUser.BookTipShowContactName
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowContactName = blnValue
        End Set
    End Property
    Public Property BookTipShowContactPhone() As Boolean
        Get
            Return stcUser.BookTipShowContactPhone
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowContactPhone = blnValue
        End Set
    End Property
    Public Property BookTipShowContactFax() As Boolean
        Get
            Return stcUser.BookTipShowContactFax
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowContactFax = blnValue
        End Set
    End Property
    Public Property BookTipShowContactEmailAddress() As Boolean
        Get
            Return stcUser.BookTipShowContactEmailAddress
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowContactEmailAddress = blnValue
        End Set
    End Property
    ''' <summary>
    ''' The four BookTipShowAltContact* properties are auto-implemented. Unlike the surrounding
    ''' BookTipShow* flags, they are held on the User object and are not part of stcUser.
    ''' </summary>
    Public Property BookTipShowAltContactName() As Boolean
    Public Property BookTipShowAltContactPhone() As Boolean
    Public Property BookTipShowAltContactFax() As Boolean
    Public Property BookTipShowAltContactEmailAddress() As Boolean
    ''' <summary>
    ''' From here on, the BookTipShow* flags again read and write stcUser.
    ''' </summary>
    Public Property BookTipShowBillingReference() As Boolean
        Get
            Return stcUser.BookTipShowBillingReference
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowBillingReference = blnValue
        End Set
    End Property
    Public Property BookTipShowServiceOrdersExist() As Boolean
        Get
            Return stcUser.BookTipShowServiceOrdersExist
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowServiceOrdersExist = blnValue
        End Set
    End Property
    Public Property BookTipShowEventType() As Boolean
        Get
            Return stcUser.BookTipShowEventType
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowEventType = blnValue
        End Set
    End Property
    Public Property BookTipShowEventCoordinator() As Boolean
        Get
            Return stcUser.BookTipShowEventCoordinator
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowEventCoordinator = blnValue
        End Set
    End Property
    Public Property BookTipShowSalesperson() As Boolean
        Get
            Return stcUser.BookTipShowSalesperson
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowSalesperson = blnValue
        End Set
    End Property
    ''' <summary>
    ''' Stored flag only. The getter does not check whether any appointment exists.
    ''' </summary>
    Public Property BookTipShowOutlookAppointment() As Boolean
        Get
            Return stcUser.BookTipShowOutlookAppointment
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowOutlookAppointment = blnValue
        End Set
    End Property
    ''' <summary>
    ''' Plain flag in stcUser, set and read like the other BookTipShow* members, with no dependency
    ''' on them.
    ''' </summary>
    Public Property BookTipShowFirstBooking() As Boolean
        Get
            Return stcUser.BookTipShowFirstBooking
        End Get
        Set(ByVal blnValue As Boolean)
            stcUser.BookTipShowFirstBooking = blnValue
        End Set
    End Property
End Class
