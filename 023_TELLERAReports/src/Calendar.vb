' Builds the event calendar report as one calendar per month, from the start month through the end
' month, and can split it into a separate calendar for each room. GetReport takes its options from
' the open setup form. When no form is open, it takes them from saved settings and first widens
' StartDate and EndDate to whole weeks with SetStartDate and SetEndDate. It then calls ReportData,
' which runs the tellera_RPT_EventCalendar procedure, sorts the rows, writes each row's
' DisplayText and sets blnUseEventDate. The first month (and first room) goes on the returned
' report, and every later month or room is added to MergeReports. Each of those views filters the
' same data table.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports System.ComponentModel
Imports DataDynamics.ActiveReports

''' <summary>
''' Event calendar setup built on ReportSetup, which supplies the date range, the format, the setup
''' form, the saved settings and the merge list used below.
''' </summary>
Public Class Calendar
    Inherits ReportSetup

    Enum ReportFormat
        Standard = 0
    End Enum

    ''' <summary>
    ''' True when items are placed by event date. ReportData clears it when the format includes
    ''' booking start time, and GetReport copies it into each report, so it only holds its final
    ''' value after ReportData has run.
    ''' </summary>
    Private blnUseEventDate As Boolean

    ''' <summary>
    ''' Chains to the main constructor with setup ID 0 and no connection.
    ''' </summary>
    Public Sub New()
        Me.New(0, Nothing)
    End Sub

    ''' <summary>
    ''' Fixes the report type, title, which filter lists apply and which statuses can be shown, then
    ''' loads the saved setup through GetData. A supplied connection is kept in TempConnection and
    ''' is later used instead of the default database. Errors go to ErrorHandler rather than
    ''' escaping the constructor.
    ''' </summary>
    Public Sub New(Optional reportSetupID As Integer = 0, Optional connection As SqlClient.SqlConnection = Nothing)
        Try
            Me.ReportSetupID = reportSetupID
            Me.TempConnection = connection
            Me.ReportType = ReportType.EventCalendar
            Me.Title = "Event Calendar"
            Me.UseBuildings = True
            Me.UseStatuses = True
            Me.UseEventTypes = True
            Me.UseGroupTypes = True
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True
            Me.ShowStatusCanceled = True
            GetData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the first-month report, then one extra report for each further room and month, and
    ''' returns the first one. In the preview path, when grouped by room, the extra reports' pages
    ''' are appended to it. Errors are passed to ErrorHandler and Nothing is returned.
    ''' </summary>
    Public Overrides Function GetReport() As ActiveReport
        Try
            Dim rptNewReport As ActiveReport = Nothing
            Dim rptMergedReport As ActiveReport = Nothing
            Dim dvwReportData As DataView, dvwRoomData As DataView
            Dim lstRoomID As List(Of Integer) = New List(Of Integer)
            rptNewReport = New rptEventCalendar()
            Dim intMonth As Integer, intYear As Integer, intEndMonth As Integer, intEndYear As Integer, strReportComment As String
            Dim blnWeekly As Boolean, blnShowAdjacent As Boolean, blnGreyOutAdjacentDays As Boolean
            Dim strDescription As String = String.Empty
            Dim blnByRoom As Boolean
            ' With the setup form open, every option is read from its controls; otherwise each
            ' comes from saved settings with the default shown.
            If Me.Form IsNot Nothing Then
                intMonth = (DirectCast(Me.Form, frmReportSetupCalendar)).CalendarStartMonth
                intYear = (DirectCast(Me.Form, frmReportSetupCalendar)).CalendarStartYear
                intEndMonth = (DirectCast(Me.Form, frmReportSetupCalendar)).CalendarEndMonth
                intEndYear = (DirectCast(Me.Form, frmReportSetupCalendar)).CalendarEndYear
                strReportComment = (DirectCast(Me.Form, frmReportSetupCalendar)).ReportComment
                blnWeekly = (DirectCast(Me.Form, frmReportSetupCalendar)).chkWeeklyCalendar.Checked
                blnShowAdjacent = (DirectCast(Me.Form, frmReportSetupCalendar)).chkShowAdjacentDays.Checked
                blnGreyOutAdjacentDays = (DirectCast(Me.Form, frmReportSetupCalendar)).chkGreyOutAdjacentCalendarDays.Checked
                strDescription = (DirectCast(Me.Form, frmReportSetupCalendar)).ReportSetup.Description
                blnByRoom = (DirectCast(Me.Form, frmReportSetupCalendar)).chkByRoom.Checked
            Else
                ' Month and year are taken before SetStartDate and SetEndDate widen the range. The
                ' widened start always falls in the previous month and the widened end in a later
                ' month, so reading them afterwards would shift the calendar months.
                intMonth = StartDate.Month
                intYear = StartDate.Year
                intEndMonth = EndDate.Month
                intEndYear = EndDate.Year
                SetStartDate()
                SetEndDate()
                strReportComment = GetSetting("ReportComment", String.Empty)
                blnWeekly = GetSetting("WeeklyCalendar", False)
                blnShowAdjacent = GetSetting("ShowAdjacentCalendarDays", False)
                blnGreyOutAdjacentDays = GetSetting("GreyOutAdjacentCalendarDays", False)
                blnByRoom = GetSetting("ByRoom", False)
                Dim dacDescription As New DataAccessComponent
                ' The description is read from the setup table by ID; if no row matches it stays
                ' empty.
                Dim rdrDescription As DataTableReader = dacDescription.ExecuteReader(Me.TempConnection, "SELECT Description FROM dbo.tblReportSetup WHERE ID = " & Me.ReportSetupID)
                If rdrDescription.Read Then
                    strDescription = rdrDescription("Description")
                End If
                rdrDescription.Close()
                dacDescription.Dispose()
            End If
            ' The same options are copied onto every report created below, so a new option must be
            ' set in each of the creation blocks.
            DirectCast(rptNewReport, rptEventCalendar).CalendarMonth = intMonth
            DirectCast(rptNewReport, rptEventCalendar).CalendarYear = intYear
            DirectCast(rptNewReport, rptEventCalendar).ReportComment = strReportComment
            DirectCast(rptNewReport, rptEventCalendar).Weekly = blnWeekly
            DirectCast(rptNewReport, rptEventCalendar).ShowAdjacentCalendarDays = blnShowAdjacent
            DirectCast(rptNewReport, rptEventCalendar).GreyOutAdjacentDays = blnGreyOutAdjacentDays
            ' The description is shown only for a chosen format; FormatID 0 and -1 leave it unset.
            If Me.FormatID <> 0 AndAlso Me.FormatID <> -1 Then
                DirectCast(rptNewReport, rptEventCalendar).Description = strDescription
            End If
            ' ReportData must run after the dates are widened, because it sends StartDate and
            ' EndDate as parameters. It must also run before UseEventDate is copied, because it
            ' sets blnUseEventDate.
            dvwReportData = Me.ReportData(Me.FormatID)
            DirectCast(rptNewReport, rptEventCalendar).UseEventDate = blnUseEventDate
            'Get the unique values of RoomID in the data if we are showing this report by room
            If blnByRoom Then
                ' Collects each positive RoomID once, in the order of the sorted view, which is
                ' room order when ByRoom sorts by Room first.
                For Each drvRow As DataRowView In dvwReportData
                    If drvRow.Item("RoomID") > 0 AndAlso Not lstRoomID.Contains(drvRow.Item("RoomID")) Then
                        lstRoomID.Add(drvRow.Item("RoomID"))
                    End If
                Next
            End If
            'Set up the first report
            If lstRoomID.Count > 0 Then
                ' A new view over the shared table gets its own room filter but keeps the same
                ' sort. Holiday rows also pass the filter, so every room's calendar still shows
                ' holidays. DisplayText was written into the table rows, so these views see it
                ' too.
                dvwRoomData = New DataView(dvwReportData.Table)
                dvwRoomData.Sort = dvwReportData.Sort
                dvwRoomData.RowFilter = "RoomID = " & lstRoomID(0) & " OR Holiday <> 0"
                DirectCast(rptNewReport, rptEventCalendar).RoomID = lstRoomID(0)
                rptNewReport.DataSource = dvwRoomData
            Else
                rptNewReport.DataSource = dvwReportData
            End If
            ' The first room is already bound to the main report, so the loop skips it and adds
            ' every other room's calendar for the start month to MergeReports.
            If lstRoomID.Count > 0 Then
                Dim blnFirstMerge As Boolean
                For Each intRoomID As Integer In lstRoomID
                    If Not blnFirstMerge Then
                        blnFirstMerge = True
                    Else
                        rptMergedReport = New rptEventCalendar
                        DirectCast(rptMergedReport, rptEventCalendar).UseEventDate = blnUseEventDate
                        DirectCast(rptMergedReport, rptEventCalendar).CalendarMonth = intMonth
                        DirectCast(rptMergedReport, rptEventCalendar).CalendarYear = intYear
                        DirectCast(rptMergedReport, rptEventCalendar).ReportComment = strReportComment
                        DirectCast(rptMergedReport, rptEventCalendar).Weekly = blnWeekly
                        DirectCast(rptMergedReport, rptEventCalendar).ShowAdjacentCalendarDays = blnShowAdjacent
                        DirectCast(rptMergedReport, rptEventCalendar).GreyOutAdjacentDays = blnGreyOutAdjacentDays
                        DirectCast(rptMergedReport, rptEventCalendar).RoomID = intRoomID
                        If Me.FormatID <> 0 AndAlso Me.FormatID <> -1 Then
                            DirectCast(rptMergedReport, rptEventCalendar).Description = strDescription
                        End If
                        dvwRoomData = New DataView(dvwReportData.Table)
                        dvwRoomData.Sort = dvwReportData.Sort
                        dvwRoomData.RowFilter = "RoomID = " & intRoomID & " OR Holiday <> 0"
                        rptMergedReport.DataSource = dvwRoomData
                        MyBase.MergeReports.Add(rptMergedReport)
                    End If
                Next
            End If
            ' Steps to the month after the start month, rolling from 12 to 1 of the next year.
            Dim intNewMonth As Integer = intMonth
            Dim intNewYear As Integer = intYear
            If intNewMonth = 12 Then
                intNewMonth = 1
                intNewYear += 1
            Else
                intNewMonth += 1
            End If
            ' Adds reports through the end month. For start month 11 of year Y and end month 2 of
            ' year Y+1, it adds months 12, 1 and 2, then stops at 3. If the end month is not after
            ' the start month, nothing is added.
            While (intNewMonth <= intEndMonth AndAlso intNewYear = intEndYear) OrElse intNewYear < intEndYear
                ' By room, each later month adds one report per room, in the same room order as
                ' the start month.
                If blnByRoom Then
                    For Each intRoomID As Integer In lstRoomID
                        Dim rptNew As New rptEventCalendar
                        rptNew.CalendarMonth = intNewMonth
                        rptNew.CalendarYear = intNewYear
                        rptNew.ReportComment = strReportComment
                        rptNew.UseEventDate = blnUseEventDate
                        rptNew.Weekly = blnWeekly
                        rptNew.ShowAdjacentCalendarDays = blnShowAdjacent
                        rptNew.GreyOutAdjacentDays = blnGreyOutAdjacentDays
                        rptNew.RoomID = intRoomID
                        If Me.FormatID <> 0 AndAlso Me.FormatID <> -1 Then rptNew.Description = strDescription
                        dvwRoomData = New DataView(dvwReportData.Table)
                        dvwRoomData.Sort = dvwReportData.Sort
                        dvwRoomData.RowFilter = "RoomID = " & intRoomID & " OR Holiday <> 0"
                        rptNew.DataSource = dvwRoomData
                        MyBase.MergeReports.Add(rptNew)
                    Next
                Else
                    Dim rptNew As New rptEventCalendar
                    rptNew.CalendarMonth = intNewMonth
                    rptNew.CalendarYear = intNewYear
                    rptNew.ReportComment = strReportComment
                    rptNew.UseEventDate = blnUseEventDate
                    rptNew.Weekly = blnWeekly
                    rptNew.ShowAdjacentCalendarDays = blnShowAdjacent
                    rptNew.GreyOutAdjacentDays = blnGreyOutAdjacentDays
                    If Me.FormatID <> 0 AndAlso Me.FormatID <> -1 Then rptNew.Description = strDescription
                    ' Without rooms, every month's report is bound to the same full view and
                    ' differs only in CalendarMonth and CalendarYear.
                    rptNew.DataSource = dvwReportData
                    MyBase.MergeReports.Add(rptNew)
                End If
                If intNewMonth = 12 Then
                    intNewMonth = 1
                    intNewYear += 1
                Else
                    intNewMonth += 1
                End If
            End While

            'If we are running this from the report preview window...
            If Me.Form Is Nothing Then
                ' Each merged report is run with the same margins as the main one, and its pages
                ' are appended to the main document, so the returned report already holds every
                ' room and month.
                If blnByRoom Then
                    Dim marMargins As New DataDynamics.ActiveReports.Document.Margins(0.5F, 0.25F, 0.4F, 0.25F)
                    rptNewReport.PageSettings.Margins = marMargins
                    rptNewReport.Run()
                    For Each rptAdditional As ActiveReport In MyBase.MergeReports
                        rptAdditional.PageSettings.Margins = marMargins
                        rptAdditional.Run()
                        rptNewReport.Document.Pages.AddRange(rptAdditional.Document.Pages)
                    Next
                End If
            End If

            Return rptNewReport
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Moves StartDate back to the first day of the week holding the 1st of its month, by the
    ''' system's first day of week, and drops any time part. A weekday of 1 means the month begins
    ''' on that day; it becomes 8 so a full week before is shown. Example: a 1st on weekday 4 moves
    ''' back 3 days; on weekday 1 it moves back 7.
    ''' </summary>
    Private Sub SetStartDate()
        Dim dtmFirstDay As DateTime
        Dim weekd As Integer
        dtmFirstDay = DateSerial(StartDate.Year, StartDate.Month, 1)
        weekd = Weekday(dtmFirstDay, FirstDayOfWeek.System)
        If weekd = 1 Then weekd = 8
        StartDate = DateAdd(DateInterval.Day, ((weekd - 1) * -1), dtmFirstDay)
    End Sub

    ''' <summary>
    ''' Finds the first day of the month after EndDate, then adds 35 days plus the distance to
    ''' Friday (Sunday-based weekday 6), and ends at 23:59 of that day. Example: if the next month
    ''' starts on weekday 4, it adds 2 + 35 = 37 days; on weekday 7 it adds -1 + 35 = 34.
    ''' </summary>
    Private Sub SetEndDate()
        Dim dtmLastDay As DateTime
        Dim intDay As Integer
        dtmLastDay = DateSerial(EndDate.Year, EndDate.Month, 28)
        ' Starting at the 28th means at most four steps for any month; the loop ends holding the
        ' 1st of the following month.
        Do While (Month(dtmLastDay) = EndDate.Month)
            intDay = DateAndTime.Day(dtmLastDay)
            dtmLastDay = DateAdd(DateInterval.Day, 1, dtmLastDay)
        Loop
        EndDate = DateAdd(DateInterval.Day, (((6 - Weekday(dtmLastDay)) + 35)), dtmLastDay).AddMinutes(1439)
    End Sub

    ''' <summary>
    ''' Loads the list of calendar formats only when there is a valid connection; otherwise Formats
    ''' keeps its earlier value.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            If DataAccessComponent.ValidConnection Then
                Dim dvwFormats As DataView = Common.List.CalendarFormats()
                MyBase.Formats = dvwFormats
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the calendar setup form as an MDI child of frmBase. Once Form is set, GetReport and
    ''' ReportData read their options from its controls instead of saved settings.
    ''' </summary>
    Public Overrides Sub ShowForm(frmBase As Form)
        Try
            Me.Form = New frmReportSetupCalendar(Me)
            Me.Form.MdiParent = frmBase
            Me.Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the calendar procedure and returns a view of its first table, sorted by year and month
    ''' (by room first when ByRoom is on). Every non-holiday row gets its DisplayText built from the
    ''' fields of the chosen format. On failure the data component is disposed and Nothing is
    ''' returned.
    ''' </summary>
    Private Function ReportData(intFormatID As Integer) As DataView
        Dim dacCalendar As DataAccessComponent = Nothing
        Try
            dacCalendar = New DataAccessComponent()
            Dim sprParameters As SqlClient.SqlParameterCollection = dacCalendar.ParameterCollection()
            Dim dstCalendar As DataSet
            Dim dvwCalendar As DataView = New DataView()
            Dim dvwFormatFields As DataView = New DataView()
            Dim drvCalendar As DataRowView
            Dim strSort As String = String.Empty
            Dim strField As String = String.Empty
            Dim strContent As String
            sprParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            sprParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            sprParameters.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            sprParameters.Add("@FormatID", SqlDbType.Int).Value = Me.FormatID
            sprParameters.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID
            Dim blnBookingStartsOnly As Boolean
            Dim blnUseCalendarStyles As Boolean
            Dim blnHideHolidays As Boolean
            Dim blnByRoom As Boolean
            If Me.Form IsNot Nothing Then
                blnBookingStartsOnly = Me.Form.BookingStartsOnly
                blnUseCalendarStyles = (DirectCast(Me.Form, frmReportSetupCalendar)).chkUseCalendarStyles.Checked
                blnHideHolidays = (DirectCast(Me.Form, frmReportSetupCalendar)).chkHideHolidays.Checked
                blnByRoom = (DirectCast(Me.Form, frmReportSetupCalendar)).chkByRoom.Checked
            Else
                ' Without the form, booking starts only comes from the saved settings, defaulting to on.
                blnBookingStartsOnly = GetSetting("BookingStartsOnly", True)
                blnUseCalendarStyles = GetSetting("UseCalendarStyles", False)
                blnHideHolidays = GetSetting("HideHolidays", False)
                blnByRoom = GetSetting("ByRoom", False)
            End If
            sprParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = blnBookingStartsOnly
            sprParameters.Add("@UseCalendarStyles", SqlDbType.Bit).Value = blnUseCalendarStyles
            sprParameters.Add("@HideHolidays", SqlDbType.Bit).Value = blnHideHolidays
            sprParameters.Add("@ByRoom", SqlDbType.Bit).Value = blnByRoom
            ' With no supplied connection, the reporting database for this report type is chosen
            ' before the connection test below.
            If Me.TempConnection Is Nothing Then
                Functions.SetReportingDatabase(ReportType)
            End If
            ' A supplied connection, or the lack of a reporting connection, sends only the base
            ' parameters, either to that connection or to the default one. Only the reporting
            ' connection path also passes the building, status, event type and group type filters
            ' as XML.
            If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                If Me.TempConnection Is Nothing Then
                    dstCalendar = dacCalendar.RetrieveDataset("tellera_RPT_EventCalendar", sprParameters)
                Else
                    dstCalendar = dacCalendar.RetrieveDataset(Me.TempConnection, "tellera_RPT_EventCalendar", sprParameters)
                End If
            Else
                sprParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Building)
                sprParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Status)
                sprParameters.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.EventType)
                sprParameters.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[GroupType])
                dstCalendar = dacCalendar.RetrieveDataset(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_EventCalendar", sprParameters)
            End If
            ' The first result table holds the calendar rows; the second holds the fields of the
            ' chosen format.
            dvwCalendar.Table = dstCalendar.Tables(0)
            dvwFormatFields.Table = dstCalendar.Tables(1)
            ' Event date is the default; only a format containing booking start time turns it off.
            blnUseEventDate = True
            If Me.FormatID = 0 Then
                'Sort the report data
                If blnByRoom Then
                    dvwCalendar.Sort = "Room, Year, Month, TimeEventStart, BookingEventName"
                Else
                    dvwCalendar.Sort = "Year, Month, TimeEventStart, BookingEventName"
                End If
            Else
                ' Format fields are taken by Sequence, and their column names are joined into the
                ' sort after Year and Month. Example: TimeEventStart then Room gives "Year, Month,
                ' TimeEventStart,RoomDescription". Room maps to the RoomDescription column.
                dvwFormatFields.Sort = "Sequence"
                For Each drvFormatFields As DataRowView In dvwFormatFields
                    Select Case CType(drvFormatFields.Item("FieldID"), CalendarField)
                        Case CalendarField.EventCoordinator
                            strField = "EventCoordinator"
                        Case CalendarField.BookingEventName
                            strField = "BookingEventName"
                        Case CalendarField.ReservationEventName
                            strField = "ReservationEventName"
                        Case CalendarField.ReservationID
                            strField = "ReservationID"
                        Case CalendarField.TimeEventStart
                            strField = "TimeEventStart"
                        Case CalendarField.GroupName
                            strField = "GroupName"
                        Case CalendarField.Room
                            strField = "RoomDescription"
                        Case CalendarField.TimeEventEnd
                            strField = "TimeEventEnd"
                        Case CalendarField.TimeBookingStart
                            strField = "TimeBookingStart"
                            blnUseEventDate = False
                        Case CalendarField.TimeBookingEnd
                            strField = "TimeBookingEnd"
                        Case CalendarField.SetupCount
                            strField = "SetupCount"
                    End Select
                    If strSort = String.Empty Then
                        strSort = strField
                    Else
                        strSort = strSort & "," & strField
                    End If
                Next
                If blnByRoom Then
                    dvwCalendar.Sort = "Room, Year, Month, " & strSort
                Else
                    dvwCalendar.Sort = "Year, Month, " & strSort
                End If
            End If
            'Filter out any holidays
            dvwCalendar.RowFilter = "Holiday = 0"
            ' Only non-holiday rows get DisplayText here; holiday rows keep whatever the procedure
            ' returned.
            For Each drvCalendar In dvwCalendar
                If Me.FormatID = 0 Then
                    ' Standard format: the event start time in the user's time format, a space,
                    ' then the booking name.
                    drvCalendar.Item("DisplayText") = Format(drvCalendar.Item("TimeEventStart"), TELLERAUser.FormatTime) & " " & drvCalendar.Item("BookingEventName")
                Else
                    Dim drvField As DataRowView
                    strContent = String.Empty
                    ' dvwFormatFields is still sorted by Sequence, so the text parts appear in the
                    ' same order as the sort fields. Each part after the first is joined with a
                    ' space.
                    For Each drvField In dvwFormatFields
                        Select Case CType(drvField.Item("FieldID"), CalendarField)
                            Case CalendarField.EventCoordinator
                                If strContent = String.Empty Then
                                    strContent = drvCalendar("EventCoordinator")
                                Else
                                    strContent &= " " & drvCalendar("EventCoordinator")
                                End If
                            Case CalendarField.BookingEventName
                                If strContent = String.Empty Then
                                    strContent = drvCalendar("BookingEventName")
                                Else
                                    strContent &= " " & drvCalendar("BookingEventName")
                                End If
                            Case CalendarField.ReservationEventName
                                If strContent = String.Empty Then
                                    strContent = drvCalendar("ReservationEventName")
                                Else
                                    strContent &= " " & drvCalendar("ReservationEventName")
                                End If
                            Case CalendarField.ReservationID
                                If strContent = String.Empty Then
                                    strContent = drvCalendar("ReservationID")
                                Else
                                    strContent &= " " & drvCalendar("ReservationID")
                                End If
                            Case CalendarField.TimeEventStart
                                If strContent = String.Empty Then
                                    strContent = Format(drvCalendar("TimeEventStart"), TELLERAUser.FormatTime)
                                Else
                                    strContent &= " " & Format(drvCalendar("TimeEventStart"), TELLERAUser.FormatTime)
                                End If
                            Case CalendarField.GroupName
                                strField = "GroupName"
                                If strContent = String.Empty Then
                                    strContent = drvCalendar("GroupName")
                                Else
                                    strContent &= " " & drvCalendar("GroupName")
                                End If
                            Case CalendarField.Room
                                If strContent = String.Empty Then
                                    strContent = drvCalendar("RoomDescription")
                                Else
                                    strContent &= " " & drvCalendar("RoomDescription")
                                End If
                            Case CalendarField.TimeEventEnd
                                If strContent = String.Empty Then
                                    strContent = Format(drvCalendar("TimeEventEnd"), TELLERAUser.FormatTime)
                                Else
                                    ' An end time that follows other text is joined with " - ", so
                                    ' a start field then an end field reads as a range, such as
                                    ' "9:00 - 10:00" under the user's time format.
                                    strContent &= " - " & Format(drvCalendar("TimeEventEnd"), TELLERAUser.FormatTime)
                                End If
                            Case CalendarField.TimeBookingStart
                                If strContent = String.Empty Then
                                    strContent = Format(drvCalendar("TimeBookingStart"), TELLERAUser.FormatTime)
                                Else
                                    strContent &= " " & Format(drvCalendar("TimeBookingStart"), TELLERAUser.FormatTime)
                                End If
                            Case CalendarField.TimeBookingEnd
                                If strContent = String.Empty Then
                                    strContent = Format(drvCalendar("TimeBookingEnd"), TELLERAUser.FormatTime)
                                Else
                                    strContent &= " - " & Format(drvCalendar("TimeBookingEnd"), TELLERAUser.FormatTime)
                                End If
                            Case CalendarField.SetupCount
                                strField = "SetupCount"
                                If strContent = String.Empty Then
                                    strContent = drvCalendar("SetupCount")
                                Else
                                    strContent &= " " & drvCalendar("SetupCount")
                                End If
                        End Select
                    Next
                    drvCalendar.Item("DisplayText") = strContent
                End If
            Next
            ' Clearing the filter puts holiday rows back in the returned view, so the report bound
            ' to the full view gets them as well.
            dvwCalendar.RowFilter = String.Empty
            dacCalendar.Dispose()
            dacCalendar = Nothing
            sprParameters = Nothing
            Return dvwCalendar
        Catch ex As Exception
            ErrorHandler(ex)
            ' The data component is still disposed on failure before Nothing is returned.
            If dacCalendar IsNot Nothing Then dacCalendar.Dispose()
            Return Nothing
        End Try
    End Function
End Class
