' Defines a room availability/usage report over time blocks for one term and scenario. The
' constructor sets the title and report type, switches off the building, category, event type,
' group type, room type and status filters, and builds the two-entry format list before GetData.
' ShowForm opens a frmReportSetupCourses form. GetReport and LoadReportData both cast Form to that
' type to read the term, scenario and option controls, so ShowForm must have run first. GetReport
' picks the format, copies the form's settings onto the report and binds it to the view that
' LoadReportData returns.
Option Strict On
Option Explicit On

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports DD = DataDynamics.ActiveReports

Public Class TimeBlockRoomUsage
	Inherits ReportSetupCampus

	Public Enum ReportFormats
		Availability = 1
		Usage = 2
	End Enum

    Public Sub New()
        MyBase.New()

        Try

            Title = "Time Block " & Globals.Variables.TELLERASettings.RoomTitleSingular & " Availability/Usage"
            ReportType = CType(-316, Common.Constants.ReportType)

            UseBuildings = False
            UseCategories = False
            UseEventTypes = False
            UseGroupTypes = False
            UseRoomTypes = False
            UseStatuses = False

            SetFormats()
            GetData()

        Catch ex As System.Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Function GetReport() As DD.ActiveReport
		Try

			Dim jRpt As DD.ActiveReport = Nothing

			' Both formats use rptTimeBlockRoomUsage. A FormatID outside 1 and 2 leaves jRpt as
			' Nothing, so the next line throws, the handler reports it and Nothing is returned.
			Select Case CType(FormatID, TimeBlockRoomUsage.ReportFormats)
				Case ReportFormats.Availability
					jRpt = New rptTimeBlockRoomUsage
				Case ReportFormats.Usage
					jRpt = New rptTimeBlockRoomUsage
			End Select

            CType(jRpt, rptTimeBlockRoomUsage).Term = CStr(CType(Form, frmReportSetupCourses).cboTerm.Text)
            CType(jRpt, rptTimeBlockRoomUsage).ReportComment = Form.ReportComment
            ' The high and low availability thresholds come from the form's numeric controls as
            ' Decimal.
            CType(jRpt, rptTimeBlockRoomUsage).HighAvailability = CDec(CType(Form, frmReportSetupCourses).numHighAvailability.Value)
            CType(jRpt, rptTimeBlockRoomUsage).LowAvailability = CDec(CType(Form, frmReportSetupCourses).numLowAvailability.Value)

            ' Only the Availability format sets the report's Availability flag; Usage leaves it at
            ' the report's own default. The title is narrowed to the chosen format.
            If FormatID = ReportFormats.Availability Then
                CType(jRpt, rptTimeBlockRoomUsage).Availability = True
                Title = "Time Block " & Globals.Variables.TELLERASettings.RoomTitleSingular & " Availability"
            Else
                Title = "Time Block " & Globals.Variables.TELLERASettings.RoomTitleSingular & " Usage"
            End If

			jRpt.DataSource = LoadReportData(FormatID)

			Return jRpt

        Catch ex As System.Exception
            Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    Protected Overrides Sub SetFormats()
        Try

            ' The Description and ID columns give each format a display text and its enum value,
            ' e.g. "Usage" with ID 2.
            Dim jReportData As New DataTable("Data")
            jReportData.Columns.Add("Description", Type.GetType("System.String"))
            jReportData.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(jReportData, "Availability", ReportFormats.Availability)
            AddFormat(jReportData, "Usage", ReportFormats.Usage)

            Formats = New DataView(jReportData)

        Catch ex As System.Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

	Public Overloads Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
		Try
			Form = New frmReportSetupCourses(Me)
			Form.MdiParent = frmBase
			' Only availability, domain active scenarios and final exam exclusion are offered; the
			' other course options are hidden.
			CType(Form, frmReportSetupCourses).UseShowUnassignedRooms = False
			CType(Form, frmReportSetupCourses).UseShowAllChanges = False
			CType(Form, frmReportSetupCourses).UseShowCourseDates = False
			CType(Form, frmReportSetupCourses).UseShowAllCourses = False
			CType(Form, frmReportSetupCourses).UseShowUDFs = False
			CType(Form, frmReportSetupCourses).UseShowAvailability = True
			CType(Form, frmReportSetupCourses).UseDomainActiveScenarios = True
			CType(Form, frmReportSetupCourses).UseExcludeFinalExams = True
			Form.Show()
		Catch ex As System.Exception
			Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	'loads data from DB
	Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
		Try
			Dim jData As DataView
			Dim dac As Common.DataAccessComponent = New Common.DataAccessComponent
			Dim jParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
			Dim strSortOrder As String = String.Empty
			Dim strFilter As String = String.Empty

			jParameters.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
			jParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
			' Term and scenario IDs come from the combo boxes' SelectedValue, not their displayed
			' text.
			jParameters.Add("@DomainTermID", SqlDbType.Int).Value = CType(Form, frmReportSetupCourses).cboTerm.SelectedValue
			jParameters.Add("@ScenarioID", SqlDbType.Int).Value = CType(Form, frmReportSetupCourses).cboScenario.SelectedValue
			' Always False here, matching ShowForm hiding the unassigned rooms option.
			jParameters.Add("@ShowUnassignedRooms", SqlDbType.Bit).Value = False
			jParameters.Add("@IncludeAllActiveScenarios", SqlDbType.Bit).Value = CType(Form, frmReportSetupCourses).chkIncludeAllActiveScenarios.Checked
            jParameters.Add("@FormatID", SqlDbType.Int).Value = intFormatID
            jParameters.Add("@ExcludeFinalExams", SqlDbType.Bit).Value = CType(Form, frmReportSetupCourses).chkExcludeFinalExams.Checked

			' Availability drops rows whose Days is null or empty and sorts by RoomType, Days,
			' StartTime. Usage keeps every row and adds Sequence after RoomType in the sort.
			Select Case CType(intFormatID, ReportFormats)
				Case ReportFormats.Availability
					strSortOrder = "RoomType, Days, StartTime"
					strFilter = "Days Is Not Null AND Days <> ''"
				Case ReportFormats.Usage
					strSortOrder = "RoomType, Sequence, Days, StartTime"
			End Select

			jData = dac.Retrieve("tellera_CAM_TimeBlockRoomUsage", strSortOrder, strFilter, jParameters)

			dac.Dispose()
			dac = Nothing
			jParameters = Nothing

			Return jData

		Catch ex As System.Exception
			Globals.Functions.ErrorHandler(ex)
			Return Nothing
		End Try
	End Function

End Class
