' Builds the room utilization report and its pivot-grid analysis settings on top of ReportSetup.
' The constructor sets the report type, title and filter flags before calling GetData. ShowForm
' opens the setup form, and GetReport then picks an ActiveReports class by FormatID and fills it
' through LoadReportData and BuildReportComment. Every option is read from the live
' frmReportSetupUtilization when Form is set, otherwise from saved settings, so both paths must
' stay in step. LoadReportData runs a single stored procedure with format-specific sort fields and
' grid columns, on a passed-in connection, the regular database or the reporting database.
Imports DataDynamics.ActiveReports
Imports TELLERA.Common.Constants
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

''' <summary>
''' Report setup for room utilization; GetReport, SetFormats and ShowForm override ReportSetup
''' members, and the other members feed GetReport.
''' </summary>
Public Class RoomUtilization
    Inherits ReportSetup

    'Formats
    Public Enum RoomUtilizationFormat
        DetailByBuilding = 1
        SummaryByBuildingByRoomType = 2
        SummaryByBuilding = 3
        SummaryByRoomType = 4
    End Enum

    ''' <summary>
    ''' Delegates with the same values the optional parameters default to: no saved setup and no
    ''' supplied connection.
    ''' </summary>
    Public Sub New()
        Me.New(0, Nothing)
    End Sub

    ''' <summary>
    ''' A non-Nothing connection is kept in TempConnection, which makes LoadReportData query through
    ''' it and skip SetReportingDatabase.
    ''' </summary>
    Public Sub New(Optional ByVal intReportSetupID As Integer = 0, Optional ByVal connection As SqlClient.SqlConnection = Nothing)
        'Constructor

        Try

            'These form variables must be set before the call to Init or GetData
            ReportType = ReportType.[RoomUtilization]
            ' Uses the configured singular room term, so a setting of "Space" gives the title
            ' "Space Utilization".
            Title = Globals.Variables.TELLERASettings.RoomTitleSingular & " Utilization"
            Me.ReportSetupID = intReportSetupID
            TempConnection = connection
            ' The five Use flags line up with the five filter lists (building, status, event type,
            ' group type, room type) that LoadReportData sends as XML to the reporting database.
            UseBuildings = True
            UseStatuses = True
            UseEventTypes = True
            UseGroupTypes = True
            UseRoomTypes = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            ShowStatusCanceled = True
            ShowStatusWait = True

            ' Runs only after every field above is set; if it throws, control jumps to the Catch
            ' and the IDLevel assignment after it is skipped.
            GetData()

            'Final setup steps after report has been created
            AnalysisSettings.IDLevel = AnalysisIDLevel.room
        Catch ex As Exception
            ' Errors are handed to ErrorHandler rather than rethrown, so construction still
            ' completes with whatever was set before the failure.
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the header text for every page: the reporting period, an optional date-type note,
    ''' then any user comment after a blank line.
    ''' </summary>
    Private Function BuildReportComment(strDateType As String) As String
        'Build report comment

        With Me

            Dim strComment As String
            Dim strTempComment As String

            ' The comparison is on the formatted short-date strings, so a start and end on the
            ' same day but at different times still produce a single date instead of a "thru"
            ' range.
            If Format(.StartDate, Globals.Variables.TELLERAUser.FormatDateShort) = Format(.EndDate, Globals.Variables.TELLERAUser.FormatDateShort) Then
                strComment = "Reporting Period: " & Format(.StartDate, Globals.Variables.TELLERAUser.FormatDateShort)
            Else
                strComment = "Reporting Period: " & Format(.StartDate, Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format(.EndDate, Globals.Variables.TELLERAUser.FormatDateShort)
            End If
            ' Every caller in this class passes an empty string, so this suffix is currently never
            ' added.
            If Len(strDateType) > 0 Then
                'Date Type is sometimes special, add it
                strComment &= " " & strDateType
            End If

            'Get extra comment added by user
            strTempComment = String.Empty
            ' The live form wins over saved settings; the cast requires Form to be a
            ' frmReportSetupUtilization and throws otherwise.
            If .Form IsNot Nothing Then
                'Get info from the form
                'NOTE:  YOU MUST MAKE THIS PUBLIC IN THE FORM BEFORE IT WILL WORK
                strTempComment = CType(.Form, frmReportSetupUtilization).ReportComment
            Else
                ' Without a form the saved "ReportComment" setting is used, defaulting to empty,
                ' which adds nothing below.
                strTempComment = CStr(.GetSetting("ReportComment", String.Empty))
            End If

            'Add the user entered comment
            If Len(strTempComment) > 0 Then
                ' Two line breaks leave a blank line between the period text and the user comment.
                strComment &= vbCrLf & vbCrLf & strTempComment
            End If

            'Return the report comment to the calling report so it appears on ALL pages
            Return strComment

        End With

    End Function

    ''' <summary>
    ''' Reads the three display options, builds the report class matching FormatID, binds it to
    ''' LoadReportData's view and passes it the header comment and options.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try

            'Creates an instance of the report (based on what kind of report it is).
            Dim rpt As DataDynamics.ActiveReports.ActiveReport = Nothing
            Dim _capUtilizationAt100 As Boolean
            Dim _ShowCost As Boolean
            Dim _byUtilizationCategory As Boolean

            'Get values needed when initializing report
            If Me.Form IsNot Nothing Then
                'Get info from the form
                'NOTE:  YOU MUST MAKE THIS PUBLIC IN THE FORM BEFORE IT WILL WORK
                With CType(Me.Form, frmReportSetupUtilization)
                    ' These three checkboxes match the saved keys LimitTo100Percent, IncludeCost
                    ' and GroupByUtilizationCategory read in the Else branch, each defaulting to
                    ' False.
                    _capUtilizationAt100 = .chkLimitTo100Percent.Checked
                    _ShowCost = .chkIncludeCost.Checked
                    _byUtilizationCategory = .chkGroupByUtilizationCategory.Checked
                End With
            Else
                _capUtilizationAt100 = CBool(Me.GetSetting("LimitTo100Percent", False))
                _ShowCost = CBool(Me.GetSetting("IncludeCost", False))
                _byUtilizationCategory = CBool(Me.GetSetting("GroupByUtilizationCategory", False))
            End If

            'This we can set for all reports.
            Select Case Me.FormatID
                ' Each case creates its report first, because the DirectCast lines that follow
                ' need the concrete type to reach ReportComment, Cap100, ShowCost and
                ' ByUtilizationCategory.
                Case RoomUtilizationFormat.DetailByBuilding
                    rpt = New rptRoomUtilizationWithCost
                    ' LoadReportData returns Nothing on failure, in which case the report is bound
                    ' to no data.
                    rpt.DataSource = Me.LoadReportData(Me.FormatID)
                    DirectCast(rpt, rptRoomUtilizationWithCost).ReportComment = Me.BuildReportComment("")
                    DirectCast(rpt, rptRoomUtilizationWithCost).Cap100 = _capUtilizationAt100
                    DirectCast(rpt, rptRoomUtilizationWithCost).ShowCost = _ShowCost
                    DirectCast(rpt, rptRoomUtilizationWithCost).ByUtilizationCategory = _byUtilizationCategory

                ' Both room-type summaries share one report class; ByBuilding is set True only for
                ' the building-and-room-type format, and the room-type-only format keeps the
                ' report's own default.
                Case RoomUtilizationFormat.SummaryByBuildingByRoomType, RoomUtilizationFormat.SummaryByRoomType
                    rpt = New rptRoomUtilizationByRoomType
                    rpt.DataSource = Me.LoadReportData(Me.FormatID)
                    DirectCast(rpt, rptRoomUtilizationByRoomType).ReportComment = Me.BuildReportComment("")
                    DirectCast(rpt, rptRoomUtilizationByRoomType).Cap100 = _capUtilizationAt100
                    DirectCast(rpt, rptRoomUtilizationByRoomType).ShowCost = _ShowCost
                    DirectCast(rpt, rptRoomUtilizationByRoomType).ByUtilizationCategory = _byUtilizationCategory
                    If FormatID = RoomUtilizationFormat.SummaryByBuildingByRoomType Then
                        DirectCast(rpt, rptRoomUtilizationByRoomType).ByBuilding = True
                    End If

                ' Building summaries use their own report class but receive the same four
                ' properties as the other cases.
                Case RoomUtilizationFormat.SummaryByBuilding
                    rpt = New rptRoomUtilizationByBuilding
                    rpt.DataSource = Me.LoadReportData(Me.FormatID)
                    DirectCast(rpt, rptRoomUtilizationByBuilding).ReportComment = Me.BuildReportComment("")
                    DirectCast(rpt, rptRoomUtilizationByBuilding).Cap100 = _capUtilizationAt100
                    DirectCast(rpt, rptRoomUtilizationByBuilding).ShowCost = _ShowCost
                    DirectCast(rpt, rptRoomUtilizationByBuilding).ByUtilizationCategory = _byUtilizationCategory

            End Select

            ' Stays Nothing when FormatID matches none of the four enum values.
            Return rpt

        Catch ex As Exception
            ErrorHandler(ex)
            ' Callers get Nothing after any failure, with the error already passed to
            ' ErrorHandler.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds the Description/ID list of selectable formats; the ID column carries the enum value,
    ''' so the listed order can differ from the numeric order.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        'Sets the format of the report
        Try

            ' Column names must be "Description" and "ID" in that order to suit AddFormat's rows.
            Dim dt As New DataTable("Data")
            dt.Columns.Add("Description", Type.GetType("System.String"))
            dt.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dt, "Detail By " & Globals.Variables.TELLERASettings.BuildingTitleSingular, CInt(RoomUtilizationFormat.DetailByBuilding))
            AddFormat(dt, "Summary By " & Globals.Variables.TELLERASettings.BuildingTitleSingular, CInt(RoomUtilizationFormat.SummaryByBuilding))
            ' With building term "Building" and room term "Room" this reads "Summary By Building,
            ' By Room Type".
            AddFormat(dt, "Summary By " & Globals.Variables.TELLERASettings.BuildingTitleSingular & ", By " & Globals.Variables.TELLERASettings.RoomTitleSingular & " Type", CInt(RoomUtilizationFormat.SummaryByBuildingByRoomType))
            AddFormat(dt, "Summary By " & Globals.Variables.TELLERASettings.RoomTitleSingular & " Type", CInt(RoomUtilizationFormat.SummaryByRoomType))

            ' The list is exposed as a DataView over the table built above.
            Me.Formats = New DataView(dt)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Once Form is assigned, GetReport, LoadReportData and BuildReportComment read options from
    ''' its controls instead of saved settings.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try

            'Show starting form

            Me.Form = New frmReportSetupUtilization(Me)
            ' The setup form opens as an MDI child of the given parent window.
            Me.Form.MdiParent = frmBase
            Me.Form.Show()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gathers dates, IDs and availability options into stored-procedure parameters, configures
    ''' AnalysisSettings for the chosen format, runs the query and optionally hides unused rows.
    ''' </summary>
    Public Function LoadReportData(ByVal intFormatID As Integer) As DataView
        'Reload report data if settings have changed

        Dim cmd As DataAccessComponent = Nothing
        Try

            Dim param As SqlClient.SqlParameterCollection

            'create command
            cmd = New DataAccessComponent
            ' This same parameter collection is later handed to AnalysisSettings.Parameters and to
            ' Retrieve, so everything added below reaches both.
            param = cmd.ParameterCollection

            ' The date range, setup, user and format go first, and every path adds them.
            param.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            param.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            param.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            param.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID()
            param.Add("@FormatID", SqlDbType.Int).Value = intFormatID
            'Availability starts here
            Dim _bookingStartsOnly As Boolean
            Dim _inactiveRooms As Boolean
            Dim _ShowCost As Boolean
            Dim _chkByUtilizationCategory As Boolean
            Dim _chkIncludeUnused As Boolean
            Dim _chkDaysOfWeekMon As Boolean
            Dim _chkDaysOfWeekTues As Boolean
            Dim _chkDaysOfWeekWed As Boolean
            Dim _chkDaysOfWeekThurs As Boolean
            Dim _chkDaysOfWeekFri As Boolean
            Dim _chkDaysOfWeekSat As Boolean
            Dim _chkDaysOfWeekSun As Boolean
            Dim _HoursPerDay As Double
            Dim _AvailStartTime As DateTime
            Dim _AvailEndTime As DateTime
            Dim _hoursOption As Boolean
            Dim _buildingOpenOption As Boolean
            Dim _specificHoursOption As Boolean
            Dim _LowUtilization As Double
            Dim _HighUtilization As Double
            Dim _capUtilizationAt100 As Boolean
            Dim _includeSpecialDates As Boolean
            ' BookingStartsOnly and IncludeInactiveRooms are read through the base Form reference;
            ' every other option needs the frmReportSetupUtilization cast.
            If Me.Form IsNot Nothing Then
                With Me.Form
                    _bookingStartsOnly = .BookingStartsOnly
                    _inactiveRooms = .IncludeInactiveRooms
                    _ShowCost = CType(Me.Form, frmReportSetupUtilization).chkIncludeCost.Checked
                    _chkByUtilizationCategory = CType(Me.Form, frmReportSetupUtilization).chkGroupByUtilizationCategory.Checked
                    _chkIncludeUnused = CType(Me.Form, frmReportSetupUtilization).chkIncludeUnused.Checked
                    _chkDaysOfWeekMon = CType(Me.Form, frmReportSetupUtilization).chkMonday.Checked
                    _chkDaysOfWeekTues = CType(Me.Form, frmReportSetupUtilization).chkTuesday.Checked
                    _chkDaysOfWeekWed = CType(Me.Form, frmReportSetupUtilization).chkWednesday.Checked
                    _chkDaysOfWeekThurs = CType(Me.Form, frmReportSetupUtilization).chkThursday.Checked
                    _chkDaysOfWeekFri = CType(Me.Form, frmReportSetupUtilization).chkFriday.Checked
                    _chkDaysOfWeekSat = CType(Me.Form, frmReportSetupUtilization).chkSaturday.Checked
                    _chkDaysOfWeekSun = CType(Me.Form, frmReportSetupUtilization).chkSunday.Checked
                    _HoursPerDay = CType(Me.Form, frmReportSetupUtilization).txtHoursPerDay.Value
                    _AvailStartTime = CType(Me.Form, frmReportSetupUtilization).timAvailStart.TimeSelected
                    _AvailEndTime = CType(Me.Form, frmReportSetupUtilization).timAvailEnd.TimeSelected
                    _hoursOption = CType(Me.Form, frmReportSetupUtilization).rbHours.Checked
                    _buildingOpenOption = CType(Me.Form, frmReportSetupUtilization).rbBuilding.Checked
                    _specificHoursOption = CType(Me.Form, frmReportSetupUtilization).rbSpecificHours.Checked
                    _LowUtilization = CType(Me.Form, frmReportSetupUtilization).numLowUtilization.Value
                    _HighUtilization = CType(Me.Form, frmReportSetupUtilization).numHighUtilization.Value
                    _capUtilizationAt100 = CType(Me.Form, frmReportSetupUtilization).chkLimitTo100Percent.Checked
                    _includeSpecialDates = CType(Me.Form, frmReportSetupUtilization).chkSpecialDates.Checked
                End With
            Else
                ' Without a form, BookingStartsOnly comes from the saved settings like the other
                ' options, defaulting to True.
                _bookingStartsOnly = CBool(Me.GetSetting("BookingStartsOnly", True))
                ' Saved-setting keys mirror the form controls; apart from BookingStartsOnly,
                ' booleans default to False and numbers to 0.
                _inactiveRooms = CBool(Me.GetSetting("IncludeInactiveRooms", False))
                _ShowCost = CBool(Me.GetSetting("IncludeCost", False))
                _chkByUtilizationCategory = CBool(Me.GetSetting("GroupByUtilizationCategory", False))
                _chkIncludeUnused = CBool(Me.GetSetting("IncludeUnused", False))
                _chkDaysOfWeekMon = CBool(Me.GetSetting("IncludeMonday", False))
                _chkDaysOfWeekTues = CBool(Me.GetSetting("IncludeTuesday", False))
                _chkDaysOfWeekWed = CBool(Me.GetSetting("IncludeWednesday", False))
                _chkDaysOfWeekThurs = CBool(Me.GetSetting("IncludeThursday", False))
                _chkDaysOfWeekFri = CBool(Me.GetSetting("IncludeFriday", False))
                _chkDaysOfWeekSat = CBool(Me.GetSetting("IncludeSaturday", False))
                _chkDaysOfWeekSun = CBool(Me.GetSetting("IncludeSunday", False))
                _HoursPerDay = CDbl(Me.GetSetting("HoursPerDay", 0.0))
                ' The Date.MinValue defaults only reach the query when the specific-hours option
                ' is selected.
                _AvailStartTime = CDate(Me.GetSetting("AvailStartTime", Date.MinValue))
                _AvailEndTime = CDate(Me.GetSetting("AvailEndTime", Date.MinValue))
                _hoursOption = CBool(Me.GetSetting("rbHours", False))
                _buildingOpenOption = CBool(Me.GetSetting("rbBuilding", False))
                _specificHoursOption = CBool(Me.GetSetting("rbSpecificHours", False))
                _LowUtilization = CDbl(Me.GetSetting("LowUtilization", 0.0))
                _HighUtilization = CDbl(Me.GetSetting("HighUtilization", 0.0))
                _capUtilizationAt100 = CBool(Me.GetSetting("LimitTo100Percent", False))
                _includeSpecialDates = CBool(Me.GetSetting("IncludeSpecialDates", False))
            End If

            'Day availability performed by the SQL component
            param.Add("@IncludeMonday", SqlDbType.Int).Value = _chkDaysOfWeekMon
            ' Each day flag is a Boolean placed in an Int parameter, so a checked day is sent as 1
            ' and an unchecked day as 0.
            param.Add("@IncludeTuesday", SqlDbType.Int).Value = _chkDaysOfWeekTues
            param.Add("@IncludeWednesday", SqlDbType.Int).Value = _chkDaysOfWeekWed
            param.Add("@IncludeThursday", SqlDbType.Int).Value = _chkDaysOfWeekThurs
            param.Add("@IncludeFriday", SqlDbType.Int).Value = _chkDaysOfWeekFri
            param.Add("@IncludeSaturday", SqlDbType.Int).Value = _chkDaysOfWeekSat
            param.Add("@IncludeSunday", SqlDbType.Int).Value = _chkDaysOfWeekSun
            ' Hours per day is sent with the Money type, so fractional hours such as 7.5 are kept.
            param.Add("@HoursPerDay", SqlDbType.Money).Value = _HoursPerDay
            param.Add("@IncludeSpecialDates", SqlDbType.Money).Value = _includeSpecialDates
            ' Booking-starts-only and inactive-room flags are sent as bits.
            param.Add("@BookingStartsOnly", SqlDbType.Bit).Value = _bookingStartsOnly
            param.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = _inactiveRooms

            'Hours available options
            If _hoursOption Then
                ' The first true option sets the code: hours gives 0, building open gives 1,
                ' specific hours gives 2; if none is true, @Availability is not added at all.
                param.Add("@Availability", SqlDbType.Int).Value = 0
            ElseIf _buildingOpenOption Then
                param.Add("@Availability", SqlDbType.Int).Value = 1
            ElseIf _specificHoursOption Then
                param.Add("@Availability", SqlDbType.Int).Value = 2
                ' The start and end times are sent only with code 2.
                param.Add("@SpecificStartTime", SqlDbType.DateTime).Value = _AvailStartTime
                param.Add("@SpecificEndTime", SqlDbType.DateTime).Value = _AvailEndTime
            End If
            ' The low and high utilization thresholds are sent as Real, with the 100 percent cap
            ' as a bit.
            param.Add("@Low", SqlDbType.Real).Value = _LowUtilization
            param.Add("@High", SqlDbType.Real).Value = _HighUtilization
            param.Add("@Cap100", SqlDbType.Bit).Value = _capUtilizationAt100

            'availability ends here

            'ByUtilizationCategory
            Dim byUtilizationCategory As String = "tellera_RPT_RoomUtilization"

            ' Grouping by utilization category puts currency and level ahead of the format's own
            ' sort, giving for example "CurrencyDescription, Level, BuildingDescription,
            ' RoomDescription" for the detail format.
            Dim strSortFields As String = String.Empty
            If _chkByUtilizationCategory Then
                strSortFields = "CurrencyDescription, Level, "
            End If

            'Use the analysis settings to set up the pivot grid
            AnalysisSettings.ClearColumns()
            ' Captions and OtherParameters are emptied first because each call adds a fresh set
            ' below.
            AnalysisSettings.Captions.Clear()
            AnalysisSettings.OtherParameters.Clear()
            ' All four formats use one stored procedure; @FormatID tells it which shape to return.
            AnalysisSettings.StoredProcedure = byUtilizationCategory
            AnalysisSettings.Parameters = param

            'Use the analysis settings to set up the pivot grid
            Select Case intFormatID
                ' Grid columns are set by position: 4 and 5 as decimals and 6 as a percentage;
                ' with cost shown, 7 and 9 become money and 8 a decimal, and 10 columns show
                ' instead of 7.
                Case RoomUtilizationFormat.DetailByBuilding

                    strSortFields &= "BuildingDescription, RoomDescription"

                    AnalysisSettings.DecimalColumns.Add(4)
                    AnalysisSettings.DecimalColumns.Add(5)
                    AnalysisSettings.PercentColumns.Add(6)
                    AnalysisSettings.Captions.Add(New DXGridCaption("LevelDescription", "Level"))
                    AnalysisSettings.Captions.Add(New DXGridCaption("BuildingDescription", Globals.Variables.TELLERASettings.BuildingTitleSingular))
                    AnalysisSettings.Captions.Add(New DXGridCaption("RoomDescription", Globals.Variables.TELLERASettings.RoomTitleSingular))
                    AnalysisSettings.Captions.Add(New DXGridCaption("BookingCount", "Bookings"))

                    If _ShowCost Then
                        AnalysisSettings.ColumnsVisible = 10
                        AnalysisSettings.DecimalColumns.Add(8)
                        AnalysisSettings.MoneyColumns.Add(7)
                        AnalysisSettings.MoneyColumns.Add(9)
                        AnalysisSettings.Captions.Add(New DXGridCaption("UtilizationCost", "Util. Cost"))
                    Else
                        AnalysisSettings.ColumnsVisible = 7
                    End If

                    ' The detail format passes @RoomID from the RoomID column, while the summaries
                    ' below pass building and/or room-type IDs.
                    AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@RoomID", "RoomID", SqlDbType.Int))

                Case RoomUtilizationFormat.SummaryByBuilding

                    ' Same column positions as the detail format, with a room count instead of the
                    ' room name.
                    strSortFields &= "BuildingDescription"

                    AnalysisSettings.DecimalColumns.Add(4)
                    AnalysisSettings.DecimalColumns.Add(5)
                    AnalysisSettings.PercentColumns.Add(6)
                    AnalysisSettings.Captions.Add(New DXGridCaption("LevelDescription", "Level"))
                    AnalysisSettings.Captions.Add(New DXGridCaption("BuildingDescription", Globals.Variables.TELLERASettings.BuildingTitleSingular))
                    AnalysisSettings.Captions.Add(New DXGridCaption("NumberOfRooms", Globals.Variables.TELLERASettings.RoomTitlePlural))
                    AnalysisSettings.Captions.Add(New DXGridCaption("BookingCount", "Bookings"))

                    If _ShowCost Then
                        AnalysisSettings.ColumnsVisible = 10
                        AnalysisSettings.DecimalColumns.Add(8)
                        AnalysisSettings.MoneyColumns.Add(7)
                        AnalysisSettings.MoneyColumns.Add(9)
                        AnalysisSettings.Captions.Add(New DXGridCaption("UtilizationCost", "Util. Cost"))
                    Else
                        AnalysisSettings.ColumnsVisible = 7
                    End If

                    AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@BuildingID", "BuildingID", SqlDbType.Int))

                ' The extra RoomType column shifts every position up by one: decimals 5 and 6,
                ' percent 7, cost columns 8 to 10, and 11 or 8 visible columns.
                Case RoomUtilizationFormat.SummaryByBuildingByRoomType

                    strSortFields &= "BuildingDescription, RoomType"

                    AnalysisSettings.DecimalColumns.Add(5)
                    AnalysisSettings.DecimalColumns.Add(6)
                    AnalysisSettings.PercentColumns.Add(7)
                    AnalysisSettings.Captions.Add(New DXGridCaption("LevelDescription", "Level"))
                    AnalysisSettings.Captions.Add(New DXGridCaption("BuildingDescription", Globals.Variables.TELLERASettings.BuildingTitleSingular))
                    AnalysisSettings.Captions.Add(New DXGridCaption("RoomType", Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"))
                    AnalysisSettings.Captions.Add(New DXGridCaption("NumberOfRooms", Globals.Variables.TELLERASettings.RoomTitlePlural))
                    AnalysisSettings.Captions.Add(New DXGridCaption("BookingCount", "Bookings"))

                    If _ShowCost Then
                        AnalysisSettings.ColumnsVisible = 11
                        AnalysisSettings.DecimalColumns.Add(9)
                        AnalysisSettings.MoneyColumns.Add(8)
                        AnalysisSettings.MoneyColumns.Add(10)
                        AnalysisSettings.Captions.Add(New DXGridCaption("UtilizationCost", "Util. Cost"))
                    Else
                        AnalysisSettings.ColumnsVisible = 8
                    End If

                    AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@BuildingID", "BuildingID", SqlDbType.Int))
                    AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@RoomTypeID", "RoomTypeID", SqlDbType.Int))

                Case RoomUtilizationFormat.SummaryByRoomType

                    ' Room-type summary uses the same positions as the building summary, with
                    ' RoomType in place of the building.
                    strSortFields &= "RoomType"

                    AnalysisSettings.DecimalColumns.Add(4)
                    AnalysisSettings.DecimalColumns.Add(5)
                    AnalysisSettings.PercentColumns.Add(6)
                    AnalysisSettings.Captions.Add(New DXGridCaption("LevelDescription", "Level"))
                    AnalysisSettings.Captions.Add(New DXGridCaption("RoomType", Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"))
                    AnalysisSettings.Captions.Add(New DXGridCaption("NumberOfRooms", Globals.Variables.TELLERASettings.RoomTitlePlural))
                    AnalysisSettings.Captions.Add(New DXGridCaption("BookingCount", "Bookings"))

                    If _ShowCost Then
                        AnalysisSettings.ColumnsVisible = 10
                        AnalysisSettings.DecimalColumns.Add(8)
                        AnalysisSettings.MoneyColumns.Add(7)
                        AnalysisSettings.MoneyColumns.Add(9)
                        AnalysisSettings.Captions.Add(New DXGridCaption("UtilizationCost", "Util. Cost"))
                    Else
                        AnalysisSettings.ColumnsVisible = 7
                    End If

                    AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@RoomTypeID", "RoomTypeID", SqlDbType.Int))

            End Select

            ' A reporting database is looked up only when no connection was supplied.
            If TempConnection Is Nothing Then
                SetReportingDatabase(Me.ReportType)
            End If

            Dim dv As DataView
            ' A passed-in TempConnection is always used. Without one, a reporting database
            ' connection, when set, wins over the regular database.
            If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                'Regular database
                If TempConnection Is Nothing Then
                    ' With no reporting connection, the regular database runs the procedure
                    ' without the XML filter lists.
                    dv = cmd.Retrieve(byUtilizationCategory, strSortFields, param)
                Else
                    ' A supplied TempConnection takes priority even if a reporting connection
                    ' exists.
                    dv = cmd.Retrieve(TempConnection, byUtilizationCategory, strSortFields, param)
                End If
            Else
                'Reporting database
                param.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.building)
                ' The five XML filter lists are added only on the reporting-database path, after
                ' AnalysisSettings has already received this collection.
                param.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.status)
                param.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.eventType)
                param.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.groupType)
                param.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.roomtype)
                ' The reporting connection is passed explicitly, together with the same procedure,
                ' sort fields and parameters.
                dv = cmd.Retrieve(DataAccessComponent.ReportingDatabaseConnection, byUtilizationCategory, strSortFields, param)
            End If

            ' Unused rows are hidden through the view's RowFilter, so the underlying table still
            ' holds them.
            If Not _chkIncludeUnused Then
                dv.RowFilter = "LevelDescription <> 'Unused'"
            End If

            ' The command is released after a successful run; the Catch releases it on failure.
            cmd.Dispose()
            cmd = Nothing
            param = Nothing

            Return dv

        Catch ex As Exception
            ' cmd is still Nothing if creating the DataAccessComponent failed, so this check
            ' guards the Dispose.
            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            ErrorHandler(ex)
            ' GetReport binds this Nothing as the report's DataSource.
            Return Nothing
        End Try
    End Function

End Class
