' Loads the academic book's data: it picks the domain, term, scenario and building, works out
' which week is shown, and fetches rooms or instructors, bookings and building hours.
' InitializeBook sets things up in a fixed order: labels, weekend days, domain, SetTerms, start
' week, SetBuildings, then the saved building and time zone and the display text. It starts
' tmrInitialLoad only at the end. A term change goes through mcbTerm_Updated, which repeats the
' week-start computation and then rebuilds the book through SetDate, FillRooms and RefreshBook.
' GetBookData fills the shared fields dvwRooms, dvwBookings and dvwBuildingHours from the current
' selections. The selected term's Published value chooses between the campus and reservations
' booking queries, and it also locks or unlocks the scenario, include-unassigned and time-zone
' controls.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Alert
Imports TELLERA.Common.Dialog.OutlookCalendarDialog
Imports TELLERA.Common.Data.RepositoryItems
Imports TELLERA.Reservations.Common
Imports TELLERA.Outlook

Partial Public Class AcademicBook
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs when the term changes. It moves the shown date to the start of a week inside the term,
    ''' reloads the scenarios for that term, applies the published lock and then rebuilds the book.
    ''' The week computation matches the one in InitializeBook, except that here only a null start
    ''' date is checked.
    ''' </summary>
    Private Sub mcbTerm_Updated() Handles mcbTerm.Updated
        Try
            Dim dvwTerm As DataRowView = mcbTerm.SelectedItem

            If TELLERA.Common.Globals.Functions.IsNull(dvwTerm("Start Date")) Then
                mdtDate.DateSelected = GetTodayOffSet()
            Else
                Dim dteBaseDate As DateTime
                ' Today is used only when it lies strictly between the term start and end. A null
                ' EndDate becomes one day after GetTodayOffSet, so any day after the start counts
                ' as inside. Otherwise the term start date is the base.
                If (GetTodayOffSet() > dvwTerm("Start Date")) AndAlso (GetTodayOffSet() < Nz(dvwTerm("EndDate"), GetTodayOffSet.AddDays(1))) Then
                    dteBaseDate = GetTodayOffSet()
                Else
                    dteBaseDate = CDate(dvwTerm("Start Date"))
                End If

                Dim intDayOfWeek As Integer = Weekday(dteBaseDate, FirstDayOfWeek.Sunday)

                Dim intFirstDayOfWeek As Integer
                If Variables.TELLERASettings.CampusFirstDayOfWeek = CampusFirstDayOfWeek.Monday Then
                    intFirstDayOfWeek = 2
                Else
                    intFirstDayOfWeek = 1
                End If

                ' intDayOfWeek becomes the number of days back to the configured week start. With
                ' Monday weeks, a Wednesday (Weekday 4) gives 4 - 2 = 2, and a Sunday (1, below 2)
                ' gives 1 + 7 - 2 = 6. With Sunday weeks, a Wednesday gives 3.
                If intDayOfWeek < intFirstDayOfWeek Then
                    intDayOfWeek = intDayOfWeek + 7 - intFirstDayOfWeek
                Else
                    intDayOfWeek -= intFirstDayOfWeek
                End If

                dteBaseDate = dteBaseDate.AddDays(-1 * intDayOfWeek)

                'Do not allow the date to be before the term start date
                If DateDiff(DateInterval.Day, dteBaseDate, CDate(dvwTerm("Start Date"))) > 1 Then
                    ' The shift happens only when the term starts more than one day after the
                    ' computed week start. A term starting on a Wednesday with Monday weeks yields
                    ' a Monday two days earlier, so the date moves on to the next Monday. A
                    ' Tuesday start keeps the Monday one day before it.
                    dteBaseDate = DateAdd(DateInterval.Day, 7, dteBaseDate)
                End If

                mdtDate.DateSelected = dteBaseDate
            End If

            ' Scenarios are reloaded for the term's DomainTermID, and the term's own scenario is
            ' preselected.
            mcbScenario.DataSource = List.CampusScenarios(dvwTerm("DomainTermID"), True)

            mcbScenario.SelectedValue = dvwTerm("ScenarioID")

            ' The prefix is added only when missing, so repeated term changes do not stack it.
            If Not mcbScenario.LabelText.Contains("Scenario: ") Then mcbScenario.LabelText = "Scenario: " + mcbScenario.LabelText

            ' An unpublished term lets the user pick the scenario and the include-unassigned
            ' option. A published one fixes both and forces unassigned items on.
            If dvwTerm("Published") = 0 Then
                mcbScenario.Enabled = True
                chkIncludeUnassigned.Enabled = True
            Else
                mcbScenario.Enabled = False
                ' Setting Checked to True raises CheckedChanged when it was False. That runs
                ' ClearBook and ResetBook through chkIncludeUnassigned_CheckedChanged before the
                ' rebuild below.
                chkIncludeUnassigned.Checked = True
                chkIncludeUnassigned.Enabled = False
            End If

            ' The scroll position is read before the date, rooms and bookings are rebuilt and set
            ' again after them. The selected term is also stored as the user's default term.
            GetAutoScrollPosition()
            SetDate()
            Variables.TELLERAUser.DefaultDomainTermID = mcbTerm.SelectedValue
            FillRooms()
            RefreshBook()
            EnableTimeZone()
            SetAutoScrollPosition()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        PrintBook()
    End Sub
    ''' <summary>
    ''' Also handles mnuDisplay.Click, so both the display button and the checkbox clear and reset
    ''' the book.
    ''' </summary>
    Private Sub chkIncludeUnassigned_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIncludeUnassigned.CheckedChanged, mnuDisplay.Click
        ClearBook()
        ResetBook()
    End Sub
    ''' <summary>
    ''' CheckedChanged also fires for the button being unchecked, so work is done only for the newly
    ''' checked one. Setting intBuildingID to 0 makes it differ from any nonzero selected building,
    ''' so GetBookData loads the room list again.
    ''' </summary>
    Private Sub rdoRoom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DirectCast(sender, RadioButton).Checked Then
            blnRedrawRooms = True
            intBuildingID = 0
            SetTimeZone()
            ClearBook()
            SetFilter()
        End If
    End Sub
    Private Sub pnlBookingsBodyBase_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles pnlBookingsBodyBase.PreviewKeyDown
        Try
            ' Escape on the bookings panel closes the form that hosts this control.
            If e.KeyCode = Keys.Escape Then
                FindForm.Close()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the book once. It restores the user's saved view type, date, building and time zone,
    ''' computes the weekend days and fills the domain, term and building lists. dteDate is used
    ''' only when no AcademicBookDate is saved and when the selected term lacks a start or end date.
    ''' </summary>
    Public Sub InitializeBook(ByVal dteDate As DateTime)
        Try
            pnlRoomsBody.Height = 0

            ' With this flag set, the first instructor load in GetBookData sends the fixed
            ' placeholder instead of the txtSearch text.
            blnInstructorInitialLoad = True

            ' When the user is prompted at every start or has no saved building, the saved view
            ' type gives way to the startup mode.
            If Variables.TELLERAUser.AcademicBookStartupAlwaysPrompt OrElse Variables.TELLERAUser.AcademicBookBuildingID = 0 Then
                Variables.TELLERAUser.AcademicBookViewType = Variables.TELLERAUser.AcademicBookStartupMode
            End If

            blnUseAreas = List.Areas(Variables.TELLERAUser.ID, True).Count > 0
            intRoomLabelHeight = lblRooms.Height + 2

            ' Comparing a Date with Nothing compares it with the default date, so any other saved
            ' date replaces the argument.
            If Variables.TELLERAUser.AcademicBookDate <> Nothing Then
                dteDate = Variables.TELLERAUser.AcademicBookDate
            End If

            lblRooms.Text = Variables.TELLERASettings.RoomTitlePlural
            rdoRoom.Text = Variables.TELLERASettings.RoomTitleSingular
            mdtDate.DateSelected = dteDate
            mcbBuilding.BuildingViewType = Variables.TELLERAUser.AcademicBookViewType
            InitializeTempRoomPanel()
            SetStartHour()
            Dim blnWeekStartsMonday As Boolean = Weekday(New Date(1900, 1, 1)) = 1
            Dim blnWeekStartsThursday As Boolean = Weekday(New Date(1900, 1, 1)) = 5

            Dim dteFirstOfMonth As Date = DateSerial(dteStartDate.Year, dteStartDate.Month, 1)
            ' Weekday without a second argument counts Sunday as 1. This steps back to the Sunday
            ' on or before the first of the month, or a full week back when the first is itself a
            ' Sunday (1 becomes 8, minus 7 days). For a month starting on a Wednesday, Weekday is
            ' 4 and the date moves back 3 days.
            Dim intDayOfWeek As Integer = Weekday(dteFirstOfMonth)
            If intDayOfWeek = 1 Then intDayOfWeek = 8
            Dim dteFirstMonday As Date = DateAdd(DateInterval.Day, (intDayOfWeek - 1) * -1, dteFirstOfMonth)

            If blnWeekStartsMonday Then
                intWeekendDay1 = CInt(dteFirstMonday.AddDays(5).DayOfWeek)
                intWeekendDay2 = CInt(dteFirstMonday.AddDays(6).DayOfWeek)
            ElseIf blnWeekStartsThursday Then
                intWeekendDay1 = CInt(dteFirstMonday.AddDays(2).DayOfWeek)
                intWeekendDay2 = CInt(dteFirstMonday.AddDays(3).DayOfWeek)
            Else
                ' Here dteFirstMonday is a Sunday, so the weekend days are DayOfWeek 0 (Sunday)
                ' and, six days on, 6 (Saturday). The other branches take the days at offsets 5
                ' and 6, or 2 and 3, from the same date.
                intWeekendDay1 = CInt(dteFirstMonday.DayOfWeek)
                intWeekendDay2 = CInt(dteFirstMonday.AddDays(6).DayOfWeek)
            End If

            ' The starting header width is kept so AdjustAutoScroll can widen the header by 16 and
            ' later return it to exactly this width.
            intBookingsHeaderWidth = pnlBookingsHeader.Width

            mcbDomain.DataSource = List.CampusDomains(False)

            ' Type 1 users start on their default domain. Others start on their own domain and
            ' may change it only with CampusAllowDomainSelection access.
            If Variables.TELLERAUser.Type = UserType.Administrator Then
                mcbDomain.SelectedValue = Variables.TELLERAUser.DefaultDomainID
            Else
                mcbDomain.SelectedValue = Variables.TELLERAUser.DomainID
                mcbDomain.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusAllowDomainSelection])
            End If

            ' SetTerms fills the term, scenario and subject lists for the selected domain and
            ' calls RefreshBook, so the domain must be chosen first.
            SetTerms()

            Dim dvwTerm As DataRowView = mcbTerm.SelectedItem
            If Not dvwTerm Is Nothing Then
                ' This runs the same week-start computation as mcbTerm_Updated, but only when the
                ' term has both dates. Otherwise dteDate is shown as is. With no term at all, the
                ' date set earlier from dteDate stays.
                If TELLERA.Common.Globals.Functions.IsNull(dvwTerm("Start Date")) = False AndAlso TELLERA.Common.Globals.Functions.IsNull(dvwTerm("EndDate")) = False Then
                    Dim dteBaseDate As DateTime
                    If (GetTodayOffSet() > dvwTerm("Start Date")) AndAlso (GetTodayOffSet() < Nz(dvwTerm("EndDate"), GetTodayOffSet.AddDays(1))) Then
                        dteBaseDate = GetTodayOffSet()
                    Else
                        dteBaseDate = CDate(dvwTerm("Start Date"))
                    End If

                    Dim intDayOfWeek2 As Integer = Weekday(dteBaseDate, FirstDayOfWeek.Sunday)

                    Dim intFirstDayOfWeek As Integer
                    If Variables.TELLERASettings.CampusFirstDayOfWeek = CampusFirstDayOfWeek.Monday Then
                        intFirstDayOfWeek = 2
                    Else
                        intFirstDayOfWeek = 1
                    End If

                    If intDayOfWeek2 < intFirstDayOfWeek Then
                        intDayOfWeek2 = intDayOfWeek2 + 7 - intFirstDayOfWeek
                    Else
                        intDayOfWeek2 -= intFirstDayOfWeek
                    End If

                    dteBaseDate = dteBaseDate.AddDays(-1 * intDayOfWeek2)

                    'Do not allow the date to be before the term start date
                    If DateDiff(DateInterval.Day, dteBaseDate, CDate(dvwTerm("Start Date"))) > 1 Then
                        dteBaseDate = DateAdd(DateInterval.Day, 7, dteBaseDate)
                    End If

                    mdtDate.DateSelected = dteBaseDate
                Else
                    mdtDate.DateSelected = dteDate
                End If
            End If

            SetDate()
            ' The building lists depend on the selected domain. The saved building is restored
            ' only when the user is not prompted at startup.
            SetBuildings(Variables.TELLERAUser.AcademicBookViewType)

            If Variables.TELLERAUser.AcademicBookBuildingID <> Nothing AndAlso Not Variables.TELLERAUser.AcademicBookStartupAlwaysPrompt Then
                mcbBuilding.SelectedValue = Variables.TELLERAUser.AcademicBookBuildingID
            End If

            ' With nothing selected, -1 is tried. If that still leaves no selected index and the
            ' list has rows, the first entry is taken before the time zone is set.
            If mcbBuilding.SelectedValue = Nothing Then
                mcbBuilding.SelectedValue = -1
            End If

            If mcbBuilding.DataSource.Count <> 0 Then
                If mcbBuilding.SelectedIndex = -1 Then mcbBuilding.SelectedIndex = 0
                SetTimeZone()
            End If

            ' A saved time zone overrides whatever SetTimeZone selected.
            If Variables.TELLERAUser.AcademicBookTimeZone <> Nothing Then mcbTimeZone.SelectedValue = Variables.TELLERAUser.AcademicBookTimeZone

            ' strDisplayText holds a label that Bookings maps back to a DisplayType value. Both
            ' places build the group label from GroupTitleSingular, so the two strings must match.
            ' Any other setting leaves strDisplayText unchanged.
            Select Case Variables.TELLERAUser.AcademicBookDisplayText
                Case BookDisplayText.EventNameCourse : strDisplayText = "Event Name/Course"
                Case BookDisplayText.GroupInstructor : strDisplayText = Variables.TELLERASettings.GroupTitleSingular + "/Instructor"
                Case BookDisplayText.SetupType : strDisplayText = "Setup Type"
            End Select

            fntRoomNoBookings = New Font(pnlBookingsBody.Font, FontStyle.Bold)
            BuildingClosedColor = Variables.TELLERASettings.BookBuildingClosedColor
            SetHolidays()
            tmrInitialLoad.Enabled = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the time column and the bookings header aligned with the scrolled bookings body.
    ''' blnEventLocked blocks re-entry, since repainting these panels can lead back into this
    ''' method.
    ''' </summary>
    Private Sub AdjustAutoScroll()
        Try
            If Not blnEventLocked Then
                blnEventLocked = True

                ' AutoScrollPosition reads back negative offsets but is set with positive ones,
                ' hence Math.Abs. A body at (-120, -300) puts the time column at (0, 300) and the
                ' header at (120, 0). A nonzero horizontal offset also widens the header by 16.
                If pnlBookingsBodyBase.AutoScrollPosition.X <> 0 Then
                    pnlBookingsHeader.Width = intBookingsHeaderWidth + 16
                Else
                    pnlBookingsHeader.Width = intBookingsHeaderWidth
                End If

                pnlTimeBase.AutoScrollPosition = New Drawing.Point(0, Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.Y))
                pnlBookingsHeaderBase.AutoScrollPosition = New Drawing.Point(Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.X), 0)
                pnlBookingsBodyBase.Refresh()
                pnlTimeBase.Refresh()
                pnlRoomsBodyBase.Refresh()
                pnlBookingsHeaderBase.Refresh()
                ' The panels whose Paint comes back here paint now, while the flag is set (on Windows
                ' Refresh has already painted them; Mono paints them only when asked).
                pnlBookingsBody.Update()
                pnlBookingsHeader.Update()
                blnEventLocked = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads what the book draws from into dvwRooms, dvwBookings and dvwBuildingHours.
    ''' PersistConnection is set for the span of the loads and cleared at the end.
    ''' </summary>
    Private Sub GetBookData()
        PersistConnection = True

        ' Rooms are reloaded only when the selected building differs from intBuildingID, while
        ' instructors are reloaded on every call. Bookings and building hours below are reloaded
        ' every time.
        If Not intBuildingID = mcbBuilding.SelectedValue OrElse rdoInstructor.Checked Then
            If rdoRoom.Checked Then
                lblRooms.Text = Variables.TELLERASettings.RoomTitlePlural
                ParentForm.AcceptButton = Nothing

                ' An empty building list loads rooms for building 0.
                If mcbBuilding.DataSource.Count = 0 Then
                    dvwRooms = List.CampusBookRooms(0, CInt(mcbDomain.SelectedValue), Variables.TELLERAUser.AcademicUnitID)
                Else
                    dvwRooms = List.CampusBookRooms(CInt(mcbBuilding.SelectedValue), CInt(mcbDomain.SelectedValue), Variables.TELLERAUser.AcademicUnitID)
                End If
            ElseIf rdoInstructor.Checked Then
                lblRooms.Text = "Instructors"
                ' In instructor mode Enter triggers the display button, which resets the book
                ' through chkIncludeUnassigned_CheckedChanged.
                ParentForm.AcceptButton = mnuDisplay.Button

                Dim strSearch As String = "zxqzxqzxq"

                ' On the initial load, the fixed placeholder is sent instead of the search text.
                ' Later loads turn each * in txtSearch into % and wrap the text in %, so "Sm*th"
                ' is sent as "%Sm%th%".
                If blnInstructorInitialLoad Then
                    dvwRooms = List.CampusBookInstructors(CInt(mcbTerm.SelectedValue), CInt(mcbSubjects.SelectedValue), Variables.TELLERAUser.AcademicUnitID, CInt(mcbScenario.SelectedValue), strSearch, chkIncludeUnassigned.Checked)
                Else
                    strSearch = "%" + txtSearch.Text.Replace("*", "%") + "%"
                    dvwRooms = List.CampusBookInstructors(CInt(mcbTerm.SelectedValue), CInt(mcbSubjects.SelectedValue), Variables.TELLERAUser.AcademicUnitID, CInt(mcbScenario.SelectedValue), strSearch, chkIncludeUnassigned.Checked)
                End If
            End If

            ' Rows are ordered by building and SeqNo, then by room number or description, as the
            ' user chose.
            If Variables.TELLERAUser.AcademicBookRoomDisplay = RoomDisplay.RoomNumber Then
                dvwRooms.Sort = "Building, SeqNo, Room"
            Else
                dvwRooms.Sort = "Building, SeqNo, Description"
            End If
        End If

        dvwBookings = Bookings()
        dvwBuildingHours = BuildingHours()
        blnRefreshBookingsRequired = False

        PersistConnection = False
    End Sub
    ''' <summary>
    ''' Fetches the bookings for the shown date range and returns Nothing until both a building and
    ''' a time zone are selected. An unpublished term uses the campus query with term and scenario.
    ''' A published term uses the reservations query with display and color options. No term uses
    ''' the campus query with TermID 0.
    ''' </summary>
    Private Function Bookings() As DataView
        Dim dacTemp As New DataAccessComponent()
        Dim sqlParameters As SqlParameterCollection = dacTemp.ParameterCollection

        If mcbBuilding.SelectedValue Is Nothing OrElse mcbTimeZone.SelectedValue Is Nothing Then
            Return Nothing
        End If

        Dim dvwTerm As DataRowView = mcbTerm.SelectedItem

        ' The instructor view passes -1 as the building. With neither button checked, no
        ' @BuildingID is added.
        If rdoRoom.Checked Then
            sqlParameters.Add("@BuildingID", SqlDbType.Int).Value = mcbBuilding.SelectedValue
        ElseIf rdoInstructor.Checked Then
            sqlParameters.Add("@BuildingID", SqlDbType.Int).Value = -1
        End If

        Dim dteStartDateTemp As Date = mdtDate.DateSelected
        Dim dteEndDateTemp As Date = DateAdd(DateInterval.Day, If(Variables.TELLERAUser.AcademicBookExcludeWeekends, 9, 7), mdtDate.DateSelected)
        ' The range runs seven days (nine when weekends are excluded) plus 1439 minutes. A start
        ' at Monday 00:00 gives an end of the following Monday at 23:59. BuildingHours covers
        ' only six days.
        dteEndDateTemp = dteEndDateTemp.AddMinutes(1439)

        sqlParameters.Add("@StartDate", SqlDbType.DateTime).Value = dteStartDateTemp
        sqlParameters.Add("@EndDate", SqlDbType.DateTime).Value = dteEndDateTemp
        sqlParameters.Add("@TimeZoneID", SqlDbType.Int).Value = mcbTimeZone.SelectedValue
        sqlParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

        Dim dvwTemp As DataView = Nothing

        If Not dvwTerm Is Nothing Then

            If dvwTerm("Published") = 0 Then
                sqlParameters.Add("@TermID", SqlDbType.Int).Value = dvwTerm("ID")
                sqlParameters.Add("@ScenarioID", SqlDbType.Int).Value = mcbScenario.SelectedValue
                dvwTemp = dacTemp.Retrieve("tellera_CAM_Book_Bookings", "StatusTypeID DESC", sqlParameters)
            Else
                ' The display label set in InitializeBook is mapped back to its enum value, and an
                ' empty label counts as Event Name/Course. A label matching no case adds no
                ' @DisplayType.
                Select Case strDisplayText
                    Case "Event Name/Course", String.Empty : sqlParameters.Add("@DisplayType", SqlDbType.Int).Value = BookDisplayText.EventNameCourse
                    Case Variables.TELLERASettings.GroupTitleSingular + "/Instructor" : sqlParameters.Add("@DisplayType", SqlDbType.Int).Value = BookDisplayText.GroupInstructor
                    Case "Setup Type" : sqlParameters.Add("@DisplayType", SqlDbType.Int).Value = BookDisplayText.SetupType
                End Select

                ' The Admins setting sends False and the EventTypes setting sends True. Any other
                ' value leaves @UseEventTypeColors out.
                Select Case Variables.TELLERAUser.AcademicBookBookingColorsBasedOn
                    Case BookBookingColorsBasedOn.Admins : sqlParameters.Add("@UseEventTypeColors", SqlDbType.Bit).Value = False
                    Case BookBookingColorsBasedOn.EventTypes : sqlParameters.Add("@UseEventTypeColors", SqlDbType.Bit).Value = True
                End Select

                sqlParameters.Add("@NumberOfRooms", SqlDbType.Int).Value = 100000
                sqlParameters.Add("@BookRoomDisplay", SqlDbType.Int).Value = Variables.TELLERAUser.BookRoomDisplay

                dvwTemp = dacTemp.Retrieve("tellera_RES_Book_Bookings", "StatusTypeID DESC", sqlParameters)
            End If
        Else
            sqlParameters.Add("@TermID", SqlDbType.Int).Value = 0
            dvwTemp = dacTemp.Retrieve("tellera_CAM_Book_Bookings", "StatusTypeID DESC", sqlParameters)
        End If

        ' The scenario ID and name are recorded on every call, including published terms, where
        ' the scenario was not sent.
        intScenarioID = mcbScenario.SelectedValue
        strScenario = mcbScenario.Text

        Return dvwTemp
    End Function
    ''' <summary>
    ''' Fetches building hours for the selected building with the times cut off. A Monday start
    ''' gives Monday through the following Sunday. Returns Nothing when no building is selected.
    ''' </summary>
    Private Function BuildingHours() As DataView
        Dim dacTemp As New DataAccessComponent()
        Dim sqlParameters As SqlParameterCollection = dacTemp.ParameterCollection

        If mcbBuilding.SelectedValue Is Nothing Then
            Return Nothing
        End If

        sqlParameters.Add("@BuildingID", SqlDbType.Int).Value = mcbBuilding.SelectedValue

        Dim dteStartDateTemp As Date = mdtDate.DateSelected
        Dim dteEndDateTemp As Date = DateAdd(DateInterval.Day, 6, mdtDate.DateSelected)

        sqlParameters.Add("@StartDate", SqlDbType.DateTime).Value = TELLERA.Common.Functions.DateOnly(dteStartDateTemp)
        sqlParameters.Add("@EndDate", SqlDbType.DateTime).Value = TELLERA.Common.Functions.DateOnly(dteEndDateTemp)

        Return dacTemp.Retrieve("tellera_RES_Book_BuildingHours", sqlParameters)
    End Function
    ''' <summary>
    ''' Reloads the terms for the selected domain. It keeps the current term if one was selected,
    ''' else the user's default term, else the first in the list. It then sets scenarios and the
    ''' published lock as mcbTerm_Updated does, reloads subjects and ends with RefreshBook.
    ''' </summary>
    Private Sub SetTerms()
        Dim intCurrentTerm As Integer

        Try
            If Not mcbTerm.DataSource Is Nothing Then intCurrentTerm = mcbTerm.SelectedValue

            mcbTerm.DataSource = List.CampusTerms(CInt(mcbDomain.SelectedValue), False, True, Variables.TELLERAUser.Type, Variables.TELLERAUser.AcademicType)

            ' intCurrentTerm stays 0 when the term list had no data source, and 0 counts as
            ' Nothing here.
            If intCurrentTerm <> Nothing Then
                mcbTerm.SelectedValue = intCurrentTerm
            Else
                mcbTerm.SelectedValue = Variables.TELLERAUser.DefaultDomainTermID
            End If

            If mcbTerm.SelectedValue = Nothing Then
                mcbTerm.SelectedIndex = 0
            End If

            Dim dvwTerm As DataRowView = mcbTerm.SelectedItem

            If Not dvwTerm Is Nothing Then
                mcbScenario.DataSource = List.CampusScenarios(dvwTerm("DomainTermID"), True)

                mcbScenario.SelectedValue = dvwTerm("ScenarioID")

                If Not mcbScenario.LabelText.Contains("Scenario: ") Then mcbScenario.LabelText = "Scenario: " + mcbScenario.LabelText

                If dvwTerm("Published") = 0 Then
                    mcbScenario.Enabled = True
                    chkIncludeUnassigned.Enabled = True
                Else
                    mcbScenario.Enabled = False
                    chkIncludeUnassigned.Checked = True
                    chkIncludeUnassigned.Enabled = False
                End If
            End If

            ' Subjects reset to -1 and blnInstructorInitialLoad is set again, so the next
            ' instructor load uses the placeholder search.
            mcbSubjects.DataSource = List.CampusSubjects(mcbDomain.SelectedValue, False, True, -9999)
            mcbSubjects.SelectedValue = -1
            blnInstructorInitialLoad = True

            If Not mcbSubjects.LabelText.Contains(Variables.TELLERASettings.SubjectTitleSingular + ": ") Then mcbSubjects.LabelText = Variables.TELLERASettings.SubjectTitleSingular + ": " + mcbSubjects.LabelText

            RefreshBook()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the building combo from all buildings, views or areas, as chosen. A new DataView over
    ''' the same table copies the source's filter and sort, so the combo gets a view of its own. All
    ''' three lists are still handed to the combo.
    ''' </summary>
    Private Sub SetBuildings(ByVal intBuildingViewType As BuildingViewType)
        Try
            PersistConnection = True

            mcbBuilding.BuildingComboBox = True

            Dim dvwBuildings As DataView = List.CampusBuildings(Variables.TELLERAUser.AcademicBookViewAllBuildings, False, CInt(mcbDomain.SelectedValue), Variables.TELLERAUser.AcademicUnitID)
            Dim dvwViews As DataView = CType(List.CampusViews(CInt(mcbDomain.SelectedValue), Variables.TELLERAUser.ID), DataView)
            Dim dvwAreas As DataView = List.CampusAreas(CInt(mcbDomain.SelectedValue))
            Dim dvwTemp As DataView

            Select Case intBuildingViewType
                Case BuildingViewType.AllBuildings
                    dvwTemp = New DataView(dvwBuildings.Table)
                    dvwTemp.RowFilter = dvwBuildings.RowFilter
                    dvwTemp.Sort = dvwBuildings.Sort
                Case BuildingViewType.Views
                    dvwTemp = New DataView(dvwViews.Table)
                    dvwTemp.RowFilter = dvwViews.RowFilter
                    dvwTemp.Sort = dvwViews.Sort
                Case BuildingViewType.Areas
                    dvwTemp = New DataView(dvwAreas.Table)
                    dvwTemp.RowFilter = dvwAreas.RowFilter
                    dvwTemp.Sort = dvwAreas.Sort
                Case Else
                    dvwTemp = Nothing
            End Select

            mcbBuilding.DataSource = dvwTemp
            mcbBuilding.BuildingViewType = intBuildingViewType
            mcbBuilding.Areas = dvwAreas
            mcbBuilding.Buildings = dvwBuildings
            mcbBuilding.Views = dvwViews
            EnableTimeZone()

            ' The user's default building is selected only when this view type is the default
            ' building type. An empty list clears the time zone selection instead.
            If mcbBuilding.DataSource.Count <> 0 Then
                If intBuildingViewType = Variables.TELLERAUser.DefaultBuildingType Then
                    mcbBuilding.SelectedValue = Variables.TELLERAUser.DefaultBuildingID
                End If
                SetTimeZone()
            Else
                mcbTimeZone.SelectedIndex = -1
            End If

            PersistConnection = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The time zone combo is usable only when buildings exist and the selected term is published,
    ''' since a nonzero Published converts to True. The label depends only on whether buildings
    ''' exist.
    ''' </summary>
    Private Sub EnableTimeZone()
        Try
            If mcbBuilding.DataSource.Count <> 0 Then
                Dim dvwTerm As DataRowView = mcbTerm.SelectedItem

                lblTimeZone.Enabled = True
                If Not dvwTerm Is Nothing Then
                    mcbTimeZone.Enabled = dvwTerm("Published")
                Else
                    mcbTimeZone.Enabled = False
                End If
            Else
                lblTimeZone.Enabled = False
                mcbTimeZone.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
