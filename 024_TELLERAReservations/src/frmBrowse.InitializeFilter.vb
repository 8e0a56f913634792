' Rebuilds the form's browse filter, objFilter, for the browse type selected in mcbBrowse, and
' carries the user's existing search conditions over to it. InitializeFilter first takes a
' snapshot of the current fields and domain IDs. It then either clears the filter in place when
' the mode is unchanged, or replaces it with a new BrowseFilter chosen by the billing, academic or
' reservation flags and restores the domain IDs and a record limit. Next it adds the default field
' set and sort order for the chosen type, or loads a stored definition for any other type. Each
' snapshot field that carried a condition is matched or re-added in the new filter and gets its
' condition back, and SetFilterList runs last on the finished filter.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Reports
Imports TELLERA.Reservations.ReportsManager
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.Enums
Imports System.Web.HttpUtility
Imports TELLERA.Common.Globals
Imports TELLERA.Reports.Microsoft
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Common.Controls
Imports WinForms = System.Windows.Forms
Imports TELLERA.Kernel

Partial Public Class frmBrowse
	Inherits GenericForm

	''' <summary>
	''' Initialize fields based on browse mode
	''' </summary>
	''' <remarks>
	''' We set new fields from search criteria of the selected mode or remove all fields that arent´t in the new mode 
	''' and add field search criteria
	''' </remarks>
	Protected Sub InitializeFilter()
		' The selected browse type drives both the reset decision and the default field set below.
		Dim intBrowseRecords As BrowseType
		Dim objBrowseField As BrowseField
		Dim objNewField As BrowseField
		' Holds the previous filter's fields so that their conditions survive the reset.
		Dim objFields As ArrayList
		' DomainID and DomainTermID are saved before objFilter can be replaced. They are then
		' copied onto a new filter so the domain scope stays the same across a mode change.
		Dim intDomainID As Integer
		Dim intDomainTermID As Integer
		Try
			'Get the browse mode
			intBrowseRecords = CType(mcbBrowse.SelectedValue, BrowseType)

			' ArrayList.Clone makes a shallow copy: the list itself is new, but it holds the same
			' BrowseField objects. This lets the restore loop at the end still read every old
			' field and its condition after Clear or after objFilter is replaced.
			objFields = CType(objFilter.Fields.Clone, ArrayList)
			intDomainID = objFilter.DomainID
			intDomainTermID = objFilter.DomainTermID

			' When the filter's current mode equals the selected type, the same object is reused
			' and only cleared, so the record limit and domain IDs are not reassigned on this
			' path. Otherwise a new filter is built, and those settings are set again below.
			If objFilter.BrowseMode = intBrowseRecords Then
				'Remove selected fields plus search criteria
				objFilter.Clear()
			Else
				'Initialize the Filter
				objFilter = Nothing
				'Support for "Billing" Mode 
				If blnBillingMode Then
					' The new filter's mode follows the form flags, not the selected browse type.
					' Billing is checked first, then academic, and reservation is the fallback.
					objFilter = New BrowseFilter(BrowseMode.Billing)
				ElseIf blnAcademicMode Then
					objFilter = New BrowseFilter(BrowseMode.Academic)
				Else
					objFilter = New BrowseFilter(BrowseMode.Reservation)
					' The combo-room option is read from its menu item only for reservation-mode
					' filters; billing and academic filters don't get it.
					objFilter.IncludeComboRoomComponents = mnuIncludeComboRoomComponents.Checked
				End If

				' Restores the domain scope captured before the old filter was dropped.
				objFilter.DomainID = intDomainID
				objFilter.DomainTermID = intDomainTermID

				' The calendar check comes before the menu items, so a calendar view gets 0 even
				' when a limit item is checked. After that the first checked item in this order
				' wins: with mnu250 and mnu1000 both checked outside a calendar, the limit is 250.
				' If neither a calendar nor any of the four items applies, NumberOfRecords keeps
				' whatever value the new BrowseFilter starts with.
				If blnCalendar Then
					'Calendar views (like SchedulerView) usually don't have a limit
					'All the data to calculate availability and locate open spaces should be there
					objFilter.NumberOfRecords = 0
				ElseIf mnu100.Checked Then
					objFilter.NumberOfRecords = 100
				ElseIf mnu250.Checked Then
					objFilter.NumberOfRecords = 250
				ElseIf mnu500.Checked Then
					objFilter.NumberOfRecords = 500
				ElseIf mnu1000.Checked Then
					objFilter.NumberOfRecords = 1000
				End If
			End If

			' Each listed type adds its own default fields and, except for the two academic types,
			' sets OrderByMode. Types not listed here fall to Case Else and load a stored
			' definition instead of a fixed field list.
			Select Case intBrowseRecords
				Case BrowseType.Reservation
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationBooking))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationID))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[SetupType]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationStatus))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BFGroup]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationPurposes))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.CustomerLastname))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.CustomerFirstname))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationBooking))

					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationID, False), False)
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BFGroup], False), False)
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[ReservationFirstContact], False), False)

					' In calendar views the reservation list also gets the booking end date, built
					' with the "Date" argument as in the Booking, SOR and TransactionItem sets.
					If blnCalendar Then
						objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationBookingDateEnd, "Date"))
					End If
					' The global RoomDisplay setting chooses between room code and room
					' description, and any other setting adds no room field. The same choice
					' repeats in the Booking, SOR, TransactionItem and ReservationDetails cases.
					Select Case TELLERASettings.RoomDisplay
						Case RoomDisplay.ID
							objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.RoomCode, False), False)
						Case RoomDisplay.Description
							objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.RoomDescription, False), False)
					End Select

					objFilter.OrderByMode = BrowseFilter.OrderByType.Reservation

				Case BrowseType.AcademicGeneral
					' AcademicGeneral turns on multiple course dates and shows courses without
					' course dates. Both academic types copy the form's scenario and Published
					' state onto the filter before adding fields.
					objFilter.SetMultipleCourseDates = True
					objFilter.ScenarioID = intScenarioID
					objFilter.Published = Published
					objFilter.ShowCoursesWithoutCourseDates = True

					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicSessionName))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCourseSecName))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicDayPattern))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCourseDateStartTime))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCourseDateEndTime))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicInstructorName))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicRoomDescription))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicRoomSetupDescription))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicAttendeeCount))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCustomerName))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCourseStartDate))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCourseEndDate))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCoursesCourseName))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicPurpose))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCourseAttendeeStartDate))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicMultipleDates))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCancelReason))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCancelReasonComment))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicStatus))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.BookingID))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicChangeDate))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicChangeBy))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCreationDate))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCreateBy))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicPoolNumbers))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicDaysInDateRange))
				' AcademicSchedule doesn't set SetMultipleCourseDates or
				' ShowCoursesWithoutCourseDates, and it leaves out the cancel reason comment
				' field. It adds blackout, blackout description and cancellation-by fields that
				' AcademicGeneral lacks.
				Case BrowseType.AcademicSchedule
					objFilter.Published = Published
					objFilter.ScenarioID = intScenarioID

					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicSessionName))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCourseSecName))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicDayPattern))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCourseDateStartTime))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCourseDateEndTime))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicInstructorName))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicRoomDescription))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicRoomSetupDescription))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicAttendeeCount))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCustomerName))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCourseStartDate))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCourseEndDate))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCoursesCourseName))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicPurpose))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCourseAttendeeStartDate))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicMultipleDates))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCancelReason))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicBlackout))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicBlackoutDescription))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.BookingID))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicChangeDate))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicChangeBy))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCreationDate))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCreateBy))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicCancellationBy))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicPoolNumbers))
					objFilter.AddField(New BrowseFieldAcademic(objFilter, BrowseFieldType.AcademicDaysInDateRange))

				' Billing browsing lists the transaction date and time fields first. The process
				' flag and cross-reference fields are built with the False argument, and rows are
				' ordered by transaction.
				Case BrowseType.Billing
					objFilter.AddField(New BrowseFieldBilling(objFilter, BrowseFieldType.TransactionDate))
					objFilter.AddField(New BrowseFieldBilling(objFilter, BrowseFieldType.TransactionDateEnd))
					objFilter.AddField(New BrowseFieldBilling(objFilter, BrowseFieldType.TransactionDateStartTime))
					objFilter.AddField(New BrowseFieldBilling(objFilter, BrowseFieldType.ReservationID))
					objFilter.AddField(New BrowseFieldBilling(objFilter, BrowseFieldType.BillingFromTime))
					objFilter.AddField(New BrowseFieldBilling(objFilter, BrowseFieldType.ReservationEventName))
					objFilter.AddField(New BrowseFieldBilling(objFilter, BrowseFieldType.BillingType))
					objFilter.AddField(New BrowseFieldBilling(objFilter, BrowseFieldType.BillingProcessFlag, False))
					objFilter.AddField(New BrowseFieldBilling(objFilter, BrowseFieldType.BillingXRefID, False))
					objFilter.OrderByMode = BrowseFilter.OrderByType.Transaction

				' Booking browsing starts with the booking end date in "Date" form. It then adds
				' booking-level fields such as times, counts, status and booking number, and
				' orders by booking.
				Case BrowseType.Booking
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationBookingDateEnd, "Date"))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BFGroup]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[ReservationFirstContact]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[StartTime]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[EndTime]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.SetupCount))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BFEventName]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.EventType))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.SetupType))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[EstimatedCount]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.BookingStatus))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationBooking))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.BookingNumber))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationID, False), False)
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BFGroup], False), False)
					Select Case TELLERASettings.RoomDisplay
						Case RoomDisplay.ID
							objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.RoomCode, False), False)
						Case RoomDisplay.Description
							objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.RoomDescription, False), False)
					End Select

					objFilter.OrderByMode = BrowseFilter.OrderByType.Booking

				' SOR browsing adds service-order fields: number, date added, added by, service,
				' amount charged, detail state and category. After the room field it adds a
				' billing count, and rows are ordered by service order.
				Case BrowseType.SOR
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationBookingDateEnd, "Date"))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[StartTime]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[EndTime]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BFEventName]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.EventType))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ServiceOrderNumber))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[SODDateAdded]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[SODAddedBy]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[Service]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[ItemAmountCharged]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BookingDetailState]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[Category]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.BookingNumber))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationBooking))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationID, False), False)
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BFGroup], False), False)
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[ReservationFirstContact], False), False)
					Select Case TELLERASettings.RoomDisplay
						Case RoomDisplay.ID
							objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.RoomCode, False), False)
						Case RoomDisplay.Description
							objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.RoomDescription, False), False)
					End Select
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.BillingCount))

					objFilter.OrderByMode = BrowseFilter.OrderByType.ServiceOrder

				' TransactionItem browsing follows the Booking set in nearly the same order,
				' adding item resource, quantity and category, and orders by resource.
				Case BrowseType.TransactionItem
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationBookingDateEnd, "Date"))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BFGroup]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[ReservationFirstContact]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[StartTime]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[EndTime]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.SetupCount))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BFEventName]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.EventType))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.SetupType))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[EstimatedCount]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.BookingStatus))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[ItemResource]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[Quantity]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[Category]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.BookingNumber))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationBooking))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationID, False), False)
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BFGroup], False), False)
					Select Case TELLERASettings.RoomDisplay
						Case RoomDisplay.ID
							objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.RoomCode, False), False)
						Case RoomDisplay.Description
							objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.RoomDescription, False), False)
					End Select
					objFilter.OrderByMode = BrowseFilter.OrderByType.Resource

				' ReservationDetails extends the Reservation set with contact phone and email and
				' a False-flagged last-updated field, and keeps the reservation sort order.
				Case BrowseType.ReservationDetails
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationBooking))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationID))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[SetupType]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationStatus))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BFGroup]))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationPurposes))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.CustomerLastname))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.CustomerFirstname))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.CustomerContactPhone))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.CustomerContactEmail))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationBooking))
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationID, False), False)
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[BFGroup], False), False)
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.[ReservationFirstContact], False), False)
					objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationLastUpdated, False), False)
					If blnCalendar Then
						objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.ReservationBookingDateEnd, "Date"))
					End If
					Select Case TELLERASettings.RoomDisplay
						Case RoomDisplay.ID
							objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.RoomCode, False), False)
						Case RoomDisplay.Description
							objFilter.AddField(New BrowseFieldReservation(objFilter, BrowseFieldType.RoomDescription, False), False)
					End Select

					objFilter.OrderByMode = BrowseFilter.OrderByType.Reservation

				' Any other browse type loads its definition using the selected value, converted
				' to Integer.
				Case Else
					'Initialize the Filter
					objFilter.Load(CInt(mcbBrowse.SelectedValue), False, Nothing)
			End Select

			'Recover the search criteria from the copy of the previous filter
			For Each objBrowseField In objFields
				'Find out if there's at least one condition defined
				If objBrowseField.FilterDescription <> String.Empty Then
					' Only old fields with a non-empty FilterDescription, meaning they hold a
					' condition, are carried over. FindField looks for a field with the same
					' Field, AdvancedFilter and BookingDateEnd values.
					objNewField = objFilter.FindField(objBrowseField.Field, objBrowseField.AdvancedFilter, objBrowseField.BookingDateEnd)
					'OK, if the field is not in the new mode or if the field doesn't have any condition applied,
					'let's copy the old condition
					If objNewField Is Nothing OrElse objNewField.FilterDescription <> String.Empty Then
						' A new field is added when FindField returns Nothing or when the matched
						' field already has a condition, so a match is reused only while it has no
						' condition yet. For example, a CustomerLastname condition carried from
						' Reservation into Booking finds no match, because Booking adds no such
						' field, so a new BrowseFieldReservation is added for it.
						If blnBillingMode Then
							' New fields take their class from the form flags, matching the filter
							' built above. Only the reservation variant receives the old field's
							' BookingDateEnd.
							objNewField = objFilter.AddField(New BrowseFieldBilling(objFilter, objBrowseField.Field, False, String.Empty), False)
						ElseIf blnAcademicMode Then
							objNewField = objFilter.AddField(New BrowseFieldAcademic(objFilter, objBrowseField.Field, False, String.Empty), False)
						Else
							objNewField = objFilter.AddField(New BrowseFieldReservation(objFilter, objBrowseField.Field, False, String.Empty, objBrowseField.BookingDateEnd), False)
						End If
					End If

					'Is it a UDF?
					If TypeOf (objBrowseField) Is BrowseFieldReservation AndAlso CType(objBrowseField, BrowseFieldReservation).UDF Then
						' UDF details are copied only when the old field is a UDF. The cast
						' expects the new field to be a BrowseFieldReservation as well, which
						' holds when the form's mode matches the snapshot field's class.
						CType(objNewField, BrowseFieldReservation).SetFieldUDF(CType(objBrowseField, BrowseFieldReservation).UDFID, CType(objBrowseField, BrowseFieldReservation).UDFDescription, CType(objBrowseField, BrowseFieldReservation).UDFFieldType, CType(objBrowseField, BrowseFieldReservation).UDFCount, CType(objBrowseField, BrowseFieldReservation).MultiSelectUDF)
					End If
					If TypeOf (objBrowseField) Is BrowseFieldAcademic AndAlso CType(objBrowseField, BrowseFieldAcademic).UDF Then
						' The same UDF copy for academic fields, with the same expectation that
						' the new field is a BrowseFieldAcademic.
						CType(objNewField, BrowseFieldAcademic).SetFieldUDF(CType(objBrowseField, BrowseFieldAcademic).UDFID, CType(objBrowseField, BrowseFieldAcademic).UDFDescription, CType(objBrowseField, BrowseFieldAcademic).UDFFieldType, CType(objBrowseField, BrowseFieldAcademic).UDFCount, CType(objBrowseField, BrowseFieldAcademic).MultiSelectUDF)
					End If

					'Let's copy de conditions now
					objNewField.AdvancedFilter = objBrowseField.AdvancedFilter
					' Together with the AdvancedFilter line above, this carries the old field's
					' flags over before its condition is set.
					objNewField.DateAndTime = objBrowseField.DateAndTime

					' SetFilter restores the operator, both values and the value description. An
					' old end-date field also marks the whole filter with BookingEndDateFilter.
					objNewField.SetFilter(objBrowseField.Operator, objBrowseField.Value1, objBrowseField.Value2, objBrowseField.ValueDescription)

					'Is it for end date?
					If objBrowseField.BookingDateEnd Then objFilter.BookingEndDateFilter = True
				End If
			Next objBrowseField

			' Runs once, after every field and condition is in place, so it works from the
			' finished filter.
			SetFilterList()

		Catch ex As Exception
			' Exceptions from any step end up here. By then objFilter may already be cleared or
			' replaced without every field or condition restored.
			ErrorHandler(ex)
		End Try
	End Sub

End Class
