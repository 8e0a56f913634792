#Region " Imports "

Imports System.DirectoryServices.Protocols

Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Kernel.LDAP

#End Region

''' <u>
''' A user of TELLERA is created as an instance of this class.  Information related about the user is maintained as properties
''' of an instance of this class (an object instantiated from the class).  This information is stored in various database
''' tables, details of which are performed by this class.
''' </u>
''' 
''' <para></para><b><u><font color="red">Syntax</font></u></b>: <u>Visual Basic .Net</u>
''' <para></para>Dim oUser As <b>TELLERA.Common.Globals.User</b> = New TELLERA.Common.Globals.User
Public Partial Class User
    Implements IDisposable

#Region " User properties "

    ''' <summary>
    ''' These fields hold settings that do not go through stcUser. A value set on one of them
    ''' stays in this object only, and code that reads stcUser directly never sees it. Until
    ''' assigned, the Boolean fields read False.
    ''' </summary>
    Private _BookHighlightEmptyRoomsBookedSpaceOnly As Boolean
    Private _BookBookingShowInnerColor As Boolean
    Private _BookShowCapacity As Boolean
    Private _AcademicBookShowCapacity As Boolean
    Private _BookHideBookingShadow As Boolean
    ''' <summary>
    ''' Until assigned, this is the default Color, which is Color.Empty, not a visible colour.
    ''' </summary>
    Private _CalendarDayCountColor As System.Drawing.Color
    Private _GroupBrowseShowDetailTabs As Boolean
    ''' <summary>
    ''' Until assigned, both print times are DateTime.MinValue.
    ''' </summary>
    Private _AcademicBookPrintStartTime As DateTime
    Private _AcademicBookPrintEndTime As DateTime
    ''' <summary>
    ''' Until assigned, this holds the enum's zero value.
    ''' </summary>
    Private _CourseUpdatesDisplayType As Constants.DashboardDisplayType


    ''' <summary>Gets or sets whether to show the date of the user’s last booking in the non-Academic Book Tool tips</summary>
    Public Property BookTipShowLastBooking As Boolean
        Get
            Return stcUser.BookTipShowLastBooking
        End Get
        Set(ByVal value As Boolean)
            stcUser.BookTipShowLastBooking = value
        End Set
    End Property

    ''' <summary>Gets or sets whether to show the total number of User bookings in the Book Tool tips</summary>
    Public Property BookTipShowTotalBookings As Boolean
        Get
            Return stcUser.BookTipShowTotalBookings
        End Get
        Set(ByVal value As Boolean)
            stcUser.BookTipShowTotalBookings = value
        End Set
    End Property

    ''' <summary>Gets or sets the User’s preferred Book startup mode</summary>
    Public Property BookStartupMode As Constants.BuildingViewType
        Get
            Return stcUser.BookStartupMode
        End Get
        Set(ByVal value As Constants.BuildingViewType)
            stcUser.BookStartupMode = value
        End Set
    End Property

    ''' <summary>Gets or sets whether to prompt the E25 User every time they open the Book Tool about selecting a new building or not</summary>
    Public Property BookStartupAlwaysPrompt As Boolean
        Get
            Return stcUser.BookStartupAlwaysPrompt
        End Get
        Set(ByVal value As Boolean)
            stcUser.BookStartupAlwaysPrompt = value
        End Set
    End Property

    ''' <summary>Gets or sets whether to goto the current date in the Book Tool when it is invoked (instead of the last date you were in)</summary>
    Public Property BookStartupGoToToday As Boolean
        Get
            Return stcUser.BookStartupGoToToday
        End Get
        Set(ByVal value As Boolean)
            stcUser.BookStartupGoToToday = value
        End Set
    End Property

    ''' <summary>Gets or sets the room display, default room name or reserved as, for the User in the Book Tool</summary>
    Public Property BookRoomDisplay As Constants.RoomDisplay
        Get
            Return stcUser.BookRoomDisplay
        End Get
        Set(ByVal value As Constants.RoomDisplay)
            stcUser.BookRoomDisplay = value
        End Set
    End Property

    ''' <summary>Gets or sets the default building display, name or abbreviation, for the User in the Book Tool</summary>
    Public Property BookBuildingDisplay As Constants.BuildingDisplay
        Get
            Return stcUser.BookBuildingDisplay
        End Get
        Set(ByVal value As Constants.BuildingDisplay)
            stcUser.BookBuildingDisplay = value
        End Set
    End Property

    ''' <summary>Gets or sets the position of the Book Tool horizonal splitter</summary>
    Public Property BookSplitterHPosition As Integer
        Get
            Return stcUser.BookSplitterHPosition
        End Get
        Set(ByVal value As Integer)
            stcUser.BookSplitterHPosition = value
        End Set
    End Property

    ''' <summary>Gets or sets whether to display empty rooms in the Book Tool with a specified color</summary>
    Public Property BookHighlightEmptyRooms As Boolean
        Get
            Return stcUser.BookHighlightEmptyRooms
        End Get
        Set(ByVal value As Boolean)
            stcUser.BookHighlightEmptyRooms = value
        End Set
    End Property

    ''' <summary>Gets or sets the color to use for the Book Tool's highlight empty rooms option</summary>
    Public Property BookHighlightEmptyRoomsColor As System.Drawing.Color
        Get
            Return stcUser.BookHighlightEmptyRoomsColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            stcUser.BookHighlightEmptyRoomsColor = value
        End Set
    End Property

    ''' <summary>Gets or sets whether highlighting empty rooms in the Book Tool should be applied only to spaces that have a booking in them</summary>
    Public Property BookHighlightEmptyRoomsBookedSpaceOnly As Boolean
        Get
            ' This value is held in a private field. BookHighlightEmptyRooms and
            ' BookHighlightEmptyRoomsColor live in stcUser, so this flag is not stored
            ' alongside them.
            Return _BookHighlightEmptyRoomsBookedSpaceOnly
        End Get
        Set(value As Boolean)
            _BookHighlightEmptyRoomsBookedSpaceOnly = value
        End Set
    End Property

    ''' <summary>Gets or sets the way bookings in the Book Tool should be colorized</summary>
    Public Property BookBookingColorsBasedOn As Constants.BookBookingColorsBasedOn
        Get
            Return stcUser.BookBookingColorsBasedOn
        End Get
        Set(ByVal value As Constants.BookBookingColorsBasedOn)
            stcUser.BookBookingColorsBasedOn = value
        End Set
    End Property

    ''' <summary>Gets or sets whether the Book Tool's booking should be shown with inner colors</summary>
    Public Property BookBookingShowInnerColor As Boolean
        Get
            ' This value is held in a private field, not in stcUser, while
            ' BookBookingColorsBasedOn is in stcUser. It reads False until set on this
            ' instance.
            Return _BookBookingShowInnerColor
        End Get
        Set(value As Boolean)
            _BookBookingShowInnerColor = value
        End Set
    End Property

    ''' <summary>Gets or sets the way the Book Tool refreshes its informtion</summary>
    Public Property BookRefreshTime As Constants.BookRefreshTime
        Get
            Return stcUser.BookRefreshTime
        End Get
        Set(ByVal value As Constants.BookRefreshTime)
            stcUser.BookRefreshTime = value
        End Set
    End Property

    ''' <summary>Gets or sets whether to hide the current time line in the Book Tool or not</summary>
    Public Property BookHideCurrentTimeLine As Boolean
        Get
            Return stcUser.BookHideCurrentTimeLine
        End Get
        Set(ByVal value As Boolean)
            stcUser.BookHideCurrentTimeLine = value
        End Set
    End Property

    ''' <summary>Gets or sets the User's preference for number of rooms to show on the Book Tool screen</summary>
    Public Property BookMaxRooms As Integer
        Get
            Return stcUser.BookMaxRooms
        End Get
        Set(ByVal value As Integer)
            stcUser.BookMaxRooms = value
        End Set
    End Property

    ''' <summary>Gets or sets whether to show the capacity of each room in the non-Academic Book Tool</summary>
    Public Property BookShowCapacity As Boolean
        Get
            ' This value is held in a private field that is separate from
            ' AcademicBookShowCapacity. The two Book Tool variants are set independently.
            Return _BookShowCapacity
        End Get
        Set(value As Boolean)
            _BookShowCapacity = value
        End Set
    End Property

    ''' <summary>Gets or sets whether to show the capacity of each room in the Academic Book Tool</summary>
    Public Property AcademicBookShowCapacity As Boolean
        Get
            ' This value is held in a private field that is separate from BookShowCapacity.
            Return _AcademicBookShowCapacity
        End Get
        Set(value As Boolean)
            _AcademicBookShowCapacity = value
        End Set
    End Property

    ''' <summary>Gets or sets whether to hide the booking shadow immediately following the primary booking time in the Book Tool or not</summary>
    Public Property BookHideBookingShadow As Boolean
        Get
            ' This value is held in a private field, not in stcUser, so it reads False until
            ' set on this instance.
            Return _BookHideBookingShadow
        End Get
        Set(value As Boolean)
            _BookHideBookingShadow = value
        End Set
    End Property

    '*************************************************************************************************          

    ''' <summary><u>Group Records from Queries and Retrieve Navigation</u> 
    ''' <para>      The number of records that you prefer to be retrieved from the database at one time. The more records you request
    ''' to be retrieved at one time, the longer it will take to fetch the data. Therefore, you have the option of
    ''' requesting a limited amount (up to the maximum number of records you specify) of records from any query, while
    ''' quickly being able to retrieve more records on a retrieve basis. The retrieve navigation tools become available
    ''' when there are more records in the database than requested to display at one time. In most cases this is more
    ''' sufficient that choosing the sort or filter options.   </para>
    ''' <para>      For each query that you do, you can request to see all of the records or just a specific number up to a
    '''available maximum of all records for a given entity.</para> 
    ''' <para>      Range: 5 thru the maximum allowed by the database </para>
    '''</summary>
    Public Property BrowseNumberOfRecords() As Integer
        Get
            ' The documented range is not enforced here. Any Integer, including zero or a
            ' negative number, is stored as given, so the caller must check before setting.
            Return stcUser.BrowseNumberOfRecords
        End Get
        Set(ByVal Value As Integer)
            stcUser.BrowseNumberOfRecords = Value
        End Set
    End Property

    ''' <summary><u>Set the Default Advanced Browse Option</u> 
    ''' <para>  ''' Which Browse section (Basic, Advanced, Co-Board) tab you prefer to initially be viewing for the module or section for a given
    ''' entity.</para> 
    ''' <para>      Range: 1 = Basic/2 = Advanced/3 = Co-Board</para>
    '''</summary>
    Public Property BrowseMode() As Integer
        Get
            ' This value is a plain Integer, not an enum. A value outside 1 to 3 is accepted
            ' and passed on unchanged.
            Return stcUser.BrowseMode
        End Get
        Set(ByVal Value As Integer)
            stcUser.BrowseMode = Value
        End Set
    End Property

    ''' <summary><u>Set the Default Advanced Browse Filter Option</u> 
    ''' <para>  ''' This addresses which type of filter advanced query should initially be set to, the information option or Query Builder.</para> 
    ''' <para>      Range: 1 = Information/2 = Query Builder</para>
    '''</summary>
    Public Property BrowseFilterMode() As Integer
        Get
            ' This value is a plain Integer. A value outside 1 to 2 is accepted and passed on
            ' unchanged.
            Return stcUser.BrowseFilterMode
        End Get
        Set(ByVal Value As Integer)
            stcUser.BrowseFilterMode = Value
        End Set
    End Property

    ''' <summary><u>Select the Dates to Search for (within a Range) Bookings</u>
    ''' <para>      When set to False, bookings within the specified dates will be included as long as the start date of the
    ''' booking falls within the given range. If set to True, bookings that don’t start but start before and
    ''' end during or after the range specified will be included- (example - a booking that starts in the
    ''' month preceding the start of the range and then ends during the date range will show up in Browse
    ''' set to True).   </para>
    ''' <para></para><u>Also See</u>: 
    ''' <para></para>See Application Setup's Booking Rules: Query Options
    ''' <para></para>   Global.Option.SetupDefaultBrowseQueryBookingStartsOrEndsInDateRange
    '''</summary>
    Public Property BrowseBookingStartsOrEndsInDateRange() As Boolean
        Get
            Return stcUser.BrowseBookingStartsOrEndsInDateRange
        End Get
        Set(ByVal Value As Boolean)
            stcUser.BrowseBookingStartsOrEndsInDateRange = Value
        End Set
    End Property

    Public Property BrowseNoWarning() As Boolean
        Get
            Return stcUser.BrowseNoWarning
        End Get
        Set(ByVal Value As Boolean)
            stcUser.BrowseNoWarning = Value
        End Set
    End Property

    Public Property BrowseIncludeComboRoomComponents() As Boolean
        Get
            Return stcUser.BrowseIncludeComboRoomComponents
        End Get
        Set(ByVal Value As Boolean)
            stcUser.BrowseIncludeComboRoomComponents = Value
        End Set
    End Property

    Public Property BrowseShowServiceOrderItems() As Boolean
        Get
            Return stcUser.BrowseShowServiceOrderItems
        End Get
        Set(ByVal Value As Boolean)
            stcUser.BrowseShowServiceOrderItems = Value
        End Set
    End Property

    Public Property QueryBuilderIncludeComboRoomComponents() As Boolean
        Get
            Return stcUser.QueryBuilderIncludeComboRoomComponents
        End Get
        Set(ByVal Value As Boolean)
            stcUser.QueryBuilderIncludeComboRoomComponents = Value
        End Set
    End Property

    Public Property CalendarAutoGetData() As Boolean
        Get
            Return stcUser.CalendarAutoGetData
        End Get
        Set(ByVal Value As Boolean)
            stcUser.CalendarAutoGetData = Value
        End Set
    End Property

    Public Property CalendarDayCountColor() As System.Drawing.Color
        Get
            ' This value is held in a private field, not in stcUser. It is Color.Empty until
            ' set on this instance.
            Return _CalendarDayCountColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            _CalendarDayCountColor = Value
        End Set
    End Property

    Public Property CalendarSplitterPositionH() As Integer
        Get
            Return stcUser.CalendarSplitterPositionH
        End Get
        Set(ByVal Value As Integer)
            stcUser.CalendarSplitterPositionH = Value
        End Set
    End Property

    ''' <summary>
    ''' No check is made that ReportStartDate falls on or before ReportEndDate. Each date is
    ''' stored as given.
    ''' </summary>
    Public Property ReportStartDate() As Date
        Get
            Return stcUser.ReportStartDate
        End Get
        Set(ByVal Value As Date)
            stcUser.ReportStartDate = Value
        End Set
    End Property

    Public Property ReportEndDate() As Date
        Get
            Return stcUser.ReportEndDate
        End Get
        Set(ByVal Value As Date)
            stcUser.ReportEndDate = Value
        End Set
    End Property

    ''' <summary>
    ''' This property is typed Date although it holds a time. The whole Date value, date part
    ''' included, is stored and returned as given.
    ''' </summary>
    Public Property ReportStartTime() As Date
        Get
            Return stcUser.ReportStartTime
        End Get
        Set(ByVal Value As Date)
            stcUser.ReportStartTime = Value
        End Set
    End Property

    ''' <summary>
    ''' No check is made that ReportEndTime is later than ReportStartTime.
    ''' </summary>
    Public Property ReportEndTime() As Date
        Get
            Return stcUser.ReportEndTime
        End Get
        Set(ByVal Value As Date)
            stcUser.ReportEndTime = Value
        End Set
    End Property

    ''' <summary>
    ''' This class has no setter for this value, so it comes only from whatever fills stcUser.
    ''' </summary>
    Public ReadOnly Property DepartmentIsValid() As Boolean
        Get
            Return stcUser.DepartmentIsValid
        End Get
    End Property

    ''' <summary>
    ''' This property is read-only here. The path is returned as stcUser holds it, with no
    ''' existence check.
    ''' </summary>
    Public ReadOnly Property TELLERADictionaryPath() As String
        Get
            Return stcUser.TELLERADictionaryPath
        End Get
    End Property

    ''' <summary>
    ''' This property is read-only here. The path is returned as stcUser holds it, with no
    ''' existence check.
    ''' </summary>
    Public ReadOnly Property TempFilePath() As String
        Get
            Return stcUser.TempFilePath
        End Get
    End Property
#End Region

#Region " Group Browse properties "

    ''' <summary>Gets or sets the  Group Browse's number of records to show in a query</summary>
    Public Property GroupBrowseNumberOfRecords() As Integer
        Get
            ' This record count is separate from BrowseNumberOfRecords and is not
            ' range-checked here.
            Return stcUser.GroupBrowseNumberOfRecords
        End Get
        Set(ByVal Value As Integer)
            stcUser.GroupBrowseNumberOfRecords = Value
        End Set
    End Property

    ''' <summary>Gets or sets whether to show active groups in Group Browse's query or not</summary>
    Public Property GroupBrowseShowActiveGroups() As Boolean
        Get
            Return stcUser.GroupBrowseShowActiveGroups
        End Get
        Set(ByVal Value As Boolean)
            stcUser.GroupBrowseShowActiveGroups = Value
        End Set
    End Property

    ''' <summary>Gets or sets whether to show inactive groups in Group Browse's query or not</summary>
    Public Property GroupBrowseShowInactiveGroups() As Boolean
        Get
            Return stcUser.GroupBrowseShowInactiveGroups
        End Get
        Set(ByVal Value As Boolean)
            stcUser.GroupBrowseShowInactiveGroups = Value
        End Set
    End Property

    ''' <summary>Gets or sets whether to show active contacts in Group Browse's query or not</summary>
    Public Property GroupBrowseShowActiveContacts() As Boolean
        Get
            Return stcUser.GroupBrowseShowActiveContacts
        End Get
        Set(ByVal Value As Boolean)
            stcUser.GroupBrowseShowActiveContacts = Value
        End Set
    End Property

    ''' <summary>Gets or sets whether to show inactive contacts in Group Browse's query or not</summary>
    Public Property GroupBrowseShowInactiveContacts() As Boolean
        Get
            Return stcUser.GroupBrowseShowInactiveContacts
        End Get
        Set(ByVal Value As Boolean)
            stcUser.GroupBrowseShowInactiveContacts = Value
        End Set
    End Property

    ''' <summary>Gets or sets whether to show old reservations in Group Browse's query or not</summary>
    Public Property GroupBrowseShowOldReservations() As Boolean
        Get
            Return stcUser.GroupBrowseShowOldReservations
        End Get
        Set(ByVal Value As Boolean)
            stcUser.GroupBrowseShowOldReservations = Value
        End Set
    End Property

    ''' <summary>Gets or sets whether to show the tabs (address, history, rates, etc.) on Group Browse's detail screen or not</summary>
    Public Property GroupBrowseShowDetailTabs() As Boolean
        Get
            ' Unlike the other Group Browse settings, which live in stcUser, this flag is held
            ' in a private field. It reads False until set on this instance.
            Return _GroupBrowseShowDetailTabs
        End Get
        Set(ByVal Value As Boolean)
            _GroupBrowseShowDetailTabs = Value
        End Set
    End Property

    ''' <summary>Gets or sets Group Browse's horizontal splitter position.</summary>
    Public Property GroupBrowseSplitterHPosition() As Integer
        Get
            Return stcUser.GroupBrowseSplitterHPosition
        End Get
        Set(ByVal Value As Integer)
            stcUser.GroupBrowseSplitterHPosition = Value
        End Set
    End Property

#End Region

#Region " GS GlobalConstants "

    ''' <summary>Gets or sets the number of records per group/query for the Attendees query.</summary>
    Public Property AttendeesNumberOfRecords() As Integer
        Get
            ' No range check is made, so any Integer is stored.
            Return stcUser.AttendeesNumberOfRecords
        End Get
        Set(ByVal Value As Integer)
            stcUser.AttendeesNumberOfRecords = Value
        End Set
    End Property

    ''' <summary>Gets or sets the number of records per group/query for the Web Users query.</summary>
    Public Property WebUserNumberOfRecords() As Integer
        Get
            ' No range check is made, so any Integer is stored.
            Return stcUser.WebUserNumberOfRecords
        End Get
        Set(ByVal Value As Integer)
            stcUser.WebUserNumberOfRecords = Value
        End Set
    End Property

    ''' <summary>Gets or sets the Default Drawing Application for use in selecting seating type</summary>
    Public Property DefaultDrawingApplication() As String
        Get
            ' The string is stored as given, and Nothing is accepted.
            Return stcUser.DefaultDrawingApplication
        End Get
        Set(ByVal Value As String)
            stcUser.DefaultDrawingApplication = Value
        End Set
    End Property

    ''' <summary>Gets or sets the minutes setting that determines when one clicks down arrow to increument a time</summary>
    Public Property TimeInterval() As Constants.IntervalMinutes
        Get
            Return stcUser.TimeInterval
        End Get
        Set(ByVal Value As Constants.IntervalMinutes)
            stcUser.TimeInterval = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the number of records to show in the QueryBuilder
    ''' </summary>
    Public Property QueryBuilderNumberOfRecords() As Integer
        Get
            ' This record count is separate from BrowseNumberOfRecords and
            ' GroupBrowseNumberOfRecords.
            Return stcUser.QueryBuilderNumberOfRecords
        End Get
        Set(ByVal value As Integer)
            stcUser.QueryBuilderNumberOfRecords = value
        End Set
    End Property


