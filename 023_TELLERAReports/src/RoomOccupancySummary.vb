' Builds the room occupancy summary report. The constructor sets the report type, a title built
' from the configured room term and building filtering, then loads the base setup data. ShowForm
' opens a setup form with no extra options. GetReport creates the layout for the chosen format,
' sets its comment and binds it to rows that ReportData fetches from a stored procedure. GetReport
' reads the comment from the setup form, so ShowForm must set Me.Form before a report is
' requested. Errors caught in the Try blocks go to ErrorHandler, and the functions then return
' Nothing.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class RoomOccupancySummary
    Inherits TELLERA.Common.BaseObjects.ReportSetup

#Region "Public Enumerations"
    ''' <summary>
    ''' Only one layout exists. SetFormats lists it as "By Date", and FormatID is cast to this enum
    ''' in both GetReport and ReportData.
    ''' </summary>
    Public Enum ReportFormat As Integer
        Standard = 1
    End Enum
#End Region

    Public Sub New()

        Try

            ' Set the report type and title
            Me.ReportType = Constants.ReportType.RoomOccupancySummary
            ' The title follows the configured room term, so a RoomTitleSingular of "Space" gives
            ' "Space Occupancy Summary".
            Me.Title = TELLERASettings.RoomTitleSingular + " Occupancy Summary"
            Me.UseBuildings = True

            ' Get the data we need for this report
            MyBase.GetData()


        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

        Try

            Dim rpt As DataDynamics.ActiveReports.ActiveReport = Nothing

            ' FormatID holds the ID of the format picked from the Formats view that SetFormats
            ' builds.
            Select Case CType(Me.FormatID, RoomOccupancySummary.ReportFormat)

                Case Reports.RoomOccupancySummary.ReportFormat.Standard
                    rpt = New rptRoomOccupancySummary

                    'Set the report comment
                    Dim rptBase As rptRoomOccupancySummary
                    rptBase = CType(rpt, rptRoomOccupancySummary)

                    ' An empty date type leaves the comment as only the reporting period plus any
                    ' comment typed on the form.
                    rptBase.ReportComment = BuildReportComment(String.Empty)

            End Select

            ' Set the data source
            rpt.DataSource = ReportData(Me.FormatID)
            Return rpt

        Catch ex As Exception

            ErrorHandler(ex)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Builds the list of selectable formats as a Description/ID table. AddFormat is passed the
    ''' label and the enum value that GetReport later switches on.
    ''' </summary>
    Protected Overrides Sub SetFormats()

        Try

            ' Create a new data table
            Dim tbl As New DataTable("Data")

            ' Create the columns for the table
            tbl.Columns.Add("Description", Type.GetType("System.String"))
            tbl.Columns.Add("ID", Type.GetType("System.Int32"))

            ' Add the formats to the format dataview
            AddFormat(tbl, "By Date", ReportFormat.Standard)

            Me.Formats = New DataView(tbl)

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

        Try

            ' Create a new form
            Me.Form = New frmReportSetupNoOptions(Me)
            Me.Form.MdiParent = frmBase

            ' The setup form hides specific times and its report comment option for this report.
            CType(Me.Form, frmReportSetupNoOptions).ShowSpecificTimes = False
            CType(Me.Form, frmReportSetupNoOptions).UseReportComment = False

            ' Show the form
            Me.Form.Show()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Builds the header text: a reporting period, an optional date-type suffix, and then the
    ''' form's comment after a blank line.
    ''' </summary>
    Private Function BuildReportComment(ByVal strDateType As String) As String

        Dim strTime As String = String.Empty

        ' Determine if the report is for one day
        If Format(Me.StartDate, TELLERAUser.FormatDateShort) = Format(Me.EndDate, TELLERAUser.FormatDateShort) Then
            strTime = "Reporting Period: " + Format(Me.StartDate, TELLERAUser.FormatDateShort)
        Else
            strTime = "Reporting Period: " + Format(Me.StartDate, TELLERAUser.FormatDateShort) + " thru " + Format(Me.EndDate, TELLERAUser.FormatDateShort)
        End If

        If strDateType <> String.Empty Then strTime = strTime + " " + strDateType

        ' Me.Form is cast here, so this only works after ShowForm has created the
        ' frmReportSetupNoOptions form.
        If CType(Me.Form, frmReportSetupNoOptions).ReportComment <> String.Empty Then strTime = strTime + vbCrLf + vbCrLf + CType(Me.Form, frmReportSetupNoOptions).ReportComment

        ' Return the string
        Return strTime

    End Function

    ''' <summary>
    ''' Runs the occupancy stored procedure with the date range, setup ID and user ID, and returns
    ''' the rows sorted for the requested format.
    ''' </summary>
    Private Function ReportData(ByVal intFormatID As Integer) As DataView

        Dim dac As TELLERA.Common.DataAccessComponent = Nothing

        Try

            dac = New TELLERA.Common.DataAccessComponent
            Dim paramCollection As SqlClient.SqlParameterCollection = dac.ParameterCollection()
            Dim strOrderBy As String = String.Empty
            Dim viewData As DataView

            paramCollection.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            paramCollection.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            paramCollection.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            paramCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

            Select Case CType(intFormatID, ReportFormat)
                Case ReportFormat.Standard
                    strOrderBy = "Date, Building, RoomType"

            End Select

            ' This must run before the check below, which reads the shared
            ' ReportingDatabaseConnection to decide where the procedure runs.
            Functions.SetReportingDatabase(Me.ReportType)

            If TELLERA.Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                ' With no reporting connection, the default connection is used and no building
                ' filter XML is sent.
                viewData = dac.Retrieve("tellera_RPT_RoomOccupancySummary", strOrderBy, paramCollection)
            Else
                ' Add an addition parameter for the xml filter
                paramCollection.Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[Building])
                viewData = dac.Retrieve(TELLERA.Common.DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_RoomOccupancySummary", strOrderBy, paramCollection)
            End If

            'Free up resources
            dac.Dispose()
            ' Clearing dac after disposing it keeps the Finally block from disposing it again.
            ' When an exception occurs, Finally does the disposal.
            dac = Nothing

            paramCollection = Nothing

            Return viewData

        Catch ex As Exception

            ErrorHandler(ex)
            Return Nothing

        Finally

            If dac IsNot Nothing Then dac.Dispose()

        End Try

    End Function

End Class
