' Builds the campus final exam schedule report in five layouts: course, instructor, academic unit,
' building and room. The constructor sets the title and report type, switches off the inherited
' building, category, event type, group type, room type and status selections, registers the
' formats and calls GetData. ShowForm must run before GetReport, because GetReport and
' LoadReportData cast the shared Form field to frmReportSetupCourses and read its term box and
' radio buttons. GetReport picks the report class from FormatID and binds it to rows from
' LoadReportData. That method runs a stored procedure, sorts the rows by format and filters them
' by the chosen final exam option.
Option Explicit On
Option Strict On

Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess

Imports TELLERA.Campus.Forms
Imports TELLERA.Outlook
Imports TELLERA.Reservations
Imports TELLERA.Common.BaseObjects

Imports DataDynamics.ActiveReports
Imports System.Data.SqlClient
Imports DataDynamics.ActiveReports.Document

Public Class FinalExamSchedule
    Inherits ReportSetupCampus
    ''' <summary>
    ''' Only ByCourse has an explicit value, so the rest count up from it: ByInstructor 2, ByUnit 3,
    ''' ByBuilding 4, ByRoom 5. These must stay equal to the IDs passed to AddFormat in SetFormats.
    ''' </summary>
    Enum ReportFormats
        ByCourse = 1
        ByInstructor
        ByUnit
        ByBuilding
        ByRoom
    End Enum

    Public Sub New()
        Try
            Title = "Final Exam Schedule"
            ReportType = ReportType.[CampusFinalExamSchedule]
            UseBuildings = False
            UseCategories = False
            UseEventTypes = False
            UseGroupTypes = False
            UseRoomTypes = False
            UseStatuses = False

            ' The format list is built before GetData is called.
            SetFormats()

            GetData()
        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Function GetReport() As ActiveReport
        Try
            Dim rpt As ActiveReport
            Dim rptInstance As ActiveReport = Nothing

            ' Each branch gives the report the term's display text from the combo box and the
            ' form's comment. If FormatID is outside 1 to 5, rptInstance stays Nothing, so the
            ' DataSource line throws, the handler runs and Nothing is returned.
            Select Case CType(FormatID, ReportFormats)
                Case ReportFormats.ByCourse
                    rptInstance = New rptFinalExam
                    DirectCast(rptInstance, rptFinalExam).Term = CType(DirectCast(Form, frmReportSetupCourses).cboTerm, ComboBox).Text
                    DirectCast(rptInstance, rptFinalExam).ReportComment = Form.ReportComment
                Case ReportFormats.ByInstructor
                    rptInstance = New rptFinalExamByInstructor
                    DirectCast(rptInstance, rptFinalExamByInstructor).Term = CType(DirectCast(Form, frmReportSetupCourses).cboTerm, ComboBox).Text
                    DirectCast(rptInstance, rptFinalExamByInstructor).ReportComment = Form.ReportComment
                Case ReportFormats.ByUnit
                    rptInstance = New rptFinalExamByUnit
                    DirectCast(rptInstance, rptFinalExamByUnit).Term = CType(DirectCast(Form, frmReportSetupCourses).cboTerm, ComboBox).Text
                    DirectCast(rptInstance, rptFinalExamByUnit).ReportComment = Form.ReportComment
                Case ReportFormats.ByBuilding
                    rptInstance = New rptFinalExamByBuilding
                    DirectCast(rptInstance, rptFinalExamByBuilding).Term = CType(DirectCast(Form, frmReportSetupCourses).cboTerm, ComboBox).Text
                    DirectCast(rptInstance, rptFinalExamByBuilding).ReportComment = Form.ReportComment
                Case ReportFormats.ByRoom
                    rptInstance = New rptFinalExamByRoom
                    DirectCast(rptInstance, rptFinalExamByRoom).Term = CType(DirectCast(Form, frmReportSetupCourses).cboTerm, ComboBox).Text
                    DirectCast(rptInstance, rptFinalExamByRoom).ReportComment = Form.ReportComment
            End Select

            ' The same FormatID chooses the sort order inside LoadReportData, so the layout and
            ' the row order always match.
            rptInstance.DataSource = LoadReportData(FormatID)

            rpt = rptInstance

            Return rpt
        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    Protected Overrides Sub SetFormats()
        Try
            ' The ID column is Int32 so its values compare directly with the ReportFormats values.
            Dim dtFormats As New DataTable("Data")
            dtFormats.Columns.Add("Description", Type.GetType("System.String"))
            dtFormats.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dtFormats, "By Course", 1)
            AddFormat(dtFormats, "By Instructor", 2)
            ' The last three labels use configured singular titles. For example, if
            ' RoomTitleSingular is "Room", format 5 reads "By Room".
            AddFormat(dtFormats, "By " & TELLERASettings.AcademicUnitTitleSingular, 3)
            AddFormat(dtFormats, "By " & TELLERASettings.BuildingTitleSingular, 4)
            AddFormat(dtFormats, "By " & TELLERASettings.RoomTitleSingular, 5)

            Formats = New DataView(dtFormats)
        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try
            ' The form receives Me, and it is stored in Form, which later calls read through
            ' casts.
            Form = New frmReportSetupCourses(Me)
            Form.MdiParent = frmBase
            DirectCast(Form, frmReportSetupCourses).UseShowAllChanges = False
            DirectCast(Form, frmReportSetupCourses).UseShowCourseDates = False
            DirectCast(Form, frmReportSetupCourses).UseShowAllCourses = False
            DirectCast(Form, frmReportSetupCourses).UseScenario = False
            DirectCast(Form, frmReportSetupCourses).UseShowUnassignedRooms = False

            DirectCast(Form, frmReportSetupCourses).UseShowUDFs = False
            ' Only the different-rooms and final exam option groups are turned on. LoadReportData
            ' reads the rdoFE radio buttons for its filter.
            DirectCast(Form, frmReportSetupCourses).UseShowFEDifferentRooms = True
            DirectCast(Form, frmReportSetupCourses).UseShowFinalExamOptions = True
            Form.Show()
        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Try
            Dim objDataAccess As New DataAccessComponent
            Dim prmCollection As SqlParameterCollection
            Dim strSortExp As String = String.Empty

            ' Parameters go into the component's own collection, which Retrieve receives along
            ' with the procedure name.
            prmCollection = objDataAccess.ParameterCollection
            prmCollection.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            prmCollection.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            ' The term is sent by its SelectedValue, while GetReport shows the combo box's Text.
            prmCollection.Add("@DomainTermID", SqlDbType.Int).Value = DirectCast(Form, frmReportSetupCourses).cboTerm.SelectedValue
            prmCollection.Add("@AssignedOnly", SqlDbType.Bit).Value = DirectCast(Form, frmReportSetupCourses).rdoFEAll.Checked
            prmCollection.Add("@Orphaned", SqlDbType.Bit).Value = DirectCast(Form, frmReportSetupCourses).rdoFEOrphaned.Checked
            prmCollection.Add("@FormatID", SqlDbType.Int).Value = intFormatID

            ' The format's grouping key sorts first, then Date and TimeEventStart. Course breaks
            ' ties in every format but ByCourse, where it already leads. For example, ByRoom
            ' orders two exams in one room by date, then start time, then course.
            Select Case CType(intFormatID, ReportFormats)
                Case ReportFormats.ByCourse
                    strSortExp = "Course, Date, TimeEventStart"
                Case ReportFormats.ByInstructor
                    strSortExp = "Instructor, Date, TimeEventStart, Course"
                Case ReportFormats.ByUnit
                    strSortExp = "Unit, Date, TimeEventStart, Course"
                Case ReportFormats.ByBuilding
                    strSortExp = "Building, Date, TimeEventStart, Course"
                Case ReportFormats.ByRoom
                    strSortExp = "Room, Date, TimeEventStart, Course"
            End Select

            Dim dvData As DataView = objDataAccess.Retrieve("tellera_CAM_FinalExamSchedule", strSortExp, prmCollection)
            Dim strRowFilter As String = String.Empty

            ' The different-rooms option is checked first. If neither option is chosen, the filter
            ' stays empty and every returned row is kept. The tests use <> 0, so any nonzero flag
            ' passes.
            If DirectCast(Form, frmReportSetupCourses).rdoFEDifferentRooms.Checked Then
                strRowFilter = "DifferentRoom <> 0"
            ElseIf DirectCast(Form, frmReportSetupCourses).rdoFEUnassigned.Checked Then
                strRowFilter = "Unassigned <> 0"
            End If

            If DirectCast(Form, frmReportSetupCourses).rdoFEUnassigned.Checked Then
                If strRowFilter <> String.Empty Then
                    strRowFilter &= (" AND Unassigned <> 0")
                End If
            End If

            ' The filter is applied to the view in memory after retrieval, not sent to the stored
            ' procedure.
            dvData.RowFilter = strRowFilter

            ' The data component is disposed and the references are cleared before the filtered
            ' view is returned.
            objDataAccess.Dispose()
            objDataAccess = Nothing
            prmCollection = Nothing

            Return dvData
        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function
End Class