#End Region

#Region " Academic Book display related properties "

    Public Property AcademicBookDisplayText() As Constants.BookDisplayText
        Get
            Return stcUser.AcademicBookDisplayText
        End Get
        Set(ByVal Value As Constants.BookDisplayText)
            stcUser.AcademicBookDisplayText = Value
        End Set
    End Property

    ''' <summary>
    ''' No check is made here that the hour lies in 0 to 23.
    ''' </summary>
    Public Property AcademicBookStartHour() As Integer
        Get
            Return stcUser.AcademicBookStartHour
        End Get
        Set(ByVal Value As Integer)
            stcUser.AcademicBookStartHour = Value
        End Set
    End Property

    ''' <summary>
    ''' This building ID is independent of CheckInCheckOutBuildingID and
    ''' CheckInStatusBuildingID. It is not checked here against any building list.
    ''' </summary>
    Public Property AcademicBookBuildingID() As Integer
        Get
            Return stcUser.AcademicBookBuildingID
        End Get
        Set(ByVal Value As Integer)
            stcUser.AcademicBookBuildingID = Value
        End Set
    End Property

    ''' <summary>
    ''' The date is stored as given.
    ''' </summary>
    Public Property AcademicBookDate() As Date
        Get
            Return stcUser.AcademicBookDate
        End Get
        Set(ByVal Value As Date)
            stcUser.AcademicBookDate = Value
        End Set
    End Property

    Public Property AcademicBookViewAllBuildings() As Boolean
        Get
            Return stcUser.AcademicBookViewAllBuildings
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookViewAllBuildings = Value
        End Set
    End Property

    Public Property AcademicBookViewType() As Constants.BuildingViewType
        Get
            Return stcUser.AcademicBookViewType
        End Get
        Set(ByVal Value As Constants.BuildingViewType)
            stcUser.AcademicBookViewType = Value
        End Set
    End Property

    ''' <summary>
    ''' This value is a plain Integer and is not checked against any list of zones.
    ''' </summary>
    Public Property AcademicBookTimeZone() As Integer
        Get
            Return stcUser.AcademicBookTimeZone
        End Get
        Set(ByVal Value As Integer)
            stcUser.AcademicBookTimeZone = Value
        End Set
    End Property

    ''' <summary>
    ''' The AcademicBookTipShow flags are separate stcUser members from BookTipShowLastBooking
    ''' and BookTipShowTotalBookings. Academic Book and Book tool tips are therefore set
    ''' independently, and each flag stands alone.
    ''' </summary>
    Public Property AcademicBookTipShowDate() As Boolean
        Get
            Return stcUser.AcademicBookTipShowDate
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowDate = Value
        End Set
    End Property

    Public Property AcademicBookTipShowRoom() As Boolean
        Get
            Return stcUser.AcademicBookTipShowRoom
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowRoom = Value
        End Set
    End Property

    Public Property AcademicBookTipShowBuilding() As Boolean
        Get
            Return stcUser.AcademicBookTipShowBuilding
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowBuilding = Value
        End Set
    End Property

    Public Property AcademicBookTipShowGroup() As Boolean
        Get
            Return stcUser.AcademicBookTipShowGroup
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowGroup = Value
        End Set
    End Property

    Public Property AcademicBookTipShowEventName() As Boolean
        Get
            Return stcUser.AcademicBookTipShowEventName
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowEventName = Value
        End Set
    End Property

    Public Property AcademicBookTipShowReservedTime() As Boolean
        Get
            Return stcUser.AcademicBookTipShowReservedTime
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowReservedTime = Value
        End Set
    End Property

    Public Property AcademicBookTipShowEventTime() As Boolean
        Get
            Return stcUser.AcademicBookTipShowEventTime
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowEventTime = Value
        End Set
    End Property

    Public Property AcademicBookTipShowSetup() As Boolean
        Get
            Return stcUser.AcademicBookTipShowSetup
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowSetup = Value
        End Set
    End Property

    Public Property AcademicBookTipShowStatus() As Boolean
        Get
            Return stcUser.AcademicBookTipShowStatus
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowStatus = Value
        End Set
    End Property

    Public Property AcademicBookTipShowReservationID() As Boolean
        Get
            Return stcUser.AcademicBookTipShowReservationID
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowReservationID = Value
        End Set
    End Property

    Public Property AcademicBookTipShowBookingID() As Boolean
        Get
            Return stcUser.AcademicBookTipShowBookingID
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowBookingID = Value
        End Set
    End Property

    Public Property AcademicBookTipShowContactName() As Boolean
        Get
            Return stcUser.AcademicBookTipShowContactName
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowContactName = Value
        End Set
    End Property

    Public Property AcademicBookTipShowContactPhone() As Boolean
        Get
            Return stcUser.AcademicBookTipShowContactPhone
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowContactPhone = Value
        End Set
    End Property

    Public Property AcademicBookTipShowContactFax() As Boolean
        Get
            Return stcUser.AcademicBookTipShowContactFax
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowContactFax = Value
        End Set
    End Property

    Public Property AcademicBookTipShowContactEmailAddress() As Boolean
        Get
            Return stcUser.AcademicBookTipShowContactEmailAddress
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowContactEmailAddress = Value
        End Set
    End Property

    Public Property AcademicBookTipShowBillingReference() As Boolean
        Get
            Return stcUser.AcademicBookTipShowBillingReference
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowBillingReference = Value
        End Set
    End Property

    Public Property AcademicBookTipShowServiceOrdersExist() As Boolean
        Get
            Return stcUser.AcademicBookTipShowServiceOrdersExist
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowServiceOrdersExist = Value
        End Set
    End Property

    Public Property AcademicBookTipShowEventType() As Boolean
        Get
            Return stcUser.AcademicBookTipShowEventType
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowEventType = Value
        End Set
    End Property

    Public Property AcademicBookTipShowEventCoordinator() As Boolean
        Get
            Return stcUser.AcademicBookTipShowEventCoordinator
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowEventCoordinator = Value
        End Set
    End Property

    Public Property AcademicBookTipShowSalesperson() As Boolean
        Get
            Return stcUser.AcademicBookTipShowSalesperson
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowSalesperson = Value
        End Set
    End Property

    Public Property AcademicBookTipShowOutlookAppointment() As Boolean
        Get
            Return stcUser.AcademicBookTipShowOutlookAppointment
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowOutlookAppointment = Value
        End Set
    End Property

    Public Property AcademicBookTipShowFirstBooking() As Boolean
        Get
            Return stcUser.AcademicBookTipShowFirstBooking
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowFirstBooking = Value
        End Set
    End Property

    ''' <summary>
    ''' This flag is independent of BookTipShowLastBooking, which serves the non-Academic Book
    ''' Tool.
    ''' </summary>
    Public Property AcademicBookTipShowLastBooking() As Boolean
        Get
            Return stcUser.AcademicBookTipShowLastBooking
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowLastBooking = Value
        End Set
    End Property

    Public Property AcademicBookTipShowTotalBookings() As Boolean
        Get
            Return stcUser.AcademicBookTipShowTotalBookings
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipShowTotalBookings = Value
        End Set
    End Property

    ''' <summary>
    ''' The AcademicBookTipUnpublished flags are a third set of stcUser members. Changing the
    ''' published AcademicBookTipShow flags does not change them.
    ''' </summary>
    Public Property AcademicBookTipUnpublishedShowDate() As Boolean
        Get
            Return stcUser.AcademicBookTipUnpublishedShowDate
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipUnpublishedShowDate = Value
        End Set
    End Property

    Public Property AcademicBookTipUnpublishedShowRoom() As Boolean
        Get
            Return stcUser.AcademicBookTipUnpublishedShowRoom
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipUnpublishedShowRoom = Value
        End Set
    End Property

    Public Property AcademicBookTipUnpublishedShowBuilding() As Boolean
        Get
            Return stcUser.AcademicBookTipUnpublishedShowBuilding
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipUnpublishedShowBuilding = Value
        End Set
    End Property

    Public Property AcademicBookTipUnpublishedShowInstructor() As Boolean
        Get
            Return stcUser.AcademicBookTipUnpublishedShowInstructor
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipUnpublishedShowInstructor = Value
        End Set
    End Property

    Public Property AcademicBookTipUnpublishedShowCourseTitle() As Boolean
        Get
            Return stcUser.AcademicBookTipUnpublishedShowCourseTitle
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipUnpublishedShowCourseTitle = Value
        End Set
    End Property

    Public Property AcademicBookTipUnpublishedShowTime() As Boolean
        Get
            Return stcUser.AcademicBookTipUnpublishedShowTime
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipUnpublishedShowTime = Value
        End Set
    End Property

    Public Property AcademicBookTipUnpublishedShowSetup() As Boolean
        Get
            Return stcUser.AcademicBookTipUnpublishedShowSetup
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookTipUnpublishedShowSetup = Value
        End Set
    End Property

    ''' <summary>
    ''' AcademicBookStartupMode and AcademicBookViewType are separate members, although both use
    ''' BuildingViewType.
    ''' </summary>
    Public Property AcademicBookStartupMode() As Constants.BuildingViewType
        Get
            Return stcUser.AcademicBookStartupMode
        End Get
        Set(ByVal Value As Constants.BuildingViewType)
            stcUser.AcademicBookStartupMode = Value
        End Set
    End Property

    Public Property AcademicBookStartupAlwaysPrompt() As Boolean
        Get
            Return stcUser.AcademicBookStartupAlwaysPrompt
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookStartupAlwaysPrompt = Value
        End Set
    End Property

    Public Property AcademicBookRoomDisplay() As Constants.RoomDisplay
        Get
            Return stcUser.AcademicBookRoomDisplay
        End Get
        Set(ByVal Value As Constants.RoomDisplay)
            stcUser.AcademicBookRoomDisplay = Value
        End Set
    End Property

    Public Property AcademicBookBuildingDisplay() As Constants.BuildingDisplay
        Get
            Return stcUser.AcademicBookBuildingDisplay
        End Get
        Set(ByVal Value As Constants.BuildingDisplay)
            stcUser.AcademicBookBuildingDisplay = Value
        End Set
    End Property

    ''' <summary>
    ''' No bounds check is made. The stored position is used as given.
    ''' </summary>
    Public Property AcademicBookSplitterHPosition() As Integer
        Get
            Return stcUser.AcademicBookSplitterHPosition
        End Get
        Set(ByVal Value As Integer)
            stcUser.AcademicBookSplitterHPosition = Value
        End Set
    End Property

    Public Property AcademicBookHighlightEmptyRooms() As Boolean
        Get
            Return stcUser.AcademicBookHighlightEmptyRooms
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookHighlightEmptyRooms = Value
        End Set
    End Property

    Public Property AcademicBookHighlightEmptyRoomsColor() As System.Drawing.Color
        Get
            Return stcUser.AcademicBookHighlightEmptyRoomsColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            stcUser.AcademicBookHighlightEmptyRoomsColor = Value
        End Set
    End Property

    Public Property AcademicBookBookingColorsBasedOn() As Constants.BookBookingColorsBasedOn
        Get
            Return stcUser.AcademicBookBookingColorsBasedOn
        End Get
        Set(ByVal Value As Constants.BookBookingColorsBasedOn)
            stcUser.AcademicBookBookingColorsBasedOn = Value
        End Set
    End Property

    Public Property AcademicBookExcludeWeekends() As Boolean
        Get
            Return stcUser.AcademicBookExcludeWeekends
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookExcludeWeekends = Value
        End Set
    End Property

    Public Property AcademicBookInstructorShowBuilding() As Boolean
        Get
            Return stcUser.AcademicBookInstructorShowBuilding
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookInstructorShowBuilding = Value
        End Set
    End Property

    Public Property AcademicBookInstructorShowRoom() As Boolean
        Get
            Return stcUser.AcademicBookInstructorShowRoom
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AcademicBookInstructorShowRoom = Value
        End Set
    End Property

    ''' <summary>
    ''' Both print times are held in private fields, not in stcUser. No check is made that the
    ''' end falls after the start.
    ''' </summary>
    Public Property AcademicBookPrintStartTime() As DateTime
        Get
            Return _AcademicBookPrintStartTime
        End Get
        Set(ByVal Value As DateTime)
            _AcademicBookPrintStartTime = Value
        End Set
    End Property

    Public Property AcademicBookPrintEndTime() As DateTime
        Get
            Return _AcademicBookPrintEndTime
        End Get
        Set(ByVal Value As DateTime)
            _AcademicBookPrintEndTime = Value
        End Set
    End Property

#End Region

#Region " Domain "

    ''' <summary>Gets or sets the Default Domain ID</summary>
    Public Property DefaultDomainID() As Integer
        Get
            ' The ID is stored as given and is not checked to exist.
            Return stcUser.DefaultDomainID
        End Get
        Set(ByVal Value As Integer)
            stcUser.DefaultDomainID = Value
        End Set
    End Property

    ''' <summary>Gets or sets the Default Domain Term ID</summary>
    Public Property DefaultDomainTermID() As Integer
        Get
            ' No check is made that this term belongs to DefaultDomainID.
            Return stcUser.DefaultDomainTermID
        End Get
        Set(ByVal Value As Integer)
            stcUser.DefaultDomainTermID = Value
        End Set
    End Property

    ''' <summary>Gets or sets the Default Setup or Teardown</summary>
    Public Property ReservationWizardSetupTeardown() As String
        Get
            ' This value is a free String, so no set of allowed values is enforced here.
            Return stcUser.ReservationWizardSetupTeardown
        End Get
        Set(ByVal Value As String)
            stcUser.ReservationWizardSetupTeardown = Value
        End Set
    End Property

    ''' <summary>Gets or sets Default Search Method</summary>
    Public Property ReservationWizardSearchMethod() As Constants.SearchMethod
        Get
            Return stcUser.ReservationWizardSearchMethod
        End Get
        Set(ByVal Value As Constants.SearchMethod)
            stcUser.ReservationWizardSearchMethod = Value
        End Set
    End Property

#End Region

#Region " Reminders "

    Public Property RemindersHideCancelled() As Boolean
        Get
            Return stcUser.RemindersHideCancelled
        End Get
        Set(ByVal Value As Boolean)
            stcUser.RemindersHideCancelled = Value
        End Set
    End Property

    ''' <summary>
    ''' This property has only a getter, so callers cannot replace the list through this class.
    ''' The list is returned with no null check, so it is Nothing if stcUser holds none.
    ''' </summary>
    Public ReadOnly Property RemindersResponsibleUsers() As List(Of Integer)
        Get
            Return stcUser.RemindersResponsibleUsers
        End Get
    End Property

#End Region

#Region " Reports "

    Public Property ReportSetupBookingStartsOnly() As Boolean
        Get
            Return stcUser.ReportSetupBookingStartsOnly
        End Get
        Set(ByVal Value As Boolean)
            stcUser.ReportSetupBookingStartsOnly = Value
        End Set
    End Property

    Public Property ReservationWizardAvailableAllDay() As Boolean
        Get
            Return stcUser.ReservationWizardAvailableAllDay
        End Get
        Set(ByVal Value As Boolean)
            stcUser.ReservationWizardAvailableAllDay = Value
        End Set
    End Property

    ''' <summary>
    ''' No range check is made, so zero or a negative count is stored as given.
    ''' </summary>
    Public Property ReservationNumberOfRooms() As Integer
        Get
            Return stcUser.ReservationNumberOfRooms
        End Get
        Set(ByVal Value As Integer)
            stcUser.ReservationNumberOfRooms = Value
        End Set
    End Property

