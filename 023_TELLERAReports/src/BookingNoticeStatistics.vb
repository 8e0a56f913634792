' Produces the booking notice statistics report in two layouts that share one report class. One
' layout is Standard; the other is a per-room-type layout that sets ByRoomType and reads a
' separate stored procedure. GetReport creates the report, sets its header comment from the setup
' form and then binds the DataView from ReportData for the chosen FormatID. ReportData adds the
' building, status and room-type filters as XML only when a reporting database connection is set.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports System.Data.SqlClient

Public Class BookingNoticeStatistics
    Inherits Common.BaseObjects.ReportSetup

    ''' <summary>
    ''' The values serve both as the format IDs stored in the Formats table and as the FormatID read
    ''' back in GetReport and ReportData.
    ''' </summary>
    Public Enum ReportFormat
        Standard = 1
        RoomType = 2
    End Enum

    Public Sub New()
        Try
            ReportType = Common.Constants.ReportType.BookingNoticeStatistics
            Title = "Booking Notice Statistics"
            UseBuildings = True
            UseStatuses = True
            UseRoomTypes = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            GetData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

        Try
            Dim rptResult As DataDynamics.ActiveReports.ActiveReport = Nothing

            Select Case CType(FormatID, ReportFormat)
                Case ReportFormat.Standard
                    rptResult = New rptBookingNoticeStatistics()
                Case ReportFormat.RoomType
                    rptResult = New rptBookingNoticeStatistics()
                    ' Both formats build the same report class; only this flag and the data source
                    ' differ.
                    CType(rptResult, rptBookingNoticeStatistics).ByRoomType = True
            End Select

            ' Runs after the Select for both formats; an unrecognised FormatID leaves rptResult
            ' Nothing, so this line throws and the Catch returns Nothing.
            CType(rptResult, rptBookingNoticeStatistics).ReportComment = BuildReportComment(String.Empty)

            rptResult.DataSource = ReportData(FormatID)

            Return rptResult

        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try

    End Function

    Protected Overrides Sub SetFormats()

        Try

            Dim dtbFormats As DataTable

            dtbFormats = New DataTable("Data")
            dtbFormats.Columns.Add("Description", Type.GetType("System.String"))
            dtbFormats.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dtbFormats, "Standard", ReportFormat.Standard)
            ' The label follows the room title setting; for example, a singular title of "Space"
            ' gives "By Space Type".
            AddFormat(dtbFormats, "By " & Variables.TELLERASettings.RoomTitleSingular & " Type", ReportFormat.RoomType)

            Formats = New DataView(dtbFormats)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Sub ShowForm(frmBase As Form)

        Try

            Form = New frmReportSetupNoOptions(Me)
            Form.MdiParent = frmBase
            CType(Form, frmReportSetupNoOptions).ShowSpecificTimes = False
            CType(Form, frmReportSetupNoOptions).UseReportComment = False
            Form.Show()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Gives one date when start and end share a short date, otherwise "start thru end", then adds
    ''' strDateType and the form's comment when each is non-empty. GetReport passes String.Empty, so
    ''' no date type is added.
    ''' </summary>
    Private Function BuildReportComment(strDateType As String) As String

        Dim strComment As String
        If Format(StartDate, Variables.TELLERAUser.FormatDateShort) = Format(EndDate, Variables.TELLERAUser.FormatDateShort) Then
            strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort)
        Else
            strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, Variables.TELLERAUser.FormatDateShort)
        End If

        If strDateType <> String.Empty Then
            strComment &= " " & strDateType
        End If

        If CType(Form, frmReportSetupNoOptions).ReportComment <> String.Empty Then
            strComment &= vbCrLf & vbCrLf & CType(Form, frmReportSetupNoOptions).ReportComment
        End If

        Return strComment

    End Function

    ''' <summary>
    ''' Binds the same parameters for both formats and chooses the procedure and sort by format:
    ''' "ID" for Standard and "RoomType, ID" for room type, so rows group by room type before ID. An
    ''' unknown format leaves the view Nothing.
    ''' </summary>
    Private Function ReportData(intFormatID As Integer) As DataView

        Dim objDataAccess As DataAccessComponent = Nothing
        Try

            objDataAccess = New DataAccessComponent
            Dim prmParams As SqlParameterCollection = objDataAccess.ParameterCollection
            Dim dvwData As DataView = Nothing

            prmParams.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            prmParams.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate


            prmParams.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            prmParams.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            prmParams.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

            ' Runs before the connection test below, which decides both which connection is used
            ' and whether the filter lists are sent.
            SetReportingDatabase(ReportType)

            Select Case CType(intFormatID, ReportFormat)
                Case ReportFormat.Standard
                    ' Without a reporting connection the default connection is used and no
                    ' building, status or room-type filter XML is sent.
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                        dvwData = objDataAccess.Retrieve("tellera_RPT_BookingNoticeStatistics", "ID", prmParams)
                    Else
                        prmParams.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Building])
                        prmParams.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Status])
                        prmParams.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[RoomType])
                        dvwData = objDataAccess.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_BookingNoticeStatistics", "ID", prmParams)
                    End If


                Case ReportFormat.RoomType
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                        dvwData = objDataAccess.Retrieve("tellera_RPT_BookingNoticeStatistics_ByRoomType", "RoomType, ID", prmParams)
                    Else
                        prmParams.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Building])
                        prmParams.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Status])
                        prmParams.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[RoomType])
                        dvwData = objDataAccess.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_BookingNoticeStatistics_ByRoomType", "RoomType, ID", prmParams)
                    End If


            End Select

            ' Setting objDataAccess to Nothing after disposing makes the Finally block skip a
            ' second Dispose on success; on an exception the Finally disposes it instead.
            objDataAccess.Dispose()
            objDataAccess = Nothing
            prmParams = Nothing

            Return dvwData

        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        Finally
            If objDataAccess IsNot Nothing Then objDataAccess.Dispose()
        End Try


    End Function
End Class
