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
    End Enum

    Public Enum AlertType
        Group
        BillToGroup
        Reservation
        Booking
        ServiceOrder
    End Enum

    Public Enum AnalysisIDLevel
        None
        Reservation
        Booking
        ServiceOrder
        ServiceOrderDetail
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
    End Enum

    Public Enum BookBookingColorsBasedOn
        Status
        EventType
        CheckInStatus
    End Enum

    Public Enum BookDisplayText
        EventName
        SetupType
        Group
    End Enum

    ''' <summary>
    ''' Each member equals its number of minutes, with Never as 0.
    ''' </summary>
    Public Enum BookRefreshTime
        Never
        TwoMinutes = 2
        FiveMinutes = 5
        TenMinutes = 10
    End Enum

    Public Enum BookView
        Daily
        Weekly
        Monthly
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
    End Enum

    Public Enum BuildingDisplay
        BuildingCode
        BuildingDescription
    End Enum

    Public Enum BuildingHoursValidation
        OnReservedTime
        OnEventTime
    End Enum

    Public Enum BuildingViewType
        Buildings
        Views
        Areas
    End Enum

    Public Enum CalculationParentType
        Group
        Room
        Resource
        RatePlan
        GroupType
        Category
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
    End Enum

    Public Enum CalendarSystem
        Exchange
        GoogleCalendar
    End Enum

    Public Enum CampusChangeType
        NewCourse
        NewCourseDates
        Cancelled
        Changed
        CapacityViolation
    End Enum

    Public Enum CampusCourseStatus
        Unreviewed
        Planning
        ReadyForPublish
        Published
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
    End Enum

    Public Enum CampusDomainTermProcess
        DefineEditCourses = 1
        SetCoursePreferences
    End Enum

    Public Enum CampusFeatureSelectedMode
        DoNotUse
        Preferred
        Required
    End Enum

    Public Enum CampusFirstDayOfWeek
        Sunday
        Monday
    End Enum

    Public Enum CampusLocationDisplay
        BuildingCodeRoomCode
        BuildingDescriptionRoomCode
    End Enum

    Public Enum CampusNotificationMode
        BumpedOnly
        All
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
    End Enum

    Public Enum CampusRecordState
        Unchanged
        [New]
        Edited
        Cancelled
        ChangeNotMadeInSIS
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
    End Enum

    Public Enum CampusSubjectParentType
        Domain
        Unit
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
    End Enum

    Public Enum CategoryType
        Notes = 1
        Activities
        Catering
        ResourcesWithoutServiceOrders
        ResourcesWithServiceOrders
        Attendees
        RoomCharge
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
    End Enum

    Public Enum ChartMarkerSize
        Small
        Medium
        Large
    End Enum

    Public Enum ChartMarkerStyle
        None
        Circle
        Diamond
        Point
        Square
        Triangle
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
    End Enum

    Public Enum ConfirmationSummaryRoomDescriptionFormat
        BuildingCodeRoomCode
        BuildingDescriptionRoomCode
    End Enum

    Public Enum DashboardDisplayType
        Never
        Automatic
        Startup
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
    End Enum

    Public Enum DefaultQuantityType
        None
        One
        SetupCount
        EstimatedCount
    End Enum

    Public Enum DefaultSOTimeAndCount
        None
        EventTime
        ReservedTime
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
    End Enum

    Public Enum EditType
        [SELECT]    ' ReSharper disable once InconsistentNaming
        INSERT
        UPDATE
        [DELETE]
    End Enum

    Public Enum EmailAddressSearchType
        Group
        Contact
        OutlookGlobalAddressList
        OutlookAddressBook
    End Enum

    Public Enum EmailFormat
        HTML
        PlainText
    End Enum

    Public Enum EmailFrom
        User
        Department
    End Enum

    Public Enum EmailMode
        SMTP
        OutlookOnly
        OutlookAndSMTP
        LotusNotes
        Gmail
    End Enum

    Public Enum EmailSource
        All = -1
        Generic = 1
        Report
        Confirmation
        NoShow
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
    End Enum

    Public Enum ExportType
        PDF
        RTF
        [XLS]
        HTML
        [TEXT]
        [TIFF]
    End Enum

    Public Enum FeatureParent
        Room
        GroupType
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
    End Enum

    Public Enum GroupNotificationRuleMode
        Standard
        NoShow
    End Enum

    Public Enum GroupNotificationsDateFormat
        ShortFormat
        International
        LongFormat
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
    End Enum

    ''' <summary>
    ''' Counting up from -23 makes Warning -22 and Bad -21.
    ''' </summary>
    Public Enum GroupStatus
        OK = -23
        Warning
        Bad
    End Enum

    Public Enum GroupTypeParentType
        GroupNotificationRule
        NoShowNotificationRule
    End Enum

    Public Enum HistoryType
        Reservation
        Booking
        ServiceOrder
    End Enum

    Public Enum ImportDataCrossReferenceView
        All
        Assigned
        Unassigned
        DoNotImport
    End Enum

    Public Enum ImportFormatType
        Rooms
        Groups
        Holidays
        Resources
        Reservations
        FinalExamTemplates
        Attendees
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
    End Enum

    Public Enum InvoiceReprintFormat
        ByReservation
        ByReservationPaid
        ByReservationUnPaid
        ByInvoice
        ByInvoicePaid
        ByInvoiceUnpaid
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
        [AreaSingular] 'deliberately placing here to avoid sources having to migrate for a not backwards compatible enum
        [AreaPlural]
        [AcademicUnitSingular]
        [AcademicUnitPlural]
        [SubjectSingular] = 18
        [SubjectPlural]
        [DomainSingular]
        [DomainPlural]
        [PONumberPlural]
        [PaymentTypeSingular]
        [PaymentTypePlural]
    End Enum

    Public Enum ListAction
        AddSelected
        RemoveSelected
        AddAll
        RemoveAll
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
    End Enum

    Public Enum LiteStatus
        Confirmed = 1
        Tentative
        Cancelled
    End Enum

    Public Enum NavigatorBookingDisplayTime
        ReservedTime
        EventTime
    End Enum

    Public Enum NavigatorDoubleClickMode
        OpenItem
        ExpandFolder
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
    End Enum

    Public Enum NavigatorOpenType
        Reservation = -1
        Booking = -2
        ServiceOrder = -3
        Course = -4
    End Enum

    Public Enum NavigatorSendConfirmationOption
        AlwaysPrompt
        Email
        PrintPreview
        Print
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
    End Enum

    Public Enum NotificationTriggerType
        NewBooking
        BookingDateTimeChange
        BookingRoomChange
        BookingStatusChange
        NewServiceOrder
        ServiceOrderChange
        ServiceOrderDeletionCancellation
    End Enum

    Public Enum NotificationType
        Booking
        BookingReservation
        ServiceOrder
        WebUser
        VIP
        UDF
    End Enum

    Public Enum PamServiceAuthenticationType
        Anonymous
        UseDefaultCredentials
        UseNetworkCredentials
    End Enum

    Public Enum PaperSize
        Letter
        A4
        Legal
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
    End Enum

    Public Enum PasswordEncryptionMethod
        [DES]
        TripleDES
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
    End Enum

    Public Enum QuickModeQuantityFlag
        QuantityBlank
        QuantityOne
        UseEstimatedCount
    End Enum

    Public Enum RatePlanCalculationType
        None
        OverrideGroup
        InAdditionToGroup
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
    End Enum

    Public Enum ReminderDueDateCalcMethod
        EventDate
        DateAdded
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
    End Enum
    Public Enum ResourceBlock
        ReservedTime = -66
        EventTime = -64
        ServiceOrderTime = -62
    End Enum

    Public Enum RESTimeDisplay
        None
        EventTime
        ReservedTime
    End Enum

    Public Enum RoomCardField
        None
        RoomDescription
        [Date]
        EventName
        GroupName
        EventTime
        ReservedTime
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
    End Enum

    Public Enum RoomDisplay
        RoomCode
        RoomDescription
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
    End Enum

    Public Enum SearchMethod
        Standard
        SpecificRoom
        BestFit
        Conflict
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
    End Enum

    Public Enum SISChangePostPublish
        Unchanged
        Changed
        Reviewed
        CapacityViolation
    End Enum

    Public Enum SMTPMode
        Unauthenticated
        AuthenticatedSpecific
        AuthenticatedWindows
    End Enum

    Public Enum SplitBillingMode
        BillingReference
        PONumber
    End Enum

    Public Enum StatusParentType
        NotificationRule
        GroupNotificationRule
        NoShowNotificationRule
    End Enum

    ''' <summary>
    ''' Counting up from -14 gives Wait -13, Cancel -12 and InfoOnly -11.
    ''' </summary>
    Public Enum StatusType
        BookedSpace = -14
        Wait
        Cancel
        [InfoOnly]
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
    End Enum

    Public Enum UDFRequiredType
        NotRequired
        RequiredOnWeb
        RequiredInClient
    End Enum

    Public Enum UserSecurityType
        Category
        Process
        Room
        Status
        RoomViewOnly
        Query
        AcademicProcess
    End Enum

    Public Enum UserParentType
        UserSecurity
        NotificationRule
        WebTemplate
        Category
        Room
        Status
        Query
    End Enum

    Public Enum UserType
        Standard
        Administrator
        Template
        Guest
    End Enum

    Public Enum VEMSLocationFormat
        RoomCode = 1
        RoomDescription
        BuildingCodeRoomCode
        BuildingCodeRoomDescription
        BuildingDescriptionRoomCode
        BuildingDescriptionRoomDescription
        BuildingDescription
    End Enum

    Public Enum Validation
        NoValidation
        WarningForInvalid
        ValidOnly
        WarningForInvalidBlanksOK
    End Enum

    Public Enum ViewType
        Room
        Building
    End Enum

    Public Enum WebLinkDisplayType
        DoNotDisplay
        DisplayOnTop
        DisplayOnBottom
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
    End Enum

    Public Enum WebSearchMethod
        UserName
        EmailAddress
    End Enum

    Public Enum WebTemplateMode
        All = -1
        None
        Request
        Reserve
        SORequest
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
    End Enum

    ' ReSharper restore UnusedMember.Global

End Class