#End Region

#Region " Email "

    Public Property EmailFormat() As Constants.EmailFormat
        Get
            Return stcUser.EmailFormat
        End Get
        Set(ByVal Value As Constants.EmailFormat)
            stcUser.EmailFormat = Value
        End Set
    End Property

#End Region

#Region " Dashboard "

    Public Property AutomaticallyCheckDashboardAtStartup() As Boolean
        Get
            Return stcUser.AutomaticallyCheckDashboardAtStartup
        End Get
        Set(ByVal Value As Boolean)
            stcUser.AutomaticallyCheckDashboardAtStartup = Value
        End Set
    End Property

    Public Property DashboardShowReminders() As Boolean
        Get
            Return stcUser.DashboardShowReminders
        End Get
        Set(value As Boolean)
            stcUser.DashboardShowReminders = value
        End Set
    End Property

    Public Property DashboardShowWebReservations() As Boolean
        Get
            Return stcUser.DashboardShowWebReservations
        End Get
        Set(ByVal Value As Boolean)
            stcUser.DashboardShowWebReservations = Value
        End Set
    End Property

    Public Property DashboardShowWebRequests() As Boolean
        Get
            Return stcUser.DashboardShowWebRequests
        End Get
        Set(ByVal Value As Boolean)
            stcUser.DashboardShowWebRequests = Value
        End Set
    End Property

    Public Property DashboardShowWaitList() As Boolean
        Get
            Return stcUser.DashboardShowWaitList
        End Get
        Set(ByVal Value As Boolean)
            stcUser.DashboardShowWaitList = Value
        End Set
    End Property

    Public Property DashboardShowReconfirmDates() As Boolean
        Get
            Return stcUser.DashboardShowReconfirmDates
        End Get
        Set(ByVal Value As Boolean)
            stcUser.DashboardShowReconfirmDates = Value
        End Set
    End Property

    Public Property DashboardShowBuildingHoursExceptions() As Boolean
        Get
            Return stcUser.DashboardShowBuildingHoursExceptions
        End Get
        Set(value As Boolean)
            stcUser.DashboardShowBuildingHoursExceptions = value
        End Set
    End Property

    Public Property DashboardShowAnalytics() As Boolean
        Get
            Return stcUser.DashboardShowAnalytics
        End Get
        Set(value As Boolean)
            stcUser.DashboardShowAnalytics = value
        End Set
    End Property

    Public Property DashboardShowExecutiveOverview() As Boolean
        Get
            Return stcUser.DashboardShowExecutiveOverview
        End Get
        Set(value As Boolean)
            stcUser.DashboardShowExecutiveOverview = value
        End Set
    End Property

    ''' <summary>
    ''' The day count is not range-checked here.
    ''' </summary>
    Public Property DashboardThruTodayDays() As Integer
        Get
            Return stcUser.DashboardThruTodayDays
        End Get
        Set(ByVal Value As Integer)
            stcUser.DashboardThruTodayDays = Value
        End Set
    End Property

#Region " Dashboard Display Types "

    Public Property NotificationsDisplayType() As Constants.DashboardDisplayType
        Get
            Return stcUser.NotificationsDisplayType
        End Get
        Set(ByVal Value As Constants.DashboardDisplayType)
            stcUser.NotificationsDisplayType = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the only dashboard display type held in a private field. The others go through
    ''' stcUser, so this one is not stored with them, and it holds the enum's zero value until
    ''' set.
    ''' </summary>
    Public Property CourseUpdatesDisplayType() As Constants.DashboardDisplayType
        Get
            Return _CourseUpdatesDisplayType
        End Get
        Set(ByVal value As Constants.DashboardDisplayType)
            _CourseUpdatesDisplayType = value
        End Set
    End Property

    Public Property RemindersDisplayType() As Constants.DashboardDisplayType
        Get
            Return stcUser.RemindersDisplayType
        End Get
        Set(ByVal Value As Constants.DashboardDisplayType)
            stcUser.RemindersDisplayType = Value
        End Set
    End Property

    Public Property WebReservationsDisplayType() As Constants.DashboardDisplayType
        Get
            Return stcUser.WebReservationsDisplayType
        End Get
        Set(ByVal Value As Constants.DashboardDisplayType)
            stcUser.WebReservationsDisplayType = Value
        End Set
    End Property

    Public Property WebRequestsDisplayType() As Constants.DashboardDisplayType
        Get
            Return stcUser.WebRequestsDisplayType
        End Get
        Set(ByVal Value As Constants.DashboardDisplayType)
            stcUser.WebRequestsDisplayType = Value
        End Set
    End Property

    Public Property WaitListDisplayType() As Constants.DashboardDisplayType
        Get
            Return stcUser.WaitListDisplayType
        End Get
        Set(ByVal Value As Constants.DashboardDisplayType)
            stcUser.WaitListDisplayType = Value
        End Set
    End Property

    Public Property ReconfirmDatesDisplayType() As Constants.DashboardDisplayType
        Get
            Return stcUser.ReconfirmDatesDisplayType
        End Get
        Set(ByVal Value As Constants.DashboardDisplayType)
            stcUser.ReconfirmDatesDisplayType = Value
        End Set
    End Property

    Public Property BuildingHoursExceptionsDisplayType() As Constants.DashboardDisplayType
        Get
            Return stcUser.BuildingHoursExceptionsDisplayType
        End Get
        Set(ByVal value As Constants.DashboardDisplayType)
            stcUser.BuildingHoursExceptionsDisplayType = value
        End Set
    End Property

