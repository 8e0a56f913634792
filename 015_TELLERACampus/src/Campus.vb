' Builds two campus report setups and the course type record. FinalExamCourseList and
' CoursePreferences each set their base-class flags and format list in the constructor. ShowForm
' opens a frmReportSetupCourses form. GetReport then reads that form's term and options, calls a
' stored procedure and binds the result to the matching report class. CoursePreferences also keeps
' the second result table in a field that GetReport hands to the report as Preferences. CourseType
' loads and saves one row through a single edit procedure, choosing load, add or edit with an
' EditType parameter and sending ChangeCounter so concurrent edits can be detected.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports System.Windows.Forms

''' <summary>
''' Report setup for the final exam course list, with a single Standard format; its setup form
''' exposes only the all-courses, final-exam-not-required and special-exam options, which
''' LoadReportData passes on as bit parameters.
''' </summary>
Public Class FinalExamCourseList
    Inherits ReportSetupCampus

    ''' <summary>
    ''' Values are stored as format IDs by SetFormats and read back through FormatID in GetReport
    ''' and LoadReportData.
    ''' </summary>
    Enum ReportFormats
        Standard = 1
    End Enum

#Region " Public Methods and Properties "

    ''' <summary>
    ''' Formats are built before GetData runs; any exception goes to ErrorHandler, so construction
    ''' still completes with whatever was set up to that point.
    ''' </summary>
    Public Sub New()
        Try
            MyBase.Title = "Final Exam Settings"
            MyBase.ReportType = ReportType.[CampusFinalExamCourseList]
            MyBase.UseBuildings = False
            MyBase.UseCategories = False
            MyBase.UseEventTypes = False
            MyBase.UseGroupTypes = False
            MyBase.UseRoomTypes = False
            MyBase.UseStatuses = False

            Call SetFormats()
            Call GetData()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Relies on Form being the frmReportSetupCourses created by ShowForm, since the term text and
    ''' comment come from it. A FormatID outside ReportFormats leaves rptReport Nothing, so setting
    ''' DataSource throws and the catch returns Nothing.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Dim rptReport As DataDynamics.ActiveReports.ActiveReport
        Try
            rptReport = Nothing

            Select Case CType(MyBase.FormatID, ReportFormats)
                Case ReportFormats.Standard
                    rptReport = New rptFinalExamCourseList
                    CType(rptReport, rptFinalExamCourseList).Term = CType(Form, frmReportSetupCourses).cboTerm.Text
                    CType(rptReport, rptFinalExamCourseList).ReportComment = Form.ReportComment

            End Select

            rptReport.DataSource = LoadReportData(MyBase.FormatID)

            Return rptReport
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Each row pairs a display Description with the numeric ID taken from ReportFormats; the
    ''' resulting view replaces Formats.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dtTable As New DataTable("Data")

            dtTable.Columns.Add("Description", Type.GetType("System.String"))
            dtTable.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dtTable, "Standard", ReportFormats.Standard)

            MyBase.Formats = New DataView(dtTable)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a new setup form on every call, parented to the MDI frame, and switches off every
    ''' option except all-courses, final-exam-not-required and special exams, the three checkboxes
    ''' LoadReportData reads.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            MyBase.Form = New frmReportSetupCourses(Me)
            MyBase.Form.MdiParent = frmBase
            CType(MyBase.Form, frmReportSetupCourses).UseUnits = False
            CType(MyBase.Form, frmReportSetupCourses).UseCampusBuildings = False
            CType(MyBase.Form, frmReportSetupCourses).UseCampusRoomTypes = False
            CType(MyBase.Form, frmReportSetupCourses).UseCourseTypes = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowUnassignedRooms = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowAllChanges = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowCourseDates = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowAllCourses = True
            CType(MyBase.Form, frmReportSetupCourses).UseShowUDFs = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowFinalExamNotRequired = True
            CType(MyBase.Form, frmReportSetupCourses).UseShowSpecialExams = True
            MyBase.Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Private Functions "

    ''' <summary>
    ''' Runs tellera_CAM_FinalExamCourseListReport for the selected term and options, sorted by
    ''' Course. Returns Nothing when any step throws.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Int32) As DataView
        Try
            ' The parameter collection belongs to dacService, so parameters are added to it
            ' directly and go out with the Retrieve call.
            Dim dacService As New Common.DataAccessComponent
            Dim prmParameters As SqlClient.SqlParameterCollection = dacService.ParameterCollection
            Dim strSortFields As String = String.Empty
            Dim dvwList As DataView

            prmParameters.Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
            prmParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            prmParameters.Add("@DomainTermID", SqlDbType.Int).Value = CType(Form, frmReportSetupCourses).cboTerm.SelectedValue
            prmParameters.Add("@ShowFinalExamNotRequired", SqlDbType.Bit).Value = CType(Form, frmReportSetupCourses).chkShowFENotRequired.Checked
            prmParameters.Add("@ShowSpecialExams", SqlDbType.Bit).Value = CType(Form, frmReportSetupCourses).chkShowFESpecialExams.Checked
            prmParameters.Add("@ShowAllCourses", SqlDbType.Bit).Value = CType(Form, frmReportSetupCourses).chkShowAllCourses.Checked

            ' Only Standard sets a sort; any other ID leaves the sort string empty.
            Select Case CType(intFormatID, ReportFormats)
                Case ReportFormats.Standard : strSortFields = "Course"
            End Select

            ' Finally disposes the component whether or not Retrieve throws; dvwList is assigned
            ' only when Retrieve returns normally.
            Try
                dvwList = dacService.Retrieve("tellera_CAM_FinalExamCourseListReport", strSortFields, prmParameters)
            Finally
                dacService.Dispose()
            End Try
            dacService = Nothing
            prmParameters = Nothing

            Return dvwList
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

#End Region

End Class

''' <summary>
''' Report setup for course preferences with three formats: by course, by unit then course, or by
''' unit then instructor. One procedure serves all three and receives the format ID as a parameter.
''' </summary>
Public Class CoursePreferences
    Inherits ReportSetupCampus

    Enum ReportFormats
        ByCourse = 1
        ByUnitByCourse = 2
        ByUnitByInstructor = 3
    End Enum

    ''' <summary>
    ''' Holds the second result table from the latest LoadReportData call; GetReport passes it to
    ''' the report's Preferences, so it is only current after LoadReportData has run.
    ''' </summary>
    Private dvwPreferences As DataView
#Region " Public Methods and Properties "

    ''' <summary>
    ''' Matches the FinalExamCourseList setup except that UseGroupTypes is left at its base value.
    ''' </summary>
    Public Sub New()
        Try
            MyBase.Title = "Course Preferences Report"
            MyBase.ReportType = ReportType.[CampusCoursePreferences]
            MyBase.UseBuildings = False
            MyBase.UseCategories = False
            MyBase.UseEventTypes = False
            MyBase.UseRoomTypes = False
            MyBase.UseStatuses = False

            Call SetFormats()
            Call GetData()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each case loads data before assigning Preferences, because LoadReportData is what refreshes
    ''' dvwPreferences. Reversing those lines would hand the report the previous call's table or
    ''' Nothing. An unknown FormatID returns Nothing without an exception.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Dim rptReport As DataDynamics.ActiveReports.ActiveReport
        Try
            rptReport = Nothing

            Select Case CType(MyBase.FormatID, ReportFormats)
                Case ReportFormats.ByCourse
                    rptReport = New rptCoursePreferencesReport
                    rptReport.DataSource = LoadReportData(MyBase.FormatID)
                    CType(rptReport, rptCoursePreferencesReport).Preferences = dvwPreferences
                    CType(rptReport, rptCoursePreferencesReport).Term = CType(Form, frmReportSetupCourses).cboTerm.Text
                    CType(rptReport, rptCoursePreferencesReport).ReportComment = Form.ReportComment
                Case ReportFormats.ByUnitByCourse
                    rptReport = New rptCoursePreferencesReportByUnit
                    rptReport.DataSource = LoadReportData(MyBase.FormatID)
                    CType(rptReport, rptCoursePreferencesReportByUnit).Preferences = dvwPreferences
                    CType(rptReport, rptCoursePreferencesReportByUnit).Term = CType(Form, frmReportSetupCourses).cboTerm.Text
                    CType(rptReport, rptCoursePreferencesReportByUnit).ReportComment = Form.ReportComment
                Case ReportFormats.ByUnitByInstructor
                    rptReport = New rptCoursePreferencesReportByUnitByInstructor
                    rptReport.DataSource = LoadReportData(MyBase.FormatID)
                    CType(rptReport, rptCoursePreferencesReportByUnitByInstructor).Preferences = dvwPreferences
                    CType(rptReport, rptCoursePreferencesReportByUnitByInstructor).Term = CType(Form, frmReportSetupCourses).cboTerm.Text
                    CType(rptReport, rptCoursePreferencesReportByUnitByInstructor).ReportComment = Form.ReportComment
            End Select

            Return rptReport
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    Protected Overrides Sub SetFormats()
        Try
            Dim dtTable As New DataTable("Data")

            dtTable.Columns.Add("Description", Type.GetType("System.String"))
            dtTable.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dtTable, "By Course", ReportFormats.ByCourse)
            ' The unit label comes from settings; with a singular title of Department, this entry
            ' reads "By Department By Course".
            AddFormat(dtTable, "By " & TELLERASettings.AcademicUnitTitleSingular & " By Course", ReportFormats.ByUnitByCourse)
            AddFormat(dtTable, "By " & TELLERASettings.AcademicUnitTitleSingular & " By Instructor", ReportFormats.ByUnitByInstructor)

            MyBase.Formats = New DataView(dtTable)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the options panel and the change, date, all-courses, UDF and unassigned-room options;
    ''' the unassigned-room choice is instead fixed at True in LoadReportData.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            MyBase.Form = New frmReportSetupCourses(Me)
            MyBase.Form.MdiParent = frmBase
            CType(MyBase.Form, frmReportSetupCourses).UseShowAllChanges = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowCourseDates = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowAllCourses = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowUDFs = False
            CType(MyBase.Form, frmReportSetupCourses).UseShowUnassignedRooms = False
            CType(MyBase.Form, frmReportSetupCourses).ShowOptions = False
            MyBase.Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Private Functions "

    Private Function LoadReportData(ByVal intFormatID As Int32) As DataView
        Try
            Dim dacService As New Common.DataAccessComponent
            Dim prmParameters As SqlClient.SqlParameterCollection = dacService.ParameterCollection
            Dim dvwList As New DataView
            Dim dtsData As DataSet
            Dim strSortFields As String = String.Empty
            Dim dvwMainData As DataView

            prmParameters.Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
            prmParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            prmParameters.Add("@DomainTermID", SqlDbType.Int).Value = CType(Form, frmReportSetupCourses).cboTerm.SelectedValue
            ' Scenario comes from the form's scenario combo box, which the final exam setup does
            ' not read.
            prmParameters.Add("@ScenarioID", SqlDbType.Int).Value = CType(Form, frmReportSetupCourses).cboScenario.SelectedValue
            prmParameters.Add("@ShowUnassignedRooms", SqlDbType.Bit).Value = True
            prmParameters.Add("@FormatID", SqlDbType.Int).Value = intFormatID

            ' These are DataView sort expressions. "UnitDescription, Instructor, Course" orders by
            ' unit, then by instructor within each unit, then by course. Each column must exist
            ' in table 0 or setting Sort throws.
            Select Case CType(intFormatID, ReportFormats)
                Case ReportFormats.ByCourse : strSortFields = "Course"
                Case ReportFormats.ByUnitByCourse : strSortFields = "UnitDescription, Course"
                Case ReportFormats.ByUnitByInstructor : strSortFields = "UnitDescription, Instructor, Course"
            End Select

            ' Disposal happens in Finally before the views are built; the views read only the
            ' returned DataSet.
            Try
                dtsData = dacService.RetrieveDataset("tellera_CAM_CoursePreferencesReport", prmParameters)
            Finally
                dacService.Dispose()
            End Try
            ' The procedure has to return at least two tables: table 0 holds the report rows and
            ' table 1 the preferences. With fewer, Tables(1) throws, the catch returns Nothing,
            ' and dvwPreferences keeps its earlier value.
            dvwMainData = New DataView(dtsData.Tables(0))
            dvwMainData.Sort = strSortFields
            dvwPreferences = New DataView(dtsData.Tables(1))

            dacService = Nothing
            prmParameters = Nothing

            Return dvwMainData
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

#End Region

End Class

''' <summary>
''' Represents one course type row. Description is filled only by Load, while EventTypeID can be
''' changed and is the only row value Save sends besides ID, user and ChangeCounter.
''' </summary>
Public Class CourseType
    Inherits TELLERAObject

#Region " Private Members "

    Private Structure stcCourseType
        Dim Description As String
        Dim EventTypeID As Int32
    End Structure

    Private stcCurrentCourseType As New stcCourseType
    ''' <summary>
    ''' Created at the start of Load and Save, then disposed and cleared at their end, so it is
    ''' Nothing between calls unless an exception escapes first.
    ''' </summary>
    Private dac As Common.DataAccessComponent

#End Region

#Region " Public Methods and Properties "

    Public Sub New()
        Me.New(0)
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return stcCurrentCourseType.Description
        End Get
    End Property

    Public Property EventTypeID() As Int32
        Get
            Return stcCurrentCourseType.EventTypeID
        End Get
        Set(ByVal Value As Int32)
            stcCurrentCourseType.EventTypeID = Value
        End Set
    End Property

    ''' <summary>
    ''' The base receives the object name and the edit procedure that Load and Save call through
    ''' MyBase.StoredProcedure.
    ''' </summary>
    Public Sub New(ByVal intDomainID As Int32)
        MyBase.New("CourseType", "tellera_CAM_CourseType_Edit")

    End Sub

    ''' <summary>
    ''' Calls the edit procedure with EditType.Load and the ID, then requests its schema with the
    ''' same parameters to fill Columns. If no row comes back, the ID and fields keep their earlier
    ''' values. Exceptions are not caught here and reach the caller.
    ''' </summary>
    Public Overrides Sub Load(ByVal intCampusCourseTypeID As Integer)
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim drdTemp As DataTableReader

        dac = New Common.DataAccessComponent
        prmParameters = dac.ParameterCollection

        prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        prmParameters.Add("@ID", SqlDbType.Int).Value = intCampusCourseTypeID

        ' This is a shared setting; it is set before both calls on the procedure and is not reset
        ' afterward.
        Common.DataAccessComponent.PersistConnection = True

        drdTemp = dac.ExecuteReader(MyBase.StoredProcedure, prmParameters)

        MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, prmParameters)

        If drdTemp.Read Then
            MyBase.ID = CType(drdTemp.Item("ID"), Integer)

            stcCurrentCourseType.Description = CType(drdTemp.Item("Description"), String)
            stcCurrentCourseType.EventTypeID = CType(drdTemp.Item("EventTypeID"), Integer)
            ' Dates are kept as text, formatted with the user's short date-time format.
            MyBase.DateAdded = Format(drdTemp.Item("DateAdded"), TELLERAUser.FormatDateTimeShort)
            MyBase.AddedBy = CType(drdTemp.Item("AddedBy"), String)
            MyBase.DateChanged = Format(drdTemp.Item("DateChanged"), TELLERAUser.FormatDateTimeShort)
            MyBase.ChangedBy = CType(drdTemp.Item("ChangedBy"), String)
            MyBase.ChangeCounter = CType(drdTemp.Item("ChangeCounter"), Integer)
        End If

        drdTemp.Close()

        dac.Dispose()
        dac = Nothing
        prmParameters = Nothing
    End Sub

    ''' <summary>
    ''' An ID of zero or below means Add; otherwise Edit, which sends ChangeCounter so the procedure
    ''' can report a conflicting change. intSuccess starts at 0, so a reader that returns no row
    ''' counts as failure.
    ''' </summary>
    Public Overloads Overrides Function Save() As Boolean
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim intEditType As Int32
        Dim drdTemp As DataTableReader
        Dim intSuccess As Int32

        dac = New Common.DataAccessComponent
        prmParameters = dac.ParameterCollection

        If Me.Validated Then
            If MyBase.ID <= 0 Then
                intEditType = EditType.Add
            Else
                intEditType = EditType.Edit
            End If

            prmParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
            prmParameters.Add("@ID", SqlDbType.Int).Value = MyBase.ID
            prmParameters.Add("@EventTypeID", SqlDbType.Int).Value = stcCurrentCourseType.EventTypeID
            prmParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            prmParameters.Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter

            drdTemp = dac.ExecuteReader(MyBase.StoredProcedure, prmParameters)

            If intEditType = EditType.Add Then
                If drdTemp.Read Then
                    MyBase.ID = CType(drdTemp.Item("NextCounter"), Integer)

                    drdTemp.Close()
                    ' CInt(True) is -1 in Visual Basic. A new ID of 17 therefore gives -1 and
                    ' passes the zero check, while an ID of 0 gives 0 and fails.
                    intSuccess = CInt(MyBase.ID > 0)
                End If
            Else
                If drdTemp.Read Then
                    ' In Edit mode the procedure returns a Success value, where 0 means the row
                    ' was not updated.
                    intSuccess = CType(drdTemp.Item("Success"), Integer)

                    drdTemp.Close()
                End If
            End If

            ' Marks the object invalid and throws, so the caller sees the concurrency message
            ' rather than a False return.
            If intSuccess = 0 Then
                MyBase.Invalid = True
                drdTemp.Close()
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. " & _
                    "Another user has made changes to this record.", Variables.TELLERAException)
            End If

            dac.Dispose()
            dac = Nothing
            prmParameters = Nothing

            Return True
        Else
            dac.Dispose()
            dac = Nothing
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletion is not supported: this returns False without calling the database.
    ''' </summary>
    Public Overrides Function Delete(ByVal intID As Integer) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The base result is not used, so this always returns True and Save never takes its False
    ''' branch.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        MyBase.Validated()

        Return True
    End Function

#End Region

End Class
