''' <summary>
''' Sets up the campus time block violations report. The constructor fixes the title and report
''' type, switches off filters this report does not use, fills the list of seven output formats and
''' loads the base settings. ShowForm opens a course setup form, and GetReport and LoadReportData
''' later read its term, scenario and checkbox values, so that form must exist before a report is
''' built. GetReport picks a layout from FormatID and fills it through LoadReportData, which calls
''' one of two stored procedures and sorts or filters the result for each format.
''' </summary>
Public Class TimeBlockViolationReport : Inherits ReportSetupCampus

#Region "Private Variables"

    ''' <summary>
    ''' Second result table of the summary procedure. It is filled only when the totals chart is
    ''' loaded and is read only by that chart.
    ''' </summary>
    Private _TotalCounts As DataView

#End Region

#Region "Public Properties"

    Private Property TotalCounts() As DataView
        Get
            Return _TotalCounts
        End Get
        Set(ByVal value As DataView)
            _TotalCounts = value
        End Set
    End Property
#End Region

#Region "Public Enums"

    Public Enum ReportFormats As Integer
        ByCourse = 1
        ByInstructor = 2
        ByUnitByCourse = 3
        ByUnitByInstructor = 4
        Summary = 5
        ChartViolationCount = 6
        ChartViolationTotals = 7

    End Enum

#End Region

#Region " Class New "

    ''' <summary>
    ''' SetFormats runs before MyBase.GetData. A failure in any step goes to ErrorHandler, and the
    ''' properties set up to that point stay in place.
    ''' </summary>
    Public Sub New()

        Try

            ' Set the base class properties.
            MyBase.Title = "Time Block Violations"
            MyBase.ReportType = Common.Constants.ReportType.[CampusTimeBlockViolations]
            ' Buildings, categories, event types, group types, room types and statuses are all
            ' switched off for this report.
            MyBase.UseBuildings = False
            MyBase.UseCategories = False
            MyBase.UseEventTypes = False
            MyBase.UseGroupTypes = False
            MyBase.UseRoomTypes = False
            MyBase.UseStatuses = False

            ' Set the available formats.
            SetFormats()

            ' Retrieve the default settings.
            MyBase.GetData()

        Catch ex As Exception

            ' Handle the error.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

#End Region

