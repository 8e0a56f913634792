''' <summary>
''' Produces a report of rooms marked inactive that still have bookings in the chosen period. The
''' constructor sets the report type, the title and the building, status and room-type filter flags,
''' then calls GetData. ShowForm opens a frmReportSetupNoOptions as an MDI child with the view
''' option shown and keeps it in the shared Form property. GetReport calls LoadReportData, which
''' reads the form's dates, booking-start and ViewBookings settings. Based on ViewBookings it picks
''' either a bookings procedure or a report procedure, each with its own sort. The rows and a
''' reporting-period comment go to an rptInactiveRooms, so ShowForm must run first. The last loaded
''' view is exposed through Bookings.
''' </summary>
Public Class InactiveRooms
	Inherits Common.BaseObjects.ReportSetup

#Region "Private Class Level Variables"
	''' <summary>
	''' Holds the view from the most recent successful LoadReportData call. It is Nothing before the
	''' first load, and a failed load leaves the earlier view in place.
	''' </summary>
	Private dvwData As DataView
#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Returns dvwData without querying, so the rows may come from either procedure, depending on
    ''' ViewBookings at load time.
    ''' </summary>
    Public ReadOnly Property Bookings() As DataView
        Get
            Return dvwData
        End Get
    End Property
#End Region

#Region "Public Constructor"
    Public Sub New()
        Try
            ReportType = Common.Constants.ReportType.[InactiveRooms]
            ' The plural room term comes from the global settings.
            Title = "Inactive " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural & " With Bookings"
            UseBuildings = True
            UseStatuses = True
            UseRoomTypes = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            ShowStatusCanceled = True
            ShowStatusWait = True

            ' GetData runs only after the type, title and filter flags are set. An exception goes
            ' to ErrorHandler and construction still completes.
            GetData()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region "Private Methods"
    Private Function BuildReportComment(ByVal strDateType As String) As String
        ' A range whose two ends format to the same short-date text, such as 8:00 to 18:00 on one
        ' day, shows a single date; otherwise the form is "start thru end".
        Dim strReportComment As String

        ' Indicate the Reporting Period
        If Format(StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) = Format(EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) Then
            strReportComment = "Reporting Period: " & Format(StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
        Else
            strReportComment = "Reporting Period: " & Format(StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
        End If
        ' Len of Nothing is 0, so a missing date type adds nothing.
        If Len(strDateType) > 0 Then
            strReportComment &= " " & strDateType
        End If

        ' Add Report Comment if entered
        If Len(CType(Form, frmReportSetupNoOptions).ReportComment) > 0 Then
            ' The form's comment is appended after a blank line. The cast requires Form to be the
            ' frmReportSetupNoOptions created by ShowForm.
            strReportComment &= ControlChars.CrLf & ControlChars.CrLf & CType(Form, frmReportSetupNoOptions).ReportComment
        End If

        Return strReportComment
    End Function

#End Region

#Region "Public Methods"
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rptReport As DataDynamics.ActiveReports.ActiveReport = Nothing

            ' Any FormatID other than Standard leaves rptReport Nothing, and that is what gets
            ' returned.
            Select Case CType(MyBase.FormatID, InactiveRoomsFormat)
                Case InactiveRoomsFormat.Standard
                    rptReport = New rptInactiveRooms()
                    ' LoadReportData yields Nothing on a failed query, which leaves the report
                    ' without data.
                    rptReport.DataSource = LoadReportData(InactiveRoomsFormat.Standard)
                    CType(rptReport, rptInactiveRooms).ReportComment = BuildReportComment("")

            End Select

            Return rptReport
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    Protected Overrides Sub SetFormats()
        Try
            ' There is one format row: Description "Standard" with ID 1 taken from the enum.
            Dim dtbFormats As New DataTable("Data")

            dtbFormats.Columns.Add("Description", System.Type.GetType("System.String"))
            dtbFormats.Columns.Add("ID", System.Type.GetType("System.Int32"))

            AddFormat(dtbFormats, "Standard", InactiveRoomsFormat.Standard)

            Formats = New DataView(dtbFormats)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try

            ' The form is kept in the base Form property; later loads and comments cast it back to
            ' frmReportSetupNoOptions.
            Form = New frmReportSetupNoOptions(Me)
            Form.MdiParent = frmBase
            CType(Form, frmReportSetupNoOptions).ShowView = True
            Form.Show()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Public Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Dim cmdDataAccess As Common.DataAccessComponent = Nothing
        Try
            cmdDataAccess = New Common.DataAccessComponent
            Dim prmParameters As SqlClient.SqlParameterCollection = cmdDataAccess.ParameterCollection
            Dim strSort As String = String.Empty
            Dim strProcedure As String = String.Empty
            ' These five parameters are sent on both paths below.
            prmParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            prmParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            prmParameters.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            prmParameters.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            prmParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

            ' This is called before the connection check, so the check reads the connection as
            ' this call leaves it.
            Functions.SetReportingDatabase(ReportType)

            ' ViewBookings switches both the procedure and the sort columns to those of
            ' tellera_RES_InactiveRooms. The flag is not cleared here, so every later load uses
            ' the bookings view until the form changes it.
            If CType(Form, frmReportSetupNoOptions).ViewBookings Then
                strSort = "Date, [Res Start], Building, Room"
                strProcedure = "tellera_RES_InactiveRooms"
            Else
                ' An unmatched format leaves both strProcedure and strSort empty, and they are
                ' still passed to Retrieve.
                Select Case CType(intFormatID, InactiveRoomsFormat)
                    Case InactiveRoomsFormat.Standard
                        strSort = "BuildingDescription, RoomDescription, BookingDate, TimeBookingStart"
                        strProcedure = "tellera_RPT_InactiveRooms"
                End Select
            End If

            ' Without a reporting connection only the common parameters go out. With one, the
            ' building, status and room-type selections are added as XML lists.
            If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                dvwData = cmdDataAccess.Retrieve(strProcedure, strSort, prmParameters)
            Else
                prmParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Building)
                prmParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Status)
                prmParameters.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.RoomType)
                dvwData = cmdDataAccess.Retrieve(DataAccessComponent.ReportingDatabaseConnection, strProcedure, strSort, prmParameters)
            End If

            ' The component is disposed and set to Nothing so the Finally block does not dispose
            ' it twice; on failure, Finally handles the disposal.
            cmdDataAccess.Dispose()
            cmdDataAccess = Nothing
            prmParameters = Nothing

            Return dvwData

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            If cmdDataAccess IsNot Nothing Then cmdDataAccess.Dispose()
        End Try

    End Function
#End Region

#Region "Public Enumerations"
    ''' <summary>
    ''' The value 1 matches the ID in the format table and the FormatID cast in GetReport.
    ''' </summary>
    Enum InactiveRoomsFormat
        Standard = 1
    End Enum
#End Region

End Class
