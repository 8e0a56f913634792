' Produces the check-in statistics report in one of three groupings: by building, by building then
' room type, or by room type. The constructor chooses which filters and status options the user is
' offered, SetFormats lists the three groupings, and ShowForm opens the setup form as an MDI
' child. GetReport picks the layout from FormatID and fills it from LoadReportData, which calls
' tellera_RPT_CheckInStatistics and sorts the rows to match the grouping. It then attaches the
' text from BuildReportComment. Both helpers read the setup form, so ShowForm must have set Form
' before a report is built.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient


Public Class CheckInStatistics
    Inherits TELLERA.Common.BaseObjects.ReportSetup

#Region "Enums"
    Public Enum CheckInStatisticsFormat
        ByBuilding = 1
        ByBuildingByRoomType = 2
        ByRoomType = 3
    End Enum
#End Region
#Region "Public Class Methods"
    ''' <summary>
    ''' The flags are set before GetData is called, and any exception goes to ErrorHandler instead
    ''' of escaping the constructor.
    ''' </summary>
    Sub New()
        Try
            ReportType = ReportType.CheckInStatistics
            Title = "Check In Statistics"
            UseBuildings = True
            UseStatuses = True
            UseEventTypes = True
            UseGroupTypes = True
            UseRoomTypes = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            ShowStatusCanceled = True
            ShowStatusWait = True

            Call GetData()
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dates are compared after formatting with the user's short date format, so a start and end on
    ''' the same day but at different times give one date rather than a "thru" range.
    ''' </summary>
    Private Function BuildReportComment() As String

        Dim strComment As String

        'Build the comment based on the start and stop date.
        If Format(StartDate, TELLERAUser.FormatDateShort) = Format(EndDate, TELLERAUser.FormatDateShort) Then
            strComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort)
        Else
            strComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, TELLERAUser.FormatDateShort)
        End If

        'Add the report comment entered by the user.
        If Len(CType(Form, frmReportSetupNoOptions).ReportComment) > 0 Then
            strComment = strComment & vbNewLine & vbNewLine & CType(Form, frmReportSetupNoOptions).ReportComment
        End If

        BuildReportComment = strComment

    End Function

    ''' <summary>
    ''' Each branch creates its layout, loads data for the same FormatID and sets the comment
    ''' through a cast to that layout's class. A FormatID outside the three enum values matches no
    ''' Case, so Nothing is returned. On an error, ErrorHandler is called and Nothing is returned as
    ''' well.
    ''' </summary>
    Overrides Function GetReport() As ActiveReport

        Try

            Dim rptTemp As ActiveReport = Nothing

            Select Case FormatID
                Case CheckInStatisticsFormat.ByBuilding
                    rptTemp = New rptCheckInStatisticsByBuilding()
                    rptTemp.DataSource = LoadReportData(FormatID)
                    CType(rptTemp, rptCheckInStatisticsByBuilding).ReportComment = BuildReportComment()

                Case CheckInStatisticsFormat.ByBuildingByRoomType
                    rptTemp = New rptCheckInStatisticsByBuildingByRoomType()
                    rptTemp.DataSource = LoadReportData(FormatID)
                    CType(rptTemp, rptCheckInStatisticsByBuildingByRoomType).ReportComment = BuildReportComment()

                Case CheckInStatisticsFormat.ByRoomType
                    rptTemp = New rptCheckInStatisticsByRoomType()
                    rptTemp.DataSource = LoadReportData(FormatID)
                    CType(rptTemp, rptCheckInStatisticsByRoomType).ReportComment = BuildReportComment()

            End Select

            'Return to the report.
            Return rptTemp


        Catch ex As Exception
            'Report the error.
            Call ErrorHandler(ex)
            GetReport = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Description is the text the user sees and ID holds the enum value. The titles come from
    ''' TELLERASettings, so a singular building title of "Hall" and room title of "Room" make the
    ''' second entry "By Hall, By Room Type".
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try

            'Initialize report formats table.
            Dim tblFormats As New DataTable("Data")
            tblFormats.Columns.Add("Description", System.Type.GetType("System.String"))
            tblFormats.Columns.Add("ID", System.Type.GetType("System.Int32"))

            'Add Formats
            AddFormat(tblFormats, "By " & TELLERASettings.BuildingTitleSingular, CheckInStatisticsFormat.ByBuilding)
            AddFormat(tblFormats, "By " & TELLERASettings.BuildingTitleSingular & ", By " & TELLERASettings.RoomTitleSingular & " Type", CheckInStatisticsFormat.ByBuildingByRoomType)
            AddFormat(tblFormats, "By " & TELLERASettings.RoomTitleSingular & " Type", CheckInStatisticsFormat.ByRoomType)
            Formats = New DataView(tblFormats)

        Catch ex As Exception
            'Record the error.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The new form is kept in Form, which BuildReportComment and LoadReportData read later.
    ''' </summary>
    Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try

            'Display the form.
            Me.Form = New frmReportSetupNoOptions(Me)
            Me.Form.MdiParent = frmBase
            Me.Form.Show()

        Catch ex As Exception
            'Record the error.
            ErrorHandler(ex)
        End Try
    End Sub
#End Region
#Region "Private Subs and Functions"
    ''' <summary>
    ''' Builds the parameters shared by both connections, picks a sort that matches the layout's
    ''' grouping and applies it to the returned view; for example, format 2 gives
    ''' "BuildingDescription, RoomType". Returns Nothing after ErrorHandler if any step fails.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Dim daTemp As DataAccessComponent = Nothing
        Try

            daTemp = New DataAccessComponent
            Dim dvTemp As DataView
            Dim sprmTemp As SqlParameterCollection = daTemp.ParameterCollection

            'Add the other parameters.
            sprmTemp.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            sprmTemp.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            sprmTemp.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            sprmTemp.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            sprmTemp.Add("@FormatID", SqlDbType.Int).Value = intFormatID
            sprmTemp.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

            ' For an unknown format ID this stays empty, so the view gets no sort order from this
            ' method.
            Dim strSort As String = String.Empty

            Select Case intFormatID
                Case CheckInStatisticsFormat.ByBuilding
                    strSort = "BuildingDescription"
                Case CheckInStatisticsFormat.ByBuildingByRoomType
                    strSort = "BuildingDescription, RoomType"
                Case CheckInStatisticsFormat.ByRoomType
                    strSort = "RoomType"
            End Select

            ' When no separate reporting connection is set, the procedure runs on the default
            ' connection without filter lists. When one is set, the five filter selections are
            ' passed as XML parameters.
            SetReportingDatabase(Me.ReportType)
            If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                'Get the data to the report.
                dvTemp = daTemp.Retrieve("tellera_RPT_CheckInStatistics", strSort, sprmTemp)
            Else
                sprmTemp.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Building)
                sprmTemp.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Status)
                sprmTemp.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.EventType)
                sprmTemp.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.GroupType)
                sprmTemp.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.RoomType)
                dvTemp = daTemp.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_CheckInStatistics", strSort, sprmTemp)
            End If

            'Apply the sort.
            dvTemp.Sort = strSort

            'Clean up the data access objects.
            daTemp.Dispose()
            ' Clearing daTemp after disposing it stops the Finally block from disposing it a
            ' second time. If an exception occurs earlier, daTemp is still set and Finally
            ' disposes it.
            daTemp = Nothing
            sprmTemp = Nothing

            'Return the data to the report.
            Return dvTemp

        Catch ex As Exception
            'Record the error.
            ErrorHandler(ex)
            Return Nothing
        Finally
            If daTemp IsNot Nothing Then daTemp.Dispose()
        End Try
    End Function

#End Region
End Class
