' Holds one saved query definition for the browse screens and turns it into a single SQL Server
' batch. The definition is an ordered list of BrowseField columns and filters, a list of table
' joins, chart settings and row limits. Fields arrive through AddField, either directly or while
' Load replays the stored field rows; AddField sets the WHERE, HAVING and ID-grouping flags,
' records which field types combine their filters with OR, and calls SetJoins on non-UDF fields.
' GetSQL reads all of that state, reorders the OR-grouped filters, emits every clause and then
' undoes its temporary field changes. Save writes the header row first, because the field and user
' rows that follow need its ID.
Option Strict Off

Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient

''' <summary>
''' Inherits the display name, stored procedure, ID, ErrorList, Columns schema and audit members
''' that Load, Save, Delete and Validated reach through MyBase.
''' </summary>
Public Class BrowseFilter
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

    ''' <summary>
    ''' Picks a fixed ORDER BY in GetSQL. Booking sorts by booking start date, start time and then
    ''' the room text. ServiceOrder and Resource both sort only by the booking start date.
    ''' Reservation sorts by the earliest booking start. Transaction sorts by transaction date.
    ''' None, and any value without its own case, uses the OrderByFields list instead.
    ''' </summary>
    Public Enum OrderByType
        None
        Booking
        Reservation
        ServiceOrder
        Resource
        Transaction
    End Enum

    ''' <summary>
    ''' Stored with the filter as an integer and checked as a combo box value in Validated; this
    ''' class only stores and returns it.
    ''' </summary>
    Public Enum OpenNavigatorMode
        None
        Reservation
        Booking
        ServiceOrder
        Course
        CourseDates
    End Enum

    ''' <summary>
    ''' Set by AddField, and recomputed by RemoveField, whenever a field has a non-empty filter
    ''' description and is not in the aggregate list. GetSQL writes a user-filter WHERE section only
    ''' while this is True.
    ''' </summary>
    Private blnWhere As Boolean
    Private blnUDFs As Boolean
    ''' <summary>
    ''' The HAVING counterpart of blnWhere. It is set only by filters on the aggregate field types,
    ''' which cannot be filtered row by row.
    ''' </summary>
    Private blnHaving As Boolean
    ''' <summary>
    ''' Goes True once a filtered credit or debit field has made the transaction join INNER. After
    ''' that, SetTransactionTableJoin cannot switch the join back to LEFT for an unfiltered field
    ''' that comes later. Only Clear resets it.
    ''' </summary>
    Private blnTransactionDetailFiltered As Boolean
    ''' <summary>
    ''' Each GroupBy flag makes GetSQL append the ID column of that level after the field GROUP BY
    ''' list. AddField sets the flags from the category of each shown field, and Clear resets them.
    ''' </summary>
    Private blnGroupByReservationID As Boolean
    Private blnGroupByBookingID As Boolean
    ''' <summary>
    ''' While True, the booking ID grouping gathered so far is cleared; see the property setter.
    ''' </summary>
    Private blnByPassBookingGroupBy As Boolean
    Private blnGroupByServiceOrderID As Boolean
    Private blnGroupByServiceOrderDetailID As Boolean
    Private blnPreview As Boolean
    Private blnBookingEndDateFilter As Boolean
    ''' <summary>
    ''' When True, AddTable keeps at most one combination-room join and one course-dates join, and
    ''' ignores any duplicates that fields request.
    ''' </summary>
    Private blnIncludeComboRoomComponents As Boolean
    Private blnFilterBySpecificRoom As Boolean
    Private blnSetMultipleCourseDates As Boolean
    ''' <summary>
    ''' Makes AddTable turn joins to the course-dates cross-list, cross-list inherited, flags,
    ''' reservation link and campus dates tables into LEFT joins, so courses that lack those rows
    ''' are still returned.
    ''' </summary>
    Private blnShowCoursesWithoutCourseDates As Boolean
    Private blnGroupByCourseID As Boolean
    Private blnGroupByCourseDatesID As Boolean

    ''' <summary>
    ''' The values saved in the filter header row. Load fills them from the base stored procedure,
    ''' Save sends each one as a parameter, and the public properties read and write them directly.
    ''' </summary>
    Private stcCurrentFilter As stcFilter

    Private dac As TELLERA.Common.DataAccessComponent

    ''' <summary>
    ''' The ordered field list. Its order sets the order of SELECT, WHERE, GROUP BY and HAVING.
    ''' GetSQL replaces this reference with a reordered copy on every call, so code that holds the
    ''' old list does not see the change.
    ''' </summary>
    Private aobjFields As ArrayList
    ''' <summary>
    ''' BrowseTableJoin entries, deduplicated by AddTable and rendered to SQL by
    ''' Functions.GetBrowseTableJoins. GetSQL may switch entries to LEFT or INNER before that
    ''' rendering.
    ''' </summary>
    Private aobjJoins As ArrayList
    ''' <summary>
    ''' Holds BrowseFieldType values, not field objects: the field types whose several filters
    ''' GetSQL combines with OR inside parentheses. CheckOrFields adds a type once, and RemoveField
    ''' drops it when one filter or none is left.
    ''' </summary>
    Private aobjOrFields As ArrayList
    ''' <summary>
    ''' The fields to sort by, in ORDER BY order. Load rebuilds this list from each stored
    ''' OrderBySequence, and SaveFields writes each field's 1-based position back.
    ''' </summary>
    Private gobjOrderByFields As New List(Of TELLERA.Reservations.BrowseField)

    ''' <summary>
    ''' Used by GetSQL and by the UDF lookups to choose SQL and field classes. FilterType in
    ''' stcCurrentFilter is a separate value that AddField and Validated read. Load sets both from
    ''' the same column.
    ''' </summary>
    Private intMode As BrowseMode
    ''' <summary>
    ''' A row limit supplied by the caller. GetSQL combines it with the saved TopRecords, and zero
    ''' means this side sets no limit.
    ''' </summary>
    Private intNumberOfRecords As Integer
    Private intDisplayFieldCount As Integer
    ''' <summary>
    ''' Load starts this at -1 and increments it for each UDF not seen before, so the first new UDF
    ''' gets index 0. The value becomes the UDFCount that pairs a UDF field with its own join.
    ''' </summary>
    Private intUDFCount As Integer
    ''' <summary>
    ''' Copied onto the transaction join by SetTransactionTableJoin in Billing mode. The constructor
    ''' and Clear both set it to GetTodayOffSet.
    ''' </summary>
    Private dteTransactionStartDate As Date
    Private dteTransactionEndDate As Date
    Private intOrderByType As OrderByType
    Private intScenarioID As Int32

    Private intAnalysisIDLevel As AnalysisIDLevel
    Private dvwAnalysisIDs As DataView

    ''' <summary>
    ''' When True, GetSQL removes every literal "* 100" from the finished batch text, wherever that
    ''' text appears.
    ''' </summary>
    Private blnRemovePercentAdjustments As Boolean

    Private _Published As Boolean
    ''' <summary>
    ''' DomainID and DomainTermID are pasted as literal numbers into the course-date and sibling
    ''' setup SQL. In the course-date queries, a DomainTermID of -1 matches every domain term of the
    ''' domain.
    ''' </summary>
    Private _DomainID As Integer
    Private _DomainTermID As Integer
    ''' <summary>
    ''' Wraps the query in SELECT COUNT(*), which drops the TOP limit and the ORDER BY.
    ''' </summary>
    Private _CountOnly As Boolean


    ''' <summary>
    ''' The header values saved with the filter; Users is also used to save user links.
    ''' </summary>
    Private Structure stcFilter
        Public Description As String
        Public DisplayInBrowser As Boolean
        Public OpenInNavigator As OpenNavigatorMode
        Public FilterType As BrowseMode
        Public OwnerID As Int32
        Public TopRecords As Int32
        Public ChartType As ChartType
        Public ChartTitle As String
        Public ChartFooter As String
        Public VerticalAxisTitle As String
        Public HorizontalAxisTitle As String
        Public ShowLegend As Boolean
        Public LegendAlignment As ChartLegendAlignment
        Public LegendHeader As String
        Public LegendFooter As String
        Public MarkerStyle As ChartMarkerStyle
        Public MarkerSize As ChartMarkerSize
        ''' <summary>
        ''' A view over user rows with ID, Selected and OriginalValue columns, which SaveUsers
        ''' writes from. Load fills it only when no temporary connection is passed.
        ''' </summary>
        Public Users As DataView
    End Structure

    Public Property Description() As String
        Get
            Return stcCurrentFilter.Description
        End Get
        Set(ByVal value As String)
            stcCurrentFilter.Description = value
        End Set
    End Property
    Public Property DisplayInBrowser() As Boolean
        Get
            Return stcCurrentFilter.DisplayInBrowser
        End Get
        Set(ByVal value As Boolean)
            stcCurrentFilter.DisplayInBrowser = value
        End Set
    End Property
    Public Property OpenInNavigator() As OpenNavigatorMode
        Get
            Return stcCurrentFilter.OpenInNavigator
        End Get
        Set(ByVal value As OpenNavigatorMode)
            stcCurrentFilter.OpenInNavigator = value
        End Set
    End Property
    Public Property FilterType() As BrowseMode
        Get
            Return stcCurrentFilter.FilterType
        End Get
        Set(ByVal value As BrowseMode)
            stcCurrentFilter.FilterType = value
        End Set
    End Property
    Public Property OwnerID() As Int32
        Get
            Return stcCurrentFilter.OwnerID
        End Get
        Set(ByVal value As Int32)
            stcCurrentFilter.OwnerID = value
        End Set
    End Property
    Public Property Users() As DataView
        Get
            Return stcCurrentFilter.Users
        End Get
        Set(ByVal value As system.Data.DataView)
            stcCurrentFilter.Users = value
        End Set
    End Property

    Public Property DisplayFieldCount() As Integer
        Get
            Return intDisplayFieldCount
        End Get
        Set(ByVal value As Integer)
            intDisplayFieldCount = value
        End Set
    End Property

    Public Property BrowseMode() As BrowseMode
        Get
            Return intMode
        End Get
        Set(ByVal value As BrowseMode)
            intMode = value
        End Set
    End Property

    Public Property Fields() As ArrayList
        Get
            Return aobjFields
        End Get
        Set(ByVal value As ArrayList)
            aobjFields = value
        End Set
    End Property

    Public Property Where() As Boolean
        Get
            Return blnWhere
        End Get
        Set(ByVal value As Boolean)
            blnWhere = value
        End Set
    End Property

    Public Property Having() As Boolean
        Get
            Return blnHaving
        End Get
        Set(ByVal value As Boolean)
            blnHaving = value
        End Set
    End Property

    Public Property UDFs() As Boolean
        Get
            Return blnUDFs
        End Get
        Set(ByVal Value As Boolean)
            blnUDFs = Value
        End Set
    End Property

    Public Property UDFCount() As Integer
        Get
            Return intUDFCount
        End Get
        Set(ByVal value As Integer)
            intUDFCount = value
        End Set
    End Property

    Public Property OrFields() As ArrayList
        Get
            Return aobjOrFields
        End Get
        Set(ByVal value As ArrayList)
            aobjOrFields = value
        End Set
    End Property

    Public Property OrderByFields() As List(Of TELLERA.Reservations.BrowseField)
        Get
            Return gobjOrderByFields
        End Get
        Set(ByVal Value As List(Of TELLERA.Reservations.BrowseField))
            gobjOrderByFields = Value
        End Set
    End Property

    Public Property NumberOfRecords() As Integer
        Get
            Return intNumberOfRecords
        End Get
        Set(ByVal Value As Integer)
            intNumberOfRecords = Value
        End Set
    End Property

    ''' <summary>
    ''' The saved row limit. When this and NumberOfRecords are both nonzero, GetSQL uses the smaller
    ''' of the two.
    ''' </summary>
    Public Property TopRecords() As Int32
        Get
            Return stcCurrentFilter.TopRecords
        End Get
        Set(ByVal value As Int32)
            stcCurrentFilter.TopRecords = value
        End Set
    End Property


    Public Property ChartType() As ChartType
        Get
            Return stcCurrentFilter.ChartType
        End Get
        Set(ByVal value As ChartType)
            stcCurrentFilter.ChartType = value
        End Set
    End Property

    Public Property ChartTitle() As String
        Get
            Return stcCurrentFilter.ChartTitle
        End Get
        Set(ByVal value As String)
            stcCurrentFilter.ChartTitle = value
        End Set
    End Property

    Public Property ChartFooter() As String
        Get
            Return stcCurrentFilter.ChartFooter
        End Get
        Set(ByVal value As String)
            stcCurrentFilter.ChartFooter = value
        End Set
    End Property

    Public Property VerticalAxisTitle() As String
        Get
            Return stcCurrentFilter.VerticalAxisTitle
        End Get
        Set(ByVal value As String)
            stcCurrentFilter.VerticalAxisTitle = value
        End Set
    End Property

    Public Property HorizontalAxisTitle() As String
        Get
            Return stcCurrentFilter.HorizontalAxisTitle
        End Get
        Set(ByVal value As String)
            stcCurrentFilter.HorizontalAxisTitle = value
        End Set
    End Property

    Public Property ShowLegend() As Boolean
        Get
            Return stcCurrentFilter.ShowLegend
        End Get
        Set(ByVal value As Boolean)
            stcCurrentFilter.ShowLegend = value
        End Set
    End Property

    Public Property LegendAlignment() As ChartLegendAlignment
        Get
            Return stcCurrentFilter.LegendAlignment
        End Get
        Set(ByVal value As ChartLegendAlignment)
            stcCurrentFilter.LegendAlignment = value
        End Set
    End Property

    Public Property LegendHeader() As String
        Get
            Return stcCurrentFilter.LegendHeader
        End Get
        Set(ByVal value As String)
            stcCurrentFilter.LegendHeader = value
        End Set
    End Property

    Public Property LegendFooter() As String
        Get
            Return stcCurrentFilter.LegendFooter
        End Get
        Set(ByVal value As String)
            stcCurrentFilter.LegendFooter = value
        End Set
    End Property

    Public Property MarkerStyle() As ChartMarkerStyle
        Get
            Return stcCurrentFilter.MarkerStyle
        End Get
        Set(ByVal value As ChartMarkerStyle)
            stcCurrentFilter.MarkerStyle = value
        End Set
    End Property

    Public Property MarkerSize() As ChartMarkerSize
        Get
            Return stcCurrentFilter.MarkerSize
        End Get
        Set(ByVal value As ChartMarkerSize)
            stcCurrentFilter.MarkerSize = value
        End Set
    End Property

    Public Property TransactionStartDate() As Date
        Get
            Return dteTransactionStartDate
        End Get
        Set(ByVal Value As Date)
            dteTransactionStartDate = Value
        End Set
    End Property

    Public Property TransactionEndDate() As Date
        Get
            Return dteTransactionEndDate
        End Get
        Set(ByVal Value As Date)
            dteTransactionEndDate = Value
        End Set
    End Property

    Public Property OrderByMode() As OrderByType
        Get
            Return intOrderByType
        End Get
        Set(ByVal Value As OrderByType)
            intOrderByType = Value
        End Set
    End Property

    Public Property Preview() As Boolean
        Get
            Return blnPreview
        End Get
        Set(ByVal value As Boolean)
            blnPreview = value
        End Set
    End Property

    ''' <summary>
    ''' When True, a BookingDateEnd filter in the WHERE loop opens a parenthesised group, so the
    ''' next filter of the same type joins it with OR.
    ''' </summary>
    Public Property BookingEndDateFilter() As Boolean
        Get
            Return blnBookingEndDateFilter
        End Get
        Set(ByVal value As Boolean)
            blnBookingEndDateFilter = value
        End Set
    End Property

    Public Property IncludeComboRoomComponents() As Boolean
        Get
            Return blnIncludeComboRoomComponents
        End Get
        Set(ByVal value As Boolean)
            blnIncludeComboRoomComponents = value
        End Set
    End Property

    Public Property FilterBySpecificRoom() As Boolean
        Get
            Return blnFilterBySpecificRoom
        End Get
        Set(ByVal value As Boolean)
            blnFilterBySpecificRoom = value
        End Set
    End Property

    Public Property SetMultipleCourseDates() As Boolean
        Get
            Return blnSetMultipleCourseDates
        End Get
        Set(ByVal value As Boolean)
            blnSetMultipleCourseDates = value
        End Set
    End Property

    Public Property ScenarioID() As Int32
        Get
            Return intScenarioID
        End Get
        Set(ByVal value As Int32)
            intScenarioID = value
        End Set
    End Property

    Public Property ShowCoursesWithoutCourseDates() As Boolean
        Get
            Return blnShowCoursesWithoutCourseDates
        End Get
        Set(ByVal value As Boolean)
            blnShowCoursesWithoutCourseDates = value
        End Set
    End Property

    Public Property AnalysisIDLevel() As AnalysisIDLevel
        Get
            Return intAnalysisIDLevel
        End Get
        Set(ByVal Value As AnalysisIDLevel)
            intAnalysisIDLevel = Value
        End Set
    End Property

    Public Property AnalysisIDs() As DataView
        Get
            Return dvwAnalysisIDs
        End Get
        Set(ByVal Value As DataView)
            dvwAnalysisIDs = Value
        End Set
    End Property

    Public Property RemovePercentAdjustments() As Boolean
        Get
            Return blnRemovePercentAdjustments
        End Get
        Set(ByVal Value As Boolean)
            blnRemovePercentAdjustments = Value
        End Set
    End Property

    Public Property Published() As Boolean
        Get
            Return _Published
        End Get
        Set(ByVal Value As Boolean)
            _Published = Value
        End Set
    End Property

    Public Property DomainID() As Integer
        Get
            Return _DomainID
        End Get
        Set(ByVal Value As Integer)
            _DomainID = Value
        End Set
    End Property

    Public Property DomainTermID() As Integer
        Get
            Return _DomainTermID
        End Get
        Set(ByVal Value As Integer)
            _DomainTermID = Value
        End Set
    End Property

    Public Property CountOnly() As Boolean
        Get
            Return _CountOnly
        End Get
        Set(ByVal Value As Boolean)
            _CountOnly = Value
        End Set
    End Property

    Public Property ByPassBookingGroupBy() As Boolean
        Get
            Return blnByPassBookingGroupBy
        End Get
        Set(ByVal value As Boolean)
            blnByPassBookingGroupBy = value
            ' Setting this to True clears the booking-level grouping collected so far. Fields
            ' added later can still set that grouping again.
            If blnByPassBookingGroupBy Then
                blnGroupByBookingID = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Builds an empty definition in the given mode. The base receives the name shown in messages
    ''' and the stored procedure that Load, Save and Delete call.
    ''' </summary>
    Public Sub New(Optional ByVal intBrowseMode As BrowseMode = BrowseMode.Reservation)
        MyBase.New("Query Definition", "tellera_RES_DataExtractionFilter_Edit")
        aobjFields = New ArrayList
        aobjJoins = New ArrayList
        aobjOrFields = New ArrayList
        Me.intMode = intBrowseMode
        Me.stcCurrentFilter = New stcFilter
        ' New filters belong to the current user. SaveUsers never writes a link row for the owner,
        ' and Validated checks for duplicate descriptions among the current user's filters.
        Me.stcCurrentFilter.OwnerID = TELLERA.Common.Globals.Variables.TELLERAUser.ID
        MyBase.Active = True
        dteTransactionStartDate = TELLERA.Common.Functions.GetTodayOffSet
        dteTransactionEndDate = TELLERA.Common.Functions.GetTodayOffSet
    End Sub

    Public Function AddField(ByVal objField As BrowseField) As BrowseField
        ' Adds the field as a shown column.
        Return AddField(objField, True)
    End Function

    ''' <summary>
    ''' Inserts the field, then updates the WHERE or HAVING flag, the OR list, the ID-grouping flags
    ''' and the joins from its type, show state and filter. The field object is returned so callers
    ''' can keep configuring it.
    ''' </summary>
    Public Function AddField(ByVal objField As BrowseField, ByVal blnShow As Boolean) As BrowseField
        Dim objSearchField As BrowseField
        objField.Show = blnShow
        ' A UDF field is matched by parent type and UDF ID, so answers from two different UDFs of
        ' the same field type do not count as the same field.
        If TypeOf objField Is BrowseFieldReservation AndAlso DirectCast(objField, BrowseFieldReservation).UDF Then
            objSearchField = FindFieldUDF(ReservationUDFParentType(objField), DirectCast(objField, BrowseFieldReservation).UDFID)
        Else
            objSearchField = FindField(objField.Field)
        End If

        ' Placing the new field in front of an existing match keeps fields of one type next to
        ' each other, which the OR grouping in GetSQL depends on. A field type not yet present
        ' goes to the end. Example: with [A, B], adding a second B gives [A, B2, B].
        If objSearchField IsNot Nothing Then
            aobjFields.Insert(aobjFields.IndexOf(objSearchField), objField)
        Else
            aobjFields.Add(objField)
        End If

        Select Case objField.Field
            'Aggregate fields are filtered in the HAVING clause
            Case BrowseFieldType.ArrivalTotal, BrowseFieldType.ArrivalSubtotal, BrowseFieldType.PaymentTotal, BrowseFieldType.Frozen, BrowseFieldType.BillingBalance, BrowseFieldType.TotalReservationAmount, BrowseFieldType.BillingReferenceReservationAmount, BrowseFieldType.PONumberReservationAmount, BrowseFieldType.BillingReferenceArrivalTotal, BrowseFieldType.BillingReferenceArrivalSubTotal, BrowseFieldType.PONumberArrivalTotal, BrowseFieldType.PONumberArrivalSubTotal, BrowseFieldType.TotalReservationAmountCredit, BrowseFieldType.DiscountWaiverTotal, BrowseFieldType.CombinedCreditDebitDiscountWaiverTotal, BrowseFieldType.BillingReferenceBookingAmount, BrowseFieldType.PONumberBookingAmount, BrowseFieldType.Subject, BrowseFieldType.Unit, BrowseFieldType.CourseNumberComboTest, BrowseFieldType.[CampusCourse], BrowseFieldType.SubjectComboTest
                ' A field counts as a filter only when its filter description is non-empty.
                ' Without one it adds a column and leaves WHERE, HAVING and the OR list as they
                ' are.
                If objField.FilterDescription <> String.Empty Then
                    blnHaving = True
                    CheckOrFields(objField)
                End If
            Case Else
                If objField.FilterDescription <> String.Empty Then
                    blnWhere = True
                    CheckOrFields(objField)
                End If
        End Select

        ' Recursive booking filters skip ID grouping entirely. In every other filter type, each
        ' shown field adds the ID column of its own level, so rows from different reservations,
        ' bookings, service orders, details, courses or course dates are not merged by the GROUP
        ' BY.
        If FilterType <> BrowseMode.RecursiveBooking Then
            If objField.Show Then
                Select Case objField.Field
                    Case BrowseFieldType.ReservationID,
                      BrowseFieldType.ReservationDateStart,
                      BrowseFieldType.ReservationTimeStart,
                      BrowseFieldType.ReservationDateEnd,
                      BrowseFieldType.BillingReference,
                      BrowseFieldType.PONumber,
                      BrowseFieldType.ReservationTimeEnd,
                      BrowseFieldType.Duration,
                      BrowseFieldType.Description,
                      BrowseFieldType.[ReservationStatus],
                      BrowseFieldType.ConfirmationNumber,
                      BrowseFieldType.ChangeCounter,
                      BrowseFieldType.ModifiedBy,
                      BrowseFieldType.DateAdded,
                      BrowseFieldType.DateModified,
                      BrowseFieldType.FunctionTypeId,
                      BrowseFieldType.FunctionType,
                      BrowseFieldType.BillingReferenceGroup,
                      BrowseFieldType.PONumberGroup,
                      BrowseFieldType.ExcludeComponents,
                      BrowseFieldType.BillingAddress,
                      BrowseFieldType.ReservationAddress,
                      BrowseFieldType.ReservationAddressPrimaryPhone,
                      BrowseFieldType.BillingPhone,
                      BrowseFieldType.ReservationPurpose,
                      BrowseFieldType.Budget

                        blnGroupByReservationID = True

                    Case BrowseFieldType.BookingID,
                         BrowseFieldType.ArrivalDate,
                         BrowseFieldType.[BookingDate],
                         BrowseFieldType.ArrivalTime,
                         BrowseFieldType.BookingTimeStart,
                         BrowseFieldType.BookingTimeEnd,
                         BrowseFieldType.EventDateStart,
                         BrowseFieldType.EventTimeStart,
                         BrowseFieldType.EventDateEnd,
                         BrowseFieldType.EventTimeEnd,
                         BrowseFieldType.[RoomDescription],
                         BrowseFieldType.BookingDescription,
                         BrowseFieldType.TempRoomDescription,
                         BrowseFieldType.Capacity,
                         BrowseFieldType.BookingDateEnd,
                         BrowseFieldType.ExcludeComponentRates,
                         BrowseFieldType.ClassificationName,
                         BrowseFieldType.TranslatedTempRoom
                        blnGroupByBookingID = True

                    Case BrowseFieldType.ServiceOrderID,
                        BrowseFieldType.ServiceOrderDateStart,
                        BrowseFieldType.ServiceOrderTimeStart,
                        BrowseFieldType.ServiceOrderDateEnd,
                        BrowseFieldType.ServiceOrderTimeEnd,
                        BrowseFieldType.ServiceOrderStatus,
                        BrowseFieldType.ServiceOrderDuration,
                        BrowseFieldType.ServiceOrderConfirmed,
                        BrowseFieldType.ServiceOrderType,
                        BrowseFieldType.ServiceOrderCategoryGroup

                        blnGroupByServiceOrderID = True

                    Case BrowseFieldType.ServiceOrderDetailID, BrowseFieldType.Quantity, BrowseFieldType.Charge, BrowseFieldType.Service, BrowseFieldType.ServiceDescription, BrowseFieldType.ServiceDescription2, BrowseFieldType.UnitPrice, BrowseFieldType.BillingDescription, BrowseFieldType.PricingMethod, BrowseFieldType.Symbol, BrowseFieldType.TrailingSymbol, BrowseFieldType.ReservationAmount, BrowseFieldType.BillingArrivalTotals, BrowseFieldType.BillingArrivalSubtotals, BrowseFieldType.TranslatedService, BrowseFieldType.CalculatedReservationDiscountText, BrowseFieldType.SpecialRate, BrowseFieldType.ProfitCenter
                        blnGroupByServiceOrderDetailID = True

                    Case BrowseFieldType.DateFrom,
                        BrowseFieldType.DateTo,
                        BrowseFieldType.BURCodeHeader,
                        BrowseFieldType.AcademicYear,
                        BrowseFieldType.AnalysisID,
                        BrowseFieldType.FMSCode,
                        BrowseFieldType.ReservationStatus,
                        BrowseFieldType.SectionNumber,
                        BrowseFieldType.[CampusCourseTitle],
                        BrowseFieldType.FacultyName,
                        BrowseFieldType.SetupType,
                        BrowseFieldType.EstimatedCapacity,
                        BrowseFieldType.ActualCapacity,
                        BrowseFieldType.LoadRatio,
                        BrowseFieldType.RoomCapacity,
                        BrowseFieldType.MeetingPattern,
                        BrowseFieldType.[CampusCourseDatesID],
                        BrowseFieldType.SectionNumberComboTest,
                        BrowseFieldType.PublishInSISRoomName,
                        BrowseFieldType.DurationDates,
                        BrowseFieldType.Term,
                        BrowseFieldType.CourseSeatType,
                        BrowseFieldType.Build,
                        BrowseFieldType.CourseNumberTitle,
                        BrowseFieldType.RoomType,
                        BrowseFieldType.CourseMeetingStatus,
                        BrowseFieldType.GLCodeHeader,
                        BrowseFieldType.CampusCode,
                        BrowseFieldType.SortBySectionOrder,
                        BrowseFieldType.GroupByMainKey,
                        BrowseFieldType.SeatsRequested,
                        BrowseFieldType.RoomsRequested,
                        BrowseFieldType.Scenario,
                        BrowseFieldType.[CampusCourseID]
                        blnGroupByCourseID = True
                    'Course Dates
                    Case BrowseFieldType.[CampusCourseDatesStartDate],
                        BrowseFieldType.[CampusCourseDatesStartTime],
                        BrowseFieldType.[CampusCourseDatesEndDate],
                        BrowseFieldType.[CampusCourseDatesEndTime],
                        BrowseFieldType.[CampusCourseDatesMonday],
                        BrowseFieldType.[CampusCourseDatesTuesday],
                        BrowseFieldType.[CampusCourseDatesWednesday],
                        BrowseFieldType.[CampusCourseDatesThursday],
                        BrowseFieldType.[CampusCourseDatesFriday],
                        BrowseFieldType.[CampusCourseDatesSaturday],
                        BrowseFieldType.[CampusCourseDatesSunday],
                        BrowseFieldType.HoursPerWeek,
                        BrowseFieldType.CourseDatesType,
                        BrowseFieldType.DatesSeatsOffered,
                        BrowseFieldType.DatesLoadRatio,
                        BrowseFieldType.DatesEnrollment,
                        BrowseFieldType.DatesWaitListed,
                        BrowseFieldType.TransferLinkedCourseMinDate,
                        BrowseFieldType.TransferLinkedCourseMaxDate,
                        BrowseFieldType.DatesIgnoreCrossListing,
                        BrowseFieldType.CourseDatesScheduleTypeName,
                        BrowseFieldType.Room2,
                        BrowseFieldType.Building,
                        BrowseFieldType.RoomCategoryGroup,
                        BrowseFieldType.ParentCrossListRoom,
                        BrowseFieldType.ParentCrossListBuilding,
                        BrowseFieldType.ParentCrossListRoomCategoryGroup,
                        BrowseFieldType.CrossListCourseSubject,
                        BrowseFieldType.CrossListCourseNumber,
                        BrowseFieldType.CrossListCourseFullTitle,
                        BrowseFieldType.CrossListRoom,
                        BrowseFieldType.CrossListBuilding,
                        BrowseFieldType.CrossListRoomCategoryGroup,
                        BrowseFieldType.DatesRoomCapacity,
                        BrowseFieldType.DatesRoomSetupType,
                        BrowseFieldType.CrossListDates,
                        BrowseFieldType.LastUpdate,
                        BrowseFieldType.EarliestApply,
                        BrowseFieldType.StartEndDatesParentID,
                        BrowseFieldType.CourseDateTitle,
                        BrowseFieldType.ChartfieldDistribution,
                        BrowseFieldType.StartEndDatesChildID
                        ' When several course dates are being shown through the
                        ' multiple-course-dates tables, the course dates ID is left out of the
                        ' GROUP BY.
                        If Not blnSetMultipleCourseDates Then
                            blnGroupByCourseDatesID = True
                        End If
                End Select
            End If
        End If

        ' GetSQL treats these two group fields as aggregates and never groups by them, so
        ' reservation ID grouping is forced here in every filter type, recursive booking included.
        If objField.Show Then
            Select Case objField.Field
                Case BrowseFieldType.BillingReferenceGroup,
                    BrowseFieldType.PONumberGroup
                    blnGroupByReservationID = True
                Case Else
            End Select
        End If

        ' SetJoins is called only for non-UDF field types. For unfiltered UDF fields, GetSQL later
        ' turns the matching existing join to LEFT through SetUDFTableJoin.
        Select Case objField.Field
            Case BrowseFieldType.ReservationUDF, BrowseFieldType.OchAppointmentTypeUDF, BrowseFieldType.GroupBookingUDF, BrowseFieldType.BookingUDF, BrowseFieldType.ServiceOrderUDF, BrowseFieldType.GroupReservationUDF, BrowseFieldType.DetailOutputTypeUDF
            Case Else
                objField.SetJoins()
        End Select

        Return objField
    End Function

    ''' <summary>
    ''' Adds a join to aobjJoins, keeping some tables unique and setting LEFT where rows may be
    ''' missing. The branches are checked in order: combination-room and course-dates joins under
    ''' IncludeComboRoomComponents, then joins the comparer has not seen, then UDF joins the
    ''' comparer already matched. A join that matches none of these branches is dropped.
    ''' </summary>
    Friend Sub AddTable(ByVal objJoin As BrowseTableJoin)
        Dim blnFound As Boolean
        If IncludeComboRoomComponents AndAlso TypeOf objJoin Is BrowseTableJoinReservation AndAlso CType(objJoin, BrowseTableJoinReservation).Table = BrowseTableReservation.tblCombinationRoom Then
            ' Only the first combination-room join is kept; later requests for it are ignored.
            For Each existingJoin As BrowseTableJoinReservation In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinReservation AndAlso existingJoin.Table = BrowseTableReservation.tblCombinationRoom Then
                    blnFound = True
                End If
            Next
            If blnFound = False Then
                aobjJoins.Add(objJoin)
            End If
        ElseIf IncludeComboRoomComponents AndAlso TypeOf objJoin Is BrowseTableJoinAcademic AndAlso CType(objJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblCampusCourseDates Then
            For Each existingJoin As BrowseTableJoinAcademic In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinAcademic AndAlso existingJoin.Table = BrowseTableAcademic.tblCampusCourseDates Then
                    If blnShowCoursesWithoutCourseDates Then
                        Select Case objJoin.BrowseTable
                            Case BrowseTableAcademic.tblCampusCourseDatesCrossList,
                         BrowseTableAcademic.tblCampusCourseDatesCrossListInherited,
                         BrowseTableAcademic.tblCampusCourseDatesFlags,
                         BrowseTableAcademic.tblCampusCourseDatesReservationLink,
                         BrowseTableAcademic.tblCampusDates
                                existingJoin.TableJoinType = BrowseTableJoin.JoinType.LEFT
                        End Select
                    End If
                    blnFound = True
                End If
            Next
            If blnFound = False Then
                If blnShowCoursesWithoutCourseDates Then
                    Select Case objJoin.BrowseTable
                        Case BrowseTableAcademic.tblCampusCourseDatesCrossList,
                         BrowseTableAcademic.tblCampusCourseDatesCrossListInherited,
                         BrowseTableAcademic.tblCampusCourseDatesFlags,
                         BrowseTableAcademic.tblCampusCourseDatesReservationLink,
                         BrowseTableAcademic.tblCampusDates
                            objJoin.TableJoinType = BrowseTableJoin.JoinType.LEFT
                    End Select
                End If
                aobjJoins.Add(objJoin)
            End If
        ElseIf Not JoinListed(objJoin) Then
            ' Only one transaction join is kept, even when the comparer treats two of them as
            ' different. SetTransactionTableJoin sets the dates and join type on the first
            ' transaction join it finds.
            If TypeOf objJoin Is BrowseTableJoinBilling AndAlso CType(objJoin, BrowseTableJoinBilling).Table = BrowseTableBilling.tblTransaction Then
                For Each existingJoin As BrowseTableJoinBilling In aobjJoins
                    If existingJoin.Table = BrowseTableBilling.tblTransaction Then
                        blnFound = True
                        Exit For
                    End If
                Next
                If blnFound = False Then
                    aobjJoins.Add(objJoin)
                End If
            Else
                If blnShowCoursesWithoutCourseDates Then
                    Select Case objJoin.BrowseTable
                        Case BrowseTableAcademic.tblCampusCourseDatesCrossList,
                         BrowseTableAcademic.tblCampusCourseDatesCrossListInherited,
                         BrowseTableAcademic.tblCampusCourseDatesFlags,
                         BrowseTableAcademic.tblCampusCourseDatesReservationLink,
                         BrowseTableAcademic.tblCampusDates
                            objJoin.TableJoinType = BrowseTableJoin.JoinType.LEFT
                    End Select
                End If
                ' In Reservation mode the calendar item join becomes LEFT, so reservations without
                ' a calendar item are still returned.
                If BrowseMode = BrowseMode.Reservation AndAlso objJoin.BrowseTable = BrowseTableReservation.tblCalendarItem Then
                    objJoin.TableJoinType = BrowseTableJoin.JoinType.LEFT
                End If
                aobjJoins.Add(objJoin)
            End If
        ElseIf TypeOf objJoin Is BrowseTableJoinReservation AndAlso CType(objJoin, BrowseTableJoinReservation).Table = BrowseTableReservation.tblOchAppointmentTypeUDF Then
            For Each existingJoin As BrowseTableJoinReservation In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinReservation AndAlso existingJoin.Table = BrowseTableReservation.tblOchAppointmentTypeUDF AndAlso existingJoin.UDFCount = DirectCast(objJoin, BrowseTableJoinReservation).UDFCount Then blnFound = True
            Next
            If blnFound = False Then aobjJoins.Add(objJoin)
        ElseIf TypeOf objJoin Is BrowseTableJoinReservation AndAlso CType(objJoin, BrowseTableJoinReservation).Table = BrowseTableReservation.tblServiceOrderUDF Then
            For Each existingJoin As BrowseTableJoinReservation In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinReservation AndAlso existingJoin.Table = BrowseTableReservation.tblServiceOrderUDF AndAlso existingJoin.UDFCount = DirectCast(objJoin, BrowseTableJoinReservation).UDFCount Then blnFound = True
            Next
            If blnFound = False Then aobjJoins.Add(objJoin)
        ElseIf TypeOf objJoin Is BrowseTableJoinAcademic AndAlso CType(objJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblCampusUnitUDF Then
            For Each existingJoin As BrowseTableJoinAcademic In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinAcademic AndAlso existingJoin.Table = BrowseTableAcademic.tblCampusUnitUDF AndAlso existingJoin.UDFCount = DirectCast(objJoin, BrowseTableJoinAcademic).UDFCount Then blnFound = True
            Next
            If blnFound = False Then aobjJoins.Add(objJoin)
        ElseIf TypeOf objJoin Is BrowseTableJoinAcademic AndAlso CType(objJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblCampusSubjectUDF Then
            For Each existingJoin As BrowseTableJoinAcademic In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinAcademic AndAlso existingJoin.Table = BrowseTableAcademic.tblCampusSubjectUDF AndAlso existingJoin.UDFCount = DirectCast(objJoin, BrowseTableJoinAcademic).UDFCount Then blnFound = True
            Next
            If blnFound = False Then aobjJoins.Add(objJoin)
        ElseIf TypeOf objJoin Is BrowseTableJoinReservation AndAlso CType(objJoin, BrowseTableJoinReservation).Table = BrowseTableReservation.tblGroupBookingUDF Then
            For Each existingJoin As BrowseTableJoinReservation In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinReservation AndAlso existingJoin.Table = BrowseTableReservation.tblGroupBookingUDF AndAlso existingJoin.UDFCount = DirectCast(objJoin, BrowseTableJoinReservation).UDFCount Then blnFound = True
            Next
            If blnFound = False Then aobjJoins.Add(objJoin)
        ElseIf TypeOf objJoin Is BrowseTableJoinAcademic AndAlso CType(objJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblResearchNeedUDF Then
            For Each existingJoin As BrowseTableJoinAcademic In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinAcademic AndAlso existingJoin.Table = BrowseTableAcademic.tblResearchNeedUDF AndAlso existingJoin.UDFCount = DirectCast(objJoin, BrowseTableJoinAcademic).UDFCount Then blnFound = True
            Next
            If blnFound = False Then aobjJoins.Add(objJoin)
        ElseIf TypeOf objJoin Is BrowseTableJoinReservation AndAlso CType(objJoin, BrowseTableJoinReservation).Table = BrowseTableReservation.tblGroupReservationUDF Then
            For Each existingJoin As BrowseTableJoinReservation In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinReservation AndAlso existingJoin.Table = BrowseTableReservation.tblGroupReservationUDF AndAlso existingJoin.UDFCount = DirectCast(objJoin, BrowseTableJoinReservation).UDFCount Then blnFound = True
            Next
            If blnFound = False Then aobjJoins.Add(objJoin)
        ElseIf TypeOf objJoin Is BrowseTableJoinAcademic AndAlso CType(objJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblCampusSubjectGroupUDF Then
            For Each existingJoin As BrowseTableJoinAcademic In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinAcademic AndAlso existingJoin.Table = BrowseTableAcademic.tblCampusSubjectGroupUDF AndAlso existingJoin.UDFCount = DirectCast(objJoin, BrowseTableJoinAcademic).UDFCount Then blnFound = True
            Next
            If blnFound = False Then aobjJoins.Add(objJoin)
        ElseIf TypeOf objJoin Is BrowseTableJoinReservation AndAlso CType(objJoin, BrowseTableJoinReservation).Table = BrowseTableReservation.tblReservationUDF Then
            For Each existingJoin As BrowseTableJoinReservation In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinReservation AndAlso existingJoin.Table = BrowseTableReservation.tblReservationUDF AndAlso existingJoin.UDFCount = DirectCast(objJoin, BrowseTableJoinReservation).UDFCount Then blnFound = True
            Next
            If blnFound = False Then aobjJoins.Add(objJoin)
        ElseIf TypeOf objJoin Is BrowseTableJoinAcademic AndAlso CType(objJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblCampusSubjectCodeUDF Then
            For Each existingJoin As BrowseTableJoinAcademic In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinAcademic AndAlso existingJoin.Table = BrowseTableAcademic.tblCampusSubjectCodeUDF AndAlso existingJoin.UDFCount = DirectCast(objJoin, BrowseTableJoinAcademic).UDFCount Then blnFound = True
            Next
            If blnFound = False Then aobjJoins.Add(objJoin)
        ElseIf TypeOf objJoin Is BrowseTableJoinAcademic AndAlso CType(objJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblCampusCourseUDF Then
            For Each existingJoin As BrowseTableJoinAcademic In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinAcademic AndAlso existingJoin.Table = BrowseTableAcademic.tblCampusCourseUDF AndAlso existingJoin.UDFCount = DirectCast(objJoin, BrowseTableJoinAcademic).UDFCount Then blnFound = True
            Next
            If blnFound = False Then aobjJoins.Add(objJoin)
        ElseIf TypeOf objJoin Is BrowseTableJoinGroup AndAlso CType(objJoin, BrowseTableJoinGroup).Table = BrowseTableGroup.tblGroupUDF Then
            For Each existingJoin As BrowseTableJoinGroup In aobjJoins
                If TypeOf existingJoin Is BrowseTableJoinGroup AndAlso existingJoin.Table = BrowseTableGroup.tblGroupUDF AndAlso existingJoin.UDFCount = DirectCast(objJoin, BrowseTableJoinGroup).UDFCount Then blnFound = True
            Next
            If blnFound = False Then aobjJoins.Add(objJoin)
        End If
    End Sub

    ''' <summary>
    ''' True when BrowseTableComparer returns 0 against any join already in the list; an empty list
    ''' always gives False.
    ''' </summary>
    Private Function JoinListed(ByVal objJoin As BrowseTableJoin) As Boolean
        Dim objComparer As System.Collections.IComparer = New BrowseTableComparer
        For Each objExisting As Object In aobjJoins
            If objComparer.Compare(objExisting, objJoin) = 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Puts the field's type into the OR list when a same-type advanced field is already present
    ''' and the operator is neither range nor all. A UDF field also needs another field on the same
    ''' UDF with a different filter description. Each type is stored only once.
    ''' </summary>
    Public Sub CheckOrFields(ByVal objField As BrowseField)
        Dim blnFound As Boolean
        blnFound = objField.Operator <> BrowseOperator.range AndAlso objField.Operator <> BrowseOperator.all AndAlso Not FindField(objField.Field) Is Nothing
        If blnFound Then
            If TypeOf objField Is BrowseFieldReservation AndAlso DirectCast(objField, BrowseFieldReservation).UDF Then
                blnFound = Not FindFieldUDF(ReservationUDFParentType(objField), DirectCast(objField, BrowseFieldReservation).UDFID, DirectCast(objField, BrowseFieldReservation).FilterDescription) Is Nothing
            End If
        End If

        If blnFound AndAlso Not aobjOrFields.Contains(objField.Field) Then
            aobjOrFields.Add(objField.Field)
        End If
    End Sub

    ''' <summary>
    ''' Empties the fields, joins and sort list and resets the WHERE flag, UDF counter, grouping
    ''' flags, booking end date and transaction state. The transaction dates go back to
    ''' GetTodayOffSet, as in the constructor.
    ''' </summary>
    Public Sub Clear()
        aobjFields.Clear()
        aobjJoins.Clear()
        gobjOrderByFields.Clear()
        blnWhere = False
        intUDFCount = 0
        blnGroupByReservationID = False
        blnGroupByBookingID = False
        blnGroupByServiceOrderID = False
        blnGroupByServiceOrderDetailID = False
        blnGroupByCourseID = False
        blnGroupByCourseDatesID = False
        blnBookingEndDateFilter = False
        dteTransactionStartDate = TELLERA.Common.Functions.GetTodayOffSet
        dteTransactionEndDate = TELLERA.Common.Functions.GetTodayOffSet
        blnTransactionDetailFiltered = False
        blnByPassBookingGroupBy = False
    End Sub

    ''' <summary>
    ''' Refuses while automated reports still refer to the filter: the errors are shown and False is
    ''' returned. Otherwise it asks the user to confirm and deletes through the base stored
    ''' procedure. A failed execute throws; a declined confirmation returns False.
    ''' </summary>
    Public Overrides Function Delete(ByVal intFilterID As Integer) As Boolean
        dac = New TELLERA.Common.DataAccessComponent(True)

        Dim objParameter As SqlParameterCollection = dac.ParameterCollection
        ' CheckForRecords adds an entry to ErrorList when tblAutomatedReport rows have this ID in
        ' QueryBuilderID.
        TELLERA.Common.Globals.Functions.CheckForRecords("tblAutomatedReport", "QueryBuilderID", intFilterID, MyBase.Name, "Automated Report(s)", MyBase.ErrorList)
        If MyBase.ErrorList.ErrorsExist Then
            MyBase.ErrorList.Show()
        ElseIf Messages.VerifyDelete(MyBase.Name) Then
            objParameter.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
            objParameter.Add("@ID", SqlDbType.Int).Value = intFilterID
            If dac.Execute(MyBase.StoredProcedure, objParameter) = False Then
                Throw New Exception("Delete operation failed.", Variables.TELLERAException)
            Else
                Delete = True
            End If
        End If
        dac.Dispose()
        dac = Nothing
        objParameter = Nothing

    End Function

    Public Function FindField(ByVal intSearchField As BrowseFieldType) As BrowseField
        ' The default search: any advanced filter of this type, whatever its description, that is
        ' not flagged as a booking end date.
        Return FindField(intSearchField, True, String.Empty, True)
    End Function

    Public Function FindField(ByVal intSearchField As BrowseFieldType, ByVal blnAdvancedFilter As Boolean, ByVal blnBookingEndDate As Boolean) As BrowseField
        ' Any description, with the booking end date flag chosen by the caller.
        Return FindField(intSearchField, blnAdvancedFilter, String.Empty, True, blnBookingEndDate)
    End Function

    Public Function FindField(ByVal intSearchField As BrowseFieldType, ByVal blnAdvancedFilter As Boolean) As BrowseField
        Return FindField(intSearchField, blnAdvancedFilter, String.Empty, True)
    End Function

    Public Function FindField(ByVal intSearchField As BrowseFieldType, ByVal blnAdvancedFilter As Boolean, ByVal strFilterDescription As String) As BrowseField
        ' For advanced searches the filter description must match exactly; non-advanced searches
        ' still ignore it.
        Return FindField(intSearchField, blnAdvancedFilter, strFilterDescription, False)
    End Function

    Public Function FindField(ByVal intSearchField As BrowseFieldType, ByVal blnAdvancedFilter As Boolean, ByVal strFilterDescription As String, ByVal blnFilteredByAnything As Boolean) As BrowseField
        Return FindField(intSearchField, blnAdvancedFilter, strFilterDescription, blnFilteredByAnything, False)
    End Function

    ''' <summary>
    ''' Matches on field type, AdvancedFilter and the BookingDateEnd flag. When searching advanced
    ''' filters the description must also match, unless blnFilteredByAnything is True; non-advanced
    ''' searches ignore the description. Returns the first match in list order, or Nothing.
    ''' </summary>
    Public Function FindField(ByVal intSearchField As BrowseFieldType, ByVal blnAdvancedFilter As Boolean, ByVal strFilterDescription As String, ByVal blnFilteredByAnything As Boolean, ByVal blnBookingEndDate As Boolean) As BrowseField

        For Each objField As BrowseField In aobjFields
            If objField.Field = intSearchField AndAlso objField.AdvancedFilter = blnAdvancedFilter AndAlso _
               objField.BookingDateEnd = blnBookingEndDate AndAlso (Not blnAdvancedFilter OrElse objField.FilterDescription = strFilterDescription OrElse blnFilteredByAnything) Then
                Return objField
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' The UDF parent type of a reservation-side UDF field: appointment type, booking and service
    ''' order UDFs have their own, and any other field type is taken as a reservation UDF.
    ''' </summary>
    Private Shared Function ReservationUDFParentType(ByVal objField As BrowseField) As ParentType
        Select Case objField.Field
            Case BrowseFieldType.OchAppointmentTypeUDF
                Return ParentType.OchAppointment
            Case BrowseFieldType.BookingUDF
                Return ParentType.Booking
            Case BrowseFieldType.ServiceOrderUDF
                Return ParentType.ServiceOrder
            Case Else
                Return ParentType.Reservation
        End Select
    End Function

    Public Function FindFieldUDF(ByVal intParentType As ParentType, ByVal intUDFID As Integer) As BrowseField
        ' Any field carrying this UDF, whatever its filter description.
        Return FindFieldUDF(intParentType, intUDFID, True, String.Empty)
    End Function

    Public Function FindFieldUDF(ByVal intParentType As ParentType, ByVal intUDFID As Integer, ByVal blnFilteredByAnything As Boolean) As BrowseField
        Return FindFieldUDF(intParentType, intUDFID, blnFilteredByAnything, String.Empty)
    End Function

    Public Function FindFieldUDF(ByVal intParentType As ParentType, ByVal intUDFID As Integer, ByVal strExcludingFilterDescription As String) As BrowseField
        ' Finds another field on the same UDF whose filter description differs from the one given.
        ' The OR grouping uses it to tell whether several filters exist on one UDF.
        Return FindFieldUDF(intParentType, intUDFID, False, strExcludingFilterDescription)
    End Function

    ''' <summary>
    ''' Maps the parent type to a UDF field type, then returns the first field of that type with the
    ''' UDF flag and UDF ID, filtered by anything or with a description different from
    ''' strExcludingFilterDescription.
    ''' </summary>
    Public Function FindFieldUDF(ByVal intParentType As ParentType, ByVal intUDFID As Integer, ByVal blnFilteredByAnything As Boolean, ByVal strExcludingFilterDescription As String) As BrowseField
        Dim intBrowseFieldType As BrowseFieldType

        Select Case intParentType
            Case ParentType.Booking
                intBrowseFieldType = BrowseFieldType.BookingUDF
            Case ParentType.Reservation
                intBrowseFieldType = BrowseFieldType.ReservationUDF
            Case ParentType.ServiceOrder
                intBrowseFieldType = BrowseFieldType.ServiceOrderUDF
            ' BookingGroup maps to the group-booking UDF in Reservation, RecursiveBooking and
            ' Academic mode, and to the group-reservation UDF in Group mode. In any other mode the
            ' type stays unassigned.
            Case ParentType.BookingGroup
                Select Case BrowseMode
                    Case BrowseMode.Reservation, BrowseMode.RecursiveBooking, BrowseMode.Academic
                        intBrowseFieldType = BrowseFieldType.GroupBookingUDF
                    Case BrowseMode.Group
                        intBrowseFieldType = BrowseFieldType.GroupReservationUDF
                End Select
            Case ParentType.OchAppointment
                intBrowseFieldType = BrowseFieldType.OchAppointmentTypeUDF
            Case ParentType.DetailOutputType
                intBrowseFieldType = BrowseFieldType.DetailOutputTypeUDF

        End Select

        For Each objField As BrowseField In aobjFields
            ' Parent types without a case here, such as DetailOutputType, never match, so the call
            ' returns Nothing for them.
            Select Case intParentType
                Case ParentType.OchAppointment, ParentType.ServiceOrder, ParentType.Booking, ParentType.Reservation
                    ' The field type is compared before each DirectCast, so the cast runs only on
                    ' fields of the UDF type. Academic mode reads the academic field class and the
                    ' other modes read the reservation field class.
                    If BrowseMode = BrowseMode.Academic Then
                        If objField.Field = intBrowseFieldType AndAlso DirectCast(objField, BrowseFieldAcademic).UDF AndAlso DirectCast(objField, BrowseFieldAcademic).UDFID = intUDFID AndAlso (blnFilteredByAnything OrElse DirectCast(objField, BrowseFieldAcademic).FilterDescription <> strExcludingFilterDescription) Then
                            Return objField
                        End If
                    Else
                        If objField.Field = intBrowseFieldType AndAlso DirectCast(objField, BrowseFieldReservation).UDF AndAlso DirectCast(objField, BrowseFieldReservation).UDFID = intUDFID AndAlso (blnFilteredByAnything OrElse DirectCast(objField, BrowseFieldReservation).FilterDescription <> strExcludingFilterDescription) Then
                            Return objField
                        End If
                    End If

                Case ParentType.BookingGroup
                    If intBrowseFieldType = BrowseFieldType.GroupBookingUDF Then
                        If BrowseMode = BrowseMode.Academic Then
                            If objField.Field = intBrowseFieldType AndAlso DirectCast(objField, BrowseFieldAcademic).UDF AndAlso DirectCast(objField, BrowseFieldAcademic).UDFID = intUDFID AndAlso (blnFilteredByAnything OrElse DirectCast(objField, BrowseFieldAcademic).FilterDescription <> strExcludingFilterDescription) Then
                                Return objField
                            End If
                        Else
                            If objField.Field = intBrowseFieldType AndAlso DirectCast(objField, BrowseFieldReservation).UDF AndAlso DirectCast(objField, BrowseFieldReservation).UDFID = intUDFID AndAlso (blnFilteredByAnything OrElse DirectCast(objField, BrowseFieldReservation).FilterDescription <> strExcludingFilterDescription) Then
                                Return objField
                            End If
                        End If
                    Else
                        ' In Group mode, BookingGroup UDFs are read from the group field class.
                        If objField.Field = intBrowseFieldType AndAlso DirectCast(objField, BrowseFieldGroup).UDF AndAlso DirectCast(objField, BrowseFieldGroup).UDFID = intUDFID AndAlso (blnFilteredByAnything OrElse DirectCast(objField, BrowseFieldGroup).FilterDescription <> strExcludingFilterDescription) Then
                            Return objField
                        End If
                    End If

            End Select
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' The first shown field of the type, ignoring whether it is advanced or filtered. Used when
    ''' only a visible column matters.
    ''' </summary>
    Public Function FindFieldShow(ByVal intSearchField As BrowseFieldType) As BrowseField
        For Each objField As BrowseField In aobjFields
            If objField.Field = intSearchField AndAlso objField.Show Then
                Return objField
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Uses the same parent-type mapping as FindFieldUDF but matches through the base UDF and UDFID
    ''' members. Only shown fields count, and the filter description is ignored.
    ''' </summary>
    Public Function FindFieldUDFShow(ByVal intParentType As ParentType, ByVal intUDFID As Integer) As BrowseField
        Dim intBrowseFieldType As BrowseFieldType

        Select Case intParentType
            Case ParentType.Booking
                intBrowseFieldType = BrowseFieldType.BookingUDF
            Case ParentType.Reservation
                intBrowseFieldType = BrowseFieldType.ReservationUDF
            Case ParentType.ServiceOrder
                intBrowseFieldType = BrowseFieldType.ServiceOrderUDF
            Case ParentType.BookingGroup
                Select Case BrowseMode
                    Case BrowseMode.Reservation, BrowseMode.RecursiveBooking, BrowseMode.Academic
                        intBrowseFieldType = BrowseFieldType.GroupBookingUDF
                    Case BrowseMode.Group
                        intBrowseFieldType = BrowseFieldType.GroupReservationUDF
                End Select
            Case ParentType.OchAppointment
                intBrowseFieldType = BrowseFieldType.OchAppointmentTypeUDF
            Case ParentType.DetailOutputType
                intBrowseFieldType = BrowseFieldType.DetailOutputTypeUDF
        End Select

        For Each objField As BrowseField In aobjFields
            If objField.Field = intBrowseFieldType AndAlso objField.UDF AndAlso objField.UDFID = intUDFID AndAlso objField.Show Then
                Return objField
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the whole batch in one pass: isolation level, optional setup tables, SELECT list,
    ''' joins, WHERE, GROUP BY, HAVING, ORDER BY and cleanup. It also changes state: it may reorder
    ''' aobjFields, rewrite allocation fields' SQL, change join types and set grouping flags. userID
    ''' is only passed on to Functions.GetBrowseTableJoins.
    ''' </summary>
    Public Function GetSQL(Optional ByVal userID As Integer = 0) As String
        Dim objField As BrowseField

        ' Despite its name, this means a column has already been written, so the next one needs a
        ' comma. It is reused the same way for GROUP BY and ORDER BY.
        Dim blnFirstSelectField As Boolean
        Dim blnConditionFound As Boolean
        Dim blnGroupBy As Boolean
        Dim blnAggregate As Boolean
        ' True while an OR group is open in WHERE or HAVING, so a closing parenthesis is still
        ' owed.
        Dim blnFound As Boolean

        ' Together these identify the last filter written, which decides whether the next one
        ' continues an OR group.
        Dim intPreviousField As BrowseFieldType
        Dim intPreviousUDFID As Integer
        Dim blnBillingReferenceAllocation As Boolean
        Dim blnPONumberAllocation As Boolean

        Dim objSQL As New System.Text.StringBuilder

        ' Dirty reads for the whole batch; the text ends by setting READ COMMITTED again.
        objSQL.Append("SET TRANSACTION ISOLATION LEVEL READ UNCOMMITTED" & vbNewLine)

        If aobjOrFields.Count <> 0 Then
            ' Must run before any clause is built. It moves the OR-group filters to sit together
            ' and disables the display copies, which the WHERE loop depends on.
            ReorderOrFields()
        End If

        If BrowseMode = BrowseMode.[Billing] Then
            ' Each field gets a chance to set the transaction join's type and date range before
            ' the joins are rendered.
            For Each objField In aobjFields
                SetTransactionTableJoin(DirectCast(objField, BrowseFieldBilling))
            Next
        End If

        'Create temp table to show Multiple course dates when needed
        If BrowseMode = BrowseMode.Academic AndAlso blnSetMultipleCourseDates Then
            ' Both tables hold course IDs within DomainID and, unless DomainTermID is -1, within
            ' that domain term. @MultipleCourseDates gets courses with more than one active course
            ' date; @EmptyCourseDates gets courses with none. Example: a course with three active
            ' dates goes into the first table, and a course with only inactive dates into the
            ' second.
            objSQL.Append("DECLARE @MultipleCourseDates TABLE (ID INT PRIMARY KEY (ID))" & vbNewLine)
            objSQL.Append("DECLARE @EmptyCourseDates TABLE (ID INT PRIMARY KEY (ID))" & vbNewLine)
            objSQL.Append("INSERT INTO @MultipleCourseDates (ID) SELECT tblCampusCourse.ID FROM tblCampusCourse " &
                                                            "INNER JOIN tblCampusDomainSubject ON tblCampusCourse.SubjectID = tblCampusDomainSubject.SubjectID " &
                                                            "INNER JOIN tblCampusDomainTerm ON tblCampusCourse.TermID = tblCampusDomainTerm.TermID AND tblCampusDomainSubject.DomainID = tblCampusDomainTerm.DomainID " &
                                                            "INNER JOIN tblCampusCourseDates ON tblCampusCourse.ID = tblCampusCourseDates.CourseID " &
                                                            "WHERE tblCampusDomainTerm.ID = CASE WHEN " & Me.DomainTermID & " = -1 THEN tblCampusDomainTerm.ID ELSE " & Me.DomainTermID & " END " &
                                                            "AND tblCampusDomainSubject.DomainID = " & Me.DomainID & " " &
                                                            "AND tblCampusCourseDates.Active <> 0 GROUP BY tblCampusCourse.ID " &
                                                            "HAVING COUNT(tblCampusCourseDates.ID) > 1" & vbNewLine)
            objSQL.Append("INSERT INTO @EmptyCourseDates (ID) SELECT tblCampusCourse.ID FROM tblCampusCourse " &
                                                            "INNER JOIN tblCampusDomainSubject ON tblCampusCourse.SubjectID = tblCampusDomainSubject.SubjectID " &
                                                            "INNER JOIN tblCampusDomainTerm ON tblCampusCourse.TermID = tblCampusDomainTerm.TermID AND tblCampusDomainSubject.DomainID = tblCampusDomainTerm.DomainID " &
                                                            "LEFT JOIN tblCampusCourseDates ON tblCampusCourse.ID = tblCampusCourseDates.CourseID AND tblCampusCourseDates.Active <> 0 " &
                                                            "WHERE tblCampusDomainTerm.ID = CASE WHEN " & Me.DomainTermID & " = -1 THEN tblCampusDomainTerm.ID ELSE " & Me.DomainTermID & " END " &
                                                            "AND tblCampusDomainSubject.DomainID = " & Me.DomainID & " " &
                                                            "AND tblCampusCourseDates.ID Is Null" & vbNewLine)
        End If
        If intScenarioID <> 0 Then
            ' A session temp table created here and dropped by the last statement of the same
            ' batch. The two indexes cover lookups from either the parent or the child side.
            objSQL.Append("CREATE TABLE #Siblings (ParentID INT, ChildID INT PRIMARY KEY (ParentID, ChildID))" & vbNewLine)
            objSQL.Append("CREATE INDEX IX_ParentChild ON #Siblings (ParentID, ChildID)" & vbNewLine)
            objSQL.Append("CREATE INDEX IX_ChildParent ON #Siblings (ChildID, ParentID)" & vbNewLine)
            objSQL.Append("INSERT INTO #Siblings (ParentID, ChildID) SELECT" & vbTab & "ParentID, ChildID FROM dbo.SiblingCrosslistings(" & Me.DomainTermID & ")" & vbNewLine)
            ' Filled with the rows stored for the scenario, plus the current room of each
            ' published, active course date with all four date and time values set, from the
            ' scenario's domain term. Those added rows carry Rank 0 and UnitID -2.
            objSQL.Append("DECLARE @ScenarioRoom TABLE (ScenarioID INT, CourseDatesID INT, RoomID INT, Rank INT, UnitID INT PRIMARY KEY (ScenarioID, CourseDatesID, RoomID))" & vbNewLine)
            objSQL.Append("INSERT INTO @ScenarioRoom (ScenarioID, CourseDatesID, RoomID, Rank, UnitID) SELECT SR.ScenarioID, SR.CourseDatesID, SR.RoomID, SR.Rank, SR.UnitID FROM tblCampusScenarioRoom AS SR WHERE SR.ScenarioID = " & Me.intScenarioID & vbNewLine)
            objSQL.Append("INSERT INTO @ScenarioRoom (ScenarioID, CourseDatesID, RoomID, Rank, UnitID) SELECT " & Me.intScenarioID & ", CD.ID, CD.RoomID, 0, -2 FROM tblCampusCourseDates AS CD " &
                                                        "INNER JOIN tblCampusCourse AS C ON CD.CourseID = C.ID " &
                                                        "INNER JOIN tblCampusDomainSubject AS DS ON C.SubjectID = DS.SubjectID " &
                                                        "INNER JOIN tblCampusDomainTerm AS DT ON C.TermID = DT.TermID AND DT.DomainID = DS.DomainID " &
                                                        "INNER JOIN tblCampusScenario AS S ON DT.ID = S.DomainTermID " &
                                                        "WHERE S.ID = " & Me.intScenarioID & " " &
                                                        "AND CD.PublishInSISRoom = 1 AND CD.Active = 1 " &
                                                        "AND CD.StartDate IS NOT NULL AND CD.EndDate IS NOT NULL AND CD.StartTime IS NOT NULL AND CD.EndTime IS NOT NULL" & vbNewLine)
        End If

        If intAnalysisIDLevel <> AnalysisIDLevel.None AndAlso dvwAnalysisIDs IsNot Nothing Then
            objSQL.Append("DECLARE @AnalysisIDs TABLE (ID INT PRIMARY KEY (ID))" & vbNewLine)
            For Each drwAnalysisID As DataRowView In dvwAnalysisIDs
                ' One INSERT per row of the view. An empty view leaves the table empty, and the
                ' INNER JOIN added after the joins then returns no rows at all.
                objSQL.Append("INSERT INTO @AnalysisIDs (ID) VALUES (" & drwAnalysisID("ID") & ")" & vbNewLine)
            Next
        End If

        ' Allocation applies only when the setting is on, a non-advanced BillingReference column
        ' exists, and at least one non-advanced arrival total, arrival subtotal or payment total
        ' exists. The PO number check below follows the same rule.
        If Variables.TELLERASettings.UseBillingReferenceAllocation = True Then
            If Not (FindField(BrowseFieldType.BillingReference, False) Is Nothing) Then
                If Not (FindField(BrowseFieldType.ArrivalTotal, False) Is Nothing) OrElse Not (FindField(BrowseFieldType.ArrivalSubtotal, False) Is Nothing) OrElse Not (FindField(BrowseFieldType.PaymentTotal, False) Is Nothing) Then
                    blnBillingReferenceAllocation = True
                End If
            End If
        End If

        If Variables.TELLERASettings.UsePONumberAllocation = True Then
            If Not (FindField(BrowseFieldType.PONumber, False) Is Nothing) Then
                If Not (FindField(BrowseFieldType.ArrivalTotal, False) Is Nothing) OrElse Not (FindField(BrowseFieldType.ArrivalSubtotal, False) Is Nothing) OrElse Not (FindField(BrowseFieldType.PaymentTotal, False) Is Nothing) Then
                    blnPONumberAllocation = True
                End If
            End If
        End If

        ' Rewrites the field objects in place, and the rewrite stays after GetSQL returns.
        ' FilterSQL is rewritten before TableFieldFilter is overwritten, because Replace searches
        ' for the old column text. Totals become sums weighted by BRA.SplitPercent from the OUTER
        ' APPLY added after the joins.
        If blnBillingReferenceAllocation Then
            For Each objField In aobjFields
                Dim strString As String
                Select Case objField.Field
                    Case BrowseFieldType.BillingReference
                        strString = "BRA.BillingReference"
                        objField.FilterSQL = objField.FilterSQL.Replace(objField.TableFieldFilter, strString)
                        objField.TableField = strString
                        objField.TableFieldFilter = strString
                    Case BrowseFieldType.FilterServiceDetailBillingReferenceDescription
                        strString = "BRA.Description"
                        objField.FilterSQL = objField.FilterSQL.Replace(objField.TableFieldFilter, strString)
                        objField.TableField = strString
                        objField.TableFieldFilter = strString
                    Case BrowseFieldType.FilterServiceDetailBillingReferenceNotes
                        strString = "BRA.Notes"
                        objField.FilterSQL = objField.FilterSQL.Replace(objField.TableFieldFilter, strString)
                        objField.TableField = strString
                        objField.TableFieldFilter = strString
                    Case BrowseFieldType.ArrivalTotal
                        ' The three total expressions are identical apart from the integer passed
                        ' just before the split percent: 1 for arrival total, 2 for arrival
                        ' subtotal and 3 for payment total.
                        strString = "ISNULL(SUM(dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge, tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart, tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd, tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID, " & Variables.TELLERASettings.ServiceOrderEndTimeIfNone & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 1, BRA.SplitPercent)), 0)"
                        objField.FilterSQL = objField.FilterSQL.Replace(objField.TableFieldFilter, strString)
                        objField.TableField = strString
                        objField.TableFieldFilter = strString
                    Case BrowseFieldType.ArrivalSubtotal
                        strString = "ISNULL(SUM(dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge, tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart, tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd, tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID, " & Variables.TELLERASettings.ServiceOrderEndTimeIfNone & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 2, BRA.SplitPercent)), 0)"
                        objField.FilterSQL = objField.FilterSQL.Replace(objField.TableFieldFilter, strString)
                        objField.TableField = strString
                        objField.TableFieldFilter = strString
                    Case BrowseFieldType.PaymentTotal
                        strString = "ISNULL(SUM(dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge, tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart, tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd, tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID, " & Variables.TELLERASettings.ServiceOrderEndTimeIfNone & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 3, BRA.SplitPercent)), 0)"
                        objField.FilterSQL = objField.FilterSQL.Replace(objField.TableFieldFilter, strString)
                        objField.TableField = strString
                        objField.TableFieldFilter = strString
                End Select
            Next
        End If
        ' The same rewrite for PO number allocation, reading from POA. When both allocations
        ' apply, the totals end up with the POA version, because this loop runs second.
        If blnPONumberAllocation = True Then
            For Each objField In aobjFields
                Dim strString As String
                Select Case objField.Field
                    Case BrowseFieldType.PONumber
                        strString = "POA.PONumber"
                        objField.FilterSQL = objField.FilterSQL.Replace(objField.TableFieldFilter, strString)
                        objField.TableField = strString
                        objField.TableFieldFilter = strString
                    Case BrowseFieldType.PONumberDescription
                        strString = "POA.Description"
                        objField.FilterSQL = objField.FilterSQL.Replace(objField.TableFieldFilter, strString)
                        objField.TableField = strString
                        objField.TableFieldFilter = strString
                    Case BrowseFieldType.PONumberNotes
                        strString = "POA.Notes"
                        objField.FilterSQL = objField.FilterSQL.Replace(objField.TableFieldFilter, strString)
                        objField.TableField = strString
                        objField.TableFieldFilter = strString
                    Case BrowseFieldType.ArrivalTotal
                        strString = "ISNULL(SUM(dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge, tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart, tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd, tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID, " & Variables.TELLERASettings.ServiceOrderEndTimeIfNone & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 1, POA.SplitPercent)), 0)"
                        objField.FilterSQL = objField.FilterSQL.Replace(objField.TableFieldFilter, strString)
                        objField.TableField = strString
                        objField.TableFieldFilter = strString
                    Case BrowseFieldType.ArrivalSubtotal
                        strString = "ISNULL(SUM(dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge, tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart, tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd, tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID, " & Variables.TELLERASettings.ServiceOrderEndTimeIfNone & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 2, POA.SplitPercent)), 0)"
                        objField.FilterSQL = objField.FilterSQL.Replace(objField.TableFieldFilter, strString)
                        objField.TableField = strString
                        objField.TableFieldFilter = strString
                    Case BrowseFieldType.PaymentTotal
                        strString = "ISNULL(SUM(dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge, tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart, tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd, tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID, " & Variables.TELLERASettings.ServiceOrderEndTimeIfNone & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 3, POA.SplitPercent)), 0)"
                        objField.FilterSQL = objField.FilterSQL.Replace(objField.TableFieldFilter, strString)
                        objField.TableField = strString
                        objField.TableFieldFilter = strString
                End Select
            Next
        End If


        'Count of records only
        If CountOnly Then
            ' Wraps the whole SELECT as a derived table, which is closed by ") AS CountOnly" near
            ' the end. TOP and ORDER BY are left out in this mode.
            objSQL.Append("SELECT COUNT(*) AS RecordCount FROM (")
        End If

        ' Lets put the TOP x records in the query
        If intNumberOfRecords = 0 AndAlso stcCurrentFilter.TopRecords = 0 OrElse CountOnly Then
            ' No limit when both limits are zero, or when counting. Otherwise the smaller nonzero
            ' limit wins. Examples: NumberOfRecords 0 and TopRecords 100 give TOP 100; 500 and 100
            ' give TOP 100; 50 and 100 give TOP 50; 50 and 0 give TOP 50.
            objSQL.Append("SELECT ")
        ElseIf intNumberOfRecords = 0 OrElse stcCurrentFilter.TopRecords <> 0 AndAlso stcCurrentFilter.TopRecords < intNumberOfRecords Then
            objSQL.Append("SELECT TOP " & stcCurrentFilter.TopRecords & " ")
        Else
            objSQL.Append("SELECT TOP " & intNumberOfRecords & " ")
        End If

        ' Now lets assign all of the SELECT fields
        For Each objField In aobjFields
            ' Only shown fields produce columns. Hidden advanced fields still take part in WHERE
            ' and HAVING, and their UDF joins are still checked below.
            If objField.Show = True Then
                If blnFirstSelectField = True Then
                    objSQL.Append(" , " & objField.GetSelectSQL())
                Else
                    objSQL.Append(objField.GetSelectSQL())
                End If

                blnFirstSelectField = True
            End If

            ' If it is a Field which has a UDF answer and the field is not being filtered/conditioned then we should do a Left Join
            If TypeOf objField Is BrowseFieldReservation AndAlso DirectCast(objField, BrowseFieldReservation).UDF AndAlso DirectCast(objField, BrowseFieldReservation).FilterDescription = String.Empty Then
                SetUDFTableJoin(objField)
            End If

            If TypeOf objField Is BrowseFieldGroup AndAlso DirectCast(objField, BrowseFieldGroup).UDF AndAlso DirectCast(objField, BrowseFieldGroup).FilterDescription = String.Empty Then
                SetUDFTableJoin(objField)
            End If

            If TypeOf objField Is BrowseFieldAcademic AndAlso DirectCast(objField, BrowseFieldAcademic).UDF AndAlso DirectCast(objField, BrowseFieldAcademic).FilterDescription = String.Empty Then
                SetUDFTableJoin(objField)
            End If
        Next

        For Each objField In aobjFields
            ' The symbol columns need the detail ID in the GROUP BY, so the flag is forced here
            ' even when no shown field set it.
            If objField.Field = BrowseFieldType.Symbol Then
                objSQL.Append(" , dbo.GetSODSymbol(tblServiceOrderDetail.ID) AS Symbol ")
                objSQL.Append(" , dbo.GetSODTrailingSymbol(tblServiceOrderDetail.ID) AS TrailingSymbol ")
                blnGroupByServiceOrderDetailID = True
            ElseIf objField.Field = BrowseFieldType.TransactionSymbol Then
                objSQL.Append(" , dbo.GetTransactionSymbol(tblTransaction.ID) AS Symbol ")
                objSQL.Append(" , dbo.GetTransactionTrailingSymbol(tblTransaction.ID) AS TrailingSymbol ")
            End If
        Next


        ' Rendered after the field loop above, so joins already switched to LEFT by
        ' SetUDFTableJoin and SetTransactionTableJoin are written with that type.
        objSQL.Append(Functions.GetBrowseTableJoins(aobjJoins, userID))

        If blnBillingReferenceAllocation = True Then
            ' OUTER APPLY keeps details that have no allocation rows, so the summed totals fall
            ' back to 0 through ISNULL.
            objSQL.Append(" OUTER APPLY dbo.BillingReferenceAllocation (tblServiceOrderDetail.ID) AS BRA ")
        End If
        If blnPONumberAllocation = True Then
            objSQL.Append(" OUTER APPLY dbo.PONumberAllocation (tblServiceOrderDetail.ID) AS POA ")
        End If

        If BrowseMode = BrowseMode.Academic Then
            If blnSetMultipleCourseDates = True Then
                objSQL.Append(" LEFT JOIN @MultipleCourseDates AS MultipleCourseDates ON tblCampusCourse.ID = MultipleCourseDates.ID ")
                objSQL.Append(" LEFT JOIN @EmptyCourseDates AS EmptyCourseDates ON tblCampusCourse.ID = EmptyCourseDates.ID ")
            End If

            If intScenarioID <> 0 Then
                Dim objRoom As New BrowseTableJoinAcademic(BrowseTableAcademic.tblRoom)
                objRoom.TableJoinType = BrowseTableJoin.JoinType.LEFT
                AddTable(objRoom)

                ' The scenario room replaces the live room for each course date. A RoomID of 0 is
                ' swapped for -1 before the room join.
                objSQL.Append(" LEFT JOIN @ScenarioRoom AS tblCampusScenarioRoom ON tblCampusCourseDates.ID = tblCampusScenarioRoom.CourseDatesID AND tblCampusScenarioRoom.ScenarioID = " & Me.intScenarioID & " ")
                objSQL.Append(" LEFT JOIN tblRoom AS ScenarioRoom ON CASE tblCampusScenarioRoom.RoomID WHEN 0 THEN -1 ELSE tblCampusScenarioRoom.RoomID END = ScenarioRoom.ID ")
                objSQL.Append(" LEFT JOIN tblBuilding AS ScenarioBuilding ON ScenarioRoom.BuildingID = ScenarioBuilding.ID ")
                objSQL.Append(" LEFT JOIN tblCategoryGroup AS ScenarioRoomType ON ScenarioRoom.GroupingID = ScenarioRoomType.ID ")

                objSQL.Append(" LEFT JOIN tblCampusCourse AS CrossList ON tblCampusCourse.CrossListParentID = CrossList.ID ")
                objSQL.Append(" LEFT JOIN dbo.tblCampusSubject AS CrossListSubject ON CrossList.SubjectID = CrossListSubject.ID ")
                ' A cross-list date matches a course date only when the parent course has an
                ' active date with identical dates, times, weekdays and campus code, and the child
                ' does not ignore cross-list matching.
                objSQL.Append(" LEFT JOIN tblCampusCourseDates AS CrossListDates ON CrossList.ID = CrossListDates.CourseID AND CrossListDates.Active <> 0 AND dbo.tblCampusCourseDates.IgnoreCrossListingMatch = 0 AND CrossListDates.StartDate = dbo.tblCampusCourseDates.StartDate AND CrossListDates.EndDate = dbo.tblCampusCourseDates.EndDate AND CrossListDates.StartTime = dbo.tblCampusCourseDates.StartTime AND CrossListDates.EndTime = dbo.tblCampusCourseDates.EndTime AND CrossListDates.Monday = dbo.tblCampusCourseDates.Monday AND CrossListDates.Tuesday = dbo.tblCampusCourseDates.Tuesday AND CrossListDates.Wednesday = dbo.tblCampusCourseDates.Wednesday AND CrossListDates.Thursday = dbo.tblCampusCourseDates.Thursday AND CrossListDates.Friday = dbo.tblCampusCourseDates.Friday AND CrossListDates.Saturday = dbo.tblCampusCourseDates.Saturday AND CrossListDates.Sunday = dbo.tblCampusCourseDates.Sunday AND ISNULL(dbo.tblCampusSubject.CampusCode, '') = ISNULL(CrossListSubject.CampusCode, '')")
                objSQL.Append(" LEFT JOIN @ScenarioRoom AS ScenarioCrossList ON CrossListDates.ID = ScenarioCrossList.CourseDatesID AND CrossListDates.IgnoreCrossListingMatch = 0 AND ScenarioCrossList.ScenarioID = " & Me.intScenarioID & " ")
                objSQL.Append(" LEFT JOIN tblRoom AS ScenarioCrossListRoom ON ScenarioCrossList.RoomID = ScenarioCrossListRoom.ID ")
                objSQL.Append(" LEFT JOIN tblBuilding AS ScenarioCrossListBuilding ON ScenarioCrossListRoom.BuildingID = ScenarioCrossListBuilding.ID ")
                objSQL.Append(" LEFT JOIN tblCategoryGroup AS ScenarioCrossListRoomType ON ScenarioCrossListRoom.GroupingID = ScenarioCrossListRoomType.ID ")

                ' Course dates listed as children in #Siblings pick up the scenario room of their
                ' parent course date.
                objSQL.Append(" LEFT JOIN #Siblings AS Siblings ON tblCampusCourseDates.ID = Siblings.ChildID ")
                objSQL.Append(" LEFT JOIN @ScenarioRoom AS ScenarioSiblingParent ON Siblings.ParentID = ScenarioSiblingParent.CourseDatesID ")
                objSQL.Append(" LEFT JOIN tblRoom AS ScenarioSiblingParentRoom ON ScenarioSiblingParent.RoomID = ScenarioSiblingParentRoom.ID ")
                objSQL.Append(" LEFT JOIN tblBuilding AS ScenarioSiblingParentBuilding ON ScenarioSiblingParentRoom.BuildingID = ScenarioSiblingParentBuilding.ID ")
                objSQL.Append(" LEFT JOIN tblCategoryGroup AS ScenarioSiblingParentRoomType ON ScenarioSiblingParentRoom.GroupingID = ScenarioSiblingParentRoomType.ID ")
            End If

            ' Adds the campus domain term association.
            If Variables.TELLERAUser.Type <> TELLERA.Common.Constants.UserType.Personnel AndAlso Variables.TELLERAUser.AcademicType <> TELLERA.Common.Constants.AcademicType.None AndAlso Variables.TELLERAUser.AcademicUnitID <> 0 Then
                ' Users who are not Personnel and have an academic type and unit only see courses
                ' in domain terms flagged AvailableToUnits.
                objSQL.Append(" INNER JOIN tblCampusDomainTerm AS AvailableDomainTerms ON tblCampusDomain.ID = AvailableDomainTerms.DomainID AND tblCampusCourse.TermID = AvailableDomainTerms.TermID AND AvailableDomainTerms.AvailableToUnits <> 0 ")
            End If
        End If

        If intAnalysisIDLevel <> AnalysisIDLevel.None AndAlso dvwAnalysisIDs IsNot Nothing Then
            Select Case intAnalysisIDLevel
                Case AnalysisIDLevel.Reservation
                    ' The INNER JOIN limits the result to the reservation, booking, service order
                    ' or detail IDs chosen for analysis.
                    objSQL.Append(" INNER JOIN @AnalysisIDs AS AnalysisIDs ON tblReservation.ID = AnalysisIDs.ID ")
                Case AnalysisIDLevel.Booking
                    objSQL.Append(" INNER JOIN @AnalysisIDs AS AnalysisIDs ON tblBooking.ID = AnalysisIDs.ID ")
                Case AnalysisIDLevel.ServiceOrder
                    objSQL.Append(" INNER JOIN @AnalysisIDs AS AnalysisIDs ON tblServiceOrder.ID = AnalysisIDs.ID ")
                Case AnalysisIDLevel.ServiceOrderDetail
                    objSQL.Append(" INNER JOIN @AnalysisIDs AS AnalysisIDs ON tblServiceOrderDetail.ID = AnalysisIDs.ID ")
            End Select
        End If

        ' Now lets assign the filters
        If BrowseMode = BrowseMode.Group Then
            ' Group and Billing modes always open WHERE with a fixed condition, so user filters
            ' are appended with AND. The other modes open WHERE only when there are filters.
            objSQL.Append(" WHERE tblGroup.ID > 0  ")
        ElseIf BrowseMode = BrowseMode.[Billing] Then
            objSQL.Append(" WHERE tblTransaction.Type <> -83 ")
        End If

        If Where = True Then
            If BrowseMode = BrowseMode.Group OrElse BrowseMode = BrowseMode.[Billing] Then
                objSQL.Append(" AND ")
            Else
                objSQL.Append(" WHERE ")
            End If

            ' Disabled display fields are skipped; their temporary copies, placed by
            ' ReorderOrFields, carry the filter instead.
            For Each objField In aobjFields
                If Not objField.Disabled AndAlso objField.FilterDescription <> String.Empty Then
                    ' Aggregate fields are filtered in the HAVING clause
                    Select Case objField.Field
                        Case BrowseFieldType.ArrivalTotal, BrowseFieldType.ArrivalSubtotal, BrowseFieldType.PaymentTotal, BrowseFieldType.Frozen, BrowseFieldType.BillingBalance, BrowseFieldType.TotalReservationAmount, BrowseFieldType.BillingReferenceReservationAmount, BrowseFieldType.PONumberReservationAmount, BrowseFieldType.BillingReferenceArrivalTotal, BrowseFieldType.BillingReferenceArrivalSubTotal, BrowseFieldType.PONumberArrivalTotal, BrowseFieldType.PONumberArrivalSubTotal, BrowseFieldType.TotalReservationAmountCredit, BrowseFieldType.DiscountWaiverTotal, BrowseFieldType.CombinedCreditDebitDiscountWaiverTotal, BrowseFieldType.BillingReferenceBookingAmount, BrowseFieldType.PONumberBookingAmount, BrowseFieldType.Subject, BrowseFieldType.Unit, BrowseFieldType.CourseNumberComboTest, BrowseFieldType.[CampusCourse], BrowseFieldType.SubjectComboTest
                            Continue For
                    End Select

                    ' A new condition starts unless an OR group is open for the same field type
                    ' (and, for UDFs, the same UDF ID). All and range operators always start a new
                    ' condition. Any other filter is appended with OR.
                    If Not blnFound OrElse objField.Field <> intPreviousField OrElse objField.Operator = BrowseOperator.all OrElse objField.Operator = BrowseOperator.range OrElse
                       (objField.Field = BrowseFieldType.ReservationUDF AndAlso DirectCast(objField, BrowseFieldReservation).UDFID <> intPreviousUDFID) OrElse
                       (objField.Field = BrowseFieldType.GroupBookingUDF AndAlso DirectCast(objField, BrowseFieldReservation).UDFID <> intPreviousUDFID) OrElse
                       (objField.Field = BrowseFieldType.OchAppointmentTypeUDF AndAlso DirectCast(objField, BrowseFieldReservation).UDFID <> intPreviousUDFID) OrElse
                       (objField.Field = BrowseFieldType.GroupReservationUDF AndAlso DirectCast(objField, BrowseFieldGroup).UDFID <> intPreviousUDFID) OrElse
                       (objField.Field = BrowseFieldType.BookingUDF AndAlso DirectCast(objField, BrowseFieldReservation).UDFID <> intPreviousUDFID) OrElse
                       (objField.Field = BrowseFieldType.ServiceOrderUDF AndAlso DirectCast(objField, BrowseFieldReservation).UDFID <> intPreviousUDFID) OrElse
                       (objField.Field = BrowseFieldType.DetailOutputTypeUDF AndAlso DirectCast(objField, BrowseFieldAcademic).UDFID <> intPreviousUDFID) Then

                        ' Remembers the UDF ID so the next filter of the same UDF type can tell
                        ' whether it belongs to the same UDF.
                        If objField.Field = BrowseFieldType.ReservationUDF OrElse objField.Field = BrowseFieldType.GroupBookingUDF OrElse objField.Field = BrowseFieldType.OchAppointmentTypeUDF OrElse objField.Field = BrowseFieldType.BookingUDF OrElse objField.Field = BrowseFieldType.ServiceOrderUDF Then
                            intPreviousUDFID = DirectCast(objField, BrowseFieldReservation).UDFID
                        End If

                        If objField.Field = BrowseFieldType.GroupReservationUDF Then
                            intPreviousUDFID = DirectCast(objField, BrowseFieldGroup).UDFID
                        End If

                        If objField.Field = BrowseFieldType.DetailOutputTypeUDF Then
                            intPreviousUDFID = DirectCast(objField, BrowseFieldAcademic).UDFID
                        End If

                        ' Closes the previous OR group before the new condition starts.
                        If blnFound Then
                            objSQL.Append(") ")
                        End If

                        ' This filter opens an OR group when it is a booking end date filter with
                        ' BookingEndDateFilter set, or when its type is in the OR list and the
                        ' operator is neither all nor range.
                        If (blnBookingEndDateFilter AndAlso objField.Field = BrowseFieldType.BookingDateEnd) OrElse (aobjOrFields.Contains(objField.Field) AndAlso (objField.Operator <> BrowseOperator.all AndAlso objField.Operator <> BrowseOperator.range)) Then
                            blnFound = True
                        Else
                            blnFound = False
                        End If

                        ' A UDF filter opens a group only if another filter exists on the same UDF
                        ' with a different description; a lone UDF filter stays unbracketed.
                        If blnFound AndAlso TypeOf objField Is BrowseFieldReservation AndAlso DirectCast(objField, BrowseFieldReservation).UDF Then
                            blnFound = Not FindFieldUDF(ReservationUDFParentType(objField), DirectCast(objField, BrowseFieldReservation).UDFID, DirectCast(objField, BrowseFieldReservation).FilterDescription) Is Nothing
                        End If

                        If blnFound AndAlso TypeOf objField Is BrowseFieldGroup AndAlso DirectCast(objField, BrowseFieldGroup).UDF Then
                            blnFound = Not FindFieldUDF(ParentType.BookingGroup, DirectCast(objField, BrowseFieldGroup).UDFID, DirectCast(objField, BrowseFieldGroup).FilterDescription) Is Nothing
                        End If

                        If blnFound AndAlso TypeOf objField Is BrowseFieldAcademic AndAlso DirectCast(objField, BrowseFieldAcademic).UDF Then
                            blnFound = Not FindFieldUDF(ParentType.DetailOutputType, DirectCast(objField, BrowseFieldAcademic).UDFID, DirectCast(objField, BrowseFieldAcademic).FilterDescription) Is Nothing
                        End If

                        ' Example: with Description in the OR list and fields [Description A,
                        ' Description B, Status S], the output is "(A OR B) AND S".
                        If blnConditionFound Then
                            If blnFound Then
                                objSQL.Append(" AND (" & objField.GetWhereSQL())
                            Else
                                objSQL.Append(" AND " & objField.GetWhereSQL())
                            End If
                        Else
                            If blnFound Then
                                objSQL.Append("(" & objField.GetWhereSQL())
                            Else
                                objSQL.Append(objField.GetWhereSQL())
                            End If

                            blnConditionFound = True
                        End If
                    Else
                        objSQL.Append(" OR " & objField.GetWhereSQL())
                    End If
                    intPreviousField = objField.Field
                End If
            Next

            ' Closes a group that is still open after the last filter.
            If blnFound Then
                objSQL.Append(") ")
            End If

        End If

        ' Now lets add the GROUP BY fields
        blnFirstSelectField = False

        For Each objField In aobjFields
            If objField.Show Then
                ' Only group by if it is a normal non aggregate field (e.g. not SUM, MIN, MAX, COUNT etc)
                blnAggregate = False

                Select Case objField.Field
                    ' These types are aggregates or otherwise not grouped, so they never enter the
                    ' field GROUP BY list.
                    Case BrowseFieldType.PaymentPrereceiptNumber,
                        BrowseFieldType.LastPrereceiptNumber,
                        BrowseFieldType.BillingReferenceGroup,
                        BrowseFieldType.PONumberGroup,
                        BrowseFieldType.ArrivalTotal,
                        BrowseFieldType.ArrivalSubtotal,
                        BrowseFieldType.PaymentTotal,
                        BrowseFieldType.Frozen,
                        BrowseFieldType.BillingBalance,
                        BrowseFieldType.TotalReservationAmount,
                        BrowseFieldType.BillingReferenceReservationAmount,
                        BrowseFieldType.PONumberReservationAmount,
                        BrowseFieldType.BillingReferenceArrivalTotal,
                        BrowseFieldType.BillingReferenceArrivalSubTotal,
                        BrowseFieldType.PONumberArrivalTotal,
                        BrowseFieldType.PONumberArrivalSubTotal,
                        BrowseFieldType.TotalReservationAmountCredit,
                        BrowseFieldType.DiscountWaiverTotal,
                        BrowseFieldType.CombinedCreditDebitDiscountWaiverTotal,
                        BrowseFieldType.BillingReferenceBookingAmount,
                        BrowseFieldType.PONumberBookingAmount,
                        BrowseFieldType.DatesSeatsOffered,
                        BrowseFieldType.DatesLoadRatio,
                        BrowseFieldType.DatesEnrollment,
                        BrowseFieldType.DatesWaitListed,
                        BrowseFieldType.TransferLinkedCourseMinDate,
                        BrowseFieldType.TransferLinkedCourseMaxDate,
                        BrowseFieldType.Course_Lookup,
                        BrowseFieldType.Subject,
                        BrowseFieldType.Unit,
                        BrowseFieldType.CourseNumberComboTest,
                        BrowseFieldType.[CampusCourse],
                        BrowseFieldType.SubjectComboTest,
                        BrowseFieldType.LastUpdate,
                        BrowseFieldType.EarliestApply,
                        BrowseFieldType.ChartfieldDistribution,
                        BrowseFieldType.StartEndDatesChildID,
                        BrowseFieldType.Notes
                        blnAggregate = True
                End Select

                ' GROUP BY is opened by the first shown non-aggregate field. Each later field is
                ' added with a comma, using the field's own GetGroupBySQL text.
                If Not blnAggregate Then
                    If Not blnGroupBy Then
                        blnGroupBy = True
                        objSQL.Append(" GROUP BY ")
                    End If

                    If blnFirstSelectField Then
                        objSQL.Append(" , " & objField.GetGroupBySQL())
                    Else
                        objSQL.Append(objField.GetGroupBySQL())
                    End If

                    blnFirstSelectField = True
                End If
            End If
        Next

        ' These ID columns begin with a comma, so they rely on at least one shown non-aggregate
        ' field having already written GROUP BY.
        If blnGroupByReservationID Then
            objSQL.Append(" , tblReservation.ID ")
        End If

        If blnGroupByBookingID Then
            objSQL.Append(" , tblBooking.ID ")
        End If

        If blnGroupByServiceOrderID Then
            objSQL.Append(" , tblServiceOrder.ID ")
        End If
        If blnGroupByServiceOrderDetailID Then
            objSQL.Append(" , tblServiceOrderDetail.ID ")
        End If

        'Course. Only academic filters join the course tables. Setup type, room type, building and
        ' room capacity columns set these flags in every mode.
        If blnGroupByCourseID AndAlso BrowseMode = BrowseMode.Academic Then
            ' Grouping by course ID is forced when a course ID, GL code header or Scenario field
            ' is present, whether advanced or not. Otherwise it applies only when none of the
            ' unit, subject or course summary fields is present, since those are aggregated per
            ' course.
            If FindField(BrowseFieldType.[CampusCourseID]) IsNot Nothing OrElse FindField(BrowseFieldType.GLCodeHeader) IsNot Nothing OrElse FindField(BrowseFieldType.Scenario) IsNot Nothing OrElse _
                FindField(BrowseFieldType.[CampusCourseID], False) IsNot Nothing OrElse FindField(BrowseFieldType.GLCodeHeader, False) IsNot Nothing OrElse FindField(BrowseFieldType.Scenario, False) IsNot Nothing Then
                objSQL.Append(" , tblCampusCourse.ID ")
            ElseIf FindField(BrowseFieldType.Unit) Is Nothing AndAlso FindField(BrowseFieldType.Subject) Is Nothing AndAlso FindField(BrowseFieldType.SubjectComboTest) Is Nothing AndAlso FindField(BrowseFieldType.[CampusCourse]) Is Nothing AndAlso FindField(BrowseFieldType.CourseNumberComboTest) Is Nothing AndAlso _
               FindField(BrowseFieldType.Unit, False) Is Nothing AndAlso FindField(BrowseFieldType.Subject, False) Is Nothing AndAlso FindField(BrowseFieldType.SubjectComboTest, False) Is Nothing AndAlso FindField(BrowseFieldType.[CampusCourse], False) Is Nothing AndAlso FindField(BrowseFieldType.CourseNumberComboTest, False) Is Nothing Then
                objSQL.Append(" , tblCampusCourse.ID ")
            End If
        End If

        'Course Dates
        If blnGroupByCourseDatesID AndAlso BrowseMode = BrowseMode.Academic Then
            ' Course dates ID grouping follows the same rule: it is skipped when any unit, subject
            ' or course summary field is present.
            If FindField(BrowseFieldType.Unit) Is Nothing AndAlso FindField(BrowseFieldType.Subject) Is Nothing AndAlso FindField(BrowseFieldType.SubjectComboTest) Is Nothing AndAlso FindField(BrowseFieldType.[CampusCourse]) Is Nothing AndAlso FindField(BrowseFieldType.CourseNumberComboTest) Is Nothing AndAlso _
              FindField(BrowseFieldType.Unit, False) Is Nothing AndAlso FindField(BrowseFieldType.Subject, False) Is Nothing AndAlso FindField(BrowseFieldType.SubjectComboTest, False) Is Nothing AndAlso FindField(BrowseFieldType.[CampusCourse], False) Is Nothing AndAlso FindField(BrowseFieldType.CourseNumberComboTest, False) Is Nothing Then
                objSQL.Append(" , tblCampusCourseDates.ID ")
            End If
        End If

        If BrowseMode = BrowseMode.[Billing] Then
            ' Billing rows stay one per transaction and parent transaction pair.
            objSQL.Append(" , tblTransaction.ID, tblTransaction.ParentTransactionID ")
        End If

        ' --------------------- HAVING CLAUSE -------------------- '
        blnConditionFound = False
        ' Reset so HAVING starts with no open group. The UDF and previous-field tracking carry
        ' over from the WHERE pass.
        blnFound = False

        If blnHaving Then
            ' Uses the same OR grouping rules as WHERE, but only for filters on the aggregate
            ' types.
            objSQL.Append(" HAVING ")

            For Each objField In aobjFields
                If Not objField.Disabled AndAlso objField.FilterDescription <> String.Empty Then
                    ' Only add filters for having fields
                    Select Case objField.Field
                        Case BrowseFieldType.ArrivalTotal, BrowseFieldType.ArrivalSubtotal, BrowseFieldType.PaymentTotal, BrowseFieldType.Frozen, BrowseFieldType.BillingBalance, BrowseFieldType.TotalReservationAmount, BrowseFieldType.BillingReferenceReservationAmount, BrowseFieldType.PONumberReservationAmount, BrowseFieldType.BillingReferenceArrivalTotal, BrowseFieldType.BillingReferenceArrivalSubTotal, BrowseFieldType.PONumberArrivalTotal, BrowseFieldType.PONumberArrivalSubTotal, BrowseFieldType.TotalReservationAmountCredit, BrowseFieldType.DiscountWaiverTotal, BrowseFieldType.CombinedCreditDebitDiscountWaiverTotal, BrowseFieldType.BillingReferenceBookingAmount, BrowseFieldType.PONumberBookingAmount, BrowseFieldType.Subject, BrowseFieldType.Unit, BrowseFieldType.CourseNumberComboTest, BrowseFieldType.[CampusCourse], BrowseFieldType.SubjectComboTest
                        Case Else
                            Continue For
                    End Select

                    If Not blnFound OrElse objField.Field <> intPreviousField OrElse objField.Operator = BrowseOperator.all OrElse objField.Operator = BrowseOperator.range OrElse
                       (objField.Field = BrowseFieldType.ReservationUDF AndAlso DirectCast(objField, BrowseFieldReservation).UDFID <> intPreviousUDFID) OrElse
                       (objField.Field = BrowseFieldType.GroupBookingUDF AndAlso DirectCast(objField, BrowseFieldReservation).UDFID <> intPreviousUDFID) OrElse
                       (objField.Field = BrowseFieldType.OchAppointmentTypeUDF AndAlso DirectCast(objField, BrowseFieldReservation).UDFID <> intPreviousUDFID) OrElse
                       (objField.Field = BrowseFieldType.BookingUDF AndAlso DirectCast(objField, BrowseFieldReservation).UDFID <> intPreviousUDFID) OrElse
                       (objField.Field = BrowseFieldType.ServiceOrderUDF AndAlso DirectCast(objField, BrowseFieldReservation).UDFID <> intPreviousUDFID) Then

                        If objField.Field = BrowseFieldType.ReservationUDF OrElse objField.Field = BrowseFieldType.GroupBookingUDF OrElse objField.Field = BrowseFieldType.OchAppointmentTypeUDF OrElse objField.Field = BrowseFieldType.BookingUDF OrElse objField.Field = BrowseFieldType.ServiceOrderUDF Then
                            intPreviousUDFID = DirectCast(objField, BrowseFieldReservation).UDFID
                        End If

                        If objField.Field = BrowseFieldType.GroupReservationUDF Then
                            intPreviousUDFID = DirectCast(objField, BrowseFieldGroup).UDFID
                        End If

                        If blnFound Then
                            objSQL.Append(") ")
                        End If

                        If aobjOrFields.Contains(objField.Field) AndAlso (objField.Operator <> BrowseOperator.all AndAlso objField.Operator <> BrowseOperator.range) Then
                            blnFound = True
                        Else
                            blnFound = False
                        End If

                        If blnFound AndAlso TypeOf objField Is BrowseFieldReservation AndAlso DirectCast(objField, BrowseFieldReservation).UDF Then
                            blnFound = Not FindFieldUDF(ReservationUDFParentType(objField), DirectCast(objField, BrowseFieldReservation).UDFID, DirectCast(objField, BrowseFieldReservation).FilterDescription) Is Nothing
                        End If

                        If blnFound AndAlso TypeOf objField Is BrowseFieldGroup AndAlso DirectCast(objField, BrowseFieldGroup).UDF Then
                            blnFound = Not FindFieldUDF(ParentType.BookingGroup, DirectCast(objField, BrowseFieldGroup).UDFID, DirectCast(objField, BrowseFieldGroup).FilterDescription) Is Nothing
                        End If

                        If blnConditionFound Then
                            If blnFound Then
                                objSQL.Append(" AND (" & objField.GetWhereSQL())
                            Else
                                objSQL.Append(" AND " & objField.GetWhereSQL())
                            End If
                        Else
                            If blnFound Then
                                objSQL.Append("(" & objField.GetWhereSQL())
                            Else
                                objSQL.Append(objField.GetWhereSQL())
                            End If

                            blnConditionFound = True
                        End If
                    Else
                        objSQL.Append(" OR " & objField.GetWhereSQL())
                    End If

                    intPreviousField = objField.Field
                End If
            Next

            If blnFound Then
                objSQL.Append(") ")
            End If

        End If
        ' ------------ End OF HAVING CLAUSE --------------

        ' --------------------- ORDER BY CLAUSE -------------------- '
        If Not CountOnly Then
            ' Skipped when counting, because SQL Server does not accept ORDER BY inside a derived
            ' table that has no TOP.
            Select Case OrderByMode
                Case OrderByType.Booking
                    objSQL.Append(" ORDER BY dbo.DateOnly(tblBooking.TimeBookingStart), dbo.TimeOnly(tblBooking.TimeBookingStart), CASE WHEN tblRoom.RoomType = 3 THEN tblBooking.TempRoomDescription ELSE tblRoom.Description END")
                Case OrderByType.ServiceOrder, OrderByType.Resource
                    objSQL.Append(" ORDER BY dbo.DateOnly(tblBooking.TimeBookingStart)")
                Case OrderByType.Reservation
                    objSQL.Append(" ORDER BY MIN(tblBooking.TimeBookingStart)")
                Case OrderByType.Transaction
                    objSQL.Append(" ORDER BY tblTransaction.Date")
                Case Else
                    blnFirstSelectField = False

                    ' With no sort fields and no fixed mode, the rows come back in whatever order
                    ' the server returns them.
                    If gobjOrderByFields.Count <> 0 Then
                        objSQL.Append(" ORDER BY ")

                        ' Go through the fields in the field order and add the order by fields
                        For Each objField In gobjOrderByFields
                            If blnFirstSelectField = False Then
                                objSQL.Append(objField.OrderByField & " ")
                            Else
                                objSQL.Append(", " & objField.OrderByField & " ")
                            End If
                            blnFirstSelectField = True
                        Next
                    End If
            End Select
        End If
        ' ---------------- END ORDER BY CLAUSE -----------------
        If CountOnly Then
            objSQL.Append(") AS CountOnly")
        End If

        If intScenarioID <> 0 Then
            ' Ends the session temp table's life within this batch, so the next run can create it
            ' again.
            objSQL.Append(vbNewLine & "DROP TABLE #Siblings")
        End If

        ' Lets get rid of any fields that might have been added temporarily
        Dim objClonedFields As ArrayList = DirectCast(aobjFields.Clone(), ArrayList)

        For Each objField In aobjFields
            If objField.Temporary Then
                objClonedFields.Remove(objField)
            End If

            If objField.Disabled Then
                objClonedFields.Remove(objField)
                objField.Disabled = False
                objClonedFields.Add(objField)
            End If
        Next

        aobjFields = objClonedFields

        objSQL.Append(vbNewLine & "SET TRANSACTION ISOLATION LEVEL READ COMMITTED" & vbNewLine)

        ' Return the completed SQL statement
        If blnRemovePercentAdjustments = True Then
            ' Removes every occurrence of the text anywhere in the batch, including inside field
            ' expressions.
            Return objSQL.ToString().Replace("* 100", String.Empty)
        Else
            Return objSQL.ToString()
        End If
    End Function

    Public Overloads Overrides Sub Load(ByVal intFilterID As Integer)
        ' Loads in edit mode, so the stored operators and values are applied as filters.
        Load(intFilterID, True)
    End Sub

    Public Overloads Sub Load(ByVal intFilterID As Integer, ByVal tempConnection As SqlConnection)
        Load(intFilterID, True, tempConnection)
    End Sub

    ''' <summary>
    ''' Reads the header, then each field row, rebuilding the fields through AddField so that flags,
    ''' OR list and joins are set as if a user had added them. With blnEditMode False no operators
    ''' or values are applied. A temporary connection is used for both readers, and in that case the
    ''' user list is not loaded.
    ''' </summary>
    Public Overloads Sub Load(ByVal intFilterID As Integer, ByVal blnEditMode As Boolean, Optional ByVal tempConnection As SqlConnection = Nothing)
        dac = New TELLERA.Common.DataAccessComponent

        Dim objParameter As SqlParameterCollection = dac.ParameterCollection
        Dim objDataReader As DataTableReader
        Dim objField As BrowseField = Nothing
        Dim objOrderedFields As New List(Of BrowseField)

        ' Load the Filter
        objParameter.Add("@EditType", SqlDbType.Int).Value = EditType.Lookup
        objParameter.Add("@ID", SqlDbType.Int).Value = intFilterID

        If tempConnection Is Nothing Then
            objDataReader = dac.ExecuteReader(MyBase.StoredProcedure, objParameter)
            ' The schema describes the header columns; Validated walks it to check lengths and
            ' required values.
            MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, objParameter)
        Else
            objDataReader = dac.ExecuteReader(tempConnection, MyBase.StoredProcedure, objParameter)
            MyBase.Columns = dac.GetSchemaTable(tempConnection, MyBase.StoredProcedure, objParameter)
        End If

        ' Item values are Object and, with Option Strict Off, convert implicitly to the member
        ' types. That is why text columns that can be NULL pass through Nz. When no row is
        ' returned, the header keeps its previous values and the fields are still read.
        If objDataReader.Read Then
            MyBase.ID = objDataReader.Item("ID")
            stcCurrentFilter.Description = objDataReader.Item("Description")
            stcCurrentFilter.DisplayInBrowser = objDataReader.Item("DisplayInBrowser")
            stcCurrentFilter.OpenInNavigator = objDataReader.Item("OpenInNavigator")
            intMode = CType(objDataReader("FilterType"), BrowseMode)
            stcCurrentFilter.FilterType = CType(objDataReader("FilterType"), BrowseMode)
            stcCurrentFilter.OwnerID = objDataReader.Item("OwnerID")
            stcCurrentFilter.TopRecords = objDataReader.Item("TopRecords")
            stcCurrentFilter.ChartType = objDataReader.Item("ChartType")
            stcCurrentFilter.ChartTitle = TELLERA.Common.Globals.Functions.Nz(objDataReader.Item("ChartTitle"), String.Empty)
            stcCurrentFilter.ChartFooter = TELLERA.Common.Globals.Functions.Nz(objDataReader.Item("ChartFooter"), String.Empty)
            stcCurrentFilter.VerticalAxisTitle = TELLERA.Common.Globals.Functions.Nz(objDataReader.Item("VerticalAxisTitle"), String.Empty)
            stcCurrentFilter.HorizontalAxisTitle = TELLERA.Common.Globals.Functions.Nz(objDataReader.Item("HorizontalAxisTitle"), String.Empty)
            stcCurrentFilter.ShowLegend = objDataReader.Item("ShowLegend")
            stcCurrentFilter.LegendAlignment = objDataReader.Item("LegendAlignment")
            stcCurrentFilter.LegendHeader = TELLERA.Common.Globals.Functions.Nz(objDataReader.Item("LegendHeader"), String.Empty)
            stcCurrentFilter.LegendFooter = TELLERA.Common.Globals.Functions.Nz(objDataReader.Item("LegendFooter"), String.Empty)
            stcCurrentFilter.MarkerStyle = objDataReader.Item("MarkerStyle")
            stcCurrentFilter.MarkerSize = objDataReader.Item("MarkerSize")
            MyBase.DateAdded = objDataReader.Item("DateAdded")
            MyBase.AddedBy = objDataReader.Item("AddedBy")
            MyBase.DateChanged = objDataReader.Item("DateChanged")
            MyBase.ChangedBy = objDataReader.Item("ChangedBy")
            MyBase.ChangeCounter = objDataReader.Item("ChangeCounter")
            MyBase.Active = objDataReader.Item("Active")
        End If
        objDataReader.Close()

        ' Now lets load the fields
        objParameter.Clear()
        objParameter.Add("@EditType", SqlDbType.Int).Value = EditType.Lookup
        objParameter.Add("@FilterID", SqlDbType.Int).Value = intFilterID

        If tempConnection Is Nothing Then
            objDataReader = dac.ExecuteReader("tellera_RES_DataExtractionFilter_Edit_Fields", objParameter)
        Else
            objDataReader = dac.ExecuteReader(tempConnection, "tellera_RES_DataExtractionFilter_Edit_Fields", objParameter)
        End If

        ' Starting at -1 makes the first new UDF index 0.
        intUDFCount = -1
        intDisplayFieldCount = 0

        Dim index As Integer

        While objDataReader.Read
            ' Set the field type being created

            If Not String.IsNullOrEmpty(objDataReader("UDFTypeID").ToString) AndAlso CDbl(objDataReader("UDFTypeID").ToString) <> 0 Then
                Try
                    Dim intudf As Integer = objDataReader("UDFTypeID")
                    objField = FindFieldUDF(objDataReader("ParentTypeID"), intudf)
                Catch ex As Exception
                    ex.ToString()
                End Try
                If objField Is Nothing Then
                    intUDFCount += 1
                    index = intUDFCount
                Else
                    index = objField.UDFCount
                End If

                ' UDF rows are built with an empty value description; the UDF details are applied
                ' by SetFieldUDF below.
                Select Case Me.stcCurrentFilter.FilterType
                    Case BrowseMode.[Billing]
                        objField = AddField(New BrowseFieldBilling(Me, objDataReader("FieldID"), objDataReader("Show"), String.Empty), objDataReader("Show"))
                    Case BrowseMode.Reservation, BrowseMode.RecursiveBooking
                        objField = AddField(New BrowseFieldReservation(Me, objDataReader("FieldID"), objDataReader("Show"), String.Empty), objDataReader("Show"))
                    Case BrowseMode.Academic
                        objField = AddField(New BrowseFieldAcademic(Me, objDataReader("FieldID"), objDataReader("Show"), String.Empty), objDataReader("Show"))
                    Case BrowseMode.Group
                        objField = AddField(New BrowseFieldGroup(Me, objDataReader("FieldID"), objDataReader("Show"), String.Empty), objDataReader("Show"))
                End Select
            Else
                Select Case stcCurrentFilter.FilterType
                    Case BrowseMode.[Billing]
                        objField = AddField(New BrowseFieldBilling(Me, objDataReader("FieldID"), objDataReader("Show"), TELLERA.Common.Globals.Functions.Nz(objDataReader("ValueDescription"), String.Empty)), objDataReader("Show"))
                    Case BrowseMode.Reservation, BrowseMode.RecursiveBooking
                        objField = AddField(New BrowseFieldReservation(Me, objDataReader("FieldID"), objDataReader("Show"), TELLERA.Common.Globals.Functions.Nz(objDataReader("ValueDescription"), String.Empty)), objDataReader("Show"))
                    Case BrowseMode.Academic
                        objField = AddField(New BrowseFieldAcademic(Me, objDataReader("FieldID"), objDataReader("Show"), TELLERA.Common.Globals.Functions.Nz(objDataReader("ValueDescription"), String.Empty)), objDataReader("Show"))
                    Case BrowseMode.Group
                        objField = AddField(New BrowseFieldGroup(Me, objDataReader("FieldID"), objDataReader("Show"), TELLERA.Common.Globals.Functions.Nz(objDataReader("ValueDescription"), String.Empty)), objDataReader("Show"))
                End Select
            End If

            objField.Sequence = objDataReader("Sequence")
            ' AdvancedFilter is the inverse of Show, so hidden stored fields come back as
            ' filter-only entries.
            objField.AdvancedFilter = Not CBool(objDataReader("Show"))
            Try
                ' Failures in SetFieldUDF are swallowed, so the field stays in the list without
                ' UDF details.
                If Not String.IsNullOrEmpty(objDataReader("UDFTypeID").ToString) AndAlso Not objDataReader("UDFTypeID").ToString = "0" Then
                    objField.SetFieldUDF(objDataReader("UDFTypeID"), objDataReader("UDFDescription"), objDataReader("UDFFieldType"), index, objDataReader("MultiSelect"))
                End If
            Catch ex As Exception
            End Try
            ' Set the filters.
            If blnEditMode And Not String.IsNullOrEmpty(objDataReader("Operator").ToString) Then
                ' Values that contain '*' use the format written by ToQueryBuilderDate and are
                ' converted back. Time fields are then formatted with the current user's time
                ' format. A NULL Value2 is passed on unchanged.
                If (objField.IsDateField OrElse objField.DateAndTime) AndAlso TELLERA.Common.Globals.Functions.Nz(objDataReader("Value1"), String.Empty).ToString.Contains("*") Then
                    Select Case objField.FieldType
                        Case BrowseField.FieldDataType.Time
                            If TELLERA.Common.Globals.Functions.IsNull(objDataReader("Value2")) Then
                                objField.SetFilter(CType(objDataReader("Operator"), BrowseOperator), Format(Me.FromQueryBuilderDate(objDataReader("Value1")), Variables.TELLERAUser.FormatTime), objDataReader("Value2"), TELLERA.Common.Globals.Functions.Nz(objDataReader("ValueDescription"), String.Empty))
                            Else
                                objField.SetFilter(CType(objDataReader("Operator"), BrowseOperator), Format(Me.FromQueryBuilderDate(objDataReader("Value1")), Variables.TELLERAUser.FormatTime), Format(Me.FromQueryBuilderDate(objDataReader("Value2")), Variables.TELLERAUser.FormatTime), TELLERA.Common.Globals.Functions.Nz(objDataReader("ValueDescription"), String.Empty))
                            End If
                        Case Else
                            If TELLERA.Common.Globals.Functions.IsNull(objDataReader("Value2")) Then
                                objField.SetFilter(CType(objDataReader("Operator"), BrowseOperator), Me.FromQueryBuilderDate(objDataReader("Value1")), objDataReader("Value2"), TELLERA.Common.Globals.Functions.Nz(objDataReader("ValueDescription"), String.Empty))
                            Else
                                objField.SetFilter(CType(objDataReader("Operator"), BrowseOperator), Me.FromQueryBuilderDate(objDataReader("Value1")), Me.FromQueryBuilderDate(objDataReader("Value2")), TELLERA.Common.Globals.Functions.Nz(objDataReader("ValueDescription"), String.Empty))
                            End If
                    End Select
                ElseIf (objField.IsDateField OrElse objField.DateAndTime) AndAlso TELLERA.Common.Globals.Functions.Nz(objDataReader("Value1"), String.Empty) <> String.Empty Then
                    If Not TELLERA.Common.Globals.Functions.IsNull(objDataReader("Value1")) Then
                        Dim date1 As String = CType(objDataReader("Value1"), String)
                        Dim dateValue1 As DateTime = Nothing
                        If DateTime.TryParse(date1, dateValue1) Then
                            objField.SetFilter(CType(objDataReader("Operator"), BrowseOperator), objDataReader("Value1"), objDataReader("Value2"), TELLERA.Common.Globals.Functions.Nz(objDataReader("ValueDescription"), String.Empty))
                        End If
                    End If
                Else
                    objField.SetFilter(CType(objDataReader("Operator"), BrowseOperator), objDataReader("Value1"), objDataReader("Value2"), TELLERA.Common.Globals.Functions.Nz(objDataReader("ValueDescription"), String.Empty))
                End If
            End If

            If objDataReader("Show") Then
                intDisplayFieldCount += 1
            End If

            ' Only rows with a nonzero OrderBySequence take part in sorting.
            If objDataReader("OrderBySequence") <> 0 Then
                objField.OrderBySequence = objDataReader("OrderBySequence")
                objOrderedFields.Add(objField)
            End If
        End While

        objDataReader.Close()

        ' Fields are appended in OrderBySequence order from 1 to N, where N is the number of
        ' ordered fields, and all fields sharing a sequence are added. Example: fields with
        ' sequences 2 and 1 produce the list [second, first].
        For intPoint As Integer = 1 To objOrderedFields.Count
            For Each objField In objOrderedFields
                If objField.OrderBySequence = intPoint Then
                    OrderByFields.Add(objField)
                End If
            Next
        Next

        If tempConnection Is Nothing Then
            stcCurrentFilter.Users = TELLERA.Common.List.Users(UserParentType.DataExtractionFilter, MyBase.ID)
        End If

        dac.Dispose()
        dac = Nothing
        objParameter = Nothing
        objDataReader = Nothing
        objField = Nothing
    End Sub

    ''' <summary>
    ''' Removes the first field matching type, AdvancedFilter, filter description and UDF identity.
    ''' It then recomputes WHERE and HAVING from the remaining fields, and drops the type from the
    ''' OR list when one same-type filter or none is left. Example: with three Description filters,
    ''' removing one leaves two and the type stays; with two, the type is dropped.
    ''' </summary>
    Public Sub RemoveField(ByVal objField As BrowseField)
        Dim objUnboundField As BrowseField
        Dim objRemoveField As BrowseField = Nothing
        Dim intMatchingFields As Integer

        For Each objUnboundField In aobjFields
            If objUnboundField.Field = objField.Field AndAlso objUnboundField.AdvancedFilter = objField.AdvancedFilter AndAlso objUnboundField.FilterDescription = objField.FilterDescription AndAlso objUnboundField.UDF = objField.UDF AndAlso objUnboundField.UDFID = objField.UDFID Then
                objRemoveField = objUnboundField
                Exit For
            End If
        Next

        ' IF found in the fields collection then get rid of it
        If Not objRemoveField Is Nothing Then
            aobjFields.Remove(objRemoveField)

            ' Both flags are rebuilt from scratch by the loop below, so removing the last filter
            ' clears them.
            blnWhere = False
            blnHaving = False

            For Each objUnboundField In aobjFields
                If objUnboundField.Field = objRemoveField.Field AndAlso objUnboundField.FilterDescription <> String.Empty Then
                    ' For a UDF field, only the remaining filters on the same UDF ID count as
                    ' matches.
                    If objRemoveField.UDF = False OrElse (objRemoveField.UDF = True AndAlso objUnboundField.UDFID = objRemoveField.UDFID) Then
                        intMatchingFields = intMatchingFields + 1
                    End If
                End If

                Select Case objUnboundField.Field
                    Case BrowseFieldType.ArrivalTotal, BrowseFieldType.ArrivalSubtotal, BrowseFieldType.PaymentTotal, BrowseFieldType.Frozen, BrowseFieldType.BillingBalance, BrowseFieldType.TotalReservationAmount, BrowseFieldType.BillingReferenceReservationAmount, BrowseFieldType.PONumberReservationAmount, BrowseFieldType.BillingReferenceArrivalTotal, BrowseFieldType.BillingReferenceArrivalSubTotal, BrowseFieldType.PONumberArrivalTotal, BrowseFieldType.PONumberArrivalSubTotal, BrowseFieldType.TotalReservationAmountCredit, BrowseFieldType.DiscountWaiverTotal, BrowseFieldType.CombinedCreditDebitDiscountWaiverTotal, BrowseFieldType.BillingReferenceBookingAmount, BrowseFieldType.PONumberBookingAmount, BrowseFieldType.Subject, BrowseFieldType.Unit, BrowseFieldType.CourseNumberComboTest, BrowseFieldType.[CampusCourse], BrowseFieldType.SubjectComboTest
                        If objUnboundField.FilterDescription <> String.Empty Then
                            blnHaving = True
                        End If
                    Case Else
                        If objUnboundField.FilterDescription <> String.Empty Then
                            blnWhere = True
                        End If
                End Select
            Next

            If intMatchingFields <= 1 Then
                aobjOrFields.Remove(objRemoveField.Field)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Rearranges aobjFields so the filters of each OR type sit together after the untouched
    ''' fields, followed by every all or range filter. Advanced or UDF filters in a group are moved
    ''' as they are. A filtered display column is disabled and a temporary advanced copy with its
    ''' operator and values is queued in its place. GetSQL removes the copies and re-enables the
    ''' originals when it finishes.
    ''' </summary>
    Private Sub ReorderOrFields()
        Dim objField As BrowseField
        Dim objTempField As BrowseField = Nothing
        Dim objFields As ArrayList = DirectCast(aobjFields.Clone, ArrayList)
        Dim objAdvancedFields As New ArrayList
        Dim objDisabledFields As New ArrayList
        Dim objDeletedFields As New ArrayList
        Dim intField As BrowseFieldType
        Dim blnFound As Boolean

        For Each intField In aobjOrFields
            For Each objField In aobjFields
                ' All and range filters are moved to the end, each once, whatever their type.
                If objField.Operator = BrowseOperator.all OrElse objField.Operator = BrowseOperator.range Then
                    If objFields.Contains(objField) = True Then
                        objFields.Remove(objField)
                    End If

                    If objDisabledFields.Contains(objField) = False Then
                        objDisabledFields.Add(objField)
                    End If

                Else
                    If objField.Field = intField AndAlso objField.FilterDescription <> String.Empty Then
                        blnFound = True
                        ' A UDF filter joins the group only when another filter exists on the same
                        ' UDF. Otherwise it stays where it was.
                        If TypeOf objField Is BrowseFieldReservation AndAlso DirectCast(objField, BrowseFieldReservation).UDF Then
                            blnFound = Not FindFieldUDF(ParentType.Reservation, DirectCast(objField, BrowseFieldReservation).UDFID, DirectCast(objField, BrowseFieldReservation).FilterDescription) Is Nothing
                        End If

                        If TypeOf objField Is BrowseFieldGroup AndAlso DirectCast(objField, BrowseFieldGroup).UDF Then
                            blnFound = Not FindFieldUDF(ParentType.BookingGroup, DirectCast(objField, BrowseFieldGroup).UDFID, DirectCast(objField, BrowseFieldGroup).FilterDescription) Is Nothing
                        End If


                        If objField.AdvancedFilter OrElse objField.UDF Then

                            If blnFound Then
                                objFields.Remove(objField)
                                objAdvancedFields.Add(objField)
                            End If
                        Else
                            ' Disabling keeps the column in SELECT and GROUP BY but removes it
                            ' from the WHERE loop, so its condition is written only once, by the
                            ' temporary copy.
                            objField.Disabled = True

                            'Create the new Empty BrowseField object based on the original field. This object is
                            'temporary and is for the "where"  clause.

                            Select Case BrowseMode
                                Case BrowseMode.[Billing]
                                    objTempField = New BrowseFieldBilling(Me, objField.Field, objField.Show)
                                Case BrowseMode.Reservation, BrowseMode.RecursiveBooking
                                    objTempField = New BrowseFieldReservation(Me, objField.Field, objField.Show)
                                Case BrowseMode.Group
                                    objTempField = New BrowseFieldGroup(Me, objField.Field, objField.Show)
                                Case BrowseMode.Academic
                                    objTempField = New BrowseFieldAcademic(Me, objField.Field, objField.Show)
                            End Select

                            ' Marked temporary so the cleanup at the end of GetSQL removes it from
                            ' the list.
                            objTempField.AdvancedFilter = True
                            objTempField.Temporary = True
                            objTempField.SetFilter(objField.Operator, objField.Value1, objField.Value2)
                            objAdvancedFields.Add(objTempField)

                        End If
                    End If
                End If
            Next
        Next


        For Each objField In objAdvancedFields
            objFields.Add(objField)
        Next

        For Each objField In objDisabledFields
            objFields.Add(objField)
        Next

        ' Resulting order: untouched fields, then OR-group filters in OR-list order, then all and
        ' range fields.
        aobjFields = objFields

    End Sub
    ''' <summary>
    ''' Validates, then inserts the header when ID is 0 and updates it otherwise, through the base
    ''' stored procedure. An insert reads the new ID from NextCounter; an update reads Success. A
    ''' zero result marks the object invalid and throws the concurrency message. Otherwise the
    ''' fields and users are rewritten. Returns False when validation fails; Validated has already
    ''' shown the errors.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        dac = New TELLERA.Common.DataAccessComponent(True)

        Dim objParameter As SqlParameterCollection = dac.ParameterCollection
        Dim objDataReader As DataTableReader
        Dim intEditType As Integer
        Dim intSuccess As Integer

        If Validated() Then
            If MyBase.ID = 0 Then
                intEditType = EditType.Insert
            Else
                intEditType = EditType.Update
            End If

            objParameter.Add("@EditType", SqlDbType.Int).Value = intEditType
            objParameter.Add("@ID", SqlDbType.Int).Value = MyBase.ID
            objParameter.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentFilter.Description
            ' CInt(True) is -1 in VB; the Bit parameter still stores it as a set bit.
            objParameter.Add("@DisplayInBrowser", SqlDbType.Bit).Value = CInt(stcCurrentFilter.DisplayInBrowser)
            objParameter.Add("@OpenInNavigator", SqlDbType.Int).Value = stcCurrentFilter.OpenInNavigator
            objParameter.Add("@FilterType", SqlDbType.Int).Value = stcCurrentFilter.FilterType
            objParameter.Add("@OwnerID", SqlDbType.Int).Value = stcCurrentFilter.OwnerID
            objParameter.Add("@TopRecords", SqlDbType.Int).Value = stcCurrentFilter.TopRecords
            objParameter.Add("@ChartType", SqlDbType.Int).Value = stcCurrentFilter.ChartType
            objParameter.Add("@ChartTitle", SqlDbType.NVarChar).Value = stcCurrentFilter.ChartTitle
            objParameter.Add("@ChartFooter", SqlDbType.NVarChar).Value = stcCurrentFilter.ChartFooter
            objParameter.Add("@VerticalAxisTitle", SqlDbType.NVarChar).Value = stcCurrentFilter.VerticalAxisTitle
            objParameter.Add("@HorizontalAxisTitle", SqlDbType.NVarChar).Value = stcCurrentFilter.HorizontalAxisTitle
            objParameter.Add("@ShowLegend", SqlDbType.Bit).Value = stcCurrentFilter.ShowLegend
            objParameter.Add("@LegendAlignment", SqlDbType.Int).Value = stcCurrentFilter.LegendAlignment
            objParameter.Add("@LegendHeader", SqlDbType.NVarChar).Value = stcCurrentFilter.LegendHeader
            objParameter.Add("@LegendFooter", SqlDbType.NVarChar).Value = stcCurrentFilter.LegendFooter
            objParameter.Add("@MarkerStyle", SqlDbType.Int).Value = stcCurrentFilter.MarkerStyle
            objParameter.Add("@MarkerSize", SqlDbType.Int).Value = stcCurrentFilter.MarkerSize
            objParameter.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            objParameter.Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter
            objParameter.Add("@Active", SqlDbType.Bit).Value = MyBase.Active

            objDataReader = dac.ExecuteReader(MyBase.StoredProcedure, objParameter)

            If intEditType = EditType.Insert Then
                If objDataReader.Read Then
                    MyBase.ID = objDataReader.Item("NextCounter")
                    ' A Boolean converted to Integer, where True becomes -1. Any positive new ID
                    ' therefore counts as success and zero as failure.
                    intSuccess = MyBase.ID > 0
                End If

                objDataReader.Close()
            Else
                If objDataReader.Read Then
                    intSuccess = objDataReader.Item("Success")
                End If

                objDataReader.Close()
            End If

            ' For an update, zero comes back when the stored ChangeCounter no longer matches,
            ' hence the message about another user.
            If intSuccess = 0 Then
                MyBase.Invalid = True
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
            Else
                ' Fields and users are written after the header so that a newly inserted filter
                ' already has its ID.
                SaveFields()
                SaveUsers()
                dac.Dispose()
                dac = Nothing
                objParameter = Nothing
                objDataReader = Nothing

                Return True
            End If
        End If
        dac.Dispose()
        dac = Nothing
        objParameter = Nothing

    End Function

    Private Sub SaveUsers()
        Dim drwUser As DataRowView
        Dim objParameter As SqlParameterCollection

        ' Only rows whose Selected value differs from OriginalValue are written, and the owner's
        ' row is always skipped. The RowFilter stays on the view after this method returns.
        stcCurrentFilter.Users.RowFilter = "OriginalValue <> Selected AND ID <> " & stcCurrentFilter.OwnerID
        objParameter = dac.ParameterCollection

        For Each drwUser In stcCurrentFilter.Users
            objParameter.Clear()

            ' A newly selected user gets a link row; a user who was deselected has the link
            ' deleted.
            If drwUser("Selected") = 1 Then
                objParameter.Add("@EditType", SqlDbType.Int).Value = EditType.Insert
                objParameter.Add("@ParentType", SqlDbType.Int).Value = UserParentType.DataExtractionFilter
                objParameter.Add("@ParentID", SqlDbType.Int).Value = MyBase.ID
                objParameter.Add("@UserID", SqlDbType.Int).Value = drwUser("ID")
            Else
                objParameter.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                objParameter.Add("@ParentType", SqlDbType.Int).Value = UserParentType.DataExtractionFilter
                objParameter.Add("@ParentID", SqlDbType.Int).Value = MyBase.ID
                objParameter.Add("@UserID", SqlDbType.Int).Value = drwUser("ID")
            End If

            dac.Execute("tellera_CFG_Edit_Users", objParameter)
        Next

        objParameter = Nothing
        drwUser = Nothing
    End Sub

    ''' <summary>
    ''' Writes month, day, year and minutes since midnight, separated by '*'. Example: 09:30 on day
    ''' 14 of month 3 gives "3*14*&lt;year&gt;*570".
    ''' </summary>
    Private Function ToQueryBuilderDate(ByVal dte As Date) As String
        Return dte.Month & "*" & dte.Day & "*" & dte.Year & "*" & (dte.Hour * 60 + dte.Minute)
    End Function

    Private Function FromQueryBuilderDate(ByVal strDate As String) As Date
        Dim strMonth As String = String.Empty
        Dim strDay As String = String.Empty
        Dim strYear As String = String.Empty
        Dim strMinutes As String = String.Empty
        Dim strArray As String()

        strArray = strDate.Split(New [Char]() {"*"c})

        ' Each piece fills the first empty slot, in month, day, year order. Any piece after the
        ' year goes to minutes, so the last one wins.
        For Each strString As String In strArray
            If strMonth = String.Empty Then
                strMonth = strString
            ElseIf strDay = String.Empty Then
                strDay = strString
            ElseIf strYear = String.Empty Then
                strYear = strString
            Else
                strMinutes = strString
            End If
        Next

        ' DateSerial gives midnight of that day, and the minutes since midnight are added back.
        ' Example: "3*14*<year>*570" gives 09:30 on day 14 of month 3.
        Return DateSerial(strYear, strMonth, strDay).AddMinutes(strMinutes)
    End Function

    ''' <summary>
    ''' Deletes every stored field row for the filter, then inserts one row per field in list order.
    ''' It needs the open dac and a set MyBase.ID, both of which Save provides.
    ''' </summary>
    Public Sub SaveFields()
        Dim objParameter As SqlParameterCollection
        Dim subobjField As BrowseField

        objParameter = dac.ParameterCollection
        objParameter.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
        objParameter.Add("@FilterID", SqlDbType.Int).Value = MyBase.ID

        dac.Execute("tellera_RES_DataExtractionFilter_Edit_Fields", objParameter)

        For Each subobjField In Fields
            objParameter.Clear()
            objParameter.Add("@EditType", SqlDbType.Int).Value = EditType.Insert
            objParameter.Add("@FilterID", SqlDbType.Int).Value = MyBase.ID
            objParameter.Add("@FieldID", SqlDbType.Int).Value = subobjField.Field
            objParameter.Add("@Show", SqlDbType.Bit).Value = CInt(subobjField.Show)
            objParameter.Add("@Sequence", SqlDbType.Int).Value = subobjField.Sequence

            ' Operator and values are saved only for filtered fields; unfiltered rows keep just
            ' the field, show state and sequence.
            If subobjField.FilterDescription <> String.Empty Then
                objParameter.Add("@Operator", SqlDbType.Int).Value = subobjField.Operator

                ' Non-empty date values are stored in the star format that Load detects by its
                ' '*'.
                If subobjField.IsDateField OrElse subobjField.DateAndTime Then
                    If TELLERA.Common.Globals.Functions.Nz(subobjField.Value1, Nothing) <> Nothing Then
                        objParameter.Add("@Value1", SqlDbType.NVarChar).Value = Me.ToQueryBuilderDate(subobjField.Value1)
                    Else
                        objParameter.Add("@Value1", SqlDbType.NVarChar).Value = subobjField.Value1
                    End If
                Else
                    objParameter.Add("@Value1", SqlDbType.NVarChar).Value = subobjField.Value1
                End If

                If subobjField.IsDateField OrElse subobjField.DateAndTime Then
                    If TELLERA.Common.Globals.Functions.Nz(subobjField.Value2, Nothing) <> Nothing Then
                        objParameter.Add("@Value2", SqlDbType.NVarChar).Value = Me.ToQueryBuilderDate(subobjField.Value2)
                    Else
                        objParameter.Add("@Value2", SqlDbType.NVarChar).Value = subobjField.Value2
                    End If
                Else
                    objParameter.Add("@Value2", SqlDbType.NVarChar).Value = subobjField.Value2
                End If

                ' The value description is saved only for these list, lookup and combo field
                ' types. Load passes it back into the field constructor.
                If subobjField.Field = BrowseFieldType.TermComboTest OrElse subobjField.Field = BrowseFieldType.CreditType OrElse subobjField.Field = BrowseFieldType.Lookup OrElse subobjField.FieldType = BrowseField.FieldDataType.List OrElse subobjField.FieldType = BrowseField.FieldDataType.ParentChildComboBox OrElse subobjField.UDFFieldType = UDFFieldType.ListBox OrElse subobjField.FieldType = BrowseField.FieldDataType.ParentChildComboBox2 Then
                    objParameter.Add("@ValueDescription", SqlDbType.NVarChar).Value = subobjField.ValueDescription
                End If
            End If

            If subobjField.UDF Then
                objParameter.Add("@UDFTypeID", SqlDbType.Int).Value = subobjField.UDFID
            End If

            ' Save Order By Sequence
            If subobjField.Show Then
                For Each objOrderByField As BrowseField In OrderByFields
                    Select Case objOrderByField.Field
                        Case BrowseFieldType.ReservationUDF, BrowseFieldType.OchAppointmentTypeUDF, BrowseFieldType.GroupBookingUDF, BrowseFieldType.BookingUDF, BrowseFieldType.ServiceOrderUDF, BrowseFieldType.GroupReservationUDF, BrowseFieldType.DetailOutputTypeUDF

                            ' UDF fields match a sort entry by type and UDF ID, other fields by
                            ' type alone. The saved value is the 1-based position in
                            ' OrderByFields, which is what Load sorts on.
                            If objOrderByField.Field = subobjField.Field AndAlso objOrderByField.UDFID = subobjField.UDFID Then
                                objParameter.Add("@OrderBySequence", SqlDbType.Int).Value = OrderByFields.IndexOf(objOrderByField) + 1
                                ' Continue For here moves to the next OrderByFields entry.
                                Continue For
                            End If
                        Case Else
                            If objOrderByField.Field = subobjField.Field Then
                                objParameter.Add("@OrderBySequence", SqlDbType.Int).Value = OrderByFields.IndexOf(objOrderByField) + 1
                            End If
                    End Select

                Next
            End If

            dac.Execute("tellera_RES_DataExtractionFilter_Edit_Fields", objParameter)
        Next

        objParameter = Nothing
        subobjField = Nothing

    End Sub

    ''' <summary>
    ''' Makes the join behind an unfiltered UDF column LEFT, so rows without an answer for that UDF
    ''' are kept. The join is chosen by table kind and by a UDFCount equal to the field's own; only
    ''' the first match is changed.
    ''' </summary>
    Private Sub SetUDFTableJoin(ByVal objField As BrowseField)
        Dim objTableJoin As BrowseTableJoin
        ' A local copy that hides the class field of the same name; it holds only this field's
        ' join index.
        Dim intUDFCount As Integer

        If TypeOf objField Is BrowseFieldReservation Then
            intUDFCount = DirectCast(objField, BrowseFieldReservation).UDFCount
        End If

        If TypeOf objField Is BrowseFieldGroup Then
            intUDFCount = DirectCast(objField, BrowseFieldGroup).UDFCount
        End If

        If TypeOf objField Is BrowseFieldAcademic Then
            intUDFCount = DirectCast(objField, BrowseFieldAcademic).UDFCount
        End If

        For Each objTableJoin In aobjJoins
            If TypeOf objField Is BrowseFieldReservation AndAlso TypeOf objTableJoin Is BrowseTableJoinReservation Then
                If DirectCast(objTableJoin, BrowseTableJoinReservation).Table = BrowseTableReservation.tblOchAppointmentTypeUDF OrElse _
                    DirectCast(objTableJoin, BrowseTableJoinReservation).Table = BrowseTableReservation.tblGroupBookingUDF OrElse
                    DirectCast(objTableJoin, BrowseTableJoinReservation).Table = BrowseTableReservation.tblServiceOrderUDF OrElse
                    DirectCast(objTableJoin, BrowseTableJoinReservation).Table = BrowseTableReservation.tblGroupReservationUDF OrElse
                    DirectCast(objTableJoin, BrowseTableJoinReservation).Table = BrowseTableReservation.tblReservationUDF Then
                    If DirectCast(objTableJoin, BrowseTableJoinReservation).UDFCount = intUDFCount Then
                        DirectCast(objTableJoin, BrowseTableJoinReservation).TableJoinType = BrowseTableJoin.JoinType.LEFT
                        Exit For
                    End If
                End If
            End If

            If TypeOf objField Is BrowseFieldGroup AndAlso TypeOf objTableJoin Is BrowseTableJoinGroup Then
                If DirectCast(objTableJoin, BrowseTableJoinGroup).Table = BrowseTableGroup.tblGroupUDF Then
                    If DirectCast(objTableJoin, BrowseTableJoinGroup).UDFCount = intUDFCount Then
                        DirectCast(objTableJoin, BrowseTableJoinGroup).TableJoinType = BrowseTableJoin.JoinType.LEFT
                        Exit For
                    End If
                End If
            End If

            If TypeOf objField Is BrowseFieldAcademic AndAlso TypeOf objTableJoin Is BrowseTableJoinAcademic Then
                If DirectCast(objTableJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblCampusUnitUDF OrElse _
                    DirectCast(objTableJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblResearchNeedUDF OrElse _
                    DirectCast(objTableJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblCampusSubjectUDF OrElse _
                    DirectCast(objTableJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblCampusSubjectGroupUDF OrElse _
                    DirectCast(objTableJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblCampusSubjectCodeUDF OrElse _
                    DirectCast(objTableJoin, BrowseTableJoinAcademic).Table = BrowseTableAcademic.tblCampusCourseUDF Then
                    If DirectCast(objTableJoin, BrowseTableJoinAcademic).UDFCount = intUDFCount Then
                        DirectCast(objTableJoin, BrowseTableJoinAcademic).TableJoinType = BrowseTableJoin.JoinType.LEFT
                        Exit For
                    End If
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Acts only on the first transaction join in the list. A shown, unfiltered credit or debit
    ''' field makes it LEFT, until a filtered credit or debit field makes it INNER. After that it
    ''' stays INNER until Clear.
    ''' </summary>
    Private Sub SetTransactionTableJoin(ByVal objField As BrowseFieldBilling)
        Dim objTableJoin As BrowseTableJoin

        For Each objTableJoin In aobjJoins
            If TypeOf objTableJoin Is BrowseTableJoinBilling AndAlso DirectCast(objTableJoin, BrowseTableJoinBilling).Table = BrowseTableBilling.tblTransaction Then

                Select Case objField.Field
                    Case BrowseFieldType.BillingCredits, BrowseFieldType.BillingCreditsPER, BrowseFieldType.BillingCreditsNR, BrowseFieldType.BillingDebits
                        If blnTransactionDetailFiltered = False AndAlso objField.Show AndAlso objField.FilterDescription = String.Empty Then
                            DirectCast(objTableJoin, BrowseTableJoinBilling).TableJoinType = BrowseTableJoin.JoinType.LEFT
                        ElseIf objField.FilterDescription <> String.Empty Then
                            blnTransactionDetailFiltered = True
                            DirectCast(objTableJoin, BrowseTableJoinBilling).TableJoinType = BrowseTableJoin.JoinType.INNER
                        End If
                End Select

                ' Set the Start and End Date Filters so the browse takes advantage of the correct Partitioning index
                DirectCast(objTableJoin, BrowseTableJoinBilling).TransactionStartDate = dteTransactionStartDate
                DirectCast(objTableJoin, BrowseTableJoinBilling).TransactionEndDate = dteTransactionEndDate
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the base validation, then checks each header column in the schema Load stored in
    ''' MyBase.Columns, adding messages to ErrorList. It also requires a shown field and applies the
    ''' chart column rules. Returns True only when no errors were collected; otherwise the errors
    ''' are shown.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        Dim objDataRow As DataRow
        Dim objField As BrowseField
        Dim blnFound As Boolean
        Dim intDisplayMarkerCount As Integer

        MyBase.Validated()

        For Each objDataRow In MyBase.Columns.Rows
            Select Case objDataRow("ColumnName").ToString()
                Case "Description"
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentFilter.Description, "Description", Not objDataRow("AllowDBNull"), objDataRow("ColumnSize"), MyBase.ErrorList)
                    ' The duplicate check only covers filters owned by the current user, excluding
                    ' this filter's own ID.
                    TELLERA.Common.Globals.Functions.CheckForDuplicates("tblDataExtractionFilter", "Description", stcCurrentFilter.Description, "ID", MyBase.ID.ToString(), MyBase.ErrorList, "OwnerID = " & Variables.TELLERAUser.ID)
                Case "FilterType"
                    TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentFilter.FilterType, "Filter Type", MyBase.ErrorList)
                Case "OpenInNavigator"
                    TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentFilter.OpenInNavigator, "Open In Navigator", MyBase.ErrorList)
                Case "OwnerID"
                    TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentFilter.OwnerID, "Owner", MyBase.ErrorList)
                Case "ChartType"
                    TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentFilter.ChartType, "Chart Type", MyBase.ErrorList)
                Case "ChartTitle"
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentFilter.ChartTitle, "Chart Title", Not objDataRow("AllowDBNull"), objDataRow("ColumnSize"), MyBase.ErrorList)
                Case "ChartFooter"
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentFilter.ChartFooter, "Chart Footer", Not objDataRow("AllowDBNull"), objDataRow("ColumnSize"), MyBase.ErrorList)
                Case "VerticalAxisTitle"
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentFilter.VerticalAxisTitle, "Vertical Axis Title", Not objDataRow("AllowDBNull"), objDataRow("ColumnSize"), MyBase.ErrorList)
                Case "HorizontalAxisTitle"
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentFilter.HorizontalAxisTitle, "Horizontal Axis Title", Not objDataRow("AllowDBNull"), objDataRow("ColumnSize"), MyBase.ErrorList)
                Case "LegendAlignment"
                    TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentFilter.LegendAlignment, "Legend Alignment", MyBase.ErrorList)
                Case "LegendHeader"
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentFilter.LegendHeader, "Legend Header", Not objDataRow("AllowDBNull"), objDataRow("ColumnSize"), MyBase.ErrorList)
                Case "LegendFooter"
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentFilter.LegendFooter, "Legend Footer", Not objDataRow("AllowDBNull"), objDataRow("ColumnSize"), MyBase.ErrorList)
                Case "MarkerStyle"
                    TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentFilter.MarkerStyle, "Marker Style", MyBase.ErrorList)
                Case "MarkerSize"
                    TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentFilter.MarkerSize, "Marker Size", MyBase.ErrorList)
            End Select

            MyBase.SetSelectedField(objDataRow("ColumnName"))
        Next

        ' The count grows on each shown chartable field and resets on any other shown field, so it
        ' ends as the length of the trailing run. Example: [Description, ArrivalTotal,
        ' PaymentTotal] gives 2; [ArrivalTotal, Description] gives 0.
        For Each objField In Fields
            If objField.Show = True Then
                blnFound = True

                If (FilterType = BrowseMode.RecursiveBooking) AndAlso ChartType <> ChartType.None Then
                    Select Case objField.Field
                        Case BrowseFieldType.ArrivalTotal, BrowseFieldType.ArrivalSubtotal, BrowseFieldType.PaymentTotal, BrowseFieldType.Frozen, BrowseFieldType.BillingBalance, BrowseFieldType.TotalReservationAmount, BrowseFieldType.BillingReferenceReservationAmount, BrowseFieldType.PONumberReservationAmount, BrowseFieldType.BillingReferenceArrivalTotal, BrowseFieldType.BillingReferenceArrivalSubTotal, BrowseFieldType.PONumberArrivalTotal, BrowseFieldType.PONumberArrivalSubTotal, BrowseFieldType.TotalReservationAmountCredit, BrowseFieldType.DiscountWaiverTotal, BrowseFieldType.CombinedCreditDebitDiscountWaiverTotal, BrowseFieldType.BillingReferenceBookingAmount, BrowseFieldType.PONumberBookingAmount, BrowseFieldType.Subject, BrowseFieldType.Unit, BrowseFieldType.CourseNumberComboTest, BrowseFieldType.[CampusCourse], BrowseFieldType.SubjectComboTest
                            intDisplayMarkerCount += 1
                        Case Else
                            intDisplayMarkerCount = 0
                    End Select
                End If
            End If
        Next

        If blnFound = False Then
            MyBase.ErrorList.Add("At least one Display Field is required.")
            MyBase.SetSelectedField("DisplayFields")
        End If

        ' A recursive booking chart needs its last shown field to be chartable, which shows up as
        ' a trailing count of zero.
        If FilterType = BrowseMode.RecursiveBooking AndAlso ChartType <> ChartType.None AndAlso intDisplayMarkerCount = 0 Then
            MyBase.ErrorList.Add("Last Display Field in Query must be a Chartable column.")
            MyBase.SetSelectedField("DisplayFields")
        End If

        Select Case stcCurrentFilter.ChartType
            ' For pie and donut charts, a trailing run of more than one chartable column is rejected.
            Case ChartType.Pie2D, ChartType.Pie3D, ChartType.Donut2D, ChartType.Donut3D
                ' For pie and donut charts, a count above 1 means more than one chartable column
                ' at the end.
                If FilterType = BrowseMode.RecursiveBooking AndAlso stcCurrentFilter.ChartType <> ChartType.None AndAlso intDisplayMarkerCount > 1 Then
                    MyBase.ErrorList.Add("Pie Charts can use a maximum of one Chartable column.")
                    MyBase.SetSelectedField("DisplayFields")
                End If
        End Select

        If MyBase.ErrorList.ErrorsExist Then
            MyBase.ErrorList.Show()
        Else
            Validated = True
        End If

    End Function

    ''' <summary>
    ''' Counts shown fields as grid columns; a Subject_Lookup field counts as two. Example: three
    ''' shown fields, one of them Subject_Lookup, give 4.
    ''' </summary>
    Public Function VisibleColumnCount() As Integer
        Dim objField As BrowseField

        For Each objField In aobjFields
            If objField.Show Then
                If objField.Field = BrowseFieldType.Subject_Lookup Then
                    VisibleColumnCount += 2
                Else
                    VisibleColumnCount += 1
                End If
            End If
        Next
    End Function

End Class
