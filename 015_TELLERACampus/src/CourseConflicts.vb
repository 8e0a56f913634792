''' <summary>
''' Sets up the Course Conflicts report, which has a single Standard format and uses the shared
''' frmReportSetupCourses setup form configured in ShowForm. GetReport calls LoadReportData, which
''' runs tellera_CAM_CourseConflictsReport once and splits its three result tables. The first
''' becomes the report's sorted data source, and the other two are kept in the dvwEvents and
''' dvwDates fields. GetReport then hands those two fields to the report, so it must read them only
''' after LoadReportData has filled them.
''' </summary>
Public Class CourseConflicts
    Inherits TELLERA.Campus.ReportSetupCampus

#Region "Private Variables"
    ''' <summary>
    ''' Filled by LoadReportData from the second and third result tables and read by GetReport; each
    ''' run replaces them.
    ''' </summary>
    Private dvwEvents As DataView
    Private dvwDates As DataView

#End Region

#Region "Constructor"
    Public Sub New()
        MyBase.New()

        Try
            SetFormats()

            MyBase.ReportType = Common.Constants.ReportType.[CampusCourseConflictsReport]
            MyBase.Title = "Course Conflicts"
            MyBase.UseBuildings = False
            MyBase.UseCategories = False
            MyBase.UseEventTypes = False
            MyBase.UseGroupTypes = False
            MyBase.UseRoomTypes = False
            MyBase.UseStatuses = False
            MyBase.GetData()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region "Public Enums"
    ''' <summary>
    ''' The single value 1 matches the ID given to AddFormat in SetFormats.
    ''' </summary>
    Public Enum CustomFormat
        Standard = 1
    End Enum
#End Region

#Region "Public Overrides"

    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rptReport As DataDynamics.ActiveReports.ActiveReport = Nothing
            Dim itmFormatId As Integer = MyBase.FormatID

            ' PersistConnection is held True while the report and its data are built, and set back
            ' to False before the report is returned.
            Common.DataAccessComponent.PersistConnection = True

            Select Case CType(itmFormatId, CustomFormat)
                Case CustomFormat.Standard
                    rptReport = New rptCourseConflicts
                    ' This call must come before the Events and Dates assignments below, since it
                    ' is what fills dvwEvents and dvwDates.
                    rptReport.DataSource = LoadReportData(MyBase.FormatID)

                    CType(rptReport, rptCourseConflicts).Events = dvwEvents
                    CType(rptReport, rptCourseConflicts).Dates = dvwDates
                    ' Term shows the combo box's display text, while LoadReportData sends its
                    ' SelectedValue to the procedure.
                    CType(rptReport, rptCourseConflicts).Term = CType(Form, Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rptReport, rptCourseConflicts).ReportComment = CType(Form, Campus.frmReportSetupCourses).ReportComment
                    CType(rptReport, rptCourseConflicts).ShowAllDateConflicts = CType(Form, Campus.frmReportSetupCourses).chkShowAllDatesInConflict.Checked

                    ' With page breaks checked, the ghConflict group header starts a new page, so
                    ' each conflict group begins on its own page.
                    If CType(Form, Campus.frmReportSetupCourses).chkUsePageBreaks.Checked = True Then
                        CType(CType(rptReport, rptCourseConflicts).Sections("ghConflict"), DataDynamics.ActiveReports.GroupHeader).NewPage = DataDynamics.ActiveReports.NewPage.Before
                    End If
            End Select

            Common.DataAccessComponent.PersistConnection = False

            Return rptReport

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

#End Region

#Region "Protected Overrides"
    Protected Overrides Sub SetFormats()
        Try
            Dim dtbClass As DataTable

            dtbClass = New DataTable("Data")
            dtbClass.Columns.Add("Description", Type.GetType("System.String"))
            dtbClass.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dtbClass, "Standard", 1)

            MyBase.Formats = New DataView(dtbClass)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Public Overrides"
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try
            MyBase.Form = New Campus.frmReportSetupCourses(Me)
            MyBase.Form.MdiParent = frmBase

            ' The shared courses form is trimmed to this report's options; UsePageBreaks and
            ' UseShowAllDatesInConflict are True, matching the chkUsePageBreaks and
            ' chkShowAllDatesInConflict checkboxes that GetReport reads.
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseShowAllChanges = False
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseShowCourseDates = False
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseShowAllCourses = False
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseShowUnassignedRooms = False
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseUnits = True
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseCourseTypes = True
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseCampusBuildings = True
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseCampusRoomTypes = False
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseShowUDFs = False
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseScenario = False
            CType(MyBase.Form, Campus.frmReportSetupCourses).UsePageBreaks = True
            CType(MyBase.Form, Campus.frmReportSetupCourses).UseShowAllDatesInConflict = True
            CType(MyBase.Form, Campus.frmReportSetupCourses).Show()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Data"
    ''' <summary>
    ''' Returns the conflict rows sorted by ConflictID then Sequence, and also replaces dvwEvents
    ''' and dvwDates. On any failure, ErrorHandler runs and Nothing is returned, which can leave
    ''' those fields unchanged or only partly replaced.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Try
            Dim dacData As Common.DataAccessComponent
            Dim prmParams As SqlClient.SqlParameterCollection
            Dim strSort As String = String.Empty
            Dim strProcedureName As String = String.Empty
            Dim objDataSet As DataSet

            dacData = New Common.DataAccessComponent
            prmParams = dacData.ParameterCollection

            'Add Parameters 
            prmParams.Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
            prmParams.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            prmParams.Add("@DomainTermID", SqlDbType.Int).Value = CType(Form, Campus.frmReportSetupCourses).cboTerm.SelectedValue
            prmParams.Add("@ScenarioID", SqlDbType.Int).Value = CType(Form, Campus.frmReportSetupCourses).cboScenario.SelectedValue

            Select Case CType(intFormatID, CustomFormat)
                Case CustomFormat.Standard
                    strSort = "ConflictID, Sequence"
            End Select

            strProcedureName = "tellera_CAM_CourseConflictsReport"

            ' The procedure must return at least three result tables; with fewer, the Tables(1) or
            ' Tables(2) lookup throws and the method returns Nothing.
            objDataSet = dacData.RetrieveDataset(strProcedureName, prmParams)
            LoadReportData = New DataView(objDataSet.Tables(0))
            LoadReportData.Sort = strSort

            dvwEvents = New DataView(objDataSet.Tables(1))
            ' Events are ordered by booking start then end time, and dates by CourseDatesID then
            ' BookingDate, so the report receives them in that order.
            dvwEvents.Sort = "TimeBookingStart, TimeBookingEnd"

            dvwDates = New DataView(objDataSet.Tables(2))
            dvwDates.Sort = "CourseDatesID, BookingDate"

            dacData.Dispose()
            dacData = Nothing

            prmParams = Nothing

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function
#End Region

End Class
