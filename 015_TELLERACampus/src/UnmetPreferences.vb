' Lets the user pick one of three layouts for the unmet preferences report, all fed from one call
' to tellera_CAM_UnaddressedPreferences. ShowForm creates the course setup form. LoadReportData
' reads that form's scenario choice, sorts the first result table for the chosen layout and keeps
' the second table in dvwPreferences. GetReport must call LoadReportData before it reads
' dvwPreferences.
Imports DataDynamics.ActiveReports
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals


Public Class UnmetPreferences
    Inherits TELLERA.Campus.ReportSetupCampus

    Public Enum ReportFormats ' DO NOT RENUMBER
        ByCourse = 1
        ByUnitByCourse = 2
        ByUnitByInstructor = 3
    End Enum

    ''' <summary>
    ''' Holds the second result table. LoadReportData sets it as a side effect, and it keeps the
    ''' previous run's value until the next call.
    ''' </summary>
    Private dvwPreferences As DataView

    Public Sub New()

        MyBase.New()

        Try

            Me.Title = "Unmet Preferences"
            Me.ReportType = Constants.ReportType.[CampusUnmetPreferences]
            Me.UseBuildings = False
            Me.UseCategories = False
            Me.UseEventTypes = False
            Me.UseGroupTypes = False
            Me.UseRoomTypes = False
            Me.UseStatuses = False
            Me.SetFormats()
            Me.GetData()

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Each case creates the layout's report, labels it with the term text shown in cboTerm, binds
    ''' the main data and then attaches the preferences view. It returns Nothing for an unknown
    ''' format or after an error.
    ''' </summary>
    Public Overrides Function GetReport() As ActiveReport

        Dim rpt As ActiveReport = Nothing

        Try

            Select Case CType(Me.FormatID, ReportFormats)

                Case ReportFormats.ByCourse

                    rpt = New TELLERA.Campus.rptUnaddressedPreferences()
                    CType(rpt, rptUnaddressedPreferences).Term = CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rpt, rptUnaddressedPreferences).ReportComment = Me.Form.ReportComment
                    rpt.DataSource = LoadReportData(Me.FormatID)
                    ' This must come after the LoadReportData call on the line above, since that
                    ' call is what refreshes dvwPreferences.
                    CType(rpt, rptUnaddressedPreferences).Preferences = dvwPreferences

                Case ReportFormats.ByUnitByCourse

                    rpt = New TELLERA.Campus.rptUnaddressedPreferencesByUnit()
                    CType(rpt, rptUnaddressedPreferencesByUnit).Term = CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rpt, rptUnaddressedPreferencesByUnit).ReportComment = Me.Form.ReportComment
                    rpt.DataSource = LoadReportData(Me.FormatID)
                    CType(rpt, rptUnaddressedPreferencesByUnit).Preferences = dvwPreferences

                Case ReportFormats.ByUnitByInstructor

                    rpt = New TELLERA.Campus.rptUnaddressedPreferencesByUnitByInstructor()
                    CType(rpt, rptUnaddressedPreferencesByUnitByInstructor).Term = CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).cboTerm.Text
                    CType(rpt, rptUnaddressedPreferencesByUnitByInstructor).ReportComment = Me.Form.ReportComment
                    rpt.DataSource = LoadReportData(Me.FormatID)
                    CType(rpt, rptUnaddressedPreferencesByUnitByInstructor).Preferences = dvwPreferences

            End Select

            Return rpt

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing

        End Try

    End Function


    ''' <summary>
    ''' Builds the Description/ID table of layouts, using enum values as IDs. The two unit-based
    ''' labels embed the configured academic unit title.
    ''' </summary>
    Protected Overrides Sub SetFormats()

        Dim dtbFormats As DataTable

        Try

            dtbFormats = New DataTable("Data")
            dtbFormats.Columns.Add("Description", System.Type.GetType("System.String"))
            dtbFormats.Columns.Add("ID", System.Type.GetType("System.Int32"))
            Me.AddFormat(dtbFormats, "By Course", ReportFormats.ByCourse)
            Me.AddFormat(dtbFormats, "By " & TELLERASettings.AcademicUnitTitleSingular & " By Course", ReportFormats.ByUnitByCourse)
            Me.AddFormat(dtbFormats, "By " & TELLERASettings.AcademicUnitTitleSingular & " By Instructor", ReportFormats.ByUnitByInstructor)
            Me.Formats = New DataView(dtbFormats)

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the course setup form as an MDI child. Of the switches set here, only
    ''' UseShowCourseDates is turned on.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

        Try

            'Set up form
            Me.Form = New TELLERA.Campus.frmReportSetupCourses(Me)
            Me.Form.MdiParent = frmBase
            CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).UseShowAllChanges = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).UseShowCourseDates = True
            CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).UseShowAllCourses = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).UseUnits = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).UseCourseTypes = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).UseCampusBuildings = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).UseCampusRoomTypes = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).ShowSISScenario = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).ShowOptions = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).UseShowUDFs = False
            Me.Form.Show()

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sends the selected scenario and format to the procedure, sorts the first table for the
    ''' layout, stores the second table in dvwPreferences and returns the sorted view. It returns
    ''' Nothing on failure.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView

        Dim cmm As DataAccessComponent = Nothing
        Dim prm As SqlClient.SqlParameterCollection
        Dim strSortBy As String = String.Empty
        Dim dstData As DataSet
        Dim dvwData As DataView

        Try

            'Retrieve data for report
            cmm = New DataAccessComponent
            prm = cmm.ParameterCollection
            prm.Add("@ScenarioID", SqlDbType.Int).Value = CType(Me.Form, TELLERA.Campus.frmReportSetupCourses).cboScenario.SelectedValue
            prm.Add("@FormatID", SqlDbType.Int).Value = intFormatID

            ' Chooses the sort order for the layout. For example, ByUnitByInstructor sorts by
            ' UnitDescription, then Instructor, then Course. An unknown ID leaves strSortBy empty,
            ' so no sort is applied.
            Select Case CType(intFormatID, ReportFormats)

                Case ReportFormats.ByCourse

                    strSortBy = "Course"

                Case ReportFormats.ByUnitByCourse

                    strSortBy = "UnitDescription, Course"

                Case ReportFormats.ByUnitByInstructor

                    strSortBy = "UnitDescription, Instructor, Course"

            End Select

            ' The procedure must return at least two tables; if Tables(1) is missing, an exception
            ' is thrown and the method returns Nothing.
            dstData = cmm.RetrieveDataset("tellera_CAM_UnaddressedPreferences", prm)
            dvwData = New DataView(dstData.Tables(0))
            dvwData.Sort = strSortBy
            dvwPreferences = New DataView(dstData.Tables(1))

            cmm.Dispose()
            ' Clearing cmm after Dispose keeps the Finally block from disposing it a second time
            ' on success, while a failure still gets it disposed there.
            cmm = Nothing
            prm = Nothing

            Return dvwData

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing

        Finally

            If cmm IsNot Nothing Then
                cmm.Dispose()
            End If

        End Try

    End Function

End Class
