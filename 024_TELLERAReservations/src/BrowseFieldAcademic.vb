' Works out, for one column of an academic browse, which database tables must be joined to reach
' it, and records each one on the inherited Filter. The four constructors funnel into a single
' overload that hands the filter, field type, visibility and name to BrowseField. Later, SetJoins
' reads the inherited Filter, Field, UDFCount and UDFID. It sets the Shared
' BrowseTableJoinAcademic.ExplodeComboRooms flag and adds RoomBookings, then lets a Select Case on
' the field type append a chain of BrowseTableJoinAcademic joins out to the column. Each table in
' a chain is added after the table it is reached through, and the user-defined field cases also
' copy the field's UDFCount and UDFID onto their last join.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
''' <summary>
''' Functions specific to academic browsing
''' </summary>
Public Class BrowseFieldAcademic
    Inherits BrowseField


    ''' <summary>
    ''' Shows the field and passes an empty field name.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As TELLERA.Common.Constants.BrowseFieldType)
        ' Gets there in two hops: the three-argument overload with blnShowField True, which in
        ' turn reaches the four-argument overload with String.Empty. Chaining through Me.New
        ' leaves exactly one place where the base constructor runs.
        Me.New(objBrowseFilter, intBrowseField, True)
    End Sub

    ''' <summary>
    ''' Passes an empty field name.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As TELLERA.Common.Constants.BrowseFieldType, ByVal blnShowField As Boolean)
        ' The caller's blnShowField travels on unchanged, and only the name is filled in. Hiding a
        ' field therefore needs either this overload or the four-argument one, since the other two
        ' always pass True.
        Me.New(objBrowseFilter, intBrowseField, blnShowField, String.Empty)
    End Sub

    ''' <summary>
    ''' Shows the field.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As TELLERA.Common.Constants.BrowseFieldType, ByVal strFieldName As String)
        ' A named field built through this overload is always shown. A caller that needs both a
        ' name and a hidden field must use the four-argument overload directly.
        Me.New(objBrowseFilter, intBrowseField, True, strFieldName)
    End Sub

    ''' <summary>
    ''' All other constructors end here and pass their four values to BrowseField unchanged.
    ''' </summary>
    Public Sub New(ByRef objBrowseFilter As BrowseFilter, ByVal intBrowseField As TELLERA.Common.Constants.BrowseFieldType, ByVal blnShowField As Boolean, ByVal strFieldName As String)
        ' Nothing runs after the base constructor, and this class declares no fields. Everything
        ' SetJoins reads later (Filter, Field, UDFCount, UDFID) is a member it does not declare
        ' itself.
        MyBase.New(objBrowseFilter, intBrowseField, blnShowField, strFieldName)
    End Sub

    ''' <summary>
    ''' Adds to Filter every table this field's column needs. Each case names the whole chain out to
    ''' the table that holds the column, so a case does not depend on which other fields set up
    ''' their joins before it.
    ''' </summary>
    Public Overrides Sub SetJoins()
        ' With no filter there is nowhere to record joins, so nothing is added. ExplodeComboRooms
        ' also keeps whatever value it had before.
        If Not (Filter Is Nothing) Then
            ' ExplodeComboRooms is reached through the join type, not through an instance, so it
            ' is one Shared value for the whole type rather than a setting per join. Every field
            ' that runs SetJoins overwrites it. It is True only when the filter both includes
            ' combo room components and filters by a specific room; either flag on its own leaves
            ' it False. It is assigned before any join is created in this call.
            BrowseTableJoinAcademic.ExplodeComboRooms = (Filter.IncludeComboRoomComponents AndAlso Filter.FilterBySpecificRoom)
            ' Every field gets the RoomBookings join, including fields the Select below does not
            ' name. The cases only add tables on top of it. It is requested once per field, so a
            ' browse with several fields hands this table to Filter.AddTable several times.
            Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomBookings))
            ' A field type that matches no case gets no error and no extra tables; it ends up with
            ' RoomBookings only.
            Select Case Field
                ' The empty cases from here through ShowAcademicInformation need nothing beyond
                ' RoomBookings. Listing them has the same effect as leaving them out of the
                ' Select. A field moved out of this run into a case below must bring its full
                ' chain of tables with it.
                Case BrowseFieldType.UseComboBedsFlag
                Case BrowseFieldType.ComboName
                ' This field type shares its name with the Shared property assigned above, but the
                ' two are unrelated in this method. Choosing it does not set the flag, which still
                ' comes only from the filter's two settings.
                Case BrowseFieldType.ExplodeComboRooms
                Case BrowseFieldType.ExplodeComboRoomComponents
                Case BrowseFieldType.ComboWebInformation
                Case BrowseFieldType.ExplodeOnlyComboRooms
                Case BrowseFieldType.RoomHasBreakoutRooms
                Case BrowseFieldType.RoomHasBearingRooms
                Case BrowseFieldType.ShowPlanningInformation
                Case BrowseFieldType.ShowWebInformation
                Case BrowseFieldType.CMReadOnly
                Case BrowseFieldType.RDSReadOnly
                Case BrowseFieldType.VideoReadOnly
                Case BrowseFieldType.AVOnlyReadOnly
                Case BrowseFieldType.IsInstructional
                Case BrowseFieldType.RoomsReadOnly
                Case BrowseFieldType.RoomMiscCharge
                Case BrowseFieldType.RegistrationBreakout
                Case BrowseFieldType.AcademicItemBasedQuantity
                Case BrowseFieldType.QuantityMultiplyCharge
                Case BrowseFieldType.GroupServicesMultiplyCharge
                ' The section, enrollment, schedule and flag columns from here to
                ' ShowAcademicInformation end at RoomBookings. In the large list in the next case,
                ' every column also gets RoomOnlyBookingDetail.
                Case BrowseFieldType.AcademicSectionNumber
                Case BrowseFieldType.AcademicCreditHours
                Case BrowseFieldType.AcademicEnrollment
                Case BrowseFieldType.AcademicMaxEnrollment
                Case BrowseFieldType.AcademicWaitList
                Case BrowseFieldType.AcademicStartDate
                Case BrowseFieldType.AcademicEndDate
                Case BrowseFieldType.AcademicStartTime
                Case BrowseFieldType.AcademicEndTime
                ' AcademicDays ends at RoomBookings, while AcademicMeetingDays, in the list that
                ' follows, also adds RoomOnlyBookingDetail. Similar names here do not imply the
                ' same joins, so check which branch a value sits in before relying on a table.
                Case BrowseFieldType.AcademicDays
                Case BrowseFieldType.AcademicMonday
                Case BrowseFieldType.AcademicTuesday
                Case BrowseFieldType.AcademicWednesday
                Case BrowseFieldType.AcademicThursday
                Case BrowseFieldType.AcademicFriday
                Case BrowseFieldType.AcademicSaturday
                Case BrowseFieldType.AcademicSunday
                Case BrowseFieldType.AcademicMeetingCount
                Case BrowseFieldType.AcademicDuration
                Case BrowseFieldType.AcademicIsCrossListed
                Case BrowseFieldType.AcademicCombinedSection
                Case BrowseFieldType.AcademicLinkedSection
                Case BrowseFieldType.AcademicIsOnline
                Case BrowseFieldType.AcademicIsCancelled
                Case BrowseFieldType.AcademicIsExam
                Case BrowseFieldType.AcademicComments
                Case BrowseFieldType.AcademicNotes
                Case BrowseFieldType.AcademicLastImportDate
                Case BrowseFieldType.AcademicExternalID
                Case BrowseFieldType.AcademicSourceSystem
                ' AcademicRoomCapacity needs no room table. RoomCapacity, in the room list further
                ' down, joins RoomOnlyBookingDetail, Occupancy, Reservation and
                ' TelleraRoomStandard instead.
                Case BrowseFieldType.AcademicRoomCapacity
                Case BrowseFieldType.AcademicRoomConflict
                Case BrowseFieldType.AcademicIsPlaceholder
                ' Select Case stops at the first Case whose list holds the value, so the position
                ' of a field type in this Select decides its joins. Adding a value to a later list
                ' has no effect while an earlier case already names it.
                Case BrowseFieldType.ShowAcademicInformation
                ' A comma list matches when Field equals any one entry, so all thirty-seven values
                ' in this branch get identical joins. AcademicBookingStatus belongs here. It is a
                ' different field type from AcademicBookingStatusType, which goes through
                ' AcademicBooking further down.
                Case BrowseFieldType.AcademicBookingDate, BrowseFieldType.AcademicBookingStartTime, BrowseFieldType.AcademicBookingEndTime, BrowseFieldType.AcademicBookingStatus,
                    BrowseFieldType.AcademicCourseTitle, BrowseFieldType.AcademicCourseNumber, BrowseFieldType.AcademicSubject, BrowseFieldType.AcademicCatalogNumber,
                    BrowseFieldType.AcademicComponent, BrowseFieldType.AcademicSession, BrowseFieldType.AcademicCampus, BrowseFieldType.AcademicLocation,
                    BrowseFieldType.AcademicInstructionMode, BrowseFieldType.AcademicActualEnrollment, BrowseFieldType.AcademicProjectedEnrollment, BrowseFieldType.AcademicRequestedCapacity,
                    BrowseFieldType.AcademicRoomType, BrowseFieldType.AcademicRoomFeatures, BrowseFieldType.AcademicSectionStatusCode, BrowseFieldType.AcademicClassNumber,
                    BrowseFieldType.AcademicClassID, BrowseFieldType.AcademicMeetingStartDate, BrowseFieldType.AcademicMeetingEndDate, BrowseFieldType.AcademicMeetingStartTime,
                    BrowseFieldType.AcademicMeetingEndTime, BrowseFieldType.AcademicMeetingDays, BrowseFieldType.AcademicMeetingNumber, BrowseFieldType.AcademicLastChangedDate,
                    BrowseFieldType.AcademicSectionType, BrowseFieldType.AcademicSchedulePrint, BrowseFieldType.AcademicConsent, BrowseFieldType.AcademicGradingBasis,
                    BrowseFieldType.AcademicMinUnits, BrowseFieldType.AcademicMaxUnits, BrowseFieldType.AcademicContactHours, BrowseFieldType.AcademicPrimarySection,
                    BrowseFieldType.AcademicExamCode
                    ' These columns read from the booking detail alone, so RoomOnlyBookingDetail
                    ' is the only table added beyond RoomBookings.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                ' Kept out of the large list above because it needs one more table. A browse with
                ' this field hands Filter three joins in this order: RoomBookings,
                ' RoomOnlyBookingDetail, SectionStatus.
                Case BrowseFieldType.AcademicSectionStatus
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    ' SectionStatus is reached through the booking detail, so
                    ' RoomOnlyBookingDetail comes first.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.SectionStatus))
                ' Four joins in all, in this order: RoomBookings, RoomOnlyBookingDetail, Course,
                ' CourseDepartment. Here Course is reached from the booking detail. The
                ' CampusCourseDatesID and domain cases near the end add Course with no
                ' RoomOnlyBookingDetail in front of it.
                Case BrowseFieldType.AcademicCourseDepartment
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Course))
                    ' Department is reached through Course, so Course is added before
                    ' CourseDepartment.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CourseDepartment))
                ' Same first three tables as the course department case, with only the last join
                ' different. A browse showing both department and career therefore requests
                ' RoomOnlyBookingDetail and Course once for each of the two fields.
                Case BrowseFieldType.AcademicCourseCareer
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Course))
                    ' Career is reached through Course, so Course is added before CourseCareer.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CourseCareer))
                ' Three tables beyond RoomBookings: the booking detail, then MeetingPattern, then
                ' its detail row, each after the table it hangs from.
                Case BrowseFieldType.AcademicMeetingPattern
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.MeetingPattern))
                    ' MeetingPatternDetail follows MeetingPattern in the chain.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.MeetingPatternDetail))
                Case BrowseFieldType.AcademicBookingStatusType
                    ' Booking status type comes through AcademicBooking rather than
                    ' RoomOnlyBookingDetail, unlike the section, course and instructor columns.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicBooking))
                    ' AcademicBookingStatus here names the join table, not the
                    ' AcademicBookingStatus field type. That field type sits in the large list
                    ' near the top and needs only RoomOnlyBookingDetail.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicBookingStatus))
                ' The academic room name needs one table on top of RoomBookings, and AcademicRoom
                ' is added with nothing in front of it. The academic term case, by contrast, puts
                ' CourseDates and AcademicBooking before AcademicRoom.
                Case BrowseFieldType.AcademicRoomName
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicRoom))
                ' Both columns take the same three-table chain: AcademicBooking, then
                ' AcademicBuilding, then AcademicArea. The area is reached through the building
                ' here. The academic term case adds AcademicArea after AcademicRoom, with no
                ' AcademicBuilding.
                Case BrowseFieldType.AcademicAreaName, BrowseFieldType.AcademicAreaCode
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicBooking))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicBuilding))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicArea))
                ' The building name stops one table short of the area chain above: RoomBookings,
                ' AcademicBooking, AcademicBuilding.
                Case BrowseFieldType.AcademicBuildingName
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicBooking))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicBuilding))
                ' Instructor is reached from the booking detail, so the booking detail goes first.
                ' The instructor ID and email cases below add the identical pair.
                Case BrowseFieldType.AcademicInstructorName
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Instructor))
                Case BrowseFieldType.AcademicInstructorDepartment, BrowseFieldType.AcademicInstructorDepartmentCode
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Instructor))
                    ' Instructor department needs Instructor in front of it. Both the department
                    ' name and the department code columns use this chain.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.InstructorDepartment))
                Case BrowseFieldType.AcademicInstructorID
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    ' Same two tables as the instructor name column.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Instructor))
                Case BrowseFieldType.AcademicInstructorEmail
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    ' Same two tables as the instructor name column.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Instructor))
                ' Ten term columns share one chain of five tables after RoomBookings: CourseDates,
                ' AcademicBooking, AcademicRoom, AcademicArea, Term. It is the only chain that
                ' starts at CourseDates and goes on through the academic room and area.
                Case BrowseFieldType.AcademicTermName, BrowseFieldType.AcademicTermCode, BrowseFieldType.AcademicTermStartDate, BrowseFieldType.AcademicTermEndDate,
                    BrowseFieldType.AcademicTermDescription, BrowseFieldType.AcademicTermType, BrowseFieldType.AcademicTermYear, BrowseFieldType.AcademicTermIsActive,
                    BrowseFieldType.AcademicTermSortOrder, BrowseFieldType.AcademicTermID
                    ' CourseDates comes first because Term sits at the far end of this chain, and
                    ' each link must precede the one reached through it. CampusTermDescription
                    ' below adds Term alone, so the two cases give Filter different lists that
                    ' both end in Term.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CourseDates))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicBooking))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicRoom))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicArea))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Term))
                ' Period is read through the booking detail, giving three joins: RoomBookings,
                ' RoomOnlyBookingDetail, AcademicPeriod.
                Case BrowseFieldType.AcademicPeriod
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicPeriod))
                ' Seventeen course date and day-of-week columns, each needing only CourseDates
                ' beyond RoomBookings. The preference flag, the course dates ID and the booking
                ' columns further down build on CourseDates with more tables.
                Case BrowseFieldType.CampusStartDate, BrowseFieldType.CampusEndDate, BrowseFieldType.CampusStartTime, BrowseFieldType.CampusEndTime,
                    BrowseFieldType.CampusDayNames, BrowseFieldType.CampusDays_DN, BrowseFieldType.CampusMonday_DN, BrowseFieldType.CampusTuesday_DN,
                    BrowseFieldType.CampusWednesday_DN, BrowseFieldType.CampusThursday_DN, BrowseFieldType.CampusFriday_DN, BrowseFieldType.CampusSaturday_DN,
                    BrowseFieldType.CourseDayOfWeek, BrowseFieldType.AcademicDaysInDateRange, BrowseFieldType.CampusCourseDatesIgnoreExcludedDates, BrowseFieldType.CampusRequirementRoom,
                    BrowseFieldType.CampusRequirementNotes
                    ' Course dates columns read tblCampusCourseDates, which hangs off the course.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CourseDates))
                ' The preference check is a second table that follows CourseDates. This field
                ' therefore joins RoomBookings, CourseDates and CourseDatesPreferencesExist, in
                ' that order.
                Case BrowseFieldType.CampusCourseDatesPreferencesExist
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CourseDates))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CourseDatesPreferencesExist))
                ' Term is added straight after RoomBookings, with none of the
                ' CourseDates-to-AcademicArea chain that the academic term columns use.
                Case BrowseFieldType.CampusTermDescription
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Term))
                ' Both subject columns share a single Subject join beyond RoomBookings. The domain
                ' case near the end instead reaches Subject through Course.
                Case BrowseFieldType.CampusSubject_DN, BrowseFieldType.CampusSubject
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Subject))
                ' The unit case adds Subject and then CourseSubject. Without Subject,
                ' CourseSubject would have no table in front of it in this field's own list.
                Case BrowseFieldType.CampusUnit_DN
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Subject))
                    ' The unit is reached through the subject's unit row.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CourseSubject))
                Case BrowseFieldType.BookingID, BrowseFieldType.CancelReasonText, BrowseFieldType.CancelBy
                    ' Booking columns: the bookings of the course dates.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CourseDates))
                    ' Booking follows CourseDates. SetupType and CancelReason below repeat this
                    ' pair and then add their own lookup table.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Booking))
                ' BookingSetupType is the third link after CourseDates and Booking. SetupStyle
                ' further down takes a different path, reaching the SetupType table from
                ' Reservation.
                Case BrowseFieldType.SetupType
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CourseDates))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Booking))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.BookingSetupType))
                ' CancelReasonText, in the case above, needs only Booking. This CancelReason field
                ' adds BookingCancelReason after Booking as well, for four joins counting
                ' RoomBookings.
                Case BrowseFieldType.CancelReason
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CourseDates))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Booking))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.BookingCancelReason))
                ' The reservation event name joins Reservation directly after RoomBookings. It has
                ' none of the RoomOnlyBookingDetail and Occupancy links that the reservation cases
                ' further down put in front of Reservation.
                Case BrowseFieldType.ReservationEventName
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                ' Like the event name case, Reservation comes straight after RoomBookings,
                ' followed by ReservationGroup. The Group table used by the GroupName cases is a
                ' separate join.
                Case BrowseFieldType.BFGroup
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.ReservationGroup))
                ' Twenty reservation, date and audit columns share the base of
                ' RoomOnlyBookingDetail, Occupancy and Reservation, with nothing after it.
                Case BrowseFieldType.ReservationCreationDate, BrowseFieldType.SecurityStartDate, BrowseFieldType.SecurityEndDate, BrowseFieldType.SecurityStartTime,
                    BrowseFieldType.SecurityEndTime, BrowseFieldType.RoomStartDate, BrowseFieldType.RoomEndDate, BrowseFieldType.RoomStartTime,
                    BrowseFieldType.RoomEndTime, BrowseFieldType.RateStartDate, BrowseFieldType.RateEndDate, BrowseFieldType.CreatedDate,
                    BrowseFieldType.EmployeeCount, BrowseFieldType.EmployeeCountAudit, BrowseFieldType.RealQuantityAudit, BrowseFieldType.BedQuantity,
                    BrowseFieldType.BedQuantityAudit, BrowseFieldType.GuaranteedBedQuantityAudit, BrowseFieldType.OrigEmployeeID, BrowseFieldType.AcademicReservationID
                    ' From here on the cases keep one order: RoomOnlyBookingDetail, then
                    ' Occupancy, then Reservation, then the tables reached from the reservation.
                    ' Each table comes after the one it is reached through, for example Group
                    ' before Contact before ContactDetail. A new case lists its tables in the same
                    ' order.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                ' The base chain plus ApprovalStatus: five joins in all, counting RoomBookings.
                Case BrowseFieldType.ApprovalStatus
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.ApprovalStatus))
                ' Thirty-one booking, occupancy and combo columns. They add exactly the three
                ' tables of the audit list above, in the same order, so moving a value between the
                ' two branches would not change its joins.
                Case BrowseFieldType.BookingDate, BrowseFieldType.StartTime, BrowseFieldType.EndTime, BrowseFieldType.ReservationID,
                    BrowseFieldType.BookingDetailID, BrowseFieldType.EventName, BrowseFieldType.QuantityRequested, BrowseFieldType.BeforeSetupTime,
                    BrowseFieldType.AfterTeardownTime, BrowseFieldType.OccupancyTimeRange, BrowseFieldType.RealQuantity, BrowseFieldType.RoomComboNameCount,
                    BrowseFieldType.RoomComboQuantity, BrowseFieldType.ComboQuantity, BrowseFieldType.RoomComboTime, BrowseFieldType.ComboTime,
                    BrowseFieldType.GuaranteedBedQuantity, BrowseFieldType.ComboStartDate, BrowseFieldType.ComboEndDate, BrowseFieldType.ComboStartTime,
                    BrowseFieldType.ComboEndTime, BrowseFieldType.RoomComboName, BrowseFieldType.ComboStartDate_sort, BrowseFieldType.ComboEndDate_sort,
                    BrowseFieldType.ComboStartTime_sort, BrowseFieldType.ComboEndTime_sort, BrowseFieldType.RoomComboName_sort, BrowseFieldType.ComboNameWithoutCount,
                    BrowseFieldType.IsResource, BrowseFieldType.ComboPaidBy, BrowseFieldType.BookingPaidBy
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                ' Setup passes hang from Reservation, so the usual base goes first and
                ' ReservationSetupPasses last. Both the list and the count column take this path.
                Case BrowseFieldType.SetupPasses, BrowseFieldType.SetupPassesCount
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.ReservationSetupPasses))
                ' Both the coordinator and the creating user's role type read the Coordinator
                ' table after the base chain.
                Case BrowseFieldType.Coordinator, BrowseFieldType.CreatedByUserRoleType
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Coordinator))
                ' ReservationStatus is added after the base. The reservation status flag case
                ' further down uses ReservationFlagType instead.
                Case BrowseFieldType.ReservationStatusType
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.ReservationStatus))
                ' Nineteen group columns. Bracketed names such as [GroupEmailAddress] are VB's
                ' escaped identifier form and match the enum member exactly as the unbracketed
                ' spelling would.
                Case BrowseFieldType.GroupName, BrowseFieldType.GroupID, BrowseFieldType.GroupCode, BrowseFieldType.[GroupEmailAddress],
                    BrowseFieldType.GroupPhone, BrowseFieldType.GroupFax, BrowseFieldType.GroupAddress1, BrowseFieldType.GroupAddress2,
                    BrowseFieldType.GroupCity, BrowseFieldType.GroupState, BrowseFieldType.GroupZipCode, BrowseFieldType.GroupCountry,
                    BrowseFieldType.GroupWebSite, BrowseFieldType.GroupIsActive, BrowseFieldType.GroupExternalReference, BrowseFieldType.GroupComments,
                    BrowseFieldType.GroupCreatedDate, BrowseFieldType.OrganizationIsConfidential, BrowseFieldType.GroupNotes
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    ' Group columns add Group after Reservation. The account, department, parent,
                    ' billing address, type and status cases below repeat this chain and add their
                    ' own table after Group.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Group))
                ' Six joins in order: RoomBookings, RoomOnlyBookingDetail, Occupancy, Reservation,
                ' Group, GroupAccount. The AccountNumber case later adds Account straight from
                ' Reservation, not through Group.
                Case BrowseFieldType.GroupAccountNumber
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Group))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.GroupAccount))
                ' GroupDepartment is reached through Group. The plain Department case below
                ' reaches Department straight from Reservation, so the two columns do not share
                ' their last table.
                Case BrowseFieldType.GroupDepartment
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Group))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.GroupDepartment))
                ' Parent name needs Group first and then GroupParent, for six joins counting
                ' RoomBookings.
                Case BrowseFieldType.GroupParentName
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Group))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.GroupParent))
                ' Six contact columns. ContactAddress1 and ContactCity have their own case further
                ' down because they also need ContactDetail.
                Case BrowseFieldType.ContactName, BrowseFieldType.ContactPhone, BrowseFieldType.ContactFax, BrowseFieldType.[ContactEmailAddress],
                    BrowseFieldType.ContactTitle, BrowseFieldType.ContactIsActive
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Group))
                    ' Contact is reached through Group, so every contact column, including
                    ' ContactExternalID, adds Group before Contact.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Contact))
                ' Delivery details hang from Reservation directly, so no Group link is added.
                Case BrowseFieldType.DeliveryDetails
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.ReservationDeliveryDetails))
                ' Billing address is reached through Group, giving five tables after RoomBookings.
                Case BrowseFieldType.GroupBillingAddress
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Group))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.GroupBillingAddress))
                ' Seven joins in all for these two fields: RoomBookings, RoomOnlyBookingDetail,
                ' Occupancy, Reservation, Group, Contact, ContactDetail.
                Case BrowseFieldType.[ContactAddress1], BrowseFieldType.ContactCity
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Group))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Contact))
                    ' Address and city need ContactDetail as well, added after Contact.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.ContactDetail))
                ' The flag and its description share one lookup table after Reservation.
                Case BrowseFieldType.SetupReadyFlag, BrowseFieldType.SetupReadyFlagDescription
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.SetupReadyFlag))
                ' CreatedDateTime uses its own ReservationCreateDateTime join, whereas
                ' CreatedDate, in the audit list above, stops at Reservation.
                Case BrowseFieldType.CreatedDateTime
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.ReservationCreateDateTime))
                ' The source table follows Reservation, for five joins counting RoomBookings.
                Case BrowseFieldType.ReservationSource
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.ReservationSource))
                ' Twenty event type and activity columns, AcademicEventType among them, all end at
                ' EventType after the base chain. The academic one sits with the reservation
                ' columns, not in the academic run at the top.
                Case BrowseFieldType.EventType, BrowseFieldType.ActivityType, BrowseFieldType.ActivityTypeCode, BrowseFieldType.EventTypeCode,
                    BrowseFieldType.EventTypeDescription, BrowseFieldType.EventTypeColor, BrowseFieldType.EventTypeSortOrder, BrowseFieldType.EventTypeIsPublic,
                    BrowseFieldType.EventTypeIsBillable, BrowseFieldType.EventTypeDisplayOnWeb, BrowseFieldType.EventTypeAvailableToWeb, BrowseFieldType.EventTypeRequiresApproval,
                    BrowseFieldType.EventTypeIsDefault, BrowseFieldType.EventTypeIsHidden, BrowseFieldType.EventTypeIsActive, BrowseFieldType.EventTypeIsWebVisible,
                    BrowseFieldType.EventTypeIsPlanning, BrowseFieldType.EventTypeIsPrivate, BrowseFieldType.EventTypeIsExam, BrowseFieldType.AcademicEventType
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.EventType))
                ' BookingStatus and BookingStatusType go from Reservation straight to
                ' BookingStatus, with no EventType join. The next two cases put EventType in
                ' between.
                Case BrowseFieldType.BookingStatus, BrowseFieldType.BookingStatusType
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.BookingStatus))
                ' Six status detail columns. For BookingStatusCode the list is RoomBookings,
                ' RoomOnlyBookingDetail, Occupancy, Reservation, EventType, BookingStatus.
                Case BrowseFieldType.BookingStatusDescription, BrowseFieldType.BookingStatusCode, BrowseFieldType.BookingStatusColor, BrowseFieldType.BookingStatusIsCancel,
                    BrowseFieldType.BookingStatusIsCrossover, BrowseFieldType.BookingStatusIsDefault
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    ' Unlike the BookingStatus and BookingStatusType case, these status columns
                    ' add EventType ahead of BookingStatus.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.EventType))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.BookingStatus))
                ' Seven more status columns with the same five tables after RoomBookings as the
                ' case above, so the two branches produce identical joins.
                Case BrowseFieldType.BookingStatusIsActive, BrowseFieldType.BookingStatusSortOrder, BrowseFieldType.BookingStatusDisplayOnWeb, BrowseFieldType.BookingStatusIsConflict,
                    BrowseFieldType.BookingStatusIsTentative, BrowseFieldType.BookingStatusIsInfo, BrowseFieldType.BookingStatusIsWaitList
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.EventType))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.BookingStatus))
                ' The plain flag column adds BookingFlagType straight after Reservation.
                Case BrowseFieldType.BookingFlag
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.BookingFlagType))
                ' Seven flag detail columns, each ending at BookingFlagType after EventType.
                Case BrowseFieldType.BookingFlagCode, BrowseFieldType.BookingFlagDescription, BrowseFieldType.BookingFlagColor, BrowseFieldType.BookingFlagIsActive,
                    BrowseFieldType.BookingFlagDisplay, BrowseFieldType.BookingFlagSortOrder, BrowseFieldType.BookingFlagEventType
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.EventType))
                    ' The booking flag detail columns add EventType ahead of BookingFlagType,
                    ' which the plain BookingFlag case does not.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.BookingFlagType))
                ' The category follows EventType, which itself follows Reservation. That gives six
                ' joins counting RoomBookings.
                Case BrowseFieldType.EventTypeCategory
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.EventType))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.EventTypeCategory))
                Case BrowseFieldType.[Area]
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    ' Area columns reach Area through TelleraRoomStandard alone, with no Building
                    ' join. Only the time zone cases add Building and Area together.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    ' Area is last here. AreaDescription and AreaManager below repeat this chain
                    ' and append one table each.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Area))
                ' Seven joins: RoomBookings, RoomOnlyBookingDetail, Occupancy, Reservation,
                ' TelleraRoomStandard, Area, AreaDetail.
                Case BrowseFieldType.AreaDescription
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Area))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AreaDetail))
                ' Same chain as AreaDescription, but ending at AreaManager instead of AreaDetail.
                Case BrowseFieldType.AreaManager
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Area))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.AreaManager))
                ' Sixteen room columns stop at TelleraRoomStandard. Every building, floor, area,
                ' region, time zone, config, feature and room user-defined case extends this same
                ' four-table path after RoomBookings.
                Case BrowseFieldType.RoomName, BrowseFieldType.RoomCode, BrowseFieldType.RoomDescription, BrowseFieldType.RoomType,
                    BrowseFieldType.RoomCapacity, BrowseFieldType.RoomMaxOccupancy, BrowseFieldType.RoomSqFt, BrowseFieldType.RoomSetupQuantity,
                    BrowseFieldType.[RoomTeardownHours], BrowseFieldType.RoomRate, BrowseFieldType.RoomIsActive, BrowseFieldType.RoomComments,
                    BrowseFieldType.SetupHours, BrowseFieldType.RoomWebDisplay, BrowseFieldType.UseWaitListFlag, BrowseFieldType.[RoomDefaultSetupType]
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                ' Building columns add five tables after RoomBookings, ending at Building. The
                ' floor, time zone and region cases extend this chain.
                Case BrowseFieldType.[Building], BrowseFieldType.BuildingCode, BrowseFieldType.[Building], BrowseFieldType.BuildingAddress1,
                    BrowseFieldType.BuildingAddress2, BrowseFieldType.BuildingCity, BrowseFieldType.BuildingState, BrowseFieldType.BuildingZipCode,
                    BrowseFieldType.BuildingCountry, BrowseFieldType.BuildingPhone, BrowseFieldType.BuildingWebSite, BrowseFieldType.BuildingNotes,
                    BrowseFieldType.BuildingHours, BrowseFieldType.BuildingContact, BrowseFieldType.BuildingEmail, BrowseFieldType.[Building],
                    BrowseFieldType.BuildingSortOrder, BrowseFieldType.BuildingLatitude, BrowseFieldType.BuildingLongitude, BrowseFieldType.BuildingStatus,
                    BrowseFieldType.BuildingOpenTime, BrowseFieldType.BuildingCloseTime, BrowseFieldType.BuildingCampus, BrowseFieldType.BuildingCampusCode,
                    BrowseFieldType.BuildingIsResidential, BrowseFieldType.BuildingCapacity
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    ' Building columns reach Building through TelleraRoomStandard, so the room join
                    ' comes first.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Building))
                ' ContactExternalID is not in the contact list above, so it has its own branch
                ' with the identical five tables after RoomBookings.
                Case BrowseFieldType.ContactExternalID
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Group))
                    ' Same tables as the contact name columns.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Contact))
                ' Floor columns give seven joins: RoomBookings, RoomOnlyBookingDetail, Occupancy,
                ' Reservation, TelleraRoomStandard, Building, Floor.
                Case BrowseFieldType.[Floor], BrowseFieldType.FloorCode, BrowseFieldType.[Floor], BrowseFieldType.FloorSortOrder,
                    BrowseFieldType.[Floor], BrowseFieldType.RoomFloor, BrowseFieldType.FloorLevel, BrowseFieldType.FloorDisplay
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Building))
                    ' Floor needs Building in front of it, so the floor columns add the full room
                    ' and building chain.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Floor))
                Case BrowseFieldType.TimeZoneAbbreviation, BrowseFieldType.[TimeZoneAbbreviation]
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Building))
                    ' The time zone is reached through Building and then Area, so both time zone
                    ' columns add a seven-table chain: RoomOnlyBookingDetail, Occupancy,
                    ' Reservation, TelleraRoomStandard, Building, Area and TimeZone. The offset and
                    ' daylight saving cases add an eighth table after TimeZone.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Area))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TimeZone))
                Case BrowseFieldType.BuildingRegion
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Building))
                    ' Region comes through BuildingAddress after Building, not through Area as in
                    ' the time zone chain.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.BuildingAddress))
                    ' Region is the seventh table after RoomBookings, reached through
                    ' BuildingAddress.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Region))
                ' Nine joins counting RoomBookings. TimeZoneDetail follows TimeZone, which in turn
                ' needs Area and Building in front of it.
                Case BrowseFieldType.TimeZoneOffset
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Building))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Area))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TimeZone))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TimeZoneDetail))
                ' The same eight tables after RoomBookings as the offset case, ending at
                ' DaylightSaving instead of TimeZoneDetail.
                Case BrowseFieldType.TimeZoneDaylightSaving
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Building))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Area))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TimeZone))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.DaylightSaving))
                ' AreaCode ends at Area with no Building link, like the [Area] case, while the
                ' time zone cases put Building before Area.
                Case BrowseFieldType.AreaCode
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    ' Same tables as the AreaName case.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Area))
                ' SetupStyle reaches the SetupType table from Reservation. The SetupType field
                ' near the top reaches its own table through CourseDates and Booking.
                Case BrowseFieldType.SetupStyle
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.SetupType))
                ' Organization status is read through Group, which is added before OrgStatus.
                Case BrowseFieldType.OrganizationStatusType
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Group))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.OrgStatus))
                ' PaidByLookup hangs from Reservation, for five joins counting RoomBookings.
                Case BrowseFieldType.PaidByAccount
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.PaidByLookup))
                ' Project is reached from Reservation with the usual base in front.
                Case BrowseFieldType.ProjectCode
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Project))
                ' PodiumID starts at Occupancy with no RoomOnlyBookingDetail, then adds
                ' Reservation and ReservationServerXref. That is four joins counting RoomBookings.
                Case BrowseFieldType.PodiumID
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.ReservationServerXref))
                ' Department is reached straight from Reservation, with no Group link, unlike
                ' GroupDepartment.
                Case BrowseFieldType.Department
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Department))
                ' PurgeCategory follows Reservation after the usual base.
                Case BrowseFieldType.PurgeCategory
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.PurgeCategory))
                ' Account is reached from Reservation, not through Group as in the
                ' GroupAccountNumber case.
                Case BrowseFieldType.AccountNumber
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Account))
                ' The status flag uses ReservationFlagType after Reservation.
                ' ReservationStatusType, by contrast, uses ReservationStatus.
                Case BrowseFieldType.ReservationStatusFlag
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.ReservationFlagType))
                ' Both paid-by columns share RoomPaidBy after Reservation. ComboPaidBy and
                ' BookingPaidBy, in the booking list, stop at Reservation.
                Case BrowseFieldType.RoomPaidBy, BrowseFieldType.RoomPaidByLevel
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomPaidBy))
                ' GroupType needs Group in front of it, for six joins counting RoomBookings.
                Case BrowseFieldType.GroupType
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Group))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.GroupType))
                Case BrowseFieldType.UserDefinedField
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    ' The user-defined field join is built apart from the AddTable call so that
                    ' this field's UDFCount and UDFID can be set on it before it reaches Filter.
                    ' Each user-defined field column therefore adds its own join carrying its own
                    ' two values. The tables in front of it are plain joins, the same kind other
                    ' fields add.
                    Dim objUdfJoin As New BrowseTableJoinAcademic(BrowseTableAcademic.UserDefinedFields)
                    ' UDFCount and UDFID are read from this field's members at the moment SetJoins
                    ' runs, so they must already be set before SetJoins is called for the join to
                    ' carry them.
                    objUdfJoin.UDFCount = UDFCount
                    objUdfJoin.UDFID = UDFID
                    ' The join is handed to Filter only after both properties are assigned, so
                    ' Filter receives it already carrying them.
                    Filter.AddTable(objUdfJoin)
                ' Five joins precede the user-defined one, counting RoomBookings.
                ' TelleraRoomStandard is the last of the five.
                Case BrowseFieldType.RoomUserDefinedField
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    ' Room user-defined fields need TelleraRoomStandard in front of them and carry
                    ' UDFCount and UDFID the same way as the reservation user-defined field join.
                    Dim objUdfJoin As New BrowseTableJoinAcademic(BrowseTableAcademic.RoomUserDefinedFields)
                    ' This objUdfJoin is a separate variable from the one in the previous case.
                    ' Each Case block is its own scope in VB, so every user-defined field case can
                    ' declare the same name again.
                    objUdfJoin.UDFCount = UDFCount
                    objUdfJoin.UDFID = UDFID
                    Filter.AddTable(objUdfJoin)
                ' Five joins come before the user-defined one: RoomBookings,
                ' RoomOnlyBookingDetail, Occupancy, Reservation, EventType.
                Case BrowseFieldType.EventTypeUserDefinedField
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.EventType))
                    ' Event type user-defined fields need EventType in front of them and carry
                    ' this field's UDFCount and UDFID.
                    Dim objUdfJoin As New BrowseTableJoinAcademic(BrowseTableAcademic.EventTypeUserDefinedFields)
                    objUdfJoin.UDFCount = UDFCount
                    objUdfJoin.UDFID = UDFID
                    Filter.AddTable(objUdfJoin)
                ' Five joins come before the group user-defined one, ending at Group, the same
                ' path the group columns use.
                Case BrowseFieldType.GroupUserDefinedField
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Group))
                    ' Group user-defined fields need Group in front of them and carry this field's
                    ' UDFCount and UDFID.
                    Dim objUdfJoin As New BrowseTableJoinAcademic(BrowseTableAcademic.GroupUserDefinedFields)
                    objUdfJoin.UDFCount = UDFCount
                    objUdfJoin.UDFID = UDFID
                    Filter.AddTable(objUdfJoin)
                ' Seven joins in all: the six of the contact name case plus the contact
                ' user-defined join carrying UDFCount and UDFID.
                Case BrowseFieldType.ContactUserDefinedField
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Group))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Contact))
                    ' Contact user-defined fields need both Group and Contact in front of them,
                    ' matching the contact column cases, and carry this field's UDFCount and
                    ' UDFID.
                    Dim objUdfJoin As New BrowseTableJoinAcademic(BrowseTableAcademic.ContactUserDefinedFields)
                    objUdfJoin.UDFCount = UDFCount
                    objUdfJoin.UDFID = UDFID
                    Filter.AddTable(objUdfJoin)
                Case BrowseFieldType.AcademicUserDefinedField
                    ' Academic user-defined fields add no chain of their own. They rely only on
                    ' the RoomBookings join added above for every field.
                    Dim objUdfJoin As New BrowseTableJoinAcademic(BrowseTableAcademic.AcademicUserDefinedFields)
                    ' As in the other user-defined cases, both values are set before AddTable, so
                    ' this field ends up with two joins: RoomBookings and
                    ' AcademicUserDefinedFields.
                    objUdfJoin.UDFCount = UDFCount
                    objUdfJoin.UDFID = UDFID
                    Filter.AddTable(objUdfJoin)
                ' CreatedBy is its own lookup after Reservation. CreatedDate and CreatedDateTime
                ' use different tables.
                Case BrowseFieldType.CreatedByFullName
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CreatedBy))
                ' StatusChangeBy is a separate lookup from CreatedBy, also added after
                ' Reservation.
                Case BrowseFieldType.StatusChangeByFullName
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.StatusChangeBy))
                ' ReservationType follows Reservation after the usual base.
                Case BrowseFieldType.ReservationType
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.ReservationType))
                Case BrowseFieldType.InvoiceNumber, BrowseFieldType.InvoiceDate, BrowseFieldType.InvoiceAmount, BrowseFieldType.InvoiceBalance,
                    BrowseFieldType.InvoiceDueDate, BrowseFieldType.InvoiceTerms, BrowseFieldType.InvoiceComments, BrowseFieldType.InvoicePostedDate
                    ' Invoice columns start at Occupancy and add neither RoomOnlyBookingDetail nor
                    ' Reservation.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    ' Invoice follows Occupancy directly. InvoiceStatus below repeats the pair and
                    ' adds its status table.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Invoice))
                ' Four joins counting RoomBookings: RoomBookings, Occupancy, Invoice,
                ' InvoiceStatus.
                Case BrowseFieldType.InvoiceStatus
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Invoice))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.InvoiceStatus))
                Case BrowseFieldType.ScheduleType, BrowseFieldType.ScheduleInterval, BrowseFieldType.ScheduleStartDate, BrowseFieldType.ScheduleEndDate,
                    BrowseFieldType.ScheduleDays, BrowseFieldType.ScheduleCount
                    ' Schedule columns start at Occupancy and add neither RoomOnlyBookingDetail
                    ' nor Reservation.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    ' Three joins counting RoomBookings. ReservationSchedule follows Occupancy
                    ' with no Reservation in front of it in this field's list.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.ReservationSchedule))
                Case BrowseFieldType.MondayEnd, BrowseFieldType.TuesdayEnd, BrowseFieldType.WednesdayEnd, BrowseFieldType.ThursdayEnd,
                    BrowseFieldType.FridayEnd, BrowseFieldType.SaturdayEnd, BrowseFieldType.SundayEnd
                    ' Scheduling hours columns start at Occupancy and add neither
                    ' RoomOnlyBookingDetail nor Reservation.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomSchedulingHours))
                ' Seven catering columns, all ending at CateringSelection after the base chain.
                Case BrowseFieldType.CateringMenu, BrowseFieldType.CateringMenuItem, BrowseFieldType.CateringQuantity, BrowseFieldType.CateringRate,
                    BrowseFieldType.CateringExtendedPrice, BrowseFieldType.CateringComments, BrowseFieldType.CateringServiceTime
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CateringSelection))
                ' Eight booking standard detail columns stop at BookingStandardDetail. The
                ' extended description needs one more table, so it has its own case next.
                Case BrowseFieldType.BSDName, BrowseFieldType.BSDQuantity, BrowseFieldType.BSDRate, BrowseFieldType.BSDExtendedPrice,
                    BrowseFieldType.BSDStartTime, BrowseFieldType.BSDEndTime, BrowseFieldType.BSDDeposit, BrowseFieldType.BSDAmountAfterDiscount
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.BookingStandardDetail))
                Case BrowseFieldType.BSDExtDescription
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.BookingStandardDetail))
                    ' BSDInfo is reached through BookingStandardDetail, so that table is added
                    ' first.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.BSDInfo))
                ' Six equipment columns read EquipmentAcademic after Reservation.
                Case BrowseFieldType.EquipmentName, BrowseFieldType.EquipmentQuantity, BrowseFieldType.EquipmentRate, BrowseFieldType.EquipmentExtendedPrice,
                    BrowseFieldType.EquipmentComments, BrowseFieldType.EquipmentDeposit
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.EquipmentAcademic))
                ' Six meal columns end at MealOrder after the base chain.
                Case BrowseFieldType.MealName, BrowseFieldType.MealCount, BrowseFieldType.MealGuaranteeCount, BrowseFieldType.MealTime,
                    BrowseFieldType.MealRate, BrowseFieldType.MealComments
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.MealOrder))
                ' Six configuration columns, seven joins in all, ending at RoomConfigOptions.
                Case BrowseFieldType.ConfigOptions, BrowseFieldType.ConfigCode, BrowseFieldType.ConfigMinCapacity, BrowseFieldType.ConfigMaxCapacity,
                    BrowseFieldType.ConfigSetupHours, BrowseFieldType.ConfigTeardownHours
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    ' Config options are reached through the room, so TelleraRoomStandard precedes
                    ' RoomConfigOptions.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomConfigOptions))
                ' Eight feature columns end at RoomFeature after the room join. FeatureCategory,
                ' in the next case, adds one table after RoomFeature.
                Case BrowseFieldType.FeatureName, BrowseFieldType.FeatureCode, BrowseFieldType.FeatureQuantity, BrowseFieldType.FeatureDescription,
                    BrowseFieldType.FeatureComments, BrowseFieldType.FeatureIsPortable, BrowseFieldType.FeatureIsDefault, BrowseFieldType.FeatureSortOrder
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomFeature))
                Case BrowseFieldType.FeatureCategory
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomOnlyBookingDetail))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Occupancy))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Reservation))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.TelleraRoomStandard))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.RoomFeature))
                    ' Feature category is reached through RoomFeature, which in turn follows
                    ' TelleraRoomStandard.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.FeatureCategory))
                ' Course date columns hang off the course.
                Case BrowseFieldType.[CampusCourseDatesID]
                    ' Course goes directly after RoomBookings here, followed by CourseDates, so
                    ' this field joins three tables. The course date columns near the top add
                    ' CourseDates without Course.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Course))
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.CourseDates))
                Case BrowseFieldType.[TermDomainID], BrowseFieldType.[CampusTermDomainTermID]
                    ' The domain is reached through the course's subject, and the domain term
                    ' through the domain and the course's term.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Course))
                    ' Subject comes after Course here, unlike the CampusSubject case, which adds
                    ' Subject straight after RoomBookings.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Subject))
                    ' SubjectDomain sits between Subject and Domain and must be added after
                    ' Subject.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.SubjectDomain))
                    ' Both domain fields get the same five joins counting RoomBookings:
                    ' RoomBookings, Course, Subject, SubjectDomain, Domain.
                    Filter.AddTable(New BrowseTableJoinAcademic(BrowseTableAcademic.Domain))
            End Select
        End If

    End Sub
End Class
