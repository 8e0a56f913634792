' Keeps the user's preference structure and its helper types for the User class, and caches each
' form's last window position and size for the current user. WindowSettings loads the user's rows
' into one DataView when it is constructed. Save changes only that in-memory copy and flags the
' rows it writes with Changed. GetWindowSettings applies a stored row to a form, and SaveAll
' writes the flagged rows back through a stored procedure. Every lookup is keyed on TELLERAUser.ID
' and the form name with a leading "frm" removed, and all methods share the one view and its
' RowFilter.
Imports System.Data.SqlClient
Imports TELLERA.Common.Globals.Variables

Partial Public Class User
    Implements IDisposable

    ''' <summary>
    ''' Pairs a CRN value with a date; fields declared with Dim inside a structure are public.
    ''' </summary>
    Public Structure CourseItem
        Dim CRN As String
        Dim [Date] As Date
    End Structure

    ''' <summary>
    ''' Members without explicit values count up from the one before, so Booking is 1 and
    ''' ServiceOrder is 2.
    ''' </summary>
    Private Enum OpenType
        Reservation = 0
        Booking
        ServiceOrder
    End Enum

    ''' <summary>
    ''' Pairs a reservation ID with a date; as a structure it is copied on assignment.
    ''' </summary>
    Private Structure ReservationItem
        Dim ID As Integer
        Dim [Date] As Date
    End Structure

    ''' <summary>
    ''' Holds the user's preferences as one value type. A fresh instance has zero, False and Nothing
    ''' in its fields, so each List(Of Integer) must be created before items are added. Copying the
    ''' structure copies the list references, so both copies share the same lists.
    ''' </summary>
    Private Structure UserSettings
        Dim Active As Boolean
        Dim [Type] As Constants.UserType
        Dim AcademicType As Constants.AcademicType
        Dim AcademicUnitID As Integer
        Dim FormatDateLong As String
        Dim FormatDateShort As String
        Dim FormatDateShortPlusDay As String
        Dim FormatDateTimeShort As String
        Dim FormatDateTimeFull As String
        Dim FormatTime As String
        Dim DefaultBuildingID As Integer
        Dim DefaultBuildingType As Constants.BuildingViewType
        Dim DefaultEndTime As Date
        Dim DefaultEventName As String
        Dim DefaultEventTypeID As Integer
        Dim DefaultStartTime As Date
        Dim DefaultStatusID As Integer
        Dim DefaultReservationSourceID As Integer
        Dim DepartmentID As Integer
        Dim EmailAddress As String
        Dim EventCoordinator As Boolean
        Dim Fax As String
        Dim ID As Integer
        Dim Initials As String
        Dim LoggedIn As Boolean
        Dim MilitaryTime As Boolean
        Dim Name As String
        Dim UserName As String
        Dim Password As String
        Dim AuthToken As String
        Dim AuthTokenExpiration As Date
        Dim Phone As String
        Dim SalesPerson As Boolean
        Dim TaskID As Integer
        Dim TemplateID As Integer
        Dim TimeZoneID As Integer
        Dim PaperSize As Constants.PaperSize
        Dim TipOfDay As Boolean
        Dim VisioSupport As Boolean
        Dim ReviewNotificationsOnOpen As Boolean
        Dim RememberWindowCoordinates As Boolean
        Dim ResetFilters As Boolean
        Dim CloseReportSetupForm As Boolean
        Dim UseGlobalEmailSettings As Boolean
        Dim UseOutlook As Boolean
        Dim UseLotusNotes As Boolean
        Dim SMTPServer As String
        Dim SMTPMode As Constants.SMTPMode
        Dim SMTPUserName As String
        Dim SMTPPassword As String
        Dim NavigatorShowDeleted As Boolean
        Dim NavigatorShowOld As Boolean
        Dim NavigatorShowCanceled As Boolean
        Dim NavigatorShowReservationReminders As Boolean
        Dim NavigatorShowReservationComments As Boolean
        Dim NavigatorShowReservationAttachments As Boolean
        Dim NavigatorShowReservationUDFs As Boolean
        Dim NavigatorShowReservationAttendees As Boolean
        Dim NavigatorShowReservationTransactions As Boolean
        Dim NavigatorShowReservationHistory As Boolean
        Dim NavigatorShowReservationEmails As Boolean
        Dim NavigatorShowBookingReminders As Boolean
        Dim NavigatorShowBookingComments As Boolean
        Dim NavigatorShowBookingAttachments As Boolean
        Dim NavigatorShowBookingDrawings As Boolean
        Dim NavigatorShowBookingHistory As Boolean
        Dim NavigatorShowServiceOrderReminders As Boolean
        Dim NavigatorShowServiceOrderComments As Boolean
        Dim NavigatorShowServiceOrderAttachments As Boolean
        Dim NavigatorShowServiceOrderUDFs As Boolean
        Dim NavigatorShowServiceOrderHistory As Boolean
        Dim NavigatorShowServiceOrderDetailHistory As Boolean
        Dim NavigatorHideEmptyTabs As Boolean
        Dim NavigatorFolderDoubleClickMode As Constants.NavigatorDoubleClickMode
        Dim NavigatorShowWizardsInMenu As Boolean
        ''' <summary>
        ''' Category IDs; Nothing until a list is assigned.
        ''' </summary>
        Dim NavigatorHighlightCategories As List(Of Integer)
        Dim NavigatorSplitterPositionV As Integer
        Dim NavigatorSplitterPositionH As Integer
        Dim NavigatorSendConfirmationOption As Constants.NavigatorSendConfirmationOption
        Dim NavigatorBookingStatusChangeSendConfirmation As Boolean
        Dim NavigatorToolsShowUnchangedResultsOnly As Boolean
        Dim NavigatorInvoicedBackColor As Color
        Dim NavigatorBookingDisplayTime As Constants.NavigatorBookingDisplayTime
        Dim NavigatorConfirmationEmailFromOption As Constants.EmailFrom
        Dim NavigatorChangeStatusUpdateReservation As Boolean
        Dim NavigatorServiceOrdersShowPricing As Boolean
        Dim NavigatorServiceOrdersShowItemNotes As Boolean
        Dim NavigatorServiceOrdersShowItemSpecialInstructions As Boolean
        Dim NavigatorServiceOrdersHighlightDays As Integer
        Dim NavigatorServiceOrdersFooterID As Integer
        Dim NavigatorToolsChangeStatusStatusID As Integer
        Dim NavigatorConfirmationPromptForAttachments As Boolean
        Dim NotificationsShowNewOnly As Boolean
        Dim NotificationVSplitterPosition As Integer
        Dim NotificationHSplitterPosition As Integer
        Dim BookDisplayText As Constants.BookDisplayText
        Dim BookStartHour As Integer
        Dim BookDisplayTimeInterval As Integer
        Dim BookBuildingID As Integer
        Dim BookDate As Date
        Dim BookViewAllBuildings As Boolean
        Dim BookView As Constants.BookView
        Dim BookViewType As Constants.BuildingViewType
        Dim BookTimeZone As Integer
        Dim BookTipShowDate As Boolean
        Dim BookTipShowRoom As Boolean
        Dim BookTipShowBuilding As Boolean
        Dim BookTipShowGroup As Boolean
        Dim BookTipShowEventName As Boolean
        Dim BookTipShowReservedTime As Boolean
        Dim BookTipShowEventTime As Boolean
        Dim BookTipShowSetup As Boolean
        Dim BookTipShowStatus As Boolean
        Dim BookTipShowReservationID As Boolean
        Dim BookTipShowBookingID As Boolean
        Dim BookTipShowContactName As Boolean
        Dim BookTipShowContactPhone As Boolean
        Dim BookTipShowContactFax As Boolean
        Dim BookTipShowContactEmailAddress As Boolean
        Dim BookTipShowBillingReference As Boolean
        Dim BookTipShowServiceOrdersExist As Boolean
        Dim BookTipShowEventType As Boolean
        Dim BookTipShowEventCoordinator As Boolean
        Dim BookTipShowSalesperson As Boolean
        Dim BookTipShowOutlookAppointment As Boolean
        Dim BookTipShowFirstBooking As Boolean
        Dim BookTipShowLastBooking As Boolean
        Dim BookTipShowTotalBookings As Boolean
        Dim BookStartupMode As Constants.BuildingViewType
        Dim BookStartupAlwaysPrompt As Boolean
        Dim BookStartupGoToToday As Boolean
        Dim BookRoomDisplay As Constants.RoomDisplay
        Dim BookBuildingDisplay As Constants.BuildingDisplay
        Dim BookSplitterHPosition As Integer
        Dim BookHighlightEmptyRooms As Boolean
        Dim BookHighlightEmptyRoomsColor As Color
        Dim BookBookingColorsBasedOn As Constants.BookBookingColorsBasedOn
        Dim BookRefreshTime As Constants.BookRefreshTime
        Dim BookHideCurrentTimeLine As Boolean
        Dim BookMaxRooms As Integer
        Dim NotificationRulesExist As Boolean
        Dim BrowseNumberOfRecords As Integer
        Dim BrowseFilterMode As Integer
        Dim BrowseMode As Integer
        Dim BrowseBookingStartsOrEndsInDateRange As Boolean
        Dim BrowseNoWarning As Boolean
        Dim BrowseIncludeComboRoomComponents As Boolean
        Dim BrowseShowServiceOrderItems As Boolean
        Dim QueryBuilderIncludeComboRoomComponents As Boolean
        Dim CalendarAutoGetData As Boolean
        Dim CalendarSplitterPositionH As Integer
        Dim ReportStartDate As Date
        Dim ReportEndDate As Date
        Dim ReportStartTime As Date
        Dim ReportEndTime As Date
        Dim DepartmentIsValid As Boolean
        Dim TELLERADictionaryPath As String
        Dim TempFilePath As String
        Dim GroupBrowseNumberOfRecords As Integer
        Dim GroupBrowseShowActiveGroups As Boolean
        Dim GroupBrowseShowInactiveGroups As Boolean
        Dim GroupBrowseShowActiveContacts As Boolean
        Dim GroupBrowseShowInactiveContacts As Boolean
        Dim GroupBrowseShowOldReservations As Boolean
        Dim GroupBrowseSplitterHPosition As Integer
        Dim AttendeesNumberOfRecords As Integer
        Dim WebUserNumberOfRecords As Integer
        Dim DefaultDrawingApplication As String
        Dim TimeInterval As Constants.IntervalMinutes
        Dim QueryBuilderNumberOfRecords As Integer
        ''' <summary>
        ''' A second set of book display settings with its own values, separate from the Book fields
        ''' above.
        ''' </summary>
        Dim AcademicBookDisplayText As Constants.BookDisplayText
        Dim AcademicBookStartHour As Integer
        Dim AcademicBookBuildingID As Integer
        Dim AcademicBookDate As Date
        Dim AcademicBookViewAllBuildings As Boolean
        Dim AcademicBookViewType As Constants.BuildingViewType
        Dim AcademicBookTimeZone As Integer
        Dim AcademicBookTipShowDate As Boolean
        Dim AcademicBookTipShowRoom As Boolean
        Dim AcademicBookTipShowBuilding As Boolean
        Dim AcademicBookTipShowGroup As Boolean
        Dim AcademicBookTipShowEventName As Boolean
        Dim AcademicBookTipShowReservedTime As Boolean
        Dim AcademicBookTipShowEventTime As Boolean
        Dim AcademicBookTipShowStatus As Boolean
        Dim AcademicBookTipShowReservationID As Boolean
        Dim AcademicBookTipShowBookingID As Boolean
        Dim AcademicBookTipShowContactName As Boolean
        Dim AcademicBookTipShowContactPhone As Boolean
        Dim AcademicBookTipShowContactFax As Boolean
        Dim AcademicBookTipShowContactEmailAddress As Boolean
        Dim AcademicBookTipShowBillingReference As Boolean
        Dim AcademicBookTipShowEventCoordinator As Boolean
        Dim AcademicBookTipShowSalesperson As Boolean
        Dim AcademicBookTipShowOutlookAppointment As Boolean
        Dim AcademicBookTipShowFirstBooking As Boolean
        Dim AcademicBookTipShowLastBooking As Boolean
        Dim AcademicBookTipShowServiceOrdersExist As Boolean
        Dim AcademicBookTipShowEventType As Boolean
        Dim AcademicBookTipShowSetup As Boolean
        Dim AcademicBookTipShowTotalBookings As Boolean
        Dim AcademicBookTipUnpublishedShowDate As Boolean
        Dim AcademicBookTipUnpublishedShowBuilding As Boolean
        Dim AcademicBookTipUnpublishedShowRoom As Boolean
        Dim AcademicBookTipUnpublishedShowInstructor As Boolean
        Dim AcademicBookTipUnpublishedShowCourseTitle As Boolean
        Dim AcademicBookTipUnpublishedShowTime As Boolean
        Dim AcademicBookTipUnpublishedShowSetup As Boolean
        Dim AcademicBookStartupMode As Constants.BuildingViewType
        Dim AcademicBookStartupAlwaysPrompt As Boolean
        Dim AcademicBookRoomDisplay As Constants.RoomDisplay
        Dim AcademicBookBuildingDisplay As Constants.BuildingDisplay
        Dim AcademicBookSplitterHPosition As Integer
        Dim AcademicBookHighlightEmptyRooms As Boolean
        Dim AcademicBookHighlightEmptyRoomsColor As Color
        Dim AcademicBookBookingColorsBasedOn As Constants.BookBookingColorsBasedOn
        Dim AcademicBookExcludeWeekends As Boolean
        Dim AcademicBookInstructorShowBuilding As Boolean
        Dim AcademicBookInstructorShowRoom As Boolean
        Dim DomainID As Integer
        Dim DefaultDomainID As Integer
        Dim DefaultDomainTermID As Integer
        Dim ReservationWizardSetupTeardown As String
        Dim ReservationWizardSearchMethod As Constants.SearchMethod
        Dim RemindersHideCancelled As Boolean
        ''' <summary>
        ''' User IDs; Nothing until a list is assigned.
        ''' </summary>
        Dim RemindersResponsibleUsers As List(Of Integer)
        Dim ReportSetupBookingStartsOnly As Boolean
        Dim ReservationWizardAvailableAllDay As Boolean
        Dim ReservationNumberOfRooms As Integer
        Dim EmailFormat As Constants.EmailFormat
        Dim AutomaticallyCheckDashboardAtStartup As Boolean
        Dim DashboardShowReminders As Boolean
        Dim DashboardShowWebReservations As Boolean
        Dim DashboardShowWebRequests As Boolean
        Dim DashboardShowWaitList As Boolean
        Dim DashboardShowReconfirmDates As Boolean
        Dim DashboardShowBuildingHoursExceptions As Boolean
        Dim DashboardShowAnalytics As Boolean
        Dim DashboardShowExecutiveOverview As Boolean
        Dim DashboardThruTodayDays As Integer
        Dim NotificationsDisplayType As Constants.DashboardDisplayType
        Dim RemindersDisplayType As Constants.DashboardDisplayType
        Dim WebReservationsDisplayType As Constants.DashboardDisplayType
        Dim WebRequestsDisplayType As Constants.DashboardDisplayType
        Dim WaitListDisplayType As Constants.DashboardDisplayType
        Dim ReconfirmDatesDisplayType As Constants.DashboardDisplayType
        Dim BuildingHoursExceptionsDisplayType As Constants.DashboardDisplayType
        ''' <summary>
        ''' These status and building ID lists start as Nothing, like every reference field in a new
        ''' instance.
        ''' </summary>
        Dim WebReservationsStatuses As List(Of Integer)
        Dim WebReservationsBuildings As List(Of Integer)
        Dim WebRequestStatuses As List(Of Integer)
        Dim WebRequestBuildings As List(Of Integer)
        Dim WaitListStatuses As List(Of Integer)
        Dim WaitListBuildings As List(Of Integer)
        Dim ReconfirmDatesStatuses As List(Of Integer)
        Dim ReconfirmDatesBuildings As List(Of Integer)
        Dim BuildingHoursExceptionsStatuses As List(Of Integer)
        Dim BuildingHoursExceptionsBuildings As List(Of Integer)
        Dim ExecutiveOverviewStatuses As List(Of Integer)
        Dim ExecutiveOverviewBuildings As List(Of Integer)
        Dim ReconfirmStatusesExist As Boolean
        Dim WaitListStatusesExist As Boolean
        Dim ShowSmallIconsOnToolbar As Boolean
        Dim NoShowEmailToContact As Boolean
        Dim NoShowEmailToAltContact As Boolean
        Dim NoShowEmailToGroup As Boolean
        Dim NoShowEmailToWebUser As Boolean
        Dim NoShowEmailCCContact As Boolean
        Dim NoShowEmailCCAltContact As Boolean
        Dim NoShowEmailCCGroup As Boolean
        Dim NoShowEmailCCWebUser As Boolean
        Dim NoShowEmailFrom As Constants.EmailFrom
        Dim NoShowSubjectLine As String
        Dim HolidayBrowseOld As Boolean
        Dim CheckInCheckOutBuildingID As Integer
        Dim CheckInHomeCities As String
        Dim CheckInStatusBuildingID As Integer
        Dim CheckInStatusBuildingViewType As Constants.BuildingViewType
        Dim CheckInStatusFloorID As Integer
        Dim CheckInStatusRoomTypeID As Integer
        Dim CheckInStatusGroupTypeID As Integer
        Dim BillingReferenceNumberOfRecords As Integer
        Dim PONumberNumberOfRecords As Integer
        Dim IALoggedIn As Boolean
        Dim OpenMDIMaximized As Boolean
        Dim VisitorGroupLookup As Boolean
    End Structure

    ''' <summary>
    ''' Only drops the reference held in stcUser; after this, reads of stcUser see Nothing.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        'Perform any necessary cleanup of the object.
        stcUser = Nothing
    End Sub
End Class

''' <summary>
''' Owns a DataView that Dispose releases. Lookups filter by the user ID current at call time, while
''' SaveAll sends the UserID stored in each row.
''' </summary>
Public Class WindowSettings
    Implements IDisposable

    ''' <summary>
    ''' The single cached view used by every method; FindSetting and SaveAll both rewrite its
    ''' RowFilter, so any code reading it must set its own filter first.
    ''' </summary>
    Private dvwWindowSettings As DataView

    ''' <summary>
    ''' Loads rows for TELLERAUser.ID, so the user must be set before an instance is created.
    ''' </summary>
    Sub New()
        ReloadWindowSettings()
    End Sub

    ''' <summary>
    ''' Replaces the cached view with the database rows for the current user. Rows flagged by Save
    ''' but not yet written by SaveAll are lost along with the old view.
    ''' </summary>
    Public Sub ReloadWindowSettings()
        Dim cmp As New DataAccessComponent

        ' The @UserID value is read now, so the rows belong to whichever user is current when this
        ' runs.
        dvwWindowSettings = cmp.RetrieveVerified("endpoint_command23",
            New SqlParameter("@UserID", TELLERAUser.ID))

        dvwWindowSettings.AllowDelete = True
        dvwWindowSettings.AllowNew = True

        ' The data component is released right after loading; the returned view is kept and used
        ' by every later method.
        cmp.Dispose()
        cmp = Nothing
    End Sub

    ''' <summary>
    ''' Runs the reset procedure for the current user, then reloads so the cache holds what the
    ''' database now has rather than the old coordinates. Any rows flagged but not yet saved are
    ''' discarded by the reload.
    ''' </summary>
    Public Sub ResetWindowCoordinates()
        Dim cmp As New DataAccessComponent
        Dim cmd As SqlParameterCollection = cmp.ParameterCollection

        cmd.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

        cmp.Execute("tellera_SYS_ResetWindowCoordinates", cmd)

        cmp.Dispose()
        cmp = Nothing

        ReloadWindowSettings()
    End Sub

    ''' <summary>
    ''' Records the form's current bounds in the cache only; nothing reaches the database until
    ''' SaveAll. Does nothing when the user has turned off remembering coordinates.
    ''' </summary>
    Public Sub Save(ByVal frm As Form)
        If Not TELLERAUser.RememberWindowCoordinates Then Exit Sub

        Dim strForm As String
        Dim drwView As DataRowView
        Dim drwNewRow As DataRow

        ' Mid is 1-based, so "frmBooking" becomes "Booking". A form named plain "Booking" maps to
        ' the same key and shares the row.
        If frm.Name.StartsWith("frm") Then
            strForm = Mid(frm.Name, 4)
        Else
            strForm = frm.Name
        End If

        ' Besides returning the row, FindSetting leaves the view filtered to this user and form.
        drwView = FindSetting(strForm)
        ' The row is rewritten when none exists or when any stored value differs from the form.
        ' When every value matches, the row is left as it is, including its Changed flag.
        If drwView Is Nothing OrElse _
        Not drwView("UserID") = TELLERAUser.ID OrElse _
        Not drwView("Form") = strForm OrElse _
        Not drwView("WindowLeft") = frm.Left OrElse _
        Not drwView("WindowTop") = frm.Top OrElse _
        Not drwView("WindowHeight") = frm.Height OrElse _
        Not drwView("WindowWidth") = frm.Width Then

            ' The replacement row is built from the form's values before the old row is deleted,
            ' so nothing is read through the DataRowView after its row is gone.
            drwNewRow = dvwWindowSettings.Table.NewRow()
            drwNewRow("UserID") = TELLERAUser.ID
            drwNewRow("Form") = strForm
            drwNewRow("WindowLeft") = frm.Left
            drwNewRow("WindowTop") = frm.Top
            drwNewRow("WindowHeight") = frm.Height
            drwNewRow("WindowWidth") = frm.Width
            ' AcceptChanges below clears the table's own added/modified state, so this column is
            ' the only marker SaveAll uses to find rows to write.
            drwNewRow("Changed") = 1
            If Not drwView Is Nothing Then
                ' Delete followed by AcceptChanges removes the old row from the table entirely,
                ' which keeps one row per form key.
                drwView.Row.Delete()
                dvwWindowSettings.Table.AcceptChanges()
            End If
            dvwWindowSettings.Table.Rows.Add(drwNewRow)
            dvwWindowSettings.Table.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Restores with no cascade offset, the same as passing 0.
    ''' </summary>
    Public Sub GetWindowSettings(ByRef frm As Form)
        'provide access with offset count of 0
        GetWindowSettings(frm, 0)
    End Sub
    ''' <summary>
    ''' Applies stored bounds to the form. It skips when remembering is off, when the form is
    ''' minimized or maximized, or when there is no base form to test against. Each step of
    ''' intOffSetCount shifts the stored position 20 pixels right and 50 down; for example, a count
    ''' of 2 with stored left 100 and top 80 gives 140 and 180.
    ''' </summary>
    Public Sub GetWindowSettings(ByRef frm As Form, ByVal intOffSetCount As Integer)
        If Not TELLERAUser.RememberWindowCoordinates Then Exit Sub
        If frm.WindowState <> FormWindowState.Normal Then Exit Sub
        If DataAccessComponent.BaseForm Is Nothing Then Exit Sub

        Dim strForm As String
        Dim drwView As DataRowView

        If frm.Name.StartsWith("frm") Then
            strForm = Mid(frm.Name, 4)
        Else
            strForm = frm.Name
        End If

        drwView = FindSetting(strForm)

        ' The shifted left must stay below the base form's right edge (Left + Width), and the
        ' shifted top below its bottom edge (Top + Height). With a base form at 0,0 sized 1024 by
        ' 768, left 140 and top 180 pass. A stored left of 1010 with a count of 1 gives 1030, so
        ' the row is ignored. Height and width are never offset.
        If drwView IsNot Nothing AndAlso _
        drwView("WindowLeft") + (intOffSetCount * 20) < DataAccessComponent.BaseForm.Left + DataAccessComponent.BaseForm.Width AndAlso _
        drwView("WindowTop") + (intOffSetCount * 50) < DataAccessComponent.BaseForm.Top + DataAccessComponent.BaseForm.Height Then
            frm.Left = drwView("WindowLeft") + (intOffSetCount * 20)
            frm.Top = drwView("WindowTop") + (intOffSetCount * 50)
            frm.Height = drwView("WindowHeight")
            frm.Width = drwView("WindowWidth")
        End If
        ' Changing Width by one and back raises the form's size-change events, so resize handling
        ' runs whether or not stored bounds were applied.
        frm.Width += 1
        frm.Width -= 1
    End Sub

    ''' <summary>
    ''' Writes every cached row flagged by Changed, one procedure call per row. The flags are not
    ''' cleared here, so a later call sends the same rows again.
    ''' </summary>
    Public Sub SaveAll()
        Dim cmp As DataAccessComponent
        Dim cmd As SqlParameterCollection
        Dim drwView As DataRowView

        If Not TELLERAUser.RememberWindowCoordinates Then Exit Sub

        cmp = New DataAccessComponent(True)
        cmd = cmp.ParameterCollection
        ' This filter stays on the view after the loop. FindSetting sets its own filter before
        ' each lookup, so later Save and Get calls are not affected.
        dvwWindowSettings.RowFilter = "Changed <> 0"

        For Each drwView In dvwWindowSettings
            ' The parameter collection is shared across iterations, so it is cleared for each row
            ' to keep the previous row's parameters from piling up.
            cmd.Clear()
            cmd.Add("@UserID", SqlDbType.Int).Value = drwView("UserID")
            cmd.Add("@Form", SqlDbType.NVarChar).Value = drwView("Form")
            cmd.Add("@Left", SqlDbType.Int).Value = drwView("WindowLeft")
            cmd.Add("@Top", SqlDbType.Int).Value = drwView("WindowTop")
            cmd.Add("@Height", SqlDbType.Int).Value = drwView("WindowHeight")
            cmd.Add("@Width", SqlDbType.Int).Value = drwView("WindowWidth")
            cmp.Execute("tellera_SYS_SaveWindowSettings", cmd)
        Next

        cmp.Dispose()
        cmp = Nothing
        drwView = Nothing

    End Sub

    ''' <summary>
    ''' Filters the shared view to the current user and the given form key and returns the first
    ''' matching row, or Nothing when none matches. The filter stays on the view afterwards. Count
    ''' is used as a Boolean, so any nonzero count means a match.
    ''' </summary>
    Private Function FindSetting(ByVal strFormName As String) As DataRowView
        FindSetting = Nothing
        dvwWindowSettings.RowFilter = "UserID = " & TELLERAUser.ID & " AND Form = '" & strFormName & "'"

        If dvwWindowSettings.Count Then
            FindSetting = dvwWindowSettings.Item(0)
        End If
    End Function

    ''' <summary>
    ''' Releases the cached view; the Nothing check makes a second call do nothing, but other
    ''' methods would then find no view.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        If Not dvwWindowSettings Is Nothing Then
            dvwWindowSettings.Dispose()
            dvwWindowSettings = Nothing
        End If
    End Sub

End Class
