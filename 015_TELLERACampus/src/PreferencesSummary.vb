' Configures the campus preferences summary report. The constructor sets its title and report
' type, turns off the building, category, event type, group type, room type and status filters,
' registers its formats and then calls GetData. ShowForm builds a course report setup form with
' most options hidden. GetReport reads that form's term, comment and scenario and fills the report
' from LoadReportData, which runs a stored procedure for unaddressed preferences. Each method
' sends exceptions to the shared error handler, and the functions then return Nothing.
Option Strict Off
Option Explicit On


Public Class PreferencesSummary
    Inherits ReportSetupCampus

    'The format report has acess to.
    Enum ReportFormats
        Standard = 1
    End Enum

#Region " Constructor Code "

    Public Sub New()
        Try
            MyBase.Title = "Preferences Summary"
            MyBase.ReportType = Common.Constants.ReportType.[CampusPreferencesSummary]
            MyBase.UseBuildings = False
            MyBase.UseCategories = False
            MyBase.UseEventTypes = False
            MyBase.UseGroupTypes = False
            MyBase.UseRoomTypes = False
            MyBase.UseStatuses = False


            'Set the formats for this report.
            SetFormats()

            GetData()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Class Function Overrides "

    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rpt As New rptPreferencesSummary()
            ' Form is set only in ShowForm, so ShowForm must run before GetReport or the Form cast
            ' fails and Nothing is returned.
            rpt.Term = CType(MyBase.Form, frmReportSetupCourses).cboTerm.Text()
            rpt.ReportComment = MyBase.Form.ReportComment

            ' The chosen format ID decides the sort order of the rows bound to the report.
            rpt.DataSource = LoadReportData(MyBase.FormatID)
            Return rpt
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    Protected Overrides Sub SetFormats()
        Try
            ' Each row pairs a display name with its ReportFormats value, for example "Standard"
            ' with 1.
            Dim dtTemp As New DataTable("Data")
            dtTemp.Columns.Add("Description", System.Type.GetType("System.String"))
            dtTemp.Columns.Add("ID", System.Type.GetType("System.Int32"))

            MyBase.AddFormat(dtTemp, "Standard", PreferencesSummary.ReportFormats.Standard)

            MyBase.Formats = New DataView(dtTemp)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try
            ' Each call builds a new form and replaces any earlier one in MyBase.Form; passing Me
            ' lets the form refer back to this report setup.
            MyBase.Form = New frmReportSetupCourses(Me)
            MyBase.Form.MdiParent = frmBase
            CType(MyBase.Form, frmReportSetupCourses).UseShowAllChanges = False
            ' Of the options set here, only course dates stay enabled.
            CType(MyBase.Form, frmReportSetupCourses).UseShowCourseDates = True
            CType(MyBase.Form, frmReportSetupCourses).UseShowAllCourses = False
            CType(MyBase.Form, frmReportSetupCourses).UseUnits = False
            CType(MyBase.Form, frmReportSetupCourses).UseCourseTypes = False
            CType(MyBase.Form, frmReportSetupCourses).UseCampusBuildings = False
            CType(MyBase.Form, frmReportSetupCourses).UseCampusRoomTypes = False
            CType(MyBase.Form, frmReportSetupCourses).ShowSISScenario = False
            CType(MyBase.Form, frmReportSetupCourses).ShowOptions = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowUDFs = False

            MyBase.Form.Show()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Class Function Code "

    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Try
            Dim dcTemp As New Common.DataAccessComponent
            Dim colParameters As System.Data.SqlClient.SqlParameterCollection
            Dim strSort As String = String.Empty

            colParameters = dcTemp.ParameterCollection

            ' The scenario picked on the setup form filters the preferences, and @Summary is
            ' always sent as True.
            colParameters.Add("@ScenarioID", SqlDbType.Int).Value = CType(MyBase.Form, frmReportSetupCourses).cboScenario.SelectedValue
            colParameters.Add("@Summary", SqlDbType.Bit).Value = True

            ' For format ID 1 the sort is "Preference"; any other ID leaves strSort empty when
            ' Retrieve is called.
            Select Case CType(intFormatID, PreferencesSummary.ReportFormats)
                Case Is = ReportFormats.Standard
                    strSort = "Preference"
            End Select

            Dim dvTemp As DataView = dcTemp.Retrieve("tellera_CAM_UnaddressedPreferences", strSort, colParameters)

            ' The data component is released once its view has been returned.
            dcTemp.Dispose()
            dcTemp = Nothing
            colParameters = Nothing

            Return dvTemp
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

#End Region

End Class
