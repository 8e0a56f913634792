' Builds the single-layout report of groups with multiple bookings, and relies on its setup form
' being open. ShowForm creates a frmReportSetupNoOptions with specific times and the comment
' turned off; GetReport then builds the comment from that form and fills the layout from
' ReportData, which reads BookingStartsOnly from the same form. ReportData always looks up the
' reporting database and runs the one stored procedure there with building, status and room type
' filter lists, or on the default connection without them when no reporting connection is
' available.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports TELLERA.Common.DataAccessComponent

Public Class GroupsWithMultipleBookings
    Inherits ReportSetup

#Region " Public Enums "

    ''' <summary>
    ''' Standard (1) is the only format, so FormatID must be 1 for GetReport to produce a report.
    ''' </summary>
    Public Enum ReportFormat
        Standard = 1
    End Enum

#End Region


#Region " Public Constructor "

    ''' <summary>
    ''' No setup ID or connection is accepted, so ReportSetupID keeps whatever the base class gives
    ''' it and ReportData always goes through the reporting-database lookup.
    ''' </summary>
    Public Sub New()

        Try

            Me.ReportType = ReportType.GroupsWithMultipleBookings
            Me.Title = TELLERASettings.GroupTitlePlural & " With Multiple Bookings"
            Me.UseBuildings = True
            Me.UseStatuses = True
            Me.UseRoomTypes = True
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True

            Me.GetData()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Public Overrides Methods "

    'Get the report
    Public Overrides Function GetReport() As ActiveReport

        Dim arReport As ActiveReport = Nothing

        Try

            ' Any other FormatID leaves arReport as Nothing, so the DataSource assignment below
            ' throws and the Catch returns Nothing.
            Select Case CType(Me.FormatID, ReportFormat)

                Case ReportFormat.Standard
                    arReport = New rptGroupsWithMultipleBookings()
                    ' BuildReportComment reads Me.Form, so calling GetReport before ShowForm also
                    ' ends in the Catch and returns Nothing.
                    CType(arReport, rptGroupsWithMultipleBookings).ReportComment = BuildReportComment(String.Empty)

            End Select

            arReport.DataSource = ReportData(Me.FormatID)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try

        Return arReport

    End Function

    Protected Overrides Sub SetFormats()

        Try

            Dim dt As New DataTable("Data")
            dt.Columns.Add("Description", System.Type.GetType("System.String"))
            dt.Columns.Add("ID", System.Type.GetType("System.Int32"))

            Me.AddFormat(dt, "Standard", ReportFormat.Standard)

            Me.Formats = New DataView(dt)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    'Show form
    Public Overrides Sub ShowForm(ByVal frmBase As Form)

        Try

            Me.Form = New frmReportSetupNoOptions(Me)
            Me.Form.MdiParent = frmBase
            CType(Me.Form, frmReportSetupNoOptions).ShowSpecificTimes = False
            CType(Me.Form, frmReportSetupNoOptions).UseReportComment = False
            Me.Form.Show()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Same-day ranges show one date because start and end are compared in the user's short date
    ''' format; a non-empty form comment follows after a blank line.
    ''' </summary>
    Private Function BuildReportComment(ByVal strDateType As String) As String

        Dim strReportComment As String

        If Format(Me.StartDate, TELLERAUser.FormatDateShort) = Format(Me.EndDate, TELLERAUser.FormatDateShort) Then
            strReportComment = "Reporting Period: " & Format(Me.StartDate, TELLERAUser.FormatDateShort)
        Else
            strReportComment = "Reporting Period: " & Format(Me.StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, TELLERAUser.FormatDateShort)
        End If

        If strDateType <> String.Empty Then
            strReportComment &= " " & strDateType
        End If

        If (CType(Me.Form, frmReportSetupNoOptions)).ReportComment <> String.Empty Then
            strReportComment &= vbCrLf & vbCrLf & (CType(Me.Form, frmReportSetupNoOptions)).ReportComment
        End If

        Return strReportComment

    End Function

    ''' <summary>
    ''' Me.Form.BookingStartsOnly is read with no fallback to saved settings, so this needs the
    ''' form; UserID comes straight from TELLERAUser.ID.
    ''' </summary>
    Private Function ReportData(intFormatID As Integer) As DataView

        Dim cDA As DataAccessComponent = Nothing

        Try

            cDA = New DataAccessComponent()
            Dim cParameters As SqlClient.SqlParameterCollection = cDA.ParameterCollection()
            Dim dvReportData As DataView
            Dim strSortBy As String = String.Empty

            cParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            cParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            cParameters.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            cParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            cParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Me.Form.BookingStartsOnly

            ' Runs on every call; after a failed lookup the shared connection is Nothing and the
            ' default path below is used.
            Functions.SetReportingDatabase(Me.ReportType)

            Select Case CType(intFormatID, ReportFormat)

                Case ReportFormat.Standard
                    ' Rows are ordered by booking date first, then within each date by group,
                    ' reservation, booking start time and room.
                    strSortBy = "BookingDate, GroupName, ReservationID, TimeBookingStart, RoomDescription"

            End Select

            If ReportingDatabaseConnection Is Nothing Then
                dvReportData = cDA.Retrieve("tellera_RPT_GroupsWithMultipleBookings", strSortBy, cParameters)
            Else
                cParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Building)
                cParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                cParameters.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.RoomType)
                dvReportData = cDA.Retrieve(ReportingDatabaseConnection, "tellera_RPT_GroupsWithMultipleBookings", strSortBy, cParameters)
            End If

            ' Clearing cDA after disposing it keeps the Finally block from disposing it again.
            cDA.Dispose()
            cDA = Nothing
            cParameters = Nothing

            Return dvReportData

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            If cDA IsNot Nothing Then
                cDA.Dispose()
            End If
        End Try

    End Function

#End Region

End Class