#Region " Public Functions "

    ''' <summary>
    ''' Casts Me.Form to frmReportSetupCourses throughout, so ShowForm must have run first. The four
    ''' detail layouts take the term text, comment, ShowUDFs and ShowAll from the form, while
    ''' Summary takes only the term and comment. A FormatID that matches no case returns Nothing, as
    ''' does any exception once ErrorHandler has run.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

        Try

            ' Create a variable to hold the report object.
            Dim objReport As DataDynamics.ActiveReports.ActiveReport = Nothing

            ' Determine which report layout was selected.
            Select Case CType(MyBase.FormatID, ReportFormats)

                Case ReportFormats.ByCourse

                    ' Set the report object.
                    objReport = New rptTimeBlockViolations

                    ' Set the properties.
                    CType(objReport, rptTimeBlockViolations).Term = CType(Me.Form, frmReportSetupCourses).cboTerm.Text
                    CType(objReport, rptTimeBlockViolations).ReportComment = Me.Form.ReportComment
                    CType(objReport, rptTimeBlockViolations).ShowUDFs = CType(Me.Form, frmReportSetupCourses).chkShowUDFs.Checked
                    CType(objReport, rptTimeBlockViolations).ShowAll = CType(Me.Form, frmReportSetupCourses).chkShowAllCourses.Checked

                    ' Set the data.
                    objReport.DataSource = LoadReportData(MyBase.FormatID)

                Case ReportFormats.ByInstructor

                    ' Set the report object.
                    objReport = New rptTimeBlockViolationsByInstructor

                    CType(objReport, rptTimeBlockViolationsByInstructor).Term = CType(Me.Form, frmReportSetupCourses).cboTerm.Text
                    CType(objReport, rptTimeBlockViolationsByInstructor).ReportComment = Me.Form.ReportComment
                    CType(objReport, rptTimeBlockViolationsByInstructor).ShowUDFs = CType(Me.Form, frmReportSetupCourses).chkShowUDFs.Checked
                    CType(objReport, rptTimeBlockViolationsByInstructor).ShowAll = CType(Me.Form, frmReportSetupCourses).chkShowAllCourses.Checked

                    ' Set the data.
                    objReport.DataSource = LoadReportData(MyBase.FormatID)

                Case ReportFormats.ByUnitByCourse

                    ' Set the report object.
                    objReport = New rptTimeBlockViolationsByUnitByCourse

                    ' Set the properties.
                    CType(objReport, rptTimeBlockViolationsByUnitByCourse).Term = CType(Me.Form, frmReportSetupCourses).cboTerm.Text
                    CType(objReport, rptTimeBlockViolationsByUnitByCourse).ReportComment = Me.Form.ReportComment
                    CType(objReport, rptTimeBlockViolationsByUnitByCourse).ShowUDFs = CType(Me.Form, frmReportSetupCourses).chkShowUDFs.Checked
                    CType(objReport, rptTimeBlockViolationsByUnitByCourse).ShowAll = CType(Me.Form, frmReportSetupCourses).chkShowAllCourses.Checked

                    ' Set the data.
                    objReport.DataSource = LoadReportData(MyBase.FormatID)

                Case ReportFormats.ByUnitByInstructor

                    ' Set the report object.
                    objReport = New rptTimeBlockViolationsByUnitByInstructor

                    ' Set the properties.
                    CType(objReport, rptTimeBlockViolationsByUnitByInstructor).Term = CType(Me.Form, frmReportSetupCourses).cboTerm.Text
                    CType(objReport, rptTimeBlockViolationsByUnitByInstructor).ReportComment = Me.Form.ReportComment
                    CType(objReport, rptTimeBlockViolationsByUnitByInstructor).ShowUDFs = CType(Me.Form, frmReportSetupCourses).chkShowUDFs.Checked
                    CType(objReport, rptTimeBlockViolationsByUnitByInstructor).ShowAll = CType(Me.Form, frmReportSetupCourses).chkShowAllCourses.Checked

                    ' Set the data.
                    objReport.DataSource = LoadReportData(MyBase.FormatID)

                Case ReportFormats.Summary

                    ' Set the report object.
                    objReport = New rptTimeBlockViolationsSummary

                    ' Set the properties.
                    CType(objReport, rptTimeBlockViolationsSummary).Term = CType(Me.Form, frmReportSetupCourses).cboTerm.Text
                    CType(objReport, rptTimeBlockViolationsSummary).ReportComment = Me.Form.ReportComment

                    ' Set the data.
                    objReport.DataSource = LoadReportData(MyBase.FormatID)

                ' Chart of counts per academic unit, built from the summary procedure. AllowNoData
                ' lets it render even when no rows come back.
                Case ReportFormats.ChartViolationCount

                    ' Set the report object.
                    objReport = New rptStatisticsChart

                    ' Allow report to run without data.
                    MyBase.AllowNoData = True

                    ' Add the academic term to the report comment.
                    Dim strReportComment As String = CType(Me.Form, frmReportSetupCourses).cboTerm.Text
                    ' The term text always comes first, and a non-empty comment follows after two
                    ' line breaks. For example, term Fall with comment Draft gives Fall, a blank
                    ' line, then Draft.
                    If Me.Form.ReportComment <> String.Empty Then strReportComment &= vbCrLf & vbCrLf & Me.Form.ReportComment

                    ' Set the properties.
                    CType(objReport, rptStatisticsChart).ReportComment = strReportComment
                    CType(objReport, rptStatisticsChart).ChartData = LoadReportData(MyBase.FormatID)
                    CType(objReport, rptStatisticsChart).ReportName = MyBase.Title
                    CType(objReport, rptStatisticsChart).LegendHeader = "Legend"
                    CType(objReport, rptStatisticsChart).LegendFooter = String.Empty
                    ' Units run along the horizontal axis, labelled with the plural unit title
                    ' from settings.
                    CType(objReport, rptStatisticsChart).HorizontalAxisTitle = TELLERA.Common.Globals.Variables.TELLERASettings.AcademicUnitTitlePlural
                    CType(objReport, rptStatisticsChart).MarkerStyle = Common.Constants.ChartMarkerStyle.Circle
                    CType(objReport, rptStatisticsChart).MarkerSize = Common.Constants.ChartMarkerSize.Default

                    ' The vertical axis title changes based on the ReportFormat.
                    Select Case CType(MyBase.FormatID, ReportFormats)

                        ' Only this format reaches the inner Select, so the vertical title is
                        ' always Course Dates.
                        Case ReportFormats.ChartViolationCount
                            CType(objReport, rptStatisticsChart).VerticalAxisTitle = "Course Dates"

                    End Select

                ' The totals chart needs two views: violations per unit and the overall counts.
                Case ReportFormats.ChartViolationTotals

                    ' Set the report object.
                    objReport = New rptTimeBlockViolationsChart

                    ' Add the academic term to the report comment.
                    Dim strReportComment As String = CType(Me.Form, frmReportSetupCourses).cboTerm.Text
                    If Me.Form.ReportComment <> String.Empty Then strReportComment &= vbCrLf & vbCrLf & Me.Form.ReportComment

                    ' Set the properties.
                    CType(objReport, rptTimeBlockViolationsChart).ReportComment = strReportComment
                    ' This call must come before the next line. LoadReportData sets TotalCounts as
                    ' a side effect, and TotalViolations reads that value straight after.
                    CType(objReport, rptTimeBlockViolationsChart).AcademicUnitViolations = LoadReportData(MyBase.FormatID)
                    CType(objReport, rptTimeBlockViolationsChart).TotalViolations = Me.TotalCounts

            End Select

            ' Return the report object.
            Return objReport

        Catch ex As Exception

            ' Handle the error.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Builds a two-column table with one row per format in enum order: Description for display and
    ''' ID holding the ReportFormats value. A view of that table is then handed to the base class as
    ''' Formats.
    ''' </summary>
    Protected Overrides Sub SetFormats()

        Try

            ' Create a DataTable.
            Dim objTable As New DataTable("Data")

            ' Add columns to the DataTable.
            objTable.Columns.Add("Description", System.Type.GetType("System.String"))
            objTable.Columns.Add("ID", System.Type.GetType("System.Int32"))

            ' Add the specific formats.
            MyBase.AddFormat(objTable, "By Course", ReportFormats.ByCourse)
            MyBase.AddFormat(objTable, "By Instructor", ReportFormats.ByInstructor)
            ' The unit formats take their label from the singular unit title in settings; a title
            ' of Department gives By Department By Course.
            MyBase.AddFormat(objTable, "By " & TELLERA.Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular & " By Course", ReportFormats.ByUnitByCourse)
            MyBase.AddFormat(objTable, "By " & TELLERA.Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular & " By Instructor", ReportFormats.ByUnitByInstructor)
            MyBase.AddFormat(objTable, "Summary", ReportFormats.Summary)
            MyBase.AddFormat(objTable, "Chart - Violation Count", ReportFormats.ChartViolationCount)
            MyBase.AddFormat(objTable, "Chart - Violation Totals", ReportFormats.ChartViolationTotals)

            ' Set the Table as the DataView.
            MyBase.Formats = New DataView(objTable)

        Catch ex As Exception

            ' Handle the error.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Creates the setup form with this object passed in, makes it an MDI child of frmBase, sets
    ''' its options and shows it without blocking.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

        Try

            ' Create the setup form.
            MyBase.Form = New frmReportSetupCourses(Me)

            ' Set the MDI parent.
            CType(MyBase.Form, System.Windows.Forms.Form).MdiParent = frmBase

            ' Turns off the show-all-changes and course-date options and turns on
            ' show-all-courses. GetReport passes that last checkbox on as ShowAll, and
            ' LoadReportData uses it to keep or drop rows without violations.
            CType(MyBase.Form, frmReportSetupCourses).UseShowAllChanges = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowCourseDates = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowAllCourses = True

            ' Show the report setup form.
            CType(MyBase.Form, System.Windows.Forms.Form).Show()

        Catch ex As Exception

            ' Handle the error.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

#End Region

#Region " Private Functions "

    ''' <summary>
    ''' Fills the procedure parameters from the setup form, the current user and the format, picks a
    ''' sort order for the format, and returns a view. It returns Nothing on any exception once
    ''' ErrorHandler has run. Summary and the count chart use the summary procedure, with the sort
    ''' passed to Retrieve.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView

        Try

            ' Create the objects.
            Dim objData As New TELLERA.Common.DataAccessComponent
            Dim colParameters As SqlClient.SqlParameterCollection = objData.ParameterCollection
            Dim objDataView As DataView = Nothing
            Dim strSort As String = String.Empty

            ' Add the parameter values.
            colParameters.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            colParameters.Add("@UserID", SqlDbType.Int).Value = TELLERA.Common.Globals.Variables.TELLERAUser.ID
            ' Term and scenario are sent as the SelectedValue of their combos, not as the
            ' displayed text that the report titles use.
            colParameters.Add("@DomainTermID", SqlDbType.Int).Value = CType(Me.Form, frmReportSetupCourses).cboTerm.SelectedValue
            colParameters.Add("@ScenarioID", SqlDbType.Int).Value = CType(Me.Form, frmReportSetupCourses).cboScenario.SelectedValue
            colParameters.Add("@ShowUnassignedRooms", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupCourses).chkShowUnassignedRooms.Checked
            colParameters.Add("@FormatID", SqlDbType.Int).Value = intFormatID

            ' Set the sort string.
            Select Case CType(intFormatID, ReportFormats)

                Case ReportFormats.ByCourse
                    strSort = "Course"

                Case ReportFormats.ByInstructor
                    strSort = "Instructor, Course"

                Case ReportFormats.ByUnitByCourse
                    strSort = "UnitDescription, Course"

                Case ReportFormats.ByUnitByInstructor
                    strSort = "UnitDescription, Instructor, Course"

                Case ReportFormats.Summary
                    strSort = "UnitDescription"

                ' Both chart formats share this sort, but only the count chart passes it on; the
                ' totals branch below sets its own sorts.
                Case ReportFormats.ChartViolationCount, ReportFormats.ChartViolationTotals
                    strSort = "UnitDescription, Violations DESC"

            End Select

            Select Case CType(intFormatID, ReportFormats)

                Case ReportFormats.Summary, ReportFormats.ChartViolationCount

                    ' Load the data.
                    objDataView = objData.Retrieve("tellera_CAM_TimeBlockViolationsReport_Summary", strSort, colParameters)

                ' RetrieveDataset returns both result sets. Table 0 holds violations per unit and
                ' table 1 the overall counts, and each is sorted descending so the largest values
                ' come first.
                Case ReportFormats.ChartViolationTotals

                    ' Load the data.
                    Dim objTempData As DataSet = objData.RetrieveDataset("tellera_CAM_TimeBlockViolationsReport_Summary", colParameters)

                    ' Put the data into a dataview.
                    objDataView = New DataView(objTempData.Tables(0))
                    Me.TotalCounts = New DataView(objTempData.Tables(1))

                    ' Sort the dataview.
                    objDataView.Sort = "Violations DESC"
                    Me.TotalCounts.Sort = "Counts DESC"

                ' Detail layouts read the main procedure. Unless Show All Courses is ticked, the
                ' row filter keeps only rows whose Violation is not 0.
                Case Else

                    ' Load the data.
                    objDataView = objData.Retrieve("tellera_CAM_TimeBlockViolationsReport", strSort, colParameters)

                    If Not CType(Me.Form, frmReportSetupCourses).chkShowAllCourses.Checked Then
                        ' Filter out courses that have no violations.
                        objDataView.RowFilter = "Violation <> 0"
                    End If

            End Select

            ' Clear the objects.
            objData.Dispose()
            objData = Nothing
            colParameters = Nothing

            ' Return the dataview.
            Return objDataView

        Catch ex As Exception

            ' Handle the error.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing

        End Try

    End Function

#End Region

End Class
