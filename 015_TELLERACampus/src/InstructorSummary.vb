' Sets up the instructor summary report on the shared course setup form. The constructor names the
' report, turns off every building, category, event, group, room type and status filter, and lists
' a single By Instructor format. ShowForm opens frmReportSetupCourses with several of its controls
' hidden. GetReport and LoadReportData later read that form's term and scenario choices, so
' ShowForm must run first. The rows come from a stored procedure sorted by instructor, and
' exceptions go to the shared ErrorHandler, after which the functions return Nothing.
Option Strict Off
Option Explicit On

''' <summary>
''' Setup object for the instructor summary: one row per instructor of a term and scenario with
''' sections, teaching and credit hours, enrollments, prime-time use and time block violations.
''' </summary>
Public Class InstructorSummary
    Inherits ReportSetupCampus

    Enum ReportFormats
        Standard = 1
    End Enum

#Region " Constructor Code "

    Public Sub New()
        Try
            MyBase.Title = "Instructor Summary"
            MyBase.ReportType = Common.Constants.ReportType.[CampusInstructorSummary]
            MyBase.UseBuildings = False
            MyBase.UseCategories = False
            MyBase.UseEventTypes = False
            MyBase.UseGroupTypes = False
            MyBase.UseRoomTypes = False
            MyBase.UseStatuses = False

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
            Dim rpt As New rptInstructorSummary()
            ' The term heading uses the combo's visible text, while LoadReportData sends its
            ' SelectedValue, so heading and data follow the same selection.
            rpt.Term = CType(MyBase.Form, frmReportSetupCourses).cboTerm.Text()
            ' The user's comment is passed as typed, with no reporting period line added.
            rpt.ReportComment = MyBase.Form.ReportComment

            rpt.DataSource = LoadReportData(MyBase.FormatID)
            Return rpt
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    Protected Overrides Sub SetFormats()
        Try
            Dim dtTemp As New DataTable("Data")
            dtTemp.Columns.Add("Description", System.Type.GetType("System.String"))
            dtTemp.Columns.Add("ID", System.Type.GetType("System.Int32"))

            ' Standard is the only format listed. For any other FormatID, strSort stays empty and
            ' Retrieve gets no sort.
            MyBase.AddFormat(dtTemp, "By Instructor", InstructorSummary.ReportFormats.Standard)

            MyBase.Formats = New DataView(dtTemp)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try
            MyBase.Form = New frmReportSetupCourses(Me)
            MyBase.Form.MdiParent = frmBase
            ' The form is shared with other course reports. These flags hide the change, course
            ' date, all-course, UDF and option controls, none of which GetReport or LoadReportData
            ' reads, before Show displays the form.
            CType(MyBase.Form, frmReportSetupCourses).UseShowAllChanges = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowCourseDates = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowAllCourses = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowUDFs = False
            CType(MyBase.Form, frmReportSetupCourses).ShowOptions = False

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
            Dim colParameters As System.Data.SqlClient.SqlParameterCollection = dcTemp.ParameterCollection
            Dim strSort As String = String.Empty

            colParameters.Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
            colParameters.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            ' This cast needs Me.Form to be the frmReportSetupCourses created in ShowForm.
            ' Otherwise it raises and LoadReportData returns Nothing.
            colParameters.Add("@DomainTermID", SqlDbType.Int).Value = CType(MyBase.Form, frmReportSetupCourses).cboTerm.SelectedValue
            colParameters.Add("@ScenarioID", SqlDbType.Int).Value = CType(MyBase.Form, frmReportSetupCourses).cboScenario.SelectedValue
            colParameters.Add("@FormatID", SqlDbType.Int).Value = intFormatID

            Select Case CType(intFormatID, InstructorSummary.ReportFormats)
                Case ReportFormats.Standard
                    strSort = "Instructor"
            End Select

            Dim dvTemp As DataView = dcTemp.Retrieve("tellera_CAM_InstructorSummaryReport", strSort, colParameters)

            ' The view is held in dvTemp so the component can be disposed before the view is
            ' returned.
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