#End Region

#Region " Dashboard Statuses and Buildings "

    ''' <summary>
    ''' Each dashboard panel has a status list and a building list that are held in stcUser. All
    ''' of them are getter-only here and are returned with no null check.
    ''' </summary>
    Public ReadOnly Property WebReservationsStatuses() As List(Of Integer)
        Get
            Return stcUser.WebReservationsStatuses
        End Get
    End Property

    Public ReadOnly Property WebReservationsBuildings() As List(Of Integer)
        Get
            Return stcUser.WebReservationsBuildings
        End Get
    End Property

    Public ReadOnly Property WebRequestStatuses() As List(Of Integer)
        Get
            Return stcUser.WebRequestStatuses
        End Get
    End Property

    Public ReadOnly Property WebRequestBuildings() As List(Of Integer)
        Get
            Return stcUser.WebRequestBuildings
        End Get
    End Property

    Public ReadOnly Property WaitListStatuses() As List(Of Integer)
        Get
            Return stcUser.WaitListStatuses
        End Get
    End Property

    Public ReadOnly Property WaitListBuildings() As List(Of Integer)
        Get
            Return stcUser.WaitListBuildings
        End Get
    End Property

    Public ReadOnly Property ReconfirmDatesStatuses() As List(Of Integer)
        Get
            Return stcUser.ReconfirmDatesStatuses
        End Get
    End Property

    Public ReadOnly Property ReconfirmDatesBuildings() As List(Of Integer)
        Get
            Return stcUser.ReconfirmDatesBuildings
        End Get
    End Property

    Public ReadOnly Property BuildingHoursExceptionsStatuses() As List(Of Integer)
        Get
            Return stcUser.BuildingHoursExceptionsStatuses
        End Get
    End Property

    Public ReadOnly Property BuildingHoursExceptionsBuildings() As List(Of Integer)
        Get
            Return stcUser.BuildingHoursExceptionsBuildings
        End Get
    End Property

    ''' <summary>
    ''' This pair belongs to the Executive Overview panel, which is shown or hidden by
    ''' DashboardShowExecutiveOverview.
    ''' </summary>
    Public ReadOnly Property ExecutiveOverviewStatuses() As List(Of Integer)
        Get
            Return stcUser.ExecutiveOverviewStatuses
        End Get
    End Property

    Public ReadOnly Property ExecutiveOverviewBuildings() As List(Of Integer)
        Get
            Return stcUser.ExecutiveOverviewBuildings
        End Get
    End Property

