' Builds the SQL FROM and JOIN fragments for browse queries over courses, course dates,
' reservations, bookings, rooms and service orders. GetSQL looks at the table the instance was
' built with, the inherited join type, the user-defined-field counter and id, and the shared
' ExplodeComboRooms switch, and returns one fragment. The Course fragment is the only one that
' starts with FROM. Most other fragments refer to table names or aliases that another fragment
' introduces, so a caller must concatenate them in dependency order, with Course first. Any table
' value or join type without a case yields an empty string.
Imports TELLERA.Common.Constants

''' <summary>
''' Academic variant of a browse join: each instance stands for one joinable table from the
''' BrowseTableAcademic set and renders its own join clause on request.
''' </summary>
Public Class BrowseTableJoinAcademic
	Inherits BrowseTableJoin

#Region " Constructors "
	''' <summary>
	''' Stores the table in the inherited BrowseTable and, unlike the overload below, does not
	''' assign ParentType.
	''' </summary>
	Public Sub New(ByVal intBrowseTable As BrowseTableAcademic)
		BrowseTable = intBrowseTable
	End Sub

	''' <summary>
	''' Also records a parent type, but the values GetSQL embeds in its text come from fixed enum
	''' members such as ParentType.Reservation, not from this stored value.
	''' </summary>
	Public Sub New(ByVal intBrowseTable As BrowseTableAcademic, ByVal intType As ParentType)
		BrowseTable = intBrowseTable
		ParentType = intType
	End Sub
#End Region

#Region " Properties "
	''' <summary>
	''' Typed view of the inherited BrowseTable; this converted value is what GetSQL's Select Case
	''' switches on.
	''' </summary>
	Public ReadOnly Property Table() As BrowseTableAcademic
		Get
			Return CType(BrowseTable, BrowseTableAcademic)
		End Get
	End Property
	''' <summary>
	''' Shared, so setting it changes the BookingRoom fragment for every instance at once; GetSQL
	''' reads it on each call rather than at construction.
	''' </summary>
	Public Shared Property ExplodeComboRooms() As Boolean
