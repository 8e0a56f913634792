' Builds the event schedule report in seven layouts. It can run from a frmReportSetupDaily shown
' by ShowForm, or with no form, using a ReportSetupID and optional connection passed to the
' constructor; in that case each option comes from GetSetting with a default. GetReport creates
' the layout chosen by FormatID and copies the calendar-style and comment options. It then calls
' EventScheduleData, which loads the schedule and refills the shared dvwHolidays field from the
' stored procedure's two result tables. Only after that call does GetReport attach holidays and
' set the page break on the booking date group header.
Imports DataDynamics.ActiveReports
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class EventSchedule
    Inherits ReportSetup

#Region " Enumerated Types "

    ''' <summary>
    ''' The values are the format IDs stored by SetFormats and matched against FormatID; 4 and 8 to
    ''' 10 are not used by this class.
    ''' </summary>
    Enum EventScheduleFormat As Integer
        ByDate = 1
        ByDateSummary = 2
        ByDateInternal = 3
        ByDateByBuilding = 5
        ByReservation = 6
        ByReservationInternal = 7
        ByDateByEventTimeByReservation = 11
    End Enum

#End Region

#Region " Private Variables "

    ''' <summary>
    ''' Holds the holiday rows from the second result table. EventScheduleData replaces it on each
    ''' call, and GetReport reads it only after that call.
    ''' </summary>
    Private dvwHolidays As DataView

#End Region

