' Describes one column that a browse screen can show, filter on or sort by. It holds flags for the
' column's kind of data, the SQL expressions used to select and order it, the chosen operator with
' up to two comparison values, and a reference to the BrowseFilter that owns it. All constructors
' feed into one five-argument constructor, which stores the owner, the field type, the show flag,
' the display text and the booking-end flag, and then calls SetField. The two GetListData
' overloads turn the field type into a DataView of choices for list-style filters, built from the
' List and LocalList helpers. Campus lists are limited to the current user's domain and academic
' unit. Concrete subclasses must supply SetJoins.
Imports TELLERA.Common
Imports Microsoft.VisualBasic
Imports TELLERA.Common.Constants.BrowseDescription
Imports TELLERA.Common.StringsAndThings
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Partial Public MustInherit Class BrowseField
    ''' <summary>
    ''' Whether the column is displayed; it starts from the constructor's blnShowField argument,
    ''' which defaults to True.
    ''' </summary>
    Private blnShow As Boolean
    ''' <summary>
    ''' blnIsNumeric, blnIDField, blnIsDate, blnList, blnIsMoney and blnIsPercent are exposed only
    ''' through read-only properties, so they can be set only from inside the class.
    ''' </summary>
    Private blnIsNumeric As Boolean
    Private blnIDField As Boolean
    Private blnIsDateTime As Boolean
    Private blnIsDate As Boolean
    Private blnList As Boolean
    Private blnAdvancedFilter As Boolean
    Private blnIsMoney As Boolean
    Private blnIsPercent As Boolean
    Private blnTemporary As Boolean
    Private blnDisabled As Boolean
    Private blnUDF As Boolean
    ''' <summary>
    ''' Kept in step with intFieldDataType by the DateAndTime setter, so the two must not be
    ''' assigned separately.
    ''' </summary>
    Private blnDateAndTime As Boolean
    Private blnBookingDateEnd As Boolean

    ''' <summary>
    ''' Fixed at construction and exposed read-only through Field; every Select Case in this class
    ''' branches on it.
    ''' </summary>
    Private intField As BrowseFieldType
    ''' <summary>
    ''' The comparison currently chosen for this field; callers may change it after construction.
    ''' </summary>
    Private intOperator As BrowseOperator

    ''' <summary>
    ''' Exposed read-only through Operators. Its rows are expected to follow the layout
    ''' AddOperatorRow writes: description in column 0 and operator value in column 1.
    ''' </summary>
    Private dvwOperators As DataView

    ''' <summary>
    ''' Set once by the constructor. GetListData reads its Preview flag to widen campus lists beyond
    ''' the user's default domain.
    ''' </summary>
    Private objFilter As BrowseFilter
    ''' <summary>
    ''' The constructor's strFieldName argument goes into strDisplayText, not into this strFieldName
    ''' field, so FieldName and the display text can differ.
    ''' </summary>
    Private strLevel, strFieldName, strDescription, strFilterSQL As String
    ''' <summary>
    ''' OrderByField returns strTableField for every field type except BookingTimeStart.
    ''' strTableFieldFilter is a separate expression with its own property.
    ''' </summary>
    Private strTableField, strTableFieldFilter As String
    Private strDisplayText As String
    Private strValueDescription As String

    Private strUDFTableField As String
    Private strUDFName As String

    Private strGroupByTableField As String

#Region " Module Strings "
    ''' <summary>
    ''' Fixed labels for the record levels a field can belong to.
    ''' </summary>
    Private Const strBooking As String = "Booking"
    Private Const strReservation As String = "Reservation"
    Private Const strBookingDetail As String = "Booking Detail"
    Private Const strBookingDetailItem As String = "Booking Detail Item"
    Private Const strSalesCalculated As String = "Special"
    Private Const strTransaction As String = "Transaction"
    Private Const strContact As String = "Contact"
    Private Const strCourse As String = "Course"
    Private Const strCourseDates As String = "Course Dates"
    Private Const strCoursePreferences As String = "Course Preferences"
    Private Const strReservationReminder As String = "Reservation Reminder"
    Private Const strReservationComment As String = "Reservation Comment"
    Private Const strReservationAttachment As String = "Reservation Attachment"
    Private Const strBookingReminder As String = "Booking Reminder"
    Private Const strBookingComment As String = "Booking Comment"
    Private Const strBookingAttachment As String = "Booking Attachment"
    Private Const strBookingDrawing As String = "Booking Drawing"
    Private Const strServiceOrderReminder As String = "Service Order Reminder"
    Private Const strServiceOrderComment As String = "Service Order Comment"
    Private Const strServiceOrderAttachment As String = "Service Order Attachment"
    Private Const strTerm As String = "Term"
    ''' <summary>
    ''' These field initializers run for each new instance before the constructor body. The group
    ''' labels therefore use the GroupTitleSingular setting in effect when the object is created,
    ''' and they do not change if the setting changes later.
    ''' </summary>
    Private strGroup As String = Variables.TELLERASettings.GroupTitleSingular
    Private strGroupReminder As String = Variables.TELLERASettings.GroupTitleSingular & " Reminder"
    Private strGroupComment As String = Variables.TELLERASettings.GroupTitleSingular & " Comment"
    Private strGroupAttachment As String = Variables.TELLERASettings.GroupTitleSingular & " Attachment"
#End Region
    ''' <summary>
    ''' Both operands start as Nothing. Value2 is a second operand that the caller sets alongside
    ''' Value1.
    ''' </summary>
    Private objValue1 As Object = Nothing
    Private objValue2 As Object = Nothing
    ''' <summary>
    ''' Besides its own setter, the DateAndTime setter can rewrite this value.
    ''' </summary>
    Private intFieldDataType As FieldDataType
    Private intUDFCount As Integer
    Private intUDFID As Integer
    Private intSequence As Integer
    Private intSavedFilterID As Integer
    Private intOrderBySequence As Integer
    Private intUDFFieldType As UDFFieldType


    ''' <summary>
    ''' Read-only view of the owner passed to the constructor.
    ''' </summary>
    Public ReadOnly Property Filter() As BrowseFilter
        Get
            Return objFilter
        End Get
    End Property

    Public Property Show() As Boolean
        Get
            Return blnShow
        End Get
        Set(ByVal Value As Boolean)
            blnShow = Value
        End Set
    End Property

    Public Property Sequence() As Integer
        Get
            Return intSequence
        End Get
        Set(ByVal Value As Integer)
            intSequence = Value
        End Set
    End Property

    ''' <summary>
    ''' The field type chosen at construction; there is no setter.
    ''' </summary>
    Public ReadOnly Property Field() As BrowseFieldType
        Get
            Return intField
        End Get
    End Property

    Public Property [Operator]() As BrowseOperator
        Get
            Return intOperator
        End Get
        Set(ByVal Value As BrowseOperator)
            intOperator = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored DataView itself, so callers that change its RowFilter or Sort affect what
    ''' later readers of this property see.
    ''' </summary>
    Public ReadOnly Property Operators() As DataView
        Get
            Return dvwOperators
        End Get
    End Property

    Public ReadOnly Property Level() As String
        Get
            Return strLevel
        End Get
    End Property

    Public ReadOnly Property FieldName() As String
        Get
            Return strFieldName
        End Get
    End Property

    ''' <summary>
    ''' Returns the SQL ORDER BY expression for the field. Most fields use strTableField as is;
    ''' BookingTimeStart is rewritten so that bookings sort by calendar month first and by year
    ''' second.
    ''' </summary>
    Public ReadOnly Property OrderByField() As String
        Get
            Dim strField As String

            Select Case Field
                Case BrowseFieldType.BookingTimeStart
                    ' The first DATEADD maps each start to the first of its month in the year
                    ' 2000, and the second maps it to 1 January of its own year. For example, a
                    ' booking starting in March 2023 yields '3/1/2000' and then '1/1/2023'. Every
                    ' March therefore sorts together, with the years in order inside it, which
                    ' matches the 1 to 12 month list GetListData offers for this field.
                    strField = "DATEADD(mm, MONTH(tblBooking.TimeBookingStart) - 1, '1/1/2000'), DATEADD(yy, YEAR(tblBooking.TimeBookingStart) - 2000, '1/1/2000')"
                Case Else
                    strField = strTableField
            End Select

            Return strField
        End Get
    End Property

    Public ReadOnly Property Numeric() As Boolean
        Get
            Return blnIsNumeric
        End Get
    End Property

    Public ReadOnly Property IsMoney() As Boolean
        Get
            Return blnIsMoney
        End Get
    End Property

    Public ReadOnly Property IsPercent() As Boolean
        Get
            Return blnIsPercent
        End Get
    End Property

    Public ReadOnly Property IsIDField() As Boolean
        Get
            Return blnIDField
        End Get
    End Property

    Public ReadOnly Property IsDateField() As Boolean
        Get
            Return blnIsDate
        End Get
    End Property
    Public ReadOnly Property ListFilter() As Boolean
        Get
            Return blnList
        End Get
    End Property

    ''' <summary>
    ''' Returns strDescription, which is distinct from both FieldName and the display text set by
    ''' the constructor.
    ''' </summary>
    Public ReadOnly Property FilterDescription() As String
        Get
            Return strDescription
        End Get
    End Property

    ''' <summary>
    ''' Untyped first comparison value. How it is interpreted depends on FieldType and Operator.
    ''' </summary>
    Public Property Value1() As Object
        Get
            Return objValue1
        End Get
        Set(ByVal Value As Object)
            objValue1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Second comparison value, typed the same way as Value1.
    ''' </summary>
    Public Property Value2() As Object
        Get
            Return objValue2
        End Get
        Set(ByVal Value As Object)
            objValue2 = Value
        End Set
    End Property

    Public Property AdvancedFilter() As Boolean
        Get
            Return blnAdvancedFilter
        End Get
        Set(ByVal Value As Boolean)
            blnAdvancedFilter = Value
        End Set
    End Property

    ''' <summary>
    ''' Also changed as a side effect of assigning DateAndTime.
    ''' </summary>
    Public Property FieldType() As FieldDataType
        Get
            Return intFieldDataType
        End Get
        Set(ByVal Value As FieldDataType)
            intFieldDataType = Value
        End Set
    End Property

    Public ReadOnly Property ValueDescription() As String
        Get
            Return strValueDescription
        End Get
    End Property

    Public Property Temporary() As Boolean
        Get
            Return blnTemporary
        End Get
        Set(ByVal Value As Boolean)
            blnTemporary = Value
        End Set
    End Property

    Public Property Disabled() As Boolean
        Get
            Return blnDisabled
        End Get
        Set(ByVal Value As Boolean)
            blnDisabled = Value
        End Set
    End Property

    Public Property UDF() As Boolean
        Get
            Return blnUDF
        End Get
        Set(ByVal Value As Boolean)
            blnUDF = Value
        End Set
    End Property

    ''' <summary>
    ''' GetListData uses this ID to load UDF choices for the UDF field types, so it must be set
    ''' before that call.
    ''' </summary>
    Public Property UDFID() As Integer
        Get
            Return intUDFID
        End Get
        Set(ByVal Value As Integer)
            intUDFID = Value
        End Set
    End Property

    Public Property UDFDescription() As String
        Get
            Return strUDFName
        End Get
        Set(ByVal Value As String)
            strUDFName = Value
        End Set
    End Property

    Public Property UDFFieldType() As UDFFieldType
        Get
            Return intUDFFieldType
        End Get
        Set(ByVal Value As UDFFieldType)
            intUDFFieldType = Value
        End Set
    End Property

    Public Property UDFCount() As Integer
        Get
            Return intUDFCount
        End Get
        Set(ByVal Value As Integer)
            intUDFCount = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigning True forces FieldType to DateTime. Assigning False downgrades DateTime to Date but
    ''' leaves any other type alone. For example, with FieldType = Text, setting False keeps Text;
    ''' with FieldType = DateTime, setting False gives Date.
    ''' </summary>
    Public Property DateAndTime() As Boolean
        Get
            Return blnDateAndTime
        End Get
        Set(ByVal Value As Boolean)
            blnDateAndTime = Value

            ' The DateTime type follows the flag, so the flag and FieldType cannot disagree after
            ' this setter runs.
            If blnDateAndTime Then
                intFieldDataType = FieldDataType.DateTime
            Else
                ' Only a DateTime value is downgraded, so non-date types are never turned into
                ' Date.
                If intFieldDataType = FieldDataType.DateTime Then
                    intFieldDataType = FieldDataType.Date
                End If
            End If
        End Set
    End Property

    Public Property SavedFilterID() As Integer
        Get
            Return intSavedFilterID
        End Get
        Set(ByVal Value As Integer)
            intSavedFilterID = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts from the constructor's blnBookingEndDate argument, which is False in every shorter
    ''' constructor.
    ''' </summary>
    Public Property BookingDateEnd() As Boolean
        Get
            Return blnBookingDateEnd
        End Get
        Set(ByVal Value As Boolean)
            blnBookingDateEnd = Value
        End Set
    End Property
    Public Property OrderBySequence() As Integer
        Get
            Return intOrderBySequence
        End Get
        Set(ByVal Value As Integer)
            intOrderBySequence = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain storage. Assigning here also changes what OrderByField returns for every field type
    ''' except BookingTimeStart.
    ''' </summary>
    Public Property TableField() As String
        Get
            Return strTableField
        End Get
        Set(ByVal Value As String)
            strTableField = Value
        End Set
    End Property

    Public Property TableFieldFilter() As String
        Get
            Return strTableFieldFilter
        End Get
        Set(ByVal Value As String)
            strTableFieldFilter = Value
        End Set
    End Property


    ''' <summary>
    ''' Never returns Nothing. Because VB's string = Nothing comparison is also True for an empty
    ''' string, both Nothing and "" come back as String.Empty, so callers can concatenate the result
    ''' without a null check.
    ''' </summary>
    Public Property FilterSQL() As String
        Get
            If strFilterSQL = Nothing Then
                Return String.Empty
            End If
            Return strFilterSQL
        End Get
        Set(ByVal Value As String)
            strFilterSQL = Value
        End Set
    End Property


    Private _MultiSelectUDF As Boolean
    ''' <summary>
    ''' Plain flag with no side effects on the other UDF properties.
    ''' </summary>
    Public Property MultiSelectUDF As Boolean
        Get
            Return _MultiSelectUDF
        End Get
        Set(ByVal value As Boolean)
            _MultiSelectUDF = value
        End Set
    End Property

    ''' <summary>
    ''' Shorter constructors fill in defaults: shown, empty display text, and not a booking end
    ''' date.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As BrowseFieldType)
        Me.New(objBrowseFilter, intBrowseField, True, String.Empty, False)
    End Sub

    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As BrowseFieldType, ByVal blnShowField As Boolean)
        Me.New(objBrowseFilter, intBrowseField, blnShowField, String.Empty, False)
    End Sub

    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As BrowseFieldType, ByVal strFieldName As String)
        Me.New(objBrowseFilter, intBrowseField, True, strFieldName, False)
    End Sub

    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As BrowseFieldType, ByVal blnShowField As Boolean, ByVal strFieldName As String)
        Me.New(objBrowseFilter, intBrowseField, blnShowField, strFieldName, False)
    End Sub
    ''' <summary>
    ''' Every constructor ends here, so this is the only place where the owner, field type and
    ''' display text are assigned.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As BrowseFieldType, ByVal blnShowField As Boolean, ByVal strFieldName As String, ByVal blnBookingEndDate As Boolean)

        ' Only the reference is stored. The ByRef parameter is never reassigned, so the caller's
        ' variable is not changed.
        objFilter = objBrowseFilter
        intField = intBrowseField
        blnShow = blnShowField
        ' The name given by the caller is kept as display text; FieldName stays unset here.
        strDisplayText = strFieldName
        Me.blnBookingDateEnd = blnBookingEndDate

        ' SetField runs last, so anything it reads from the owner, field type, show flag or
        ' booking-end flag is already in place.
        SetField()

    End Sub



    ''' <summary>
    ''' Appends one operator choice to dtb. Column 0 receives the description and column 1 receives
    ''' the operator value, so dtb must have at least those two columns in that order. Rows appear
    ''' in the order of the calls.
    ''' </summary>
    Private Sub AddOperatorRow(ByRef dtb As DataTable, ByVal strOperatorDescription As String, ByVal intID As BrowseOperator)
        Dim myNewRow As DataRow = dtb.NewRow

        myNewRow(0) = strOperatorDescription
        myNewRow(1) = intID

        dtb.Rows.Add(myNewRow)

    End Sub

    ''' <summary>
    ''' Returns the choices for field types whose list depends on a parent record ID. Any field type
    ''' not handled here gets Nothing, which callers must allow for.
    ''' </summary>
    Public Function GetListData(ByVal intParentID As Integer) As DataView

        Select Case intField
            Case BrowseFieldType.EventResources
                Return List.Resources(intParentID, False, False, True, True)
            Case BrowseFieldType.CategoryGroup
                Return List.CategoryGroups(intParentID, True, False)
            Case BrowseFieldType.CategoryServices
                Return List.CategoryServices(intParentID, True, True, True)
            Case BrowseFieldType.CategoryState
                Return List.CategoryStates(intParentID, True)
            Case BrowseFieldType.[RoomDescription], BrowseFieldType.EventRoom, BrowseFieldType.ServiceRoom
                ' The sixth argument is True only when intParentID is -10. The same ID is also
                ' passed as the first argument.
                Return (List.Rooms(intParentID, Variables.TELLERAUser.ID, False, True, False, intParentID = -10, True, True))
            Case BrowseFieldType.CampusRoomType
                Return List.CampusRoomTypes(False, -1, -1, 0)
            Case BrowseFieldType.Selection
                Return List.Selections(intParentID)
            ' Normal users see rooms in their DefaultDomainID, or in domain -1 when the owning
            ' filter is a preview. Other users are limited to their DomainID and AcademicUnitID.
            Case BrowseFieldType.CampusRoom, BrowseFieldType.CampusBuildingRoom, BrowseFieldType.CampusAreaRoom
                If Variables.TELLERAUser.Type = UserType.Normal Then
                    ' The IsNot Nothing test comes first, so a field with no owner falls through
                    ' to the default-domain list instead of failing.
                    If (Me.Filter) IsNot Nothing AndAlso Me.Filter.Preview Then
                        Return TELLERA.Common.List.CampusRooms(False, False, intParentID, -1, 0, -9999)
                    End If
                    Return List.CampusRooms(False, False, intParentID, Variables.TELLERAUser.DefaultDomainID, 0, -9999)
                Else
                    Dim rows As DataView = List.CampusRooms(False, False, intParentID, Variables.TELLERAUser.DomainID, Variables.TELLERAUser.AcademicUnitID, -9999)
                    ' For non-master academic users with CampusLockUnitRooms switched on, the
                    ' returned view hides rows where UnitAccess is 0 or ID is not positive. This
                    ' filters only the view, not the table underneath it.
                    If Variables.TELLERAUser.AcademicType <> AcademicType.Master AndAlso Variables.TELLERASettings.CampusLockUnitRooms Then
                        rows.RowFilter = "UnitAccess <> 0 AND ID > 0"
                    End If
                    Return rows
                End If
            Case Else
                Return Nothing
        End Select

    End Function


    ''' <summary>
    ''' Returns the choices for field types whose list needs no parent ID. Types not handled here,
    ''' and a few listed explicitly, return Nothing.
    ''' </summary>
    Public Function GetListData() As DataView

        Select Case intField
            Case BrowseFieldType.ReservationEventType, BrowseFieldType.BookingEventType
                Return List.EventTypes(True, True, True)
            Case BrowseFieldType.SetupType
                Return List.SetupTypes(True, False, False, True, True)
            Case BrowseFieldType.BookingStatus, BrowseFieldType.BookingPermissionStatus
                Return List.Statuses(False, True, True)
            Case BrowseFieldType.Building
                Return List.Buildings(False, True, True, Variables.TELLERAUser.ID)
            Case BrowseFieldType.BuildingCode
                Return List.BuildingCodes(False, True, True, Variables.TELLERAUser.ID)
            Case BrowseFieldType.Floor
                Return List.Floors(True, False, -1, True, True)
            ' Group fields get a list only when AutoFillGroupFields is on. Otherwise they return
            ' Nothing, so no list of choices comes from this method for them.
            Case BrowseFieldType.[ReservationGroupUDF], BrowseFieldType.BookingGroup
                If Variables.TELLERASettings.AutoFillGroupFields Then
                    Return List.Groups(False, True, True)
                End If
                Return Nothing
            Case BrowseFieldType.GroupType
                Return List.GroupTypes(True, False, True, True, -9999, -9999)
            Case BrowseFieldType.EventCoordinator
                Return List.EventCoordinators(True, True, -9999, -9999)
            Case BrowseFieldType.PaymentType
                Return List.PaymentTypes(True, True, True)
            Case BrowseFieldType.WebTemplate
                Return List.WebTemplates(True, True, False)
            Case BrowseFieldType.RatePlan, BrowseFieldType.GroupRatePlan
                Return List.RatePlans(True, True, True)
            Case BrowseFieldType.SalesCategory, BrowseFieldType.GroupSalesCategory
                Return List.SalesCategories(True, True, True)
            Case BrowseFieldType.SalesPerson, BrowseFieldType.GroupSalesPerson
                Return List.SalesPersons(True, True, -9999, -9999)
            Case BrowseFieldType.ReservationSource
                Return List.ReservationSources(True, True, True)
            Case BrowseFieldType.BookingEntryMethod
                Return LocalList.TELLERAReservationSources()
            Case BrowseFieldType.RoomType
                Return List.RoomTypes(True, False, True, True)
            Case BrowseFieldType.Category
                Return List.Categories(False, True, True)
            Case BrowseFieldType.PricingMethod
                Return LocalList.PricingMethods()
            Case BrowseFieldType.BookingDayOfWeek, BrowseFieldType.CourseDayOfWeek, BrowseFieldType.OccurFilter
                Return DaysOfTheWeek()
            ' Months are offered with IDs 1 to 12, which lines up with the month-first ordering
            ' that OrderByField uses for this same field.
            Case BrowseFieldType.BookingTimeStart
                Return MonthsOfTheYear()
            ' Every flag-like field shares one yes/no list.
            Case BrowseFieldType.[ReservationVIPEvent], BrowseFieldType.BookingVIP, BrowseFieldType.BookingOpenTime, BrowseFieldType.[BookingChangedBy],
                 BrowseFieldType.RoomActive, BrowseFieldType.RoomDisplayOnWeb, BrowseFieldType.RoomPrintOnCalendar, BrowseFieldType.RoomConflictCheck,
                 BrowseFieldType.BuildingActive, BrowseFieldType.ContactActive, BrowseFieldType.ReservationAttachmentPublic, BrowseFieldType.BookingAttachmentPublic,
                 BrowseFieldType.GroupAutoApprove, BrowseFieldType.GroupPortalAccess, BrowseFieldType.TransactionPosted, BrowseFieldType.GroupVIP,
                 BrowseFieldType.GroupTaxExempt, BrowseFieldType.GroupActive, BrowseFieldType.GroupAttachmentPublic, BrowseFieldType.GroupAttachmentPrintable,
                 BrowseFieldType.[CampusCourseCrossListed], BrowseFieldType.CourseScheduled, BrowseFieldType.CourseCancelled, BrowseFieldType.CourseRequiresAV,
                 BrowseFieldType.CourseLab, BrowseFieldType.CourseOnline, BrowseFieldType.CourseHonors, BrowseFieldType.CourseFinalExam,
                 BrowseFieldType.CampusRoomActive, BrowseFieldType.CampusRoomShared, BrowseFieldType.CourseDatesCancelled, BrowseFieldType.CourseDatesOverride,
                 BrowseFieldType.CoursePreferenceRequired, BrowseFieldType.CoursePreferenceMet, BrowseFieldType.CourseAssigned, BrowseFieldType.CourseMeetingPatternChanged,
                 BrowseFieldType.SpaceItemAssigned, BrowseFieldType.SpaceItemLocked, BrowseFieldType.SpaceItemConflict, BrowseFieldType.SpaceItemCrossListed,
                 BrowseFieldType.SpaceItemHonored, BrowseFieldType.SpaceItemPublished
                Return LocalList.YesNo()
            ' All UDF field types read their items from the current UDFID, so that property must
            ' be assigned before this call.
            Case BrowseFieldType.ReservationUDF, BrowseFieldType.BookingUDF, BrowseFieldType.ServiceOrderUDF, BrowseFieldType.RoomUDF,
                 BrowseFieldType.BuildingUDF, BrowseFieldType.GroupUDF, BrowseFieldType.[CampusCourseUDF]
                Return List.UDFDefinitionItems(intUDFID, False)
            Case BrowseFieldType.ReservationCommentType, BrowseFieldType.BookingCommentType, BrowseFieldType.ServiceOrderCommentType, BrowseFieldType.GroupCommentType
                Return List.CommentTypes(False, True)
            Case BrowseFieldType.ReservationReminderType, BrowseFieldType.BookingReminderType, BrowseFieldType.ServiceOrderReminderType, BrowseFieldType.GroupReminderType
                Return List.ReminderTypes(False, True)
            Case BrowseFieldType.ReservationReminderUser, BrowseFieldType.BookingReminderUser, BrowseFieldType.ServiceOrderReminderUser, BrowseFieldType.GroupReminderUser
                Return List.Users(False)
            Case BrowseFieldType.Department
                Return List.Departments(True, True)
            Case BrowseFieldType.TransactionType
                Return List.TransactionTypes(True, False, True)
            Case BrowseFieldType.DepositTransactionType
                Return List.DepositTransactionTypes()
            Case BrowseFieldType.TransactionPaymentType
                Return List.PaymentTypes(True, True, True)
            Case BrowseFieldType.GroupStatus
                Return LocalList.GroupStatuses()
            Case BrowseFieldType.CancellationReason
                Return List.CancelReasons(True, True, True)
            Case BrowseFieldType.[CalendarStyleID]
                Return List.CalendarStyles()
            ' Account codes on bookings and booking details share the same account list.
            Case BrowseFieldType.AccountCode, BrowseFieldType.BookingDetailAccountCode
                Return List.Accounts(True, True, True)
            Case BrowseFieldType.View
                Return List.Views(False, Variables.TELLERAUser.ID, False, True)
            Case BrowseFieldType.Area
                Return List.Areas(Variables.TELLERAUser.ID)
            Case BrowseFieldType.RoomClassification
                Return LocalList.RoomClassifications(False)
            Case BrowseFieldType.RoomSetupType
                Return List.SetupTypes(True, False, False, True, True)
            Case BrowseFieldType.[TimeZoneAbbreviation]
                Return List.TimeZones(True, False, False)
            Case BrowseFieldType.Features
                Return List.Features()
            Case BrowseFieldType.ReservationAttachmentType, BrowseFieldType.BookingAttachmentType, BrowseFieldType.GroupAttachmentType
                Return List.AttachmentTypes(True)
            Case BrowseFieldType.Currency, BrowseFieldType.TransactionCurrency
                Return List.Currencies()
            ' These types are named explicitly to return Nothing; this gives the same result as
            ' the Case Else below.
            Case BrowseFieldType.CategoryContact, BrowseFieldType.CategoryRoom, BrowseFieldType.CategoryXfer, BrowseFieldType.EventXfer
                Return Nothing

            Case BrowseFieldType.RecordState, BrowseFieldType.[CampusCourseRecordState]
                Return LocalList.CampusRecordStates()

            ' Uses the same domain scoping as campus rooms: default domain for normal users,
            ' domain -1 in preview, and the user's own domain for other user types.
            Case BrowseFieldType.CampusUnit
                If Variables.TELLERAUser.Type = UserType.Normal Then
                    If (Me.Filter) IsNot Nothing AndAlso Me.Filter.Preview Then
                        Return List.CampusUnits(-1, False, False)
                    End If
                    Return List.CampusUnits(Variables.TELLERAUser.DefaultDomainID, False, False)
                Else
                    Return List.CampusUnits(Variables.TELLERAUser.DomainID, False, False)
                End If

            Case BrowseFieldType.CampusEventCoordinator
                ' Unlike the other campus lists, instructors are always scoped to the user's
                ' DefaultDomainTermID, whatever the user type.
                Return List.CampusInstructors(Variables.TELLERAUser.DefaultDomainTermID, True, False, True, True, -9999)

            Case BrowseFieldType.CampusSubject
                If Variables.TELLERAUser.Type = UserType.Normal Then
                    If (Me.Filter) IsNot Nothing AndAlso Me.Filter.Preview Then
                        Return List.CampusSubjects(-1, False, False)
                    End If
                    Return List.CampusSubjects(Variables.TELLERAUser.DefaultDomainID, False, False)
                Else
                    Return List.CampusSubjects(Variables.TELLERAUser.DomainID, False, False)
                End If

            ' Normal users are given academic unit 0. Other users are restricted to their own
            ' AcademicUnitID.
            Case BrowseFieldType.CampusBuilding
                If Variables.TELLERAUser.Type = UserType.Normal Then
                    If (Me.Filter) IsNot Nothing AndAlso Me.Filter.Preview Then
                        Return List.CampusBuildings(False, True, -1, 0)
                    End If
                    Return List.CampusBuildings(False, True, Variables.TELLERAUser.DefaultDomainID, 0)
                Else
                    Return List.CampusBuildings(False, True, Variables.TELLERAUser.DomainID, Variables.TELLERAUser.AcademicUnitID)
                End If

            Case BrowseFieldType.SpaceViewArea
                If Variables.TELLERAUser.Type = UserType.Normal Then
                    If (Me.Filter) IsNot Nothing AndAlso Me.Filter.Preview Then
                        Return List.CampusAreas(-1, 0)
                    End If
                    Return List.CampusAreas(Variables.TELLERAUser.DefaultDomainID, 0)
                Else
                    Return List.CampusAreas(Variables.TELLERAUser.DomainID, Variables.TELLERAUser.AcademicUnitID)
                End If

            Case BrowseFieldType.CampusView
                If Variables.TELLERAUser.Type = UserType.Normal Then
                    If (Me.Filter) IsNot Nothing AndAlso Me.Filter.Preview Then
                        Return List.CampusViews(-1, 0)
                    End If
                    Return List.CampusViews(Variables.TELLERAUser.DefaultDomainID, 0)
                Else
                    Return List.CampusViews(Variables.TELLERAUser.DomainID, Variables.TELLERAUser.AcademicUnitID)
                End If

            ' The domain is chosen as for the other campus lists, but every call passes -9999 as
            ' the last argument.
            Case BrowseFieldType.CampusSpaceViewRoomType
                If Variables.TELLERAUser.Type = UserType.Normal Then
                    If (Me.Filter) IsNot Nothing AndAlso Me.Filter.Preview Then
                        Return List.CampusRoomTypes(True, -1, -1, -9999)
                    End If
                    Return List.CampusRoomTypes(True, -1, Variables.TELLERAUser.DefaultDomainID, -9999)
                Else
                    Return List.CampusRoomTypes(True, -1, Variables.TELLERAUser.DomainID, -9999)
                End If

            Case BrowseFieldType.CampusFeature
                Return List.CampusFeatures(0)
            Case BrowseFieldType.CourseType
                Return List.CampusCourseTypes(True, False)

            Case Else
                Return Nothing

        End Select


    End Function


    ''' <summary>
    ''' Builds a fresh table named "Data" with a string Description column and an Int32 ID column,
    ''' matching the Description/ID shape of the other lists. It adds one row per month, for example
    ''' MonthName(1) with ID 1, up to ID 12.
    ''' </summary>
    Private Function MonthsOfTheYear() As DataView
        Dim newdtb As New DataTable("Data")
        Dim objRow As DataRow
        Dim objDataView As New DataView
        Dim i As Integer

        newdtb.Columns.Add("Description", Type.GetType("System.String"))
        newdtb.Columns.Add("ID", Type.GetType("System.Int32"))

        For i = 1 To 12
            objRow = newdtb.NewRow
            ' MonthName returns the month name for the current culture, so the descriptions are
            ' localized while the IDs stay 1 to 12.
            objRow.Item("Description") = MonthName(i)
            objRow.Item("ID") = i
            newdtb.Rows.Add(objRow)
        Next

        ' The view is created empty and then bound to the table, so it shows all 12 rows in the
        ' order they were added.
        objDataView.Table = newdtb

        Return objDataView

    End Function


    ''' <summary>
    ''' Each concrete subclass must supply its own join setup; there is no default implementation.
    ''' </summary>
    Public MustOverride Sub SetJoins()

End Class
