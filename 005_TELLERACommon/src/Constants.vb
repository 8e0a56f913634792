''' <summary>
''' Every Public Const and every enum member here is compiled into the assemblies that use it.
''' Changing a number takes effect there only after they are rebuilt. TELLERACurrencyFormat is Shared
''' rather than Const, so it is read at run time.
''' </summary>
Public Class Constants
    Public Const TELLERAServerVersion As Integer = 99 '*** Keeps track of DB updates for internal use.
    Public Const TELLERAServerMajorVersion As Integer = 44 '*** This is displayed to users used to indicate major version (EX: v1.5)
    Public Const TELLERAServerMinorVersion As Integer = 1 '*** This is used to indicate minor versions (EX: v1.5a)
    ''' <summary>
    ''' The client version is held as strings, with the same numbers as TELLERAServerMajorVersion and
    ''' TELLERAServerMinorVersion.
    ''' </summary>
    Public Const TELLERAClientVersion As String = "44"
    Public Const TELLERAClientMinorVersion As String = "1"
    Public Const TELLERARequiredPatchNumber As Integer = 0

    Public Const EMSIDNone As Integer = 0
    ''' <summary>
    ''' -1 stands for all here, and ParentType.All, WebTemplateMode.All, WebTextParentType.All,
    ''' WebUserStatus.All, UDFFieldType.All, EmailSource.All and CampusStatus.All use the same
    ''' number.
    ''' </summary>
    Public Const EMSIDAll As Integer = -1
    ''' <summary>The ID of the "(all)" row, the "(none)" row and the Active value those rows get.</summary>
    Public Const All As Integer = EMSIDAll
    Public Const None As Integer = EMSIDNone
    Public Const Active As Boolean = True
    Public Const EMSIDOther As Integer = -10
    Public Const EMSIDUserDefinedComment As Integer = -38
    Public Const EMSIDUserDefinedReminder As Integer = -36
    Public Const EMSIDUserDefinedResource As Integer = -3
    Public Const EMSIDNothing As Integer = -9999
    Public Const TELLERAMaxNumber As Integer = 999999
    Public Const TELLERAMinNumber As Integer = -999999
    ''' <summary>
    ''' % is the SQL LIKE wildcard for any run of characters, including none. As a LIKE pattern it
    ''' matches every value except NULL.
    ''' </summary>
    Public Const TELLERAStringAll As String = "%"
    ''' <summary>
    ''' This is Win32 message 0x000B. Sent with wParam 0 it stops a window repainting, and with
    ''' wParam 1 it lets repainting resume. Changes made in between show only after the window is
    ''' invalidated.
    ''' </summary>
    Public Const WM_SETREDRAW As Integer = 11

    ''' <summary>
    ''' Monday is 1 and Sunday is 7. This matches SQL Server's DATEPART(weekday, ...) only when
    ''' DATEFIRST is 1. Under DATEFIRST 7, the us_english default, Sunday is 1 and Monday is 2.
    ''' </summary>
    Public Const SQLDayMonday = 1
    Public Const SQLDayTuesday = 2
    Public Const SQLDayWednesday = 3
    Public Const SQLDayThursday = 4
    Public Const SQLDayFriday = 5
    Public Const SQLDaySaturday = 6
    Public Const SQLDaySunday = 7

    '*** Searches for TELLERA Records that return too many records take a VERY long time.
    '*** So, when a record is too big, the Find Records or Browse dialog is initially
    '*** populated with this text as a search string, therefore returning no records
    '*** making the initial search very fast. At that point, the user is free to change
    '*** the text to a another string in order to actually find records they want.
    Public Const TELLERAInitialSearchText As String = "zxqzxqzxq"
    Public Const PAMMultipleLocations As String = "Multiple Locations"
    Public Const TELLERASystemUserID As Integer = -99
    ''' <summary>
    ''' -99 is also TELLERASystemUserID, so the number alone doesn't say which is meant.
    ''' ImportDataCrossReferenceView.DoNotImport is 3, a separate scale from these constants.
    ''' </summary>
    Public Const ImportDataUnassigned As Integer = -100
    Public Const ImportDataDoNotImport As Integer = -99
    Public Const EMSIDCategoryNone As Integer = -999
    Public Const AboutTELLERASoftware As String = "About TELLERA Software"
    Public Const TELLERASoftwareString As String = "TELLERA Software"

    ''' <summary>
    ''' This is the standard LDAP attribute that lists the groups an entry belongs to. LDAP
    ''' attribute names compare without regard to case.
    ''' </summary>
    Public Const LDAPMemberOf As String = "memberOf"

    ''' <summary>
    ''' Being Shared and not Const, this can be reassigned at run time, and anything reading it
    ''' afterwards gets the new value. "c2" is the .NET standard currency format with two decimals
    ''' in the current culture: 1234.5 gives $1,234.50 under en-US.
    ''' </summary>
    Public Shared TELLERACurrencyFormat As String = "c2"
    ''' <summary>
    ''' This is January 2, 1900, since a Visual Basic date literal puts the month first, and
    ''' TELLERATimeNothing uses the same value. TELLERADateTimeNothing is a day earlier, so a date
    ''' compared with the wrong one of these won't match. None of them equals a Date left at
    ''' Nothing, which is January 1 of year 1.
    ''' </summary>
    Public Const TELLERADateNothing As Date = #1/2/1900#
    Public Const TELLERADateTimeNothing As Date = #1/1/1900#
    Public Const TELLERATimeNothing As Date = #1/2/1900#

    ' ReSharper disable UnusedMember.Global
    Public Enum AcademicType
        Standard
        Registrar
        Template
        ' Names the other parts use for these values.
        [Department] = [Standard]
        [None] = 4
        [Sports] = 5
        [Administrator] = [Registrar]
        [AcademicAdmin] = [Registrar]
        [Instructor] = 8
        [User] = [Standard]
        [Campus] = 10
        [System] = 11
        [CampusAuthor] = 12
        [Head] = 13
        [FacultyBuildingAdmin] = 14
        [GenericUser] = [Standard]
        [AcademicAffairs] = 16
        [DataAuthorized] = 17
        [AcademicUnitAdmin] = 18
        [Master] = [Registrar]
        [eAdmin] = [Registrar]
    End Enum

    Public Enum AlertType
        Group
        BillToGroup
        Reservation
        Booking
        ServiceOrder
        ' Names the other parts use for these values.
        [Billing] = 5
    End Enum

    Public Enum AnalysisIDLevel
        None
        Reservation
        Booking
        ServiceOrder
        ServiceOrderDetail
        ' Names the other parts use for these values.
        [SecondSub] = [ServiceOrderDetail]
        [MasterSub] = [Booking]
        [FirstSub] = [ServiceOrder]
        [Room] = [Booking]
        [RoomType] = [Booking]
        [FunctionSpaceID] = [Booking]
        [ID4] = [ServiceOrderDetail]
        [ID2] = [Booking]
        [Categories] = [ServiceOrderDetail]
        [Event] = [Reservation]
        [Course_Section_Instructor] = 15
        [Resource] = [ServiceOrderDetail]
        [GroupTypeMinimum] = [Booking]
        [ReservationMaster] = [Reservation]
        [BookingIDs] = [Booking]
    End Enum

    Public Enum AutomatedReportPeriod
        Today
        Tomorrow
        Yesterday
        LastWeek
        NextWeek
        ThisMonth
        LastMonth
        NextMonth
        YearToDate
        ThisYear
        NumberOfDaysPriorToToday
        NumberOfDaysAfterToday
        ' Names the other parts use for these values.
        [DayRangeEndingToday] = [NumberOfDaysPriorToToday]
        [DayRangeEndingYesterday] = [NumberOfDaysAfterToday]
        [ReportProcessingDate] = [Today]
        [EntireYear] = [ThisYear]
        [PreviousNumberOfDays] = [NumberOfDaysPriorToToday]
        [FollowingNumberOfDays] = [NumberOfDaysAfterToday]
    End Enum

    ''' <summary>
    ''' Each member carries the same number as the ReportType member of the same name.
    ''' </summary>
    Public Enum AutomatedReportType
        EventSchedule = -1
        SetupWorkSheet = -2
        ServiceOrderSchedule = -36
        ResourceSchedule = -37
        ServiceOrderForms = -39
        SalesByResource = -40
        SalesByGroup = -41
        GroupStatistics = -42
        EventTypeAnalysis = -43
        SalesByGroupType = -46
        SalesByCategory = -48
        RoomStatistics = -49
        ActivitySchedule = -71
        SalesByBooking = -81
        SalesByReservation = -85
        RoomCards = -87
        EventCalendar = -90
        RoomUtilization = -114
        BanquetEventOrder = -125
        SalesByBillingReference = -131
        ReservationSourceAnalysis = -144
        RoomUtilizationByHour = -154
        AttendeeVisitorReport = -161
        ResourceStatistics = -163
        ResourceUtilizationByHour = -164
        RoomAvailability = -166
        ProductionAreaReport = -168
        StatusChangesByReservation = -169
        StatusChangesByBooking = -170
        SetupCountAnalysis = -172
        SeatOccupancyReport = -173
        BenchmarkMetricsReport = -174
        ServiceOrderChangeReport = -175
    End Enum

    Public Enum AIUDayRepresention
        PositionalSundayFirst
        PositionalMondayFirst
        SpecificText
        ' Names the other parts use for these values.
        [Monday] = [PositionalMondayFirst]
        [Sunday] = [PositionalSundayFirst]
        [Numeric] = 5
        [Specific] = [SpecificText]
    End Enum

    Public Enum BookBookingColorsBasedOn
        Status
        EventType
        CheckInStatus
        ' Names the other parts use for these values.
        [Booking] = [Status]
        [Admins] = [Status]
        [CheckStatus] = [CheckInStatus]
        [Event] = [Status]
        [EventTypes] = [EventType]
    End Enum

    Public Enum BookDisplayText
        EventName
        SetupType
        Group
        ' Names the other parts use for these values.
        [Description] = [EventName]
        [SubjectCourse] = [Group]
        [EventNameCourse] = [EventName]
        [GroupInstructor] = [Group]
    End Enum

    ''' <summary>
    ''' Each member equals its number of minutes, with Never as 0.
    ''' </summary>
    Public Enum BookRefreshTime
        Never
        TwoMinutes = 2
        FiveMinutes = 5
        TenMinutes = 10
        ' Names the other parts use for these values.
        [none] = Never
        [NoRefresh] = Never
        [Disabled] = Never
    End Enum

    Public Enum BookView
        Daily
        Weekly
        Monthly
        ' Names the other parts use for these values.
        [Day] = [Daily]
        [VWCal] = 4
        [VWWork] = 5
        [DayLong] = 6
        [DayView] = [Daily]
        [WeekView] = [Weekly]
        [MonthView] = [Monthly]
        [Month] = [Monthly]
        [Week] = [Weekly]
    End Enum

    ''' <summary>
    ''' Members are numbered in blocks. Each explicit value restarts the count, and every implicit
    ''' member is one more than the member above it. Inserting a member inside a block shifts every
    ''' later member of that block. Appending past a block's end can reach the next block's first
    ''' value and give two members the same number.
    ''' </summary>
    Public Enum BrowseFieldType
        ReservationID
        ''' <summary>
        ''' The explicit 2 leaves 1 unused; the members after it run from 3 to 17
        ''' (ReservationSalesCategory).
        ''' </summary>
        ReservationFirstContact = 2
        ReservationSecondContact
        ReservationPhone
        ReservationFax
        ReservationEventName
        ReservationVIPEvent
        ReservationEventType
        ReservationEventCoordinator
        ReservationSalesperson
        ReservationPayType
        GroupType
        ReservationBillingReference
        ReservationPONumber
        ReservationRatePlan
        ReservationSourceID
        ReservationSalesCategory
        ''' <summary>
        ''' The explicit 19 leaves 18 unused; implicit members then run to 79 at
        ''' ReservationAltEmailAddress.
        ''' </summary>
        ReservationDateAdded = 19
        ReservationAddedBy
        ReservationDateChanged
        ReservationChangedBy
        ReservationStatus
        GroupID
        BookingID
        RoomDescription
        RoomType
        Building
        Floor
        BookingReservedStartTime
        BookingReservedEndTime
        BookingEventStartTime
        BookingEventEndTime
        BookingEventType
        BookingEventName
        BookingSetupType
        BookingSetupCount
        BookingStatus
        BookingActualAttendance
        BookingDateAdded
        BookingAddedBy
        BookingDateChanged
        BookingChangedBy
        ServiceOrderID
        ServiceOrderCategory
        ServiceOrderServiceType
        ServiceOrderTimeStart
        ServiceOrderTimeEnd
        ServiceOrderEstimatedCount
        ServiceOrderGuaranteedCount
        ServiceOrderActualCount
        ServiceOrderDateAdded
        ServiceOrderAddedBy
        ServiceOrderDateChanged
        ServiceOrderChangedBy
        FirstBooking
        LastBooking
        TimeZoneAbbreviation
        BookingRoom
        BookingCanceledBy
        BookingDateCanceled
        ResourceID
        BookingDate
        BookingDateDayOfWeek
        ServiceOrderDetailID
        ServiceOrderDetailQuantity
        ServiceOrderDetailUnitPrice
        ServiceOrderDetailPricingMethod
        ServiceOrderDetailMinimumCharge
        ServiceOrderDetailMaximumCharge
        ServiceOrderDetailFlatAmount
        ServiceOrderDetailHalfDayPrice
        ServiceOrderDetailFullDayPrice
        ServiceOrderDetailDiscountPercent
        ReservationUDF
        ReservationEmailAddress
        ReservationAltPhone
        ReservationAltFax
        ReservationAltEmailAddress
        ''' <summary>
        ''' The explicit 81 leaves 80 unused; the run continues to 264 at ReservationContactNotes.
        ''' </summary>
        BillToGroupID = 81
        BillToContactID
        ReservationURL
        BookingStatusDate
        ItemAmount
        ServiceOrderDetailDateAdded
        ServiceOrderDetailDateChanged
        ServiceOrderDetailAddedBy
        ServiceOrderDetailChangedBy
        GroupAddress1
        GroupAddress2
        GroupCity
        GroupState
        GroupZipCode
        GroupCountry
        GroupPhone
        GroupFax
        GroupEmailAddress
        GroupExternalReference
        BookingCancelReason
        RoomCode
        WebUser
        CalendarStyleID
        ServiceOrderDetailNotes
        PAMID
        ServiceOrderUDF
        ReservationAltAddress1
        ReservationAltAddress2
        ReservationAltCity
        ReservationAltState
        ReservationAltZipCode
        ReservationAltCountry
        ReservationEstimatedCount
        ReservationActualCount
        ServiceOrderDetailPhone
        ServiceOrderDetailEmailAddress
        ServiceOrderDetailVisitor
        ServiceOrderDetailAttendee
        BookingCancelReasonNotes
        ReservationBillAtCompletion
        ReservationAttachmentDescription
        ReservationAttachmentNotes
        ReservationAttachmentFileName
        ReservationAttachmentDateAdded
        ReservationAttachmentAddedBy
        ReservationAttachmentDateChanged
        ReservationAttachmentChangedBy
        ReservationCommentType
        ReservationCommentNotes
        ReservationCommentDateAdded
        ReservationCommentAddedBy
        ReservationCommentDateChanged
        ReservationCommentChangedBy
        ReservationReminderType
        ReservationReminderDateDue
        ReservationReminderDateCompleted
        ReservationReminderNotes
        ReservationReminderResponsibleUser
        ReservationReminderDateAdded
        ReservationReminderAddedBy
        ReservationReminderDateChanged
        ReservationReminderChangedBy
        BookingAttachmentDescription
        BookingAttachmentNotes
        BookingAttachmentFileName
        BookingAttachmentDateAdded
        BookingAttachmentAddedBy
        BookingAttachmentDateChanged
        BookingAttachmentChangedBy
        BookingCommentType
        BookingCommentNotes
        BookingCommentDateAdded
        BookingCommentAddedBy
        BookingCommentDateChanged
        BookingCommentChangedBy
        BookingReminderType
        BookingReminderDateDue
        BookingReminderDateCompleted
        BookingReminderNotes
        BookingReminderResponsibleUser
        BookingReminderDateAdded
        BookingReminderAddedBy
        BookingReminderDateChanged
        BookingReminderChangedBy
        BookingDrawingDescription
        BookingDrawingFileLocation
        BookingDrawingDateAdded
        BookingDrawingAddedBy
        BookingDrawingDateChanged
        BookingDrawingChangedBy
        ServiceOrderCommentType
        ServiceOrderCommentNotes
        ServiceOrderCommentDateAdded
        ServiceOrderCommentAddedBy
        ServiceOrderCommentDateChanged
        ServiceOrderCommentChangedBy
        ServiceOrderReminderType
        ServiceOrderReminderDateDue
        ServiceOrderReminderDateCompleted
        ServiceOrderReminderNotes
        ServiceOrderReminderResponsibleUser
        ServiceOrderReminderDateAdded
        ServiceOrderReminderAddedBy
        ServiceOrderReminderDateChanged
        ServiceOrderReminderChangedBy
        ReservationFirstBooking
        ReservationLastBooking
        ServiceOrderDetailHours
        ResourceAccount
        View
        Area
        RoomAccount
        ReservationGroupUDF
        ServiceOrderDetailInvoiceNo
        ServiceOrderDetailSpecialInstructions
        ServiceOrderCount
        ServiceOrderDetailCount
        ReservationSource
        PhoneLabel
        FaxLabel
        AltPhoneLabel
        AltFaxLabel
        GroupUserID
        GroupPersonnelNumber
        GroupBadgeNumber
        GroupNetworkID
        RoomClassification
        RoomDefaultSetupType
        RoomSetupHours
        RoomTeardownHours
        RoomNotes
        RoomPhone
        RoomSize
        RoomBookSequence
        RoomNumberOfRoomCards
        RoomAcademic
        RoomDisplayOnWeb
        RoomHideGroup
        RoomActive
        BuildingCode
        BuildingNotes
        BuildingPrintNotesOnConfirmation
        BuildingTimeZone
        RoomUDF
        BuildingUDF
        RoomURL
        BuildingURL
        RoomExternalReference
        BuildingExternalReference
        GroupPhoneLabel
        GroupFaxLabel
        ServiceOrderDetailCheckInDate
        RoomFeature
        ReservationWebTemplate
        ReservationAltNotes
        ReservationBillingReferenceDescription
        ReservationBillingReferenceNotes
        ReservationPONumberDescription
        ReservationPONumberNotes
        RoomHVACZone
        ServiceOrderReviewed
        ServiceOrderState
        ServiceOrderStateColor
        ServiceOrderDetailSelection
        ResourceExternalReference
        ResourceGrouping
        ReservationAttachmentType
        BookingAttachmentType
        ReservationAttachmentDisplayOnWeb
        BookingAttachmentDisplayOnWeb
        ServiceOrderDetailCompanyName
        ServiceOrderDetailCurrency
        ReservationVideoConference
        ServiceOrderDetailCheckOutDate
        BookingVCHost
        ServiceOrderDetailTimeStart
        ServiceOrderDetailTimeEnd
        ReservationContactAddress1
        ReservationContactAddress2
        ReservationContactCity
        ReservationContactState
        ReservationContactZipCode
        ReservationContactCountry
        ReservationContactNotes
        ' Skipping this available enum deliberately.
        ReservationWebUserEmailAddress = 267
        ServiceOrderDetailCheckedIn
        ReservationSkypeAppointment
        'items for browse sales dialog start
        TotalItemAmountNet = 1200
        TotalItemAmountGross
        TotalItemAmountDiscount
        TotalNumberOfBookings
        TotalNumberOfReservations
        TotalNumberOfServiceOrders
        TotalReservedTime
        TotalEventTime
        TotalItemQuantity
        TotalBookingSetupCount
        TotalBookingActualCount
        TotalServiceOrderEstimatedCount
        TotalServiceOrderGuaranteedCount
        TotalServiceOrderActualCount
        SalesMonthYear
        TotalReservationEventEstimatedAttendance
        TotalReservationEventActualAttendance
        TotalRoomCost 'Used in performance report
        'items for browse sales dialog end
        'items for browse transactions dialog start
        Department = 2300
        TransactionDisplayText
        TransactionLineItemAmount
        TransactionAccount
        TransactionAccountNo
        TransactionDate
        TransactionType
        TransactionInvoiceNo
        TransactionDueDate
        TransactionCheckNo
        TransactionVoid
        TransactionVoidDate
        TransactionVoidComment
        TransactionAmount
        DepartmentID
        TransactionPaymentType
        TransactionAppliedType
        TransactionCurrency
        TransactionNotes
        'items for browse transactions dialog end
        'items for browse groups dialog start
        GroupStatus = 3400
        GroupRatePlan
        GroupPayType
        GroupEventCoordinator
        GroupSalesCategory
        GroupAccount
        GroupAccountNumber
        GroupURL
        GroupBillingReference
        GroupActive = 3410
        ContactID
        ContactTitle
        ContactAddress1
        ContactAddress2
        ContactCity
        ContactState
        ContactZipCode
        ContactCountry
        ContactExternalReference
        ContactActive
        ContactPhone
        ContactFax
        ContactEmailAddress
        ContactDateAdded
        ContactAddedBy
        ContactDateChanged
        ContactChangedBy
        GroupSalesRep
        GroupDateAdded
        GroupAddedBy
        GroupDateChanged
        GroupChangedBy
        GroupUDF
        GroupVIP
        GroupAttachmentDescription
        GroupAttachmentNotes
        GroupAttachmentFileName
        GroupAttachmentDateAdded
        GroupAttachmentAddedBy
        GroupAttachmentDateChanged
        GroupAttachmentChangedBy
        GroupCommentType
        GroupCommentNotes
        GroupCommentDateAdded
        GroupCommentAddedBy
        GroupCommentDateChanged
        GroupCommentChangedBy
        GroupReminderType
        GroupReminderDateDue
        GroupReminderDateCompleted
        GroupReminderNotes
        GroupReminderResponsibleUser
        GroupReminderDateAdded
        GroupReminderAddedBy
        GroupReminderDateChanged
        GroupReminderChangedBy
        ContactNotes
        DefaultContactID
        DefaultContactTitle
        DefaultContactAddress1
        DefaultContactAddress2
        DefaultContactCity
        DefaultContactState
        DefaultContactZipCode
        DefaultContactCountry
        DefaultContactPhone
        DefaultContactFax
        DefaultContactEmailAddress
        GroupAttachmentType
        GroupAttachmentDisplayOnWeb
        GroupBrowseIcon
        GroupContactRequired
        GroupBrowseID
        GroupBrowseStatusID
        GroupBrowseGroupTypeID
        GroupBrowseRatePlanID
        GroupBrowseEventCoordID
        GroupBrowseSalesCategoryID
        GroupBrowseSalesRepID
        GroupBrowsePayTypeID
        GroupBrowseVIP
        GroupBrowseActive
        GroupBrowseContactRequired
        GroupBrowseDefaultContactID
        GroupPONumber
        GroupBrowseContactActive
        GroupWebUser
        GroupBrowseContactID
        'items for browse groups dialog end
        'sourceID for browse academic dialog
        CampusTermID = 4500
        CampusTermCode
        CampusTermDescription
        CampusTermStatusID
        CampusTermDateAdded
        CampusTermAddedBy
        CampusTermDateChanged
        CampusTermChangedBy
        CampusCourseID
        CampusCourseUnit
        CampusCourseTitle
        CampusCourseInstructor
        CampusCourseEstimatedEnrollment
        CampusCourseStatus
        CampusCourseReservationID
        CampusCourseDateAdded
        CampusCourseAddedBy
        CampusCourseDateChanged
        CampusCourseChangedBy
        CampusCourseDatesStartDate
        CampusCourseDatesEndDate
        CampusCourseDatesStartTime
        CampusCourseDatesEndTime
        ''' <summary>
        ''' 4523 is left unused.
        ''' </summary>
        CampusCourseDatesRoom = 4524
        CampusCourseDatesSunday
        CampusCourseDatesMonday
        CampusCourseDatesTuesday
        CampusCourseDatesWednesday
        CampusCourseDatesThursday
        CampusCourseDatesFriday
        CampusCourseDatesSaturday
        CampusCourseDatesStatus
        CampusPreferenceBuildingRequired
        CampusPreferenceRoom
        CampusPreferenceBuilding
        CampusPreferenceRoomType
        CampusPreferenceRoomRequired
        CampusPreferenceRoomTypeRequired
        CampusPreferenceNotes
        ''' <summary>
        ''' 4540 to 4543 are left unused.
        ''' </summary>
        CampusPreferenceFeature = 4544
        CampusCRN
        CampusCourseDatesDateAdded
        CampusCourseDatesAddedBy
        CampusCourseDatesDateChanged
        CampusCourseDatesChangedBy
        CampusCourseDatesDays
        CampusCourseDatesID
        CampusCourseSubject
        CampusDomainID
        CampusCourseRecordState
        CampusCourseDatesRecordState
        CampusCourseDatesPreferencesExist
        CampusPreferenceFeatureRequired
        CampusCourse
        CampusCourseSection
        CampusCourseNumber
        CampusCourseUnitAccess
        CampusCourseCrossListed
        CampusCourseActualEnrollment
        CampusCourseDatesRoomNotRequired
        CampusCourseDatesLoadFactor
        CampusCoursePreferencesExist
        CampusCourseNotes
        CampusTermActive
        CampusTermAvailableToUnits
        CampusCourseDatesCourseTypeID
        CampusCourseUDF
        CampusCourseDatesFinalExamNotRequired
        CampusCourseDatesFinalExamLoadFactor
        CampusCourseDatesFinalExamRoomID
        CampusCourseDatesSpecialExam
        CampusCourseDatesSpecialExamDate
        CampusCourseDatesSpecialExamStartTime
        CampusCourseDatesSpecialExamEndTime
        CampusCourseCreditHours
        CampusFinalExamNotes
        CampusTotalEstimatedEnrollment
        CampusTotalActualEnrollment
        CampusTotalNumberOfCourses
        CampusTotalNumberOfCourseDates
        CampusTotalNumberOfBookings
        CampusCourseSharedSpace
        CampusCourseCrossListParentID
        CampusCourseDatesViolatesTimeBlock
        CampusCourseDatesIgnoreExcludedDates
        CampusFinalExamRequireCurrentRoom
        CampusCourseDatesSameRoom
        CampusCourseDatesSameRoomDescription
        CampusCourseDatesPublishInSISRoom
        CampusCourseDatesRoomType
        CampusPreferenceView
        CampusPreferenceArea
        ' ReSharper disable once IdentifierTypo
        GroupName = 5900 'reusing the group id
        InventoryStatusesOnly
        StatusTypeID
        ResourceCategoryTypeCode
        WebReservationsServiceOrdersExist
        'sourceID for browse academic dialog
        ' Names the other parts use for these values.
        [BookingUDF] = 5905
        [BillingReference] = 5906
        [OchAppointmentTypeUDF] = 5907
        [UDFDefaultTransaction] = 5908
        [UDFCustomTransaction] = 5909
        [UDFGroup] = 5910
        [UDFStandingOrder] = 5911
        [UDFRoom] = 5912
        [UDFBuilding] = 5913
        [UDFCourse] = 5914
        [ArrivalTotal] = 5915
        [ArrivalSubtotal] = 5916
        [PaymentTotal] = 5917
        [Subject] = 5918
        [Unit] = 5919
        [CourseNumberComboTest] = 5920
        [SubjectComboTest] = 5922
        [StartingDateNoLimit] = [BookingDate]
        [GroupBookingUDF] = 5925
        [BookingStartsWithinDateRange] = [BookingDate]
        [ReservationBooking] = [BookingID]
        [EventType] = 5942
        [GroupReservationUDF] = 5943
        [UDF] = 5944
        [Frozen] = 5948
        [BillingBalance] = 5949
        [TotalReservationAmount] = 5950
        [BillingReferenceReservationAmount] = 5951
        [PONumberReservationAmount] = 5952
        [BillingReferenceArrivalTotal] = 5953
        [BillingReferenceArrivalSubTotal] = 5954
        [PONumberArrivalTotal] = 5955
        [PONumberArrivalSubTotal] = 5956
        [TotalReservationAmountCredit] = 5957
        [DiscountWaiverTotal] = 5958
        [CombinedCreditDebitDiscountWaiverTotal] = 5959
        [BillingReferenceBookingAmount] = 5960
        [PONumberBookingAmount] = 5961
        [DetailOutputTypeUDF] = 5962
        [ReservationDateCreated] = [ReservationDateAdded]
        [RoomComponents] = 5967
        [RoomSearch] = 5968
        [SetupType] = 5969
        [ReservationBookingDateEnd] = [BookingDate]
        [HouseUDF] = 5971
        [ScheduleUDF] = 5972
        [FunctionRoomSearch] = 5973
        [BookingDetailUDF] = 5974
        [BookingResourceUDF] = 5975
        [SORType] = [ResourceCategoryTypeCode]
        [BookingName] = [BookingID]
        [InvoiceNumber] = 5980
        [PONumber] = 5981
        [ReservationCustomer] = 5982
        [BookingEndTime] = 5983
        [GroupSearch] = 5984
        [AssociationMembershipYear] = 5985
        [UserGroups] = 5986
        [TeamUDFControl] = 5987
        [OrganizationUDFCharge] = 5988
        [CustomerUDFControl] = 5989
        [RoomWithBuildingAbbreviation] = [Building]
        [RoomName] = [RoomDescription]
        [ServiceOrderDetailStatus] = [BookingStatus]
        [ContactName] = 5995
        [RoomCapacity] = 5996
        [InvoiceDate] = 5997
        [InvoiceAmount] = 5998
        [InvoiceDueDate] = 5999
        [UDFEmployeeYearMonth] = 6000
        [UDFEmployeeTimeUnits] = 6001
        [UDFvendorAdmin] = 6002
        [UDFencroachments] = 6003
        [UDFpermits] = 6004
        [UDFVehicle] = 6005
        [BillingReferenceGroup] = 6006
        [PONumberGroup] = 6007
        [BookingTimeStart] = 6008
        [GLCodeHeader] = 6009
        [Scenario] = 6010
        [DateAndTimeRange] = 6012
        [Booking_EndDate] = 6013
        [DateRangeUsingSetupDate] = 6014
        [SetupCount] = 6015
        [PaymentType] = 6016
        [BookingStartTime] = 6017
        [BookingNumber] = [BookingID]
        [SpaceDescription] = 6019
        [SpaceId] = 6020
        [UnitSearch] = 6021
        [GroupBasedAccessRooms] = 6022
        [RoomResourceList] = 6023
        [DateMonthYear] = 6024
        [ChangeGroup_] = 6025
        [BookingUDFs_] = 6026
        [BookingDetailUDFs_] = 6027
        [BookingDetailChangedOverrides_] = 6028
        [EventStartDate] = [BookingDate]
        [UserDefined1] = 6031
        [EventDetails_UDF1_Text] = 6032
        [BookingDetail_UserDefined1] = 6033
        [SpaceScheduleAssignments_LayoutUDF1] = 6034
        [SpaceScheduleAssignments_LayoutUDF2] = 6035
        [CourseDetailFromDate] = 6036
        [Setup_Exists] = [CampusCoursePreferencesExist]
        [Preferences_Exist] = [CampusCourseDatesPreferencesExist]
        [BillingBookingDate] = [TransactionDate]
        [BookingBuilding] = 6047
        [mnuOptionsCourse] = 6048
        [AcademicPeriod] = 6050
        [ReservationCreationDate] = 6051
        [GroupWebSite] = 6052
        [GroupIsActive] = 6053
        [GroupCreatedDate] = 6054
        [GroupNotes] = 6055
        [GroupBillingAddress] = 6056
        [ActivityType] = 6057
        [RoomIsActive] = 6058
        [RoomFloor] = 6059
        [InvoiceStatus] = 6060
        [UsageDate] = 6061
        [ServiceOrderStatus] = 6062
        [Quantity] = 6063
        [PricingMethod] = 6065
        [Symbol] = 6066
        [SectionNumber] = 6067
        [Term] = 6068
        [DatesSeatsOffered] = 6069
        [DatesLoadRatio] = 6070
        [DatesEnrollment] = 6071
        [DatesWaitListed] = 6072
        [TransferLinkedCourseMinDate] = 6073
        [TransferLinkedCourseMaxDate] = 6074
        [LastUpdate] = 6075
        [EarliestApply] = 6076
        [ChartfieldDistribution] = 6077
        [StartEndDatesChildID] = 6078
        [ReservationStartTime] = 6080
        [ReservationEndTime] = 6081
        [RoomID] = 6084
        [Date] = 6085
        [BookingOpenTime] = 6087
        [GroupTaxExempt] = 6088
        [Currency] = 6089
        [InvoiceNotes] = 6090
        [PaymentAmount] = 6091
        [PaymentDate] = 6092
        [ResourceQuantity] = 6093
        [ServiceOrderNumber] = [ServiceOrderID]
        [ServiceOrderDescription] = 6095
        [ChargeRate] = 6096
        [RoomSetupType] = 6097
        [ReservationPurposes] = [ReservationEventName]
        [CustomerLastname] = [ReservationFirstContact]
        [CustomerFirstname] = [ReservationFirstContact]
        [AcademicSessionName] = [CampusTermDescription]
        [AcademicRoomDescription] = [RoomDescription]
        [AcademicRoomSetupDescription] = [SetupType]
        [AcademicAttendeeCount] = [CampusCourseActualEnrollment]
        [AcademicCoursesCourseName] = [CampusCourseTitle]
        [AcademicPurpose] = [ReservationEventName]
        [AcademicCourseAttendeeStartDate] = [BookingDate]
        [AcademicMultipleDates] = 6115
        [AcademicChangeDate] = [CampusCourseDateChanged]
        [AcademicChangeBy] = [CampusCourseChangedBy]
        [AcademicCreateBy] = [CampusCourseAddedBy]
        [AcademicDaysInDateRange] = 6122
        [AttendanceEstimated] = 6123
        [SUMMARY] = 6124
        [AcademicGroupUDF] = 6125
        [GroupScheduleUDF] = 6126
        [ResourceRefAgreements] = 6127
        [AssociationItemCategory] = 6128
        [UnitSearchMultiDomain] = 6129
        [CategoryResources] = 6130
        [UDF_Yes_No] = 6131
        [UDF_Date] = 6132
        [EventUDF] = 6133
        [EventUDF_YesNo] = 6134
        [EventUDF_Date] = 6135
        [Category] = 6136
        [OccurFilter] = 6138
        [LocaleUDFControl] = 6139
        [TermEndDate] = 6140
        [DateDayOfWeek] = 6141
        [TransactionInvoiced] = 6142
        [SYTAREX_DiningMeetingBillingSubtotal_] = 6143
        [ResourceGroupUDF] = 6144
        [ResourceGroupRequestor] = 6145
        [ResourceGroupWebUserName] = 6146
        [ReservationAccount] = 6147
        [EndUserAccount] = 6148
        [ReservationRooms] = 6149
        [ComboRoomComponents] = 6150
        [BookingEnds] = 6151
        [CourseDate] = [CampusCourseDatesID]
        [ServiceOrderDetailResourceStatus] = [StatusTypeID]
        [UseComboBedsFlag] = 6162
        [ComboName] = 6163
        [ExplodeComboRooms] = 6164
        [ExplodeComboRoomComponents] = 6165
        [ComboWebInformation] = 6166
        [ExplodeOnlyComboRooms] = 6167
        [RoomHasBreakoutRooms] = 6168
        [RoomHasBearingRooms] = 6169
        [ShowPlanningInformation] = 6170
        [ShowWebInformation] = 6171
        [CMReadOnly] = 6172
        [RDSReadOnly] = 6173
        [VideoReadOnly] = 6174
        [AVOnlyReadOnly] = 6175
        [IsInstructional] = 6176
        [RoomsReadOnly] = 6177
        [RoomMiscCharge] = 6178
        [RegistrationBreakout] = 6179
        [AcademicItemBasedQuantity] = 6180
        [QuantityMultiplyCharge] = 6181
        [GroupServicesMultiplyCharge] = 6182
        [AcademicSectionNumber] = 6183
        [AcademicCreditHours] = 6184
        [AcademicEnrollment] = 6185
        [AcademicMaxEnrollment] = 6186
        [AcademicWaitList] = 6187
        [AcademicStartDate] = 6188
        [AcademicEndDate] = 6189
        [AcademicStartTime] = 6190
        [AcademicEndTime] = 6191
        [AcademicDays] = 6192
        [AcademicMonday] = 6193
        [AcademicTuesday] = 6194
        [AcademicWednesday] = 6195
        [AcademicThursday] = 6196
        [AcademicFriday] = 6197
        [AcademicSaturday] = 6198
        [AcademicSunday] = 6199
        [AcademicMeetingCount] = 6200
        [AcademicDuration] = 6201
        [AcademicIsCrossListed] = 6202
        [AcademicCombinedSection] = 6203
        [AcademicLinkedSection] = 6204
        [AcademicIsOnline] = 6205
        [AcademicIsCancelled] = 6206
        [AcademicIsExam] = 6207
        [AcademicComments] = 6208
        [AcademicNotes] = 6209
        [AcademicLastImportDate] = 6210
        [AcademicExternalID] = 6211
        [AcademicSourceSystem] = 6212
        [AcademicRoomCapacity] = 6213
        [AcademicRoomConflict] = 6214
        [AcademicIsPlaceholder] = 6215
        [ShowAcademicInformation] = 6216
        [AcademicBookingDate] = 6217
        [AcademicBookingStartTime] = 6218
        [AcademicBookingEndTime] = 6219
        [AcademicBookingStatus] = 6220
        [AcademicCourseTitle] = 6221
        [AcademicCourseNumber] = 6222
        [AcademicSubject] = 6223
        [AcademicCatalogNumber] = 6224
        [AcademicComponent] = 6225
        [AcademicSession] = 6226
        [AcademicCampus] = 6227
        [AcademicLocation] = 6228
        [AcademicInstructionMode] = 6229
        [AcademicActualEnrollment] = 6230
        [AcademicProjectedEnrollment] = 6231
        [AcademicRequestedCapacity] = 6232
        [AcademicRoomType] = 6233
        [AcademicRoomFeatures] = 6234
        [AcademicSectionStatusCode] = 6235
        [AcademicClassNumber] = 6236
        [AcademicClassID] = 6237
        [AcademicMeetingStartDate] = 6238
        [AcademicMeetingEndDate] = 6239
        [AcademicMeetingStartTime] = 6240
        [AcademicMeetingEndTime] = 6241
        [AcademicMeetingDays] = 6242
        [AcademicMeetingNumber] = 6243
        [AcademicLastChangedDate] = 6244
        [AcademicSectionType] = 6245
        [AcademicSchedulePrint] = 6246
        [AcademicConsent] = 6247
        [AcademicGradingBasis] = 6248
        [AcademicMinUnits] = 6249
        [AcademicMaxUnits] = 6250
        [AcademicContactHours] = 6251
        [AcademicPrimarySection] = 6252
        [AcademicExamCode] = 6253
        [AcademicSectionStatus] = 6254
        [AcademicCourseDepartment] = 6255
        [AcademicCourseCareer] = 6256
        [AcademicMeetingPattern] = 6257
        [AcademicBookingStatusType] = 6258
        [AcademicRoomName] = 6259
        [AcademicAreaName] = 6260
        [AcademicAreaCode] = 6261
        [AcademicBuildingName] = 6262
        [AcademicInstructorDepartment] = 6263
        [AcademicInstructorDepartmentCode] = 6264
        [AcademicInstructorID] = 6265
        [AcademicInstructorEmail] = 6266
        [AcademicTermName] = 6267
        [AcademicTermCode] = 6268
        [AcademicTermStartDate] = 6269
        [AcademicTermEndDate] = 6270
        [AcademicTermDescription] = 6271
        [AcademicTermType] = 6272
        [AcademicTermYear] = 6273
        [AcademicTermIsActive] = 6274
        [AcademicTermSortOrder] = 6275
        [AcademicTermID] = 6276
        [SecurityStartDate] = 6277
        [SecurityEndDate] = 6278
        [SecurityStartTime] = 6279
        [SecurityEndTime] = 6280
        [RoomStartDate] = 6281
        [RoomEndDate] = 6282
        [RoomStartTime] = 6283
        [RoomEndTime] = 6284
        [RateStartDate] = 6285
        [RateEndDate] = 6286
        [CreatedDate] = 6287
        [EmployeeCount] = 6288
        [EmployeeCountAudit] = 6289
        [RealQuantityAudit] = 6290
        [BedQuantity] = 6291
        [BedQuantityAudit] = 6292
        [GuaranteedBedQuantityAudit] = 6293
        [OrigEmployeeID] = 6294
        [AcademicReservationID] = 6295
        [ApprovalStatus] = 6296
        [StartTime] = 6297
        [EndTime] = 6298
        [BookingDetailID] = 6299
        [QuantityRequested] = 6300
        [BeforeSetupTime] = 6301
        [AfterTeardownTime] = 6302
        [OccupancyTimeRange] = 6303
        [RealQuantity] = 6304
        [RoomComboNameCount] = 6305
        [RoomComboQuantity] = 6306
        [ComboQuantity] = 6307
        [RoomComboTime] = 6308
        [ComboTime] = 6309
        [GuaranteedBedQuantity] = 6310
        [ComboStartDate] = 6311
        [ComboEndDate] = 6312
        [ComboStartTime] = 6313
        [ComboEndTime] = 6314
        [RoomComboName] = 6315
        [ComboStartDate_sort] = 6316
        [ComboEndDate_sort] = 6317
        [ComboStartTime_sort] = 6318
        [ComboEndTime_sort] = 6319
        [RoomComboName_sort] = 6320
        [ComboNameWithoutCount] = 6321
        [IsResource] = 6322
        [ComboPaidBy] = 6323
        [BookingPaidBy] = 6324
        [SetupPasses] = 6325
        [SetupPassesCount] = 6326
        [Coordinator] = 6327
        [CreatedByUserRoleType] = 6328
        [GroupCode] = 6329
        [GroupComments] = 6330
        [OrganizationIsConfidential] = 6331
        [GroupDepartment] = 6332
        [GroupParentName] = 6333
        [ContactIsActive] = 6334
        [DeliveryDetails] = 6335
        [SetupReadyFlag] = 6336
        [SetupReadyFlagDescription] = 6337
        [CreatedDateTime] = 6338
        [ActivityTypeCode] = 6339
        [EventTypeCode] = 6340
        [EventTypeDescription] = 6341
        [EventTypeColor] = 6342
        [EventTypeSortOrder] = 6343
        [EventTypeIsPublic] = 6344
        [EventTypeIsBillable] = 6345
        [EventTypeDisplayOnWeb] = 6346
        [EventTypeAvailableToWeb] = 6347
        [EventTypeRequiresApproval] = 6348
        [EventTypeIsDefault] = 6349
        [EventTypeIsHidden] = 6350
        [EventTypeIsActive] = 6351
        [EventTypeIsWebVisible] = 6352
        [EventTypeIsPlanning] = 6353
        [EventTypeIsPrivate] = 6354
        [EventTypeIsExam] = 6355
        [AcademicEventType] = 6356
        [BookingFlag] = 6357
        [BookingFlagCode] = 6358
        [BookingFlagDescription] = 6359
        [BookingFlagColor] = 6360
        [BookingFlagIsActive] = 6361
        [BookingFlagDisplay] = 6362
        [BookingFlagSortOrder] = 6363
        [BookingFlagEventType] = 6364
        [EventTypeCategory] = 6365
        [RoomMaxOccupancy] = 6366
        [RoomSqFt] = 6367
        [RoomSetupQuantity] = 6368
        [RoomRate] = 6369
        [RoomComments] = 6370
        [SetupHours] = 6371
        [RoomWebDisplay] = 6372
        [UseWaitListFlag] = 6373
        [ContactExternalID] = 6374
        [TimeZoneOffset] = 6375
        [TimeZoneDaylightSaving] = 6376
        [SetupStyle] = 6377
        [OrganizationStatusType] = 6378
        [PaidByAccount] = 6379
        [ProjectCode] = 6380
        [PodiumID] = 6381
        [PurgeCategory] = 6382
        [AccountNumber] = 6383
        [RoomPaidBy] = 6384
        [RoomPaidByLevel] = 6385
        [UserDefinedField] = 6386
        [RoomUserDefinedField] = 6387
        [EventTypeUserDefinedField] = 6388
        [GroupUserDefinedField] = 6389
        [ContactUserDefinedField] = 6390
        [AcademicUserDefinedField] = 6391
        [CreatedByFullName] = 6392
        [StatusChangeByFullName] = 6393
        [ReservationType] = 6394
        [InvoiceBalance] = 6395
        [InvoiceTerms] = 6396
        [InvoiceComments] = 6397
        [InvoicePostedDate] = 6398
        [ScheduleType] = 6399
        [ScheduleInterval] = 6400
        [ScheduleStartDate] = 6401
        [ScheduleEndDate] = 6402
        [ScheduleDays] = 6403
        [ScheduleCount] = 6404
        [MondayEnd] = 6405
        [TuesdayEnd] = 6406
        [WednesdayEnd] = 6407
        [ThursdayEnd] = 6408
        [FridayEnd] = 6409
        [SaturdayEnd] = 6410
        [SundayEnd] = 6411
        [CateringMenu] = 6412
        [CateringMenuItem] = 6413
        [CateringQuantity] = 6414
        [CateringRate] = 6415
        [CateringExtendedPrice] = 6416
        [CateringComments] = 6417
        [CateringServiceTime] = 6418
        [BSDName] = 6419
        [BSDQuantity] = 6420
        [BSDRate] = 6421
        [BSDExtendedPrice] = 6422
        [BSDStartTime] = 6423
        [BSDEndTime] = 6424
        [BSDDeposit] = 6425
        [BSDAmountAfterDiscount] = 6426
        [BSDExtDescription] = 6427
        [EquipmentName] = 6428
        [EquipmentQuantity] = 6429
        [EquipmentRate] = 6430
        [EquipmentExtendedPrice] = 6431
        [EquipmentComments] = 6432
        [EquipmentDeposit] = 6433
        [MealName] = 6434
        [MealCount] = 6435
        [MealGuaranteeCount] = 6436
        [MealTime] = 6437
        [MealRate] = 6438
        [MealComments] = 6439
        [ConfigOptions] = 6440
        [ConfigCode] = 6441
        [ConfigMinCapacity] = 6442
        [ConfigMaxCapacity] = 6443
        [ConfigSetupHours] = 6444
        [ConfigTeardownHours] = 6445
        [FeatureName] = 6446
        [FeatureCode] = 6447
        [FeatureQuantity] = 6448
        [FeatureDescription] = 6449
        [FeatureComments] = 6450
        [FeatureIsPortable] = 6451
        [FeatureIsDefault] = 6452
        [FeatureSortOrder] = 6453
        [FeatureCategory] = 6454
        [BookingStartDateTime] = 6455
        [ReservationDateStart] = 6456
        [ReservationTimeStart] = 6457
        [ReservationDateEnd] = 6458
        [ReservationTimeEnd] = 6459
        [Duration] = 6460
        [Description] = 6461
        [ConfirmationNumber] = 6462
        [ChangeCounter] = 6463
        [ModifiedBy] = 6464
        [DateAdded] = 6465
        [DateModified] = 6466
        [FunctionTypeId] = 6467
        [FunctionType] = 6468
        [ExcludeComponents] = 6469
        [BillingAddress] = 6470
        [ReservationAddress] = 6471
        [ReservationAddressPrimaryPhone] = 6472
        [BillingPhone] = 6473
        [ReservationPurpose] = 6474
        [Budget] = 6475
        [ArrivalDate] = 6476
        [ArrivalTime] = 6477
        [BookingTimeEnd] = 6478
        [EventDateStart] = 6479
        [EventTimeStart] = 6480
        [EventDateEnd] = 6481
        [EventTimeEnd] = 6482
        [BookingDescription] = 6483
        [TempRoomDescription] = 6484
        [Capacity] = 6485
        [ExcludeComponentRates] = 6486
        [ClassificationName] = 6487
        [TranslatedTempRoom] = 6488
        [ServiceOrderDateStart] = 6489
        [ServiceOrderDateEnd] = 6490
        [ServiceOrderDuration] = 6491
        [ServiceOrderConfirmed] = 6492
        [ServiceOrderType] = 6493
        [Charge] = 6494
        [ServiceDescription] = 6495
        [ServiceDescription2] = 6496
        [BillingDescription] = 6497
        [TrailingSymbol] = 6498
        [ReservationAmount] = 6499
        [BillingArrivalTotals] = 6500
        [BillingArrivalSubtotals] = 6501
        [TranslatedService] = 6502
        [CalculatedReservationDiscountText] = 6503
        [SpecialRate] = 6504
        [ProfitCenter] = 6505
        [DateFrom] = 6506
        [DateTo] = 6507
        [BURCodeHeader] = 6508
        [AcademicYear] = 6509
        [AnalysisID] = 6510
        [FMSCode] = 6511
        [FacultyName] = 6513
        [EstimatedCapacity] = 6514
        [ActualCapacity] = 6515
        [LoadRatio] = 6516
        [MeetingPattern] = 6517
        [SectionNumberComboTest] = 6519
        [PublishInSISRoomName] = 6520
        [DurationDates] = 6521
        [CourseSeatType] = 6522
        [CourseNumberTitle] = 6523
        [CourseMeetingStatus] = 6524
        [CampusCode] = 6525
        [SortBySectionOrder] = 6526
        [GroupByMainKey] = 6527
        [SeatsRequested] = 6528
        [RoomsRequested] = 6529
        [HoursPerWeek] = 6541
        [CourseDatesType] = 6542
        [DatesIgnoreCrossListing] = 6543
        [CourseDatesScheduleTypeName] = 6544
        [Room2] = 6545
        [RoomCategoryGroup] = 6546
        [ParentCrossListRoom] = 6547
        [ParentCrossListBuilding] = 6548
        [ParentCrossListRoomCategoryGroup] = 6549
        [CrossListCourseSubject] = 6550
        [CrossListCourseNumber] = 6551
        [CrossListCourseFullTitle] = 6552
        [CrossListRoom] = 6553
        [CrossListBuilding] = 6554
        [CrossListRoomCategoryGroup] = 6555
        [DatesRoomCapacity] = 6556
        [DatesRoomSetupType] = 6557
        [CrossListDates] = 6558
        [StartEndDatesParentID] = 6559
        [CourseDateTitle] = 6560
        [FilterServiceDetailBillingReferenceDescription] = 6561
        [FilterServiceDetailBillingReferenceNotes] = 6562
        [PONumberDescription] = 6563
        [PONumberNotes] = 6564
        [TransactionSymbol] = 6565
        [PaymentPrereceiptNumber] = 6566
        [LastPrereceiptNumber] = 6567
        [Course_Lookup] = 6568
        [Notes] = 6569
        [TermComboTest] = 6570
        [CreditType] = 6571
        [Lookup] = 6572
        [BillingCredits] = 6573
        [BillingCreditsPER] = 6574
        [BillingCreditsNR] = 6575
        [BillingDebits] = 6576
        [Subject_Lookup] = 6577
        [OutlookDateTime] = 6578
        [CatalogDateCreated] = 6579
        [UserDateCreated] = 6580
        [UserDateModified] = 6581
        [DateArchived] = 6582
        [DateDeleted] = 6583
        [DateEmailSent] = 6584
        [OutlookStatusStartDate] = 6585
        [OutlookStatusEndDate] = 6586
        [OrderBillingCreditDateTime] = 6587
        [OrderBillingDebitDateTime] = 6588
        [OrderBillingExpirationDate] = 6589
        [BillingPayPeriodDate] = 6590
        [OrderDateUpdated] = 6591
        [ReservationDefaultStartDateTime] = 6592
        [ReservationDefaultEndDateTime] = 6593
        [RoomReviewReservationDateTime] = 6594
        [RoomReviewSetupDateTime] = 6595
        [ReservationProgressPercent] = 6596
        [BillingPayPeriodPercent] = 6597
        [OrderBillingDiscountPercent] = 6598
        [OrderBillingUnitCost] = 6599
        [OrderBillingTotalCost] = 6600
        [ChargeBillingRate] = 6601
        [ChargeBillingExtendedCost] = 6602
        [EquipmentCost] = 6603
        [EquipmentReplacementCost] = 6604
        [ReservationOriginalCost] = 6605
        [ReservationNewCost] = 6606
        [OrderBookingOriginalCost] = 6607
        [OrderBookingNewCost] = 6608
        [OrderBuildingOriginalItemCost] = 6609
        [OrderBuildingNewItemCost] = 6610
        [ReservationFinalCost] = 6611
        [CampusBillingRate] = 6612
        [CampusBillingQuantity] = 6613
        [ItemType] = [Category]
        [Hours] = 6618
        [NumAttendees] = [ServiceOrderGuaranteedCount]
        [DefaultBuilding] = 6622
        [DefaultRoom] = 6623
        [CategoryID] = 6624
        [EventTypeID] = 6625
        [RoomGroupID] = 6626
        [Course_OverrideCrosslisting] = 6627
        [CourseGroup] = 6628
        [CourseDates_Dates] = 6629
        [GLDistribution_Amount] = 6631
        [CheckNo] = 6632
        [ChargeCode] = 6633
        [BookingDefinedUDF] = 6634
        [CCUDF] = 6635
        [CCDefinedUDF] = 6636
        [ChargeCodeDefinedUDF] = 6637
        [ReservationDefinedUDF] = 6638
        [TimeEventStart] = 6639
        [TimeEventEnd] = 6640
        [TimeBookingStart] = 6641
        [TimeBookingEnd] = 6642
        [EstimatedCount] = 6643
        [ActualCount] = 6644
        [SetupMinutes] = 6645
        [TeardownMinutes] = 6646
        [BookingCloseTime] = 6647
        [BookingSequence] = 6648
        [BookingGMTStart] = 6649
        [BookingGMTEnd] = 6650
        [BookingRate] = 6651
        [BookingDuration] = 6652
        [BookingTotal] = 6653
        [BookingOccurrenceID] = 6654
        [BookingPrice] = 6655
        [BookingVip] = 6656
        [BookingCheckInTime] = 6657
        [BookingCheckOutTime] = 6658
        [BookingRequestedRoom] = 6659
        [BookingShareable] = 6660
        [BookingAttendanceTotal] = 6661
        [BookingDisplayName] = 6662
        [BookingAdjustedRate] = 6663
        [BookingCancelled] = 6664
        [BookingSetupTimeZone] = 6665
        [BookingTeardownTimeZone] = 6666
        [BookingIsPrivate] = 6667
        [BookingContact] = 6668
        [ReservationContactName] = 6669
        [ReservationCustomerReference] = 6670
        [ReservationAuthorization] = 6671
        [ReservationTotal] = 6672
        [ReservationStartDate] = 6673
        [ReservationEndDate] = 6674
        [ReservationBookingCount] = 6675
        [ReservationEstimatedAttendance] = 6676
        [ReservationNotes] = 6677
        [ReservationExternalReference] = 6678
        [ReservationCancelDate] = 6679
        [ReservationCancelNotes] = 6680
        [ReservationDiscount] = 6681
        [ReservationTaxExempt] = 6682
        [ReservationDeposit] = 6683
        [ReservationSubtotal] = 6684
        [ReservationTax] = 6685
        [ReservationBalanceDue] = 6686
        [ReservationPaidAmount] = 6687
        [ReservationBilledAmount] = 6688
        [ReservationIsVip] = 6689
        [ReservationHasAttachments] = 6690
        [ReservationCreatedVia] = 6691
        [ReservationConfirmationSent] = 6692
        [ReservationApproved] = 6693
        [CheckInDate] = 6694
        [CheckInBy] = 6695
        [CheckOutDate] = 6696
        [CheckOutBy] = 6697
        [GroupContactName] = 6698
        [GroupContactPhone] = 6699
        [GroupContactFax] = 6700
        [GroupContactEmail] = 6701
        [GroupContactCell] = 6702
        [GroupContactExternalReference] = 6703
        [RecurrenceDescription] = 6704
        [GroupSalesperson] = 6705
        [GroupContactType] = 6706
        [GroupContactTypeDescription] = 6707
        [BookingNotes] = 6708
        [Template] = 6709
        [RoomSquareFeet] = 6710
        [RoomDateAdded] = 6711
        [RoomDateChanged] = 6712
        [RoomWebImage] = 6713
        [RoomDisplayName] = 6714
        [RoomMaxCapacity] = 6715
        [RoomMinCapacity] = 6716
        [GroupContactIsActive] = 6717
        [Region] = 6718
        [RegionCode] = 6719
        [RegionDescription] = 6720
        [RegionNotes] = 6721
        [RegionIsActive] = 6722
        [RegionDateAdded] = 6723
        [RegionDateChanged] = 6724
        [RegionExternalReference] = 6725
        [CancelReason] = 6726
        [VipType] = 6727
        [Terms] = 6728
        [Language] = 6729
        [TaxSchedule] = 6730
        [DocumentName] = 6731
        [DocumentDescription] = 6732
        [GroupTerritory] = 6733
        [GroupContactUDF] = 6734
        [ContractNumber] = 6735
        [ContractDate] = 6736
        [ContractAmount] = 6737
        [ContractDueDate] = 6738
        [ContractSignedDate] = 6739
        [ContractNotes] = 6740
        [ContractStatus] = 6741
        [ContractReturned] = 6742
        [ContractType] = 6743
        [PaymentReference] = 6744
        [PaymentNotes] = 6745
        [PaymentCardHolder] = 6746
        [PaymentAuthorization] = 6747
        [PaymentReceivedBy] = 6748
        [PaymentIsRefund] = 6749
        [ResourcePrice] = 6750
        [ResourceTotal] = 6751
        [ResourceNotes] = 6752
        [ResourceStartTime] = 6753
        [ResourceEndTime] = 6754
        [ResourceIsActive] = 6755
        [AttendeeName] = 6756
        [AttendeeEmail] = 6757
        [AttendeePhone] = 6758
        [AttendeeCompany] = 6759
        [AttendeeTitle] = 6760
        [AttendeeStatus] = 6761
        [ServiceOrderStartTime] = 6762
        [ServiceOrderEndTime] = 6763
        [ServiceOrderNotes] = 6764
        [ServiceOrderQuantity] = 6765
        [ServiceOrderTotal] = 6766
        [ChargeDescription] = 6767
        [ChargeQuantity] = 6768
        [ChargeAmount] = 6769
        [ChargeNotes] = 6770
        [ChargeDate] = 6771
        [RoomSetupCapacity] = 6772
        [RoomSetupMinCapacity] = 6773
        [RoomSetupSetupMinutes] = 6774
        [RoomSetupTeardownMinutes] = 6775
        [RoomSetupNotes] = 6776
        [RoomSetupDescription] = 6777
        [RoomSetupIsDefault] = 6778
        [RoomSetupIsActive] = 6779
        [AcademicStatus] = [BookingStatus]
        [AcademicBlackout] = [CampusCourseDatesIgnoreExcludedDates]
        [BillingFromTime] = 6785
        [BillingType] = [TransactionType]
        [BillingProcessFlag] = [TransactionVoid]
        [BillingXRefID] = [DepartmentID]
        [ServiceOrderBy] = 6789
        [ServiceOrderAmount] = 6790
        [ServiceOrderStationCode] = 6791
        [BillingCount] = [ServiceOrderGuaranteedCount]
        [CustomerContactPhone] = [ReservationPhone]
        [CustomerContactEmail] = [ReservationEmailAddress]
        [ReservationLastUpdated] = [ReservationDateChanged]
        [ExternalReference] = 6803
        [CheckIn] = 6808
        [UD1_List] = 6809
        [UD2_List] = 6810
        [UD3_List] = 6811
        [UD4_List] = 6812
        [UD5_List] = 6813
        [UD6_List] = 6814
        [UD7_List] = 6815
        [UD8_List] = 6816
        [BILL_STATUS_BILLING] = 6820
        [BILL_CATEG_BILLING] = 6821
        [BILL_TYPE_BILLING] = 6822
        [BILL_LAST_UPDATED] = 6823
        [BILL_NO_ANY] = 6824
        [BILL_NO_RES_ONLY] = 6825
        [BILL_REF_NO_ANY] = 6826
        [BILL_REF_NO_RES_ONLY] = 6827
        [BILL_ADJ_ANY] = 6828
        [BILL_ADJ_RES_ONLY] = 6829
        [BILL_PMT_ANY] = 6830
        [BILL_PMT_RES_ONLY] = 6831
        [BILL_ITEM] = 6832
        [INVOICE_NO] = 6833
        [INVOICE_REF_NO] = 6834
        [BILL_PROVISIONALITY] = 6835
        [PAYMENT_NO_RESTYPE] = 6836
        [PAYMENT_STATUS] = 6837
        [BILL_ITEM_CATEG] = 6838
        [BILL_ITEM_TYPE] = 6839
        [BILL_TAX_CODE] = 6840
        [BILL_REVENUE_CODE] = 6841
        [CASHIER_NAME] = 6842
        [BILLING_COMMENT] = 6843
        [BILL_OPER_ANY] = 6844
        [BILL_OPER_RES_ONLY] = 6845
        [FULL_NAME] = 6846
        [BILL_DATE] = 6847
        [BILLED_ON] = 6848
        [BILLING_UDF] = 6849
        [BILL_AMOUNT] = 6850
        [ActualHead] = 6851
        [ExpectedHead] = 6852
        [InsuranceLimit] = 6853
        [InsuredBy] = 6854
        [MaxTaxPercent] = 6855
        [MinTaxPercent] = 6856
        [ProfessionalOrganization] = 6857
        [ProfessionalTitle] = 6858
        [VendorCode] = 6859
        [DepositCharge] = 6860
        [DepositRule] = 6861
        [DepositType] = 6862
        [DepositPaymentDueDate] = 6863
        [DepositPercent] = 6864
        [DeadlineForPayment] = 6865
        [DeadlinePercent] = 6866
        [DepositDeadline] = 6867
        [CreditCardType] = 6868
        [BILLTO_ADDR1] = 6869
        [BILLTO_ADDR2] = 6870
        [BILLTO_ADDR3] = 6871
        [BILLTO_CITY] = 6872
        [BILLTO_STATE] = 6873
        [ADDR_BUS] = 6874
        [ADDR_BUS_LINE_1] = 6875
        [ADDR_BUS_LINE_2] = 6876
        [ADDR_BUS_LINE_3] = 6877
        [ADDR_BUS_CITY] = 6878
        [ADDR_BUS_POST_CODE] = 6879
        [ADDR_BUS_STATE] = 6880
        [ADDR_BUS_COUNTRY] = 6881
        [EMAIL] = 6882
        [KEYWORDS] = 6883
        [DIRECT_FAX] = 6884
        [DIRECT_PHONE] = 6885
        [COMPANY_NAME] = 6886
        [COMPANY_ID] = 6887
        [SBO_OWNER_ID] = 6888
        [ADDR_BUS_USER] = 6889
        [ADDR_BUS_COUNTY] = 6890
        [MOBILE_PHONE] = 6891
        [TOLL_FREE_PHONE] = 6892
        [GROUP_SOURCE_NAME] = 6893
        [SINGSDIV_CODE] = 6894
        [SINGSDIV_DESC] = 6895
        [CHAIN_CODE] = 6896
        [CHAIN_NAME] = 6897
        [CATEGGROUP_VALUE] = 6898
        [GROUP_SOURCE_CODE] = 6899
        [SINGSDIV_ID] = 6900
        [CHAIN_ID] = 6901
        [CATEGGROUP_CODE] = 6902
        [CATEGGROUP_DESC] = 6903
        [ACCT_STATUS] = 6904
        [ACCT_TYPE] = 6905
        [ACCT_RTG] = 6906
        [ACCT_CREDIT_STATUS] = 6907
        [ACCT_CREDIT_TURN_DOWN] = 6908
        [ACCT_CREDIT_TURN_DOWN_DATE] = 6909
        [ACCT_MANAGER] = 6910
        [ACCT_NUMBER] = 6911
        [ADDR_OVER] = 6912
        [ADDR_OVER_LINE_1] = 6913
        [ADDR_OVER_LINE_2] = 6914
        [ADDR_OVER_LINE_3] = 6915
        [ADDR_OVER_CITY] = 6916
        [ADDR_OVER_POST_CODE] = 6917
        [ADDR_OVER_COUNTRY] = 6918
        [ADDR_OVER_USER] = 6919
        [ADDR_OVER_STATE] = 6920
        [CONTACT_NAME] = 6921
        [CONTACT_USER] = 6922
        [DEFAULT_ADDR_ADDRESS_TYPE_1] = 6923
        [DEFAULT_ADDR_ADDRESS_TYPE_2] = 6924
        [DEFAULT_ADDR_LINE_1] = 6925
        [DEFAULT_ADDR_LINE_2] = 6926
        [DEFAULT_ADDR_LINE_3] = 6927
        [DEFAULT_ADDR_CITY] = 6928
        [DEFAULT_ADDR_COUNTRY] = 6929
        [DEFAULT_ADDR_EMAIL] = 6930
        [DEFAULT_ADDR_DIR_PHONE] = 6931
        [PARENT_GROUP_NAME] = 6932
        [COMPANYGROUP_TEXT01] = 6933
        [COMPANYGROUP_TEXT02] = 6934
        [COMPANYGROUP_TEXT03] = 6935
        [COMPANYGROUP_TEXT04] = 6936
        [COMPANYGROUP_TEXT05] = 6937
        [COMPANYGROUP_TEXT06] = 6938
        [COMPANYGROUP_TEXT07] = 6939
        [COMPANYGROUP_TEXT08] = 6940
        [COMPANYGROUP_TEXT09] = 6941
        [COMPANYGROUP_TEXT10] = 6942
        [COMPANYGROUP_NUMBER01] = 6943
        [COMPANYGROUP_NUMBER02] = 6944
        [COMPANYGROUP_NUMBER03] = 6945
        [COMPANYGROUP_NUMBER04] = 6946
        [COMPANYGROUP_NUMBER05] = 6947
        [GROUP_CREATED_ON] = 6948
        [GROUP_CREATED_BY] = 6949
        [GROUP_LAST_UPDATED] = 6950
        [GROUP_LAST_UPDATED_BY] = 6951
        [GROUP_NOTES] = 6952
        [WEB_SITE] = 6953
        [TAX_EXEMPT] = 6954
        [COMMISSIONABLE] = 6955
        [BookedCategoryId] = 6956
        [BookingTime] = 6957
        [UnitAdmin] = 6958
        [UnitContract] = 6959
        [ImportUnits] = 6960
        [AccountCodeSearch] = 6961
        [StaffSearch] = 6962
        [PromoSponsors] = 6963
        [InvitationGroup] = 6964
        [MeetingIRPClassification] = 6965
        [ReservationResourceSearch] = 6966
        [DomainUserResourceFilter] = 6967
        [AssociationEventCategory] = 6968
        [ConflictType] = 6969
        [DistributionsStatus] = 6970
        [EventReservationType] = 6971
        [EventCateringServiceCarts] = 6972
        [EventCateringServiceSupplies] = 6973
        [EventCateringServiceEquipment] = 6974
        [EventConferenceServiceSupplies] = 6975
        [EventConferenceServiceEquipment] = 6976
        [EventCleaningLinen] = 6977
        [Frequency] = 6978
        [Functions] = 6979
        [MarketingStatus] = 6980
        [MenuSystemType] = 6981
        [Organizations] = 6982
        [RecurrencePattern] = 6983
        [RecurringGroupType] = 6984
        [RequirementsStatus] = 6985
        [RequisitionStatus] = 6986
        [ResourceState] = 6987
        [RoomColor] = 6988
        [Setup] = 6989
        [SpaceTemplates] = 6990
        [SpecialCharacteristics] = 6991
        [Zipcode] = 6992
        [EventWorkOrderStatus] = 6993
        [EventWorkOrderResource] = 6994
        [EventWorkOrderResourceGroup] = 6995
        [EventWorkOrderResourceState] = 6996
        [EventWorkOrderRoom] = 6997
        [WorkOrderPriority] = 6998
        [WorkOrderStatus] = 6999
        [AlternatingPattern] = 7000
        [Week] = 7001
        [evReservation_ID_or_TELLERA_ID] = 7002
        [ev_Order_Num] = 7003
        [evRecurringNumber] = 7004
        [evLink_Count] = 7005
        [evBooking_ID] = 7006
        [evGroup_ID] = 7007
        [evOrganization_Account_Num] = 7008
        [evBooking_Date] = 7009
        [evReserved_Date] = 7010
        [evChanged_Date] = 7011
        [evCancel_Date] = 7012
        [evSetup_Count] = 7013
        [evHeadcount] = 7014
        [evGuaranteed_Count] = 7015
        [evActual_Count] = 7016
        [evAttendance] = 7017
        [evBooking_Start_Time] = 7018
        [evBooking_End_Time] = 7019
        [evEvent_Start_Time] = 7020
        [evEvent_End_Time] = 7021
        [evSetup_Time] = 7022
        [evTeardown_Time] = 7023
        [evBase_Start_Date] = 7024
        [evBase_End_Date] = 7025
        [evRecurring_Count] = 7026
        [evOccur_Start_Date] = 7027
        [evOccur_End_Date] = 7028
        [evOccur_Start_Time] = 7029
        [evOccur_End_Time] = 7030
        [evSection_Start_Date] = 7031
        [evSection_End_Date] = 7032
        [evSection_Capacity] = 7033
        [evEnrollment] = 7034
        [evMax_Enrollment] = 7035
        [evCharge_Amount] = 7036
        [evDiscount_Amount] = 7037
        [evTax_Amount] = 7038
        [evTotal_Amount] = 7039
        [evDeposit_Amount] = 7040
        [evBalance_Due] = 7041
        [evInvoice_Date] = 7042
        [evPayment_Date] = 7043
        [evBilled_Date] = 7044
        [evDue_Date] = 7045
        [evClosed_Date] = 7046
        [evPosted_Date] = 7047
        [evBase_Section_Name] = 7048
        [RestrictReservation] = 7049
        [LastUpdateDate] = 7050
        [CancelDate] = 7051
        [TermStartDate] = 7052
        [CourseStartDate] = 7053
        [CourseEndDate] = 7054
        [MeetingStartDate] = 7055
        [MeetingEndDate] = 7056
        [ReservationSetupTime] = 7057
        [ReservationTeardownTime] = 7058
        [ReservationLastUpdateTime] = 7059
        [TotalTime] = 7060
        [CourseStartTime] = 7061
        [CourseEndTime] = 7062
        [PercentUsed] = 7063
        [PercentEnrolled] = 7064
        [PercentCapacity] = 7065
        [AdjustmentRate] = 7066
        [AttendeeRate] = 7067
        [EstimatedCharge] = 7068
        [ActualCharge] = 7069
        [TotalCharge] = 7070
        [Deposit] = 7071
        [BudgetAmount] = 7072
        [ActualAmount] = 7073
        [ForecastAmount] = 7074
        [Revenue] = 7075
        [Attendees] = 7076
        [ActualAttendees] = 7077
        [TimeScheduled] = 7078
        [DurationTotalStartToEndTime] = 7079
        [DurationTotalSetupToTeardownTime] = 7080
        [DurationTotalTransactionsTime] = 7081
        [DurationTotalMeetingTime] = 7082
        [DurationTotalEventTime] = 7083
        [DurationTotalSetupTime] = 7084
        [DurationTotalTeardownTime] = 7085
        [TimeOpeningTime] = 7086
        [TimeStartTime] = 7087
        [TimeEndTime] = 7088
        [TimeClosingTime] = 7089
        [TimeTransactionStartTime] = 7090
        [TimeTransactionEndTime] = 7091
        [TimeTransactionStartTimeFiscalYear] = 7092
        [TimeTransactionEndTimeFiscalYear] = 7093
        [TimeTransactionEndTimeFiscalQuarter] = 7094
        [DurationTotalActualOccupancy] = 7095
        [DurationBTTBActualOccupancy] = 7096
        [DurationActualOccupancy] = 7097
        [DurationTotalTimeInUseByOthers] = 7098
        [DurationBTTBTimeInUseByOthers] = 7099
        [InvoiceApproved] = 7100
        [NoteCalAbbreviation_] = 7101
        [RoomCalAbbreviation_] = 7102
        [GroupTracking_] = 7103
        [SYTAREX_VideoBillingSubtotal_] = 7104
        [SYTAREX_AudioVisualBillingSubtotal_] = 7105
        [SYTAREX_LaborBillingSubtotal_] = 7106
        [SYTAREX_AddOnMiscBillingSubtotal_] = 7107
        [SYTAREX_SleepingRoomSubTotalTax1_] = 7108
        [SYTAREX_SleepingRoomSubTotalTax2_] = 7109
        [SYTAREX_SleepingRoomSubTotalTax3_] = 7110
        [SYTAREX_SleepingRoomSubTotalTax4_] = 7111
        [SYTAREX_MtgRoomTaxOnlyBilling_] = 7112
        [SYTAREX_AVTaxOnlyBilling_] = 7113
        [SYTAREX_LaborTaxOnlyBilling_] = 7114
        [SYTAREX_AddonMiscTaxOnlyBilling_] = 7115
        [SYTAREX_EventTotal_] = 7116
        [SYTAREX_LeadsBookedOnEventDate_] = 7117
        [SYTAREX_MtgRoomRevGoal_] = 7118
        [SYTAREX_MtgRoomCostGoal_] = 7119
        [SYTAREX_MtgRoomOrigRev_] = 7120
        [SYTAREX_MtgRoomOrigCost_] = 7121
        [SYTAREX_CateringHardRev_] = 7122
        [SYTAREX_CateringHardCost_] = 7123
        [SYTAREX_CateringSoftRev_] = 7124
        [SYTAREX_CateringSoftCost_] = 7125
        [SYTAREX_VideoHardRev_] = 7126
        [SYTAREX_VideoHardCost_] = 7127
        [SYTAREX_VideoSoftRev_] = 7128
        [SYTAREX_VideoSoftCost_] = 7129
        [SYTAREX_AVHardRev_] = 7130
        [SYTAREX_AVHardCost_] = 7131
        [SYTAREX_AVSoftRev_] = 7132
        [SYTAREX_AVSoftCost_] = 7133
        [SYTAREX_LaborHardRev_] = 7134
        [SYTAREX_LaborHardCost_] = 7135
        [SYTAREX_LaborSoftRev_] = 7136
        [SYTAREX_LaborSoftCost_] = 7137
        [SYTAREX_AddonMiscHardRev_] = 7138
        [SYTAREX_AddonMiscHardCost_] = 7139
        [SYTAREX_AddonMiscSoftRev_] = 7140
        [SYTAREX_AddonMiscSoftCost_] = 7141
        [SYTAREX_NumPattern_] = 7142
        [SYTAREX_NumRooms_] = 7143
        [SYTAREX_NumLeads_] = 7144
        [SYTAREX_NumSpecialRequirements_] = 7145
        [SYTAREX_NumAccountNotes_] = 7146
        [SYTAREX_NumBookingNotes_] = 7147
        [SYTAREX_NumROSNotes_] = 7148
        [SYTAREX_RoomSummaryText_] = 7149
        [SYTAREX_CreatedDate_] = 7150
        [SYTAREX_LastModifiedDate_] = 7151
        [SYTAREX_NumInvoices_] = 7152
        [SYTAREX_FunctionSpaceEventNotes_] = 7153
        [ARY_Compieted_] = 7154
        [ARY_CompletedUserID_] = 7155
        [ARY_CompletedDate_] = 7156
        [UserAccessProfile_Long_] = 7157
        [BLIReservationBookingStartTime] = 7158
        [BLICalendarDateTime] = 7159
        [TELLERARoomSeatID] = 7160
        [BLICourseLevel] = 7161
        [FirstNonReservationField] = 7162
        [CourseDescription] = 7163
        [CourseCredits] = 7164
        [SectionEndDate] = 7165
        [InstructorName] = 7166
        [InstructorEmailAddress] = 7167
        [CourseDepartment] = 7168
        [MeetingDays] = 7169
        [MeetingEndTime] = 7170
        [SectionEnrollment] = 7172
        [SectionStatus] = 7173
        [SectionComments] = 7174
        [CrossListedCode] = 7175
        [CrossListedEnrollment] = 7176
        [BookingWebUserName] = 7177
        [ReservationWebUserName] = 7178
        [BillingAmount] = 7179
        [BillingDate] = 7180
        [InvoiceTotal] = 7181
        [InvoicePaymentDate] = 7182
        [GroupChangedDate] = 7183
        [ResourceGroupID] = 7184
        [ResourceGroupPostalCode] = 7185
        [ResourceGroupNotes] = 7186
        [ResourceGroupContactName] = 7187
        [ResourceGroupChangedDate] = 7188
        [ResourceGroupStatus] = 7189
        [ResourceGroupTotal] = 7190
        [ReservationAttributeCategory] = 7191
        [ResourceGroupResources] = 7192
        [RoomAttributes] = 7193
        [ReservationResources] = 7194
        [Filter_Code] = 7195
        [EventResources] = 7196
        [CategoryGroup] = 7197
        [CategoryServices] = 7198
        [CategoryState] = 7199
        [EventRoom] = 7200
        [ServiceRoom] = 7201
        [CampusRoomType] = 7202
        [Selection] = 7203
        [CampusRoom] = 7204
        [CampusBuildingRoom] = 7205
        [CampusAreaRoom] = 7206
        [BookingPermissionStatus] = 7207
        [BookingGroup] = 7208
        [EventCoordinator] = 7209
        [WebTemplate] = 7210
        [RatePlan] = 7211
        [SalesCategory] = 7212
        [SalesPerson] = 7213
        [BookingEntryMethod] = 7214
        [BookingDayOfWeek] = 7215
        [CourseDayOfWeek] = 7216
        [RoomPrintOnCalendar] = 7217
        [RoomConflictCheck] = 7218
        [ReservationAttachmentPublic] = 7219
        [BookingAttachmentPublic] = 7220
        [GroupAutoApprove] = 7221
        [GroupPortalAccess] = 7222
        [TransactionPosted] = 7223
        [GroupAttachmentPublic] = 7224
        [GroupAttachmentPrintable] = 7225
        [CourseScheduled] = 7227
        [CourseCancelled] = 7228
        [CourseRequiresAV] = 7229
        [CourseLab] = 7230
        [CourseOnline] = 7231
        [CourseHonors] = 7232
        [CourseFinalExam] = 7233
        [CampusRoomActive] = 7234
        [CampusRoomShared] = 7235
        [CourseDatesCancelled] = 7236
        [CourseDatesOverride] = 7237
        [CoursePreferenceRequired] = 7238
        [CoursePreferenceMet] = 7239
        [CourseAssigned] = 7240
        [CourseMeetingPatternChanged] = 7241
        [SpaceItemAssigned] = 7242
        [SpaceItemLocked] = 7243
        [SpaceItemConflict] = 7244
        [SpaceItemCrossListed] = 7245
        [SpaceItemHonored] = 7246
        [SpaceItemPublished] = 7247
        [ReservationReminderUser] = 7248
        [BookingReminderUser] = 7249
        [ServiceOrderReminderUser] = 7250
        [GroupReminderUser] = 7251
        [DepositTransactionType] = 7252
        [CancellationReason] = 7253
        [AccountCode] = 7254
        [BookingDetailAccountCode] = 7255
        [Features] = 7256
        [CategoryContact] = 7257
        [CategoryRoom] = 7258
        [CategoryXfer] = 7259
        [EventXfer] = 7260
        [RecordState] = 7261
        [CampusUnit] = 7263
        [CampusEventCoordinator] = 7264
        [CampusSubject] = 7265
        [CampusBuilding] = 7266
        [SpaceViewArea] = 7267
        [CampusView] = 7268
        [CampusSpaceViewRoomType] = 7269
        [CampusFeature] = 7270
        [CourseType] = 7271
        [BookingStarts] = [BookingDate]
        [RoomLayout_Tiers_Name] = 7273
        [GroupStyles_Name] = 7274
        [ReservationStates_Name] = 7275
        [BENutritionalValues_Name] = 7276
        [ReservationDates_StartDate] = 7277
        [Groups_Name] = 7278
        [Groups_BillingReference] = 7279
        [Contacts_Name] = 7280
        [EventTypes_Name] = 7281
        [BookingDetails_ResourceName] = 7282
        [BookingDetails_ResourceAccount_Name] = 7283
        [BEAccount_Name] = 7284
        [BEResourceStatus_Name] = 7285
        [BEResourceServices_ServiceName] = 7286
        [BEResourceServices_ServiceCode_ComboList] = 7287
        [BEInvoices_Number] = 7288
        [BEInvoices_Total] = 7289
        [AcademicTerms_Name] = 7290
        [Courses_Credits] = 7291
        [Courses_Enrollment] = 7292
        [CourseSections_Number] = 7293
        [CourseSections_Notes] = 7294
        [Instructors_Name] = 7295
        [Instructors_Notes] = 7296
        [CourseMeetings_StartDate] = 7297
        [CourseMeetings_Notes] = 7298
        [CourseMeetingTypes_Name] = 7299
        [CourseMeetingPatterns_Days] = 7300
        [CourseSubjects_Name] = 7301
        [CourseDetails_Name] = 7302
        [CourseDetails_Notes] = 7303
        [CourseOccurrences_Date] = 7304
        [CourseRequirements_Name] = 7305
        [CourseRequirements_Notes] = 7306
        [CourseCampuses_Name] = 7307
        [CourseBuildings_Name] = 7308
        [ReservationScheduleGroups_GroupName] = 7309
        [BookingDetailVirtualMeetingCode_ComboListText] = 7310
        [ReservationScheduleDates_CalendarItem] = 7311
        [DepartmentSearch] = 7312
        [ReservationUDFCharge] = 7313
        [ReservationUDFControl] = 7314
        [BuildingAbbreviation] = [BuildingCode]
        [BookingStatusColor] = 7316
        [AreaDescription] = 7317
        [AreaManager] = 7318
        [BuildingAddress1] = 7319
        [BuildingAddress2] = 7320
        [BuildingCity] = 7321
        [BuildingState] = 7322
        [BuildingZipCode] = 7323
        [BuildingCountry] = 7324
        [BuildingPhone] = 7325
        [BuildingWebSite] = 7326
        [BuildingHours] = 7327
        [BuildingContact] = 7328
        [BuildingEmail] = 7329
        [BuildingLatitude] = 7330
        [BuildingLongitude] = 7331
        [BuildingOpenTime] = 7332
        [BuildingCloseTime] = 7333
        [BookingDateEnd] = 7334
        [ReservationStatusType] = 7335
        [BookingStatusType] = 7336
        [BookingStatusDescription] = 7337
        [BookingStatusCode] = 7338
        [BookingStatusIsCancel] = 7339
        [BookingStatusIsCrossover] = 7340
        [BookingStatusIsDefault] = 7341
        [BookingStatusIsActive] = 7342
        [BookingStatusSortOrder] = 7343
        [BookingStatusDisplayOnWeb] = 7344
        [BookingStatusIsConflict] = 7345
        [BookingStatusIsTentative] = 7346
        [BookingStatusIsInfo] = 7347
        [BookingStatusIsWaitList] = 7348
        [BuildingSortOrder] = 7349
        [BuildingStatus] = 7350
        [BuildingCampus] = 7351
        [BuildingCampusCode] = 7352
        [BuildingIsResidential] = 7353
        [BuildingCapacity] = 7354
        [FloorCode] = 7355
        [FloorSortOrder] = 7356
        [FloorLevel] = 7357
        [FloorDisplay] = 7358
        [BuildingRegion] = 7359
        [AreaCode] = 7360
        [ReservationStatusFlag] = 7361
        [ServiceOrderCategoryGroup] = 7362
        [Service] = 7363
        [Build] = 7364
        [BookingDateRange] = 7365
        [WebUserEmail] = 7366
        [WebUserPhone] = 7367
        [WebUserFax] = 7368
        [WebUserNetworkID] = 7369
        [WebUserAddress1] = 7370
        [WebUserAddress2] = 7371
        [WebUserCity] = 7372
        [WebUserState] = 7373
        [WebUserZipCode] = 7374
        [WebUserCountry] = 7375
        [WebUserExternalReference] = 7376
        [WebUserTimeZone] = 7377
        [WebUserIsActive] = 7378
        [WebUserDateAdded] = 7379
        [WebUserDateChanged] = 7380
        [WebUserLastLogin] = 7381
        [WebUserFirstName] = 7382
        [WebUserLastName] = 7383
        [WebUserTitle] = 7384
        [WebUserDepartmentName] = 7385
        [WebUserDepartmentCode] = 7386
        [WebUserDepartmentPhone] = 7387
        [WebUserDepartmentFax] = 7388
        [WebUserDepartmentEmail] = 7389
        [WebUserDepartmentAddress1] = 7390
        [WebUserDepartmentAddress2] = 7391
        [WebUserDepartmentCity] = 7392
        [WebUserDepartmentState] = 7393
        [WebUserDepartmentZipCode] = 7394
        [WebUserDepartmentCountry] = 7395
        [WebUserDepartmentExternalReference] = 7396
        [WebUserDepartmentNotes] = 7397
        [WebUserDepartmentIsActive] = 7398
        [WebUserTemplate] = 7399
        [WebUserTemplateDescription] = 7400
        [WebUserTemplateID] = 7401
        [WebUserTemplateIsActive] = 7402
        [WebUserTemplateDateAdded] = 7403
        [WebUserTemplateDateChanged] = 7404
        [WebUserTemplateNotes] = 7405
        [WebUserStatus] = 7406
        [RoomTypeCategory] = 7407
        [RoomTypeGroup] = 7408
        [BuildingFax] = 7409
        [BuildingDateAdded] = 7410
        [BuildingDateChanged] = 7411
        [BuildingIsActive] = 7412
        [FloorPlan] = 7413
        [AreaType] = 7414
        [RoomTypeDescription] = 7415
        [WebUserUDF] = 7416
        [RoomFeatureQuantity] = 7417
        [RoomFeatureNotes] = 7418
        [RoomFeatureIsActive] = 7419
        [RoomFeatureCode] = 7420
        [TransactionDateEnd] = [TransactionDueDate]
        [TransactionDateStartTime] = [BillingFromTime]
        [WebUserAccessProfile_] = 7424
        [RoomFeatureCategory] = 7425
        [DepartmentRoomFeatures] = 7426
        [DepartmentAttributes] = 7427
        [BuildingActive] = 7428
        ' Further names BrowseField.FieldDefinitions.vb uses.
        [AccountNo] = 7429
        [ActivityTimeEnd]
        [ActivityTimeStart]
        [AddressLine1]
        [AddressLine2]
        [AttendeeCompanyName]
        [AttendeeNotes]
        [AttendeeVisitor]
        [AvailableToAcademicUnits]
        [BFEndTime]
        [BFEventName]
        [BFGroup]
        [BFGroupType]
        [BFRoom]
        [BFStartTime]
        [BillTo] = [GroupName]
        [BillToContact] = 7445
        [BillToGroup]
        [BookingCommitInventory]
        [BookingDetailCurrency]
        [BookingDetailReviewed]
        [BookingDetailState]
        [BookingDetailsExist]
        [BookingFirstBooking]
        [BookingLastBooking]
        [BookingRoomAccount]
        [BookingRoomFeature]
        [BookingStatusReconfirmDate]
        [CampusAddedBy]
        [CampusChangedBy]
        [CampusCourseType]
        [CampusDateAdded]
        [CampusDateChanged]
        [CampusDatesState]
        [CampusDayNames]
        [CampusDays_DN]
        [CampusEndDate]
        [CampusEndTime]
        [CampusFriday_DN]
        [CampusInstructor_DN]
        [CampusLocation]
        [CampusLocationType]
        [CampusMonday_DN]
        [CampusNotes]
        [CampusRequirementArea_DN]
        [CampusRequirementBuilding]
        [CampusRequirementBuilding_DN]
        [CampusRequirementFeature_DN]
        [CampusRequirementNotes]
        [CampusRequirementRoom]
        [CampusRequirementRoomType]
        [CampusRequirementRoomType_DN]
        [CampusRequirementRoom_DN]
        [CampusRequirementView]
        [CampusReservationID]
        [CampusSameRoomSet]
        [CampusSameRoomSetDesc]
        [CampusSaturday_DN]
        [CampusStartDate]
        [CampusStartTime]
        [CampusState]
        [CampusSubject_DN]
        [CampusTermDomainTermID]
        [CampusThursday_DN]
        [CampusTuesday_DN]
        [CampusUnitSecurity]
        [CampusUnit_DN]
        [CampusWednesday_DN]
        [CancelBy]
        [CancelReasonText]
        [CheckNumber]
        [City]
        [ConferenceCall]
        [ContactPhone1]
        [ContactPhone2]
        [Country]
        [DayOfTheWeek]
        [DefaultContactName]
        [DefaultContactPhone1]
        [DefaultContactPhone2]
        [DefineContact]
        [DistributionAmount]
        [EmailAddress]
        [Fax]
        [FinalExamLoadFactor_DN]
        [FinalExamLocation_DN]
        [FinalExamNotRequired_DN]
        [FirstContactAddress1]
        [FirstContactAddress2]
        [FirstContactCity]
        [FirstContactCountry]
        [FirstContactNotes]
        [FirstContactState]
        [FirstContactZipCode]
        [GCActive]
        [GCAddedBy]
        [GCChangedBy]
        [GCContact]
        [GCDateAdded]
        [GCDateChanged]
        [GCExternalReference]
        [GCTitle]
        [GroupDefineContact]
        [GroupPaymentType]
        [GroupPricingPlan]
        [GroupStatusID]
        [GroupStatusPIC]
        [ItemAmountCharged]
        [ItemFullDayPrice]
        [ItemHalfDayPrice]
        [ItemID]
        [ItemMaximumCharge]
        [ItemMinimumCharge]
        [ItemResource]
        [ItemTotalCharge]
        [ItemUnitPrice]
        [ItemsExist]
        [MeetingInvitation]
        [MonthAndYear]
        [NoRoomRequired]
        [OrderAccount]
        [OrderAccountNo]
        [Phone]
        [PricingPlan]
        [PublishInSIS]
        [ReservationEverydayProcessTemplate]
        [ReservationEverydayUser]
        [ReservationEverydayUserEmailAddress]
        [ReservationServiceOrdersExist]
        [RoomDisplayToEverydayUsers]
        [RoomNumberOfCards]
        [SODActualCount]
        [SODAddedBy]
        [SODCAddedBy]
        [SODCChangedBy]
        [SODCDateAdded]
        [SODCDateChanged]
        [SODCNotes]
        [SODCType]
        [SODChangedBy]
        [SODDateAdded]
        [SODDateChanged]
        [SODEndTime]
        [SODEstimatedCount]
        [SODIAddedBy]
        [SODIChangedBy]
        [SODIDateAdded]
        [SODIDateChanged]
        [SODRAddedBy]
        [SODRChangedBy]
        [SODRDateAdded]
        [SODRDateChanged]
        [SODRDateCompleted]
        [SODRDateDue]
        [SODRNotes]
        [SODRResponsibleUser]
        [SODRType]
        [SODStartTime]
        [SODStateColor]
        [SharesSpace]
        [SharesSpaceParent]
        [Source]
        [SpecialExamDate_DN]
        [SpecialExamEndTime_DN]
        [SpecialExamStartTime_DN]
        [SpecialExam_DN]
        [State]
        [TermDomainID]
        [TimeBlockViolation]
        [TotalBookingActualAttendance]
        [TotalBookingDetailActualCount]
        [TotalBookingDetailDiscount]
        [TotalBookingDetailEstimatedCount]
        [TotalBookingDetailGrossSales]
        [TotalBookingDetailGuaranteedCount]
        [TotalBookingDetailItemQuantity]
        [TotalBookingDetailSales]
        [TotalCampusNumberOfBookings]
        [TotalEventHours]
        [TotalNumberOfBookingDetails]
        [TotalReservationActualAttendance]
        [TotalReservationEstimatedAttendance]
        [TotalReservedHours]
        [TransactionDepartment] = [Department]
        [TransactionDescription] = 7613
        [TransactionStatus] = [TransactionVoid]
        [WebURL] = 7615
        ' Names frmGroupBrowse uses for the group and contact fields above.
        [GroupTypeOfGroup] = [BFGroupType]
        [AddressTitle] = [AddressLine1]
        [CityName] = [City]
        [Abbreviation] = [State]
        [GroupDefaultPhone1] = [Phone]
        [SalespersonInitials] = [GroupSalesperson]
        [EventCoordinatorInitials] = [GroupEventCoordinator]
        [LastName] = [GCContact]
        [FirstName] = [GCContact]
        [GroupMAPName] = [GroupPricingPlan]
        [GroupMAPID] = [GroupBrowseRatePlanID]
        [GROUP_SALESPERSON_ID] = [GroupSalesperson]
        [GROUP_CONTACT_NAME] = [GCContact]
        [GROUP_CONTACT_EMAIL_ADDRESS] = [ContactEmailAddress]
        [GROUP_CONTACT_CITY] = [FirstContactCity]
        [GROUP_CONTACT_STATE] = [FirstContactState]
        [GROUP_CONTACT_PHONE] = [ContactPhone1]
        [GROUP_GROUPFORM] = [GroupID]
        ' Names the quick filter and the service-order browse use for fields SetField handles.
        [EventName] = [BFEventName]
        [ResourceName] = [ItemResource]
        [AcademicStartingDate] = [CampusStartDate]
        [CategoryName] = [Category]
        [BillingAssignedTo] = [TransactionDepartment]
        [DayAliasSun] = [CampusDays_DN]
        [DayAliasMon] = [CampusMonday_DN]
        [DayAliasTues] = [CampusTuesday_DN]
        [DayAliasWed] = [CampusWednesday_DN]
        [DayAliasThurs] = [CampusThursday_DN]
        [DayAliasFri] = [CampusFriday_DN]
        [DayAliasSat] = [CampusSaturday_DN]
        [Unit_ID] = [CampusUnit_DN]
        [Subject_ID] = [CampusSubject]
        [AcademicInstructorName] = [CampusInstructor_DN]
        [Instructor_ID] = [CampusInstructor_DN]
        [Published] = [CampusState]
        [AcademicCourseSecName] = [CampusSubject_DN]
        [AcademicDayPattern] = [CampusDayNames]
        [AcademicCourseDateStartTime] = [CampusStartTime]
        [AcademicCourseDateEndTime] = [CampusEndTime]
        [AcademicCustomerName] = [BFGroup]
        [AcademicCourseStartDate] = [CampusStartDate]
        [AcademicCourseEndDate] = [CampusEndDate]
        [AcademicCancelReason] = [CancelReason]
        [AcademicCreationDate] = [DateAdded]
        [AcademicPoolNumbers] = [CampusRequirementRoom]
        [DayAliasDescription] = [CourseDayOfWeek]
        [AcademicCancelReasonComment] = [CancelReasonText]
        [AcademicBlackoutDescription] = [CampusRequirementNotes]
        [AcademicCancellationBy] = [CancelBy]
        [GroupStartDate] = [GroupDateAdded]
        [GroupEndDate] = [GroupDateChanged]
        [ContractID] = [GroupBillingReference]
        [SourceList] = [GroupSalesCategory]
        ' Names the query builder, Analyze and the Dashboard use.
        [evDay_Term_Begin] = [CampusMonday_DN]
        [evDay_Term_End] = [CampusTuesday_DN]
        [evDay_2nd_Term_Begin] = [CampusWednesday_DN]
        [evDay_2nd_Term_End] = [CampusThursday_DN]
        [evDay_3rd_Term_Begin] = [CampusFriday_DN]
        [evDay_3rd_Term_End] = [CampusSaturday_DN]
        [evDay_Session_Term_Year] = [CampusDays_DN]
        [AcademicTerm] = [CampusTermDomainTermID]
        [btRoomSecurityGroupValuesCoursesTerm] = [CampusTermDomainTermID]
        [Domain] = [TermDomainID]
        [AcademicDomain] = [TermDomainID]
        [Number] = [ItemID]
        [ItemCode] = [ItemResource]
        [UnitPrice] = [ItemUnitPrice]
        [ExtendedPrice] = [ItemAmountCharged]
        [NumExpectedAttendees] = [SODEstimatedCount]
        [NumActualAttendees] = [SODActualCount]
        [CreationDateTime] = [SODIDateAdded]
        [ReservationEndDateTime] = [BookingEnds]
        [ReservationStartDateTime] = [BookingDate]
        [HistoryReservationStart] = [BookingDate]
    End Enum

    ''' <summary>
    ''' Reservation, Billing, Group and Academic each have a BrowseTable enum of that name; Sales
    ''' has none.
    ''' </summary>
    Public Enum BrowseMode
        Reservation
        Billing
        Group
        Sales
        Academic
        ' Names the other parts use for these values.
        [RecursiveBooking] = 5
        [WorkOrders] = 6
        [Employees] = 8
        [Locations] = 9
        [History] = 10
        [ResourceGroup] = 11
        [Reports] = 12
        [Normal] = [Reservation]
        [Archive] = 14
        [Vehicles] = 15
        [Request] = 16
        [Usage] = 18
        [QuestionsAndAnswers] = 20
        [SearchMode] = 21
        [SchedulingObjects] = 22
        [Course] = 23
        [CourseSectionMapping] = 24
        [CustomQuery] = 25
        [Standard] = [Reservation]
        [Master] = 27
        [AcademicCalendar] = 28
    End Enum

    Public Enum BrowseOperator
        Equals
        DoesNotEqual
        GreaterThan
        LessThan
        GreaterThanOrEqualTo
        LessThanOrEqualTo
        ''' <summary>
        ''' The brackets escape Like, a Visual Basic operator keyword; the member is still named
        ''' Like.
        ''' </summary>
        [Like]
        NotLike
        [Between]
        IsNull
        IsNotNull
        ' Names the other parts use for these values.
        [EqualTo] = [Equals]
        [Contains] = [Like]
        [Equal_To] = [Equals]
        [range] = 14
        [all] = 15
        [IsEquivalentTo] = [Equals]
        [IsEmpty] = [IsNull]
        [IsNotEmpty] = [IsNotNull]
        [DateBetween] = [Between]
        [NotEqual] = [DoesNotEqual]
        [Not_Equal_To] = [DoesNotEqual]
        [IsSet] = [IsNotNull]
        [IsNotSet] = [IsNull]
        [DoesNotContain] = [NotLike]
        [NotSet] = 25
        [None] = [NotSet]
        [EQUAL] = [Equals]
        [LessThanEqual] = [LessThanOrEqualTo]
        [LessThanOrEqual] = [LessThanOrEqualTo]
        [GreaterThanOrEqual] = [GreaterThanOrEqualTo]
        [EqualsTemplateType] = [Like]
        [DoesNotEqualTemplateType] = [NotLike]
        [GreaterThanEqualTo] = [GreaterThanOrEqualTo]
        [LessThanEqualTo] = [LessThanOrEqualTo]
    End Enum

    Public Enum BrowseTableAcademic
        tblCampusCourse
        tblCampusTerm
       ''' <summary>
       ''' The explicit 3 leaves 2 unused. The next members are 4 to 6, then 10 to 21 from
       ''' tblCampusCourseDatesPreferenceFeature, leaving 7 to 9 unused.
       ''' </summary>
       tblCampusCourseDates =  3
        tblCampusCourseDatesPreference
        tblCampusCourseDatesRoom
        tblCampusCourseDatesBuilding
        tblCampusCourseDatesPreferenceFeature = 10
        tblCampusCourseUnitSubject
        tblCampusCourseInstructor
        tblCampusCourseSubject
        tblCampusDomain
        tblCampusCourseUnit
        tblCampusCourseDatesPreferencesExist
        tblCampusCourseType
        tblCampusDomainTerm
        tblCampusCourseDatesFinalExamRoom
        tblCampusCourseDatesFinalExamBuilding
        tblCampusCourseDatesRoomType
        ''' <summary>
        ''' Restarting at 40 puts these reservation tables at 40 to 108 (tblBookingAttachmentType).
        ''' </summary>
        tblReservation = 40
        tblBooking
        tblServiceOrder
        tblServiceOrderDetail
        tblRoom
        tblBuilding
        zstblTimeZone
        tblGroup
        tblGroupType
        tblEventTypeReservation
        tblContact
        tblStatusReservation
        tblCategory
        tblCategoryServe
        tblResource
        tblRoomDef
        tblEventCoordinator
        tblSalesperson
        tblAltContact
        tblPaymentType
        tblRatePlan
        tblReservationSource
        tblSalesCategory
        tblRoomType
        tblSetupType
        tblStatusBooking
        tblEventTypeBooking
        tblFloor
        tblUserDefinedField
        tblBillToGroup
        tblBillToContact
        tblCancelReason
        tblWebUser
        tblCalendarStyle
        tblUserDefinedFieldSO
        tblResourceAccount
        tblView
        tblArea
        tblReservationComment
        tblReservationReminder
        tblReservationAttachment
        tblBookingComment
        tblBookingReminder
        tblBookingAttachment
        tblBookingDrawing
        tblServiceOrderComment
        tblServiceOrderReminder
        tblReservationReminderResponsibleUser
        tblBookingReminderResponsibleUser
        tblServiceOrderReminderResponsibleUser
        tblRoomAccount
        tblUserDefinedFieldGroup
        tblRoomDefaultSetupType
        tblUserDefinedFieldRoom
        tblUserDefinedFieldBuilding
        tblUserDefinedFieldCourse
        tblAttendeeCategory
        tblRoomFeature
        tblWebTemplate
        tblReservationBillingReference
        tblReservationPONumber
        tblGroupBillingReference
        tblGroupPONumber
        tblCategoryState
        tblServiceOrderDetailItem
        tblResourceItem
        tblResourceGrouping
        tblReservationAttachmentType
        tblBookingAttachmentType
        ' Names the other parts use for these values.
        [Reservation] = [tblReservation]
        [Building] = [tblBuilding]
        [Instructor] = 117
        [BookingStatus] = 120
        [Course] = [tblCampusCourse]
        [RoomFeature] = [tblRoomFeature]
        [tblCampusDates] = 124
        [tblCampusUnitUDF] = 125
        [tblCampusSubjectUDF] = 126
        [tblResearchNeedUDF] = 127
        [tblCampusSubjectGroupUDF] = 128
        [tblCampusSubjectCodeUDF] = 129
        [AcademicBuilding] = [Building]
        [Term] = [tblCampusTerm]
        [ReservationStatus] = 133
        [ReservationSource] = [tblReservationSource]
        [BookingFlagType] = 135
        [Invoice] = 136
        [BookingStandardDetail] = 137
        [RoomBookings] = [Course]
        [SectionStatus] = 139
        [CourseDepartment] = 140
        [CourseCareer] = 141
        [MeetingPattern] = 142
        [MeetingPatternDetail] = 143
        [AcademicBookingStatus] = [BookingStatus]
        [InstructorDepartment] = 146
        [AcademicPeriod] = 147
        [ApprovalStatus] = 148
        [ReservationSetupPasses] = 149
        [GroupAccount] = 151
        [GroupDepartment] = 152
        [GroupParent] = 153
        [ReservationDeliveryDetails] = 154
        [GroupBillingAddress] = 155
        [ContactDetail] = 156
        [SetupReadyFlag] = 157
        [ReservationCreateDateTime] = 158
        [EventTypeCategory] = 159
        [AreaDetail] = 160
        [AreaManager] = 161
        [BuildingAddress] = 163
        [Region] = 164
        [TimeZoneDetail] = 165
        [DaylightSaving] = 166
        [OrgStatus] = 168
        [PaidByLookup] = 169
        [Project] = 170
        [ReservationServerXref] = 171
        [Department] = 172
        [PurgeCategory] = 173
        [Account] = 174
        [ReservationFlagType] = 175
        [RoomPaidBy] = 176
        [EventTypeUserDefinedFields] = 180
        [ContactUserDefinedFields] = 182
        [CreatedBy] = 184
        [StatusChangeBy] = 185
        [ReservationType] = 186
        [InvoiceStatus] = 187
        [ReservationSchedule] = 188
        [RoomSchedulingHours] = 189
        [CateringSelection] = 190
        [BSDInfo] = 191
        [EquipmentAcademic] = 192
        [MealOrder] = 193
        [RoomConfigOptions] = 194
        [FeatureCategory] = 195
        [CourseDates] = [tblCampusCourseDates]
        [CourseDatesPreferencesExist] = [tblCampusCourseDatesPreferencesExist]
        [CourseDatesPreferences] = [tblCampusCourseDatesPreference]
        [CourseDatesPreferenceFeature] = [tblCampusCourseDatesPreferenceFeature]
        [CourseDatesRoom] = [tblCampusCourseDatesRoom]
        [CourseDatesBuilding] = [tblCampusCourseDatesBuilding]
        [CourseDatesRoomType] = [tblCampusCourseDatesRoomType]
        [CourseDatesFinalExamRoom] = [tblCampusCourseDatesFinalExamRoom]
        [CourseDatesFinalExamBuilding] = [tblCampusCourseDatesFinalExamBuilding]
        [CourseSubject] = [tblCampusCourseUnit]
        [CourseSubjectUnit] = [tblCampusCourseUnitSubject]
        [Subject] = [tblCampusCourseSubject]
        [SubjectDomain] = [tblCampusDomain]
        [Domain] = [tblCampusDomainTerm]
        [CourseType] = [tblCampusCourseType]
        [Booking] = [tblBooking]
        [BuildingView] = 212
        [AreaView] = 213
        [ServiceOrderResourceCategory] = 214
        [ServiceOrderResourceCategoryServe] = 215
        [ServiceOrderResourceCategoryState] = 216
        [ReservationContact] = 217
        [ReservationAlternateContact] = 218
        [ReservationEventType] = 219
        [BookingEventType] = 220
        [ReservationGroup] = 221
        [ReservationGroupType] = 222
        [ServiceOrderResource] = 223
        [ServiceOrderResourceItem] = 224
        [Ol_ResourceItemValue] = 225
        [ResourceAccount] = [tblResourceAccount]
        [ResourceGrouping] = [tblResourceGrouping]
        [BookingRoom] = [tblRoom]
        [RoomAccount] = [tblRoomAccount]
        [RoomDefaultSetupType] = [tblRoomDefaultSetupType]
        [RoomDefSetup] = 231
        [BookingServiceOrder] = 232
        [ServiceOrderDetail] = [tblServiceOrderDetail]
        [BookingCancelReason] = 234
        [BuildingAlternateTimeZone] = 235
        [ReservationEventCoordinator] = 236
        [ReservationSalesperson] = 237
        [ReservationPayType] = 238
        [ReservationTemplate] = 239
        [ReservationRatePlan] = 240
        [ReservationSalesCategory] = 241
        [RoomRoomType] = 242
        [BookingSetupType] = 243
        [RoomFloor] = 244
        [ReservationUserDefinedField] = 245
        [ServiceOrderUserDefinedField] = 246
        [GroupUserDefinedField] = 247
        [RoomUserDefinedField] = 248
        [BuildingUserDefinedField] = 249
        [CourseUserDefinedField] = 250
        [ReservationBillToGroup] = 251
        [ReservationBillToContact] = 252
        [ReservationWebUser] = 253
        [ReservationCalendarStyle] = 254
        [ReservationAttachment] = [tblReservationAttachment]
        [ReservationComment] = [tblReservationComment]
        [ReservationReminder] = [tblReservationReminder]
        [BookingAttachment] = [tblBookingAttachment]
        [BookingComment] = [tblBookingComment]
        [BookingDrawing] = [tblBookingDrawing]
        [BookingReminder] = [tblBookingReminder]
        [ServiceOrderComment] = [tblServiceOrderComment]
        [ServiceOrderReminder] = [tblServiceOrderReminder]
        [ReservationReminderResponsibleUser] = [tblReservationReminderResponsibleUser]
        [BookingReminderResponsibleUser] = [tblBookingReminderResponsibleUser]
        [ServiceOrderReminderResponsibleUser] = [tblServiceOrderReminderResponsibleUser]
        [ServiceOrderAttendeeCategory] = 267
        [ReservationBillingReference] = [tblReservationBillingReference]
        [ReservationPONum] = 269
        [tblCampusCourseDatesCrossList] = 270
        [tblCampusCourseDatesCrossListInherited] = 271
        [tblCampusCourseDatesFlags] = 272
        [tblCampusCourseDatesReservationLink] = 273
        [tblCampusCourseUDF] = 274
        [RoomOnlyBookingDetail] = [CourseDates]
        [Occupancy] = [Booking]
        [TelleraRoomStandard] = [BookingRoom]
        [Group] = [ReservationGroup]
        [Area] = [AreaView]
        [EventType] = [BookingEventType]
        [AcademicBooking] = [Booking]
        [Contact] = [ReservationContact]
        [TimeZone] = [BuildingAlternateTimeZone]
        [AcademicArea] = [AreaView]
        [AcademicRoom] = [BookingRoom]
        [Coordinator] = [ReservationEventCoordinator]
        [Floor] = [RoomFloor]
        [SetupType] = [BookingSetupType]
        [GroupType] = [ReservationGroupType]
        [UserDefinedFields] = [ReservationUserDefinedField]
        [RoomUserDefinedFields] = [RoomUserDefinedField]
        [GroupUserDefinedFields] = [GroupUserDefinedField]
        [AcademicUserDefinedFields] = [CourseUserDefinedField]
    End Enum

    Public Enum BrowseTableBilling
        tblTransaction
        tblTransactionDetail
        tblReservation
        tblGroup
        tblGroupType
        tblDepartment
        tblEventType
        tblRatePlan
        tblSalesCategory
        tblPaymentType
        tblSalesPerson
        tblBillToGroup
        tblBillToContact
        tblReservationGroup
        tblTransactionPaymentType
        tblReservationBillingReference
        tblReservationPONumber
        ' Names the other parts use for these values.
        [BILL_LINE] = 17
        [BILL_LINE_INV] = 18
        [btblTransaction] = [tblTransaction]
        [btblGeneralLedgerDistribution] = 20
        [btblDepartment] = [tblDepartment]
        [btblEventType] = [tblEventType]
        [btblGroup] = [tblGroup]
        [btblGroupType] = [tblGroupType]
        [btblReservation] = [tblReservation]
        [btblRatePlan] = [tblRatePlan]
        [btblSalesCategory] = [tblSalesCategory]
        [btblPaymentType] = [tblPaymentType]
        [btblSalesPerson] = [tblSalesPerson]
        [btblBillToGroup] = [tblBillToGroup]
        [btblBillToContact] = [tblBillToContact]
        [btblReservationGroup] = [tblReservationGroup]
        [btblTransactionPaymentType] = [tblTransactionPaymentType]
        [btblReservationBillingReference] = [tblReservationBillingReference]
        [btblReservationPONumber] = [tblReservationPONumber]
        [BILL_HDR] = [tblTransaction]
        [BILL_DESCRIPTIVE] = 37
        [BILL_LINE_ADJ] = 38
        [BILL_LINE_PMT] = 39
        [ITEM] = 40
        [INVOICE] = 41
        [INVOICE_STATUS_HISTORY] = 42
        [PROVISIONALITY] = 43
        [PAYMENT] = 44
        [PAY_STATUS_HISTORY] = 45
        [ITEM_CATEG] = 46
        [ITEM_TYPE] = 47
        [TAX_CODE] = 48
        [REVENUE_CODE] = 49
        [CASHIER] = 50
    End Enum

    Public Enum BrowseTableGroup
        tblGroup
        tblContact
        tblGroupType
        tblEventCoordinator
        tblSalesCategory
        tblSalesperson
        tblRatePlan
        tblPaymentType
        tblAccount
        tblUserDefinedField
        tblComment
        tblReminder
        tblAttachment
        tblReminderResponsibleUser
        tblDefaultContact
        tblAttachmentType
        tblWebUser
        ' Names the other parts use for these values.
        [ADDR_OVER] = 17
        [btblGroup] = [tblGroup]
        [btblContact] = [tblContact]
        [btblGroupType] = [tblGroupType]
        [btblEventCoordinator] = [tblEventCoordinator]
        [btblSalesCategory] = [tblSalesCategory]
        [btblSalesPerson] = [tblSalesperson]
        [btblRatePlan] = [tblRatePlan]
        [btblPaymentType] = [tblPaymentType]
        [btblAccount] = [tblAccount]
        [btblUDF] = [tblUserDefinedField]
        [btblGroupComment] = [tblComment]
        [btblGroupReminder] = [tblReminder]
        [btblGroupAttachment] = [tblAttachment]
        [btblGroupAttachmentType] = [tblAttachmentType]
        [btblGroupReminderResponsibleUser] = [tblReminderResponsibleUser]
        [btblDefaultContact] = [tblDefaultContact]
        [btblWebUserGroup] = [tblWebUser]
        [BASIC] = [btblGroup]
        [ADDRESSES] = [btblGroup]
        [DEFAULT_ADDRESS] = [btblGroup]
        [DESCRIPTIVE] = 38
        [CUR_SEASON] = 39
        [ACCOUNT_STATUS] = [btblGroup]
        [ACCOUNT_TYPE] = [btblGroupType]
        [ACCT_RTG_HDR] = 42
        [CREDIT_STATUS_HISTORY] = [btblGroup]
        [CREDIT_TURN_DOWN] = 44
        [ACCOUNT_MANAGER] = [btblSalesPerson]
        [UDF] = [btblUDF]
        [ADDR_OVER_STATE] = 47
        [PRIMARY_CONTACT] = [btblContact]
        [DEFAULT_COMMUNICATION] = [btblGroup]
        [PARENT_GROUP] = 50
        [tblGroupUDF] = 51
    End Enum

    ''' <summary>
    ''' Numbering starts at 0 with tblBooking, so the same table name has a different value in each
    ''' BrowseTable enum. tblReservation is 1 here, 40 in BrowseTableAcademic and 2 in
    ''' BrowseTableBilling. A number from one of these enums is not the same table in another.
    ''' </summary>
    Public Enum BrowseTableReservation
        tblBooking
        tblReservation
        tblServiceOrder
        tblServiceOrderDetail
        tblRoom
        tblBuilding
        zstblTimeZone
        tblGroup
        tblGroupType
        tblEventTypeReservation
        tblContact
        tblStatusReservation
        tblCategory
        tblCategoryServe
        tblResource
        tblRoomDef
        tblEventCoordinator
        tblSalesperson
        tblAltContact
        tblPaymentType
        tblRatePlan
        tblReservationSource
        tblSalesCategory
        tblRoomType
        tblSetupType
        tblStatusBooking
        tblEventTypeBooking
        tblFloor
        tblUserDefinedField
        tblBillToGroup
        tblBillToContact
        tblCancelReason
        tblWebUser
        tblCalendarStyle
        tblUserDefinedFieldSO
        tblReservationComment
        tblReservationReminder
        tblReservationAttachment
        tblBookingComment
        tblBookingReminder
        tblBookingAttachment
        tblBookingDrawing
        tblServiceOrderComment
        tblServiceOrderReminder
        tblReservationReminderResponsibleUser
        tblBookingReminderResponsibleUser
        tblServiceOrderReminderResponsibleUser
        tblResourceAccount
        tblView
        tblArea
        tblRoomAccount
        tblUserDefinedFieldGroup
        tblRoomDefaultSetupType
        tblUserDefinedFieldRoom
        tblUserDefinedFieldBuilding
        tblAttendeeCategory
        tblRoomFeature
        tblWebTemplate
        tblReservationBillingReference
        tblReservationPONumber
        tblCategoryState
        tblServiceOrderDetailItem
        tblResourceItem
        tblResourceGrouping
        tblReservationAttachmentType
        tblBookingAttachmentType
        ' Names the other parts use for these values.
        [Reservation] = [tblReservation]
        [Room] = [tblRoom]
        [Group] = [tblGroup]
        [RoomType] = [tblRoomType]
        [WebUser] = [tblWebUser]
        [Building] = [tblBuilding]
        [Booking] = [tblBooking]
        [GroupContact] = 73
        [tblOchAppointmentTypeUDF] = 74
        [Department] = 75
        [Area] = [tblArea]
        [ResourceItem] = [tblResourceItem]
        [ServiceOrder] = [tblServiceOrder]
        [tblCombinationRoom] = 79
        [ReservationSource] = [tblReservationSource]
        [Template] = 81
        [Floor] = [tblFloor]
        [Contract] = 83
        [Payment] = 84
        [PaymentType] = [tblPaymentType]
        [RoomFeature] = [tblRoomFeature]
        [RoomSetup] = 87
        [tblCalendarItem] = 88
        [BookingContact] = 89
        [ReservationCheckIn] = [tblServiceOrderDetail]
        [ReservationCheckOut] = [tblServiceOrderDetail]
        [EventType] = [tblEventTypeBooking]
        [GroupBilling] = 93
        [GroupStatus] = 94
        [GroupWebUser] = 95
        [Recurrence] = 96
        [GroupSalesperson] = 97
        [ContactType] = 98
        [Status] = [tblStatusBooking]
        [BookingNote] = 100
        [WebUserStatus] = 101
        [RoomTypeCategory] = 102
        [RoomTypeGroup] = 103
        [Region] = 104
        [FloorPlan] = 105
        [AreaType] = 106
        [AreaManager] = 107
        [SetupType] = [tblSetupType]
        [GroupType] = [tblGroupType]
        [BillingReference] = 110
        [CancelReason] = [tblCancelReason]
        [VipType] = 112
        [Terms] = 113
        [Currency] = 114
        [Language] = 115
        [TaxSchedule] = 116
        [ReservationDocument] = 117
        [Territory] = 118
        [ReservationUDF] = 119
        [RoomUDF] = 120
        [WebUserUDF] = 121
        [GroupUDF] = 122
        [GroupContactUDF] = 123
        [AddedByUser] = 124
        [ChangedByUser] = 125
        [ReservationStatus] = [tblStatusReservation]
        [ContractType] = 127
        [Invoice] = 128
        [ResourceCategory] = [tblCategory]
        [Attendee] = [tblServiceOrderDetail]
        [ServiceOrderCategory] = [tblCategory]
        [BookingCharge] = 132
        [RoomSetupType] = 133
        [BuildingBookView] = 134
        [AreaBookView] = [tblArea]
        [CategoryParent] = [tblCategory]
        [CategoryServeParent] = [tblCategoryServe]
        [CategoryState] = [tblCategoryState]
        [ContactParent] = 139
        [AlternateContactParent] = 140
        [EventTypeReservationParent] = 141
        [EventTypeBookingParent] = [tblEventTypeBooking]
        [GroupParent] = [tblGroup]
        [GroupTypeParent] = [tblGroupType]
        [Resource] = [tblResource]
        [ServiceOrderItem] = [tblServiceOrderDetailItem]
        [ResourceAccount] = [tblResourceAccount]
        [ResourceGrouping] = [tblResourceGrouping]
        [RoomAccount] = [tblRoomAccount]
        [RoomDefaultSetupType] = [tblRoomDefaultSetupType]
        [RoomDefSplit] = 151
        [ServiceOrderDetail] = [tblServiceOrderDetail]
        [StatusReservation] = [tblStatusReservation]
        [StatusBooking] = [tblStatusBooking]
        [CancelReasonBooking] = [tblCancelReason]
        [TimeZone] = 156
        [UserEventCoordinatorReservation] = 157
        [UserSalesPerson] = 158
        [TELLERAWebTemplates] = 159
        [RatePlan] = [tblRatePlan]
        [SalesCategory] = [tblSalesCategory]
        [SetupTypeBooking] = [tblSetupType]
        [UDFReservation] = 163
        [ReservationUDFServiceOrder] = 164
        [UDFGroup] = 165
        [UDFRoom] = 166
        [UDFBuilding] = 167
        [BillToGroup] = [tblBillToGroup]
        [BillToContact] = [tblBillToContact]
        [CalendarStyle] = [tblCalendarStyle]
        [ReservationAttachment] = [tblReservationAttachment]
        [ReservationAttachmentType] = [tblReservationAttachmentType]
        [ReservationComment] = [tblReservationComment]
        [ReservationReminder] = [tblReservationReminder]
        [BookingAttachment] = [tblBookingAttachment]
        [BookingAttachmentType] = [tblBookingAttachmentType]
        [BookingComment] = [tblBookingComment]
        [BookingDrawing] = [tblBookingDrawing]
        [BookingReminder] = [tblBookingReminder]
        [ServiceOrderComment] = [tblServiceOrderComment]
        [ServiceOrderReminder] = [tblServiceOrderReminder]
        [ReservationReminderResponsibleUser] = [tblReservationReminderResponsibleUser]
        [BookingReminderResponsibleUser] = [tblBookingReminderResponsibleUser]
        [ServiceOrderReminderResponsibleUser] = [tblServiceOrderReminderResponsibleUser]
        [AttendeeCategoryParent] = 185
        [ReservationBillingReference] = [tblReservationBillingReference]
        [ReservationPONumber] = [tblReservationPONumber]
        [tblServiceOrderUDF] = 186
        [tblGroupBookingUDF] = 187
        [tblGroupReservationUDF] = 188
        [tblReservationUDF] = 189
        [ReservationGroup] = 190
    End Enum

    Public Enum BrowseType
        Reservations = -1
        Bookings = -2
        ServiceOrders = -3
        Resources = -4
        ''' <summary>
        ''' "- 5" with a space is still -5.
        ''' </summary>
        WebReservations = - 5
        Transactions = -6
        AcademicCourses = -7
        AcademicCourseDates = -8
        ' Names the other parts use for these values.
        [CourseDateOnly] = [AcademicCourseDates]
        [CourseSpaceOnly] = [AcademicCourses]
        [AllServiceOrder] = -9
        [ResourceByDay] = [Resources]
        [EventsByResource] = -10
        [ResourceByYear] = -11
        [AllBooking] = -12
        [AllServiceOrderDetail] = -13
        [BookingGrid] = [Bookings]
        [ResourceByMonth] = -14
        [AllReservation] = -15
        [BookingFlat] = -16
        [ServiceOrderFlat] = -17
        [Request] = [WebReservations]
        [Billing] = [Transactions]
        [ReservationGrid] = [Reservations]
        [NotSet] = 0
        [Course] = -18
        [DistinctCourse] = -19
        [CourseBySponsor] = -20
        [DistinctCourseBySponsor] = -21
        [UnitNumber] = -22
        [AllServiceOrderRemote] = -23
        [ScheduledReports] = -24
        [Calendar] = -25
        [AcademicGeneral] = [AcademicCourses]
        [AcademicSchedule] = [AcademicCourseDates]
        [SOR] = [ServiceOrders]
        [TransactionItem] = [Resources]
        [ReservationDetails] = [WebReservations]
        [ServiceOrderManagementResults] = -26
        [AcademicGrid] = [AcademicCourses]
        [AcademicCalendar] = [AcademicCourseDates]
        [ResourceCalendar] = [Resources]
        [ServiceOrderGrid] = [ServiceOrders]
        [ResourceGrid] = [Resources]
        [TelleraWebUserReservations] = [WebReservations]
        [EventsByDate] = -27
        [Organizations] = -28
        [Groups] = -29
        [Services] = [ServiceOrders]
        [Reservation] = [Reservations]
        [ServiceOrder] = [ServiceOrders]
        [BookingsByDate] = [Bookings]
        [Booking] = [Bookings]
        [Transaction] = [Transactions]
    End Enum

    Public Enum BuildingDisplay
        BuildingCode
        BuildingDescription
        ' Names the other parts use for these values.
        [Code] = [BuildingCode]
        [Description] = [BuildingDescription]
    End Enum

    Public Enum BuildingHoursValidation
        OnReservedTime
        OnEventTime
    End Enum

    Public Enum BuildingViewType
        Buildings
        Views
        Areas
        ' Names the other parts use for these values.
        [All] = [Buildings]
        [ViewList] = [Views]
        [DefaultBuilding] = 5
        [None] = 6
        [AllBuildings] = [Buildings]
        [ID] = 8
        [ByBuilding] = [Buildings]
        [OnlyBooked] = 10
        [Campus] = 11
        [ByBuildingSelected] = 12
        [Standard] = 13
        [ByArea] = [Areas]
        [ByView] = [Views]
        [Full] = 16
        [HideBuilding] = 17
        [ShowArea] = 18
        [AreaView] = [Areas]
        [BuildingView] = [Buildings]
        [BuildingList] = [Buildings]
        [Single] = 22
        [BasedOnPreference] = 23
        [ListAll] = 24
        [IndividualBuildings] = 25
        [Multiple] = 26
        [SystemView] = 27
        [Booking] = [Buildings]
        [HybridView] = 29
        [Regular] = [Buildings]
        [Room] = [Buildings]
        [AllLevels] = 32
        [ViewView] = [Views]
        [AreaList] = [Areas]
        [DisplayingAll] = 35
        [ActiveAll] = [Buildings]
        [Building] = [Buildings]
        [Area] = [Areas]
        [View] = [Views]
    End Enum

    Public Enum CalculationParentType
        Group
        Room
        Resource
        RatePlan
        GroupType
        Category
        ' Names the other parts use for these values.
        [Building] = 6
        [Global] = 7
        [ResourceCategory] = [Resource]
    End Enum

    Public Enum CalendarField
        EventStartTime
        BookingEventName
        Location
        [Group]
        EventCoordinator
        EventEndTime
        BookingStartTime
        BookingEndTime
        SetupCount
        ReservationEventName
        ReservationID
        ' Names the other parts use for these values.
        [TimeEventStart] = [EventStartTime]
        [Room] = [Location]
        [TimeEventEnd] = [EventEndTime]
        [EventName] = [BookingEventName]
        [Coordinator] = [EventCoordinator]
        [TimeSetupStart] = [BookingStartTime]
        [TimeTeardownEnd] = [BookingEndTime]
        [TimeBookingStart] = [BookingStartTime]
        [TimeBookingEnd] = [BookingEndTime]
        [ReservedStartTime] = [BookingStartTime]
        [ReservedEndTime] = [BookingEndTime]
        [Event] = [Group]
        [GroupName] = [Group]
        [EventCoordinatorInitials] = [EventCoordinator]
    End Enum

    Public Enum CalendarSystem
        Exchange
        GoogleCalendar
        ' Names the other parts use for these values.
        [Gregorian] = 2
    End Enum

    Public Enum CampusChangeType
        NewCourse
        NewCourseDates
        Cancelled
        Changed
        CapacityViolation
        ' Names the other parts use for these values.
        [Added] = [NewCourse]
        [SizeChange] = 6
        [AllChanges] = 7
        [NonCapacityChange] = 8
        [AddComplete] = 9
        [Add] = 10
        [UpdateCourseDateTimeRoom] = 11
        [AddedOnReview] = 12
        [SISTermMove] = 13
        [TimeChange] = 14
        [ReviewCourse] = 15
        [DateBoth] = 16
        [DateEditStartEndTime] = 17
        [DateAdd] = [NewCourseDates]
        [RelaxRoomCapacityExceedsViolation] = 19
        [Removed] = 20
        [Dropped] = 21
        [Unchanged] = 22
        [RoomConflict] = 23
        [CourseChange] = 24
        [SectionChange] = 25
        [CapacityUpdate] = 26
        [DateCancel] = 27
        [CancelledCourse] = [Cancelled]
        [Cancel] = [Cancelled]
        [Capacity] = [CapacityViolation]
    End Enum

    Public Enum CampusCourseStatus
        Unreviewed
        Planning
        ReadyForPublish
        Published
        ' Names the other parts use for these values.
        [Tentative] = 4
        [Confirmed] = 5
        [Cancelled] = 6
        [ReadyToBePublished] = [ReadyForPublish]
    End Enum

    ''' <summary>
    ''' Sunday 0 through Saturday 6 are the same numbers as System.DayOfWeek, so a cast between the
    ''' two keeps the day.
    ''' </summary>
    Public Enum CampusDayOfWeek
        Sunday
        Monday
        Tuesday
        Wednesday
        Thursday
        Friday
        Saturday
        ' Names the other parts use for these values.
        [DayOfWeek_Sunday] = [Sunday]
        [DayOfWeek_Monday] = [Monday]
        [DayOfWeek_Tuesday] = [Tuesday]
        [DayOfWeek_Wednesday] = [Wednesday]
        [DayOfWeek_Thursday] = [Thursday]
        [DayOfWeek_Friday] = [Friday]
        [DayOfWeek_Saturday] = [Saturday]
    End Enum

    Public Enum CampusDomainTermProcess
        DefineEditCourses = 1
        SetCoursePreferences
    End Enum

    Public Enum CampusFeatureSelectedMode
        DoNotUse
        Preferred
        Required
        ' Names the other parts use for these values.
        [Selected] = [Preferred]
        [Unselected] = [DoNotUse]
        [NotSelected] = [DoNotUse]
        [Available] = [Preferred]
        [eUnchecked] = [DoNotUse]
    End Enum

    Public Enum CampusFirstDayOfWeek
        Sunday
        Monday
        ' Names the other parts use for these values.
        [FirstDayOfWeek_Monday] = [Monday]
    End Enum

    Public Enum CampusLocationDisplay
        BuildingCodeRoomCode
        BuildingDescriptionRoomCode
        ' Names the other parts use for these values.
        [Code] = [BuildingCodeRoomCode]
        [LongDescription] = [BuildingDescriptionRoomCode]
    End Enum

    Public Enum CampusNotificationMode
        BumpedOnly
        All
        ' Names the other parts use for these values.
        [CreateAndBump] = [All]
    End Enum

    Public Enum CampusParentType
        CourseDates
        Instructor
    End Enum

    Public Enum CampusPreferenceType
        Building
        Room
        RoomType
        Feature
        ''' <summary>
        ''' Room2 = 7 leaves 4 to 6 unused; Room3 is 8, Building2 is 9 and Building3 is 10.
        ''' </summary>
        Room2 = 7
        Room3
        Building2
        Building3
        ' Names the other parts use for these values.
        [WingFloor] = 11
        [RequiredRoom] = 12
        [RequiredBuilding] = 13
        [Special] = 14
        [FloorSpecificParentBased] = 15
        [FloorSpecificChildBased] = 16
        [RequiredRoomType] = 17
        [RequiredFeature] = 18
        [SpecificRoom] = 19
        [TelevisionStudio] = 20
        [LectureHall] = 21
        [Resources] = 22
        [PrivateRoom] = 23
        [Date] = 24
        [Zone] = 25
        [Area] = 26
        [Module_Set] = 27
        [Module] = 28
        [SecondBuilding] = [Building2]
        [ThirdBuilding] = [Building3]
        [SecondRoom] = [Room2]
        [ThirdRoom] = [Room3]
        [FavoriteBuilding] = [Building]
        [AvoidBuilding] = [BuildingAvoided]
        [FavoriteRoom] = [Room]
        [AvoidRoom] = [RoomAvoided]
        [BuildingAvoided] = 37
        [BuildingPreferred] = [Building]
        [RoomPreferred] = [Room]
        [RoomAvoided] = 38
        [Room_Type] = [RoomType]
        [BuildingView] = [Building]
        [Room_Set] = [Room]
        [Room_Pool] = [Room]
    End Enum

    Public Enum CampusRecordState
        Unchanged
        [New]
        Edited
        Cancelled
        ChangeNotMadeInSIS
        ' Names the other parts use for these values.
        [Added] = [New]
        [CampusApprovedCancelled] = 6
        [CampusApprovedNotLoaded] = 7
        [Active] = 8
        [Build] = 9
        [Delete] = 10
        [Deleted] = 11
        [Missed] = 12
        [Pending] = 13
        [ReadyToSubmit] = 14
        [NewlyAdded] = [New]
        [ModifiedLocally] = [Edited]
        [HaveChangesFromVirtualDatabase] = 17
        [None] = 18
        [Inactive] = 19
        [Updated] = [Edited]
        [CreateNew] = [New]
        [CourseSpaces_CourseSpaces_New] = 22
        [NoChange] = [Unchanged]
        [SetupMode] = 24
        [NeedsUpdate] = 25
        [New0] = [New]
        [New1] = 27
    End Enum

    Public Enum CampusRepublishMode
        RepublishNotRequired
        RepublishRequired
        Republished
    End Enum

    ''' <summary>
    ''' AllUnsychronized -2 and All -1 sit below New, so the other members run from 0 (New) to 6
    ''' (Unsync).
    ''' </summary>
    Public Enum CampusStatus
        AllUnsychronized = -2
        All = -1
        [New]
        NewAutoMatched
        DoNotImport
        Synchronized
        Matched
        Create
        Unsync
        ' Names the other parts use for these values.
        [NotSynchronized] = [AllUnsychronized]
        [None] = 8
        [BuildNew] = 9
        [Ignored] = 10
        [DoNotSynchronize] = 11
        [Imported] = 12
        [Favorite] = [All]
        [Nearby] = [AllUnsychronized]
        [Cancelled] = [Create]
        [Pending] = [DoNotImport]
        [InProgress] = [Matched]
        [InProgressNeedMoreInfo] = [New]
        [Completed] = [NewAutoMatched]
        [CompletedPPA] = [Synchronized]
        [Closed] = [Unsync]
        [Added] = 22
        [Synced] = [Synchronized]
        [SyncedInTELLERA] = 24
        [Reimport] = 25
        [SIS_Only] = 26
        [DeleteFromSIS] = 27
        [NewEntry] = 28
        [NotSynchronizedUnsync] = 29
        [AllNotSync] = [AllUnsychronized]
        [Warning] = 31
        [FlagUnsync] = 32
        [NewImport] = 33
        [OKToAdd] = 34
        [NewTELLERA] = 35
        [ReadyforUnsync] = 36
        [NewCampus] = 37
        [Active] = 38
        [AnyNotSynchronized] = [AllUnsychronized]
        [New0] = [New]
        [New1] = [NewAutoMatched]
        [Modified] = 42
        [Unsynchronized] = [AllUnsychronized]
        [DoNotim] = [DoNotImport]
        [CreateNewSIS] = [Create]
        [Unsynced] = [Unsync]
        [UnSynchronize] = [Unsync]
    End Enum

    Public Enum CampusSubjectParentType
        Domain
        Unit
        ' Names the other parts use for these values.
        [AcademicUnit] = [Unit]
        [Campus_Domain] = [Domain]
        [District] = [Domain]
        [Department] = [Unit]
    End Enum

    Public Enum CampusWeightType
        Building
        Room
        RoomType
        Feature
        CourseLength
        InstructorImportance
        Enrollment
        InstructorBackToBack
        SameRoom
        TimeBlockConformance
    End Enum

    Public Enum CategoryParentType
        Building
        WebTemplate
        User
        GroupNotificationRule
        ' Names the other parts use for these values.
        [Resource] = 4
        [Room] = [Building]
        [tblBuilding] = [Building]
        [NotificationGroupRule] = [GroupNotificationRule]
        ' Names the other parts use for these values.
        [Default] = [Building]
    End Enum

    Public Enum CategoryType
        Notes = 1
        Activities
        Catering
        ResourcesWithoutServiceOrders
        ResourcesWithServiceOrders
        Attendees
        RoomCharge
        ' Names the other parts use for these values.
        [Setup] = 8
        [AV] = 9
        [Miscellaneous] = 10
        [Equipment] = 11
        [None] = 12
        [Activity] = [Activities]
        [Furniture] = 14
        [Reservation] = [ResourcesWithoutServiceOrders]
        [Food] = 16
        [RentalServiceOrder] = [ResourcesWithServiceOrders]
        [AVITServices] = 18
        [CheckInItem] = 19
        [CheckOutItem] = 20
        [Theme] = 21
        [Transportation] = 22
        [SpecialEvent] = 23
        [Live_Streaming] = 24
        [AudioVisual] = 25
        [Labor] = 26
        [BeverageAttended] = 27
        [Security] = 28
        [Staff] = 29
        [Staffing] = 30
        [Service] = 31
        [Price] = 32
        [Billing_items] = 33
        [CustomCategory] = 34
        [EquipmentResource] = 35
        [OtherResource] = 36
        [RoomResource] = 37
        [Other] = 38
        [Audio] = 39
        [Video] = 40
        [BeverageUnattended] = 41
        [FoodAndBeverage] = 42
        [Delivery] = 43
        [Program] = 44
        [Housekeeping] = 45
        [Subcontractor] = 46
        [Rooming] = 47
        [Decorations] = 48
        [Housing] = 49
        [Kitting] = [ResourcesWithoutServiceOrders]
        [Comments] = 51
        [SleepingRoom] = 52
        [GuestRoom] = 53
        [ExpenseItems] = 54
        [TravelTypes] = 55
        [Stores] = 56
        [AVEquipment] = 57
        [Supplies] = 58
        [Custom] = 59
        [Booking] = 60
        [ServiceOrder] = 61
        [Group] = 62
        [Rotation] = 63
        [Category] = 64
        [Decor] = 65
        [ManualActivityAudioVisual] = 66
        [Supply] = 67
        [Goodwill] = 68
        [Activity_Based_Setup] = 69
        [Shipping] = 70
        [Event] = 71
        [Rentals] = 72
        [NotSet] = 73
        [HousingEvent] = 74
        [Guest] = 75
        [ATT] = [Attendees]
        [DIS] = 77
        [ActivityAttendees] = [Activities]
        [ActionItems] = [Notes]
        [Rooms] = [RoomCharge]
        [Employee] = 81
        [Undefined] = 82
        [AttendeeRegistration] = 83
        [CalendarType] = [Catering]
        [ResourceOrderGroup] = [ResourcesWithServiceOrders]
        [Attendee] = [Attendees]
        [Note] = [Notes]
        [Resource] = [ResourcesWithoutServiceOrders]
        [Room] = [RoomCharge]
        [CateringOrder] = [Catering]
        ' Names the other parts use for these values.
        [NOT] = [Notes]
    End Enum

    Public Enum ChangeType
        None = 0
        Add = 1
        Change = 2
        Delete = 3
    End Enum

    Public Enum ChartLegendAlignment
        Right
        Left
        ' 2 removed intentionally to keep us in sync with the 44 release.
        Top = 3
        Bottom
        ' Names the other parts use for these values.
        [BottomCenter] = [Bottom]
    End Enum

    Public Enum ChartMarkerSize
        Small
        Medium
        Large
        ' Names the other parts use for these values.
        [Default] = 3
        [NoMarker] = 4
    End Enum

    Public Enum ChartMarkerStyle
        None
        Circle
        Diamond
        Point
        Square
        Triangle
        ' Names the other parts use for these values.
        [Arrow] = 6
        [sphere] = 7
        [Dot] = [Point]
        [Circles] = [Circle]
    End Enum

    Public Enum ChartType
        None
        Pie2D
        Pie3D
        ' 3 was deliberately removed so as to keep us in sync with 44.
        Donut2D = 4
        Donut3D
        Bar2D
        Bar3D
        Line2D
        Line3D
        Area2D
        Area3D
        ' Names the other parts use for these values.
        [Bar] = [Bar2D]
        [StackedBar] = 13
        [StackedLine] = 14
        [VBar] = 15
        [Pie] = [Pie2D]
        [Funnel] = 17
        [Doughnut] = [Donut2D]
        [ColorizedArea] = 19
        [Line] = [Line2D]
    End Enum

    Public Enum ConfirmationEmailFormat
        Summary
        Detail
        None
        ''' <summary>
        ''' The explicit 3 pins this member. A member inserted above it would shift Summary, Detail
        ''' or None but not this one.
        ''' </summary>
        MobileFriendly = 3
        ' Names the other parts use for these values.
        [Text] = 4
        [PlainText] = 5
        [Detailed] = [Detail]
        [NoneDetailed] = [None]
    End Enum

    Public Enum ConfirmationSummaryRoomDescriptionFormat
        BuildingCodeRoomCode
        BuildingDescriptionRoomCode
    End Enum

    Public Enum DashboardDisplayType
        Never
        Automatic
        Startup
        ' Names the other parts use for these values.
        [NoDisplay] = [Never]
        [None] = [Never]
        [DisplayOnlyOnReminder] = [Automatic]
        [HideCheck] = [Automatic]
        [Manual] = 7
        [StartupOnly] = [Startup]
        [Automatically] = [Automatic]
    End Enum

    Public Enum DatesType
        Custom
        ThisMonth
        ThisQuarter
        [ThisYear]
        ThisQuarterToDate
        ThisYearToDate
        LastMonth
        LastQuarter
        [LastYear]
        ' Names the other parts use for these values.
        [Monthly] = [ThisMonth]
        [Specific] = [Custom]
        [ChooseFromDatesList] = 11
        [Quarterly] = [ThisQuarter]
        [Yearly] = [ThisYear]
        [SelectedDates] = [Custom]
        [Snapshot] = 15
        [PreviousMonth] = [LastMonth]
        [PreviousQuarter] = [LastQuarter]
        [PreviousYear] = [LastYear]
        [QuarterToDate] = [ThisQuarterToDate]
        [YearToDate] = [ThisYearToDate]
        [UserSpecified] = [Custom]
        [Current_Quarter] = [ThisQuarterToDate]
        [Current_Year] = [ThisYearToDate]
        [Last_Month] = [LastMonth]
        [Last_Quarter] = [LastQuarter]
        [Last_Year] = [LastYear]
    End Enum

    Public Enum DefaultQuantityType
        None
        One
        SetupCount
        EstimatedCount
        ' Names the other parts use for these values.
        [Count] = [One]
        [OneTotal] = [One]
        [Setup] = [SetupCount]
        [Estimated] = [EstimatedCount]
    End Enum

    Public Enum DefaultSOTimeAndCount
        None
        EventTime
        ReservedTime
        ' Names the other parts use for these values.
        [Booking] = [ReservedTime]
        [Event] = [EventTime]
    End Enum

    Public Enum DepartmentHeaderField
        EventName
        Phone
        Fax
        EmailAddress
        AltContact
        AltPhone
        AltFax
        AltEmailAddress
        EventType
        BillingReference
        PONumber
        EventCoordinator
        Salesperson
        SalesCategory
        ReservationID
        ReservationStatus
        ReservationEstimatedCount
        ReservationActualCount
        ' Names the other parts use for these values.
        [ActualAttendance] = [ReservationActualCount]
        [Attendance] = [ReservationEstimatedCount]
        [AlternatePhone] = [AltPhone]
        [AlternateFax] = [AltFax]
        [OrderingContactEmail] = [EmailAddress]
        [Name] = [EventName]
        [TELLERAReservationID] = [ReservationID]
        [BillRef] = [BillingReference]
        [Status] = [ReservationStatus]
        [ReservationType] = [SalesCategory]
        [EstimatedAttendance] = [ReservationEstimatedCount]
        [ConfirmationStatus] = [ReservationStatus]
        [AlternateContact] = [AltContact]
        [AlternateEmail] = [AltEmailAddress]
        [EstimatedCount] = [ReservationEstimatedCount]
        [AttendanceCount] = [ReservationActualCount]
        [SecondContact] = [AltContact]
        [SecondContactEmailAddress] = [AltEmailAddress]
        [SecondContactFax] = [AltFax]
        [SecondContactPhone] = [AltPhone]
        [GeneralLedgerCode] = [BillingReference]
        [ReservationNumber] = [ReservationID]
        [EventActualAttendance] = [ReservationActualCount]
        [EventEstimatedAttendance] = [ReservationEstimatedCount]
        [AltEmail] = [AltEmailAddress]
    End Enum

    Public Enum EditType
        [SELECT]    ' ReSharper disable once InconsistentNaming
        INSERT
        UPDATE
        [DELETE]
        ' Names the other parts use for these values.
        [Read] = [SELECT]
        [Change] = [UPDATE]
        [Save] = [UPDATE]
        [All] = 7
        [Normal] = 8
        [NewItem] = [INSERT]
        [neInsert] = [INSERT]
        [neDelete] = [DELETE]
        [EditCounts] = 12
        [Modify] = [UPDATE]
        [Reservations] = 14
        [ReadOption] = [SELECT]
        [AddOnly] = [INSERT]
        [Lookup] = [SELECT]
        [dtSelect] = [SELECT]
        [dtDelete] = [DELETE]
        [dtInsert] = [INSERT]
        [LoadItem] = [SELECT]
        [AddMode] = [INSERT]
        [GetRow] = [SELECT]
        [Resource] = 24
        [neSelect] = [SELECT]
        [AddWithReturn] = [INSERT]
        [Reassign] = 27
        [ReadMe] = [SELECT]
        [AddDeleteEditList] = 29
        [Write] = 30
        [SaveOn] = 31
        [AddNoDialog] = [INSERT]
        [GetValues] = [SELECT]
        [LoadRecord] = [SELECT]
        [Any] = 35
        [Browse] = 36
        [ReadOnly] = [SELECT]
        [Reset] = 38
        [LoadMode] = [SELECT]
        [ChangeMode] = [UPDATE]
        [Include] = 41
        [Details] = 42
        [LoadForEdit] = [SELECT]
        [neUpdate] = [UPDATE]
        [Display] = 45
        [eBook] = 46
        [Detail] = 47
        [GET] = [SELECT]
        [PROCESS] = 49
        [Add] = [INSERT]
        [Load] = [SELECT]
        [Edit] = [UPDATE]
        [Retrieve] = [SELECT]
        [Create] = [INSERT]
        [None] = [SELECT]
        [View] = [SELECT]
        [Remove] = [DELETE]
        [InsertRow] = [INSERT]
        [DeleteRow] = [DELETE]
        [UpdateItem] = [UPDATE]
        [DeleteItem] = [DELETE]
        [InsertRecord] = [INSERT]
        [SelectForGrid] = [SELECT]
        [UpdateChildRecords] = [UPDATE]
        [UpdateRecord] = [UPDATE]
        [DeleteRecord] = [DELETE]
        [UpdateAttendanceEntry] = [UPDATE]
        [DeleteMode] = [DELETE]
        [UpdateRow] = [UPDATE]
    End Enum

    Public Enum EmailAddressSearchType
        Group
        Contact
        OutlookGlobalAddressList
        OutlookAddressBook
        ' Names the other parts use for these values.
        [GlobalAddressList] = [OutlookGlobalAddressList]
        [Groups] = [Group]
        [Contacts] = [Contact]
    End Enum

    Public Enum EmailFormat
        HTML
        PlainText
        ' Names the other parts use for these values.
        [RichText] = 2
        [Text] = [PlainText]
    End Enum

    Public Enum EmailFrom
        User
        Department
        ' Names the other parts use for these values.
        [DefaultUserEmailAddress] = [User]
    End Enum

    Public Enum EmailMode
        SMTP
        OutlookOnly
        OutlookAndSMTP
        LotusNotes
        Gmail
        ' Names the other parts use for these values.
        [Global] = 5
        [MAPI] = [OutlookOnly]
        [ExchangeServer] = 7
        [None] = 8
        [ExchangeOAuth] = 9
        [Standard] = [OutlookOnly]
        [StandardSecure] = [OutlookAndSMTP]
        [Notes] = [LotusNotes]
        [GmailSMTP] = [Gmail]
        [GmailOAuthSettings] = [Gmail]
    End Enum

    Public Enum EmailSource
        All = -1
        Generic = 1
        Report
        Confirmation
        NoShow
        ' Names the other parts use for these values.
        [Reservations] = 5
    End Enum

    Public Enum EmailType
        [To]
        CC
        BCC
    End Enum

    Public Enum EventTypeParentType
        NotificationRule
        GroupNotificationRule
        WebTemplate
        NoShowNotificationRule
        ' Names the other parts use for these values.
        [CheckInNotificationRule] = 4
        [Web] = [WebTemplate]
        [NoShowNotification] = [NoShowNotificationRule]
        [Notification] = [NotificationRule]
    End Enum

    Public Enum ExecutionFrequency
        Daily
        Weekly
        Monthly
    End Enum

    Public Enum ExecutiveOverviewType
        ByStatus
        ByEventType
        ByGroupType
        ByRoomType
        ByReservationSource
        ByCategory
        ' Names the other parts use for these values.
        [ServiceOrders] = 6
        [Status] = [ByStatus]
        [EventType] = [ByEventType]
        [GroupType] = [ByGroupType]
        [RoomType] = [ByRoomType]
        [ReservationSource] = [ByReservationSource]
        [Category] = [ByCategory]
    End Enum

    Public Enum ExportType
        PDF
        RTF
        [XLS]
        HTML
        [TEXT]
        [TIFF]
        ' Names the other parts use for these values.
        [TXT] = [TEXT]
    End Enum

    Public Enum FeatureParent
        Room
        GroupType
        ' Names the other parts use for these values.
        [GroupTypes] = [GroupType]
    End Enum

    Public Enum GroupBrowseImages
        [FolderClosed]
        [FolderOpen]
        Group
        GroupBad
        GroupWarning
        Contact
        Properties
        Item
        PropertyItem
        Reminder
        Comment
        Attachment
        UserDefinedField
    End Enum

    Public Enum GroupBrowseListType
        Properties
        Contacts
        Reminders
        Comments
        Attachments
        UserDefinedFields
        Calculations
        Reservations
        Groups
        GroupsContacts
        BillingReferences
        PONumbers
        WebUsers
        ' Names the other parts use for these values.
        [GroupBrowseSpecial] = [Groups]
        [AccountNumber] = 14
        [AccountName] = 15
        [EventName] = 16
        [BookedBy] = 17
        [ClosedBy] = 18
        [Preference] = 19
        [GroupID] = 20
        [UserGroups] = [Groups]
        [UDF] = [UserDefinedFields]
        [ServiceOrderList] = [Reservations]
        [EventTransactions] = [BillingReferences]
        [EventPONumbers] = [PONumbers]
        [EventPayments] = 26
        [GroupProperites] = [Properties]
        [ContactBrowseSpecial] = [GroupsContacts]
        [None] = 29
        [NotSet] = 30
        [User] = [Groups]
        [Reminder] = [Reminders]
        [Comment] = [Comments]
        [Attachment] = [Attachments]
        [WebUser] = [WebUsers]
    End Enum

    Public Enum GroupChangeWizardPropertyType
        Account
        EventCoordinator
        PaymentType
        RatePlan
        SalesCategory
        Salesperson
        GroupType
    End Enum

    Public Enum GroupNavigatorDefaultSelection
        Group
        Contacts
        Reminders
        Comments
        Attachments
        UserDefinedFields
        Reservations
        Calculations
        BillingReferences
        PONumbers
        WebUsers
        ' Names the other parts use for these values.
        [None] = [Group]
        [HistoryComment] = [Comments]
        [Contact] = [Contacts]
        [Reminder] = [Reminders]
        [Attachment] = [Attachments]
        [Reservation] = [Reservations]
        [Calculation] = [Calculations]
        [BillingReference] = [BillingReferences]
        [PONumber] = [PONumbers]
        [WebUser] = [WebUsers]
        [GroupInfo] = [Group]
        [Comment] = [Comments]
        [UserDefinedField] = [UserDefinedFields]
    End Enum

    Public Enum GroupNotificationRuleMode
        Standard
        NoShow
        ' Names the other parts use for these values.
        [GracePeriod] = 2
        [GroupRuleMode] = [Standard]
        [Confirmation] = 4
        [NoShowNotification] = [NoShow]
    End Enum

    Public Enum GroupNotificationsDateFormat
        ShortFormat
        International
        LongFormat
        ' Names the other parts use for these values.
        [German] = [ShortFormat]
        [YYYY_MM_DD] = [International]
        [DD_MMM_YYYY] = [LongFormat]
        [gdDefault] = [ShortFormat]
        [gdSimple] = [International]
        [gdMedium] = [LongFormat]
    End Enum

    Public Enum GroupParentType
        Reservation
        WebUser
        WebTemplate
    End Enum

    Public Enum GroupSearchMethod
        Group
        Contact
        ExternalReference
        Empty
        EmailAddress
        ' Names the other parts use for these values.
        [ReservationNumber] = 5
        [ContractID] = 6
        [SearchGroupFields] = [Group]
        [ContactName] = [Contact]
        [StartsWith] = [Group]
        [BeginWith] = [Group]
        [GroupName] = [Group]
        [GROUP_AND_CONTACT_NAME] = [Group]
        [ContactSearch] = [Contact]
        [GroupSearch] = [Group]
        [GroupsOnly] = [Group]
        [ContactsOnly] = [Contact]
    End Enum

    ''' <summary>
    ''' Counting up from -23 makes Warning -22 and Bad -21.
    ''' </summary>
    Public Enum GroupStatus
        OK = -23
        Warning
        Bad
        ' Names the other parts use for these values.
        [Tentative] = -20
        [Active] = -19
        [Cancelled] = -18
        [Reserved] = -17
        [RFP] = -16
        [Unconfirmed] = -15
        [TentativePicker] = -14
        [Contact] = -13
        [RequestIn] = -12
        [RequestOut] = -11
        [All] = -10
        [ClosedFromAccepted] = -9
        [ClosedFromSelectedForPurge] = -8
        [Delinquent] = -7
        [Prospect] = -6
        [Deleted] = -5
        [Existing] = -4
        [NewPendingSave] = -3
        [Definite] = -2
        [HostOption] = -1
    End Enum

    Public Enum GroupTypeParentType
        GroupNotificationRule
        NoShowNotificationRule
        ' Names the other parts use for these values.
        [CheckInNotificationRule] = 2
        [NoShowNotification] = [NoShowNotificationRule]
    End Enum

    Public Enum HistoryType
        Reservation
        Booking
        ServiceOrder
        ' Names the other parts use for these values.
        [Changes] = 3
        [Cancellations] = 4
        [Service_Orders] = [ServiceOrder]
    End Enum

    Public Enum ImportDataCrossReferenceView
        All
        Assigned
        Unassigned
        DoNotImport
        ' Names the other parts use for these values.
        [Ignore] = [DoNotImport]
    End Enum

    Public Enum ImportFormatType
        Rooms
        Groups
        Holidays
        Resources
        Reservations
        FinalExamTemplates
        Attendees
        ' Names the other parts use for these values.
        [FinalExamScheduleTemplate] = [FinalExamTemplates]
        [NavDetailListData] = 8
        [HousekeepingItem] = 9
        [Entree] = 10
        [CTSchedule] = 11
        [Booking] = [Reservations]
        [AttendeeVisitor] = [Attendees]
        [ReservationSession] = [Reservations]
        [Room] = [Rooms]
        [Group] = [Groups]
    End Enum

    ''' <summary>
    ''' HoursOnly is 0; the other members equal their step in minutes.
    ''' </summary>
    Public Enum IntervalMinutes
        HoursOnly
        FiveMinutes = 5
        TenMinutes = 10
        FifteenMinutes = 15
        ThirtyMinutes = 30
        ' Names the other parts use for these values.
        [Minutes30] = [ThirtyMinutes]
        [Half_Hour] = [ThirtyMinutes]
        [HalfHour] = [ThirtyMinutes]
        [ThirtyMinuteInterval] = [ThirtyMinutes]
        [IntervalMinutes_30] = [ThirtyMinutes]
        [Half] = [ThirtyMinutes]
        [OneHour] = [HoursOnly]
        [None] = [HoursOnly]
        [Mins15] = [FifteenMinutes]
        [Interval30] = [ThirtyMinutes]
        [_30] = [ThirtyMinutes]
        [IntervalsOf30] = [ThirtyMinutes]
        [Time30] = [ThirtyMinutes]
        [QuarterHr] = [FifteenMinutes]
        [Sixty] = [HoursOnly]
        [Minutes_30] = [ThirtyMinutes]
        [Thirty] = [ThirtyMinutes]
        [Fifteen] = [FifteenMinutes]
        [FiveMin] = [FiveMinutes]
        [TenMin] = [TenMinutes]
        [fifteen_min] = [FifteenMinutes]
        [ThirtyMinute] = [ThirtyMinutes]
    End Enum

    Public Enum InvoiceReprintFormat
        ByReservation
        ByReservationPaid
        ByReservationUnPaid
        ByInvoice
        ByInvoicePaid
        ByInvoiceUnpaid
        ' Names the other parts use for these values.
        [InvoiceFormat] = [ByInvoice]
        [Standard] = [ByReservation]
        [ByPaidReservation] = [ByReservationPaid]
        [ByUnpaidReservation] = [ByReservationUnPaid]
        [ByPaidInvoice] = [ByInvoicePaid]
        [ByUnpaidInvoice] = [ByInvoiceUnpaid]
        [BookingInvoiceNumberEvent] = [ByReservation]
        [PaidBookingInvoiceNumberEvent] = [ByReservationPaid]
        [UnpaidBookingInvoiceNumberEvent] = [ByReservationUnPaid]
        [UnpaidBookingInvoiceNumber] = [ByInvoice]
        [UnpaidAndPaidBookingInvoiceNumber] = [ByInvoicePaid]
        [PaidAndUnpaidBookingInvoiceNumber] = [ByInvoiceUnpaid]
        [PDF] = 18
    End Enum

    Public Enum LabelTextType
        None
        RoomSingular
        [RoomPlural]
        [BuildingSingular]
        [BuildingPlural]
        [BillingReferenceSingular]
        [BillingReferencePlural]
        [ExternalReference]
        [GroupSingular]
        [GroupPlural]
        [SalesCategorySingular]
        [SalesCategoryPlural]
        [FirstContact]
        [SecondContact]
        [PONumber]
        [AreaSingular] = 25 'deliberately placing here to avoid sources having to migrate for a not backwards compatible enum
        [AreaPlural]
        [AcademicUnitSingular] = 15
        [AcademicUnitPlural]
        [SubjectSingular] = 18
        [SubjectPlural]
        [DomainSingular]
        [DomainPlural]
        [PONumberPlural]
        [PaymentTypeSingular]
        [PaymentTypePlural]
        ' Names the other parts use for these values.
        [Unit] = [AcademicUnitPlural]
        [GroupTitlePlural] = [GroupPlural]
        [AcademicUnitTitlePlural] = [AcademicUnitPlural]
        [Category] = [SalesCategoryPlural]
        [SingularLower] = 29
        [RoomTitleSingular] = [RoomSingular]
        [RoomTitlePlural] = [RoomPlural]
        [BuildingTitleSingular] = [BuildingSingular]
        [BuildingTitlePlural] = [BuildingPlural]
        [BillingReferenceTitle] = [BillingReferenceSingular]
        [BillingReferenceTitlePlural] = [BillingReferencePlural]
        [GroupTitleSingular] = [GroupSingular]
        [SalesCategoryTitleSingular] = [SalesCategorySingular]
        [SalesCategoryTitlePlural] = [SalesCategoryPlural]
        [AreaTitlePlural] = [AreaPlural]
        [AreaTitleSingular] = [AreaSingular]
        [AcademicUnitTitleSingular] = [AcademicUnitSingular]
        [SubjectTitlePlural] = [SubjectPlural]
        [DomainTitleSingular] = [DomainSingular]
        [DomainTitlePlural] = [DomainPlural]
        [PaymentTypeTitleSingular] = [PaymentTypeSingular]
        [PaymentTypeTitlePlural] = [PaymentTypePlural]
        [Room] = [RoomSingular]
        [Group] = [GroupSingular]
        [Groups] = [GroupPlural]
        [Rooms] = [RoomPlural]
        [Buildings] = [BuildingPlural]
        [BillingReferences] = [BillingReferencePlural]
        [BillingReference] = [BillingReferenceSingular]
        [Building] = [BuildingSingular]
        [Area] = [AreaSingular]
        [PaymentType] = [PaymentTypeSingular]
        [Subject] = [SubjectSingular]
        [Domain] = [DomainSingular]
        [PONumberTitlePlural] = [PONumberPlural]
        [ExternalReferenceTitle] = [ExternalReference]
    End Enum

    Public Enum ListAction
        AddSelected
        RemoveSelected
        AddAll
        RemoveAll
        ' Names the other parts use for these values.
        [Add] = 4
        [All] = [AddAll]
        [RemoveSource] = [RemoveSelected]
        [AddItem] = [AddSelected]
        [RemoveItem] = [RemoveSelected]
        [Selected] = [AddSelected]
        [ActionSelect] = [AddSelected]
        [ActionUnSelect] = [RemoveSelected]
        [ActionUnSelectAll] = [RemoveAll]
        [RemoveFromSelected] = [RemoveSelected]
        [Right] = [Add]
        [Left] = [Remove]
        [Remove] = 16
        [RemoveAllOverride] = [RemoveAll]
    End Enum

    Public Enum ListType
        Available
        Selected
        PreSelected
        ''' <summary>
        ''' ViewOnly and Secondary are both 2, the same as PreSelected, so all three are one value.
        ''' A Select Case can't tell them apart, and ToString or Enum.GetName may return any of the
        ''' three names.
        ''' </summary>
        ViewOnly = 2
        Secondary = 2
        ' Names the other parts use for these values.
        [NotSelected] = [Available]
        [Primary] = [Selected]
        [None] = [Available]
        [ListTypeAvailable] = [Available]
        [ListTypeSelected] = [Selected]
        [Double] = [Selected]
        [Regular] = [Available]
        [Selected2] = [Selected]
    End Enum

    Public Enum LiteStatus
        Confirmed = 1
        Tentative
        Cancelled
    End Enum

    Public Enum NavigatorBookingDisplayTime
        ReservedTime
        EventTime
        ' Names the other parts use for these values.
        [Event] = [EventTime]
    End Enum

    Public Enum NavigatorDoubleClickMode
        OpenItem
        ExpandFolder
        ' Names the other parts use for these values.
        [OpensTheItem] = [OpenItem]
        [ExpandsFolder] = [ExpandFolder]
        [ReservationsOnly] = 4
    End Enum

    Public Enum NavigatorImages
        [FolderClosed]
        [FolderOpen]
        [FolderClosedWithServiceOrders]
        [FolderOpenWithServiceOrders]
        [FolderClosedDeleted]
        [FolderOpenDeleted]
        Properties
        Item
        ItemDeleted
        PropertyItem
        Reminders
        Comments
        Attachments
        UserDefinedFields
        History
        [FolderClosedCanceled]
        [FolderOpenCanceled]
        [FolderClosedOld]
        [FolderOpenOld]
        ReminderDeleted
        CommentDeleted
        UserDefinedFieldDeleted
        [FolderClosedOldWithServiceOrders]
        [FolderOpenOldWithServiceOrders]
        Transactions
        [Drawings]
        [CourseInfo]
        [FolderClosedCancelledOld]
        [FolderOpenCancelledOld]
        [FolderClosedDeletedOld]
        [FolderOpenDeletedOld]
        [Email]
        Selection
        BillingReferenceAllocation
        PONumberAllocation
        Alert
        ' Names the other parts use for these values.
        [DeletedOldBooking] = 36
        [DeletedOldBookingSelected] = 37
        [CanceledOldBooking] = 38
        [CanceledOldBookingSelected] = 39
        [OldBookingWithServiceOrders] = 40
        [OldBookingWithServiceOrdersSelected] = 41
        [OldBooking] = 42
        [OldBookingSelected] = 43
        [DeletedBooking] = 44
        [DeletedBookingSelected] = 45
        [CanceledBooking] = 46
        [CanceledBookingSelected] = 47
        [BookingWithServiceOrders] = 48
        [BookingWithServiceOrdersSelected] = 49
    End Enum

    Public Enum NavigatorListType
        Bookings
        ServiceOrders
        ServiceOrderDetails
        Properties
        History
        Reminders
        Comments
        Attachments
        UserDefinedFields
        Attendees
        Transactions
        Drawings
        Emails
        Selections
        BillingReferenceAllocations
        PONumberAllocations
        WebRequestDetail
        ' Names the other parts use for these values.
        [ServiceOrderList] = [ServiceOrders]
        [EventList] = 18
        [Building] = 19
        [Notification] = 20
        [Room] = 21
        [Function] = 22
        [Resource] = 23
        [Inventory] = 24
        [RoomSecurity] = 25
        [ContactUs] = 26
        [Event] = 27
        [Contract] = 28
        [BookingList] = [Bookings]
        [UDF] = [UserDefinedFields]
        [ChangeHistory] = [History]
        [EventTransactions] = [Transactions]
        [BillingReferences] = 33
        [BillingReferencesWithDetails] = 34
        [WebRequests] = 35
        [Fixed] = 36
        [Null] = 37
        [ReservationBuilding] = 38
        [None] = 39
        [ServiceOrder] = [ServiceOrders]
        [Email] = [Emails]
        [Attachment] = [Attachments]
        [Drawing] = [Drawings]
        [Comment] = [Comments]
        [Selection] = [Selections]
        [BillingReferenceAllocation] = [BillingReferenceAllocations]
        [PONumberAllocation] = [PONumberAllocations]
    End Enum

    Public Enum NavigatorOpenType
        Reservation = -1
        Booking = -2
        ServiceOrder = -3
        Course = -4
        ' Names the other parts use for these values.
        [None] = 0
    End Enum

    Public Enum NavigatorSendConfirmationOption
        AlwaysPrompt
        Email
        PrintPreview
        Print
        ' Names the other parts use for these values.
        [Prompt] = [AlwaysPrompt]
        [Preview] = [PrintPreview]
    End Enum

    Public Enum NotificationRuleBookingTime
        EventStartTime
        ReservedStartTime
    End Enum

    Public Enum NotificationRuleSensitivityType
        Days
        Hours
    End Enum

    Public Enum NotificationSource
        Client
        Web
        Both
        ' Names the other parts use for these values.
        [None] = 3
        [GL] = 4
        [TELLERA] = 5
        [ProgramUser] = 6
        [Reservation] = 7
        [Book] = 8
        [Group] = 9
        [Bookings] = 10
        [Application] = 11
        [VirtualTELLERA] = [Web]
        [Undefined] = 13
        [ReservationWizard] = 14
        [Navigator] = 15
        [PC_Client] = [Client]
        [Web_Client] = [Web]
        [TELLERAClient] = [Client]
        [EventsDiaryNavToolsChangeDateTime] = 19
    End Enum

    Public Enum NotificationTriggerType
        NewBooking
        BookingDateTimeChange
        BookingRoomChange
        BookingStatusChange
        NewServiceOrder
        ServiceOrderChange
        ServiceOrderDeletionCancellation
        ' Names the other parts use for these values.
        [None] = 7
        [Deleted] = 8
        [DateTimeChange] = [BookingDateTimeChange]
        [RoomChange] = [BookingRoomChange]
        [StatusChange] = [BookingStatusChange]
        [DateTimeChanges] = [BookingDateTimeChange]
        [ResourceChanges] = [BookingRoomChange]
        [StatusChanges] = [BookingStatusChange]
        [ServiceOrderChanges] = [ServiceOrderChange]
        [ServiceOrderDeletion] = [ServiceOrderDeletionCancellation]
        [BookingDateTimeChanges] = [BookingDateTimeChange]
        [BookingRoomChanges] = [BookingRoomChange]
        [BookingStatusChanges] = [BookingStatusChange]
    End Enum

    Public Enum NotificationType
        Booking
        BookingReservation
        ServiceOrder
        WebUser
        VIP
        UDF
        ' Names the other parts use for these values.
        [NewCatering] = 6
        [NewSecurity] = 7
        [AttendanceChangeRequest] = 8
        [NewAV] = 9
        [Order] = 10
        [NewBookings] = [Booking]
        [Requests] = 12
        [Cancellations] = 13
        [Changes] = 14
        [VIP_Guests] = [VIP]
        [AttendeeNotProcessed] = 16
        [PreCheckInNotification] = 17
        [Rooms] = 18
        [Contact_Booking] = 19
        [NewBooking] = [Booking]
        [NewServiceOrders] = [ServiceOrder]
        [Messages] = 22
        [None] = 23
        [NewAttendee] = 24
        [CateringDelivery] = 25
        [AttendeeChanged] = 26
        [VIPFeedbackDelivery] = 27
        [Reservations] = [BookingReservation]
        [VIPBookings] = [VIP]
        [UserDefinedField] = [UDF]
        [Unspecified] = 31
        [Asset_Booking] = 32
        [UDF_Parent] = [UDF]
        [Ending_Booking] = 34
        [VIPEvent] = [VIP]
        [NewUserCreated] = 36
        [AttendingGuests] = 37
        [WebRegistration] = [WebUser]
        [Service_Orders] = [ServiceOrder]
        [BookingChanges] = [Booking]
        [ServiceOrders] = [ServiceOrder]
        [WebUserRegistration] = [WebUser]
    End Enum

    Public Enum PamServiceAuthenticationType
        Anonymous
        UseDefaultCredentials
        UseNetworkCredentials
        ' Names the other parts use for these values.
        [AD] = [UseDefaultCredentials]
        [BASIC] = [UseNetworkCredentials]
    End Enum

    Public Enum PaperSize
        Letter
        A4
        Legal
        ' Names the other parts use for these values.
        [Metric] = [A4]
        [Portrait] = [Letter]
        [Landscape] = [A4]
    End Enum

    ''' <summary>The parent types offered in pick lists, with the numbers of ParentType.</summary>
    Public Enum ParentTypeBase
        None = ParentType.None
        All = ParentType.All
        Reservation = ParentType.Reservation
        Book = ParentType.Booking
        Group = ParentType.Group
        ServiceOrder = ParentType.ServiceOrder
        ServiceOrderDetail = ParentType.ServiceOrderDetail
        Room = ParentType.Room
        Building = ParentType.Building
        Web = ParentType.WebRequest
        WebUser = ParentType.WebUser
        GroupReservation = ParentType.GroupReservation
        Course = ParentType.CampusCourse
    End Enum

    Public Enum ParentType
        None = -50
        ServiceOrderDetail = -48
        ServiceOrder = -46
        Booking = -44
        Room = -43
        Reservation = -42
        Group = -40
        Comment = -34
        Reminder = -32
        UDF = -38
        Building = -45
        Resource = -47
        WebRequest = -49
        CampusCourse = -60
        CampusCourseDates = -61
        All = -1
        WebUser = -62
        GroupReservation = -63
        WebTemplate = -64
        KioskProfile = -65
        Category = -66
        GroupNotificationRule = -67
        WebMenu = -68
        ' Names the other parts use for these values.
        [Course] = [CampusCourse]
        [PublicReservationType] = 1
        [CourseDates] = [CampusCourseDates]
        [OchAppointment] = 3
        [AddOnService] = 4
        [Order] = 5
        [Vehicle] = 6
        [Location] = 7
        [Organization] = 8
        [Contracts] = [Group]
        [Default] = 10
        [tblBuilding] = [Building]
        [Employee] = 12
        [Vendor] = 13
        [Permit] = 14
        [DetailOutputType] = 15
        [WebAppOptions] = 16
        [PrivateReservation] = 17
        [OrganizationType] = 18
        [Person] = 19
        [ImportFilter] = 20
        [DayEvent] = 21
        [VirtualURLType] = 22
        [KioskParent] = 23
        [ScheduledRoom] = 24
        [Tickler] = 25
        [Unknown] = 26
        [Team] = 27
        [Customer] = 28
        [CourseUDF] = [CampusCourse]
        [KioskBuild] = 30
        [VendorPortal] = 31
        [Equipment] = 32
        [Square] = 33
        [ConfComCheckout] = 34
        [EventManagerWebform] = 35
        [NotSet] = 36
        [REReservation] = [Reservation]
        [REBooking] = [Booking]
        [CPServiceOrder] = [ServiceOrder]
        [CourseDefinition] = [CampusCourse]
        [UserDefinedField] = [UDF]
        [ACCourses] = [CampusCourse]
        [UserDefinedFieldValue] = 43
        [TimeBlocking] = [CampusCourse]
        [UserDefinedAttribute] = 45
        [WebProcessTemplate] = 46
        [Inventory] = 47
        [ProposalAttachment] = 48
        [AcademicGroup] = 49
        [Locale] = 50
        [UDFReservation] = [Reservation]
        [UDFBooking] = [Booking]
        [UDFBookingDetail] = 53
        [UDFBookingOverrides] = 54
        [UDFCourse] = [CampusCourse]
        [FrontDeskOptions] = 56
        [ParentUDF] = [Group]
        [EventCoordinator] = 58
        [Misc] = 59
        [DeletedComment] = 60
        [VIPFeedback] = 61
        [CleaningSchedule] = 62
        [SavedSearch] = 63
        [CourseDetailOccurrence] = [CampusCourseDates]
        [CourseDetails] = [CampusCourse]
        [WebProcessTemplates] = 66
        [Event] = 67
        [CallComment] = 68
        [CallerAttribute] = 69
        [NotificationRule] = 70
        [SiteSettings] = 71
        [Function_Room] = [ServiceOrder]
        [EventItem] = 73
        [BookingGroup] = 74
        [KioskProfiles] = [KioskProfile]
        [GroupUDF] = [Group]
        [Groups] = [Group]
        [ResourceAgegancy] = [Resource]
        [ReservationScheduleDetail] = [Reservation]
        [ReservationControl] = [Reservation]
        [ReservationUDF] = [Reservation]
        [BookingDetailUDF] = [Booking]
        [BookingUDF] = [Booking]
        [BookingResourceUDF] = [Booking]
        [BookingItem] = [Booking]
        [Book] = [Booking]
        [ReservationUDFs] = [Reservation]
        [GroupErrors] = [Group]
        [RoomSetupSingle] = [Room]
        [RoomSetup] = [Room]
        [ReservationSchedule] = [Reservation]
        [ReservationGroup] = [Reservation]
        [BookingDetail] = [Booking]
        [BookingLayout] = [Booking]
        [ResourceItemServiceOrder] = [ServiceOrder]
        [ReservationDetail] = [Reservation]
        [BookingTime] = [Booking]
    End Enum

    Public Enum PasswordEncryptionMethod
        [DES]
        TripleDES
        ' Names the other parts use for these values.
        [Legacy] = 2
    End Enum

    Public Enum PricingMethod
        None
        Unit
        HourlyReservedTime
        HourlyEventTime
        HourlyServiceOrderTime
        HourlySpecified
        HalfDayFullDayReservedTime
        HalfDayFullDayEventTime
        HalfDayFullDayServiceOrderTime
        ' Names the other parts use for these values.
        [HourlySpecific] = [HourlySpecified]
        [Undetermined] = [Unit]
        [FacilityDefault] = [HourlyReservedTime]
        [ResourceDefault] = [HourlyEventTime]
        [ItemDefault] = [HourlyServiceOrderTime]
        [PerInterval] = [HourlySpecified]
        [FacilityHalfDayFullDay] = [HalfDayFullDayReservedTime]
        [ResourceHalfDayFullDay] = [HalfDayFullDayEventTime]
        [ItemHalfDayFullDay] = [HalfDayFullDayServiceOrderTime]
        [Flat] = 18
        [StandardUnitPrice] = 19
        [PerItemPricing] = 20
        [HourlyServiceTime] = [HourlyServiceOrderTime]
        [HalfDayFullDayServiceTime] = [HalfDayFullDayServiceOrderTime]
        [PerGroupQuantity] = 23
        [PerSetupCount] = 24
        [PerServiceTime] = 25
        [PerPricingItemQuantity] = 26
        [PerTimeFrame] = 27
        [PerHourTimeFrame] = 28
        [PerHourServiceTime] = 29
        [DiscountUnitPrice] = 30
        [Hourly_PerHour] = 31
        [Hourly_2HourSegments] = 32
        [Hourly_NHours] = 33
        [Daily_PerUnitDailyCharge] = 34
        [Daily_FirstDayPlusNextNFreeDays] = 35
        [Daily_FirstDayPlusNextNftHalfDayFreeDays] = 36
        [PerPersonPricing] = 37
        [PerRoomGroupPricing] = 38
        [PerPerson] = 39
        [TimeBase] = 40
        [TimeBaseHD] = 41
        [TimeBaseHDHrly] = 42
        [PerHour] = 43
        [EventDayPartRate] = [HalfDayFullDayEventTime]
        [ReservedDayPartRate] = [HalfDayFullDayReservedTime]
        [ServiceDayPartRate] = [HalfDayFullDayServiceOrderTime]
        [EventTimeRate] = [HourlyEventTime]
        [ReservedTimeRate] = [HourlyReservedTime]
        [ServiceTimeRate] = [HourlyServiceOrderTime]
        [HourlyRate] = [HourlySpecified]
        [PerUnitRate] = [Unit]
        [Actual] = 52
        [Complimentary] = 53
        [Normal] = 54
        [Fixed] = 55
        [Setup] = 56
        [HourlyMinimum] = 57
        [Resource] = 58
        [FixedHybridPerEventHour] = 59
        [FixedHybridPerReservedHour] = 60
        [FixedHybridPerServiceHour] = 61
        [SetRatePerEventHour] = 62
        [SetRatePerReservedHour] = 63
        [SetRatePerServiceHour] = 64
        [SetRatePerUnitOfMeasure] = 65
        [SetRateFlatAmount] = 66
        [ResrvdHourly] = [HourlyReservedTime]
        [EventHourly] = [HourlyEventTime]
        [ServiceHourly] = [HourlyServiceOrderTime]
        [ResrvdHalfOrFullDay] = [HalfDayFullDayReservedTime]
        [EventHalfOrFulLDay] = [HalfDayFullDayEventTime]
        [ServiceHalfOrFullDay] = [HalfDayFullDayServiceOrderTime]
        [ZeroPrice] = [None]
        [DontApply] = 74
        [FlatAmount] = 75
        [Discount] = 76
        [MinimumCharge] = 77
        [MaxCharge] = 78
        [HourlyAdjustable] = 79
        [HalfDayFullDayMin] = 80
        [HalfDayFullDayMax] = 81
        [NoCharge] = 82
        [DayHour] = [HalfDayFullDayEventTime]
        [DayReservedHour] = [HalfDayFullDayReservedTime]
        [DayServiceHour] = [HalfDayFullDayServiceOrderTime]
        [ReservedHour] = [HourlyReservedTime]
        [ServiceHour] = [HourlyServiceOrderTime]
        [HourlySetupTeardown] = [HourlyServiceOrderTime]
        [Daily] = [HalfDayFullDayReservedTime]
        [HalfdaySetupTeardown] = [HalfDayFullDayServiceOrderTime]
        [NA] = [None]
        [Hourly] = [HourlySpecified]
        [HourlyReserved] = [HourlyReservedTime]
        [HourlyEvent] = [HourlyEventTime]
        [HalfDayFullDay] = [HalfDayFullDayReservedTime]
        [Hour] = [HourlyEventTime]
        [HourlyService] = [HourlyServiceOrderTime]
        [HalfDayFullDayReserved] = [HalfDayFullDayReservedTime]
        [HalfDayFullDayEvent] = [HalfDayFullDayEventTime]
        [HalfDayFullDayService] = [HalfDayFullDayServiceOrderTime]
        [Halfday] = [HalfDayFullDayEventTime]
    End Enum

    Public Enum QuickModeQuantityFlag
        QuantityBlank
        QuantityOne
        UseEstimatedCount
        ' Names the other parts use for these values.
        [One] = [QuantityOne]
        [None] = [QuantityBlank]
        [Attendance] = [UseEstimatedCount]
        [Both] = 6
    End Enum

    Public Enum RatePlanCalculationType
        None
        OverrideGroup
        InAdditionToGroup
        ' Names the other parts use for these values.
        [NotUsed] = [None]
    End Enum


    Public Enum RegisteredClientProduct
        None
        Enterprise
        Professional
        Lite
        Campus
        Workplace
        Legal
    End Enum

    Public Enum RegistryType
        Text = 1
        Number
        Time
        [DoubleValue]
        YesNo
        ComboBox
        AIUSpecial
        Color
        ComboBoxSpecial
        Memo
        Search
        ' Names the other parts use for these values.
        [Date] = 12
        [ComboBoxFromString] = [ComboBox]
    End Enum

    Public Enum ReminderDueDateCalcMethod
        EventDate
        DateAdded
        ' Names the other parts use for these values.
        [ReminderAddedDate] = [DateAdded]
        [DateEntry] = [DateAdded]
        [EventDateOffset] = [EventDate]
    End Enum

    Public Enum ReportConstraintType
        Building
        Category
        Status
        RoomType
        EventType
        GroupType
        TransactionType
        ''' <summary>
        ''' The explicit 9 leaves 7 and 8 unused; Floor ends the list at 14.
        ''' </summary>
        Unit = 9
        CourseType
        CourseBuilding
        CourseRoomType
        Term
        Floor
        ' Names the other parts use for these values.
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, and the four members carry the same numbers as the first four of
    ''' VEMSLocationFormat. RoomDisplay instead has RoomCode 0 and RoomDescription 1.
    ''' </summary>
    Public Enum ReportRoomDescription
        RoomCode = 1
        RoomDescription
        BuildingCodeRoomCode
        BuildingCodeRoomDescription
    End Enum

    Public Enum ReportSection
        All
        Daily
        Sales
        Statistics
        Other
        Exceptions
        Billing
        Academic
    End Enum

    ''' <summary>
    ''' Each value equals the ReportType member of the same name.
    ''' </summary>
    Public Enum ReportSectionDaily
        EventSchedule = -1
        SetupWorkSheet = -2
        ServiceOrderSchedule = -36
        ResourceSchedule = -37
        ServiceOrderForms = -39
        ActivitySchedule = -71
        RoomCards = -87
        EventCalendar = -90
        BanquetEventOrder = -125
        AttendeeVisitorReport = -161
        ProductionAreaReport = -168
        ServiceOrderChangeReport = -175
    End Enum

    Public Enum ReportSectionQuery
        Reservation
        ''' <summary>
        ''' 1 and 2 are unused.
        ''' </summary>
        SalesAndStatistics = 3
    End Enum

    ''' <summary>
    ''' Each value equals the ReportType member of the same name.
    ''' </summary>
    Public Enum ReportSectionSales
        SalesByResource = -40
        SalesByGroup = -41
        SalesByGroupType = -46
        SalesByCategory = -48
        SalesByBooking = -81
        SalesByReservation = -85
        SalesByBillingReference = -131
        StatusChangesByReservation = -169
        StatusChangesByBooking = -170
    End Enum

    ''' <summary>
    ''' Each value equals the ReportType member of the same name.
    ''' </summary>
    Public Enum ReportSectionStatistics
        GroupStatistics = -42
        EventTypeAnalysis = -43
        RoomStatistics = -49
        RoomUtilization = -114
        ReservationSourceAnalysis = -144
        RoomUtilizationByHour = -154
        ResourceStatistics = -163
        ResourceUtilizationByHour = -164
        RoomAvailability = -166
        SetupCountAnalysis = -172
        SeatOccupancyReport = -173
        BenchmarkMetricsReport = -174
    End Enum

    ''' <summary>
    ''' AutomatedReportType, ReportSectionDaily, ReportSectionSales and ReportSectionStatistics use
    ''' these exact numbers for the same names, so a value cast between them keeps its meaning. A
    ''' number changed here has to change in those enums too.
    ''' </summary>
    Public Enum ReportType
        EventSchedule = -1
        SetupWorkSheet = -2
        [UndefinedSetups] = -3
        ' ReSharper disable once InconsistentNaming
        ServiceOrderSchedule = -36
        ResourceSchedule = -37
        ServiceOrderForms = -39
        SalesByResource = -40
        SalesByGroup = -41
        GroupStatistics = -42
        EventTypeAnalysis = -43
        SalesByGroupType = -46
        SalesByCategory = -48
        RoomStatistics = -49
        TransactionReport = -53
        ReminderReport = -63
        StatusReminderReport = -65
        WaitListReport = -66
        ActivitySchedule = -71
        CancellationReport = -72
        SalesByBooking = -81
        BookingReport = -83
        Confirmations = -84
        SalesByReservation = -85
        BookingConflictAnalysis = -86
        RoomCards = -87
        EventCalendar = -90
        ReservationBookReport = -91
        [ReservationSummary] = -93
        BuildingHoursExceptions = -100
        CancellationSummary = -101
        Labels = -103
        [InactiveGroups] = -108
        InactiveRooms = -109
        RoomUtilization = -114
        BookingPoolConflictAnalysis = -115
        BanquetEventOrder = -125
        SalesBySalesCategory = -129
        VisitorReport = -130
        SalesByBillingReference = -131
        NoShowReport = -132
        EarlyCheckOut = -133
        CategoryStatistics = -135
        BookingNoticeStatistics = -136
        ExternalRequestStatistics = -137
        VIPEventSchedule = -138
        TransitionReport = -139
        RoomOccupancySummary = -141
        GroupsWithMultipleBookings = -142
        InvalidServiceOrders = -143
        ReservationSourceAnalysis = -144
        InvalidBillingReferences = -145
        Invoice = -146
        BillingWorksheet = -147
        VoidedTransactionReport = -148
        AgeingReport = -149
        Statement = -150
        GeneralLedgerDistribution = -151
        RoomUtilizationByHour = -154
        AttendeeVisitorReport = -161
        BuildingHoursReport = -162
        ResourceStatistics = -163
        ResourceUtilizationByHour = -164
        ArrivalsDepartures = -165
        RoomAvailability = -166
        InactiveWebTemplates = -167
        ProductionAreaReport = -168
        StatusChangesByReservation = -169
        StatusChangesByBooking = -170
        CheckInStatistics = -171
        SetupCountAnalysis = -172
        SeatOccupancyReport = -173
        BenchmarkMetricsReport = -174
        ServiceOrderChangeReport = -175
        RoomCardQRCode = -176
        CampusCourseList = -300
        CampusOverUnderUtilization = -301
        CampusCourseChanges = -302
        CampusAcademicTimeBlockUtilization = -303
        CampusFinalExamSchedule = -304
        CampusClassroomUtilization = -305
        CampusAcademicUnitStatistics = -306
        CampusCourseTypeAnalysis = -307
        CampusClassroomUtilizationByHour = -308
        CampusUnmetPreferences = -309
        CampusPreferencesSummary = -310
        CampusInstructorBackToBackReport = -311
        CampusPrimeTimeUsageReport = -312
        CampusCoursePreferences = -313
        CampusFinalExamCourseList = -314
        CampusTimeBlockViolations = -315
        CampusTimeBlockRoomUsage = -316
        CampusTrendReport = -317
        CampusInstructorSummary = -318
        CampusCourseConflictsReport = -319
        ' Names the other parts use for these values.
        [Schedules] = 32
        [ResourceCalendar] = 33
        [DisplayGridAvailability] = 35
        [CalendarFormat] = 37
        [ResourceScheduleByDate] = 77
    End Enum

    ''' <summary>
    ''' Numbering starts at -18 and counts up, so All lands on -1 and EventType on 0, the value an
    ''' unset variable of this type holds. ReservationSource is 1 and HostLocation is 20.
    ''' </summary>
    Public Enum ReservationRequiredFields
        [SpecificRoom] = -18
        Dates
        [StartTime]
        [EndTime]
        [TimeZoneID]
        [TempRoomDescription]
        [RoomType]
        [Floor]
        [SetupTypeSearch]
        [Status]
        [ReconfirmDate]
        [SecondContactTemp]
        [SecondContact]
        [FirstContactTemp]
        [FirstContact]
        [Group]
        [EventName]
        All
        [EventType]
        [ReservationSource]
        [SetupType]
        [SetupCount]
        [PricingPlan]
        [SalesCategory]
        [PaymentType]
        [PONumber]
        [Salesperson]
        [EventCoordinator]
        [EstimatedCount]
        [Phone]
        [EmailAddress]
        [BillingReference]
        [Fax]
        [CalendarStyle]
        [WebUser]
        [WebTemplate]
        UDFs
        [URL]
        HostLocation
        ' Names the other parts use for these values.
        [Views] = 22
        [Buildings] = 23
        [ReservationCategoryID] = 24
        [NoRequired] = [All]
        [MasterAccount] = 30
        [MeetingManager] = 31
        [CateringCoordinator] = 32
        [ExhibitHallCoordinator] = 33
        [SetupCoordinator] = 34
        [Days] = 36
        [SetupCheck] = [SetupTypeSearch]
        [VCLocation] = 38
        [Contact1Method] = 39
        [Resources] = 43
        [None] = [All]
        [UserDefinedField1] = 45
        [UserDefinedField2] = 46
        [UserDefinedField3] = 47
        [UserDefinedField4] = 48
        [UserDefinedField5] = 49
        [UserDefinedField16] = 50
        [UserDefinedField17] = 51
        [UserDefinedField18] = 52
        [UserDefinedField19] = 53
        [UserDefinedField20] = 54
        [UserDefinedField11] = 55
        [UserDefinedField12] = 56
        [UserDefinedField13] = 57
        [UserDefinedField14] = 58
        [UserDefinedField15] = 59
        [OwnerID] = 62
        [FirstContactPhone] = 63
        [FirstContactFax] = 64
        [FirstContactEmailAddress] = 65
    End Enum

    Public Enum ReservationSource
        WebClient
        Wizard
        ''' <summary>
        ''' The explicit 3 leaves 2 unused; the later members run from 4 (OutlookClient) to 9
        ''' (RoomSign).
        ''' </summary>
        Virtual = 3
        OutlookClient
        Campus
        Kiosk
        ReservationImportUtility
        AIU
        RoomSign
        ' Names the other parts use for these values.
        [ServiceOrderDetail] = 10
        [ServiceOrder] = 11
    End Enum
    Public Enum ResourceBlock
        ReservedTime = -66
        EventTime = -64
        ServiceOrderTime = -62
        ' Names the other parts use for these values.
        [DoesNotMatter] = -61
        [DirectBill] = -60
    End Enum

    Public Enum RESTimeDisplay
        None
        EventTime
        ReservedTime
        ' Names the other parts use for these values.
        [Reserved] = [ReservedTime]
    End Enum

    Public Enum RoomCardField
        None
        RoomDescription
        [Date]
        EventName
        GroupName
        EventTime
        ReservedTime
        ' Names the other parts use for these values.
        [NotSelected] = [None]
        [CustomField] = 8
        [RoomTypeName] = 9
        [AttributeGroup1] = 10
        [CensusDefinedAttributes] = 11
        [DRGroup] = 12
        [BlockDate] = 13
        [ServiceDate] = [Date]
        [BkgEventName] = [EventName]
        [ResTime] = [ReservedTime]
        [EventTimes] = [EventTime]
        [ReservedTimes] = [ReservedTime]
        [Room] = [RoomDescription]
        [Group] = [GroupName]
    End Enum

    Public Enum RoomClassification
        ''' <summary>
        ''' All is 0 here, not -1 as in ParentType and several other enums, and
        ''' CampusNotificationMode.All is 1. An All member can't be recognised by one number across
        ''' enums.
        ''' </summary>
        All
        Standard
        Combo
        OverrideDescription
        Pool
        ' Names the other parts use for these values.
        [TempRoom] = 5
        [VirtualRoom] = 6
        [Event] = 7
        [Classroom] = 8
        [NonLocation] = 9
        [None] = [All]
        [TemporaryRoom] = [TempRoom]
        [Temporary] = [TempRoom]
        [BoardRoom] = 13
        [RoomCombo] = [Combo]
        [Component] = 15
        [Dedicated_Space] = 16
        [Group] = 17
        [ComboRoom] = [Combo]
        [Override] = [OverrideDescription]
    End Enum

    Public Enum RoomDisplay
        RoomCode
        RoomDescription
        ' Names the other parts use for these values.
        [Description] = [RoomDescription]
        [Code] = [RoomCode]
        [ID] = [RoomCode]
        [Name] = [RoomDescription]
        [RoomNumber] = [RoomCode]
        [ComboComponents] = 7
        [Room] = [RoomCode]
    End Enum

    Public Enum RoomParentType
        Room
        View
        WebTemplate
        User
        NotificationRule
        GroupNotificationRule
        Kiosk
        CampusDomain
        CampusUnit
        RoomConfigurationWizard
        CampusFinalExamSession
        CampusScenario
        Resource
        NoShowNotificationRule
        ' Names the other parts use for these values.
        [AcademicUnit] = [CampusUnit]
        [FinalExamSession] = 15
        [Event] = 16
        [FieldTrip] = 17
        [InteractiveVideoNetwork] = 18
        [ScheduledEvent] = 19
        [Booking] = 20
        [Request] = 21
        [Building] = 22
        [BuildingArea] = 23
        [Reservation] = 24
        [None] = 25
        [Scenario] = [CampusScenario]
        [WebLink] = [WebTemplate]
        [CheckInNotificationRule] = 28
        [Template] = [WebTemplate]
        [Selection] = [RoomConfigurationWizard]
        [Global] = [User]
        [Campus_Domain] = [CampusDomain]
        [RoomTypeXResourceCategory] = [Resource]
        [NoShowNotification] = [NoShowNotificationRule]
        [KioskProfiles] = [Kiosk]
        [ResourceExclusion] = [Resource]
        [KioskProfile] = [Kiosk]
        [Rooms] = [Room]
    End Enum

    ''' <summary>
    ''' The values are Everyday -2, WeekendsOnly -1, AllWeekdays 0, then Sunday 1 through Saturday
    ''' 7. This differs from the SQLDay constants (Monday 1, Sunday 7) and from CampusDayOfWeek
    ''' (Sunday 0).
    ''' </summary>
    Public Enum RoomUtilizationDayOfWeek
        Everyday = -2
        [WeekendsOnly]
        AllWeekdays
        [Sunday]
        [Monday]
        [Tuesday]
        [Wednesday]
        [Thursday]
        [Friday]
        [Saturday]
        ' Names the other parts use for these values.
        [All] = [Everyday]
    End Enum

    Public Enum SearchMethod
        Standard
        SpecificRoom
        BestFit
        Conflict
        ' Names the other parts use for these values.
        [ByCriteria] = 4
        [EverySelected] = 5
        [BestFitFast] = [BestFit]
    End Enum

    ''' <summary>
    ''' Many report members share their ReportType number, but not all. AgeingReport is -52 here and
    ''' -149 in ReportType, NoShowReport is -112 against -132, and ResourceStatistics is -168
    ''' against -163. In ReportType, -168 is ProductionAreaReport. Casting a ReportType number here
    ''' can land on a different process.
    ''' </summary>
    Public Enum SecurityProcess
        NoneFullAccess = 0
        EventSchedule = -1
        SetupWorksheet = -2
        UndefinedSetups = -3
        DefineEditRooms = -4
        DefineEditBuildings = -5
        DefineEditRoomGroupings = -6
        DefineEditSetupTypes = -7
        DefineEditFeatures = -8
        DefineEditRateSchedules = -9
        DefineEditCalculations = -10
        DefineEditAccounts = -11
        DefineEditPaymentTypes = -12
        DefineEditEventTypes = -14
        DefineEditGroupTypes = -15
        DefineEditSalesCategories = -16
        DefineEditStatusCodes = -17
        DefineEditReminderTypes = -18
        DefineEditHolidays = -19
        DefineEditCategories = -20
        DefineEditMessages = -21
        DefineEditDepartments = -23
        OpenReservationWizard = -24
        OpenNavigator = -26
        DefineEditGroups = -27
        [CalendarInquiry] = -28
        OpenReservationBook = -29
        BrowseReservations = -30
        DefineEditRatePlans = -33
        ' ReSharper disable once InconsistentNaming
        ServiceOrderSchedule = -36
        ResourceSchedule = -37 'was not classified as Inventory Planning reflecting old code commented.
        ServiceOrderForms = -39 'was not classified as Inventory Planning reflecting old code commented.
        SalesByResource = -40 'was not identified as a Sales report in the client reflecting old code commented
        SalesByGroup = -41 'was not identified as a Sales report in the client reflecting old code commented
        GroupStatistics = -42 'was not identified as a Statistical report in the client reflecting old code commented
        EventTypeAnalysis = -43 'was not identified as a Statistical report in the client reflecting old code commented
        DefineEditQueries = -44 'was not classified reflecting old code commented
        SalesByGroupType = -46
        SalesByCategory = -48
        RoomStatistics = -49
        Invoicing = -50
        PaymentsDepositsAdjustments = -51
        AgeingReport = -52
        TransactionReport = -53
        ReprintAnInvoice = -55
        VoidAnInvoice = -56
        AttendanceEntry = -57
        ModifyReservations = -59
        ModifyCriticalBookingInformation = -60
        ModifyBookingDetails = -61
        AllowTELLERARoomSignAdministration = -62
        AccessReminders = -64
        StatusReminderReport = -65
        WaitListReport = -66
        DefineEditPublicViews = -70
        ActivitySchedule = -71
        CancellationReport = -72
        ResourceCalendarInquiry = -73
        InvoiceDetailReport = -74
        GeneralLedgerDistribution = -75
        SalesByBooking = -81 'was not classified as a Sales report in the client reflecting old code commented
        VoidedTransactionReport = -82
        Confirmations = -84
        SalesByReservation = -85
        BookingConflictAnalysis = -86 'was not classified as a Inventory Planning report
        RoomCards = -87
        EventCalendar = -90
        DefineEditUserDefinedFields = -92
        ReservationSummary = -93
        Statements = -95
        WebReservations = -96
        DefineEditWebUsers = -97
        CopyReservation = -98 ' ReSharper disable once InconsistentNaming
        BuildingHoursExceptions = -100
        CancellationSummary = -101
        DefineEditCommentTypes = -104
        ExplodeComboRooms = -105
        ModifyNonCriticalBookingInformation = -106
        DefineEditFloors = -107
        InactiveGroups = -108
        InactiveRooms = -109
        NoShowReport = -112
        RoomUtilization = -114
        CheckInStatus = -118
        DefineEditWebTemplates = -119
        DefineEditNotificationRules = -120
        [EmailHistory] = -121
        [AcademicImport] = -122
        DefineEditWebMenus = -124
        BanquetEventOrder = -125
        DefineEditReservationSources = -127
        DefineEditBillingReferences = -128
        VisitorReport = -130
        SalesByBillingReference = -131
        BookingNoticeStatistics = -136
        TransitionReport = -139
        RoomOccupancySummary = -141
        GroupsWithMultipleBookings = -142
        InvalidServiceOrders = -143
        ReservationSourceAnalysis = -144
        InvalidBillingReferences = -145
        ModifyBookingDetailItemPricing = -148
        DefineEditRoomCardFormats = -149
        DefineEditCalendarFormats = -150
        DefineEditCancelReasons = -151
        AllowDepartmentSelection = -152
        DefineEditCalendarStyles = -153
        RoomUtilizationByHour = -154
        DefineEditResourcesPro = -155
        DefineEditWebText = -156
        BrowseTransactions = -157
        [DefinePublicMemorizedReportSetups] = -158
        DefineEditAreas = -159
        DefineEditGroupNotificationRules = -160
        AttendeeVisitorReport = -161
        Visitors = -162
        DefineEditWebSecurityTemplates = -163
        DefineEditPONumbers = -164
        DefineEditBuildingHours = -165
        DefineEditKioskProfiles = -166
        DefineEditFloorPlanDiagrams = -167
        ResourceStatistics = -168
        DefineEditWebTranslations = -169
        ConfigureWebTemplateLDAPGroups = -170
        DefineEditFloorPlanIndicators = -171
        ResourceUtilizationByHour = -172
        DefineEditKioskMenus = -173
        ArrivalsDeparturesReport = -174
        DefineEditReservationWizardTemplates = -175
        RoomAvailability = -176
        InactiveWebTemplates = -177
        ProductionAreaReport = -178
        StatusChangesByReservation = -179
        StatusChangesByBooking = -180
        ViewAndBookAccessAllRooms = -181
        DefineEditNoShowNotificationRules = -182
        CheckInStatistics = -183
        SetupCountAnalysis = -184
        SeatOccupancyReport = -185
        EMSAPI = -186
        ManageServices = -187
        DataTranslation = -188
        BenchmarkMetricsReport = -189
        DefineEditCurrencySymbols = -190
        DeleteAttachments = -200 'was not classified as Administrative process
        DefineEditAttachmentTypes = -201 'was not classified as Administrative process
        DefineEditWordMergeDocuments = -202 'was not classified as Administrative process
        DefineEditPackages = -203
        ServiceOrderChangeReport = -204
        DefineEditAutomatedReports = -205
        RoomCardQRCode = -206 'was not classified as Inventory Planning report
        TMSSettings = -207
        PolycomSettings = -208
        CampusSynchronizeBuildings = -300
        CampusSynchronizeRoomTypes = -301
        CampusSynchronizeRooms = -302
        CampusSynchronizeInstructors = -303
        CampusSynchronizeUnits = -304
        CampusSynchronizeSubjects = -305
        CampusConfigureUnits = -306
        CampusAcademicBook = -307 'deprecated
        CampusAcademicBrowser = -308
        CampusEditTerms = -309
        CampusDefineEditScenarios = -311 'deprecated
        CampusPublish = -313 'deprecated
        CampusSynchronizeTerms = -314
        CampusCourseListReport = -315
        CampusOverUnderReport = -316
        CampusMatchCourseTypesRoomTypes = -317
        CampusSynchronizeCourseTypes = -318
        CampusCourseChangesReport = -319
        CampusAcademicTimeBlockUtilizationReport = -320
        CampusDefineEditFinalExamSessions = -321
        CampusConfigureInstructors = -322
        CampusFinalExamScheduleReport = -323
        CampusDefineEditFinalExamScheduleTemplates = -324
        CampusClassroomUtilizationReport = -325
        CampusAcademicUnitStatistics = -326
        CampusCourseTypeAnalysisReport = -327
        CampusClassroomUtilizationByHour = -328
        CampusUnmetPreferences = -329
        CampusPreferencesSummary = -330
        CampusInstructorBackToBackReport = -331
        CampusPrimeTimeUsageReport = -332
        CampusOpenNavigator = -333
        CampusCoursePreferencesReport = -334
        CampusConfigureCourseTypes = -335
        CampusAllowDomainSelection = -336
        CampusSyncCourses = -337
        CampusManuallyUpdateSIS = -338
        CampusSetPreferences = -339
        CampusAddNewCourses = -340
        CampusEditCancelCourses = -341
        CampusCopyTermPreferences = -342
        CampusDefineEditDomains = -343
        CampusFinalExamCourseListReport = -344
        CampusShareUnshareSpace = -345 'deprecated
        CampusAddNewSections = -346
        CampusWebAdmin = -347
        CampusSetSpecificRoomPreferences = -348
        CampusEditCourseTitle = -349
        CampusEditCourseNumber = -350
        CampusEditCourseSection = -351
        CampusEditCourseSubject = -352
        CampusEditCourseInstructor = -353
        CampusEditCourseEnrollment = -354
        CampusEditCourseCreditHours = -355
        CampusEditCourseNotes = -356
        CampusEditCourseDates = -357
        CampusEditCourseTimes = -358
        CampusEditCourseDaysOfTheWeek = -359
        CampusEditCourseCourseType = -360
        CampusEditCourseSeatFill = -361
        CampusEditShareSpaceAcrossDomains = -362
        CampusDefineEditTimeBlockTemplates = -363
        CampusOverrideTimeBlockPatterns = -364
        CampusSearchForRooms = -365
        CampusTimeBlockViolations = -366
        CampusTimeBlockRoomUsage = -367
        CampusTrendReport = -368
        CampusInstructorSummary = -369
        CampusPreassignScenarios = -370
        CampusConfigureSubjects = -371
        CampusCourseConflictsReport = -372
        ' Names the other parts use for these values.
        [ReservationsMultiDetail] = 1
        [NavigatorFullAccess] = 4
        [BookingDeskAccess] = 6
        [EditBooking] = 7
        [ChangeBookingDateTime] = 10
        [CreateContactFromAnotherGroup] = 12
        [CourseUpdates] = 15
        [BookingServiceOrderNew] = 17
        [UpdateStatus] = 23
        [CAMOptimize] = 25
        [LanguageTranslater] = 30
        [ReservationAdd] = 31
        [CopyBookings] = 32
        [SISPostPublishChanges2] = 33
        [FullProcessAccess] = 34
        [LimitedChangeAdvancedOptions] = 35
        [CreateEditCourses] = 36
        [campusRooms] = 38
        [CAM_LockInRoomAssignments] = 42
        [BookingEdit] = 44
        [ReservationEditor] = 45
        [IEEETransactionPayment] = 46
        [ChangeBookingStatus] = 47
        [ReconfirmDates] = 49
        [CreateEditCourseDates] = 55
        [POpen] = 61
        [CAM_AllUnits] = 63
        [CampusUseGroup] = 64
        [CampusCustomCodeExport] = 65
        [TELLERARoomAttributes] = 66
        [CampusCopyFromProductionToVirtualDatabase] = 67
        [CampusEditBadges] = 68
        [CampusMoveDates] = 69
        [CampusRevert] = 70
        [CampusEditOrderDetailsOnMultipleCourses] = 71
        [CampusEditFeaturesOnMultipleCourses] = 72
        [CampusFloorPlans] = 73
        [CampusInfoView] = 74
        [CampusRecordState] = 75
        [AcademicProcesses] = 76
        [WebGroupDetailsChargeInfoReadOnly] = 77
        [RecurringReservations] = 103
        [ScheduleDepartmental] = 105
        [BookingEditAfterBillingDone] = 107
        [ServiceOrderRequestPrint] = 108
        [AccessBooking] = 109
        [PrintConfirmationsMemosEtc] = 110
        [IEEEReservation] = 112
        [IEEEBooking] = 113
        [IEEEServiceOrder] = 114
        [GroupReservationCreate] = 115
        [ServiceOrdersAllowServiceOrderOpen] = 116
        [EditBookingCount] = 117
        [AdministerUsers] = 118
        [ReservationReportsProduce] = 120
        [AllowReconfirmReservations] = 122
        [edtUserBaseEntities] = 123
        [ViewBookingProperties] = 124
        [FacultyLoading] = 126
        [FacultyView] = 127
        [FacultyRoomsView] = 128
        [SpaceCommitteeReviewAccess] = 129
        [AdminHoursOfOperationEntity] = 130
        [MRFMaintenanceUtilityRestaurantCoursesMaster] = 132
        [MRFMaintenanceUtilityRestaurantMenuItemsMaster] = 133
        [ResetSharedSpaceSettings] = 142
        [BookingReservations] = 143
        [TELLERACampusMaintainAcademicUnitsOutsideOfUsersAcademicUnit] = 145
        [CopySectionPreferences] = 163
        [AddCourseDate] = 164
        [AddRequests] = 165
        [SetTerms] = 166
        [Frame_Course_Browse_Courses_View_SIS_ID] = 167
        [UpdateScheduleParameters] = 170
        [Room_Assign] = 171
        [SetupDomains] = 172
        [Bookings] = 173
        [eCoursePreferencesEdit] = 174
        [AssignBooking] = 177
        [PostPublishProcess] = 178
        [Campus_UnitBrowse_ManageAll] = 179
        [CAM_Courses] = 180
        [GeneralCategories] = 182
        [GroupUseRates] = 183
        [RoomTypes] = 185
        [KioskSetup] = 186
        [FloorPlanSettings] = 187
        [ImportExportUtility] = 188
        [GroupsOrderCategory] = 189
        [GroupsOrderCharge] = 190
        [GroupTypeCancelled] = 191
        [GroupTypeWaiting] = 192
        [GroupProfiles] = 193
        [GroupCheckinSetupCount] = 194
        [GroupsSharingResources] = 195
        [GroupsMoveDates] = 196
        [GroupsConvert] = 197
        [GroupsGenerate] = 198
        [PricingPlans] = 200
        [Attachments] = 204
        [CreateDeleteSubjects] = 205
        [Tickler] = 206
        [ImportCampus] = 207
        [ImportCampusAdvanced] = 208
        [CampusCustomCodeImport] = 209
        [ADAPanel] = 210
        [ADARoom] = 211
        [ADARoomToEvent] = 212
        [ADAResourceExceptions] = 213
        [ADAShowTrackRoom] = 214
        [ADAUseResourceBlocking] = 215
        [AutomaticAreaAssignment] = 216
        [GroupsConversionException] = 217
        [WebServiceOrderInfoPanelSetupCount] = 218
        [WebGroupDetailsShowRoomDescriptionAlways] = 219
        [WebAllowRatePlansInServiceOnlyMode] = 220
        [WebGroupFeesAreEstimates] = 221
        [NewGroupDeclineIsCancel] = 222
        [WebRoomAttributes] = 223
        [Alerts] = 224
        [ImportExportBuildings] = 225
        [ImportExportRooms] = 226
        [CourseListAddCourse] = 227
        [CourseListViewCampusProfile] = 228
        [CourseListViewReservationSummary] = 229
        [DashboardReservations] = 236
        [DashboardUnconfirmedBookings] = 237
        [DashboardExceptions] = 238
        [WaitListStatusBrowse] = 239
        [ReconfirmStatusBrowse] = 240
        [DashboardServices] = 241
        [CampusStandardRates] = 319
        [StandardRate] = 320
        [Scenarios] = 321
        [PersonalCalendar] = 323
        [ViewTELLERAMessages] = 329
        [ProcessWaitList] = 330
        [ProcessReconfirm] = 331
        [SetTELLERANextPreference] = 332
        [Flagging] = 333
        [TMSActivity] = 335
        [PolycomActivity] = 336
        [ConferenceSchedules] = 337
        [CreateBookingForEverydayUsers] = 338
        [InventoryTicklerGoTo] = 339
        [ReminderGoTo] = 340
        [CrossListCrossDomains] = 341
        [Contacts] = 342
        [fncRESEditNavigatorHistoricalCounts] = 343
        [EditOtherStatusBookings] = 344
        [BookingNew] = 345
        [ReservationSave] = 346
        [ReservationsEndNow] = 348
        [EditBookings] = 349
        [ExtendedInformation] = 350
        [Inquiries] = 352
        [OnlineReservationAccess] = 353
        [BookMoveNewBookings] = 354
        [BookMoveBookings] = 355
        [IEEETransactionInvoice] = 357
        [ModifyEvent] = 360
        [WebAccess] = 361
        [RES_Waitlist_Status] = 366
        [ETCourseCatalog] = 367
        [ReservationBrowseEdit] = 368
        [GroupReservationDelete] = 369
        [RoomBookingsAllowCheckInOut] = 370
        [TELLERAWebUser_Requests] = 371
        [AccessBookings] = 373
        [CanOpenBookingDetail] = 374
        [ServiceOrderManagement] = 375
        [Service_Orders_Update] = 376
        [Security_Display] = 377
        [Scheduler_View_All_Campuses] = 378
        [AssignReservationToGroup] = 379
        [PricingInformation] = 381
        [UpdateSIS] = 382
        [EditSODCharge] = 383
        [NewPayment] = 384
        [NewSingleInvoice] = 385
        [PostCancelBooking] = 387
        [AddBookings] = 388
        [AdvancedCourseListingDetails] = 389
        [MaintainReserve] = 390
        [BookingAdd] = 391
        [AllowWaitListReservationEntry] = 396
        [ModifyCourseUpdates] = 398
        [prcReservations] = 399
        [pmnResvBookingExplorer] = 400
        [ChangeBookingMiscelleous] = 402
        [SubmitMainStatusChanges] = 403
        [ClientNew] = 404
        [ViewGroup] = 405
        [ViewReservation] = 406
        [BrowseOpenNavigator] = 408
        [PrintOrder] = 409
        [HRCopy] = 410
        [ChangeRoomInventory] = 411
        [Process] = 412
        [Create] = 413
        [Costs] = 414
        [RoomFeatures] = 415
        [Links] = 417
        [AcademicUnitLinks] = 418
        [AdminSecurityUsersEntities] = 421
        [AdminSecurityGroupsEntities] = 422
        [AdminSecurityUserLimit] = 423
        [AdminBuildingsRoomsEntities] = 424
        [AdminScheduleSessionsEntities] = 425
        [AdminRoomCategoriesEntities] = 426
        [AdminSchoolsEntities] = 427
        [AdminStateList] = 428
        [AdminRapidListBox] = 429
        [AdminHolidaysEntities] = 430
        [AdminDatabaseAdminBackup] = 431
        [AdminDatabaseAdminRestore] = 432
        [AdminDatabaseAdminConfig] = 433
        [AdminDatabaseAdminView] = 434
        [AdminSecurityPassword] = 435
        [AdminSpaceCommitteeReviewerAFM] = 436
        [AdminSpaceCommitteeReviewerFPP] = 437
        [AdminSpaceCommitteeReviewerSPC] = 438
        [RoomsInventoryLoading] = 439
        [RoomsInventoryView] = 440
        [FacultyRoomsLoading] = 441
        [FacultyRoomsApproveDeny] = 442
        [ReportsAccess] = 443
        [ReportsRaw] = 444
        [ReportsDisputed] = 445
        [ReportsErrors] = 446
        [ReportsMASSFM] = 447
        [ReportsMASSFPP] = 448
        [ReportsMASSSPC] = 449
        [ReportsReconfirm] = 450
        [ReportsDeniedAFM] = 451
        [ReportsDeniedFPP] = 452
        [ReportsDeniedSPC] = 453
        [ReportsPartial] = 454
        [ReportsLocationsWITS] = 455
        [ReportsPartialOccupancy] = 456
        [ReportsRequestInProgressModified] = 457
        [ReportsUtilizartionByDepartment] = 458
        [SpaceCommitteeReviewViewOnly] = 459
        [SpaceCommitteeReviewFunctionsPathYear3] = 460
        [SpaceCommitteeReviewFunctionsPathYear4] = 461
        [SpaceCommitteeReviewFunctionsPathSPC] = 462
        [SpaceCommitteeReviewFunctionsPathOnling] = 463
        [Reserve] = 464
        [EditAllRequests] = 465
        [AdminSecurityGroupEntitySecurityFunctionsModule] = 466
        [AdminRoomDataElementTypesEntities] = 467
        [AdminRoomDataElementsEntities] = 468
        [AdminULUAreasEntities] = 469
        [AdminRoomCategoryCodesEntities] = 470
        [AdminSchedulingCommitteeFunctionsEntity] = 471
        [AdminRoomTypeEntity] = 472
        [AdminAdministrativeOwnersEntity] = 473
        [AdminScheduleCategoryEntity] = 474
        [AdminSchedulingCommitteeFunctions] = 475
        [AdminPostingText] = 476
        [AdminBusinessFunctionsEntity] = 477
        [AdminPaceAsNonDefault] = 478
        [AdminSecurityGroupEntityFacultyFacilities] = 479
        [AdminFacultyFacilitiesStaffContact] = 480
        [RoomsInventoryLoadingCensus] = 481
        [AdminSecurityDefaultProfiles] = 482
        [CheckInBooking] = 486
        [DefineEditRoomTypes] = 492
        [CTFinalExamSettings] = 540
        [DefineRecurringMeeting] = 598
        [AffiliationCompany] = 599
        [AffiliationPerson] = 600
        [AffiliationUniversity] = 601
        [ConversionRulesPro] = 602
        [CustomFields] = 603
        [DefineLockoutPeriod] = 604
        [DefineBookingCodes] = 605
        [DefineSpace] = 606
        [DefineResearchLaboratories] = 607
        [RecurrenceSkipDatePermission] = 608
        [SurveySetupPermission] = 609
        [RecurringMeeting] = 610
        [MRFMaintenanceUtilityRestaurantMealPeriodsMaster] = 611
        [ConferenceCenter_EaseSetupFileUtility] = 612
        [ConferenceCenter_SalesLeadUtility] = 613
        [TELLERADiagnosticCenter] = 614
        [TELLERAIntegrationManager] = 615
        [RoomStateCriteriaMaintenance] = 616
        [ConferenceCenterClientOrganizationsMaster] = 617
        [CatalogProductMasterMaintenance] = 618
        [CatalogProductTypeMasterMaintenance] = 619
        [MRFSetupUtilityRestaurantMealPeriodMaster] = 620
        [DietaryRestrictionsMaintenanceUtility] = 621
        [DietaryRestrictionGroupsMaintenanceUtility] = 622
        [NutritionAndAllergenGroupsMaintenanceUtility] = 623
        [NutritionAndAllergenFactorsMaintenanceUtility] = 624
        [Cancel] = 625
        [Confirm] = 627
        [Delete] = 626
        [Events] = 628
    End Enum

    Public Enum SecurityProcessPro
        CreateEditReservations
        CreateEditSOAndSOD
        CreateGroupsContacts
        Reports
        Inquiry
        BillingInvoicesAndOther
        BillingPayments
        BillingReports
        ConfigurationFacilities
        ConfigurationResources
        ConfigurationBilling
        ConfigurationOther
        WebConfiguration
        AcademicImportUtility
        ' Names the other parts use for these values.
        [RecurringMeeting] = 14
        [DefineRecurringMeeting] = 15
        [AffiliationCompany] = 19
        [AffiliationPerson] = 20
        [AffiliationUniversity] = 21
        [DefineConversionRules] = 22
        [CustomFields] = 23
        [DefineLockoutPeriod] = 24
        [LockRoomResourceSetup] = 25
        [DefineBookingCodes] = 26
        [DefineSpace] = 27
        [DefineResearchLaboratories] = 28
        [RecurrenceSkipDatePermission] = 29
        [SurveySetupPermission] = 30
    End Enum

    Public Enum SecurityProcessType
        Reservations
        Configuration
        Billing
        Report
        Special
        Inquiry
        WebRequest
        WebAdmin
        Hoteling
        KioskAdmin
        Courses
        Administrative
        CampusWebClient
        ' Names the other parts use for these values.
        [Group] = 13
        [Financial] = 14
        [Attachments] = 15
        [CampusGroup] = 16
        [CampusUtilities] = 17
        [Misc] = 18
        [SecurityAdmin] = 19
        [UserInterface] = 20
        [Settings] = 21
        [Resources] = 22
        [VEMSAdmin] = [WebAdmin]
        [VEMSRequest] = [WebRequest]
        [VEMSAcademicBooking] = [Courses]
        [CampusScheduleClient] = [CampusWebClient]
    End Enum

    ''' <summary>
    ''' Here ReservedTime is 1 and EventTime is 2, and nothing is 0. RESTimeDisplay and
    ''' DefaultSOTimeAndCount have the reverse, EventTime 1 and ReservedTime 2, and
    ''' NavigatorBookingDisplayTime uses ReservedTime 0 and EventTime 1. Casting between these swaps
    ''' the meaning.
    ''' </summary>
    Public Enum ServiceOrderEndTime
        ReservedTime = 1
        EventTime = 2
    End Enum

    Public Enum ShowChangesMode
        All
        SinceLastSync
        ' Names the other parts use for these values.
        [AllChanges] = [All]
        [ShowLastSync] = [SinceLastSync]
    End Enum

    Public Enum SISChangePostPublish
        Unchanged
        Changed
        Reviewed
        CapacityViolation
        ' Names the other parts use for these values.
        [None] = [Unchanged]
        [NoFlag] = [Unchanged]
    End Enum

    Public Enum SMTPMode
        Unauthenticated
        AuthenticatedSpecific
        AuthenticatedWindows
        ' Names the other parts use for these values.
        [None] = [Unauthenticated]
        [SMTP_with_Authentication] = [AuthenticatedSpecific]
        [Default] = 5
        [Authentication] = [AuthenticatedSpecific]
        [TELLERAAuth] = [AuthenticatedSpecific]
        [AppAccount] = [AuthenticatedWindows]
        [Credentials] = [AuthenticatedSpecific]
        [UseDefaultCredentials] = [AuthenticatedWindows]
        [UserCredentials] = [AuthenticatedSpecific]
        [WindowsLogonCredentials] = [AuthenticatedWindows]
        [NetworkCredential] = [AuthenticatedSpecific]
        [Windows] = [AuthenticatedWindows]
        [ltSendMailMode_Credentials] = [AuthenticatedSpecific]
        [ltSendMailMode_UseDefaultCredentials] = [AuthenticatedWindows]
        [UserName] = 17
        [Authenticated] = [AuthenticatedSpecific]
    End Enum

    Public Enum SplitBillingMode
        BillingReference
        PONumber
        ' Names the other parts use for these values.
        [ReferenceAllocation] = [BillingReference]
        [BillingRef] = [BillingReference]
        [PONumberAllocation] = [PONumber]
    End Enum

    Public Enum StatusParentType
        NotificationRule
        GroupNotificationRule
        NoShowNotificationRule
        ' Names the other parts use for these values.
        [CheckInNotificationRule] = 3
        [NoShowNotification] = [NoShowNotificationRule]
        [Notification] = [NotificationRule]
    End Enum

    ''' <summary>
    ''' Counting up from -14 gives Wait -13, Cancel -12 and InfoOnly -11.
    ''' </summary>
    Public Enum StatusType
        BookedSpace = -14
        Wait
        Cancel
        [InfoOnly]
        ' Names the other parts use for these values.
        [Hold] = -10
        [Tentative] = -9
        [Request] = -8
        [Space] = -7
        [Confirmed] = -6
        [Deleted] = -5
        [Conflict] = -4
        [AlteredWaitlist] = -3
        [ProposedCombination] = -2
        [TentativeCombination] = -1
        [OnHold] = 0
        [ChargeImminent] = 1
        [Informational] = [InfoOnly]
        [Closed] = 3
        [Pending] = 4
        [Proposed] = 5
        [Cancelled] = [Cancel]
        [Canceled] = [Cancel]
        [WaitList] = [Wait]
        [SpaceBooking] = [BookedSpace]
        [BookedSpaceReservation] = [BookedSpace]
        [BookedSpaceOnly] = [BookedSpace]
    End Enum

    ''' <summary>
    ''' The explicit values are out of numeric order (UnappliedDeposit -100 sits below Invoice -88),
    ''' so comparing two types with &lt; or &gt; says nothing about them.
    ''' </summary>
    Public Enum TransactionType
        Invoice = -88
        Payment = -86
        ReservationDeposit = -84
        BookingDeposit = -83
        Adjustment = -82
        DamageDeposit = -81
        UnappliedDeposit = -100
        AppliedDeposit = -101
        [Refund] = -91
        ' Names the other parts use for these values.
        [Housing] = -80
        [Suspension] = -79
        [Credit] = -78
        [Charge] = -77
        [CreditMemo] = -76
        [Deposit] = -75
        [Hold] = -74
        [Receipt] = -73
        [TRANSFER] = -72
        [PaymentEntry] = [Payment]
    End Enum

    Public Enum TranslationParentType
        Room
        Building
        Area
        RoomType
        SetupType
        Feature
        Floor
        FloorPlanDiagram
        View
        Resource
        RateSchedule
        PricingPlan
        Calculation
        Account
        PaymentType
        SalesCategory
        Category
        Status
        EventType
        GroupType
        ReminderType
        CommentType
        Message
        Holiday
        UDF
        UDFListValue
        ReservationSource
        CancelReason
        WebProcessTemplate
        WebMenu
        WebText
        KioskProfile
        KioskMenu
        ' Names the other parts use for these values.
        [UDFDefinitionItem] = [UDFListValue]
        [None] = 34
        [UDFDefinition] = [UDF]
        [RatePlan] = [PricingPlan]
        [CustomMessage] = [Message]
        [WebTemplate] = [WebProcessTemplate]
    End Enum

    ''' <summary>
    ''' No member is 0, so a UDFFieldType left at its default names no member. EmailSource,
    ''' LiteStatus, CategoryType, RegistryType and ServiceOrderEndTime share this.
    ''' </summary>
    Public Enum UDFFieldType
        All = -1
        Text = 1
        [Date]
        Numeric
        List
        ' Names the other parts use for these values.
        [DropDown] = [List]
        [Number] = [Numeric]
        [Calendar] = [Date]
        [Definition] = 8
        [MultiSelect] = 9
        [AlphaNum] = [Text]
        [DropDownList] = [List]
        [AutoNumberControl] = 12
        [String] = [Text]
        [StateProvince] = 14
        [Character] = 15
        [username] = 16
        [TimeZone] = 17
        [ComboBox] = [List]
        [SingleItem] = 19
        [IENumber] = 20
        [DateTime] = [Date]
        [DateType] = [Date]
        [TextType] = [Text]
        [NumericType] = [Numeric]
        [ListOfValues] = [List]
        [DateControl] = [Date]
        [NumericControl] = [Numeric]
        [ListType] = [List]
        [DateField] = [Date]
        [ListBox] = [List]
    End Enum

    Public Enum UDFRequiredType
        NotRequired
        RequiredOnWeb
        RequiredInClient
        ' Names the other parts use for these values.
        [Optional] = [NotRequired]
        [None] = [NotRequired]
        [OnlineReservation] = [RequiredOnWeb]
        [PrivateReservation] = [RequiredInClient]
        [Required] = [RequiredInClient]
    End Enum

    Public Enum UserSecurityType
        Category
        Process
        Room
        Status
        RoomViewOnly
        Query
        AcademicProcess
        ' Names the other parts use for these values.
        [ConferenceCenterHost] = [Room]
        [ConferenceCenterHostViewOnly] = [RoomViewOnly]
    End Enum

    Public Enum UserParentType
        UserSecurity
        NotificationRule
        WebTemplate
        Category
        Room
        Status
        Query
        ' Names the other parts use for these values.
        [DataExtractionFilter] = [Query]
        [Filter] = [Query]
        [Templates] = [WebTemplate]
        [Buildings] = 10
        [BuildingRooms] = [Room]
        [Person] = [UserSecurity]
        [Notification] = [NotificationRule]
        [NotificationRules] = [NotificationRule]
        [Rooms] = [Room]
        [Users] = [UserSecurity]
    End Enum

    Public Enum UserType
        Standard
        Administrator
        Template
        Guest
        ' Names the other parts use for these values.
        [SysAdmin] = [Administrator]
        [Supervisor] = 5
        [Normal] = [Standard]
        [Everyone] = 7
        [Super] = [Administrator]
        [System] = 9
        [Student] = 10
        [Employee] = 11
        [SystemAdministrator] = [Administrator]
        [SystemAdmin] = [Administrator]
        [User] = [Standard]
        [UserSecurity] = 15
        [PublicUser] = 16
        [Domain] = 17
        [NonAggie] = 18
        [SuperUser] = [Administrator]
        [Manager] = 20
        [WebAdministrator] = 21
        [SystemSupport] = 22
        [AcademicEvent] = 23
        [Academic] = 24
        [Viewer] = 25
        [Full] = 26
        [Developer] = 27
        [TELLERAUser] = 28
        [DomainSecondary] = 29
        [Authenticated] = 30
        [Personnel] = 31
        [System_Admin] = [Administrator]
        [Master] = 33
        [Core] = 34
        [Client] = 35
        [Suite] = 36
        [Event] = 37
        [GeneralAdmin] = 38
        [Admin] = [Administrator]
        [UserTemplate] = [Template]
        [AdministratorCampus] = [Administrator]
        [eSystemAdministrator] = [Administrator]
    End Enum

    Public Enum VEMSLocationFormat
        RoomCode = 1
        RoomDescription
        BuildingCodeRoomCode
        BuildingCodeRoomDescription
        BuildingDescriptionRoomCode
        BuildingDescriptionRoomDescription
        BuildingDescription
        ' Names the other parts use for these values.
        [PAMRoomCode] = [RoomCode]
        [PAMRoomDescription] = [RoomDescription]
        [PAMRoomCodeBuildingCode] = [BuildingCodeRoomCode]
        [PAMRoomDescriptionBuildingCode] = [BuildingCodeRoomDescription]
        [PAMBuildingDescription] = [BuildingDescription]
        [PAMRoomCodeBuildingDescription] = [BuildingDescriptionRoomCode]
        [PAMRoomDescriptionBuildingDescription] = [BuildingDescriptionRoomDescription]
    End Enum

    Public Enum Validation
        NoValidation
        WarningForInvalid
        ValidOnly
        WarningForInvalidBlanksOK
        ' Names the other parts use for these values.
        [OptionalContingentList] = [WarningForInvalidBlanksOK]
        [NotUsed] = [NoValidation]
        [None] = [NoValidation]
        [RequiredContingentList] = [WarningForInvalid]
        [RequiredStrict] = [ValidOnly]
    End Enum

    Public Enum ViewType
        Room
        Building
        ' Names the other parts use for these values.
        [Area] = 2
        [View] = 3
        [Standard] = 4
        [Combo] = 5
        [AreaView] = 6
        [BuildingView] = [Building]
    End Enum

    Public Enum WebLinkDisplayType
        DoNotDisplay
        DisplayOnTop
        DisplayOnBottom
        ' Names the other parts use for these values.
        [ServiceOrders] = 3
    End Enum

    Public Enum WebLinkSecureStatus
        Both
        Secure
        Unsecured
    End Enum

    Public Enum WebRequestStatus ' ReSharper disable once InconsistentNaming
        Pending
        Approved
        Declined
        InProgress
        ' Names the other parts use for these values.
        [Processed] = 4
        [Booked] = 5
        [All] = 6
    End Enum

    Public Enum WebSearchMethod
        UserName
        EmailAddress
        ' Names the other parts use for these values.
        [Name] = [UserName]
        [WebUserName] = [UserName]
        [Description] = [UserName]
        [DisplayNameSearch] = 5
        [FirstName] = 6
        [LastName] = 7
        [WebUser] = 8
        [LogonNameSearch] = [UserName]
        [Email] = [EmailAddress]
    End Enum

    Public Enum WebTemplateMode
        All = -1
        None
        Request
        Reserve
        SORequest
        ' Names the other parts use for these values.
        [Reservations] = [Reserve]
        [SetMode] = 5
        [AddChange] = 6
        [CreateEvent] = 7
        [EventRequest] = [Request]
        [Basic] = 9
        [Unauthenticated] = 10
        [AddChangeNotPending] = 11
        [Exchange] = 12
        [TELLERA] = 13
        [EMSWO] = 14
        [NotSet] = 15
        [RequestReserve] = 16
        [RequestProxy] = 17
        [Requests] = [Request]
    End Enum

    ''' <summary>
    ''' [None] takes 0 as the first member, and RU is -1. R restarts at 1, which puts C at 2, U at
    ''' 3, RC at 4, CU at 5, RCU at 6 and RO at 7.
    ''' </summary>
    Public Enum WebTemplatesMode
        [None]
        RU = -1
        R = 1
        C
        U
        RC
        CU
        RCU
        RO
    End Enum

    Public Enum WebTextParentType
        All = -1
        [Virtual]
        [Kiosk]
        Categories
        Campus
        FloorPlans
        ' Names the other parts use for these values.
        [None] = [All]
        [AllTypes] = [All]
        [Web] = [Virtual]
        [Category] = [Categories]
        [Default] = 9
        [NotSet] = 10
        [StandardType] = 11
        [VEMS] = [Virtual]
        [VEMSCategory] = [Categories]
        [FloorPlan] = [FloorPlans]
        [KioskProfile] = [Kiosk]
    End Enum

    Public Enum WebUserStatus
        All = -1
        Active
        Pending
        Inactive
        ActivateOnLogin
    End Enum

    Public Enum WizardTemplateDataType
        Text
        ComboBox
        Time
        Number
        BuildingComboBox
        ' Names the other parts use for these values.
        [CurrentBuilding] = 5
        [CurrentBuilding2] = 6
        [Building] = [BuildingComboBox]
    End Enum


    ' Enums the other parts name that the members above do not hold.
    Public Enum RoomType
        All = RoomClassification.All
        OverrideDescription = RoomClassification.OverrideDescription
    End Enum

    Public Enum ParentTypes
        Group = ParentType.Group
        Reservation = ParentType.Reservation
        Booking = ParentType.Booking
        ServiceOrder = ParentType.ServiceOrder
        NotificationRule = ParentType.GroupNotificationRule
    End Enum

    Public Enum BookingStatusType
        Cancel = StatusType.Cancel
        Cancelled = StatusType.Cancel
        Definite = StatusType.BookedSpace
    End Enum

    Public Enum GroupStatusEnum
        Canceled = GroupStatus.Cancelled
    End Enum

    Public Enum GroupStatusDefault
        TentativeID = GroupStatus.Tentative
    End Enum

    Public Enum GroupStatuses
        WarmLead = GroupStatus.Tentative
    End Enum

    Public Enum ApplicationName
        None = OutlookVersion.None
    End Enum

    Public Enum BookViewType
        Building = ViewType.Building
        Area = ViewType.Area
    End Enum

    ''' <summary>NotSet is the 0 the List.Statuses overloads pass for no user.</summary>
    Public Enum ActionType
        NotSet
    End Enum

    Public Enum UserFieldRequired
        Required = UDFRequiredType.Required
    End Enum

    Public Enum DropDownListItem
        Rate_Plan = ReservationRequiredFields.PricingPlan
    End Enum

    ''' <summary>The text grid cells show for a set flag.</summary>
    Public Class YesNo
        Public Const Yes As String = "Yes"
    End Class

    Public Enum OutlookVersion
        [None]
    End Enum

    Public Enum CustomValue
        All = -1
        Selected = -2
    End Enum

    Public Enum CheckValues
        MultipleSelected = -2
    End Enum

    Public Enum NumColumns
        [Single] = 1
        [Double] = 2
    End Enum

    Public Enum VisibleColumns
        Both = NumColumns.Double
    End Enum

    Public Enum ListMemberAction
        Hidden
        Show
    End Enum

    Public Enum ListItemSelected
        Passive
        Active
    End Enum

    Public Enum CourseDatePreferenceType
        Building1 = CampusPreferenceType.Building
        Building2 = CampusPreferenceType.Building2
        Building3 = CampusPreferenceType.Building3
        Room1 = CampusPreferenceType.Room
        Room2 = CampusPreferenceType.Room2
        Room3 = CampusPreferenceType.Room3
        RoomType = CampusPreferenceType.RoomType
        Feature = CampusPreferenceType.Feature
    End Enum

    Public Enum TreeViewImageIndex
        ActiveContact
        DelinquentContact
        ProspectContact
        Reminder = 4
        PONumber = 10
    End Enum

    Public Enum AnalysisColumn
        Description
        TotalBookings
    End Enum

    Public Enum UDFRequiredFields
        RequiredClient = UDFRequiredType.RequiredInClient
    End Enum

    Public Enum TicklerType
        CarCancellation
    End Enum

    Public Enum SensitivityType
        Common_Booking
    End Enum

    ' ReSharper restore UnusedMember.Global

End Class