#End Region

	''' <summary>
	''' Most fragments carry a leading and trailing space so pieces can be concatenated directly.
	''' userID is used only by the Booking case.
	''' </summary>
	Public Overrides Function GetSQL(ByVal userID As Integer) As String
		Dim strSQL As String
		' Each case picks fixed text. Where a nested select gets a join type other than INNER or
		' LEFT, it returns an empty string, so that table is left out of the query without any
		' error.
		Select Case Table
               ' The self-join on ID restricts the base rows to courses whose Active flag is
               ' non-zero, while keeping tblCampusCourse as the name that every later fragment
               ' refers to.
               Case BrowseTableAcademic.Course
                   strSQL = _
                     " FROM tblCampusCourse " & _
                     "INNER JOIN tblCampusCourse AS ActiveCourses ON tblCampusCourse.ID = ActiveCourses.ID " & _
                     "AND ActiveCourses.Active <> 0 "
			Case BrowseTableAcademic.CourseDates
				' INNER drops courses that have no active date row, and LEFT keeps them with null
				' date columns. Either way, inactive date rows never match because Active <> 0
				' sits in the ON clause.
				Select Case TableJoinType
					Case JoinType.INNER
						strSQL = " INNER JOIN tblCampusCourseDates ON tblCampusCourse.ID = tblCampusCourseDates.CourseID AND tblCampusCourseDates.Active <> 0 "
					Case JoinType.LEFT
						strSQL = " LEFT JOIN tblCampusCourseDates ON tblCampusCourse.ID = tblCampusCourseDates.CourseID AND tblCampusCourseDates.Active <> 0 "
					Case Else
						strSQL = String.Empty
				End Select
			' Left join under its own alias, so it can sit alongside the inner-joined
			' CourseDatesPreferences. Both need tblCampusCourseDates already joined and match only
			' preferences whose ParentType is 0.
			Case BrowseTableAcademic.CourseDatesPreferencesExist
				strSQL = " LEFT JOIN tblCampusPreference AS tblCampusCourseDatesPreferencesExist ON tblCampusCourseDates.ID = tblCampusCourseDatesPreferencesExist.ParentID AND tblCampusCourseDatesPreferencesExist.ParentType = 0 "
			' Inner join, so course dates without any ParentType 0 preference drop out of the
			' result.
			Case BrowseTableAcademic.CourseDatesPreferences
				strSQL = " INNER JOIN tblCampusPreference ON tblCampusCourseDates.ID = tblCampusPreference.ParentID AND tblCampusPreference.ParentType = 0 "
			' Only preferences with PreferenceType 3 match, and their PreferenceValue is then used
			' as a tblFeature ID to fetch the description. Both joins are LEFT, so dates without
			' such a preference keep their row.
			Case BrowseTableAcademic.CourseDatesPreferenceFeature
				strSQL = " LEFT JOIN tblCampusPreference AS tblCampusPreferenceFeature ON tblCampusCourseDates.ID = tblCampusPreferenceFeature.ParentID AND tblCampusPreferenceFeature.ParentType = 0 AND tblCampusPreferenceFeature.PreferenceType = 3 " & _
						 "LEFT JOIN tblFeature AS tblCampusPreferenceFeatureDescription ON tblCampusPreferenceFeature.PreferenceValue = tblCampusPreferenceFeatureDescription.ID "
			' Introduces the alias tblCampusCourseDatesRoom, which the CourseDatesBuilding and
			' CourseDatesRoomType fragments reference, so this fragment must come before them.
			Case BrowseTableAcademic.CourseDatesRoom
				Select Case TableJoinType
					Case JoinType.INNER
						strSQL = " INNER JOIN tblRoom AS tblCampusCourseDatesRoom ON tblCampusCourseDates.RoomID = tblCampusCourseDatesRoom.ID "
					Case JoinType.LEFT
						strSQL = " LEFT JOIN tblRoom AS tblCampusCourseDatesRoom ON tblCampusCourseDates.RoomID = tblCampusCourseDatesRoom.ID "
					Case Else
						strSQL = String.Empty
				End Select
			' Joins through the room alias. With INNER chosen here, a date whose room is missing
			' disappears even if the room join itself was LEFT, because a null BuildingID matches
			' nothing.
			Case BrowseTableAcademic.CourseDatesBuilding
				Select Case TableJoinType
					Case JoinType.INNER
						strSQL = " INNER JOIN tblBuilding AS tblCampusCourseDatesBuilding ON tblCampusCourseDatesRoom.BuildingID = tblCampusCourseDatesBuilding.ID "
					Case JoinType.LEFT
						strSQL = " LEFT JOIN tblBuilding AS tblCampusCourseDatesBuilding ON tblCampusCourseDatesRoom.BuildingID = tblCampusCourseDatesBuilding.ID "
					Case Else
						strSQL = String.Empty
				End Select
			' The alias tblCampusCourseDatesRoomType differs from the tblRoomType alias used by
			' RoomRoomType, so both category-group joins can appear in one query.
			Case BrowseTableAcademic.CourseDatesRoomType
				Select Case TableJoinType
					Case JoinType.INNER
						strSQL = " INNER JOIN tblCategoryGroup AS tblCampusCourseDatesRoomType ON tblCampusCourseDatesRoom.GroupingID = tblCampusCourseDatesRoomType.ID "
					Case JoinType.LEFT
						strSQL = " LEFT JOIN tblCategoryGroup AS tblCampusCourseDatesRoomType ON tblCampusCourseDatesRoom.GroupingID = tblCampusCourseDatesRoomType.ID "
					Case Else
						strSQL = String.Empty
				End Select
			' Final exam room and building are always LEFT joins, so dates without a final exam
			' room stay in the result. The building fragment below depends on this room alias.
			Case BrowseTableAcademic.CourseDatesFinalExamRoom
				strSQL = " LEFT JOIN tblRoom AS tblCampusCourseDatesFinalExamRoom ON tblCampusCourseDates.FinalExamRoomID = tblCampusCourseDatesFinalExamRoom.ID "
			Case BrowseTableAcademic.CourseDatesFinalExamBuilding
				strSQL = " LEFT JOIN tblBuilding AS tblCampusCourseDatesFinalExamBuilding ON tblCampusCourseDatesFinalExamRoom.BuildingID = tblCampusCourseDatesFinalExamBuilding.ID "
			' Starts from tblCampusSubject, so the Subject fragment must already be present, and
			' reaches units through the tblCampusUnitSubject link table.
			Case BrowseTableAcademic.CourseSubject
				strSQL = " LEFT JOIN tblCampusUnitSubject ON tblCampusSubject.ID = tblCampusUnitSubject.SubjectID " & _
							"LEFT JOIN tblCampusUnit ON tblCampusUnitSubject.UnitID = tblCampusUnit.ID "
			' Runs the opposite way from CourseSubject: it needs tblCampusUnit already in the
			' query and joins subjects again under tblUnitSubject so the name does not clash with
			' tblCampusSubject.
			Case BrowseTableAcademic.CourseSubjectUnit
				strSQL = " INNER JOIN tblCampusUnitSubject ON tblCampusUnit.ID = tblCampusUnitSubject.UnitID " & _
							"INNER JOIN tblCampusSubject AS tblUnitSubject ON tblCampusUnitSubject.SubjectID = tblUnitSubject.ID "
			' Both the term and its domain link must be active, and a term linked to several
			' active domains yields one row per domain. The alias CampusDomainTerm keeps this join
			' apart from the tblCampusDomainTerm name used by the Domain fragment.
			Case BrowseTableAcademic.Term
				strSQL = " INNER JOIN tblCampusTerm ON tblCampusCourse.TermID = tblCampusTerm.ID AND tblCampusTerm.Active <> 0 " & _
							"INNER JOIN tblCampusDomainTerm AS CampusDomainTerm ON tblCampusTerm.ID = CampusDomainTerm.TermID AND CampusDomainTerm.Active <> 0 "
			Case BrowseTableAcademic.Instructor
				strSQL = " INNER JOIN tblCampusInstructor ON tblCampusCourse.InstructorID = tblCampusInstructor.ID "
			Case BrowseTableAcademic.Subject
				Select Case TableJoinType
					Case JoinType.INNER
						strSQL = " INNER JOIN tblCampusSubject ON tblCampusCourse.SubjectID = tblCampusSubject.ID "
					Case JoinType.LEFT
						strSQL = " LEFT JOIN tblCampusSubject ON tblCampusCourse.SubjectID = tblCampusSubject.ID "
					Case Else
						strSQL = String.Empty
				End Select
			' Needs tblCampusSubject from the Subject fragment. Together with Domain below, it
			' ties a course to a domain through its subject.
			Case BrowseTableAcademic.SubjectDomain
				strSQL = " INNER JOIN tblCampusDomainSubject ON tblCampusSubject.ID = tblCampusDomainSubject.SubjectID " & _
							"INNER JOIN tblCampusDomain ON tblCampusDomainSubject.DomainID = tblCampusDomain.ID "
			' Matches the domain-term link on both the domain from SubjectDomain and the course's
			' own term. Only domains that list the course's term through an active link survive.
			Case BrowseTableAcademic.Domain
				strSQL = " INNER JOIN tblCampusDomainTerm ON tblCampusDomain.ID = tblCampusDomainTerm.DomainID AND tblCampusCourse.TermID = tblCampusDomainTerm.TermID AND tblCampusDomainTerm.Active <> 0 "
			Case BrowseTableAcademic.CourseType
				Select Case TableJoinType
					Case JoinType.INNER
						strSQL = " INNER JOIN tblCampusCourseType ON tblCampusCourseDates.CourseTypeID = tblCampusCourseType.ID "
					Case JoinType.LEFT
						strSQL = " LEFT JOIN tblCampusCourseType ON tblCampusCourseDates.CourseTypeID = tblCampusCourseType.ID "
					Case Else
						strSQL = String.Empty
				End Select
			' Introduces tblReservation, which the Reservation-prefixed fragments below refer to.
			Case BrowseTableAcademic.Reservation
				strSQL = " INNER JOIN tblReservation ON tblCampusCourse.ReservationID = tblReservation.ID "
			' Restricts bookings to rooms listed in tblUserRoom for one user, and a userID of 0
			' falls back to the global TELLERA user's ID. IIf evaluates both branches, so the
			' global user is read even when a non-zero userID is passed. For example, userID 0
			' with a global user ID of 7 ends the fragment with "tblUserRoom.UserID = 7 ".
			Case BrowseTableAcademic.Booking
				strSQL = " INNER JOIN tblBooking ON tblCampusCourseDates.ID = tblBooking.CourseDatesID INNER JOIN tblUserRoom ON tblBooking.RoomID = tblUserRoom.RoomID AND tblUserRoom.UserID = " & IIf(userID = 0, TELLERA.Common.Globals.Variables.TELLERAUser.ID, userID) & " "
			Case BrowseTableAcademic.Building
				' Uses tblRoom, which the BookingRoom fragment introduces, so that fragment must
				' come first.
				strSQL = " INNER JOIN tblBuilding ON tblRoom.BuildingID = tblBuilding.ID "
			' TriState.False is concatenated as its numeric value 0, so only views with ViewType 0
			' match. tblBooking must already be joined.
			Case BrowseTableAcademic.BuildingView
				strSQL = " INNER JOIN tblBookViewRoom ON tblBooking.RoomID = tblBookViewRoom.RoomID " & _
			  				"INNER JOIN tblBookView AS tblView ON tblBookViewRoom.BookViewID = tblView.ID AND tblView.ViewType = " & TriState.False & " "
			' Uses the same view tables as BuildingView under different aliases and with ViewType
			' 1, so both can appear in one query. Here the room's BuildingID is compared with the
			' view's RoomID column.
			Case BrowseTableAcademic.AreaView
				strSQL = " INNER JOIN tblBookViewRoom AS tblAreaBuilding ON tblRoom.BuildingID = tblAreaBuilding.RoomID " & _
			  				"INNER JOIN tblBookView AS tblArea ON tblAreaBuilding.BookViewID = tblArea.ID AND tblArea.ViewType = " & 1 & " "
			Case BrowseTableAcademic.ServiceOrderResourceCategory
				strSQL = " INNER JOIN tblCategory ON tblServiceOrder.CategoryID = tblCategory.ID "
			Case BrowseTableAcademic.ServiceOrderResourceCategoryServe
				strSQL = " INNER JOIN tblCategoryServe ON tblServiceOrder.ServeTypeID = tblCategoryServe.ID "
			Case BrowseTableAcademic.ServiceOrderResourceCategoryState
				strSQL = " LEFT JOIN tblCategoryState ON tblServiceOrder.StateID = tblCategoryState.ID "
			Case BrowseTableAcademic.ReservationContact
				strSQL = " INNER JOIN tblContact ON tblReservation.ContactID = tblContact.ID "
			Case BrowseTableAcademic.ReservationAlternateContact
				strSQL = " INNER JOIN tblContact AS tblAltContact ON tblReservation.AltContactID = tblAltContact.ID "
			Case BrowseTableAcademic.ReservationEventType
				strSQL = " INNER JOIN tblEventType AS tblEventTypeReservation ON tblReservation.EventTypeID = tblEventTypeReservation.ID "
			Case BrowseTableAcademic.BookingEventType
				strSQL = " INNER JOIN tblEventType AS tblEventTypeBooking ON tblBooking.EventTypeID = tblEventTypeBooking.ID "
			Case BrowseTableAcademic.ReservationGroup
				strSQL = " INNER JOIN tblGroup ON tblReservation.GroupID = tblGroup.ID "
			Case BrowseTableAcademic.ReservationGroupType
				strSQL = " INNER JOIN tblGroupType ON tblGroup.GroupTypeID = tblGroupType.ID "
			' Besides the detail's resource ID, the resource must belong to tblCategory, so the
			' ServiceOrderResourceCategory fragment must be present. A mismatch leaves the
			' resource columns null rather than dropping the row.
			Case BrowseTableAcademic.ServiceOrderResource
				strSQL = " LEFT JOIN tblResource ON tblServiceOrderDetail.ResourceID = tblResource.ID AND tblResource.CategoryID = tblCategory.ID "
			Case BrowseTableAcademic.ServiceOrderResourceItem
				strSQL = " INNER JOIN tblServiceOrderDetailItem ON tblServiceOrderDetail.ID = tblServiceOrderDetailItem.ServiceOrderDetailID "
			Case BrowseTableAcademic.Ol_ResourceItemValue
				strSQL = " INNER JOIN tblResourceItem ON tblServiceOrderDetailItem.ResourceItemID = tblResourceItem.ID "
			Case BrowseTableAcademic.ResourceAccount
				strSQL = " LEFT JOIN tblAccount AS tblResourceAccount ON tblResource.AccountID = tblResourceAccount.ID "
			Case BrowseTableAcademic.ResourceGrouping
				strSQL = " LEFT JOIN tblCategoryGroup AS tblResourceGrouping ON tblResource.GroupingID = tblResourceGrouping.ID "
			Case BrowseTableAcademic.BookingRoom
				' When the shared switch is on, each booking row repeats once per tblRoomDef row
				' of its room, and bookings whose room has no tblRoomDef row drop out. When it is
				' off, there is one row per booking. Because RoomDefSetup joins tblRoomDef under
				' the same name, combining it with this fragment while the switch is on would name
				' that table twice.
				If ExplodeComboRooms Then
					strSQL = " INNER JOIN tblRoom ON tblBooking.RoomID = tblRoom.ID " & _
							"INNER JOIN tblRoomDef ON tblRoom.ID = tblRoomDef.RoomID "
				Else
					strSQL = " INNER JOIN tblRoom ON tblBooking.RoomID = tblRoom.ID "
				End If
			Case BrowseTableAcademic.RoomAccount
				strSQL = " LEFT JOIN tblAccount AS tblRoomAccount ON tblRoom.AccountID = tblRoomAccount.ID "
			Case BrowseTableAcademic.RoomFeature
				strSQL = " INNER JOIN tblRoomFeature ON tblRoom.ID = tblRoomFeature.RoomID INNER JOIN tblFeature ON tblRoomFeature.FeatureID = tblFeature.ID "
			Case BrowseTableAcademic.RoomDefaultSetupType
				strSQL = " INNER JOIN tblSetupType AS tblRoomDefaultSetupType ON tblRoom.DefaultSetupTypeID = tblRoomDefaultSetupType.ID "
			Case BrowseTableAcademic.RoomDefSetup
				strSQL = " INNER JOIN tblRoomDef ON tblRoom.ID = tblRoomDef.RoomID "
			' Introduces tblServiceOrder, which the service-order category, detail,
			' user-defined-field, comment and reminder fragments reference.
			Case BrowseTableAcademic.BookingServiceOrder
				strSQL = " INNER JOIN tblServiceOrder ON tblBooking.ID = tblServiceOrder.BookingID "
			Case BrowseTableAcademic.ServiceOrderDetail
				strSQL = " INNER JOIN tblServiceOrderDetail ON tblServiceOrder.ID = tblServiceOrderDetail.ServiceOrderID "
			Case BrowseTableAcademic.ReservationStatus
				strSQL = " INNER JOIN tblStatus AS tblStatusReservation ON tblReservation.StatusID = tblStatusReservation.ID "
			Case BrowseTableAcademic.BookingStatus
				strSQL = " INNER JOIN tblStatus AS tblStatusBooking ON tblBooking.StatusID = tblStatusBooking.ID "
			Case BrowseTableAcademic.BookingCancelReason
				strSQL = " INNER JOIN tblCancelReason ON tblBooking.CancelReasonID = tblCancelReason.ID "
			Case BrowseTableAcademic.BuildingAlternateTimeZone
				strSQL = " INNER JOIN zstblTimeZone ON tblBuilding.TimeZoneID = zstblTimeZone.TimeZoneID "
			Case BrowseTableAcademic.ReservationEventCoordinator
				strSQL = " INNER JOIN tblUser AS tblEventCoordinator ON tblReservation.EventCoordID = tblEventCoordinator.ID "
			Case BrowseTableAcademic.ReservationSalesperson
				strSQL = " INNER JOIN tblUser AS tblSalesPerson ON tblReservation.SalesRepID = tblSalesPerson.ID "
			Case BrowseTableAcademic.ReservationPayType
				strSQL = " INNER JOIN tblPaymentType ON tblReservation.PayTypeID = tblPaymentType.ID "
			Case BrowseTableAcademic.ReservationTemplate
				strSQL = " INNER JOIN tblWebTemplate ON tblReservation.WebTemplateID = tblWebTemplate.TemplateID "
			Case BrowseTableAcademic.ReservationRatePlan
				strSQL = " INNER JOIN tblRatePlan ON tblReservation.RatePlanID = tblRatePlan.ID "
			Case BrowseTableAcademic.ReservationSource
				strSQL = " INNER JOIN tblReservationSource ON tblReservation.ReservationSourceID = tblReservationSource.ID "
			Case BrowseTableAcademic.ReservationSalesCategory
				strSQL = " INNER JOIN tblSalesCategory ON tblReservation.SalesCategoryID = tblSalesCategory.ID "
			Case BrowseTableAcademic.RoomRoomType
				strSQL = " INNER JOIN tblCategoryGroup AS tblRoomType ON tblRoom.GroupingID = tblRoomType.ID "
			Case BrowseTableAcademic.BookingSetupType
				strSQL = " INNER JOIN tblSetupType ON tblBooking.SetupTypeID = tblSetupType.ID "
			Case BrowseTableAcademic.RoomFloor
				strSQL = " INNER JOIN tblFloor ON tblRoom.FloorID = tblFloor.ID "

               ' The user-defined-field joins share one pattern: UDFCount is appended to the alias
               ' so several fields of the same parent can be joined in one query, and UDFCount 2
               ' gives tblUserDefinedField2. Only the LEFT form also filters on UDFTypeID = UDFID,
               ' and the INNER form matches every field of that parent type.
               Case BrowseTableAcademic.ReservationUserDefinedField
                   Select Case TableJoinType
                       Case JoinType.INNER
                           strSQL = "INNER JOIN tblUserDefinedField AS tblUserDefinedField" & UDFCount & " ON tblReservation.ID = tblUserDefinedField" & UDFCount & ".ParentID AND tblUserDefinedField" & UDFCount & ".ParentTypeID = " & ParentType.Reservation & " "
                       Case JoinType.LEFT
                           ' Putting the UDFTypeID test in the ON clause keeps reservations that
                           ' have no value for that field, with null columns instead of removing
                           ' them.
                           strSQL = "LEFT JOIN tblUserDefinedField AS tblUserDefinedField" & UDFCount & " ON tblReservation.ID = tblUserDefinedField" & UDFCount & ".ParentID AND tblUserDefinedField" & UDFCount & ".ParentTypeID = " & ParentType.Reservation & " AND tblUserDefinedField" & UDFCount & ".UDFTypeID = " & UDFID & " "
                       Case Else
                           strSQL = String.Empty
                   End Select

               ' Same pattern for service orders. The SO alias prefix keeps these names apart from
               ' the reservation fields, and tblServiceOrder must already be joined.
               Case BrowseTableAcademic.ServiceOrderUserDefinedField
                   Select Case TableJoinType
                       Case JoinType.INNER
                           strSQL = "INNER JOIN tblUserDefinedField AS tblUserDefinedFieldSO" & UDFCount & " ON tblServiceOrder.ID = tblUserDefinedFieldSO" & UDFCount & ".ParentID AND tblUserDefinedFieldSO" & UDFCount & ".ParentTypeID = " & ParentType.ServiceOrder & " "
                       Case JoinType.LEFT
                           strSQL = "LEFT JOIN tblUserDefinedField AS tblUserDefinedFieldSO" & UDFCount & " ON tblServiceOrder.ID = tblUserDefinedFieldSO" & UDFCount & ".ParentID AND tblUserDefinedFieldSO" & UDFCount & ".ParentTypeID = " & ParentType.ServiceOrder & " AND tblUserDefinedFieldSO" & UDFCount & ".UDFTypeID = " & UDFID & " "
                       Case Else
                           strSQL = String.Empty
                   End Select
               ' The group, room, building and course variants repeat the pattern against
               ' tblGroup, tblRoom, tblBuilding and tblCampusCourse. Each has its own alias prefix
               ' and parent type value, and each needs its base table already joined.
               Case BrowseTableAcademic.GroupUserDefinedField
                   Select Case TableJoinType
                       Case JoinType.INNER
                           strSQL = "INNER JOIN tblUserDefinedField AS tblUserDefinedFieldGroup" & UDFCount & " ON tblGroup.ID = tblUserDefinedFieldGroup" & UDFCount & ".ParentID AND tblUserDefinedFieldGroup" & UDFCount & ".ParentTypeID = " & ParentType.Group & " "
                       Case JoinType.LEFT
                           strSQL = "LEFT JOIN tblUserDefinedField AS tblUserDefinedFieldGroup" & UDFCount & " ON tblGroup.ID = tblUserDefinedFieldGroup" & UDFCount & ".ParentID AND tblUserDefinedFieldGroup" & UDFCount & ".ParentTypeID = " & ParentType.Group & " AND tblUserDefinedFieldGroup" & UDFCount & ".UDFTypeID = " & UDFID & " "
                       Case Else
                           strSQL = String.Empty
                   End Select
               Case BrowseTableAcademic.RoomUserDefinedField
                   Select Case TableJoinType
                       Case JoinType.INNER
                           strSQL = "INNER JOIN tblUserDefinedField AS tblUserDefinedFieldRoom" & UDFCount & " ON tblRoom.ID = tblUserDefinedFieldRoom" & UDFCount & ".ParentID AND tblUserDefinedFieldRoom" & UDFCount & ".ParentTypeID = " & ParentType.Room & " "
                       Case JoinType.LEFT
                           strSQL = "LEFT JOIN tblUserDefinedField AS tblUserDefinedFieldRoom" & UDFCount & " ON tblRoom.ID = tblUserDefinedFieldRoom" & UDFCount & ".ParentID AND tblUserDefinedFieldRoom" & UDFCount & ".ParentTypeID = " & ParentType.Room & " AND tblUserDefinedFieldRoom" & UDFCount & ".UDFTypeID = " & UDFID & " "
                       Case Else
                           strSQL = String.Empty
                   End Select
			Case BrowseTableAcademic.BuildingUserDefinedField
				Select Case TableJoinType
					Case JoinType.INNER
						strSQL = "INNER JOIN tblUserDefinedField AS tblUserDefinedFieldBuilding" & UDFCount & " ON tblBuilding.ID = tblUserDefinedFieldBuilding" & UDFCount & ".ParentID AND tblUserDefinedFieldBuilding" & UDFCount & ".ParentTypeID = " & ParentType.Building & " "
					Case JoinType.LEFT
						strSQL = "LEFT JOIN tblUserDefinedField AS tblUserDefinedFieldBuilding" & UDFCount & " ON tblBuilding.ID = tblUserDefinedFieldBuilding" & UDFCount & ".ParentID AND tblUserDefinedFieldBuilding" & UDFCount & ".ParentTypeID = " & ParentType.Building & " AND tblUserDefinedFieldBuilding" & UDFCount & ".UDFTypeID = " & UDFID & " "
					Case Else
						strSQL = String.Empty
				End Select
			Case BrowseTableAcademic.CourseUserDefinedField
				Select Case TableJoinType
					Case JoinType.INNER
						strSQL = "INNER JOIN tblUserDefinedField AS tblUserDefinedFieldCourse" & UDFCount & " ON tblCampusCourse.ID = tblUserDefinedFieldCourse" & UDFCount & ".ParentID AND tblUserDefinedFieldCourse" & UDFCount & ".ParentTypeID = " & ParentType.Course & " "
					Case JoinType.LEFT
						strSQL = "LEFT JOIN tblUserDefinedField AS tblUserDefinedFieldCourse" & UDFCount & " ON tblCampusCourse.ID = tblUserDefinedFieldCourse" & UDFCount & ".ParentID AND tblUserDefinedFieldCourse" & UDFCount & ".ParentTypeID = " & ParentType.Course & " AND tblUserDefinedFieldCourse" & UDFCount & ".UDFTypeID = " & UDFID & " "
					Case Else
						strSQL = String.Empty
				End Select
			Case BrowseTableAcademic.ReservationBillToGroup
				strSQL = " INNER JOIN tblGroup AS tblBillToGroup ON tblReservation.BillToGroupID = tblBillToGroup.ID "
			Case BrowseTableAcademic.ReservationBillToContact
				strSQL = " INNER JOIN tblContact AS tblBillToContact ON tblReservation.BillToContactID = tblBillToContact.ID "
			Case BrowseTableAcademic.ReservationWebUser
				strSQL = " INNER JOIN sWebUser ON tblReservation.WebUserID = sWebUser.WebUserID "
			Case BrowseTableAcademic.ReservationCalendarStyle
				strSQL = " INNER JOIN tblCalendarStyle ON tblReservation.CalendarStyleID = tblCalendarStyle.ID "
			Case BrowseTableAcademic.ReservationAttachment
				' The ParentType enum member is concatenated as its numeric value, so only
				' attachments whose parent type is a reservation match.
				strSQL = " INNER JOIN tblAttachment AS tblReservationAttachment ON tblReservation.ID = tblReservationAttachment.ParentID AND tblReservationAttachment.ParentTypeID = " & ParentType.Reservation
			' Comments and reminders share tblTickler and are told apart only by their type's
			' Tickler flag: 0 is a comment here and non-zero is a reminder. Both are inner joins,
			' so records without such an entry drop out and records with several entries repeat.
			Case BrowseTableAcademic.ReservationComment
				strSQL = " INNER JOIN tblTickler AS tblReservationComment ON tblReservation.ID = tblReservationComment.ParentID AND tblReservationComment.ParentTypeID = " & ParentType.Reservation & _
				" INNER JOIN tblTicklerType AS tblReservationCommentType ON tblReservationComment.TicklerTypeID = tblReservationCommentType.ID AND tblReservationCommentType.Tickler = 0 "
			Case BrowseTableAcademic.ReservationReminder
				strSQL = " INNER JOIN tblTickler AS tblReservationReminder ON tblReservation.ID = tblReservationReminder.ParentID AND tblReservationReminder.ParentTypeID = " & ParentType.Reservation & _
				" INNER JOIN tblTicklerType AS tblReservationReminderType ON tblReservationReminder.TicklerTypeID = tblReservationReminderType.ID AND tblReservationReminderType.Tickler <> 0 "
			Case BrowseTableAcademic.BookingAttachment
				strSQL = " INNER JOIN tblAttachment AS tblBookingAttachment ON tblBooking.ID = tblBookingAttachment.ParentID AND tblBookingAttachment.ParentTypeID = " & ParentType.Booking
			Case BrowseTableAcademic.BookingComment
				strSQL = " INNER JOIN tblTickler AS tblBookingComment ON tblBooking.ID = tblBookingComment.ParentID AND tblBookingComment.ParentTypeID = " & ParentType.Booking & _
				" INNER JOIN tblTicklerType AS tblBookingCommentType ON tblBookingComment.TicklerTypeID = tblBookingCommentType.ID AND tblBookingCommentType.Tickler = 0 "
			Case BrowseTableAcademic.BookingDrawing
				strSQL = " INNER JOIN tblDrawing AS tblBookingDrawing ON tblBooking.ID = tblBookingDrawing.ParentID AND tblBookingDrawing.ParentType = " & ParentType.Booking
			Case BrowseTableAcademic.BookingReminder
				strSQL = " INNER JOIN tblTickler AS tblBookingReminder ON tblBooking.ID = tblBookingReminder.ParentID AND tblBookingReminder.ParentTypeID = " & ParentType.Booking & _
				" INNER JOIN tblTicklerType AS tblBookingReminderType ON tblBookingReminder.TicklerTypeID = tblBookingReminderType.ID AND tblBookingReminderType.Tickler <> 0 "
			Case BrowseTableAcademic.ServiceOrderComment
				strSQL = " INNER JOIN tblTickler AS tblServiceOrderComment ON tblServiceOrder.ID = tblServiceOrderComment.ParentID AND tblServiceOrderComment.ParentTypeID = " & ParentType.ServiceOrder & _
				" INNER JOIN tblTicklerType AS tblServiceOrderCommentType ON tblServiceOrderComment.TicklerTypeID = tblServiceOrderCommentType.ID AND tblServiceOrderCommentType.Tickler = 0 "
			Case BrowseTableAcademic.ServiceOrderReminder
				strSQL = " INNER JOIN tblTickler AS tblServiceOrderReminder ON tblServiceOrder.ID = tblServiceOrderReminder.ParentID AND tblServiceOrderReminder.ParentTypeID = " & ParentType.ServiceOrder & _
				" INNER JOIN tblTicklerType AS tblServiceOrderReminderType ON tblServiceOrderReminder.TicklerTypeID = tblServiceOrderReminderType.ID AND tblServiceOrderReminderType.Tickler <> 0 "
               ' Refers to the tblReservationReminder alias, so ReservationReminder must be joined
               ' first. The booking and service-order versions below depend on their reminder
               ' joins in the same way.
               Case BrowseTableAcademic.ReservationReminderResponsibleUser
                   strSQL = " INNER JOIN tblUser AS tblReservationReminderResponsibleUser ON tblReservationReminder.ResponsibleUserID = tblReservationReminderResponsibleUser.ID "
               Case BrowseTableAcademic.BookingReminderResponsibleUser
                   strSQL = " INNER JOIN tblUser AS tblBookingReminderResponsibleUser ON tblBookingReminder.ResponsibleUserID = tblBookingReminderResponsibleUser.ID "
               Case BrowseTableAcademic.ServiceOrderReminderResponsibleUser
                   strSQL = " INNER JOIN tblUser AS tblServiceOrderReminderResponsibleUser ON tblServiceOrderReminder.ResponsibleUserID = tblServiceOrderReminderResponsibleUser.ID "
			' The alias differs from tblCategory, so this join can coexist with
			' ServiceOrderResourceCategory. Only service orders whose category code is 'ATT'
			' survive this inner join.
			Case BrowseTableAcademic.ServiceOrderAttendeeCategory
				strSQL = " INNER JOIN tblCategory AS tblAttendeeCategory ON tblServiceOrder.CategoryID = tblAttendeeCategory.ID AND tblAttendeeCategory.ResourceCategoryTypeCode = 'ATT' "
               ' Picks the billing reference row for the reservation's own group when one with the
               ' same reference exists, and otherwise the row with GroupID 0. For example, a
               ' reservation in group 42 with reference X joins (42, X) if present, else (0, X);
               ' with neither, the inner join removes the reservation.
               Case BrowseTableAcademic.ReservationBillingReference
                   strSQL = " INNER JOIN tblBillingReference AS tblReservationBillingReference ON tblReservation.BillingReference = tblReservationBillingReference.BillingReference AND tblReservationBillingReference.GroupID = CASE WHEN EXISTS (SELECT BR.BillingReference FROM tblBillingReference AS BR WHERE BR.GroupID = tblReservation.GroupID AND BR.BillingReference = tblReservation.BillingReference) THEN tblReservation.GroupID ELSE 0 END "
               ' Applies the same group-then-zero fallback as the billing reference to purchase
               ' order numbers in tblPONumber.
               Case BrowseTableAcademic.ReservationPONum
                   strSQL = " INNER JOIN tblPONumber AS tblReservationPONumber ON tblReservation.PONumber = tblReservationPONumber.PONumber AND tblReservationPONumber.GroupID = CASE WHEN EXISTS (SELECT PO.PONumber FROM tblPONumber AS PO WHERE PO.GroupID = tblReservation.GroupID AND PO.PONumber = tblReservation.PONumber) THEN tblReservation.GroupID ELSE 0 END "
               ' Any other table value returns an empty string, so it adds nothing to the query.
               Case Else
                   strSQL = String.Empty
           End Select
		Return strSQL
	End Function
End Class
