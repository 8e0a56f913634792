' Builds the Activity Schedule report. The constructor sets which filters and statuses the setup
' offers, SetFormats lists the two layouts, and ShowForm opens the daily setup form. GetReport
' reads the comment from that form, or from the saved "ReportComment" setting when there is no
' form. It then calls ActivityScheduleData, which fetches both result tables, sorts the bookings
' for the chosen layout and stores the activities in dvwActivities. The matching report class
' takes the bookings as its data source and dvwActivities as a property, so that field holds the
' current activities only after the data call.
Imports DataDynamics.ActiveReports
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

''' <summary>
''' Activity schedule: the bookings of the period, each with the activities (resources and their
''' times) booked with it. The procedure returns the bookings first and the activities second.
''' </summary>
Public Class ActivitySchedule
    Inherits ReportSetup

    ''' <summary>
    ''' These values are the ID column that SetFormats adds. GetReport and ActivityScheduleData both
    ''' cast FormatID to this enum, so the numbers must stay in step.
    ''' </summary>
    Enum ActivityScheduleFormat As Integer
        ByDate = 1
        ByDateByBuilding = 2
    End Enum

    ''' <summary>
    ''' Replaced on each ActivityScheduleData call. If that call fails before the assignment, the
    ''' field keeps its earlier value, which may be Nothing.
    ''' </summary>
    Private dvwActivities As DataView

    Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlClient.SqlConnection = Nothing)

        Try

            Me.ReportSetupID = reportSetupID
            Me.TempConnection = connection
            ' When no connection was passed in, ActivityScheduleData hands this report type to
            ' Functions.SetReportingDatabase.
            Me.ReportType = ReportType.ActivitySchedule
            Me.Title = "Activity Schedule"
            Me.UseBuildings = True
            Me.UseStatuses = True
            Me.UseEventTypes = True
            Me.UseGroupTypes = True
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True

            Me.GetData()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Function GetReport() As ActiveReport

        Try

            Dim rpt As ActiveReport = Nothing
            Dim strComment As String
            If Me.Form IsNot Nothing Then
                strComment = CType(Me.Form, frmReportSetupDaily).ReportComment
            Else
                strComment = CType(Me.GetSetting("ReportComment", String.Empty), String)
            End If

            ' The activities view is made by ActivityScheduleData, so it runs first.
            Dim dvwData As DataView = ActivityScheduleData(Me.FormatID)

            ' A FormatID that is neither 1 nor 2 leaves rpt as Nothing. The DataSource assignment
            ' then throws, and the catch returns Nothing.
            Select Case CType(Me.FormatID, ActivityScheduleFormat)
                Case ActivityScheduleFormat.ByDate
                    rpt = New rptActivitySchedule()
                    CType(rpt, rptActivitySchedule).ReportComment = strComment
                    CType(rpt, rptActivitySchedule).Activities = dvwActivities
                Case ActivityScheduleFormat.ByDateByBuilding
                    rpt = New rptActivityScheduleByBuilding()
                    CType(rpt, rptActivityScheduleByBuilding).ReportComment = strComment
                    CType(rpt, rptActivityScheduleByBuilding).Activities = dvwActivities
            End Select

            ' dvwData is Nothing when the data call failed, and the report is still returned,
            ' bound to no data.
            rpt.DataSource = dvwData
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

            Me.AddFormat(tblFormats, "By Date", ActivityScheduleFormat.ByDate)
            ' The label follows the configured singular building title, while the ID stays 2.
            Me.AddFormat(tblFormats, "By Date By " & Variables.TELLERASettings.BuildingTitleSingular, ActivityScheduleFormat.ByDateByBuilding)
            Me.Formats = New DataView(tblFormats)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As Windows.Forms.Form)

        Try

            ' The form is given this object, and GetReport later casts Me.Form back to
            ' frmReportSetupDaily to read its comment.
            Me.Form = New frmReportSetupDaily(Me)
            DirectCast(Me.Form, Windows.Forms.Form).MdiParent = frmBase
            DirectCast(Me.Form, Windows.Forms.Control).Show()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>Returns the sorted bookings and replaces dvwActivities with the second result table.</summary>
    Private Function ActivityScheduleData(ByVal intFormatID As Integer) As DataView

        Dim da As Common.DataAccessComponent = Nothing
        Try

            da = New Common.DataAccessComponent()
            Dim PC As SqlClient.SqlParameterCollection = da.ParameterCollection
            Dim dsData As DataSet
            Dim dvwBookings As New DataView
            Const spname As String = "tellera_RPT_ActivitySchedule"

            PC.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            PC.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            PC.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            PC.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID
            If Me.Form IsNot Nothing Then
                PC.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Me.Form.BookingStartsOnly
            Else
                ' With no form, the saved BookingStartsOnly setting is used, and it defaults to
                ' True.
                PC.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Me.GetSetting("BookingStartsOnly", True)
            End If

            ' A supplied connection skips SetReportingDatabase and is used as given.
            If Me.TempConnection Is Nothing Then Functions.SetReportingDatabase(Me.ReportType)

            ' The default-connection and supplied-connection paths send no filter lists. Only the
            ' reporting-database path adds the building, status, event type and group type XML
            ' lists.
            If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                If Me.TempConnection Is Nothing Then
                    dsData = da.RetrieveDataset(spname, PC)
                Else
                    dsData = da.RetrieveDataset(Me.TempConnection, spname, PC)
                End If
            Else
                PC.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Building])
                PC.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Status])
                PC.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[EventType])
                PC.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.GroupType)
                dsData = da.RetrieveDataset(Common.DataAccessComponent.ReportingDatabaseConnection, spname, PC)
            End If

            ' Table 0 holds the bookings and table 1 the activities. A result with fewer than two
            ' tables throws at the activities line, and the function then returns Nothing.
            dvwBookings.Table = dsData.Tables(0)
            ' The by-building layout sorts by building first, so each building's bookings fall
            ' together. Every other format ID gets the date-first order.
            If CType(intFormatID, ActivityScheduleFormat) = ActivityScheduleFormat.ByDateByBuilding Then
                dvwBookings.Sort = "BuildingDescription, BookingDate, TimeEventStart, GroupName"
            Else
                dvwBookings.Sort = "BookingDate, TimeEventStart, GroupName, RoomDescription"
            End If
            dvwActivities = New DataView(dsData.Tables(1))
            dvwActivities.Sort = "CategoryID, TimeStart"

            dsData.Dispose()

            Return dvwBookings

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            ' Runs on success and on failure alike.
            If da IsNot Nothing Then da.Dispose()
        End Try

    End Function

End Class