#End Region

#End Region

#Region " General "

    ''' <summary>Gets or sets whether to display the Reconfirm Dates menu option and the buttons along the bottom
    ''' of the Booking or Reservation Statistics. 
    ''' </summary>
    Public Property ReconfirmStatusesExist() As Boolean
        Get
            ' This flag is kept with the user's settings and can be written by any caller.
            ' Nothing here ties it to whether any reconfirm statuses are actually defined.
            Return stcUser.ReconfirmStatusesExist
        End Get
        Set(ByVal Value As Boolean)
            stcUser.ReconfirmStatusesExist = Value
        End Set
    End Property

    ''' <summary>Gets or sets whether to display the Wait List menu option and the button along the bottom
    ''' of the Reservation Statistics.   
    ''' </summary>
    Public Property WaitListStatusesExist() As Boolean
        Get
            ' This flag can be written by any caller. Nothing here ties it to whether any
            ' wait-list statuses are actually defined.
            Return stcUser.WaitListStatusesExist
        End Get
        Set(ByVal Value As Boolean)
            stcUser.WaitListStatusesExist = Value
        End Set
    End Property

    ''' <summary>Gets or sets whether the Reconfirm Dates and Wait List menu are buttons should show with icons or not.
    ''' </summary>
    Public Property ShowSmallIconsOnToolbar() As Boolean
        Get
            Return stcUser.ShowSmallIconsOnToolbar
        End Get
        Set(ByVal Value As Boolean)
            stcUser.ShowSmallIconsOnToolbar = Value
        End Set
    End Property

