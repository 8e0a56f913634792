' Builds the SQL text for a reservation browse query: one FROM fragment and one join fragment for
' each BrowseTableReservation value. Each instance holds one table choice in the integer
' BrowseTable. GetSQL turns that choice, the join type, the UDF counter and the UDF type into a
' string. Fragments refer to aliases that other fragments create, so the caller must emit Booking
' first and put every join after the joins it names: Reservation before ContactParent, Room before
' Building, Building before TimeZone, ServiceOrder before ServiceOrderDetail. ExplodeComboRooms is
' shared, so setting it changes the Room join for every instance at once.
Imports System.Linq
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants

''' <summary>
''' BrowseTable, TableJoinType, ParentType, UDFCount and UDFID are not declared here. They come from
''' the base join or the imported modules and must be set before GetSQL is called.
''' </summary>
Public Class BrowseTableJoinReservation
    Inherits BrowseTableJoin

    ''' <summary>
    ''' Turns the stored integer back into the enum, so GetSQL can select on named tables while the
    ''' base keeps a plain integer.
    ''' </summary>
    Public ReadOnly Property Table() As BrowseTableReservation
        Get
            ' The integer is cast straight to the enum. A value with no matching member falls to
            ' Case Else in GetSQL and yields an empty fragment.
            Return CType(BrowseTable, BrowseTableReservation)
        End Get
    End Property

    ''' <summary>
    ''' Determines if combo rooms should exploded or returned as a single record
    ''' </summary>
    Public Shared Property ExplodeComboRooms() As Boolean

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This is an overloaded constructor which is passed the Table of the Join
    ''' </summary>
    ''' <param name="intBrowseTable">This parameter passes the table name that the
    ''' joined table is joined to</param>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal intBrowseTable As BrowseTableReservation)
        ' Stores the enum as its integer value. This constructor leaves ParentType at whatever the
        ' base sets.
        BrowseTable = CType(intBrowseTable, Integer)
    End Sub

    ''' <summary>
    ''' Use this overload when the caller also needs ParentType recorded on the join, for example to
    ''' pick which parent a UDF or attachment belongs to.
    ''' </summary>
    Public Sub New(ByVal intBrowseTable As BrowseTableReservation, ByVal intType As ParentType)
        BrowseTable = CType(intBrowseTable, Integer)
        ' Only ParentType is set here. TableJoinType, UDFCount and UDFID must still be assigned
        ' separately before the UDF and WebUser cases can return anything.
        ParentType = intType
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This method returns the SQL statement for the join
    ''' </summary>
    ''' <returns>String representing the SQL statement for the join</returns>
    ''' <remarks>NO CRUD is performed on this SQL, it is for reads only.
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Overrides Function GetSQL(ByVal userID As Integer) As String
        ' Every branch below assigns strReturn, so the function never returns Nothing.
        Dim strReturn As String

        ' Each fragment begins and usually ends with a space, so fragments can be joined end to
        ' end. Several attachment and drawing fragments end without a trailing space.
        Select Case Table
            ' IIf is an ordinary function that evaluates both arguments. Variables.TELLERAUser
            ' must therefore be set even when a non-zero userID is passed.
            Case BrowseTableReservation.Booking
                ' This is the only fragment that opens the FROM clause, so it must come before
                ' every join. The INNER JOIN on tblUserRoom keeps only bookings in rooms linked to
                ' the user. A userID of 0 means the current TELLERA user's ID is used instead.
                strReturn = " FROM tblBooking" &
                            " INNER JOIN tblUserRoom ON tblBooking.RoomID = tblUserRoom.RoomID" &
                            " AND tblUserRoom.UserID = " & IIf(userID = 0, Variables.TELLERAUser.[ID], userID) & " "
            ' Needs the Room join first, because it reads tblRoom.BuildingID.
            Case BrowseTableReservation.Building
                strReturn = " INNER JOIN tblBuilding ON tblRoom.BuildingID = tblBuilding.ID "
            ' Keys off the booking's room. A room that belongs to several building-type book views
            ' repeats the booking once per view, and a room in none drops the booking. The enum
            ' value is concatenated as its number.
            Case BrowseTableReservation.BuildingBookView
                strReturn = " INNER JOIN tblBookViewRoom" &
                            " ON tblBooking.RoomID = tblBookViewRoom.RoomID" &
                            " INNER JOIN tblBookView AS tblView" &
                            " ON tblBookViewRoom.BookViewID = tblView.ID" &
                            " AND tblView.ViewType = " & BookViewType.Building & " "
            ' Area views match tblBookViewRoom.RoomID against the room's building ID, not the room
            ' ID. So this needs the Room join, and the aliases keep it apart from the
            ' BuildingBookView join.
            Case BrowseTableReservation.AreaBookView
                strReturn = " INNER JOIN tblBookViewRoom AS tblAreaBuilding" &
                            " ON tblRoom.BuildingID = tblAreaBuilding.RoomID" &
                            " INNER JOIN tblBookView AS tblArea" &
                            " ON tblAreaBuilding.BookViewID = tblArea.ID" &
                            " AND tblArea.ViewType = " & BookViewType.Area & " "
            ' Needs the ServiceOrder join. The Resource join also reads tblCategory, so this must
            ' come before Resource.
            Case BrowseTableReservation.CategoryParent
                strReturn = " INNER JOIN tblCategory ON tblServiceOrder.CategoryID = tblCategory.ID "
            Case BrowseTableReservation.CategoryServeParent
                strReturn = " INNER JOIN tblCategoryServe ON tblServiceOrder.ServeTypeID = tblCategoryServe.ID "
            ' LEFT keeps service orders whose StateID has no matching state, with null state
            ' columns. An INNER join would drop them.
            Case BrowseTableReservation.CategoryState
                strReturn = " LEFT JOIN tblCategoryState ON tblServiceOrder.StateID = tblCategoryState.ID "
            ' INNER drops reservations without a matching contact. AlternateContactParent and
            ' BillToContact alias tblContact so all three can appear in one query.
            Case BrowseTableReservation.ContactParent
                strReturn = " INNER JOIN tblContact ON tblReservation.ContactID = tblContact.ID "
            Case BrowseTableReservation.AlternateContactParent
                strReturn = " INNER JOIN tblContact AS tblAltContact ON tblReservation.AltContactID = tblAltContact.ID "
            ' The two event type joins use different aliases, so the reservation's and the
            ' booking's event types can both be shown.
            Case BrowseTableReservation.EventTypeReservationParent
                strReturn = " INNER JOIN tblEventType AS tblEventTypeReservation ON tblReservation.EventTypeID = tblEventTypeReservation.ID "
            Case BrowseTableReservation.EventTypeBookingParent
                strReturn = " INNER JOIN tblEventType AS tblEventTypeBooking ON tblBooking.EventTypeID = tblEventTypeBooking.ID "
            ' Required before GroupTypeParent, GroupSalesperson, GroupWebUser and UDFGroup, which
            ' all read tblGroup.
            Case BrowseTableReservation.GroupParent
                strReturn = " INNER JOIN tblGroup ON tblReservation.GroupID = tblGroup.ID "
            Case BrowseTableReservation.ReservationGroup
                ' The tblReservationGroup alias lets the reservation's group sit beside the plain
                ' tblGroup join.
                strReturn = " INNER JOIN tblGroup AS tblReservationGroup ON tblReservation.GroupID = tblReservationGroup.ID "
            Case BrowseTableReservation.GroupTypeParent
                strReturn = " INNER JOIN tblGroupType ON tblGroup.GroupTypeID = tblGroupType.ID "
            Case BrowseTableReservation.GroupSalesperson
                ' This needs the group join, and its alias is the one the reservation salesperson
                ' join uses.
                strReturn = " INNER JOIN tblUser AS tblSalesPerson ON tblGroup.SalesRepID = tblSalesPerson.ID "
            Case BrowseTableReservation.GroupWebUser
                ' This needs the group join. A group with several web users repeats once per web
                ' user, and a group with none is dropped.
                strReturn = " INNER JOIN tblWebUserGroup ON tblGroup.ID = tblWebUserGroup.GroupID INNER JOIN sWebUser AS GroupWebUser ON tblWebUserGroup.WebUserID = GroupWebUser.WebUserID "
            ' Needs the Booking fragment. Every reservation-level join that follows reads
            ' tblReservation.
            Case BrowseTableReservation.Reservation
                strReturn = " INNER JOIN tblReservation ON tblBooking.ReservationID = tblReservation.ID "
            ' LEFT keeps detail lines with no resource. Its ON clause also needs
            ' tblResource.CategoryID to equal tblCategory.ID, so CategoryParent and
            ' ServiceOrderDetail must already be joined. ResourceAccount and ResourceGrouping then
            ' depend on this join.
            Case BrowseTableReservation.Resource
                strReturn = " LEFT JOIN tblResource ON tblServiceOrderDetail.ResourceID = tblResource.ID AND tblResource.CategoryID = tblCategory.ID "
            ' Needs ServiceOrderDetail. A detail line with several items repeats once per item,
            ' and ResourceItem depends on this join.
            Case BrowseTableReservation.ServiceOrderItem
                strReturn = " INNER JOIN tblServiceOrderDetailItem ON tblServiceOrderDetail.ID = tblServiceOrderDetailItem.ServiceOrderDetailID "
            Case BrowseTableReservation.ResourceItem
                strReturn = " INNER JOIN tblResourceItem ON tblServiceOrderDetailItem.ResourceItemID = tblResourceItem.ID "
            ' LEFT joins keep resources with no account or grouping. The aliases let the same
            ' tables also serve rooms.
            Case BrowseTableReservation.ResourceAccount
                strReturn = " LEFT JOIN tblAccount AS tblResourceAccount ON tblResource.AccountID = tblResourceAccount.ID "
            Case BrowseTableReservation.ResourceGrouping
                strReturn = " LEFT JOIN tblCategoryGroup AS tblResourceGrouping ON tblResource.GroupingID = tblResourceGrouping.ID "
            Case BrowseTableReservation.Room
                ' When true, each tblRoomDef row of the booked room yields its own record, and a
                ' room with no tblRoomDef row drops the booking. When false, one booked room gives
                ' one record.
                If ExplodeComboRooms Then
                    strReturn = " INNER JOIN tblRoom ON tblBooking.RoomID = tblRoom.ID"
                    strReturn += " INNER JOIN tblRoomDef ON tblRoom.ID = tblRoomDef.RoomID "
                Else
                    strReturn = " INNER JOIN tblRoom ON tblBooking.RoomID = tblRoom.ID "
                End If
            ' LEFT keeps rooms with no account. The alias keeps it apart from the resource account
            ' join.
            Case BrowseTableReservation.RoomAccount
                strReturn = " LEFT JOIN tblAccount AS tblRoomAccount ON tblRoom.AccountID = tblRoomAccount.ID "
            ' Joins through the link table, so a room with three features yields three rows, and a
            ' room with no features is dropped.
            Case BrowseTableReservation.RoomFeature
                strReturn = " INNER JOIN tblRoomFeature ON tblRoom.ID = tblRoomFeature.RoomID "
                strReturn += " INNER JOIN tblFeature ON tblRoomFeature.FeatureID = tblFeature.ID "
            Case BrowseTableReservation.RoomDefaultSetupType
                strReturn = " INNER JOIN tblSetupType AS tblRoomDefaultSetupType ON tblRoom.DefaultSetupTypeID = tblRoomDefaultSetupType.ID "
            ' Joins tblRoomDef without an alias, the same table and alias the exploded Room join
            ' adds.
            Case BrowseTableReservation.RoomDefSplit
                strReturn = " INNER JOIN tblRoomDef ON tblRoom.ID = tblRoomDef.RoomID "
            ' A booking with several service orders repeats once per order. A booking with none is
            ' dropped, because the join is INNER.
            Case BrowseTableReservation.ServiceOrder
                strReturn = " INNER JOIN tblServiceOrder ON tblBooking.ID = tblServiceOrder.BookingID "
            Case BrowseTableReservation.ServiceOrderDetail
                strReturn = " INNER JOIN tblServiceOrderDetail ON tblServiceOrder.ID = tblServiceOrderDetail.ServiceOrderID "
            Case BrowseTableReservation.StatusReservation
                strReturn = " INNER JOIN tblStatus AS tblStatusReservation ON tblReservation.StatusID = tblStatusReservation.ID "
            Case BrowseTableReservation.StatusBooking
                strReturn = " INNER JOIN tblStatus AS tblStatusBooking ON tblBooking.StatusID = tblStatusBooking.ID "
            Case BrowseTableReservation.CancelReasonBooking
                strReturn = " INNER JOIN tblCancelReason ON tblBooking.CancelReasonID = tblCancelReason.ID "
            ' Needs Building, which in turn needs Room. The join column is TimeZoneID, not ID.
            Case BrowseTableReservation.TimeZone
                strReturn = " INNER JOIN zstblTimeZone ON tblBuilding.TimeZoneID = zstblTimeZone.TimeZoneID "
            Case BrowseTableReservation.UserEventCoordinatorReservation
                strReturn = " INNER JOIN tblUser AS tblEventCoordinator ON tblReservation.EventCoordID = tblEventCoordinator.ID "
            ' Uses the same tblSalesPerson alias as GroupSalesperson, so a query uses one of the
            ' two.
            Case BrowseTableReservation.UserSalesPerson
                strReturn = " INNER JOIN tblUser AS tblSalesPerson ON tblReservation.SalesRepID = tblSalesPerson.ID "
            Case BrowseTableReservation.PaymentType
                strReturn = " INNER JOIN tblPaymentType ON tblReservation.PayTypeID = tblPaymentType.ID "
            Case BrowseTableReservation.TELLERAWebTemplates
                strReturn = " INNER JOIN tblWebTemplate ON tblReservation.WebTemplateID = tblWebTemplate.TemplateID "
            Case BrowseTableReservation.RatePlan
                strReturn = " INNER JOIN tblRatePlan ON tblReservation.RatePlanID = tblRatePlan.ID "
            Case BrowseTableReservation.ReservationSource
                strReturn = " INNER JOIN tblReservationSource ON tblReservation.ReservationSourceID = tblReservationSource.ID "
            Case BrowseTableReservation.SalesCategory
                strReturn = " INNER JOIN tblSalesCategory ON tblReservation.SalesCategoryID = tblSalesCategory.ID "
            ' The tblRoomType alias lets tblCategoryGroup also be joined for resources as
            ' tblResourceGrouping.
            Case BrowseTableReservation.RoomType
                strReturn = " INNER JOIN tblCategoryGroup AS tblRoomType ON tblRoom.GroupingID = tblRoomType.ID "
            Case BrowseTableReservation.SetupTypeBooking
                strReturn = " INNER JOIN tblSetupType ON tblBooking.SetupTypeID = tblSetupType.ID "
            Case BrowseTableReservation.Floor
                strReturn = " INNER JOIN tblFloor ON tblRoom.FloorID = tblFloor.ID "
            ' UDFCount is appended to the alias so that several user-defined field joins can sit
            ' in one query. For example, a UDFCount of 2 gives tblUserDefinedField2.
            Case BrowseTableReservation.UDFReservation
                Select Case TableJoinType
                    ' The INNER form matches every user-defined field row of the reservation,
                    ' whatever its type, and drops reservations that have none.
                    Case JoinType.INNER
                        strReturn = "INNER JOIN tblUserDefinedField AS tblUserDefinedField" & UDFCount & " ON tblReservation.ID = tblUserDefinedField" & UDFCount & ".ParentID AND tblUserDefinedField" & UDFCount & ".ParentTypeID = " & ParentType.Reservation & " "
                    ' The LEFT form puts the UDFTypeID test inside ON. A reservation lacking that
                    ' field is kept with nulls, instead of being removed as a WHERE test would do.
                    Case JoinType.LEFT
                        strReturn = "LEFT JOIN tblUserDefinedField AS tblUserDefinedField" & UDFCount & " ON tblReservation.ID = tblUserDefinedField" & UDFCount & ".ParentID AND tblUserDefinedField" & UDFCount & ".ParentTypeID = " & ParentType.Reservation & " AND tblUserDefinedField" & UDFCount & ".UDFTypeID = " & UDFID & " "
                    ' Any other join type gives an empty fragment, so no UDF join is added. The
                    ' same holds for the service order, group, room and building UDF cases.
                    Case Else
                        strReturn = String.Empty
                End Select
            ' Same pattern as the reservation UDF join, with the SO suffix and keyed to
            ' tblServiceOrder, so the ServiceOrder join must come first.
            Case BrowseTableReservation.ReservationUDFServiceOrder
                Select Case TableJoinType
                    Case JoinType.INNER
                        strReturn = "INNER JOIN tblUserDefinedField AS tblUserDefinedFieldSO" & UDFCount & " ON tblServiceOrder.ID = tblUserDefinedFieldSO" & UDFCount & ".ParentID AND tblUserDefinedFieldSO" & UDFCount & ".ParentTypeID = " & ParentType.ServiceOrder & " "
                    Case JoinType.LEFT
                        strReturn = "LEFT JOIN tblUserDefinedField AS tblUserDefinedFieldSO" & UDFCount & " ON tblServiceOrder.ID = tblUserDefinedFieldSO" & UDFCount & ".ParentID AND tblUserDefinedFieldSO" & UDFCount & ".ParentTypeID = " & ParentType.ServiceOrder & " AND tblUserDefinedFieldSO" & UDFCount & ".UDFTypeID = " & UDFID & " "
                    Case Else
                        strReturn = String.Empty
                End Select
            ' Keyed to tblGroup, so GroupParent must come first.
            Case BrowseTableReservation.UDFGroup
                Select Case TableJoinType
                    Case JoinType.INNER
                        strReturn = "INNER JOIN tblUserDefinedField AS tblUserDefinedFieldGroup" & UDFCount & " ON tblGroup.ID = tblUserDefinedFieldGroup" & UDFCount & ".ParentID AND tblUserDefinedFieldGroup" & UDFCount & ".ParentTypeID = " & ParentType.Group & " "
                    Case JoinType.LEFT
                        strReturn = "LEFT JOIN tblUserDefinedField AS tblUserDefinedFieldGroup" & UDFCount & " ON tblGroup.ID = tblUserDefinedFieldGroup" & UDFCount & ".ParentID AND tblUserDefinedFieldGroup" & UDFCount & ".ParentTypeID = " & ParentType.Group & " AND tblUserDefinedFieldGroup" & UDFCount & ".UDFTypeID = " & UDFID & " "
                    Case Else
                        strReturn = String.Empty
                End Select
            ' Keyed to tblRoom, so the Room join must come first.
            Case BrowseTableReservation.UDFRoom
                Select Case TableJoinType
                    Case JoinType.INNER
                        strReturn = "INNER JOIN tblUserDefinedField AS tblUserDefinedFieldRoom" & UDFCount & " ON tblRoom.ID = tblUserDefinedFieldRoom" & UDFCount & ".ParentID AND tblUserDefinedFieldRoom" & UDFCount & ".ParentTypeID = " & ParentType.Room & " "
                    Case JoinType.LEFT
                        strReturn = "LEFT JOIN tblUserDefinedField AS tblUserDefinedFieldRoom" & UDFCount & " ON tblRoom.ID = tblUserDefinedFieldRoom" & UDFCount & ".ParentID AND tblUserDefinedFieldRoom" & UDFCount & ".ParentTypeID = " & ParentType.Room & " AND tblUserDefinedFieldRoom" & UDFCount & ".UDFTypeID = " & UDFID & " "
                    Case Else
                        strReturn = String.Empty
                End Select
            ' Keyed to tblBuilding, so the Building join must come first.
            Case BrowseTableReservation.UDFBuilding
                Select Case TableJoinType
                    Case JoinType.INNER
                        strReturn = "INNER JOIN tblUserDefinedField AS tblUserDefinedFieldBuilding" & UDFCount & " ON tblBuilding.ID = tblUserDefinedFieldBuilding" & UDFCount & ".ParentID AND tblUserDefinedFieldBuilding" & UDFCount & ".ParentTypeID = " & ParentType.Building & " "
                    Case JoinType.LEFT
                        strReturn = "LEFT JOIN tblUserDefinedField AS tblUserDefinedFieldBuilding" & UDFCount & " ON tblBuilding.ID = tblUserDefinedFieldBuilding" & UDFCount & ".ParentID AND tblUserDefinedFieldBuilding" & UDFCount & ".ParentTypeID = " & ParentType.Building & " AND tblUserDefinedFieldBuilding" & UDFCount & ".UDFTypeID = " & UDFID & " "
                    Case Else
                        strReturn = String.Empty
                End Select
            ' Aliased so the bill-to group and contact can appear beside the reservation's own
            ' group and contact.
            Case BrowseTableReservation.BillToGroup
                strReturn = " INNER JOIN tblGroup AS tblBillToGroup ON tblReservation.BillToGroupID = tblBillToGroup.ID "
            Case BrowseTableReservation.BillToContact
                strReturn = " INNER JOIN tblContact AS tblBillToContact ON tblReservation.BillToContactID = tblBillToContact.ID "
            ' The caller's join type decides whether reservations without a web user are kept,
            ' with LEFT, or dropped, with INNER. Other join types add no join.
            Case BrowseTableReservation.WebUser
                Select Case TableJoinType
                    Case JoinType.INNER
                        strReturn = " INNER JOIN sWebUser ON tblReservation.WebUserID = sWebUser.WebUserID "
                    Case JoinType.LEFT
                        strReturn = " LEFT JOIN sWebUser ON tblReservation.WebUserID = sWebUser.WebUserID "
                    Case Else
                        strReturn = String.Empty
                End Select
            Case BrowseTableReservation.CalendarStyle
                strReturn = " INNER JOIN tblCalendarStyle ON tblReservation.CalendarStyleID = tblCalendarStyle.ID "
            ' Matches attachments owned by reservations through the parent type value.
            ' ReservationAttachmentType reads this alias, so it must follow.
            Case BrowseTableReservation.ReservationAttachment
                strReturn = " INNER JOIN tblAttachment AS tblReservationAttachment ON tblReservation.ID = tblReservationAttachment.ParentID AND tblReservationAttachment.ParentTypeID = " & ParentType.Reservation
            Case BrowseTableReservation.ReservationAttachmentType
                strReturn = " INNER JOIN tblAttachmentType AS tblReservationAttachmentType ON tblReservationAttachment.AttachmentTypeID = tblReservationAttachmentType.ID"
            ' Comments and reminders share tblTickler. The tickler type's Tickler flag separates
            ' them: 0 is a comment and any other value a reminder. A reservation repeats once per
            ' matching row.
            Case BrowseTableReservation.ReservationComment
                strReturn = " INNER JOIN tblTickler AS tblReservationComment ON tblReservation.ID = tblReservationComment.ParentID AND tblReservationComment.ParentTypeID = " & ParentType.Reservation & " INNER JOIN tblTicklerType AS tblReservationCommentType ON tblReservationComment.TicklerTypeID = tblReservationCommentType.ID AND tblReservationCommentType.Tickler = 0 "
            ' The ResponsibleUser join for reservation reminders reads this alias, so it must
            ' follow.
            Case BrowseTableReservation.ReservationReminder
                strReturn = " INNER JOIN tblTickler AS tblReservationReminder ON tblReservation.ID = tblReservationReminder.ParentID AND tblReservationReminder.ParentTypeID = " & ParentType.Reservation & " INNER JOIN tblTicklerType AS tblReservationReminderType ON tblReservationReminder.TicklerTypeID = tblReservationReminderType.ID AND tblReservationReminderType.Tickler <> 0 "
            ' The same as the reservation attachment join, but owned by bookings.
            ' BookingAttachmentType must follow it.
            Case BrowseTableReservation.BookingAttachment
                strReturn = " INNER JOIN tblAttachment AS tblBookingAttachment ON tblBooking.ID = tblBookingAttachment.ParentID AND tblBookingAttachment.ParentTypeID = " & ParentType.Booking
            Case BrowseTableReservation.BookingAttachmentType
                strReturn = " INNER JOIN tblAttachmentType AS tblBookingAttachmentType ON tblBookingAttachment.AttachmentTypeID = tblBookingAttachmentType.ID"
            Case BrowseTableReservation.BookingComment
                strReturn = " INNER JOIN tblTickler AS tblBookingComment ON tblBooking.ID = tblBookingComment.ParentID AND tblBookingComment.ParentTypeID = " & ParentType.Booking & " INNER JOIN tblTicklerType AS tblBookingCommentType ON tblBookingComment.TicklerTypeID = tblBookingCommentType.ID AND tblBookingCommentType.Tickler = 0 "
            ' tblDrawing names its parent type column ParentType, not ParentTypeID as the
            ' attachment and tickler tables do.
            Case BrowseTableReservation.BookingDrawing
                strReturn = " INNER JOIN tblDrawing AS tblBookingDrawing ON tblBooking.ID = tblBookingDrawing.ParentID AND tblBookingDrawing.ParentType = " & ParentType.Booking
            Case BrowseTableReservation.BookingReminder
                strReturn = " INNER JOIN tblTickler AS tblBookingReminder ON tblBooking.ID = tblBookingReminder.ParentID AND tblBookingReminder.ParentTypeID = " & ParentType.Booking & " INNER JOIN tblTicklerType AS tblBookingReminderType ON tblBookingReminder.TicklerTypeID = tblBookingReminderType.ID AND tblBookingReminderType.Tickler <> 0 "
            Case BrowseTableReservation.ServiceOrderComment
                strReturn = " INNER JOIN tblTickler AS tblServiceOrderComment ON tblServiceOrder.ID = tblServiceOrderComment.ParentID AND tblServiceOrderComment.ParentTypeID = " & ParentType.ServiceOrder & " INNER JOIN tblTicklerType AS tblServiceOrderCommentType ON tblServiceOrderComment.TicklerTypeID = tblServiceOrderCommentType.ID AND tblServiceOrderCommentType.Tickler = 0 "
            ' Needs the ServiceOrder join. ServiceOrderReminderResponsibleUser reads this alias.
            Case BrowseTableReservation.ServiceOrderReminder
                strReturn = " INNER JOIN tblTickler AS tblServiceOrderReminder ON tblServiceOrder.ID = tblServiceOrderReminder.ParentID AND tblServiceOrderReminder.ParentTypeID = " & ParentType.ServiceOrder & " INNER JOIN tblTicklerType AS tblServiceOrderReminderType ON tblServiceOrderReminder.TicklerTypeID = tblServiceOrderReminderType.ID AND tblServiceOrderReminderType.Tickler <> 0 "
            ' Each responsible-user join needs its reminder join first. A reminder with no
            ' responsible user is dropped.
            Case BrowseTableReservation.ReservationReminderResponsibleUser
                strReturn = " INNER JOIN tblUser AS tblReservationReminderResponsibleUser ON tblReservationReminder.ResponsibleUserID = tblReservationReminderResponsibleUser.ID "
            Case BrowseTableReservation.BookingReminderResponsibleUser
                strReturn = " INNER JOIN tblUser AS tblBookingReminderResponsibleUser ON tblBookingReminder.ResponsibleUserID = tblBookingReminderResponsibleUser.ID "
            Case BrowseTableReservation.ServiceOrderReminderResponsibleUser
                strReturn = " INNER JOIN tblUser AS tblServiceOrderReminderResponsibleUser ON tblServiceOrderReminder.ResponsibleUserID = tblServiceOrderReminderResponsibleUser.ID "
            ' Restricts the service order's category to those with type code 'ATT'. The alias
            ' keeps this separate from the plain tblCategory join that Resource reads.
            Case BrowseTableReservation.AttendeeCategoryParent
                strReturn = " INNER JOIN tblCategory AS tblAttendeeCategory ON tblServiceOrder.CategoryID = tblAttendeeCategory.ID AND tblAttendeeCategory.ResourceCategoryTypeCode = 'ATT' "
            ' Prefers a billing reference row owned by the reservation's group and falls back to
            ' the GroupID 0 row. For example, with GroupID 12 and reference X, a row (12, X) is
            ' used if one exists, otherwise (0, X). If neither exists, the reservation is dropped.
            Case BrowseTableReservation.ReservationBillingReference
                strReturn = " INNER JOIN tblBillingReference AS tblReservationBillingReference ON tblReservation.BillingReference = tblReservationBillingReference.BillingReference AND tblReservationBillingReference.GroupID = CASE WHEN EXISTS (SELECT BR.BillingReference FROM tblBillingReference AS BR WHERE BR.GroupID = tblReservation.GroupID AND BR.BillingReference = tblReservation.BillingReference) THEN tblReservation.GroupID ELSE 0 END "
            ' Uses the same group-first, GroupID 0 fallback as the billing reference join, applied
            ' to tblPONumber.
            Case BrowseTableReservation.ReservationPONumber
                strReturn = " INNER JOIN tblPONumber AS tblReservationPONumber ON tblReservation.PONumber = tblReservationPONumber.PONumber AND tblReservationPONumber.GroupID = CASE WHEN EXISTS (SELECT PO.PONumber FROM tblPONumber AS PO WHERE PO.GroupID = tblReservation.GroupID AND PO.PONumber = tblReservation.PONumber) THEN tblReservation.GroupID ELSE 0 END "
            ' Values with no case here add nothing to the query.
            Case Else
                strReturn = String.Empty
        End Select
        Return strReturn
    End Function

End Class