#Region " Methods "

    ''' <summary>
    ''' With the defaults, the report uses setup ID 0 and no TempConnection. A connection passed
    ''' here is kept in TempConnection, and EventScheduleData then queries through it instead of the
    ''' reporting database.
    ''' </summary>
    Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlClient.SqlConnection = Nothing)

        Try

            ' Report Setup Variables
            Me.ReportSetupID = reportSetupID
            Me.TempConnection = connection
            Me.ReportType = ReportType.EventSchedule
            Me.Title = "Event Schedule"
            Me.UseBuildings = True
            Me.UseStatuses = True
            Me.UseEventTypes = True
            Me.UseGroupTypes = True
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True
            Me.ShowStatusCanceled = True

            Me.GetData()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Function GetReport() As ActiveReport

        Try

            Dim rpt As ActiveReport = Nothing
            ' Unlisted IDs leave rpt Nothing, so the DataSource assignment below throws and the
            ' catch returns Nothing.
            Dim selectedFormat As EventScheduleFormat = CType(Me.FormatID, EventScheduleFormat)

            Select Case selectedFormat

                Case EventScheduleFormat.ByDate
                    rpt = New rptEventScheduleByDate()
                    ' When a form exists its controls supply the options; otherwise stored
                    ' settings do, with calendar styles off and an empty comment by default. Every
                    ' case below repeats this pattern for its own layout type.
                    If Me.Form IsNot Nothing Then
                        CType(rpt, rptEventScheduleByDate).UseCalendarStyles = CType(Me.Form, frmReportSetupDaily).chkUseCalendarStyles.Checked
                        CType(rpt, rptEventScheduleByDate).ReportComment = CType(Me.Form, frmReportSetupDaily).ReportComment
                    Else
                        CType(rpt, rptEventScheduleByDate).UseCalendarStyles = CType(Me.GetSetting("UseCalendarStyles", False), Boolean)
                        CType(rpt, rptEventScheduleByDate).ReportComment = CType(Me.GetSetting("ReportComment", String.Empty), String)
                    End If

                Case EventScheduleFormat.ByDateSummary
                    rpt = New rptEventScheduleByDateSummary()
                    If Me.Form IsNot Nothing Then
                        CType(rpt, rptEventScheduleByDateSummary).UseCalendarStyles = CType(Me.Form, frmReportSetupDaily).chkUseCalendarStyles.Checked
                        CType(rpt, rptEventScheduleByDateSummary).ReportComment = CType(Me.Form, frmReportSetupDaily).ReportComment
                    Else
                        CType(rpt, rptEventScheduleByDateSummary).UseCalendarStyles = CType(Me.GetSetting("UseCalendarStyles", False), Boolean)
                        CType(rpt, rptEventScheduleByDateSummary).ReportComment = CType(Me.GetSetting("ReportComment", String.Empty), String)
                    End If

                Case EventScheduleFormat.ByDateInternal
                    rpt = New rptEventScheduleByDateInternal()
                    If Me.Form IsNot Nothing Then
                        CType(rpt, rptEventScheduleByDateInternal).UseCalendarStyles = CType(Me.Form, frmReportSetupDaily).chkUseCalendarStyles.Checked
                        CType(rpt, rptEventScheduleByDateInternal).ReportComment = CType(Me.Form, frmReportSetupDaily).ReportComment
                    Else
                        CType(rpt, rptEventScheduleByDateInternal).UseCalendarStyles = CType(Me.GetSetting("UseCalendarStyles", False), Boolean)
                        CType(rpt, rptEventScheduleByDateInternal).ReportComment = CType(Me.GetSetting("ReportComment", String.Empty), String)
                    End If

                Case EventScheduleFormat.ByDateByBuilding
                    rpt = New rptEventScheduleByDateByBuilding()
                    If Me.Form IsNot Nothing Then
                        CType(rpt, rptEventScheduleByDateByBuilding).UseCalendarStyles = CType(Me.Form, frmReportSetupDaily).chkUseCalendarStyles.Checked
                        CType(rpt, rptEventScheduleByDateByBuilding).ReportComment = CType(Me.Form, frmReportSetupDaily).ReportComment
                    Else
                        CType(rpt, rptEventScheduleByDateByBuilding).UseCalendarStyles = CType(Me.GetSetting("UseCalendarStyles", False), Boolean)
                        CType(rpt, rptEventScheduleByDateByBuilding).ReportComment = CType(Me.GetSetting("ReportComment", String.Empty), String)
                    End If

                Case EventScheduleFormat.ByReservation
                    rpt = New rptEventScheduleByReservation()
                    If Me.Form IsNot Nothing Then
                        CType(rpt, rptEventScheduleByReservation).UseCalendarStyles = CType(Me.Form, frmReportSetupDaily).chkUseCalendarStyles.Checked
                        CType(rpt, rptEventScheduleByReservation).ReportComment = CType(Me.Form, frmReportSetupDaily).ReportComment
                    Else
                        CType(rpt, rptEventScheduleByReservation).UseCalendarStyles = CType(Me.GetSetting("UseCalendarStyles", False), Boolean)
                        CType(rpt, rptEventScheduleByReservation).ReportComment = CType(Me.GetSetting("ReportComment", String.Empty), String)
                    End If

                Case EventScheduleFormat.ByReservationInternal
                    rpt = New rptEventScheduleByReservationInternal()
                    If Me.Form IsNot Nothing Then
                        CType(rpt, rptEventScheduleByReservationInternal).UseCalendarStyles = CType(Me.Form, frmReportSetupDaily).chkUseCalendarStyles.Checked
                        CType(rpt, rptEventScheduleByReservationInternal).ReportComment = CType(Me.Form, frmReportSetupDaily).ReportComment
                    Else
                        CType(rpt, rptEventScheduleByReservationInternal).UseCalendarStyles = CType(Me.GetSetting("UseCalendarStyles", False), Boolean)
                        CType(rpt, rptEventScheduleByReservationInternal).ReportComment = CType(Me.GetSetting("ReportComment", String.Empty), String)
                    End If

                Case EventScheduleFormat.ByDateByEventTimeByReservation
                    rpt = New rptEventScheduleByDateByEventTimeByReservation()
                    If Me.Form IsNot Nothing Then
                        CType(rpt, rptEventScheduleByDateByEventTimeByReservation).UseCalendarStyles = CType(Me.Form, frmReportSetupDaily).chkUseCalendarStyles.Checked
                        CType(rpt, rptEventScheduleByDateByEventTimeByReservation).ReportComment = CType(Me.Form, frmReportSetupDaily).ReportComment
                    Else
                        CType(rpt, rptEventScheduleByDateByEventTimeByReservation).UseCalendarStyles = CType(Me.GetSetting("UseCalendarStyles", False), Boolean)
                        CType(rpt, rptEventScheduleByDateByEventTimeByReservation).ReportComment = CType(Me.GetSetting("ReportComment", String.Empty), String)
                    End If

            End Select

            ' This call must come before the holiday block, because it loads the holiday view that
            ' the block hands to the report.
            rpt.DataSource = EventScheduleData(Me.FormatID)

            ' Holidays are attached only when the form's checkbox is ticked or the ShowHolidays
            ' setting is true; otherwise the report's Holidays property is left unset.
            Select Case selectedFormat

                Case EventScheduleFormat.ByDate
                    If Me.Form IsNot Nothing Then
                        If CType(Me.Form, frmReportSetupDaily).chkShowHolidays.Checked Then _
                            CType(rpt, rptEventScheduleByDate).Holidays = dvwHolidays
                    Else
                        If Me.GetSetting("ShowHolidays", False) Then CType(rpt, rptEventScheduleByDate).Holidays = dvwHolidays
                    End If

                Case EventScheduleFormat.ByDateByBuilding
                    If Me.Form IsNot Nothing Then
                        If CType(Me.Form, frmReportSetupDaily).chkShowHolidays.Checked Then _
                      CType(rpt, rptEventScheduleByDateByBuilding).Holidays = dvwHolidays
                    Else
                        If Me.GetSetting("ShowHolidays", False) Then CType(rpt, rptEventScheduleByDateByBuilding).Holidays = dvwHolidays
                    End If

                Case EventScheduleFormat.ByDateByEventTimeByReservation
                    If Me.Form IsNot Nothing Then
                        If CType(Me.Form, frmReportSetupDaily).chkShowHolidays.Checked Then _
                            CType(rpt, rptEventScheduleByDateByEventTimeByReservation).Holidays = dvwHolidays
                    Else
                        If Me.GetSetting("ShowHolidays", False) Then _
                            CType(rpt, rptEventScheduleByDateByEventTimeByReservation).Holidays = dvwHolidays
                    End If


                Case EventScheduleFormat.ByDateInternal
                    If Me.Form IsNot Nothing Then
                        If CType(Me.Form, frmReportSetupDaily).chkShowHolidays.Checked Then _
                        CType(rpt, rptEventScheduleByDateInternal).Holidays = dvwHolidays
                    Else
                        If Me.GetSetting("ShowHolidays", False) Then CType(rpt, rptEventScheduleByDateInternal).Holidays = dvwHolidays
                    End If

                Case EventScheduleFormat.ByDateSummary
                    If Me.Form IsNot Nothing Then
                        If CType(Me.Form, frmReportSetupDaily).chkShowHolidays.Checked Then _
                        CType(rpt, rptEventScheduleByDateSummary).Holidays = dvwHolidays
                    Else
                        If Me.GetSetting("ShowHolidays", False) Then CType(rpt, rptEventScheduleByDateSummary).Holidays = dvwHolidays
                    End If

                Case EventScheduleFormat.ByReservation
                    If Me.Form IsNot Nothing Then
                        If CType(Me.Form, frmReportSetupDaily).chkShowHolidays.Checked Then _
                            CType(rpt, rptEventScheduleByReservation).Holidays = dvwHolidays
                    Else
                        If Me.GetSetting("ShowHolidays", False) Then _
                            CType(rpt, rptEventScheduleByReservation).Holidays = dvwHolidays
                    End If


                Case EventScheduleFormat.ByReservationInternal
                    If Me.Form IsNot Nothing Then
                        If CType(Me.Form, frmReportSetupDaily).chkShowHolidays.Checked Then _
                      CType(rpt, rptEventScheduleByReservationInternal).Holidays = dvwHolidays
                    Else
                        If Me.GetSetting("ShowHolidays", False) Then _
                            CType(rpt, rptEventScheduleByReservationInternal).Holidays = dvwHolidays
                    End If


            End Select

            ' Every layout is assumed to have a group header named ghBookingDate. NewPage.Before
            ' starts each booking date on a new page, and NewPage.None lets dates run on.
            If Me.Form IsNot Nothing Then
                If CType(Me.Form, frmReportSetupDaily).StartHeaderOnNewPage Then
                    CType(rpt.Sections("ghBookingDate"), GroupHeader).NewPage = NewPage.Before
                Else
                    CType(rpt.Sections("ghBookingDate"), GroupHeader).NewPage = NewPage.None
                End If
            Else
                ' Without a form the page break defaults to off.
                If CType(Me.GetSetting("StartHeaderOnNewPage", False), Boolean) Then
                    CType(rpt.Sections("ghBookingDate"), GroupHeader).NewPage = NewPage.Before
                Else
                    CType(rpt.Sections("ghBookingDate"), GroupHeader).NewPage = NewPage.None
                End If
            End If

            Return rpt

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try

    End Function

    Protected Overrides Sub SetFormats()

        Try

            Dim tblFormats As New DataTable("Data")
            tblFormats.Columns.Add("Description", Type.GetType("System.String"))
            tblFormats.Columns.Add("ID", Type.GetType("System.Int32"))

            Me.AddFormat(tblFormats, "By Date", EventScheduleFormat.ByDate)
            Me.AddFormat(tblFormats, "By Date (Summary)", EventScheduleFormat.ByDateSummary)
            Me.AddFormat(tblFormats, "By Date (Internal)", EventScheduleFormat.ByDateInternal)
            ' The building label comes from the configured singular building title, so this
            ' format's description changes with settings.
            Me.AddFormat(tblFormats, "By Date By " & Variables.TELLERASettings.BuildingTitleSingular, EventScheduleFormat.ByDateByBuilding)
            Me.AddFormat(tblFormats, "By Reservation", EventScheduleFormat.ByReservation)
            Me.AddFormat(tblFormats, "By Reservation (Internal)", EventScheduleFormat.ByReservationInternal)
            Me.AddFormat(tblFormats, "By Date By Event Time By Reservation", EventScheduleFormat.ByDateByEventTimeByReservation)
            Me.Formats = New DataView(tblFormats)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As Windows.Forms.Form)

        Try

            ' The options turned on here are the ones GetReport and EventScheduleData read back:
            ' new page, excluding midnight crossings, VIP only, holidays, building hours and
            ' calendar styles.
            Me.Form = New frmReportSetupDaily(Me)
            DirectCast(Me.Form, Windows.Forms.Form).MdiParent = frmBase

            CType(Me.Form, frmReportSetupDaily).EnableNewPage = True
            CType(Me.Form, frmReportSetupDaily).EnableHighlight = False
            CType(Me.Form, frmReportSetupDaily).EnableDetail = False
            CType(Me.Form, frmReportSetupDaily).EnablePricing = False
            CType(Me.Form, frmReportSetupDaily).EnableServiceOrderDetailsOnly = False
            CType(Me.Form, frmReportSetupDaily).EnableExcludeCrossingMidnight = True
            CType(Me.Form, frmReportSetupDaily).EnableVIPEventsOnly = True
            CType(Me.Form, frmReportSetupDaily).EnablePrintBlankRoomCards = False
            CType(Me.Form, frmReportSetupDaily).EnableKeepTogether = False
            CType(Me.Form, frmReportSetupDaily).EnableOverbookedResourcesOnly = False
            CType(Me.Form, frmReportSetupDaily).EnableHolidays = True
            CType(Me.Form, frmReportSetupDaily).EnableBuildingHours = True
            CType(Me.Form, frmReportSetupDaily).EnableFooterMessage = False
            CType(Me.Form, frmReportSetupDaily).EnableUseCalendarStyles = True

            DirectCast(Me.Form, Windows.Forms.Control).Show()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the sorted and filtered schedule view and, as a side effect, fills dvwHolidays. On
    ''' any exception it returns Nothing, and dvwHolidays may have been replaced by an empty view.
    ''' </summary>
    Private Function EventScheduleData(ByVal intFormatID As Integer) As DataView

        Dim da As Common.DataAccessComponent = Nothing
        Try

            da = New Common.DataAccessComponent()
            Dim PC As SqlClient.SqlParameterCollection = da.ParameterCollection
            Dim dsData As DataSet
            Dim dvwEventSchedule As DataView
            Dim strSortExpression As String = String.Empty
            Dim spname As String = String.Empty

            PC.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            PC.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            PC.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            ' The user ID comes from GetUserID, not from the logged-on user object that the early
            ' checkout report uses.
            PC.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID

            ' The form and stored-settings paths set the same two parameters. Without a form,
            ' building hours default to off.
            If Me.Form IsNot Nothing Then
                PC.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Me.Form.BookingStartsOnly
                PC.Add("@ShowBuildingHours", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupDaily).chkShowBuildingHours.Checked
            Else
                ' Without a form, BookingStartsOnly is read from stored settings, defaulting to
                ' True.
                PC.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Me.GetSetting("BookingStartsOnly", True)
                PC.Add("@ShowBuildingHours", SqlDbType.Bit).Value = Me.GetSetting("ShowBuildingHours", False)
            End If

            ' Each sort puts the layout's grouping keys first; for example, ByDateByBuilding sorts
            ' by building before date, so that report groups by building.
            Select Case CType(intFormatID, EventScheduleFormat)

                Case EventScheduleFormat.ByDate, EventScheduleFormat.ByDateSummary, EventScheduleFormat.ByDateInternal
                    strSortExpression = "BookingDate, TimeEventStart, GroupName, RoomDescription"

                Case EventScheduleFormat.ByDateByBuilding
                    strSortExpression = "BuildingDescription, BookingDate, TimeEventStart, GroupName"

                Case EventScheduleFormat.ByReservation, EventScheduleFormat.ByReservationInternal
                    strSortExpression = "BookingDate, GroupName, ReservationID, TimeEventStart, RoomDescription"

                Case EventScheduleFormat.ByDateByEventTimeByReservation
                    strSortExpression = "BookingDate, TimeEventStart, EventName, TimeEventEnd, ReservationID"
                    ' This flag is sent only for this format; the other formats do not add the
                    ' parameter.
                    PC.Add("@ByDateByEventTimeByReservation", SqlDbType.Bit).Value = 1

            End Select
            spname = "tellera_RPT_EventSchedule"

            ' With TempConnection, the branch below uses it ahead of any reporting connection.
            If Me.TempConnection Is Nothing Then Functions.SetReportingDatabase(Me.ReportType)

            dvwEventSchedule = New DataView
            ' A new holiday view replaces the previous one, so holidays from an earlier run are
            ' never reused.
            dvwHolidays = New DataView

            ' Create additional parameters and get the combined data set for reporting database.
            If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                ' A TempConnection takes priority over the default connection, and this path sends
                ' none of the building, status, event type or group type lists.
                If Me.TempConnection Is Nothing Then
                    dsData = da.RetrieveDataset(spname, PC)
                Else
                    dsData = da.RetrieveDataset(Me.TempConnection, spname, PC)
                End If
            Else
                ' The four filter lists are sent as XML only on the reporting-database path.
                PC.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Building])
                PC.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Status])
                PC.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[EventType])
                PC.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.GroupType)
                dsData = da.RetrieveDataset(Common.DataAccessComponent.ReportingDatabaseConnection, spname, PC)
            End If

            ' The procedure must return at least two tables: the schedule first and holidays
            ' second. Fewer tables throw an exception, and the method then returns Nothing.
            dvwEventSchedule.Table = dsData.Tables(0)
            dvwEventSchedule.Sort = strSortExpression
            dvwHolidays.Table = dsData.Tables(1)
            ' Holidays are sorted by date and then description.
            dvwHolidays.Sort = "Date, Description"

            Dim ExcludeCrossingMidnight As Boolean, VIPEvent As Boolean
            If Me.Form IsNot Nothing Then
                ExcludeCrossingMidnight = CType(Me.Form, frmReportSetupDaily).chkExcludeCrossingMidnight.Checked
                VIPEvent = CType(Me.Form, frmReportSetupDaily).chkVIPEvent.Checked
            Else
                ExcludeCrossingMidnight = CType(Me.GetSetting("ExcludeCrossingMidnight", False), Boolean)
                VIPEvent = CType(Me.GetSetting("VIPEvent", False), Boolean)
            End If
            ' Both options give "VIPEvent <> 0 AND StartTimeDisplay null or not '3'". Only the
            ' midnight option gives the StartTimeDisplay test alone. Only the VIP option gives
            ' "VIPEvent <> 0". With neither option, no RowFilter is set and all rows are shown.
            If ExcludeCrossingMidnight Then
                If VIPEvent Then
                    dvwEventSchedule.RowFilter = "VIPEvent <> 0 AND (StartTimeDisplay Is Null OR StartTimeDisplay <> '3')"
                Else
                    dvwEventSchedule.RowFilter = "(StartTimeDisplay Is Null OR StartTimeDisplay <> '3')"
                End If
            Else
                If VIPEvent Then
                    dvwEventSchedule.RowFilter = "VIPEvent <> 0"
                End If
            End If

            If Not dsData Is Nothing Then
                dsData.Dispose()
                dsData = Nothing
            End If
            ' Setting da to Nothing after Dispose keeps the Finally block from disposing it a
            ' second time on the success path.
            da.Dispose()
            da = Nothing
            PC = Nothing

            Return dvwEventSchedule

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            If da IsNot Nothing Then da.Dispose()
        End Try

    End Function

#End Region

End Class
