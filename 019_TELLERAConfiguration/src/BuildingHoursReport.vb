' Builds the building hours report. The constructor configures the base ReportSetup and loads its
' data, SetFormats publishes the available print formats, and ShowForm opens the setup form under
' an MDI parent. When the report is produced, GetReport picks the layout for the chosen format and
' copies the comment from that setup form. It then binds the rows that BuildingHoursData fetches
' from a stored procedure, sorted for that format.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects


Public Class BuildingHoursReport
    Inherits ReportSetup

#Region " Class Data "

    Dim dvwHolidays As DataView

#End Region

#Region " Construction "

    Public Sub New()
        Try

            ' Report type, title and the building flag are assigned before GetData runs, so
            ' anything GetData reads from these base members already holds this report's values.
            MyBase.ReportType = Common.Constants.ReportType.[BuildingHoursReport]
            MyBase.Title = Variables.TELLERASettings.BuildingTitleSingular & " Hours"
            MyBase.UseBuildings = True
            MyBase.GetData()

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' This function is used to create the Active Report that will be printed.
    ''' </summary>
    ''' <returns>Active Report</returns>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rpt As DataDynamics.ActiveReports.ActiveReport = Nothing


            'Set the type of report that makes up the Building Hours Report
            Select Case CType(FormatID, BuildingHoursFormat)
                ' Standard is the only format that creates a report. Its cast of Me.Form assumes
                ' the form is the frmReportSetupBuildingHours that ShowForm creates.
                Case BuildingHoursFormat.Standard
                    rpt = New rptBuildingHours()
                    CType(rpt, rptBuildingHours).ReportComment = CType(Me.Form, frmReportSetupBuildingHours).ReportComment
                Case Else
            End Select

            rpt.DataSource = BuildingHoursData(FormatID)

            Return rpt
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' This procedure is used to specify the different ways the report can print. 
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dtbFormats As New DataTable("Data")

            ' The ID column holds a BuildingHoursFormat value, the same enum that GetReport and
            ' BuildingHoursData switch on.
            dtbFormats.Columns.Add("Description", System.Type.GetType("System.String"))
            dtbFormats.Columns.Add("ID", System.Type.GetType("System.Int32"))

            AddFormat(dtbFormats, "Standard", BuildingHoursFormat.Standard)

            Formats = New DataView(dtbFormats)

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            ' The form is kept in the base Form member, where GetReport later reads the report
            ' comment. The options section is hidden on it.
            Form = New frmReportSetupBuildingHours(Me)

            Form.MdiParent = frmBase
            CType(Form, frmReportSetupBuildingHours).ShowOptions = False
            Form.Show()
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Functions "

    ''' <summary>
    ''' Runs tellera_RPT_List_BuildingHours for the chosen date range, report setup and current
    ''' user. The Standard format sorts the rows by building, then by date.
    ''' </summary>
    Private Function BuildingHoursData(ByVal intFormatID As Integer) As DataView
        Try
            Dim dac As New DataAccessComponent
            Dim cmd As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim strSort As String = String.Empty

            cmd.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            cmd.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            cmd.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            cmd.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID


            ' Formats other than Standard leave strSort empty, and that empty sort is passed to
            ' Retrieve as is.
            Select Case CType(intFormatID, BuildingHoursFormat)
                Case BuildingHoursFormat.Standard
                    strSort = "BuildingDescription, Date"
                Case Else
            End Select

            Dim dvwResults As DataView = dac.Retrieve("tellera_RPT_List_BuildingHours", strSort, cmd)

            dac.Dispose()
            dac = Nothing
            cmd = Nothing

            Return dvwResults
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

#End Region

#Region " Enums "

    ''' <summary>
    ''' Values start at 1 and are the IDs stored in the formats table that SetFormats builds.
    ''' </summary>
    Public Enum BuildingHoursFormat
        Standard = 1
    End Enum

#End Region

End Class
