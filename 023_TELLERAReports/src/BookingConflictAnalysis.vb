' Produces the booking conflict analysis. The setup form supplies the dates, the
' booking-starts-only choice and a free-text comment. GetReport binds one sorted DataView from
' tellera_RPT_BookingConflictAnalysis to the report, together with a header comment. ShowForm must
' have created the frmReportSetupNoOptions form first, because both the data load and the comment
' read it.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports System.Data.SqlClient

Public Class BookingConflictAnalysis
    Inherits Common.BaseObjects.ReportSetup

    Public Enum BookingConflictFormats
        Standard = 1
    End Enum

    Public Sub New()

        Try
            ReportType = Common.Constants.ReportType.BookingConflictAnalysis
            Title = "Booking Conflict Analysis"
            UseBuildings = True
            GetData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The period text uses short dates, so a one-day range shows one date; strDateType, when
    ''' non-empty, is appended after a space, and the form's comment follows after a blank line.
    ''' GetReport passes an empty string, so only the period and the comment appear.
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

        ' The cast requires Form to be the frmReportSetupNoOptions that ShowForm creates; any
        ' other form type makes it throw.
        If CType(Form, frmReportSetupNoOptions).ReportComment <> String.Empty Then
            strComment &= vbCrLf & vbCrLf & CType(Form, frmReportSetupNoOptions).ReportComment
        End If

        Return strComment

    End Function

    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rptResult As DataDynamics.ActiveReports.ActiveReport = Nothing

            Select Case CType(FormatID, BookingConflictFormats)
                Case BookingConflictFormats.Standard
                    rptResult = New rptBookingConflictAnalysis()
                    ' If loading fails, LoadReportData returns Nothing after reporting the error,
                    ' and the report gets no data source.
                    rptResult.DataSource = LoadReportData(BookingConflictFormats.Standard)
                    CType(rptResult, rptBookingConflictAnalysis).ReportComment = BuildReportComment("")


            End Select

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

            AddFormat(dtbFormats, "Standard", BookingConflictFormats.Standard)

            Formats = New DataView(dtbFormats)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Sub ShowForm(frmBase As Form)

        Try

            Form = New frmReportSetupNoOptions(Me)
            Form.MdiParent = frmBase
            Form.Show()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the dates, setup ID, user and booking-starts-only flag, lets SetReportingDatabase run
    ''' for this report type, and returns rows sorted by booking date, room and start time.
    ''' </summary>
    Private Function LoadReportData(intFormatID As Integer) As DataView

        Dim objDataAccess As DataAccessComponent = Nothing

        Try

            Dim dvwData As DataView = Nothing
            objDataAccess = New DataAccessComponent
            Dim prmParams As SqlParameterCollection = objDataAccess.ParameterCollection

            prmParams.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            prmParams.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            prmParams.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            prmParams.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            prmParams.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

            SetReportingDatabase(ReportType)

            Select Case CType(intFormatID, BookingConflictFormats)
                Case BookingConflictFormats.Standard
                    ' The building filter XML is added only when a reporting connection is set;
                    ' with the default connection the procedure runs without @BuildingList.
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                        dvwData = objDataAccess.Retrieve("tellera_RPT_BookingConflictAnalysis", "BookingDate, RoomDescription, TimeBookingStart", prmParams)
                    Else
                        prmParams.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Building])
                        dvwData = objDataAccess.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_BookingConflictAnalysis", "BookingDate, RoomDescription, TimeBookingStart", prmParams)
                    End If


            End Select

            objDataAccess.Dispose()
            objDataAccess = Nothing
            prmParams = Nothing

            Return dvwData

        Catch ex As Exception
            ' On failure the component is disposed here and Nothing is returned, so callers must
            ' handle a missing view.
            If objDataAccess IsNot Nothing Then
                objDataAccess.Dispose()
                objDataAccess = Nothing
            End If
            ErrorHandler(ex)
            Return Nothing
        End Try


    End Function
End Class
