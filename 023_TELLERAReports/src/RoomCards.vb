' Builds the room card report. It adds four built-in by-date layouts to the format list and shows
' a daily setup form. It then fetches booking rows from the tellera_RPT_RoomCards procedure and
' binds them to one of four ActiveReports classes. GetReport and RoomCardData both switch on
' FormatID: the negative enum IDs pick the by-date layouts with shared styling, and any other ID
' picks a stored format with up to three configurable fields. Options come from the setup form's
' controls once ShowForm has created it, and from saved settings otherwise. When a TempConnection
' is supplied, the format loads and data queries here run on it.
Imports DataDynamics.ActiveReports
Imports System.Windows.Forms
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Configuration
Imports System.Data.SqlClient

Public Class RoomCards
    Inherits ReportSetup

#Region "Enums"
    ''' <summary>
    ''' Any FormatID other than these four falls to Case Else in GetReport and RoomCardData. There
    ''' it is loaded as a stored TELLERA.Configuration.RoomCardFormat. So these values must never
    ''' equal a stored format's ID.
    ''' </summary>
    Public Enum RoomCardFormat
        ByDateEventTime = -1
        ByDateLandscapeEventTime = -2
        ByDateReservedTime = -3
        ByDateLandscapeReservedTime = -4
    End Enum
#End Region

#Region "Constructor"
    ''' <summary>
    ''' reportSetupID defaults to 0, because Nothing converts to an Integer's default value. Any
    ''' exception here, including one raised by GetData, is passed to ErrorHandler, and the
    ''' constructor still returns an object that may be only partly set up.
    ''' </summary>
    Public Sub New(Optional ByVal reportSetupID As Integer = Nothing, Optional ByVal connection As SqlConnection = Nothing)
        Try
            Me.ReportSetupID = reportSetupID
            Me.TempConnection = connection

            ReportType = ReportType.RoomCards
            ' The title is built from the configured singular room term. For example, a setting of
            ' "Room" gives "Room Cards".
            Me.Title = Variables.TELLERASettings.RoomTitleSingular & " Cards"
            UseBuildings = True
            UseStatuses = True
            UseEventTypes = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True

            ' Called last, after the report type, title and option flags above are already set.
            Me.GetData()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Overrides"
    ''' <summary>
    ''' Collects the print options, picks a report class by FormatID and copies the format's
    ''' visibility flags, fonts and colours onto it. It binds RoomCardData's view as the data
    ''' source. On any exception the error goes to ErrorHandler and Nothing is returned, so callers
    ''' must check for Nothing before using the report.
    ''' </summary>
    Public Overrides Function GetReport() As ActiveReport
        Dim retReport As ActiveReport = Nothing
        Try
            ' get formatting options from Setup
            Dim strComment As String
            Dim blnLogo As Boolean
            Dim blnLogoAlignRight As Boolean
            Dim blnRoomCardsMultipleEvents As Boolean
            Dim intDeptID As Integer

            ' Once ShowForm has run, the live form controls win over saved settings and the
            ' department is the signed-in user's. Otherwise the options come from saved settings,
            ' and the department comes from the tblUser row for ReportUserID.
            If Not Me.Form Is Nothing Then
                Dim frm As frmReportSetupDaily = DirectCast(Me.Form, frmReportSetupDaily)
                strComment = frm.ReportComment
                blnLogo = frm.chkPrintLogo.Checked
                blnLogoAlignRight = frm.rdoLogoRight.Checked
                blnRoomCardsMultipleEvents = frm.chkRoomCardsMultipleEvents.Checked
                intDeptID = Variables.TELLERAUser.DepartmentID
            Else
                strComment = Me.GetSetting("ReportComment", String.Empty)
                blnLogo = Me.GetSetting("PrintLogo", False)
                blnLogoAlignRight = Me.GetSetting("PrintLogoRight", False)
                blnRoomCardsMultipleEvents = Me.GetSetting("RoomCardsMultipleEvents", False)

                Dim dac As New DataAccessComponent
                Dim dtrUser As DataTableReader = dac.ExecuteReader(Me.TempConnection, "SELECT DepartmentID FROM dbo.tblUser WHERE ID = " & Me.ReportUserID)
                ' If no user row is found, intDeptID stays 0, and that is the value the report
                ' receives.
                If dtrUser.Read Then
                    intDeptID = dtrUser("DepartmentID")
                End If
                dtrUser.Close()
                dac.Dispose()
                dtrUser = Nothing
            End If

            ' The cast does not limit the value. A stored format's ID matches none of the negative
            ' cases and goes to Case Else.
            Select Case CType(Me.FormatID, RoomCardFormat)
                Case RoomCardFormat.ByDateReservedTime, RoomCardFormat.ByDateEventTime
                    ' Both by-date branches load format record 0 whatever FormatID is. So all four
                    ' by-date choices share one set of fonts, colours and visibility flags. The
                    ' portrait and landscape branches differ only in the report class they create.
                    Dim objFormat As New RoomCardByDateFormat
                    If Me.TempConnection Is Nothing Then
                        objFormat.Load(0)
                    Else
                        objFormat.Load(0, Me.TempConnection)
                    End If
                    Dim rptByDate As New rptRoomCards
                    ' RoomCardData uses the same FormatID to decide whether reserved times are
                    ' requested and which sort applies.
                    rptByDate.DataSource = Me.RoomCardData(Me.FormatID)
                    rptByDate.DepartmentID = intDeptID
                    rptByDate.TempConnection = Me.TempConnection
                    rptByDate.ShowRoom = objFormat.ShowRoom
                    rptByDate.RoomFont = objFormat.FontRoom
                    rptByDate.RoomForeColor = objFormat.FontRoomColor
                    rptByDate.ShowDate = objFormat.ShowDate
                    rptByDate.DateFont = objFormat.FontDate
                    rptByDate.DateForeColor = objFormat.FontDateColor
                    rptByDate.ShowGroup = objFormat.ShowGroup
                    rptByDate.GroupFont = objFormat.FontGroup
                    rptByDate.GroupForeColor = objFormat.FontGroupColor
                    rptByDate.ShowEventName = objFormat.ShowEventName
                    rptByDate.EventNameFont = objFormat.FontEventName
                    rptByDate.EventNameForeColor = objFormat.FontEventNameColor
                    rptByDate.ShowTimes = objFormat.ShowTimes
                    rptByDate.TimesFont = objFormat.FontTimes
                    rptByDate.TimesForeColor = objFormat.FontTimesColor
                    rptByDate.ReportComment = strComment
                    rptByDate.DisplayLogo = blnLogo
                    rptByDate.LogoAlignRight = blnLogoAlignRight

                    retReport = rptByDate
                Case RoomCardFormat.ByDateLandscapeEventTime, RoomCardFormat.ByDateLandscapeReservedTime
                    Dim objFormat As New RoomCardByDateFormat
                    If Me.TempConnection Is Nothing Then
                        objFormat.Load(0)
                    Else
                        objFormat.Load(0, Me.TempConnection)
                    End If
                    ' Identical property copying to the portrait branch above; only the landscape
                    ' report class differs. Changes to one branch usually need repeating in the
                    ' other.
                    Dim rptByDate As New rptRoomCardsLandscape
                    rptByDate.DataSource = Me.RoomCardData(Me.FormatID)
                    rptByDate.DepartmentID = intDeptID
                    rptByDate.TempConnection = Me.TempConnection
                    rptByDate.ShowRoom = objFormat.ShowRoom
                    rptByDate.RoomFont = objFormat.FontRoom
                    rptByDate.RoomForeColor = objFormat.FontRoomColor
                    rptByDate.ShowDate = objFormat.ShowDate
                    rptByDate.DateFont = objFormat.FontDate
                    rptByDate.DateForeColor = objFormat.FontDateColor
                    rptByDate.ShowGroup = objFormat.ShowGroup
                    rptByDate.GroupFont = objFormat.FontGroup
                    rptByDate.GroupForeColor = objFormat.FontGroupColor
                    rptByDate.ShowEventName = objFormat.ShowEventName
                    rptByDate.EventNameFont = objFormat.FontEventName
                    rptByDate.EventNameForeColor = objFormat.FontEventNameColor
                    rptByDate.ShowTimes = objFormat.ShowTimes
                    rptByDate.TimesFont = objFormat.FontTimes
                    rptByDate.TimesForeColor = objFormat.FontTimesColor
                    rptByDate.ReportComment = strComment
                    rptByDate.DisplayLogo = blnLogo
                    rptByDate.LogoAlignRight = blnLogoAlignRight

                    retReport = rptByDate
                Case Else
                    ' For stored formats, the multiple-events option picks the by-room layout, and
                    ' otherwise the by-event layout. Both branches load the same stored format and
                    ' copy the same settings.
                    If blnRoomCardsMultipleEvents Then
                        Dim objFormat As New TELLERA.Configuration.RoomCardFormat
                        ' Single-line If with a line continuation: the connection overload is used
                        ' only when a TempConnection was given.
                        If Me.TempConnection Is Nothing Then objFormat.Load(Me.FormatID) _
                        Else objFormat.Load(Me.FormatID, Me.TempConnection)

                        Dim rptByRoom As New rptRoomCardsByRoom

                        rptByRoom.DataSource = Me.RoomCardData(Me.FormatID)
                        rptByRoom.DepartmentID = intDeptID
                        rptByRoom.TempConnection = Me.TempConnection
                        rptByRoom.ReportComment = strComment
                        rptByRoom.Landscape = objFormat.Landscape
                        rptByRoom.HeaderTopMargin = objFormat.HeaderTopMargin
                        rptByRoom.BodyTopMargin = objFormat.BodyTopMargin
                        rptByRoom.DisplayLogo = blnLogo
                        rptByRoom.LogoAlignRight = blnLogoAlignRight

                        rptByRoom.ShowRoom = objFormat.ShowRoom
                        ' Font and colour are copied only for shown elements. A hidden room or
                        ' date keeps whatever defaults the report class has.
                        If objFormat.ShowRoom = True Then
                            rptByRoom.RoomFont = objFormat.FontRoom
                            rptByRoom.RoomForeColor = objFormat.FontRoomColor
                        End If
                        rptByRoom.ShowDate = objFormat.ShowDate
                        If objFormat.ShowDate = True Then
                            rptByRoom.DateFont = objFormat.FontDate
                            rptByRoom.DateForeColor = objFormat.FontDateColor
                        End If
                        ' ShowFieldN receives the RoomCardField value itself, not a Boolean. None
                        ' leaves that slot empty.
                        rptByRoom.ShowField1 = objFormat.Field1
                        rptByRoom.ShowField2 = objFormat.Field2
                        rptByRoom.ShowField3 = objFormat.Field3
                        ' Each field slot maps to a column of RoomCardData's result. EventTimes
                        ' and ReservedTimes exist only because RoomCardData's Case Else builds
                        ' them, and both methods take that branch for the same FormatID. A
                        ' RoomCardField value outside these four leaves Field1DataField unset but
                        ' still copies the font.
                        If objFormat.Field1 <> RoomCardField.None Then
                            Select Case objFormat.Field1
                                Case RoomCardField.EventName
                                    rptByRoom.Field1DataField = "EventName"
                                Case RoomCardField.GroupName
                                    rptByRoom.Field1DataField = "GroupName"
                                Case RoomCardField.EventTimes
                                    rptByRoom.Field1DataField = "EventTimes"
                                Case RoomCardField.ReservedTimes
                                    rptByRoom.Field1DataField = "ReservedTimes"
                            End Select
                            rptByRoom.Field1Font = objFormat.FontField1
                            rptByRoom.Field1ForeColor = objFormat.FontField1Color
                        End If
                        If objFormat.Field2 <> RoomCardField.None Then
                            Select Case objFormat.Field2
                                Case RoomCardField.EventName
                                    rptByRoom.Field2DataField = "EventName"
                                Case RoomCardField.GroupName
                                    rptByRoom.Field2DataField = "GroupName"
                                Case RoomCardField.EventTimes
                                    rptByRoom.Field2DataField = "EventTimes"
                                Case RoomCardField.ReservedTimes
                                    rptByRoom.Field2DataField = "ReservedTimes"
                            End Select
                            rptByRoom.Field2Font = objFormat.FontField2
                            rptByRoom.Field2ForeColor = objFormat.FontField2Color
                        End If
                        If objFormat.Field3 <> RoomCardField.None Then
                            Select Case objFormat.Field3
                                Case RoomCardField.EventName
                                    rptByRoom.Field3DataField = "EventName"
                                Case RoomCardField.GroupName
                                    rptByRoom.Field3DataField = "GroupName"
                                Case RoomCardField.EventTimes
                                    rptByRoom.Field3DataField = "EventTimes"
                                Case RoomCardField.ReservedTimes
                                    rptByRoom.Field3DataField = "ReservedTimes"
                            End Select
                            rptByRoom.Field3Font = objFormat.FontField3
                            rptByRoom.Field3ForeColor = objFormat.FontField3Color
                        End If
                        retReport = rptByRoom
                    Else
                        ' Same setup as the by-room branch above, applied to the by-event report
                        ' class. Keep the two branches in step when adding properties.
                        Dim objFormat As New TELLERA.Configuration.RoomCardFormat
                        If Me.TempConnection Is Nothing Then objFormat.Load(Me.FormatID) _
                        Else objFormat.Load(Me.FormatID, Me.TempConnection)
                        Dim rptByEvent As New rptRoomCardsByEvent
                        rptByEvent.DataSource = Me.RoomCardData(Me.FormatID)
                        rptByEvent.DepartmentID = intDeptID
                        rptByEvent.TempConnection = Me.TempConnection
                        rptByEvent.ReportComment = strComment
                        rptByEvent.Landscape = objFormat.Landscape
                        rptByEvent.HeaderTopMargin = objFormat.HeaderTopMargin
                        rptByEvent.BodyTopMargin = objFormat.BodyTopMargin
                        rptByEvent.DisplayLogo = blnLogo
                        rptByEvent.LogoAlignRight = blnLogoAlignRight

                        rptByEvent.ShowRoom = objFormat.ShowRoom
                        If objFormat.ShowRoom = True Then
                            rptByEvent.RoomFont = objFormat.FontRoom
                            rptByEvent.RoomForeColor = objFormat.FontRoomColor
                        End If
                        rptByEvent.ShowDate = objFormat.ShowDate
                        If objFormat.ShowDate = True Then
                            rptByEvent.DateFont = objFormat.FontDate
                            rptByEvent.DateForeColor = objFormat.FontDateColor
                        End If
                        rptByEvent.ShowField1 = objFormat.Field1
                        rptByEvent.ShowField2 = objFormat.Field2
                        rptByEvent.ShowField3 = objFormat.Field3
                        ' The same slot-to-column mapping as the by-room branch. For example,
                        ' Field1 = GroupName binds slot 1 to the GroupName column of the view.
                        If objFormat.Field1 <> RoomCardField.None Then
                            Select Case objFormat.Field1
                                Case RoomCardField.EventName
                                    rptByEvent.Field1DataField = "EventName"
                                Case RoomCardField.GroupName
                                    rptByEvent.Field1DataField = "GroupName"
                                Case RoomCardField.EventTimes
                                    rptByEvent.Field1DataField = "EventTimes"
                                Case RoomCardField.ReservedTimes
                                    rptByEvent.Field1DataField = "ReservedTimes"
                            End Select
                            rptByEvent.Field1Font = objFormat.FontField1
                            rptByEvent.Field1ForeColor = objFormat.FontField1Color
                        End If
                        If objFormat.Field2 <> RoomCardField.None Then
                            Select Case objFormat.Field2
                                Case RoomCardField.EventName
                                    rptByEvent.Field2DataField = "EventName"
                                Case RoomCardField.GroupName
                                    rptByEvent.Field2DataField = "GroupName"
                                Case RoomCardField.EventTimes
                                    rptByEvent.Field2DataField = "EventTimes"
                                Case RoomCardField.ReservedTimes
                                    rptByEvent.Field2DataField = "ReservedTimes"
                            End Select
                            rptByEvent.Field2Font = objFormat.FontField2
                            rptByEvent.Field2ForeColor = objFormat.FontField2Color
                        End If
                        If objFormat.Field3 <> RoomCardField.None Then
                            Select Case objFormat.Field3
                                Case RoomCardField.EventName
                                    rptByEvent.Field3DataField = "EventName"
                                Case RoomCardField.GroupName
                                    rptByEvent.Field3DataField = "GroupName"
                                Case RoomCardField.EventTimes
                                    rptByEvent.Field3DataField = "EventTimes"
                                Case RoomCardField.ReservedTimes
                                    rptByEvent.Field3DataField = "ReservedTimes"
                            End Select
                            rptByEvent.Field3Font = objFormat.FontField3
                            rptByEvent.Field3ForeColor = objFormat.FontField3Color
                        End If
                        retReport = rptByEvent
                    End If
            End Select
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            ' Set again so that a report half-built before the exception is never returned.
            retReport = Nothing
        End Try

        Return retReport
    End Function

    ''' <summary>
    ''' Appends the four built-in layouts as rows to the DataTable behind List.RoomCardFormats, then
    ''' exposes that view as Formats. The format picker therefore lists them together with the
    ''' stored formats. Active is set to 1 so that these rows look like active rows to anything
    ''' filtering on that column.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dvFormats As DataView = List.RoomCardFormats
            Dim dtFormats As DataTable = dvFormats.Table
            Dim drFormat As DataRow

            drFormat = dtFormats.NewRow
            drFormat("Description") = "By Date - Event Time"
            ' The ID is the negative enum value, which GetReport and RoomCardData later read back
            ' as FormatID.
            drFormat("ID") = RoomCardFormat.ByDateEventTime
            drFormat("Active") = 1
            dtFormats.Rows.Add(drFormat)

            drFormat = dtFormats.NewRow
            drFormat("Description") = "By Date (Landscape) - Event Time"
            drFormat("ID") = RoomCardFormat.ByDateLandscapeEventTime
            drFormat("Active") = 1
            dtFormats.Rows.Add(drFormat)

            drFormat = dtFormats.NewRow
            drFormat("Description") = "By Date - Reserved Time"
            drFormat("ID") = RoomCardFormat.ByDateReservedTime
            drFormat("Active") = 1
            dtFormats.Rows.Add(drFormat)

            drFormat = dtFormats.NewRow
            drFormat("Description") = "By Date (Landscape) - Reserved Time"
            drFormat("ID") = RoomCardFormat.ByDateLandscapeReservedTime
            drFormat("Active") = 1
            dtFormats.Rows.Add(drFormat)

            Me.Formats = dvFormats
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the daily setup form as an MDI child of frmBase and turns on the room card options.
    ''' Once Me.Form is set, GetReport and RoomCardData read these checkboxes instead of the saved
    ''' settings.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            Me.Form = New frmReportSetupDaily(Me)
            Me.Form.MdiParent = frmBase
            DirectCast(Me.Form, frmReportSetupDaily).EnableExcludeCrossingMidnight = True
            DirectCast(Me.Form, frmReportSetupDaily).EnablePrintBlankRoomCards = True
            DirectCast(Me.Form, frmReportSetupDaily).EnablePrintLogo = True
            DirectCast(Me.Form, frmReportSetupDaily).EnablePrintRoomCardsByBookSequence = True
            DirectCast(Me.Form, frmReportSetupDaily).EnablePrintComboRoomComponents = True
            DirectCast(Me.Form, frmReportSetupDaily).EnableSuppressEndTime = True
            DirectCast(Me.Form, frmReportSetupDaily).EnableRoomCardsMulipleEvents = True
            Me.Form.Show()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Private Functions"
    ''' <summary>
    ''' Runs tellera_RPT_RoomCards with the date range, setup, user and option parameters, sorted to
    ''' suit the layout, and returns the result as a DataView. For stored formats it adds formatted
    ''' EventTimes and ReservedTimes text columns. For any format it can filter out rows by
    ''' StartTimeDisplay.
    ''' </summary>
    Private Function RoomCardData(ByVal intFormatID As Integer) As DataView
        Dim dvRoomCards As DataView = Nothing
        Dim strSort As String
        Dim dv As DataView
        Dim dacRoomCard As New DataAccessComponent
        Try
            Dim sqlParams As SqlParameterCollection = dacRoomCard.ParameterCollection
            ' The same parameter collection is reused on every route below. Branches only add to
            ' it, so each name is added once per call.
            sqlParams.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            sqlParams.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            sqlParams.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            sqlParams.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID

            Dim blnBookingStartsOnly As Boolean
            Dim blnPrintBlanks As Boolean
            Dim blnPrintComboComponents As Boolean
            Dim blnSuppressEndTime As Boolean
            Dim blnSortBookSequence As Boolean
            Dim blnExcludeCrossingMidnight As Boolean
            If Not Me.Form Is Nothing Then
                blnBookingStartsOnly = Me.Form.BookingStartsOnly
                blnPrintBlanks = DirectCast(Me.Form, frmReportSetupDaily).chkPrintBlankRoomCards.Checked
                blnPrintComboComponents = DirectCast(Me.Form, frmReportSetupDaily).chkPrintComboRoomComponents.Checked
                blnSuppressEndTime = DirectCast(Me.Form, frmReportSetupDaily).chkSuppressEndTime.Checked
                blnSortBookSequence = DirectCast(Me.Form, frmReportSetupDaily).chkSortRoomCardsByBookSequence.Checked
                blnExcludeCrossingMidnight = DirectCast(Me.Form, frmReportSetupDaily).chkExcludeCrossingMidnight.Checked
            Else
                ' With no setup form, as in an unattended run, the options come from the saved
                ' settings, booking starts only defaulting to True and the others to False.
                blnBookingStartsOnly = Me.GetSetting("BookingStartsOnly", True)
                blnPrintBlanks = Me.GetSetting("PrintBlankRoomCards", False)
                blnPrintComboComponents = Me.GetSetting("PrintComboRoomComponents", False)
                blnSuppressEndTime = Me.GetSetting("SuppressEndTime", False)
                blnSortBookSequence = Me.GetSetting("SortRoomCardsByBookSequence", False)
                blnExcludeCrossingMidnight = Me.GetSetting("ExcludeCrossingMidnight", False)
            End If
            ' Sort-by-book-sequence and exclude-crossing-midnight are not sent to the procedure.
            ' Those two options are applied here, through the sort string and a row filter.
            sqlParams.Add("@BookingStartsOnly", SqlDbType.Bit).Value = blnBookingStartsOnly
            sqlParams.Add("@PrintBlanks", SqlDbType.Bit).Value = blnPrintBlanks
            sqlParams.Add("@PrintComboComponents", SqlDbType.Bit).Value = blnPrintComboComponents
            sqlParams.Add("@SuppressEndTime", SqlDbType.Bit).Value = blnSuppressEndTime
            ' This call must come before the ReportingDatabaseConnection checks below. When a
            ' TempConnection was passed in, it is skipped and TempConnection is used.
            If Me.TempConnection Is Nothing Then
                Functions.SetReportingDatabase(Me.ReportType)
            End If

            ' The cast lets stored format IDs fall to Case Else, matching the branch GetReport
            ' takes for the same ID.
            Select Case CType(intFormatID, RoomCardFormat)
                Case RoomCardFormat.ByDateEventTime, RoomCardFormat.ByDateLandscapeEventTime
                    If blnSortBookSequence = True Then
                        ' With BookSequence first, book order decides and building, room and time
                        ' only break ties. For example, rows with BookSequence 1 and 2 keep that
                        ' order whatever their rooms are. The RoomCards column sits between room
                        ' and date in the by-date sorts.
                        strSort = "BookSequence, BuildingDescription, RoomDescription, RoomCards, BookingDate, TimeStart, GroupName"
                    Else
                        strSort = "BuildingDescription, RoomDescription, RoomCards, BookingDate, TimeStart, GroupName"
                    End If
                    ' There are three routes. TempConnection is used when given. The default
                    ' connection is used when no reporting database is set. The reporting database
                    ' is used otherwise, and only that route sends the building, status and event
                    ' type filters as XML.
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                        If Me.TempConnection Is Nothing Then
                            dvRoomCards = dacRoomCard.Retrieve("tellera_RPT_RoomCards", strSort, sqlParams)
                        Else
                            dvRoomCards = dacRoomCard.Retrieve(Me.TempConnection, "tellera_RPT_RoomCards", strSort, sqlParams)
                        End If
                    Else
                        sqlParams.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Building)
                        sqlParams.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Status)
                        sqlParams.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.EventType)
                        dvRoomCards = dacRoomCard.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_RoomCards", strSort, sqlParams)
                    End If
                Case RoomCardFormat.ByDateReservedTime, RoomCardFormat.ByDateLandscapeReservedTime
                    ' This is the only difference from the event-time branch: it asks the
                    ' procedure for reserved times.
                    sqlParams.Add("@ShowReservedTime", SqlDbType.Bit).Value = True
                    If blnSortBookSequence = True Then
                        strSort = "BookSequence, BuildingDescription, RoomDescription, RoomCards, BookingDate, TimeStart, GroupName"
                    Else
                        strSort = "BuildingDescription, RoomDescription, RoomCards, BookingDate, TimeStart, GroupName"
                    End If
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                        If Me.TempConnection Is Nothing Then
                            dvRoomCards = dacRoomCard.Retrieve("tellera_RPT_RoomCards", strSort, sqlParams)
                        Else
                            dvRoomCards = dacRoomCard.Retrieve(Me.TempConnection, "tellera_RPT_RoomCards", strSort, sqlParams)
                        End If
                    Else
                        sqlParams.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Building)
                        sqlParams.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Status)
                        sqlParams.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.EventType)
                        dvRoomCards = dacRoomCard.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_RoomCards", strSort, sqlParams)
                    End If
                Case Else
                    If blnSortBookSequence = True Then
                        ' BookingID ends the sort, so rows with equal building, room, date and
                        ' start time still come out in a fixed order.
                        strSort = "BookSequence, BuildingDescription, RoomDescription, BookingDate, TimeStart, BookingID"
                    Else
                        strSort = "BuildingDescription, RoomDescription, BookingDate, TimeStart, BookingID"
                    End If
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                        If Me.TempConnection Is Nothing Then
                            dvRoomCards = dacRoomCard.Retrieve("tellera_RPT_RoomCards", strSort, sqlParams)
                        Else
                            dvRoomCards = dacRoomCard.Retrieve(Me.TempConnection, "tellera_RPT_RoomCards", strSort, sqlParams)
                        End If
                    Else
                        sqlParams.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Building)
                        sqlParams.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Status)
                        sqlParams.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.EventType)
                        dvRoomCards = dacRoomCard.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_RoomCards", strSort, sqlParams)
                    End If
                    ' Two text columns are added to the returned table so that GetReport's field
                    ' slots can bind to them. They start null in each row and are filled below.
                    dvRoomCards.Table.Columns.Add("EventTimes", Type.GetType("System.String"))
                    dvRoomCards.Table.Columns.Add("ReservedTimes", Type.GetType("System.String"))
                    Dim r As DataRowView
                    For Each r In dvRoomCards
                        ' Event times are built only when both start and end are present;
                        ' otherwise EventTimes stays null. A start display flag of "3" prefixes "<
                        ' ", and an end flag of "4" appends " >". For example, with a time format
                        ' giving "9:00 AM" and "10:30 AM" and both flags set, the result is "<
                        ' 9:00 AM - 10:30 AM >".
                        If Not TELLERA.Common.Globals.Functions.IsNull(r("TimeEventStart")) AndAlso Not TELLERA.Common.Globals.Functions.IsNull(r("TimeEventEnd")) Then
                            If TELLERA.Common.Globals.Functions.Nz(r("EventStartTimeDisplay"), String.Empty) = "3" Then
                                r("EventTimes") = "< "
                            End If
                            ' IIf evaluates both arms, so TimeEventEnd is formatted even when it
                            ' is suppressed. With SuppressEndTime on, only the start is kept, for
                            ' example "< 9:00 AM", and the " >" marker below is skipped.
                            r("EventTimes") &= Format(r("TimeEventStart"), Variables.TELLERAUser.FormatTime) _
                                & IIf(blnSuppressEndTime, String.Empty, " - " & Format(r("TimeEventEnd"), Variables.TELLERAUser.FormatTime))
                            If blnSuppressEndTime = False Then
                                If TELLERA.Common.Globals.Functions.Nz(r("EventEndTimeDisplay"), String.Empty) = "4" Then
                                    r("EventTimes") &= " >"
                                End If
                            End If
                        End If
                        ' Reserved times follow the same rules, using TimeBookingStart and
                        ' TimeBookingEnd and the booking start and end display flags.
                        If Not TELLERA.Common.Globals.Functions.IsNull(r("TimeBookingStart")) AndAlso Not TELLERA.Common.Globals.Functions.IsNull(r("TimeBookingEnd")) Then
                            If TELLERA.Common.Globals.Functions.Nz(r("BookingStartTimeDisplay"), String.Empty) = "3" Then
                                r("ReservedTimes") = "< "
                            End If
                            r("ReservedTimes") &= Format(r("TimeBookingStart"), Variables.TELLERAUser.FormatTime) _
                                & IIf(blnSuppressEndTime, String.Empty, " - " & Format(r("TimeBookingEnd"), Variables.TELLERAUser.FormatTime))
                            If blnSuppressEndTime = False Then
                                If TELLERA.Common.Globals.Functions.Nz(r("BookingEndTimeDisplay"), String.Empty) = "4" Then
                                    r("ReservedTimes") &= " >"
                                End If
                            End If
                        End If
                    Next
            End Select

            ' The exclusion is a RowFilter on the returned view, not part of the query. dv refers
            ' to the same object as dvRoomCards. The Is Null test keeps rows that have no
            ' StartTimeDisplay.
            If blnExcludeCrossingMidnight Then
                dv = dvRoomCards
                dv.RowFilter = "(StartTimeDisplay Is Null OR StartTimeDisplay <> '3')"
                dvRoomCards = dv
            End If

            ' The access component is disposed on every path. The returned view stays usable
            ' because it wraps an in-memory DataTable.
            sqlParams = Nothing
            Return dvRoomCards
        Finally
            ' Runs even when Retrieve or the column building throws. There is no Catch here, so
            ' the exception reaches GetReport's handler.
            dacRoomCard.Dispose()
            dacRoomCard = Nothing
        End Try
    End Function
#End Region

End Class
