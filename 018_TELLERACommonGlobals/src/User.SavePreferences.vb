' Saves the current user's preference values in one stored procedure call. It builds a one-table
' DataSet with a row per option, turns it into XML and sends that with the user's ID. Most values
' come from stcUser and some from this class's own members. Enum values go in as integers and
' colours as ARGB numbers. One list is joined into a single value, while the other ID lists give
' one row per ID. The user's e-mail settings and the licence keys in the global settings decide
' which option names are included, and the XML is built once, after the last row is added.
#Region " Imports "

Imports System
Imports System.Xml
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing

Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Kernel

#End Region

' Namespace
''' <summary>
''' User
''' </summary>
Partial Public Class User
	Implements IDisposable

#Region " Methods "

#Region " Public Methods "

#Region " Preferences "

	''' <summary>
	''' Save User Preference Settings to Database
	''' </summary>
	Public Sub SavePreferences()

		' Declare Variables
		Dim objDataAccess As New DataAccessComponent()
		' The parameters come from the same component that later runs the stored procedure.
		' Nothing is added to them until every row is in the table, and then the user's ID goes in
		' as an Int parameter and the table's XML as an Xml parameter.
		Dim objParameters As SqlParameterCollection = objDataAccess.ParameterCollection()
		' Each row of this table becomes one Data element under a Preferences root in the XML
		' sent to the stored procedure, so renaming the DataSet, the table or any column
		' changes the XML the procedure receives.
		Dim dsPreferences As New DataSet("Preferences")
		' Tables.Add both creates the table and attaches it to dsPreferences, so every row added
		' to objTable is part of what GetXml serialises at the end.
		Dim objTable As DataTable = dsPreferences.Tables.Add("Data")

		' Add Columns
		objTable.Columns.Add("UserID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
		' All four columns map as attributes, so one option is one element, not a nested
		' structure. A DBNull value leaves its attribute out of that element.
		objTable.Columns.Add("OptionName", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
		' The value column is typed String, so in the XML every value is text. Flags, integers and
		' ARGB numbers must be parsed back into their own types when they are read.
		objTable.Columns.Add("OptionValue", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
		' Only the signature at the SMTPEmailSignature call passes a fourth argument. Every
		' other call gives just a name and a value.
		objTable.Columns.Add("OptionMemoValue", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

		' Rows come out in the order they are added here. The XML holds no more ordering or
		' grouping than that sequence.
		AddPreference(objTable, "TipOfDay", stcUser.TipOfDay)
		' Each call passes the table, an option name and a value. An option name written twice
		' becomes two rows with that name, which is how the ID lists near the end are stored.
		AddPreference(objTable, "ReviewNotificationsOnOpen", stcUser.ReviewNotificationsOnOpen)

		' Flags like these are passed exactly as the properties return them, with no conversion at
		' the call. Enum-based values further down are wrapped in CInt first.
		AddPreference(objTable, "RememberWindowCoordinates", stcUser.RememberWindowCoordinates)
		AddPreference(objTable, "ResetFilters", stcUser.ResetFilters)
		AddPreference(objTable, "VisioSupport", stcUser.VisioSupport)
		' Values wrapped in CInt or CType(..., Integer) are stored as plain integers.
		' Renumbering the underlying values changes what already-saved preferences mean when
		' they are read back.
		AddPreference(objTable, "PaperSize", CInt(stcUser.PaperSize))
		' CloseReportSetupForm is a plain flag and is written for every user, like the other
		' options outside the conditional blocks.
		AddPreference(objTable, "CloseReportSetupForm", stcUser.CloseReportSetupForm)

		' This flag is written on every save, whatever its value, and the If just below uses it to
		' choose which e-mail rows follow.
		AddPreference(objTable, "UseGlobalEmailSettings", stcUser.UseGlobalEmailSettings)

		' The user's own mail client flags are saved only when the global e-mail settings are
		' turned off. With global settings on, these options are not sent in this save at all.
		If Not stcUser.UseGlobalEmailSettings Then
			' Example: with UseGlobalEmailSettings False, UseOutlook True and UseLotusNotes False,
			' this branch writes UseOutlook, UseLotusNotes and UseGmail and skips all four SMTP
			' rows.
			AddPreference(objTable, "UseOutlook", stcUser.UseOutlook)
			AddPreference(objTable, "UseLotusNotes", stcUser.UseLotusNotes)
			' UseGmail is read from this class's own member, while the two flags above it are read
			' from stcUser.
			AddPreference(objTable, "UseGmail", UseGmail)

			' SMTP details are written only when neither Outlook nor Lotus Notes is chosen.
			' The Gmail flag on its own does not stop them being saved.
			If Not stcUser.UseOutlook AndAlso Not stcUser.UseLotusNotes Then
				' Example: with UseOutlook False, UseLotusNotes False and UseGmail True, all four
				' SMTP rows are written, so a Gmail user without global settings still saves
				' server, mode, user name and password.
				AddPreference(objTable, "SMTPServer", stcUser.SMTPServer)
				' SMTPMode is stored as its integer value, so the enum's numbering decides what a
				' saved row means.
				AddPreference(objTable, "SMTPMode", CInt(stcUser.SMTPMode))
				AddPreference(objTable, "SMTPUserName", stcUser.SMTPUserName)
				AddPreference(objTable, "SMTPPassword", stcUser.SMTPPassword)
			End If
		ElseIf Variables.TELLERASettings.EmailMode = Common.Constants.EmailMode.Gmail Then
			' SMTPUserName and SMTPPassword also appear in the non-global branch above. The two
			' branches exclude each other, so each name is written at most once per save. With
			' global settings on and an e-mail mode other than Gmail, no SMTP row is written at
			' all.
			AddPreference(objTable, "SMTPUserName", stcUser.SMTPUserName)
			AddPreference(objTable, "SMTPPassword", stcUser.SMTPPassword)
		End If

		' The Navigator options from here to the Notification options are written for every user.
		' No licence key or e-mail setting affects them.
		AddPreference(objTable, "NavigatorShowDeleted", stcUser.NavigatorShowDeleted)
		AddPreference(objTable, "NavigatorShowCanceled", stcUser.NavigatorShowCanceled)
		AddPreference(objTable, "NavigatorShowOld", stcUser.NavigatorShowOld)
		AddPreference(objTable, "NavigatorShowReservationReminders", stcUser.NavigatorShowReservationReminders)
		AddPreference(objTable, "NavigatorShowReservationComments", stcUser.NavigatorShowReservationComments)
		AddPreference(objTable, "NavigatorShowReservationAttachments", stcUser.NavigatorShowReservationAttachments)
		AddPreference(objTable, "NavigatorShowReservationUDFs", stcUser.NavigatorShowReservationUDFs)
		AddPreference(objTable, "NavigatorShowReservationAttendees", stcUser.NavigatorShowReservationAttendees)
		AddPreference(objTable, "NavigatorShowReservationTransactions", stcUser.NavigatorShowReservationTransactions)
		AddPreference(objTable, "NavigatorShowReservationHistory", stcUser.NavigatorShowReservationHistory)
		AddPreference(objTable, "NavigatorShowReservationEmails", stcUser.NavigatorShowReservationEmails)
		AddPreference(objTable, "NavigatorShowBookingReminders", stcUser.NavigatorShowBookingReminders)
		AddPreference(objTable, "NavigatorShowBookingComments", stcUser.NavigatorShowBookingComments)
		AddPreference(objTable, "NavigatorShowBookingAttachments", stcUser.NavigatorShowBookingAttachments)
		AddPreference(objTable, "NavigatorShowBookingDrawings", stcUser.NavigatorShowBookingDrawings)
		' This option is read through the class's own member rather than stcUser, unlike its
		' neighbours. The same mix occurs at several later lines.
		AddPreference(objTable, "NavigatorShowBookingUDFs", Me.NavigatorShowBookingUDFs)
		AddPreference(objTable, "NavigatorShowBookingHistory", stcUser.NavigatorShowBookingHistory)
		AddPreference(objTable, "NavigatorShowServiceOrderReminders", stcUser.NavigatorShowServiceOrderReminders)
		AddPreference(objTable, "NavigatorShowServiceOrderComments", stcUser.NavigatorShowServiceOrderComments)
		AddPreference(objTable, "NavigatorShowServiceOrderAttachments", stcUser.NavigatorShowServiceOrderAttachments)
		AddPreference(objTable, "NavigatorShowServiceOrderUDFs", stcUser.NavigatorShowServiceOrderUDFs)
		AddPreference(objTable, "NavigatorShowServiceOrderHistory", stcUser.NavigatorShowServiceOrderHistory)
		AddPreference(objTable, "NavigatorShowServiceOrderDetailHistory", stcUser.NavigatorShowServiceOrderDetailHistory)
		AddPreference(objTable, "NavigatorHideEmptyTabs", stcUser.NavigatorHideEmptyTabs)
		' The double-click mode is saved as its integer value.
		AddPreference(objTable, "NavigatorFolderDoubleClickMode", CInt(stcUser.NavigatorFolderDoubleClickMode))
		AddPreference(objTable, "NavigatorShowWizardsInMenu", stcUser.NavigatorShowWizardsInMenu)

		' Highlight Categories
		Dim strHighlightCategories As String = String.Empty

		' Joins the category numbers into one comma-separated value, e.g. {2, 5, 9} gives
		' "2,5,9". An empty collection gives an empty string, and that empty value is still
		' written as an option.
		For Each intVal As Integer In stcUser.NavigatorHighlightCategories
			' Example: for {2, 5, 9} the string grows from "" to "2,", then "2,5,", then "2,5,9,".
			' The check below trims that last comma.
			strHighlightCategories &= intVal & ","
		Next

		' Removes only the trailing comma left by the loop. An empty string has no comma, so
		' it passes through unchanged.
		If strHighlightCategories.EndsWith(",") Then strHighlightCategories = strHighlightCategories.Substring(0, strHighlightCategories.Length - 1)
		' This list is stored as one row with a joined value. The web, wait-list, reconfirm and
		' similar ID lists further down use one row per ID, so code reading the saved options must
		' handle both layouts.
		AddPreference(objTable, "NavigatorHighlightCategories", strHighlightCategories)

		' Splitter positions are passed unconverted, as the properties hold them.
		AddPreference(objTable, "NavigatorSplitterPositionV", stcUser.NavigatorSplitterPositionV)
		AddPreference(objTable, "NavigatorSplitterPositionH", stcUser.NavigatorSplitterPositionH)
		AddPreference(objTable, "NavigatorSendConfirmationOption", CInt(stcUser.NavigatorSendConfirmationOption))
		AddPreference(objTable, "NavigatorBookingStatusChangeSendConfirmation", stcUser.NavigatorBookingStatusChangeSendConfirmation)
		AddPreference(objTable, "NavigatorToolsShowUnchangedResultsOnly", stcUser.NavigatorToolsShowUnchangedResultsOnly)
		' Colours are stored as their signed 32-bit ARGB value. Any opaque colour has alpha
		' 255 in the top byte, so it saves as a negative number, e.g. White is -1.
		AddPreference(objTable, "NavigatorInvoicedBackColor", stcUser.NavigatorInvoicedBackColor.ToArgb())
		' The booking display time is an enum-style value saved through CInt.
		AddPreference(objTable, "NavigatorBookingDisplayTime", CInt(stcUser.NavigatorBookingDisplayTime))

		' The confirmation From option is saved as an integer. The NoShowEmailFrom option further
		' down follows the same pattern.
		AddPreference(objTable, "NavigatorConfirmationEmailFromOption", CInt(stcUser.NavigatorConfirmationEmailFromOption))
		AddPreference(objTable, "NavigatorChangeStatusUpdateReservation", stcUser.NavigatorChangeStatusUpdateReservation)
		AddPreference(objTable, "NavigatorServiceOrdersShowPricing", stcUser.NavigatorServiceOrdersShowPricing)
		AddPreference(objTable, "NavigatorServiceOrdersShowItemNotes", stcUser.NavigatorServiceOrdersShowItemNotes)
		AddPreference(objTable, "NavigatorServiceOrdersShowItemSpecialInstructions", stcUser.NavigatorServiceOrdersShowItemSpecialInstructions)
		AddPreference(objTable, "NavigatorServiceOrdersHighlightDays", stcUser.NavigatorServiceOrdersHighlightDays)
		AddPreference(objTable, "NavigatorServiceOrdersFooterID", stcUser.NavigatorServiceOrdersFooterID)
		' Read through Me, as are NavigatorGroupByUTCDate and several Book options below, instead
		' of from stcUser.
		AddPreference(objTable, "NavigatorBookingEditAutoAdjustReservedTime", Me.NavigatorBookingEditAutoAdjustReservedTime)
		AddPreference(objTable, "NavigatorToolsChangeStatusStatusID", stcUser.NavigatorToolsChangeStatusStatusID)
		AddPreference(objTable, "NavigatorConfirmationPromptForAttachments", stcUser.NavigatorConfirmationPromptForAttachments)
		AddPreference(objTable, "NavigatorGroupByUTCDate", Me.NavigatorGroupByUTCDate)

		' The notification options are written for every user, with no licence check.
		AddPreference(objTable, "NotificationsShowNewOnly", stcUser.NotificationsShowNewOnly)

		AddPreference(objTable, "NotificationVSplitterPosition", stcUser.NotificationVSplitterPosition)
		AddPreference(objTable, "NotificationHSplitterPosition", stcUser.NotificationHSplitterPosition)

		' The Book options here are written for every user. The similarly named Academic options
		' in the later block are sent only when the Academic licence key is present.
		AddPreference(objTable, "BookDisplayText", CInt(stcUser.BookDisplayText))
		AddPreference(objTable, "BookStartHour", stcUser.BookStartHour)
		AddPreference(objTable, "BookDisplayTimeInterval", stcUser.BookDisplayTimeInterval)
		AddPreference(objTable, "BookBuildingID", stcUser.BookBuildingID)
		AddPreference(objTable, "BookViewAllBuildings", stcUser.BookViewAllBuildings)
		AddPreference(objTable, "BookViewType", CInt(stcUser.BookViewType))
		AddPreference(objTable, "BookView", CInt(stcUser.BookView))
		AddPreference(objTable, "BookTimeZone", stcUser.BookTimeZone)
		AddPreference(objTable, "BookTipShowDate", stcUser.BookTipShowDate)
		AddPreference(objTable, "BookTipShowRoom", stcUser.BookTipShowRoom)
		AddPreference(objTable, "BookTipShowBuilding", stcUser.BookTipShowBuilding)
		AddPreference(objTable, "BookTipShowGroup", stcUser.BookTipShowGroup)
		AddPreference(objTable, "BookTipShowEventName", stcUser.BookTipShowEventName)
		AddPreference(objTable, "BookTipShowReservedTime", stcUser.BookTipShowReservedTime)
		AddPreference(objTable, "BookTipShowEventTime", stcUser.BookTipShowEventTime)
		AddPreference(objTable, "BookTipShowSetup", stcUser.BookTipShowSetup)
		AddPreference(objTable, "BookTipShowStatus", stcUser.BookTipShowStatus)
		AddPreference(objTable, "BookTipShowReservationID", stcUser.BookTipShowReservationID)
		AddPreference(objTable, "BookTipShowBookingID", stcUser.BookTipShowBookingID)
		AddPreference(objTable, "BookTipShowContactName", stcUser.BookTipShowContactName)
		AddPreference(objTable, "BookTipShowContactPhone", stcUser.BookTipShowContactPhone)
		AddPreference(objTable, "BookTipShowContactFax", stcUser.BookTipShowContactFax)
		AddPreference(objTable, "BookTipShowContactEmailAddress", stcUser.BookTipShowContactEmailAddress)
		' The four alternate-contact tip options are read through Me. The Academic tip list below
		' has no alternate-contact entries.
		AddPreference(objTable, "BookTipShowAltContactName", Me.BookTipShowAltContactName)
		AddPreference(objTable, "BookTipShowAltContactPhone", Me.BookTipShowAltContactPhone)
		AddPreference(objTable, "BookTipShowAltContactFax", Me.BookTipShowAltContactFax)
		AddPreference(objTable, "BookTipShowAltContactEmailAddress", Me.BookTipShowAltContactEmailAddress)
		AddPreference(objTable, "BookTipShowBillingReference", stcUser.BookTipShowBillingReference)
		AddPreference(objTable, "BookTipShowServiceOrdersExist", stcUser.BookTipShowServiceOrdersExist)
		AddPreference(objTable, "BookTipShowEventType", stcUser.BookTipShowEventType)
		AddPreference(objTable, "BookTipShowEventCoordinator", stcUser.BookTipShowEventCoordinator)
		AddPreference(objTable, "BookTipShowSalesperson", stcUser.BookTipShowSalesperson)
		AddPreference(objTable, "BookTipShowOutlookAppointment", stcUser.BookTipShowOutlookAppointment)
		AddPreference(objTable, "BookTipShowFirstBooking", stcUser.BookTipShowFirstBooking)
		AddPreference(objTable, "BookTipShowLastBooking", stcUser.BookTipShowLastBooking)
		AddPreference(objTable, "BookTipShowTotalBookings", stcUser.BookTipShowTotalBookings)
		AddPreference(objTable, "BookStartupMode", CInt(stcUser.BookStartupMode))
		AddPreference(objTable, "BookStartupAlwaysPrompt", stcUser.BookStartupAlwaysPrompt)
		AddPreference(objTable, "BookStartupGoToToday", stcUser.BookStartupGoToToday)
		AddPreference(objTable, "BookRoomDisplay", CInt(stcUser.BookRoomDisplay))
		AddPreference(objTable, "BookBuildingDisplay", CInt(stcUser.BookBuildingDisplay))
		AddPreference(objTable, "BookSplitterHPosition", stcUser.BookSplitterHPosition)
		AddPreference(objTable, "BookHighlightEmptyRooms", stcUser.BookHighlightEmptyRooms)
		AddPreference(objTable, "BookHighlightEmptyRoomsColor", stcUser.BookHighlightEmptyRoomsColor.ToArgb())
		' Read through Me. It sits between the highlight colour, saved as ARGB, and the
		' colour-basis option, saved as an integer.
		AddPreference(objTable, "BookHighlightEmptyRoomsBookedSpaceOnly", Me.BookHighlightEmptyRoomsBookedSpaceOnly)
		AddPreference(objTable, "BookBookingColorsBasedOn", CInt(stcUser.BookBookingColorsBasedOn))
		AddPreference(objTable, "BookBookingShowInnerColor", Me.BookBookingShowInnerColor)

		' The refresh time is saved through CInt, like the other enum-style values.
		AddPreference(objTable, "BookRefreshTime", CInt(stcUser.BookRefreshTime))
		AddPreference(objTable, "BookHideCurrentTimeLine", stcUser.BookHideCurrentTimeLine)
		AddPreference(objTable, "BookMaxRooms", stcUser.BookMaxRooms)
		AddPreference(objTable, "BookShowCapacity", Me.BookShowCapacity)
		AddPreference(objTable, "AcademicBookShowCapacity", Me.AcademicBookShowCapacity)
		AddPreference(objTable, "BookHideBookingShadow", Me.BookHideBookingShadow)

		' Browse options are written for every user, with no conversion applied at the call.
		AddPreference(objTable, "BrowseNumberOfRecords", stcUser.BrowseNumberOfRecords)
		AddPreference(objTable, "BrowseMode", stcUser.BrowseMode)
		AddPreference(objTable, "BrowseFilterMode", stcUser.BrowseFilterMode)
		AddPreference(objTable, "BrowseBookingStartsOrEndsInDateRange", stcUser.BrowseBookingStartsOrEndsInDateRange)
		AddPreference(objTable, "BrowseNoWarning", stcUser.BrowseNoWarning)
		AddPreference(objTable, "BrowseIncludeComboRoomComponents", stcUser.BrowseIncludeComboRoomComponents)
		AddPreference(objTable, "BrowseShowServiceOrderItems", stcUser.BrowseShowServiceOrderItems)

		AddPreference(objTable, "QueryBuilderIncludeComboRoomComponents", stcUser.QueryBuilderIncludeComboRoomComponents)

		AddPreference(objTable, "CalendarAutoGetData", stcUser.CalendarAutoGetData)
		' The day-count colour is read through Me and saved through ToArgb, in the same signed
		' form as the other colours.
		AddPreference(objTable, "CalendarDayCountColor", Me.CalendarDayCountColor.ToArgb())
		AddPreference(objTable, "CalendarSplitterPositionH", stcUser.CalendarSplitterPositionH)

		' The group browse options are written for every user. Only GroupBrowseShowDetailTabs
		' below is read through Me.
		AddPreference(objTable, "GroupBrowseNumberOfRecords", stcUser.GroupBrowseNumberOfRecords)
		AddPreference(objTable, "GroupBrowseShowActiveGroups", stcUser.GroupBrowseShowActiveGroups)
		AddPreference(objTable, "GroupBrowseShowInactiveGroups", stcUser.GroupBrowseShowInactiveGroups)
		AddPreference(objTable, "GroupBrowseShowActiveContacts", stcUser.GroupBrowseShowActiveContacts)
		AddPreference(objTable, "GroupBrowseShowInactiveContacts", stcUser.GroupBrowseShowInactiveContacts)
		AddPreference(objTable, "GroupBrowseShowOldReservations", stcUser.GroupBrowseShowOldReservations)
		AddPreference(objTable, "GroupBrowseShowDetailTabs", Me.GroupBrowseShowDetailTabs)
		AddPreference(objTable, "GroupBrowseSplitterHPosition", stcUser.GroupBrowseSplitterHPosition)

		' The attendee record count is written for every user, unlike the web user record count
		' inside the WebUser block.
		AddPreference(objTable, "AttendeesNumberOfRecords", stcUser.AttendeesNumberOfRecords)

		AddPreference(objTable, "DefaultDrawingApplication", stcUser.DefaultDrawingApplication)
		' TimeInterval is saved as its integer value.
		AddPreference(objTable, "TimeInterval", CInt(stcUser.TimeInterval))
		AddPreference(objTable, "QueryBuilderNumberOfRecords", stcUser.QueryBuilderNumberOfRecords)
		' The licence check reads the global settings, not the user. The same user can send a
		' different set of options depending on which licence keys the installation holds.
		' Options for unlicensed modules are left out of the XML.
		If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebUser) Then
			' Everything from here to the end of the If is sent only when the WebUser licence key
			' is present.
			AddPreference(objTable, "WebUserNumberOfRecords", stcUser.WebUserNumberOfRecords)
			AddPreference(objTable, "OnlyDisplayWebUsersAssignedToSecurityTemplate", Me.OnlyDisplayWebUsersAssignedToSecurityTemplate)

			' Both web display types are saved as integers.
			AddPreference(objTable, "WebReservationsDisplayType", CInt(stcUser.WebReservationsDisplayType))
			AddPreference(objTable, "WebRequestsDisplayType", CInt(stcUser.WebRequestsDisplayType))

			' Each status or building ID becomes its own row under the same option name. An
			' empty collection writes no row, and a duplicate ID writes a duplicate row.
			For Each intID As Integer In stcUser.WebReservationsStatuses
				AddPreference(objTable, "WebReservationsStatus", intID)
			Next

			For Each intID As Integer In stcUser.WebReservationsBuildings
				' Building IDs use the same one-row-per-ID layout as the statuses above.
				AddPreference(objTable, "WebReservationsBuilding", intID)
			Next

			For Each intID As Integer In stcUser.WebRequestStatuses
				AddPreference(objTable, "WebRequestStatus", intID)
			Next

			For Each intID As Integer In stcUser.WebRequestBuildings
				AddPreference(objTable, "WebRequestBuilding", intID)
			Next
		End If

		' Everything in this block depends on the Academic licence key. Academic options
		' written before or after the block are sent whatever licences are held.
		If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Academic) Then
			' From here to the block's end, the Academic options depend on the Academic licence
			' key. Their enum-style values are saved through CInt.
			AddPreference(objTable, "AcademicBookDisplayText", CInt(stcUser.AcademicBookDisplayText))
			AddPreference(objTable, "AcademicBookStartHour", stcUser.AcademicBookStartHour)
			AddPreference(objTable, "AcademicBookBuildingID", stcUser.AcademicBookBuildingID)
			AddPreference(objTable, "AcademicBookViewAllBuildings", stcUser.AcademicBookViewAllBuildings)
			AddPreference(objTable, "AcademicBookViewType", CInt(stcUser.AcademicBookViewType))
			AddPreference(objTable, "AcademicBookTimeZone", stcUser.AcademicBookTimeZone)
			AddPreference(objTable, "AcademicBookTipShowDate", stcUser.AcademicBookTipShowDate)
			AddPreference(objTable, "AcademicBookTipShowRoom", stcUser.AcademicBookTipShowRoom)
			AddPreference(objTable, "AcademicBookTipShowBuilding", stcUser.AcademicBookTipShowBuilding)
			AddPreference(objTable, "AcademicBookTipShowGroup", stcUser.AcademicBookTipShowGroup)
			AddPreference(objTable, "AcademicBookTipShowEventName", stcUser.AcademicBookTipShowEventName)
			AddPreference(objTable, "AcademicBookTipShowReservedTime", stcUser.AcademicBookTipShowReservedTime)
			AddPreference(objTable, "AcademicBookTipShowEventTime", stcUser.AcademicBookTipShowEventTime)
			AddPreference(objTable, "AcademicBookTipShowSetup", stcUser.AcademicBookTipShowSetup)
			AddPreference(objTable, "AcademicBookTipShowStatus", stcUser.AcademicBookTipShowStatus)
			AddPreference(objTable, "AcademicBookTipShowReservationID", stcUser.AcademicBookTipShowReservationID)
			AddPreference(objTable, "AcademicBookTipShowBookingID", stcUser.AcademicBookTipShowBookingID)
			AddPreference(objTable, "AcademicBookTipShowContactName", stcUser.AcademicBookTipShowContactName)
			AddPreference(objTable, "AcademicBookTipShowContactPhone", stcUser.AcademicBookTipShowContactPhone)
			AddPreference(objTable, "AcademicBookTipShowContactFax", stcUser.AcademicBookTipShowContactFax)
			AddPreference(objTable, "AcademicBookTipShowContactEmailAddress", stcUser.AcademicBookTipShowContactEmailAddress)
			AddPreference(objTable, "AcademicBookTipShowBillingReference", stcUser.AcademicBookTipShowBillingReference)
			AddPreference(objTable, "AcademicBookTipShowServiceOrdersExist", stcUser.AcademicBookTipShowServiceOrdersExist)
			AddPreference(objTable, "AcademicBookTipShowEventType", stcUser.AcademicBookTipShowEventType)
			AddPreference(objTable, "AcademicBookTipShowEventCoordinator", stcUser.AcademicBookTipShowEventCoordinator)
			AddPreference(objTable, "AcademicBookTipShowSalesperson", stcUser.AcademicBookTipShowSalesperson)
			AddPreference(objTable, "AcademicBookTipShowOutlookAppointment", stcUser.AcademicBookTipShowOutlookAppointment)
			AddPreference(objTable, "AcademicBookTipShowFirstBooking", stcUser.AcademicBookTipShowFirstBooking)
			AddPreference(objTable, "AcademicBookTipShowLastBooking", stcUser.AcademicBookTipShowLastBooking)
			AddPreference(objTable, "AcademicBookTipShowTotalBookings", stcUser.AcademicBookTipShowTotalBookings)

			' The unpublished tip options are a separate set from the Academic tip options above,
			' and each has its own row.
			AddPreference(objTable, "AcademicBookTipUnpublishedShowDate", stcUser.AcademicBookTipUnpublishedShowDate)
			AddPreference(objTable, "AcademicBookTipUnpublishedShowRoom", stcUser.AcademicBookTipUnpublishedShowRoom)
			AddPreference(objTable, "AcademicBookTipUnpublishedShowBuilding", stcUser.AcademicBookTipUnpublishedShowBuilding)
			AddPreference(objTable, "AcademicBookTipUnpublishedShowInstructor", stcUser.AcademicBookTipUnpublishedShowInstructor)
			AddPreference(objTable, "AcademicBookTipUnpublishedShowCourseTitle", stcUser.AcademicBookTipUnpublishedShowCourseTitle)
			AddPreference(objTable, "AcademicBookTipUnpublishedShowTime", stcUser.AcademicBookTipUnpublishedShowTime)
			AddPreference(objTable, "AcademicBookTipUnpublishedShowSetup", stcUser.AcademicBookTipUnpublishedShowSetup)

			' The startup mode, room display, building display and colour-basis options are saved
			' as integers.
			AddPreference(objTable, "AcademicBookStartupMode", CInt(stcUser.AcademicBookStartupMode))
			AddPreference(objTable, "AcademicBookStartupAlwaysPrompt", stcUser.AcademicBookStartupAlwaysPrompt)
			AddPreference(objTable, "AcademicBookRoomDisplay", CInt(stcUser.AcademicBookRoomDisplay))
			AddPreference(objTable, "AcademicBookBuildingDisplay", CInt(stcUser.AcademicBookBuildingDisplay))
			AddPreference(objTable, "AcademicBookSplitterHPosition", stcUser.AcademicBookSplitterHPosition)
			AddPreference(objTable, "AcademicBookHighlightEmptyRooms", stcUser.AcademicBookHighlightEmptyRooms)
			' The Academic highlight colour is saved through ToArgb, like the Book colour above.
			AddPreference(objTable, "AcademicBookHighlightEmptyRoomsColor", stcUser.AcademicBookHighlightEmptyRoomsColor.ToArgb())
			AddPreference(objTable, "AcademicBookBookingColorsBasedOn", CInt(stcUser.AcademicBookBookingColorsBasedOn))
			AddPreference(objTable, "AcademicBookExcludeWeekends", stcUser.AcademicBookExcludeWeekends)
			AddPreference(objTable, "AcademicBookInstructorShowBuilding", stcUser.AcademicBookInstructorShowBuilding)
			AddPreference(objTable, "AcademicBookInstructorShowRoom", stcUser.AcademicBookInstructorShowRoom)
			' These two values are converted with CStr, so the saved text follows the
			' conversion rules VB applies to their type, not the integer or flag form used by
			' most options here.
			AddPreference(objTable, "AcademicBookPrintStartTime", CStr(Me.AcademicBookPrintStartTime))
			AddPreference(objTable, "AcademicBookPrintEndTime", CStr(Me.AcademicBookPrintEndTime))

			' DefaultDomainID and DefaultDomainTermID sit inside the Academic block, so they are
			' not sent without that key, even though their names do not start with Academic.
			AddPreference(objTable, "DefaultDomainID", stcUser.DefaultDomainID)
			AddPreference(objTable, "DefaultDomainTermID", stcUser.DefaultDomainTermID)
		End If
		' From here on, options are written for every user, whatever the licence keys.
		AddPreference(objTable, "ReservationWizardSetupTeardown", stcUser.ReservationWizardSetupTeardown)
		' The search method is saved as its integer value.
		AddPreference(objTable, "ReservationWizardSearchMethod", CInt(stcUser.ReservationWizardSearchMethod))
		AddPreference(objTable, "RemindersHideCancelled", stcUser.RemindersHideCancelled)
		AddPreference(objTable, "ReportSetupBookingStartsOnly", stcUser.ReportSetupBookingStartsOnly)
		AddPreference(objTable, "ReservationWizardAvailableAllDay", stcUser.ReservationWizardAvailableAllDay)
		AddPreference(objTable, "ReservationNumberOfRooms", stcUser.ReservationNumberOfRooms)
		' EmailFormat is written for every user through CInt, whatever the mail client settings.
		AddPreference(objTable, "EmailFormat", CInt(stcUser.EmailFormat))
		AddPreference(objTable, "AutomaticallyCheckDashboardAtStartup", stcUser.AutomaticallyCheckDashboardAtStartup)
		AddPreference(objTable, "NotificationsDisplayType", CInt(stcUser.NotificationsDisplayType))
		' CourseUpdatesDisplayType is read through Me, while the other display types beside it
		' come from stcUser. All of them are saved as integers.
		AddPreference(objTable, "CourseUpdatesDisplayType", CInt(Me.CourseUpdatesDisplayType))
		AddPreference(objTable, "RemindersDisplayType", CInt(stcUser.RemindersDisplayType))
		AddPreference(objTable, "WaitListDisplayType", CInt(stcUser.WaitListDisplayType))
		AddPreference(objTable, "ReconfirmDatesDisplayType", CInt(stcUser.ReconfirmDatesDisplayType))
		AddPreference(objTable, "BuildingHoursExceptionsDisplayType", CInt(stcUser.BuildingHoursExceptionsDisplayType))
		AddPreference(objTable, "ShowSmallIconsOnToolbar", stcUser.ShowSmallIconsOnToolbar)
		' The NoShow e-mail flags are plain flags written for every user. NoShowEmailFrom below is
		' the one converted with CInt.
		AddPreference(objTable, "NoShowEmailToContact", stcUser.NoShowEmailToContact)
		AddPreference(objTable, "NoShowEmailToAltContact", stcUser.NoShowEmailToAltContact)
		AddPreference(objTable, "NoShowEmailToGroup", stcUser.NoShowEmailToGroup)
		AddPreference(objTable, "NoShowEmailToWebUser", stcUser.NoShowEmailToWebUser)
		AddPreference(objTable, "NoShowEmailCCContact", stcUser.NoShowEmailCCContact)
		AddPreference(objTable, "NoShowEmailCCAltContact", stcUser.NoShowEmailCCAltContact)
		AddPreference(objTable, "NoShowEmailCCGroup", stcUser.NoShowEmailCCGroup)
		AddPreference(objTable, "NoShowEmailCCWebUser", stcUser.NoShowEmailCCWebUser)
		AddPreference(objTable, "NoShowEmailFrom", CInt(stcUser.NoShowEmailFrom))
		' The subject line is passed unconverted and is stored as text in the value column.
		AddPreference(objTable, "NoShowSubjectLine", stcUser.NoShowSubjectLine)

		AddPreference(objTable, "HolidayBrowseOld", stcUser.HolidayBrowseOld)

		' Both record counts are written for every user.
		AddPreference(objTable, "BillingReferenceNumberOfRecords", stcUser.BillingReferenceNumberOfRecords)
		AddPreference(objTable, "PONumberNumberOfRecords", stcUser.PONumberNumberOfRecords)

		AddPreference(objTable, "OpenMDIMaximized", stcUser.OpenMDIMaximized)

		AddPreference(objTable, "VisitorGroupLookup", stcUser.VisitorGroupLookup)

		' From here on, many values are unqualified member names rather than stcUser or Me. This
		' one is an enum-style value saved through CInt.
		AddPreference(objTable, "DefaultEmailAddressSearchType", CInt(DefaultEmailAddressSearchType))

		AddPreference(objTable, "AlwaysUseDepartmentEmailAddress", AlwaysUseDepartmentEmailAddress)

		' UseOutlookEmailSignature is written for every user. The UseOutlook flag above is written
		' only when global e-mail settings are off.
		AddPreference(objTable, "UseOutlookEmailSignature", UseOutlookEmailSignature)
		' Unlike the other options, the signature goes in the extra argument and the option
		' value is left empty.
		AddPreference(objTable, "SMTPEmailSignature", String.Empty, SMTPEmailSignature)

		AddPreference(objTable, "ReservationWizardSortRoomsByBookSequence", ReservationWizardSortRoomsByBookSequence)

		AddPreference(objTable, "ReservationWizardPanel2SplitterPosition", ReservationWizardPanel2SplitterPosition)

		' NavigatorOpenType is saved as an integer, well apart from the other Navigator options.
		AddPreference(objTable, "NavigatorOpenType", CInt(NavigatorOpenType))

		AddPreference(objTable, "UseDefaultTimeZoneForAuditTimes", UseDefaultTimeZoneForAuditTimes)

		' The default currency ID is written for every user, with no licence check.
		AddPreference(objTable, "DefaultCurrencyID", DefaultCurrencyID)

		AddPreference(objTable, "GroupNavigatorDefaultSelection", CInt(GroupNavigatorDefaultSelection))

		' This dashboard view option is written whatever licences are held, although the web
		' reservation list options need the WebUser key.
		AddPreference(objTable, "DashboardWebReservationsView", DashboardWebReservationsView)

		' The scalar Manage Services options depend on this licence key. The category, state
		' and status lists further down are written even when the key is absent.
		If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.ManageServices) Then
			' Only the values in this block depend on the ManageServices key. The enum-style ones
			' are saved through CInt.
			AddPreference(objTable, "ManageServicesTimerInterval", ManageServicesTimerInterval)
			AddPreference(objTable, "ManageServicesRESTimeDisplay", CInt(ManageServicesRESTimeDisplay))
			AddPreference(objTable, "ManageServicesShowDeleted", ManageServicesShowDeleted)
			AddPreference(objTable, "ManageServicesHighlightHours", ManageServicesHighlightHours)
			AddPreference(objTable, "ManageServicesBuildingID", ManageServicesBuildingID)
			AddPreference(objTable, "ManageServicesBuildingViewType", CInt(ManageServicesBuildingViewType))
			AddPreference(objTable, "ManageServicesCategoryID", ManageServicesCategoryID)
		End If

		' Check-in/check-out options are sent only when the CheckInOut licence key is present.
		If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.CheckInOut) Then
			' The CheckInHomeCities value below is passed as it is, with no conversion at the
			' call.
			AddPreference(objTable, "CheckInCheckOutBuildingID", stcUser.CheckInCheckOutBuildingID)
			AddPreference(objTable, "CheckInHomeCities", stcUser.CheckInHomeCities)
			AddPreference(objTable, "CheckInStatusBuildingID", stcUser.CheckInStatusBuildingID)
			' CType to Integer gives the same value as the CInt used elsewhere, so this option is
			' stored in the same integer form.
			AddPreference(objTable, "CheckInStatusBuildingViewType", CType(stcUser.CheckInStatusBuildingViewType, Integer))
			AddPreference(objTable, "CheckInStatusFloorID", stcUser.CheckInStatusFloorID)
			AddPreference(objTable, "CheckInStatusRoomTypeID", stcUser.CheckInStatusRoomTypeID)
			AddPreference(objTable, "CheckInStatusGroupTypeID", stcUser.CheckInStatusGroupTypeID)
		End If

		' The dashboard flags and the day count are written for every user, whatever the licence
		' keys.
		AddPreference(objTable, "DashboardShowBuildingHoursExceptions", stcUser.DashboardShowBuildingHoursExceptions)
		AddPreference(objTable, "DashboardShowAnalytics", stcUser.DashboardShowAnalytics)
		AddPreference(objTable, "DashboardShowExecutiveOverview", stcUser.DashboardShowExecutiveOverview)
		AddPreference(objTable, "DashboardThruTodayDays", stcUser.DashboardThruTodayDays)
		AddPreference(objTable, "DashboardShowReconfirmDates", stcUser.DashboardShowReconfirmDates)
		AddPreference(objTable, "DashboardShowWaitList", stcUser.DashboardShowWaitList)
		AddPreference(objTable, "DashboardShowWebRequests", stcUser.DashboardShowWebRequests)
		AddPreference(objTable, "DashboardShowReminders", stcUser.DashboardShowReminders)
		AddPreference(objTable, "DashboardShowWebReservations", stcUser.DashboardShowWebReservations)

		' Reminders
		For Each intID As Integer In stcUser.RemindersResponsibleUsers
			' Like the lists that follow, this loop runs for every user, not inside a licence
			' block, and writes one row per ID. An empty list writes no row with this name.
			AddPreference(objTable, "RemindersResponsibleUser", intID)
		Next

		' Wait List
		For Each intID As Integer In stcUser.WaitListStatuses
			' Wait-list statuses and buildings are saved as two separate per-ID lists under
			' different option names.
			AddPreference(objTable, "WaitListStatus", intID)
		Next

		For Each intID As Integer In stcUser.WaitListBuildings
			AddPreference(objTable, "WaitListBuilding", intID)
		Next

		' Reconfirm Dates
		For Each intID As Integer In stcUser.ReconfirmDatesStatuses
			' The reconfirm-date lists follow the same per-ID pattern, with their own option
			' names.
			AddPreference(objTable, "ReconfirmDatesStatus", intID)
		Next

		For Each intID As Integer In stcUser.ReconfirmDatesBuildings
			AddPreference(objTable, "ReconfirmDatesBuilding", intID)
		Next

		' Building Hours Exceptions
		For Each intID As Integer In stcUser.BuildingHoursExceptionsStatuses
			' The building hours exception statuses and buildings each get their own option name.
			AddPreference(objTable, "BuildingHoursExceptionsStatus", intID)
		Next

		For Each intID As Integer In stcUser.BuildingHoursExceptionsBuildings
			AddPreference(objTable, "BuildingHoursExceptionsBuilding", intID)
		Next

		' Executive Overview
		For Each intID As Integer In stcUser.ExecutiveOverviewStatuses
			' The executive overview lists work the same way. Duplicate IDs become duplicate rows.
			AddPreference(objTable, "ExecutiveOverviewStatus", intID)
		Next

		For Each intID As Integer In stcUser.ExecutiveOverviewBuildings
			AddPreference(objTable, "ExecutiveOverviewBuilding", intID)
		Next

		' Manage Services
		For Each intID As Integer In ManageServicesCategories
			' These three lists are read from unqualified members rather than stcUser.
			AddPreference(objTable, "ManageServicesCategory", intID)
		Next

		For Each intID As Integer In ManageServicesStates
			AddPreference(objTable, "ManageServicesState", intID)
		Next

		For Each intID As Integer In ManageServicesStatuses
			' This loop is the last to add rows. The XML is built from the table right after it,
			' so a row added after that point would not reach the stored procedure.
			AddPreference(objTable, "ManageServicesStatus", intID)
		Next

		' Add User ID
		objParameters.Add("@UserID", SqlDbType.Int).Value = stcUser.ID

		' Add Preferences
		objParameters.Add("@Preferences", SqlDbType.Xml).Value = dsPreferences.GetXml()

		' Execute Query
		objDataAccess.Execute("tellera_SYS_SaveUserPreferences", objParameters)

		' Dispose
		objTable.Dispose()
		' The DataSet is disposed only after the call that sends the XML, because GetXml
		' builds the parameter value from it. The table was disposed first and belongs to this
		' DataSet.
		dsPreferences.Dispose()

		' The data access component also supplied the parameter collection, so it is disposed
		' only once the stored procedure call has finished with those parameters.
		objDataAccess.Dispose()
		' The method has no Try/Finally. If Execute or any earlier step throws, the exception goes
		' to the caller and neither the Dispose calls above nor these assignments run.
		objDataAccess = Nothing
		objParameters = Nothing
	End Sub

#End Region

#End Region

#End Region

End Class

' End of Namespace
