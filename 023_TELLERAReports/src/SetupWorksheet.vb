' Builds the setup worksheet report, either for the whole reporting period or for a single
' reservation. The constructor records the reservation and booking dates, fills the format list
' and turns on every filter group. ShowForm opens the daily setup form. GetReport then reads
' options from that form, or from saved settings when no form exists, picks one of four report
' layouts and fills it from LoadReportData and LoadSetupWorksheetDetails. LoadReportData also
' fills the holiday and event-area views that GetReport passes to the layout afterwards, so those
' views are only current once it has run.
Imports TELLERA.Common

Public Class SetupWorksheet
  Inherits Common.BaseObjects.ReportSetup

  ''' <summary>
  ''' Zero means a general worksheet. Any other value switches formats, title, form dates and
  ''' highlighting to the single-reservation case.
  ''' </summary>
  Private intReservationID As Integer
  ''' <summary>
  ''' Booking range of the reservation. ShowForm copies it into the form only when intReservationID
  ''' is non-zero.
  ''' </summary>
  Private dteStartDate As Date
  Private dteEndDate As Date
  ''' <summary>
  ''' Filled by each LoadReportData call from the second result table. GetReport hands it to the
  ''' layout only when holidays are requested.
  ''' </summary>
  Private dvwHolidays As DataView
  ''' <summary>
  ''' Set only by a LoadReportData call that asked for event areas. Otherwise it keeps whatever an
  ''' earlier call left, or Nothing.
  ''' </summary>
  Private dvwEventAreas As DataView

  ''' <summary>
  ''' Read-only, so the reservation can only be chosen through a constructor.
  ''' </summary>
  Public ReadOnly Property ReservationID As Integer
    Get
      Return intReservationID
    End Get
  End Property

#Region "Public Enumerations"

  ''' <summary>
  ''' These values are stored as FormatID and checked as numbers, so existing values must not be
  ''' renumbered.
  ''' </summary>
  Public Enum SetupWorksheetFormat As Integer
    ByDatebyReservedTime = 1
    ByDatebyEventTime = 2
    ByReservation = 3
    ByBuilding = 4
    ByBulidingByRoom = 5
    ByBuildingByRoomByDate = 6
    ByBuildingByEventTime = 7
    ByDatebyReservedTimeByReservation = 8
  End Enum

#End Region

#Region "Public Functions"

  ''' <summary>
  ''' A general worksheet with no reservation, no saved setup and no connection.
  ''' </summary>
  Public Sub New()
    Me.New(0, Nothing, Nothing)
  End Sub

  ''' <summary>
  ''' Loads a saved setup by its ID for a general worksheet, with reservation 0 and empty booking
  ''' dates.
  ''' </summary>
  Public Sub New(ByVal reportSetupID As Integer, ByVal connection As SqlClient.SqlConnection)
    Me.New(0, Nothing, Nothing, reportSetupID, connection)
  End Sub

  ''' <summary>
  ''' Every other constructor ends here. Any exception goes to ErrorHandler instead of propagating,
  ''' so the caller still gets an instance.
  ''' </summary>
  Public Sub New(ByVal intReservation As Integer, ByVal dteFirstBooking As Date, ByVal dteLastBooking As Date, Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlClient.SqlConnection = Nothing)
    Try
      ' Set before GetData runs below, so that call sees the saved setup ID and the caller's
      ' connection.
      MyBase.ReportSetupID = reportSetupID
      TempConnection = connection

      intReservationID = intReservation
      dteStartDate = dteFirstBooking
      dteEndDate = dteLastBooking
      ' Must follow the reservation assignment, because SetFormats offers a different format list
      ' when intReservationID is non-zero.
      SetFormats()

      ReportType = Constants.ReportType.[SetupWorkSheet]

      ' For example, reservation 1234 gives the title "Setup Worksheet (Reservation No. 1234)".
      If intReservationID = 0 Then
        Title = "Setup Worksheet"
      Else
        Title = "Setup Worksheet (Reservation No. " & intReservationID & ")"
      End If
      ' All four filter groups, all four statuses and all six categories start enabled.
      UseBuildings = True
      UseStatuses = True
      UseCategories = True
      UseEventTypes = True

      ShowStatusBookedSpace = True
      ShowStatusInfoOnly = True
      ShowStatusWait = True
      ShowStatusCanceled = True

      ShowCategoryRES = True
      ShowCategoryRSO = True
      ShowCategoryCAT = True
      ShowCategoryACT = True
      ShowCategoryATT = True
      ShowCategoryNOT = True

      GetData()
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Builds the report for the chosen format and returns it, or returns Nothing on error. The data
  ''' loads run in this order: the main view (which also refreshes holidays and event areas), then
  ''' the subreport details, and only then are the holiday and event-area views passed on.
  ''' </summary>
  Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
    Try
      Dim rptReport As DataDynamics.ActiveReports.ActiveReport = Nothing
      Dim intFormatID As Integer = FormatID
      Dim strReportComment As String
      Dim blnKeepTogether As Boolean
      Dim blnStartHeaderOnNewPage As Boolean
      Dim blnShowHolidays As Boolean
      Dim blnShowUDFs As Boolean
      Dim blnShowEventAreas As Boolean

      ' Stays on across the several data calls in one build and is turned off again before
      ' returning.
      DataAccessComponent.PersistConnection = True

      ' With a reservation, SetFormats offers only formats 3 and 8, and both use the
      ' by-reservation layout. Forcing ByReservation (3) pins the layout choice only; the
      ' LoadReportData calls below still sort by FormatID.
      If intReservationID <> 0 Then
        intFormatID = SetupWorksheetFormat.ByReservation
      End If

      ' With an open form, options come from its live controls. Otherwise they come from the saved
      ' settings, using the defaults shown when a setting is absent.
      If Not Form Is Nothing Then
        strReportComment = DirectCast(Form, frmReportSetupDaily).ReportComment
        blnKeepTogether = DirectCast(DirectCast(Form, frmReportSetupDaily).chkKeepTogether, CheckBox).Checked
        blnStartHeaderOnNewPage = DirectCast(Form, frmReportSetupDaily).StartHeaderOnNewPage
        blnShowHolidays = DirectCast(DirectCast(Form, frmReportSetupDaily).chkShowHolidays, CheckBox).Checked
        blnShowUDFs = DirectCast(DirectCast(Form, frmReportSetupDaily).chkShowUDFs, CheckBox).Checked
        blnShowEventAreas = DirectCast(DirectCast(Form, frmReportSetupDaily).chkShowEventAreas, CheckBox).Checked
      Else
        strReportComment = GetSetting("ReportComment", String.Empty)
        blnKeepTogether = GetSetting("KeepTogether", False)
        blnStartHeaderOnNewPage = GetSetting("StartHeaderOnNewPage", False)
        blnShowHolidays = GetSetting("ShowHolidays", False)
        blnShowUDFs = GetSetting("ShowUDFs", False)
        ' Reads the same setting key that LoadReportData uses to choose its stored procedure, so
        ' the display flag and the loaded event-area table agree when no form is open.
        blnShowEventAreas = GetSetting("ShowEventArea", False)
      End If

      ' Formats 1 and 2 share the date layout, 3 and 8 the reservation layout, 4, 5 and 7 the
      ' building layout, and 6 has its own. A value matching no case leaves rptReport as Nothing,
      ' and that is what is returned.
      Select Case intFormatID
        Case SetupWorksheetFormat.ByDatebyReservedTime, SetupWorksheetFormat.ByDatebyEventTime
          rptReport = New rptSetupWorksheet
          ' Must run before the holiday assignment below, because this call replaces dvwHolidays.
          rptReport.DataSource = LoadReportData(FormatID)
          DirectCast(rptReport, rptSetupWorksheet).TempConnection = TempConnection
          DirectCast(rptReport, rptSetupWorksheet).ReportComment = strReportComment
          DirectCast(rptReport, rptSetupWorksheet).SubReportData = LoadSetupWorksheetDetails()
          DirectCast(rptReport, rptSetupWorksheet).KeepDetailsTogether = blnKeepTogether
          ' Only the date layout also keeps each booking group together on one page. The other
          ' layouts receive just KeepDetailsTogether.
          If blnKeepTogether Then
            DirectCast(rptReport.Sections("ghBookingID"), DataDynamics.ActiveReports.GroupHeader).GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.All
          End If
          ' Each layout breaks pages on its own top group: date here and in the reservation
          ' layout, building in the building layout, and room in the building-by-room layout.
          If blnStartHeaderOnNewPage Then
            DirectCast(rptReport.Sections("ghDate"), DataDynamics.ActiveReports.GroupHeader).NewPage = DataDynamics.ActiveReports.NewPage.Before
          Else
            DirectCast(rptReport.Sections("ghDate"), DataDynamics.ActiveReports.GroupHeader).NewPage = DataDynamics.ActiveReports.NewPage.None
          End If
          If blnShowHolidays Then
            DirectCast(rptReport, rptSetupWorksheet).Holidays = dvwHolidays
          End If
          DirectCast(rptReport, rptSetupWorksheet).ShowUDFs = blnShowUDFs
        Case SetupWorksheetFormat.ByReservation, SetupWorksheetFormat.ByDatebyReservedTimeByReservation
          rptReport = New rptSetupWorksheetByReservation
          rptReport.DataSource = LoadReportData(FormatID)
          DirectCast(rptReport, rptSetupWorksheetByReservation).TempConnection = TempConnection
          DirectCast(rptReport, rptSetupWorksheetByReservation).ReportComment = strReportComment
          DirectCast(rptReport, rptSetupWorksheetByReservation).SubReportData = LoadSetupWorksheetDetails()
          DirectCast(rptReport, rptSetupWorksheetByReservation).KeepDetailsTogether = blnKeepTogether
          If blnStartHeaderOnNewPage Then
            DirectCast(rptReport.Sections("ghDate"), DataDynamics.ActiveReports.GroupHeader).NewPage = DataDynamics.ActiveReports.NewPage.Before
          Else
            DirectCast(rptReport.Sections("ghDate"), DataDynamics.ActiveReports.GroupHeader).NewPage = DataDynamics.ActiveReports.NewPage.None
          End If
          If blnShowHolidays Then
            DirectCast(rptReport, rptSetupWorksheetByReservation).Holidays = dvwHolidays
          End If
          DirectCast(rptReport, rptSetupWorksheetByReservation).ShowUDFs = blnShowUDFs
          ' EventAreas is assigned whether or not ShowEventAreas is on. It is filled only when
          ' LoadReportData ran with event areas requested.
          DirectCast(rptReport, rptSetupWorksheetByReservation).ShowEventAreas = blnShowEventAreas
          DirectCast(rptReport, rptSetupWorksheetByReservation).EventAreas = dvwEventAreas
        Case SetupWorksheetFormat.ByBuilding, SetupWorksheetFormat.ByBulidingByRoom, SetupWorksheetFormat.ByBuildingByEventTime
          rptReport = New rptSetupWorksheetByBuilding
          rptReport.DataSource = LoadReportData(FormatID)
          DirectCast(rptReport, rptSetupWorksheetByBuilding).TempConnection = TempConnection
          DirectCast(rptReport, rptSetupWorksheetByBuilding).ReportComment = strReportComment
          DirectCast(rptReport, rptSetupWorksheetByBuilding).SubReportData = LoadSetupWorksheetDetails()
          DirectCast(rptReport, rptSetupWorksheetByBuilding).KeepDetailsTogether = blnKeepTogether
          If blnStartHeaderOnNewPage Then
            DirectCast(rptReport.Sections("ghBuildingID"), DataDynamics.ActiveReports.GroupHeader).NewPage = DataDynamics.ActiveReports.NewPage.Before
          Else
            DirectCast(rptReport.Sections("ghBuildingID"), DataDynamics.ActiveReports.GroupHeader).NewPage = DataDynamics.ActiveReports.NewPage.None
          End If
          If blnShowHolidays Then
            DirectCast(rptReport, rptSetupWorksheetByBuilding).Holidays = dvwHolidays
          End If
          DirectCast(rptReport, rptSetupWorksheetByBuilding).ShowUDFs = blnShowUDFs
        ' The building-by-room layout gets no holidays or event areas, even when those options are
        ' checked.
        Case SetupWorksheetFormat.ByBuildingByRoomByDate
          rptReport = New rptSetupWorksheetByBuildingByRoom
          rptReport.DataSource = LoadReportData(FormatID)
          DirectCast(rptReport, rptSetupWorksheetByBuildingByRoom).TempConnection = TempConnection
          DirectCast(rptReport, rptSetupWorksheetByBuildingByRoom).ReportComment = strReportComment
          DirectCast(rptReport, rptSetupWorksheetByBuildingByRoom).SubReportData = LoadSetupWorksheetDetails()
          DirectCast(rptReport, rptSetupWorksheetByBuildingByRoom).KeepDetailsTogether = blnKeepTogether
          If blnStartHeaderOnNewPage Then
            DirectCast(rptReport.Sections("ghRoomDescription"), DataDynamics.ActiveReports.GroupHeader).NewPage = DataDynamics.ActiveReports.NewPage.Before
          Else
            DirectCast(rptReport.Sections("ghRoomDescription"), DataDynamics.ActiveReports.GroupHeader).NewPage = DataDynamics.ActiveReports.NewPage.None
          End If
          DirectCast(rptReport, rptSetupWorksheetByBuildingByRoom).ShowUDFs = blnShowUDFs
      End Select

      ' Reached only on success. An exception skips to the Catch with PersistConnection still set.
      DataAccessComponent.PersistConnection = False

      Return (rptReport)
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
      Return Nothing
    End Try
  End Function

  ''' <summary>
  ''' Replaces Formats with a two-column table, Description and ID. ID holds the enum value, which
  ''' is what later comes back as FormatID.
  ''' </summary>
  Protected Overrides Sub SetFormats()
    Try
      Dim dtb As New DataTable("Data")
      dtb.Columns.Add("Description", Type.GetType("System.String"))
      dtb.Columns.Add("ID", Type.GetType("System.Int32"))

      ' A reservation worksheet offers only the two by-reservation formats, so the user cannot
      ' pick a date or building layout for it.
      If intReservationID <> 0 Then
        AddFormat(dtb, "By Reservation", SetupWorksheetFormat.ByReservation)
        AddFormat(dtb, "By Date by Reserved Time By Reservation", SetupWorksheetFormat.ByDatebyReservedTimeByReservation)
      Else
        AddFormat(dtb, "By Date by Reserved Time", SetupWorksheetFormat.ByDatebyReservedTime)
        AddFormat(dtb, "By Date by Event Time", SetupWorksheetFormat.ByDatebyEventTime)
        AddFormat(dtb, "By Reservation", SetupWorksheetFormat.ByReservation)
        AddFormat(dtb, "By Date by Reserved Time By Reservation", SetupWorksheetFormat.ByDatebyReservedTimeByReservation)
        ' Labels use the configured singular titles. For example, with "Building" and "Room"
        ' configured, format 6 reads "By Building By Room By Date".
        AddFormat(dtb, "By " & TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular, SetupWorksheetFormat.ByBuilding)
        AddFormat(dtb, "By " & TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " By Event Time", SetupWorksheetFormat.ByBuildingByEventTime)
        AddFormat(dtb, "By " & TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " By " & TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular, SetupWorksheetFormat.ByBulidingByRoom)
        AddFormat(dtb, "By " & TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " By " & TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " By Date", SetupWorksheetFormat.ByBuildingByRoomByDate)
      End If

      Formats = New DataView(dtb)
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Creates a new daily setup form bound to this setup each time it is called and shows it as an
  ''' MDI child of frmBase. From then on, GetReport and the loaders read options from this form
  ''' instead of from saved settings.
  ''' </summary>
  Public Overrides Sub ShowForm(ByVal frmBase As Windows.Forms.Form)
    Try
      Form = New frmReportSetupDaily(Me)
      DirectCast(Form, Windows.Forms.Form).MdiParent = frmBase
      With DirectCast(Form, frmReportSetupDaily)
        .EnableNewPage = True
        .EnableHighlight = True
        .EnableServiceOrderDetailsOnly = True
        .EnableExcludeCrossingMidnight = True
        .EnableKeepTogether = True
        .EnableHolidays = True
        .EnableBuildingHours = True
        .CategoriesRequired = False
        .EnableShowItemNotes = True
        .EnableShowItemSpecialInstructions = True
        .EnableShowUDFs = True
        .EnableShowBookingChangesOnly = True
        ' Offered only when the video conference license key is present.
        .EnableShowVideoConference = TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.VideoConference)
        .EnableEventAreas = True
        ' A reservation worksheet starts with the form dates set to the reservation's booking
        ' range and cannot start a new page per group.
        If intReservationID <> 0 Then
          .StartDate = dteStartDate
          .EndDate = dteEndDate
          .EnableNewPage = False
        End If
      End With
      DirectCast(Form, Windows.Forms.Form).Show()
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