#Region " No Show "

    ''' <summary>
    ''' The To and CC flags are independent members. Setting both for the same recipient is not
    ''' prevented here.
    ''' </summary>
    Public Property NoShowEmailToContact() As Boolean
        Get
            Return stcUser.NoShowEmailToContact
        End Get
        Set(ByVal Value As Boolean)
            stcUser.NoShowEmailToContact = Value
        End Set
    End Property

    Public Property NoShowEmailToAltContact() As Boolean
        Get
            Return stcUser.NoShowEmailToAltContact
        End Get
        Set(ByVal Value As Boolean)
            stcUser.NoShowEmailToAltContact = Value
        End Set
    End Property

    Public Property NoShowEmailToGroup() As Boolean
        Get
            Return stcUser.NoShowEmailToGroup
        End Get
        Set(ByVal Value As Boolean)
            stcUser.NoShowEmailToGroup = Value
        End Set
    End Property

    Public Property NoShowEmailToWebUser() As Boolean
        Get
            Return stcUser.NoShowEmailToWebUser
        End Get
        Set(ByVal Value As Boolean)
            stcUser.NoShowEmailToWebUser = Value
        End Set
    End Property

    Public Property NoShowEmailCCContact() As Boolean
        Get
            Return stcUser.NoShowEmailCCContact
        End Get
        Set(ByVal Value As Boolean)
            stcUser.NoShowEmailCCContact = Value
        End Set
    End Property

    Public Property NoShowEmailCCAltContact() As Boolean
        Get
            Return stcUser.NoShowEmailCCAltContact
        End Get
        Set(ByVal Value As Boolean)
            stcUser.NoShowEmailCCAltContact = Value
        End Set
    End Property

    Public Property NoShowEmailCCGroup() As Boolean
        Get
            Return stcUser.NoShowEmailCCGroup
        End Get
        Set(ByVal Value As Boolean)
            stcUser.NoShowEmailCCGroup = Value
        End Set
    End Property

    Public Property NoShowEmailCCWebUser() As Boolean
        Get
            Return stcUser.NoShowEmailCCWebUser
        End Get
        Set(ByVal Value As Boolean)
            stcUser.NoShowEmailCCWebUser = Value
        End Set
    End Property

    Public Property NoShowEmailFrom() As Constants.EmailFrom
        Get
            Return stcUser.NoShowEmailFrom
        End Get
        Set(ByVal Value As Constants.EmailFrom)
            stcUser.NoShowEmailFrom = Value
        End Set
    End Property

    ''' <summary>
    ''' The subject line is stored as given, and Nothing is accepted.
    ''' </summary>
    Public Property NoShowSubjectLine() As String
        Get
            Return stcUser.NoShowSubjectLine
        End Get
        Set(ByVal Value As String)
            stcUser.NoShowSubjectLine = Value
        End Set
    End Property

#End Region

    Public Property HolidayBrowseOld() As Boolean
        Get
            Return stcUser.HolidayBrowseOld
        End Get
        Set(ByVal Value As Boolean)
            stcUser.HolidayBrowseOld = Value
        End Set
    End Property

#End Region

#Region " Check In "

    ''' <summary>
    ''' This building ID is independent of CheckInStatusBuildingID, so setting one does not
    ''' change the other.
    ''' </summary>
    Public Property CheckInCheckOutBuildingID() As Integer
        Get
            Return stcUser.CheckInCheckOutBuildingID
        End Get
        Set(ByVal Value As Integer)
            stcUser.CheckInCheckOutBuildingID = Value
        End Set
    End Property

    ''' <summary>
    ''' The cities are held in a single String whose format is not checked here.
    ''' </summary>
    Public Property CheckInHomeCities() As String
        Get
            Return stcUser.CheckInHomeCities
        End Get
        Set(ByVal Value As String)
            stcUser.CheckInHomeCities = Value
        End Set
    End Property

#End Region

#Region " Check-In/Check-Out Status "

    ''' <summary>
    ''' This value is paired with CheckInStatusFloorID, but no check is made that the floor
    ''' belongs to this building.
    ''' </summary>
    Public Property CheckInStatusBuildingID() As Integer
        Get
            Return stcUser.CheckInStatusBuildingID
        End Get
        Set(ByVal Value As Integer)
            stcUser.CheckInStatusBuildingID = Value
        End Set
    End Property

    Public Property CheckInStatusBuildingViewType() As Constants.BuildingViewType
        Get
            Return stcUser.CheckInStatusBuildingViewType
        End Get
        Set(ByVal Value As Constants.BuildingViewType)
            stcUser.CheckInStatusBuildingViewType = Value
        End Set
    End Property

    Public Property CheckInStatusFloorID() As Integer
        Get
            Return stcUser.CheckInStatusFloorID
        End Get
        Set(ByVal Value As Integer)
            stcUser.CheckInStatusFloorID = Value
        End Set
    End Property

#End Region

End Class
