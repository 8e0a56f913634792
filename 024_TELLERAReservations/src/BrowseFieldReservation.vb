' Works out which joined tables each reservation browse column needs and registers them on the
' column's BrowseFilter. The constructors only forward the filter, the column type, visibility, an
' optional field name and an optional booking-end-date flag to BrowseField, filling in True for
' visibility and String.Empty for the name where a shorter overload leaves them out. SetJoins
' returns at once when there is no filter. Otherwise it sets the combo-room flag on the
' BrowseTableJoinReservation type from two filter settings, adds the Booking join, and then adds
' the joins picked by the column type. Within a case the tables are added along a path outward
' from the booking, for example Room, then Building, then Region.
Imports TELLERA.Common.Constants

''' <summary>
''' Declares no fields of its own. Filter, Field, UDFCount and UDFID are not declared in this class,
''' so SetJoins reads whatever they hold when it is called.
''' </summary>
Public Class BrowseFieldReservation
    Inherits BrowseField

''' <summary>
''' Shortest form: the column is shown (True) and the three-argument base constructor is used, so no
''' field name is passed at all. objBrowseFilter is taken ByRef and handed straight to the base
''' constructor without being read here.
''' </summary>
Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As TELLERA.Common.Constants.BrowseFieldType)

            MyBase.New(objBrowseFilter, intBrowseField, True)

        End Sub

''' <summary>
''' Lets the caller hide the column while the field name stays String.Empty. This goes to the
''' four-argument base constructor, unlike the shortest overload, which uses the three-argument one.
''' </summary>
Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As TELLERA.Common.Constants.BrowseFieldType, ByVal blnShowField As Boolean)

            MyBase.New(objBrowseFilter, intBrowseField, blnShowField, String.Empty)

        End Sub

''' <summary>
''' Visible column with an explicit field name. This gives the same base call as the four-argument
''' overload below with blnShowField = True.
''' </summary>
Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As TELLERA.Common.Constants.BrowseFieldType, ByVal strFieldName As String)

            MyBase.New(objBrowseFilter, intBrowseField, True, strFieldName)

        End Sub

''' <summary>
''' Full form without the booking-end-date flag. Visibility and name both pass through unchanged, so
''' an empty or Nothing strFieldName reaches the base exactly as given.
''' </summary>
Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As TELLERA.Common.Constants.BrowseFieldType, ByVal blnShowField As Boolean, _
                    ByVal strFieldName As String)

            MyBase.New(objBrowseFilter, intBrowseField, blnShowField, strFieldName)

        End Sub

''' <summary>
''' The only overload that passes blnBookingEndDate. It goes to a five-argument base constructor,
''' and no code in this class reads the flag afterwards.
''' </summary>
Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As TELLERA.Common.Constants.BrowseFieldType, ByVal blnShowField As Boolean, ByVal strFieldName As String, ByVal blnBookingEndDate As Boolean)

            MyBase.New(objBrowseFilter, intBrowseField, blnShowField, strFieldName, blnBookingEndDate)

        End Sub
        ''' <summary>
        ''' Registers join tables for this column on Filter by creating one
        ''' BrowseTableJoinReservation per table and passing it to AddTable. It does not check
        ''' whether a table is already on the filter before adding it, so the same Reservation,
        ''' Group, Room or ServiceOrder join can be sent to AddTable by several fields of one
        ''' filter.
        ''' </summary>
        Public Overrides Sub SetJoins()
            ' Without a filter there is nowhere to register joins, so the method ends before it
            ' sets ExplodeComboRooms. Because that flag is set through the type name rather than
            ' through a join object, it then keeps the value the last completed call gave it.
            If Filter Is Nothing Then Return

            'sometimes rooms are represented in the database as combo rooms.  In these cases we want to explode out the combo rooms
            'into their individual components, and we want normal joins so that we don't "miss" any combo rooms that would have been
            'dropped had we used an inner join.
            BrowseTableJoinReservation.ExplodeComboRooms = Filter.IncludeComboRoomComponents AndAlso Filter.FilterBySpecificRoom

            ' Booking is added for every column type before the Select Case, so it is the first
            ' join this call sends to the filter. ExplodeComboRooms is already set by then.
            ' Because of AndAlso it is True only when both IncludeComboRoomComponents and
            ' FilterBySpecificRoom are True, and FilterBySpecificRoom is not read when the first
            ' setting is False. For example, IncludeComboRoomComponents True with
            ' FilterBySpecificRoom False leaves the flag False.
            Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Booking))

            ' Select Case runs only the first matching Case. A column type named in no Case gets
            ' just the Booking join, the same result as the booking-column list below. A type
            ' named twice, within one Case or across Cases, is handled only where it first
            ' matches.
            Select Case Field
                ' These columns are read from the booking row, which is already joined above, so
                ' they add nothing. Example: BookingID or TimeBookingStart leaves the filter with
                ' the single Booking join from this call.
                Case TELLERA.Common.Constants.BrowseFieldType.BookingID, TELLERA.Common.Constants.BrowseFieldType.BookingDate, TELLERA.Common.Constants.BrowseFieldType.EventName, _
                    TELLERA.Common.Constants.BrowseFieldType.TimeEventStart, TELLERA.Common.Constants.BrowseFieldType.TimeEventEnd, TELLERA.Common.Constants.BrowseFieldType.TimeBookingStart, _
                    TELLERA.Common.Constants.BrowseFieldType.TimeBookingEnd, TELLERA.Common.Constants.BrowseFieldType.SetupCount, TELLERA.Common.Constants.BrowseFieldType.EstimatedCount, _
                    TELLERA.Common.Constants.BrowseFieldType.ActualCount, TELLERA.Common.Constants.BrowseFieldType.SetupMinutes, TELLERA.Common.Constants.BrowseFieldType.TeardownMinutes, _
                    TELLERA.Common.Constants.BrowseFieldType.BookingDateAdded, TELLERA.Common.Constants.BrowseFieldType.BookingDateChanged, TELLERA.Common.Constants.BrowseFieldType.BookingOpenTime, _
                    TELLERA.Common.Constants.BrowseFieldType.BookingCloseTime, TELLERA.Common.Constants.BrowseFieldType.BookingSequence, TELLERA.Common.Constants.BrowseFieldType.BookingGMTStart, _
                    TELLERA.Common.Constants.BrowseFieldType.BookingGMTEnd, TELLERA.Common.Constants.BrowseFieldType.BookingRate, TELLERA.Common.Constants.BrowseFieldType.BookingDuration, _
                    TELLERA.Common.Constants.BrowseFieldType.BookingTotal, TELLERA.Common.Constants.BrowseFieldType.BookingOccurrenceID, TELLERA.Common.Constants.BrowseFieldType.BookingChangedBy, _
                    TELLERA.Common.Constants.BrowseFieldType.BookingPrice, TELLERA.Common.Constants.BrowseFieldType.BookingVip, TELLERA.Common.Constants.BrowseFieldType.BookingCheckInTime, _
                    TELLERA.Common.Constants.BrowseFieldType.BookingCheckOutTime, TELLERA.Common.Constants.BrowseFieldType.BookingRequestedRoom, TELLERA.Common.Constants.BrowseFieldType.BookingShareable, _
                    TELLERA.Common.Constants.BrowseFieldType.BookingAttendanceTotal, TELLERA.Common.Constants.BrowseFieldType.BookingDisplayName, TELLERA.Common.Constants.BrowseFieldType.BookingAdjustedRate, _
                    TELLERA.Common.Constants.BrowseFieldType.BookingCancelled, TELLERA.Common.Constants.BrowseFieldType.BookingSetupTimeZone, TELLERA.Common.Constants.BrowseFieldType.BookingTeardownTimeZone, _
                    TELLERA.Common.Constants.BrowseFieldType.BookingIsPrivate
                    'do nothing, do not add any table
                Case TELLERA.Common.Constants.BrowseFieldType.BookingContact
                    ' Only the BookingContact join is added here, with no Reservation join before
                    ' it. The reservation contact columns in the next Case go through Reservation
                    ' instead.
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.BookingContact))
                ' Reservation-level columns need one extra join, the Reservation table. The same
                ' Reservation join is added first in the reservation lookup Cases further down,
                ' before each lookup's own table.
                Case TELLERA.Common.Constants.BrowseFieldType.ReservationID, TELLERA.Common.Constants.BrowseFieldType.ReservationDateAdded, TELLERA.Common.Constants.BrowseFieldType.ReservationDateChanged, _
                    TELLERA.Common.Constants.BrowseFieldType.[ReservationCommentType], TELLERA.Common.Constants.BrowseFieldType.ReservationContactName, TELLERA.Common.Constants.BrowseFieldType.ReservationPhone, _
                    TELLERA.Common.Constants.BrowseFieldType.ReservationFax, TELLERA.Common.Constants.BrowseFieldType.[ReservationEmailAddress], TELLERA.Common.Constants.BrowseFieldType.ReservationCustomerReference, _
                    TELLERA.Common.Constants.BrowseFieldType.ReservationAuthorization, TELLERA.Common.Constants.BrowseFieldType.ReservationTotal, TELLERA.Common.Constants.BrowseFieldType.ReservationStartDate, _
                    TELLERA.Common.Constants.BrowseFieldType.ReservationEndDate, TELLERA.Common.Constants.BrowseFieldType.ReservationBookingCount, TELLERA.Common.Constants.BrowseFieldType.ReservationEstimatedAttendance, _
                    TELLERA.Common.Constants.BrowseFieldType.ReservationNotes, TELLERA.Common.Constants.BrowseFieldType.ReservationExternalReference, TELLERA.Common.Constants.BrowseFieldType.ReservationCancelDate, _
                    TELLERA.Common.Constants.BrowseFieldType.ReservationCancelNotes, TELLERA.Common.Constants.BrowseFieldType.ReservationDiscount, TELLERA.Common.Constants.BrowseFieldType.ReservationTaxExempt, _
                    TELLERA.Common.Constants.BrowseFieldType.ReservationDeposit, TELLERA.Common.Constants.BrowseFieldType.ReservationSubtotal, TELLERA.Common.Constants.BrowseFieldType.ReservationTax, _
                    TELLERA.Common.Constants.BrowseFieldType.ReservationBalanceDue, TELLERA.Common.Constants.BrowseFieldType.ReservationPaidAmount, TELLERA.Common.Constants.BrowseFieldType.ReservationBilledAmount, _
                    TELLERA.Common.Constants.BrowseFieldType.ReservationIsVip, TELLERA.Common.Constants.BrowseFieldType.ReservationHasAttachments, TELLERA.Common.Constants.BrowseFieldType.ReservationCreatedVia, _
                    TELLERA.Common.Constants.BrowseFieldType.ReservationConfirmationSent, TELLERA.Common.Constants.BrowseFieldType.ReservationApproved
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                ' Check-in data is on the service order detail rows of the reservation.
                ' Reservation and the service order are added first, and the same pattern is used
                ' for check-out below.
                Case TELLERA.Common.Constants.BrowseFieldType.CheckInDate, TELLERA.Common.Constants.BrowseFieldType.CheckInBy
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrder))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ReservationCheckIn))
                Case TELLERA.Common.Constants.BrowseFieldType.CheckOutDate, TELLERA.Common.Constants.BrowseFieldType.CheckOutBy
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrder))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ReservationCheckOut))
                ' Two joins in this order: Reservation, then the EventType lookup. EventName
                ' itself needs none, because it is in the booking-row list above.
                Case TELLERA.Common.Constants.BrowseFieldType.EventType
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.EventType))
                ' The group is joined through the reservation's GroupID, so Reservation comes first.
                Case TELLERA.Common.Constants.BrowseFieldType.GroupPhone, TELLERA.Common.Constants.BrowseFieldType.GroupFax, _
                    TELLERA.Common.Constants.BrowseFieldType.[GroupEmailAddress], TELLERA.Common.Constants.BrowseFieldType.GroupAddress1, TELLERA.Common.Constants.BrowseFieldType.GroupAddress2, _
                    TELLERA.Common.Constants.BrowseFieldType.GroupCity, TELLERA.Common.Constants.BrowseFieldType.GroupState, TELLERA.Common.Constants.BrowseFieldType.GroupZipCode, _
                    TELLERA.Common.Constants.BrowseFieldType.GroupCountry, TELLERA.Common.Constants.BrowseFieldType.GroupWebSite, TELLERA.Common.Constants.BrowseFieldType.GroupExternalReference, _
                    TELLERA.Common.Constants.BrowseFieldType.GroupNotes, TELLERA.Common.Constants.BrowseFieldType.GroupDateAdded, TELLERA.Common.Constants.BrowseFieldType.GroupDateChanged, _
                    TELLERA.Common.Constants.BrowseFieldType.GroupAccountNumber, TELLERA.Common.Constants.BrowseFieldType.GroupTaxExempt, TELLERA.Common.Constants.BrowseFieldType.GroupIsActive
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                ' Group billing address adds Group and then GroupBilling. GroupStatus and
                ' GroupWebUser below follow the same two-step shape with their own child table
                ' after Group.
                Case TELLERA.Common.Constants.BrowseFieldType.GroupBillingAddress
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.GroupBilling))
                Case TELLERA.Common.Constants.BrowseFieldType.GroupStatus
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.GroupStatus))
                Case TELLERA.Common.Constants.BrowseFieldType.GroupWebUser
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.GroupWebUser))
                ' Group contact columns add GroupContact after Group. GroupContactIsActive,
                ' further down, makes the same two joins in a Case of its own.
                Case TELLERA.Common.Constants.BrowseFieldType.GroupContactName, TELLERA.Common.Constants.BrowseFieldType.GroupContactPhone, TELLERA.Common.Constants.BrowseFieldType.GroupContactFax, _
                    TELLERA.Common.Constants.BrowseFieldType.GroupContactEmail, TELLERA.Common.Constants.BrowseFieldType.GroupContactCell, TELLERA.Common.Constants.BrowseFieldType.GroupContactExternalReference
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.GroupContact))
                ' Recurrence is joined directly after Booking, with no reservation or group table
                ' in between.
                Case TELLERA.Common.Constants.BrowseFieldType.RecurrenceDescription
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Recurrence))
                ' Salesperson is a group-level lookup, added as Group and then GroupSalesperson.
                Case TELLERA.Common.Constants.BrowseFieldType.GroupSalesperson
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.GroupSalesperson))
                ' Contact type sits three tables out: Group, GroupContact, then ContactType.
                ' Together with Booking, that is four joins from this call.
                Case TELLERA.Common.Constants.BrowseFieldType.GroupContactType, TELLERA.Common.Constants.BrowseFieldType.GroupContactTypeDescription
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.GroupContact))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ContactType))
                ' Status text and status colour share one Status join. StatusTypeID in the next
                ' Case uses a different table, StatusBooking.
                Case TELLERA.Common.Constants.BrowseFieldType.BookingStatus, TELLERA.Common.Constants.BrowseFieldType.BookingStatusColor
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Status))
                Case TELLERA.Common.Constants.BrowseFieldType.StatusTypeID
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.StatusBooking))
                ' Booking notes come from a separate BookingNote join, which is why BookingNotes
                ' is not in the booking-row list that adds nothing.
                Case TELLERA.Common.Constants.BrowseFieldType.BookingNotes
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.BookingNote))
                ' Reservation source is a reservation lookup: Reservation, then ReservationSource.
                Case TELLERA.Common.Constants.BrowseFieldType.ReservationSource
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ReservationSource))
                ' Every web user column in this Case adds Reservation and then WebUser. Example:
                ' WebUserCity gives Booking, Reservation, WebUser.
                Case TELLERA.Common.Constants.BrowseFieldType.[WebUser], TELLERA.Common.Constants.BrowseFieldType.WebUserEmail, TELLERA.Common.Constants.BrowseFieldType.WebUserPhone, _
                    TELLERA.Common.Constants.BrowseFieldType.WebUserFax, TELLERA.Common.Constants.BrowseFieldType.WebUserNetworkID, TELLERA.Common.Constants.BrowseFieldType.WebUserAddress1, _
                    TELLERA.Common.Constants.BrowseFieldType.WebUserAddress2, TELLERA.Common.Constants.BrowseFieldType.WebUserCity, TELLERA.Common.Constants.BrowseFieldType.WebUserState, _
                    TELLERA.Common.Constants.BrowseFieldType.WebUserZipCode, TELLERA.Common.Constants.BrowseFieldType.WebUserCountry, TELLERA.Common.Constants.BrowseFieldType.WebUserExternalReference, _
                    TELLERA.Common.Constants.BrowseFieldType.WebUserTimeZone, TELLERA.Common.Constants.BrowseFieldType.WebUserIsActive, TELLERA.Common.Constants.BrowseFieldType.WebUserDateAdded, _
                    TELLERA.Common.Constants.BrowseFieldType.WebUserDateChanged, TELLERA.Common.Constants.BrowseFieldType.WebUserLastLogin, TELLERA.Common.Constants.BrowseFieldType.WebUserFirstName, _
                    TELLERA.Common.Constants.BrowseFieldType.WebUserLastName, TELLERA.Common.Constants.BrowseFieldType.WebUserTitle
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.WebUser))
                ' Department is joined from the reservation directly here, without WebUser. The
                ' WebUserDepartment columns below put WebUser between Reservation and Department.
                Case TELLERA.Common.Constants.BrowseFieldType.Department
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Department))
                ' The web user's department columns are spread over this Case and the next, and
                ' both Cases make the same three joins: Reservation, WebUser, Department. Example:
                ' WebUserDepartmentName and WebUserDepartmentCity both end with Department as
                ' their last join.
                Case TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentName, TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentCode, TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentPhone, _
                    TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentFax, TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentEmail, TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentAddress1, _
                    TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentAddress2
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.WebUser))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Department))
                Case TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentCity, TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentState, TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentZipCode, _
                    TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentCountry, TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentExternalReference, TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentNotes, _
                    TELLERA.Common.Constants.BrowseFieldType.WebUserDepartmentIsActive
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.WebUser))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Department))
                ' Template is joined straight from the reservation. The WebUserTemplate columns
                ' below insert WebUser before the same Template join.
                Case TELLERA.Common.Constants.BrowseFieldType.Template
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Template))
                Case TELLERA.Common.Constants.BrowseFieldType.WebUserTemplate, TELLERA.Common.Constants.BrowseFieldType.WebUserTemplateDescription, TELLERA.Common.Constants.BrowseFieldType.WebUserTemplateID, _
                    TELLERA.Common.Constants.BrowseFieldType.WebUserTemplateIsActive, TELLERA.Common.Constants.BrowseFieldType.WebUserTemplateDateAdded, TELLERA.Common.Constants.BrowseFieldType.WebUserTemplateDateChanged, _
                    TELLERA.Common.Constants.BrowseFieldType.WebUserTemplateNotes
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.WebUser))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Template))
                ' Web user status needs three joins: Reservation, WebUser, then WebUserStatus.
                Case TELLERA.Common.Constants.BrowseFieldType.WebUserStatus
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.WebUser))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.WebUserStatus))
                ' Room columns start from the Room join, with no Reservation join before it. Room
                ' type, and the type's category or group in the next two Cases, follow Room.
                ' Example: RoomTypeGroup gives Booking, Room, RoomType, RoomTypeGroup.
                Case TELLERA.Common.Constants.BrowseFieldType.RoomType
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomType))
                Case TELLERA.Common.Constants.BrowseFieldType.RoomTypeCategory
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomType))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomTypeCategory))
                Case TELLERA.Common.Constants.BrowseFieldType.RoomTypeGroup
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomType))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomTypeGroup))
                ' Plain room columns need only one join after Booking, Room.
                Case TELLERA.Common.Constants.BrowseFieldType.[RoomDescription], TELLERA.Common.Constants.BrowseFieldType.RoomCode, TELLERA.Common.Constants.BrowseFieldType.RoomDescription, _
                    TELLERA.Common.Constants.BrowseFieldType.RoomCapacity, TELLERA.Common.Constants.BrowseFieldType.RoomPhone, TELLERA.Common.Constants.BrowseFieldType.RoomFloor, _
                    TELLERA.Common.Constants.BrowseFieldType.RoomNotes, TELLERA.Common.Constants.BrowseFieldType.RoomSquareFeet, TELLERA.Common.Constants.BrowseFieldType.RoomExternalReference, _
                    TELLERA.Common.Constants.BrowseFieldType.RoomDateAdded, TELLERA.Common.Constants.BrowseFieldType.RoomDateChanged, TELLERA.Common.Constants.BrowseFieldType.RoomIsActive, _
                    TELLERA.Common.Constants.BrowseFieldType.RoomWebImage, TELLERA.Common.Constants.BrowseFieldType.RoomDisplayName, TELLERA.Common.Constants.BrowseFieldType.RoomMaxCapacity, _
                    TELLERA.Common.Constants.BrowseFieldType.RoomMinCapacity
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                ' Building columns go one step past Room: Room, then Building. The Region, Area,
                ' FloorPlan, AreaType and AreaManager Cases below all begin with these same two
                ' joins.
                Case TELLERA.Common.Constants.BrowseFieldType.Building, TELLERA.Common.Constants.BrowseFieldType.BuildingCode, TELLERA.Common.Constants.BrowseFieldType.[Building], _
                    TELLERA.Common.Constants.BrowseFieldType.BuildingAddress1, TELLERA.Common.Constants.BrowseFieldType.BuildingAddress2, TELLERA.Common.Constants.BrowseFieldType.BuildingCity, _
                    TELLERA.Common.Constants.BrowseFieldType.BuildingState, TELLERA.Common.Constants.BrowseFieldType.BuildingZipCode, TELLERA.Common.Constants.BrowseFieldType.BuildingCountry, _
                    TELLERA.Common.Constants.BrowseFieldType.BuildingPhone, TELLERA.Common.Constants.BrowseFieldType.BuildingFax, TELLERA.Common.Constants.BrowseFieldType.BuildingContact, _
                    TELLERA.Common.Constants.BrowseFieldType.BuildingEmail, TELLERA.Common.Constants.BrowseFieldType.BuildingNotes, TELLERA.Common.Constants.BrowseFieldType.BuildingExternalReference, _
                    TELLERA.Common.Constants.BrowseFieldType.BuildingTimeZone, TELLERA.Common.Constants.BrowseFieldType.BuildingDateAdded, TELLERA.Common.Constants.BrowseFieldType.BuildingDateChanged, _
                    TELLERA.Common.Constants.BrowseFieldType.BuildingIsActive, TELLERA.Common.Constants.BrowseFieldType.BuildingWebSite, TELLERA.Common.Constants.BrowseFieldType.BuildingOpenTime, _
                    TELLERA.Common.Constants.BrowseFieldType.BuildingCloseTime, TELLERA.Common.Constants.BrowseFieldType.BuildingLatitude, TELLERA.Common.Constants.BrowseFieldType.BuildingLongitude, _
                    TELLERA.Common.Constants.BrowseFieldType.[Building], TELLERA.Common.Constants.BrowseFieldType.BuildingHours
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Building))
                ' Same two joins as the other group contact columns, Group then GroupContact, but
                ' handled in a separate Case.
                Case TELLERA.Common.Constants.BrowseFieldType.GroupContactIsActive
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.GroupContact))
                ' Region is reached through the building, so three joins are added: Room,
                ' Building, Region.
                Case TELLERA.Common.Constants.BrowseFieldType.Region, TELLERA.Common.Constants.BrowseFieldType.RegionCode, TELLERA.Common.Constants.BrowseFieldType.RegionDescription, _
                    TELLERA.Common.Constants.BrowseFieldType.RegionNotes, TELLERA.Common.Constants.BrowseFieldType.RegionIsActive, TELLERA.Common.Constants.BrowseFieldType.RegionDateAdded, _
                    TELLERA.Common.Constants.BrowseFieldType.RegionDateChanged, TELLERA.Common.Constants.BrowseFieldType.RegionExternalReference
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Building))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Region))
                ' Area needs both Building and RoomType before it. That gives four joins after
                ' Booking: Room, Building, RoomType, Area.
                Case TELLERA.Common.Constants.BrowseFieldType.Area, TELLERA.Common.Constants.BrowseFieldType.AreaDescription
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Building))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomType))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Area))
                ' The floor plan goes through Floor, giving Room, Building, Floor, FloorPlan.
                Case TELLERA.Common.Constants.BrowseFieldType.FloorPlan
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Building))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Floor))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.FloorPlan))
                ' AreaType and AreaManager repeat the Area path and add one table each, which
                ' makes six joins in all with Booking. Example: AreaManager gives Booking, Room,
                ' Building, RoomType, Area, AreaManager.
                Case TELLERA.Common.Constants.BrowseFieldType.AreaType
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Building))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomType))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Area))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.AreaType))
                Case TELLERA.Common.Constants.BrowseFieldType.AreaManager
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Building))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomType))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Area))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.AreaManager))
                ' Room type description uses the same two joins as the RoomType column above:
                ' Room, then RoomType.
                Case TELLERA.Common.Constants.BrowseFieldType.RoomTypeDescription
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomType))
                ' Setup type is joined directly after Booking, without Room.
                Case TELLERA.Common.Constants.BrowseFieldType.SetupType
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.SetupType))
                ' Group type adds Group and then the GroupType lookup, with no Reservation join.
                Case TELLERA.Common.Constants.BrowseFieldType.GroupType
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.GroupType))
                ' Billing reference, cancel reason, VIP type, terms, currency, language and tax
                ' schedule are handled alike. Each adds Reservation and then its own lookup table.
                Case TELLERA.Common.Constants.BrowseFieldType.BillingReference
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.BillingReference))
                Case TELLERA.Common.Constants.BrowseFieldType.CancelReason
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.CancelReason))
                Case TELLERA.Common.Constants.BrowseFieldType.VipType
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.VipType))
                Case TELLERA.Common.Constants.BrowseFieldType.Terms
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Terms))
                Case TELLERA.Common.Constants.BrowseFieldType.Currency
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Currency))
                Case TELLERA.Common.Constants.BrowseFieldType.Language
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Language))
                Case TELLERA.Common.Constants.BrowseFieldType.TaxSchedule
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.TaxSchedule))
                ' Both document columns share one ReservationDocument join, added after
                ' Reservation.
                Case TELLERA.Common.Constants.BrowseFieldType.DocumentName, TELLERA.Common.Constants.BrowseFieldType.DocumentDescription
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ReservationDocument))
                ' Territory is reached from the group: Group, then Territory.
                Case TELLERA.Common.Constants.BrowseFieldType.GroupTerritory
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Territory))
                ' UDF columns build the join object in a local variable so that this field's
                ' UDFCount and UDFID can be copied onto it. Only after that is it passed to
                ' AddTable, following its parent table, which is added as a plain join. Example: a
                ' reservation UDF column with UDFID 7 adds Booking, Reservation, and then a
                ' ReservationUDF join whose UDFID is 7.
                Case TELLERA.Common.Constants.BrowseFieldType.ReservationUDF
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Dim objReservationUDFJoin As New BrowseTableJoinReservation(BrowseTableReservation.ReservationUDF)
                    ' Both values are assigned before AddTable, so the join already carries them
                    ' when the filter receives it. Each UDF column therefore brings its own
                    ' identifier rather than sharing one join object.
                    objReservationUDFJoin.UDFCount = UDFCount
                    objReservationUDFJoin.UDFID = UDFID
                    Filter.AddTable(objReservationUDFJoin)
                ' Room UDF follows the same pattern with Room as its parent table.
                Case TELLERA.Common.Constants.BrowseFieldType.RoomUDF
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Dim objRoomUDFJoin As New BrowseTableJoinReservation(BrowseTableReservation.RoomUDF)
                    objRoomUDFJoin.UDFCount = UDFCount
                    objRoomUDFJoin.UDFID = UDFID
                    Filter.AddTable(objRoomUDFJoin)
                ' Web user UDF needs two parents, Reservation and then WebUser, before the
                ' WebUserUDF join with this field's UDF values.
                Case TELLERA.Common.Constants.BrowseFieldType.WebUserUDF
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.WebUser))
                    Dim objWebUserUDFJoin As New BrowseTableJoinReservation(BrowseTableReservation.WebUserUDF)
                    objWebUserUDFJoin.UDFCount = UDFCount
                    objWebUserUDFJoin.UDFID = UDFID
                    Filter.AddTable(objWebUserUDFJoin)
                ' Group UDF adds Group as its parent, then the GroupUDF join with UDFCount and
                ' UDFID copied onto it.
                Case TELLERA.Common.Constants.BrowseFieldType.GroupUDF
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                    Dim objGroupUDFJoin As New BrowseTableJoinReservation(BrowseTableReservation.GroupUDF)
                    objGroupUDFJoin.UDFCount = UDFCount
                    objGroupUDFJoin.UDFID = UDFID
                    Filter.AddTable(objGroupUDFJoin)
                ' Group contact UDF adds Group, GroupContact, and then a GroupContactUDF join
                ' carrying this field's UDFCount and UDFID.
                Case TELLERA.Common.Constants.BrowseFieldType.GroupContactUDF
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.GroupContact))
                    Dim objGroupContactUDFJoin As New BrowseTableJoinReservation(BrowseTableReservation.GroupContactUDF)
                    objGroupContactUDFJoin.UDFCount = UDFCount
                    objGroupContactUDFJoin.UDFID = UDFID
                    Filter.AddTable(objGroupContactUDFJoin)
                ' Added-by and changed-by each use their own user join after Reservation,
                ' AddedByUser here and ChangedByUser in the next Case.
                Case TELLERA.Common.Constants.BrowseFieldType.ReservationAddedBy
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.AddedByUser))
                Case TELLERA.Common.Constants.BrowseFieldType.ReservationChangedBy
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ChangedByUser))
                ' Reservation status is a reservation lookup: Reservation, then ReservationStatus.
                Case TELLERA.Common.Constants.BrowseFieldType.ReservationStatus
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ReservationStatus))
                ' The reservation's event name needs only the Reservation join. The booking's
                ' EventName above needs nothing beyond Booking.
                Case TELLERA.Common.Constants.BrowseFieldType.[ReservationEventName]
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                ' First contact is read through ContactParent, which is joined after Reservation.
                Case TELLERA.Common.Constants.BrowseFieldType.[ReservationFirstContact]
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ContactParent))
                ' The group column shows the reservation's group through tblReservationGroup when
                ' tblGroup.ID is 0.
                Case TELLERA.Common.Constants.BrowseFieldType.[BFGroup], TELLERA.Common.Constants.BrowseFieldType.GroupName
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Group))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ReservationGroup))
                ' Contract columns add Reservation and then Contract. ContractType in the next
                ' Case adds its lookup as a third join.
                Case TELLERA.Common.Constants.BrowseFieldType.ContractNumber, TELLERA.Common.Constants.BrowseFieldType.ContractDate, TELLERA.Common.Constants.BrowseFieldType.ContractAmount, _
                    TELLERA.Common.Constants.BrowseFieldType.ContractDueDate, TELLERA.Common.Constants.BrowseFieldType.ContractSignedDate, TELLERA.Common.Constants.BrowseFieldType.ContractNotes, _
                    TELLERA.Common.Constants.BrowseFieldType.ContractStatus, TELLERA.Common.Constants.BrowseFieldType.ContractReturned
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Contract))
                Case TELLERA.Common.Constants.BrowseFieldType.ContractType
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Contract))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ContractType))
                ' Invoice columns add Reservation and then Invoice.
                Case TELLERA.Common.Constants.BrowseFieldType.InvoiceNumber, TELLERA.Common.Constants.BrowseFieldType.InvoiceDate, TELLERA.Common.Constants.BrowseFieldType.InvoiceAmount, _
                    TELLERA.Common.Constants.BrowseFieldType.InvoiceDueDate, TELLERA.Common.Constants.BrowseFieldType.InvoiceNotes, TELLERA.Common.Constants.BrowseFieldType.InvoiceStatus
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Invoice))
                ' Payment columns add Reservation and then Payment. PaymentType below adds the
                ' type lookup after those two.
                Case TELLERA.Common.Constants.BrowseFieldType.PaymentAmount, TELLERA.Common.Constants.BrowseFieldType.PaymentDate, TELLERA.Common.Constants.BrowseFieldType.PaymentReference, _
                    TELLERA.Common.Constants.BrowseFieldType.PaymentNotes, TELLERA.Common.Constants.BrowseFieldType.PaymentCardHolder, TELLERA.Common.Constants.BrowseFieldType.PaymentAuthorization, _
                    TELLERA.Common.Constants.BrowseFieldType.PaymentReceivedBy, TELLERA.Common.Constants.BrowseFieldType.PaymentIsRefund
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Payment))
                Case TELLERA.Common.Constants.BrowseFieldType.PaymentType
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Reservation))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Payment))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.PaymentType))
                ' Resource columns add a Booking join and then ResourceItem, with no service order
                ' tables.
                Case TELLERA.Common.Constants.BrowseFieldType.[ResourceID], TELLERA.Common.Constants.BrowseFieldType.ResourceQuantity, TELLERA.Common.Constants.BrowseFieldType.ResourcePrice, _
                    TELLERA.Common.Constants.BrowseFieldType.ResourceTotal, TELLERA.Common.Constants.BrowseFieldType.ResourceNotes, TELLERA.Common.Constants.BrowseFieldType.ResourceStartTime, _
                    TELLERA.Common.Constants.BrowseFieldType.ResourceEndTime, TELLERA.Common.Constants.BrowseFieldType.ResourceIsActive
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Booking))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ResourceItem))
                ' Resource category code walks the whole service order chain: ServiceOrder,
                ' ServiceOrderDetail, ServiceOrderItem, ResourceItem, ResourceCategory, and then
                ' CategoryParent. With Booking, that makes eight AddTable calls, the longest path
                ' in this method.
                Case TELLERA.Common.Constants.BrowseFieldType.[ResourceCategoryTypeCode]
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Booking))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrder))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrderDetail))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrderItem))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ResourceItem))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ResourceCategory))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.CategoryParent))
                ' Attendees are service order detail rows, so the service order is joined first.
                Case TELLERA.Common.Constants.BrowseFieldType.AttendeeName, TELLERA.Common.Constants.BrowseFieldType.AttendeeEmail, TELLERA.Common.Constants.BrowseFieldType.AttendeePhone, _
                    TELLERA.Common.Constants.BrowseFieldType.AttendeeCompany, TELLERA.Common.Constants.BrowseFieldType.AttendeeTitle, TELLERA.Common.Constants.BrowseFieldType.AttendeeStatus
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrder))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Attendee))
                ' Service order columns need only ServiceOrder, added straight after Booking.
                Case TELLERA.Common.Constants.BrowseFieldType.ServiceOrderNumber, TELLERA.Common.Constants.BrowseFieldType.ServiceOrderDescription, TELLERA.Common.Constants.BrowseFieldType.ServiceOrderStartTime, _
                    TELLERA.Common.Constants.BrowseFieldType.ServiceOrderEndTime, TELLERA.Common.Constants.BrowseFieldType.ServiceOrderNotes, TELLERA.Common.Constants.BrowseFieldType.ServiceOrderStatus, _
                    TELLERA.Common.Constants.BrowseFieldType.ServiceOrderQuantity, TELLERA.Common.Constants.BrowseFieldType.ServiceOrderTotal
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrder))
                ' Service order category adds ServiceOrder and then ServiceOrderCategory.
                Case TELLERA.Common.Constants.BrowseFieldType.ServiceOrderCategory
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrder))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrderCategory))
                ' The service order detail date, added-by and count columns, plus the guaranteed
                ' count, use only the ServiceOrder join. The item columns below add
                ' ServiceOrderDetail as well.
                Case TELLERA.Common.Constants.BrowseFieldType.[SODDateAdded], TELLERA.Common.Constants.BrowseFieldType.[SODAddedBy], _
                    TELLERA.Common.Constants.BrowseFieldType.[SODEstimatedCount], TELLERA.Common.Constants.BrowseFieldType.[SODActualCount], TELLERA.Common.Constants.BrowseFieldType.ServiceOrderGuaranteedCount
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrder))
                ' Service uses CategoryServeParent after ServiceOrder, while Category in the next
                ' Case uses CategoryParent.
                Case TELLERA.Common.Constants.BrowseFieldType.[Service]
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrder))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.CategoryServeParent))
                ' The category, its state and the resource are lookups under the service order.
                Case TELLERA.Common.Constants.BrowseFieldType.[Category]
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrder))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.CategoryParent))
                ' Booking detail state adds ServiceOrder, CategoryParent, then CategoryState, so
                ' the category is on the filter before its state.
                Case TELLERA.Common.Constants.BrowseFieldType.[BookingDetailState]
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrder))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.CategoryParent))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.CategoryState))
                ' Item columns are read from the service order detail rows.
                Case TELLERA.Common.Constants.BrowseFieldType.[ItemID], TELLERA.Common.Constants.BrowseFieldType.[Quantity], TELLERA.Common.Constants.BrowseFieldType.[ItemUnitPrice], _
                    TELLERA.Common.Constants.BrowseFieldType.[ItemAmountCharged], TELLERA.Common.Constants.BrowseFieldType.Hours, TELLERA.Common.Constants.BrowseFieldType.[SODIDateAdded]
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrder))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrderDetail))
                ' The resource join names tblCategory, so the category comes with it.
                Case TELLERA.Common.Constants.BrowseFieldType.[ItemResource]
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrder))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.ServiceOrderDetail))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.CategoryParent))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Resource))
                ' Charge columns need only BookingCharge, joined after Booking.
                Case TELLERA.Common.Constants.BrowseFieldType.ChargeDescription, TELLERA.Common.Constants.BrowseFieldType.ChargeQuantity, TELLERA.Common.Constants.BrowseFieldType.ChargeRate, _
                    TELLERA.Common.Constants.BrowseFieldType.ChargeAmount, TELLERA.Common.Constants.BrowseFieldType.ChargeNotes, TELLERA.Common.Constants.BrowseFieldType.ChargeDate
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.BookingCharge))
                ' Room feature columns add Room and then RoomFeature.
                Case TELLERA.Common.Constants.BrowseFieldType.RoomFeature, TELLERA.Common.Constants.BrowseFieldType.RoomFeatureQuantity, TELLERA.Common.Constants.BrowseFieldType.[RoomFeature], _
                    TELLERA.Common.Constants.BrowseFieldType.RoomFeatureNotes, TELLERA.Common.Constants.BrowseFieldType.RoomFeatureIsActive, TELLERA.Common.Constants.BrowseFieldType.RoomFeatureCode
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomFeature))
                ' Room setup columns add Room and then RoomSetup. RoomSetupType in the final Case
                ' adds its lookup as a third join, after which any unlisted type falls out of the
                ' Select with only the Booking join.
                Case TELLERA.Common.Constants.BrowseFieldType.RoomSetupCapacity, TELLERA.Common.Constants.BrowseFieldType.RoomSetupMinCapacity, TELLERA.Common.Constants.BrowseFieldType.RoomSetupSetupMinutes, _
                    TELLERA.Common.Constants.BrowseFieldType.RoomSetupTeardownMinutes, TELLERA.Common.Constants.BrowseFieldType.RoomSetupNotes, TELLERA.Common.Constants.BrowseFieldType.RoomSetupDescription, _
                    TELLERA.Common.Constants.BrowseFieldType.RoomSetupIsDefault, TELLERA.Common.Constants.BrowseFieldType.RoomSetupIsActive
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomSetup))
                Case TELLERA.Common.Constants.BrowseFieldType.RoomSetupType
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.Room))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomSetup))
                    Filter.AddTable(New BrowseTableJoinReservation(BrowseTableReservation.RoomSetupType))
            End Select
        End Sub

End Class