#End Region

#Region "Private Functions"

  ''' <summary>
  ''' Runs the main worksheet procedure and returns the booking rows sorted for intFormatID. As side
  ''' effects it refreshes dvwHolidays and, when event areas are requested, dvwEventAreas. On error
  ''' it returns Nothing and leaves those views partly updated.
  ''' </summary>
  Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
    Dim dac As DataAccessComponent = Nothing
    Try
      dac = New DataAccessComponent
      Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection
      Dim ds As DataSet
      Dim dvw As DataView
      Dim strSort As String = String.Empty
      Dim strSP As String = String.Empty

      prm.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
      prm.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
      prm.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
      prm.Add("@UserID", SqlDbType.Int).Value = GetUserID()
      ' Zero is passed as is, for the no-reservation case.
      prm.Add("@ReservationID", SqlDbType.Int).Value = intReservationID

      Dim blnBookingStarts As Boolean
      Dim blnServiceOrdersOnly As Boolean
      Dim intHighlightDays As Integer
      Dim blnShowBldgHrs As Boolean
      Dim blnVideoConference As Boolean
      Dim intVideoConferenceHostLocationID As Integer
      Dim blnShowBookingChangesOnly As Boolean
      Dim intBookingChangeDays As Integer
      Dim blnShowEventArea As Boolean
      Dim blnExcludeCrossingMidnight As Boolean

      If Not Form Is Nothing Then
        blnBookingStarts = Form.BookingStartsOnly
        blnServiceOrdersOnly = DirectCast(Form, frmReportSetupDaily).chkServiceOrderDetailsOnly.Checked
        intHighlightDays = DirectCast(Form, frmReportSetupDaily).HighlightDays
        blnShowBldgHrs = DirectCast(Form, frmReportSetupDaily).chkShowBuildingHours.Checked
        blnVideoConference = DirectCast(Form, frmReportSetupDaily).chkVideoConference.Checked
        ' CInt of a Nothing SelectedValue gives 0. The value is sent only when video conferencing
        ' is checked.
        intVideoConferenceHostLocationID = CInt(DirectCast(Form, frmReportSetupDaily).cboVideoConferenceHostLocation.SelectedValue)
        blnShowBookingChangesOnly = DirectCast(Form, frmReportSetupDaily).chkShowBookingChangesOnly.Checked
        intBookingChangeDays = CInt(DirectCast(Form, frmReportSetupDaily).numBookingChangeDays.Value)
        blnShowEventArea = DirectCast(Form, frmReportSetupDaily).chkShowEventAreas.Checked
        blnExcludeCrossingMidnight = DirectCast(Form, frmReportSetupDaily).chkExcludeCrossingMidnight.Checked
      Else
        ' Without a form, only booking starts are ever requested. This value is not read from
        ' settings.
        blnBookingStarts = True
        blnServiceOrdersOnly = GetSetting("ServiceOrderDetailsOnly", False)
        intHighlightDays = GetSetting("HighlightDays", 0)
        blnShowBldgHrs = GetSetting("ShowBuildingHours", False)
        blnVideoConference = GetSetting("VideoConference", False)
        intVideoConferenceHostLocationID = GetSetting("VideoConferenceHostLocationID", 0)
        blnShowBookingChangesOnly = GetSetting("ShowBookingChangesOnly", False)
        intBookingChangeDays = GetSetting("BookingChangeDays", 0)
        blnShowEventArea = GetSetting("ShowEventArea", False)
        blnExcludeCrossingMidnight = GetSetting("ExcludeCrossingMidnight", False)
      End If

      prm.Add("@BookingStartsOnly", SqlDbType.Bit).Value = blnBookingStarts
      prm.Add("@ServiceOrderDetailsOnly", SqlDbType.Bit).Value = blnServiceOrdersOnly
      ' A reservation worksheet never highlights, whatever the form or setting holds.
      If intReservationID = 0 Then
        prm.Add("@HighlightDays", SqlDbType.Int).Value = intHighlightDays
      Else
        prm.Add("@HighlightDays", SqlDbType.Int).Value = 0
      End If
      prm.Add("@ShowBuildingHours", SqlDbType.Bit).Value = blnShowBldgHrs
      prm.Add("@VideoConference", SqlDbType.Bit).Value = blnVideoConference
      If blnVideoConference Then
        prm.Add("@VideoConferenceHostLocationID", SqlDbType.Int).Value = intVideoConferenceHostLocationID
      End If
      prm.Add("@BookingChangesOnly", SqlDbType.Bit).Value = blnShowBookingChangesOnly
      prm.Add("@BookingChangesWithinDays", SqlDbType.Int).Value = intBookingChangeDays

      ' Sort columns must exist in the first result table. For example, ByReservation orders by
      ' GroupName, then ReservationID, then date and times, so each reservation's bookings stay
      ' contiguous inside its group. A format with no case leaves the sort empty.
      Select Case intFormatID
        Case SetupWorksheetFormat.ByDatebyReservedTime
          strSort = "BookingDate, TimeBookingStart, GroupName, RoomDescription"
        Case SetupWorksheetFormat.ByDatebyEventTime
          strSort = "BookingDate, TimeEventStart, GroupName, RoomDescription"
        Case SetupWorksheetFormat.ByReservation
          strSort = "GroupName, ReservationID, BookingDate, TimeBookingStart, TimeEventStart, RoomDescription"
        Case SetupWorksheetFormat.ByDatebyReservedTimeByReservation
          strSort = "BookingDate, TimeBookingStart, TimeEventStart, GroupName, RoomDescription"
        Case SetupWorksheetFormat.ByBuilding
          strSort = "BuildingDescription, BookingDate, TimeBookingStart, TimeEventStart, RoomDescription"
        Case SetupWorksheetFormat.ByBuildingByEventTime
          strSort = "BuildingDescription, BookingDate, TimeEventStart, TimeBookingStart, RoomDescription"
        Case SetupWorksheetFormat.ByBulidingByRoom
          strSort = "BuildingDescription, BookingDate, RoomDescription, TimeBookingStart, TimeEventStart"
        Case SetupWorksheetFormat.ByBuildingByRoomByDate
          strSort = "BuildingDescription, RoomDescription, BookingDate, TimeBookingStart, TimeEventStart"
      End Select

      ' The _VC procedure is used whenever event areas are wanted, and it returns a third table
      ' with the event areas.
      If blnShowEventArea Then
        strSP = "tellera_RPT_SetupWorksheet_VC"
      Else
        strSP = "tellera_RPT_SetupWorksheet"
      End If
      ' Called only without a caller connection, and before ReportingDatabaseConnection is tested
      ' below.
      If TempConnection Is Nothing Then Functions.SetReportingDatabase(ReportType)

      dvw = New DataView
      dvwHolidays = New DataView
      ' A caller connection always wins. The four filter lists are sent as XML only on the
      ' reporting-database path. The other paths pass just the setup ID and user.
      If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
        If TempConnection Is Nothing Then
          ds = dac.RetrieveDataset(strSP, prm)
        Else
          ds = dac.RetrieveDataset(TempConnection, strSP, prm)
        End If
      Else
        prm.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.Building)
        prm.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.Status)
        prm.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.EventType)
        prm.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.Category)
        ds = dac.RetrieveDataset(DataAccessComponent.ReportingDatabaseConnection, strSP, prm)
      End If

      ' Table 0 holds the booking rows and table 1 the holidays. Both are expected on every path.
      dvw.Table = ds.Tables(0)
      dvw.Sort = strSort
      dvwHolidays.Table = ds.Tables(1)
      dvwHolidays.Sort = "Date, Description"

      If blnShowEventArea Then
        dvwEventAreas = ds.Tables(2).DefaultView
        dvwEventAreas.Sort = "RoomDescription"
      End If

      If blnExcludeCrossingMidnight Then
        ' Hides rows whose StartTimeDisplay is '3'. The Is Null test keeps rows with no value,
        ' which the inequality alone would not match.
        dvw.RowFilter = "(StartTimeDisplay Is Null OR StartTimeDisplay <> '3')"
      End If

      ' On success dac is disposed and cleared here, so the Finally block does nothing. On an
      ' exception, Finally disposes it instead.
      dac.Dispose()
      dac = Nothing
      prm = Nothing

      Return dvw
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
      Return Nothing
    Finally
      If dac IsNot Nothing Then dac.Dispose()
    End Try
  End Function

  ''' <summary>
  ''' Loads the per-booking detail rows that each layout uses as its subreport data. It uses the
  ''' same three-way connection choice and filter-list rule as LoadReportData but calls its own
  ''' procedure.
  ''' </summary>
  Private Function LoadSetupWorksheetDetails() As DataView
    Try
      Dim dac As New DataAccessComponent
      Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection
      Dim dvw As DataView

      prm.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
      prm.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
      prm.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
      prm.Add("@UserID", SqlDbType.Int).Value = GetUserID()

      Dim blnBookingStarts As Boolean
      Dim blnHighFlag As Boolean
      Dim blnShowItemNotes As Boolean
      Dim blnShowItemSpecialInstructions As Boolean

      If Not Form Is Nothing Then
        blnBookingStarts = Form.BookingStartsOnly
        ' Only whether highlighting is on is kept here, not the day count that LoadReportData
        ' sends.
        blnHighFlag = DirectCast(Form, frmReportSetupDaily).HighlightDays <> 0
        blnShowItemNotes = DirectCast(Form, frmReportSetupDaily).chkShowItemNotes.Checked
        blnShowItemSpecialInstructions = DirectCast(Form, frmReportSetupDaily).chkShowItemSpecialInstructions.Checked
      Else
        ' Matches LoadReportData: with no form open, booking starts only.
        blnBookingStarts = True
        blnHighFlag = GetSetting("HighlightDays", 0)
        blnShowItemNotes = GetSetting("ShowItemNotes", False)
        blnShowItemSpecialInstructions = GetSetting("ShowItemSpecialInstructions", False)
      End If

      prm.Add("@BookingStartsOnly", SqlDbType.Bit).Value = blnBookingStarts

      ' As in LoadReportData, a reservation worksheet sends 0. Otherwise it sends the highlight
      ' flag rather than a day count.
      If intReservationID = 0 Then
        prm.Add("@HighlightDays", SqlDbType.Int).Value = blnHighFlag
      Else
        prm.Add("@HighlightDays", SqlDbType.Int).Value = 0
      End If

      prm.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
      prm.Add("@ShowItemNotes", SqlDbType.Bit).Value = blnShowItemNotes
      prm.Add("@ShowItemSpecialInstructions", SqlDbType.Bit).Value = blnShowItemSpecialInstructions

      ' Same rule as LoadReportData: a caller connection first, then the default connection when
      ' no reporting database is set, else the reporting database with the filter lists.
      If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
        If TempConnection Is Nothing Then
          dvw = dac.Retrieve("tellera_RPT_SetupWorksheetDetails", "BookingID, PrintSequence, CategoryDescription, SOStartTime, SOID, ActStartTime, SeqNo", prm)
        Else
          dvw = dac.Retrieve(TempConnection, "tellera_RPT_SetupWorksheetDetails", "BookingID, PrintSequence, CategoryDescription, SOStartTime, SOID, ActStartTime, SeqNo", prm)
        End If
      Else
        prm.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.Building)
        prm.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.Status)
        prm.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.EventType)
        prm.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.Category)
        dvw = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_SetupWorksheetDetails", "BookingID, PrintSequence, CategoryDescription, SOStartTime, SOID, ActStartTime, SeqNo", prm)
      End If

      ' Disposal happens only on the success path. The Catch returns Nothing without disposing
      ' dac.
      dac.Dispose()
      dac = Nothing
      prm = Nothing

      Return dvw
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
      Return Nothing
    End Try
  End Function

#End Region

End Class
