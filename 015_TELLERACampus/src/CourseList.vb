' Builds the campus Course List report in one of ten layouts, chosen by a numeric format ID. The
' constructor sets the base report's title, type and option flags, fills the list of formats and
' calls GetData. ShowForm must run before GetReport, because GetReport and LoadReportData read the
' term, scenario and check boxes from the frmReportSetupCourses instance that ShowForm stores in
' MyBase.Form. GetReport creates the report class for the current FormatID, copies the form's
' settings onto it, and binds it to the rows that LoadReportData fetches from the
' tellera_CAM_CourseListReport procedure.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Data.SqlClient

Public Class CourseList
    Inherits ReportSetupCampus


#Region " Enums "
    Public Enum ReportFormats As Integer
        ByCourse = 1
        ByInstructor = 2
        ByDays = 3
        ByLocation = 4
        ByEstimatedEnrollment = 5
        ByStartTime = 6
        BySubject = 7
        ByCourseType = 8
        ByUnitByCourse = 9
        ByUnitByInstructor = 10
    End Enum

#End Region

#Region " Constructors "

    Public Sub New()

        ' Any exception is passed to ErrorHandler and the constructor still returns, so the object
        ' can be left with only some of these settings applied.
        Try
            MyBase.Title = "Course List"
            MyBase.ReportType = TELLERA.Common.Constants.ReportType.[CampusCourseList]
            MyBase.UseBuildings = False
            MyBase.UseCategories = False
            MyBase.UseEventTypes = False
            MyBase.UseGroupTypes = False
            MyBase.UseRoomTypes = False
            ' All six Use* options of the base class are switched off here; only the term,
            ' scenario and check box inputs of the course setup form feed the query.
            MyBase.UseStatuses = False

            ' SetFormats runs before GetData, so MyBase.Formats is already filled when the base
            ' class loads its data.
            SetFormats()
            GetData()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Returns an instance of the report.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

        Try
            Dim rptTemp As DataDynamics.ActiveReports.ActiveReport = Nothing

            ' A FormatID that matches no case leaves rptTemp as Nothing, so the DataSource
            ' assignment below throws, the Catch reports it, and the function returns Nothing.
            Select Case MyBase.FormatID
                Case ReportFormats.ByCourse
                    rptTemp = New rptCourseList
                    ' Each case casts to its concrete report class because Term, ReportComment and
                    ' ShowUDFs are set through that class rather than through ActiveReport. Term
                    ' takes the visible text of cboTerm, while the query uses that combo's
                    ' SelectedValue.
                    CType(rptTemp, rptCourseList).Term = CType(MyBase.Form, Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rptTemp, rptCourseList).ReportComment = MyBase.Form.ReportComment
                    CType(rptTemp, rptCourseList).ShowUDFs = CType(MyBase.Form, Campus.frmReportSetupCourses).chkShowUDFs.Checked
                Case ReportFormats.ByDays
                    rptTemp = New rptCourseListByDays
                    CType(rptTemp, rptCourseListByDays).Term = CType(MyBase.Form, Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rptTemp, rptCourseListByDays).ReportComment = MyBase.Form.ReportComment
                    CType(rptTemp, rptCourseListByDays).ShowUDFs = CType(MyBase.Form, Campus.frmReportSetupCourses).chkShowUDFs.Checked
                Case ReportFormats.ByEstimatedEnrollment
                    rptTemp = New rptCourseListByEstimatedEnrollment
                    CType(rptTemp, rptCourseListByEstimatedEnrollment).Term = CType(MyBase.Form, Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rptTemp, rptCourseListByEstimatedEnrollment).ReportComment = MyBase.Form.ReportComment
                    CType(rptTemp, rptCourseListByEstimatedEnrollment).ShowUDFs = CType(MyBase.Form, Campus.frmReportSetupCourses).chkShowUDFs.Checked
                Case ReportFormats.ByInstructor
                    rptTemp = New rptCourseListByInstructor
                    CType(rptTemp, rptCourseListByInstructor).Term = CType(MyBase.Form, Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rptTemp, rptCourseListByInstructor).ReportComment = MyBase.Form.ReportComment
                    CType(rptTemp, rptCourseListByInstructor).ShowUDFs = CType(MyBase.Form, Campus.frmReportSetupCourses).chkShowUDFs.Checked
                Case ReportFormats.ByLocation
                    rptTemp = New rptCourseListByLocation
                    CType(rptTemp, rptCourseListByLocation).Term = CType(MyBase.Form, Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rptTemp, rptCourseListByLocation).ReportComment = MyBase.Form.ReportComment
                    CType(rptTemp, rptCourseListByLocation).ShowUDFs = CType(MyBase.Form, Campus.frmReportSetupCourses).chkShowUDFs.Checked
                Case ReportFormats.ByStartTime
                    rptTemp = New rptCourseListByStartTime
                    CType(rptTemp, rptCourseListByStartTime).Term = CType(MyBase.Form, Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rptTemp, rptCourseListByStartTime).ReportComment = MyBase.Form.ReportComment
                    CType(rptTemp, rptCourseListByStartTime).ShowUDFs = CType(MyBase.Form, Campus.frmReportSetupCourses).chkShowUDFs.Checked
                Case ReportFormats.BySubject
                    rptTemp = New rptCourseListBySubject
                    CType(rptTemp, rptCourseListBySubject).Term = CType(MyBase.Form, Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rptTemp, rptCourseListBySubject).ReportComment = MyBase.Form.ReportComment
                    CType(rptTemp, rptCourseListBySubject).ShowUDFs = CType(MyBase.Form, Campus.frmReportSetupCourses).chkShowUDFs.Checked
                Case ReportFormats.ByCourseType
                    rptTemp = New rptCourseListByCourseType
                    CType(rptTemp, rptCourseListByCourseType).Term = CType(MyBase.Form, Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rptTemp, rptCourseListByCourseType).ReportComment = MyBase.Form.ReportComment
                    CType(rptTemp, rptCourseListByCourseType).ShowUDFs = CType(MyBase.Form, Campus.frmReportSetupCourses).chkShowUDFs.Checked
                Case ReportFormats.ByUnitByCourse
                    rptTemp = New rptCourseListByUnitByCourse
                    CType(rptTemp, rptCourseListByUnitByCourse).Term = CType(MyBase.Form, Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rptTemp, rptCourseListByUnitByCourse).ReportComment = MyBase.Form.ReportComment
                    CType(rptTemp, rptCourseListByUnitByCourse).ShowUDFs = CType(MyBase.Form, Campus.frmReportSetupCourses).chkShowUDFs.Checked
                Case ReportFormats.ByUnitByInstructor
                    rptTemp = New rptCourseListByUnitByInstructor
                    CType(rptTemp, rptCourseListByUnitByInstructor).Term = CType(MyBase.Form, Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rptTemp, rptCourseListByUnitByInstructor).ReportComment = MyBase.Form.ReportComment
                    CType(rptTemp, rptCourseListByUnitByInstructor).ShowUDFs = CType(MyBase.Form, Campus.frmReportSetupCourses).chkShowUDFs.Checked
            End Select

            ' The same FormatID picks the sort in LoadReportData, so the row order matches the
            ' grouping of the report class created above. If LoadReportData fails, it returns
            ' Nothing and the report gets no data source.
            rptTemp.DataSource = LoadReportData(MyBase.FormatID)

            Return rptTemp

        Catch ex As Exception
            ' Callers receive Nothing after any failure, including a missing setup form, because
            ' MyBase.Form is only assigned in ShowForm.
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Sets the formats available for this report.
    ''' </summary>
    Protected Overrides Sub SetFormats()

        Try
            ' The table has a string Description column for the caption and an Int32 ID column for
            ' the ReportFormats value, and each AddFormat call gets the table, a caption and an
            ' ID.
            Dim table As New DataTable("Data")

            table.Columns.Add("Description", Type.GetType("System.String"))
            table.Columns.Add("ID", Type.GetType("System.Int32"))

            MyBase.AddFormat(table, "By Course", ReportFormats.ByCourse)
            MyBase.AddFormat(table, "By Instructor", ReportFormats.ByInstructor)
            ' The caption takes its wording from the settings, so with AcademicUnitTitleSingular
            ' set to "Department" this format reads "By Department By Course"; the subject caption
            ' on a later line is built the same way.
            MyBase.AddFormat(table, "By " & Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular & " By Course", ReportFormats.ByUnitByCourse)
            MyBase.AddFormat(table, "By " & Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular & " By Instructor", ReportFormats.ByUnitByInstructor)
            MyBase.AddFormat(table, "By Days", ReportFormats.ByDays)
            MyBase.AddFormat(table, "By Location", ReportFormats.ByLocation)
            MyBase.AddFormat(table, "By Estimated Enrollment", ReportFormats.ByEstimatedEnrollment)
            MyBase.AddFormat(table, "By Start Time", ReportFormats.ByStartTime)
            MyBase.AddFormat(table, "By " & Common.Globals.Variables.TELLERASettings.SubjectTitleSingular, ReportFormats.BySubject)
            MyBase.AddFormat(table, "By Course Type", ReportFormats.ByCourseType)

            ' The formats are exposed as a DataView over the table, not as the table itself.
            MyBase.Formats = New DataView(table)


        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub


#Region " LoadForm Methods "

    ''' <summary>
    ''' Loads the setup form.
    ''' </summary>
    ''' <param name="frmBase">The base form.</param>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try

            ' The form gets a reference to this setup object. It is kept in MyBase.Form, which
            ' GetReport and LoadReportData cast back to frmReportSetupCourses, so storing any
            ' other form type there would make those casts throw.
            MyBase.Form = New Campus.frmReportSetupCourses(Me)
            CType(MyBase.Form, Campus.frmReportSetupCourses).MdiParent = frmBase
            ' These flags choose which options the form offers. Course dates and user-defined
            ' fields are turned on because LoadReportData reads chkShowCourseDates and GetReport
            ' reads chkShowUDFs.
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseShowAllChanges = False
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseShowCourseDates = True
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseShowAllCourses = False
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseShowUDFs = True
            MyBase.Form.Show()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region


#Region " LoadReportData "

    ''' <summary>
    ''' Loads the data for the report.
    ''' </summary>
    ''' <param name="intFormatID">An Integer.</param>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView

        Try
            ' The component exposes a ParameterCollection that is filled below and then passed
            ' back into Retrieve with the procedure name and sort.
            Dim daTmp As New Common.DataAccessComponent
            Dim pcMain As SqlParameterCollection = daTmp.ParameterCollection
            Dim strSort As String = String.Empty

            ' ReportSetupID and the current user's ID come from outside the form, and the
            ' remaining inputs are read from the setup form at the moment the report is built.
            pcMain.Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
            pcMain.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            ' SelectedValue, not the displayed text, supplies the term and scenario keys, so both
            ' combos must be bound with value members that are integers.
            pcMain.Add("@DomainTermID", SqlDbType.Int).Value = CType(MyBase.Form, Campus.frmReportSetupCourses).cboTerm.SelectedValue
            ' Each Checked value is a Boolean and fills a SqlDbType.Bit parameter, so an unchecked
            ' box sends 0.
            pcMain.Add("@ShowCourseDates", SqlDbType.Bit).Value = CType(MyBase.Form, Campus.frmReportSetupCourses).chkShowCourseDates.Checked
            pcMain.Add("@ScenarioID", SqlDbType.Int).Value = CType(MyBase.Form, Campus.frmReportSetupCourses).cboScenario.SelectedValue
            pcMain.Add("@ShowUnassignedRooms", SqlDbType.Bit).Value = CType(MyBase.Form, Campus.frmReportSetupCourses).chkShowUnassignedRooms.Checked

            ' The format is sent to the procedure as well as used for the client-side sort.
            pcMain.Add("@FormatID", SqlDbType.Int).Value = intFormatID

            ' Each sort string must name columns that tellera_CAM_CourseListReport returns. Each
            ' one ends with a secondary key, so rows inside a group come out in a fixed order. A
            ' format with no case here leaves strSort empty.
            Select Case CType(intFormatID, ReportFormats)
                Case ReportFormats.ByCourse
                    strSort = "Course"
                Case ReportFormats.ByDays
                    strSort = "DaySequence, Days, Course"
                Case ReportFormats.ByEstimatedEnrollment
                    strSort = "EstimatedEnrollment, Course"
                Case ReportFormats.ByInstructor
                    strSort = "Instructor, Course"
                Case ReportFormats.ByLocation
                    strSort = "Room, Course"
                Case ReportFormats.ByStartTime
                    strSort = "StartTime, Course"
                Case ReportFormats.BySubject
                    strSort = "Subject, Course"
                Case ReportFormats.ByCourseType
                    strSort = "CourseType, Course"
                Case ReportFormats.ByUnitByCourse
                    strSort = "UnitDescription, Course"
                Case ReportFormats.ByUnitByInstructor
                    ' For example, ByUnitByInstructor orders rows by UnitDescription, then by
                    ' Instructor within each unit, then by Course, which matches the two grouping
                    ' levels the report class shows.
                    strSort = "UnitDescription, Instructor, Course"
            End Select

            Dim dv As DataView
            ' Finally disposes the data component even if Retrieve throws. That exception then
            ' goes to the outer Catch, so no DataView is returned.
            Try
                dv = daTmp.Retrieve("tellera_CAM_CourseListReport", strSort, pcMain)
            Finally
                daTmp.Dispose()
            End Try
            ' Both references are cleared after Dispose, and the DataView is the only result kept.
            daTmp = Nothing
            pcMain = Nothing

            Return dv


        Catch ex As Exception
            ' The failure is reported here and Nothing is returned, which GetReport then assigns
            ' as the report's data source.
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try

    End Function

#End Region


End Class
