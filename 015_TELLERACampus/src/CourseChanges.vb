' Builds the Course Changes campus report from a stored procedure, offering a single Standard
' layout. The constructor registers that format, and ShowForm opens the frmReportSetupCourses
' setup form, which must exist before GetReport runs because both GetReport and LoadReportData
' cast Form to that type. GetReport calls LoadReportData first, and only then copies form options
' onto a rptCourseChanges2 instance. LoadReportData sets the shared historyDateSince field and
' returns a sorted, filtered DataView.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants

Imports TELLERA.Reservations

Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.LocalData

Imports System.Data
Imports System.Data.SqlClient

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Public Class CourseChanges : Inherits ReportSetupCampus

    ''' <summary>
    ''' Set by LoadReportData to one minute after the term's last synchronization, or left at
    ''' Date.MinValue when all changes are requested or no date is found, then passed to the report
    ''' in GetReport.
    ''' </summary>
    Private historyDateSince As Date

#Region "Enumerated Types"

    ''' <summary>
    ''' Each value doubles as a FormatID, stored as the ID column of the Formats table.
    ''' </summary>
    Public Enum ReportFormats
        Standard = 1
    End Enum

#End Region
#Region " Public Function GetReport() As ActiveReport "

    ''' <summary>
    ''' Sets the title and report type, turns off filter groups this report ignores, and builds the
    ''' format list before calling the inherited GetData.
    ''' </summary>
    Public Sub New()
        Try
            Title = "Course Changes"
            ReportType = Common.Constants.ReportType.[CampusCourseChanges]

            ' Disable the Options we dont use
            UseBuildings = False
            UseCategories = False
            UseEventTypes = False
            UseGroupTypes = False
            UseRoomTypes = False
            UseStatuses = False

            SetFormats()
            GetData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rptCourseChanges As ActiveReport = Nothing
            '"Standard"
            Select Case CType(FormatID, ReportFormats)
                Case ReportFormats.Standard
                    rptCourseChanges = New rptCourseChanges2
                    ' This must run before the HistoryDateSince assignment below, because
                    ' LoadReportData is what sets historyDateSince.
                    rptCourseChanges.DataSource = LoadReportData(FormatID)
                    CType(rptCourseChanges, rptCourseChanges2).Term = CType(Form, frmReportSetupCourses).cboTerm.Text
                    CType(rptCourseChanges, rptCourseChanges2).ReportComment = Form.ReportComment
                    CType(rptCourseChanges, rptCourseChanges2).ShowRoomChanges = CType(Form, frmReportSetupCourses).chkShowRoomChanges.Checked
                    CType(rptCourseChanges, rptCourseChanges2).ShowUDFs = CType(Form, frmReportSetupCourses).chkShowUDFs.Checked
                    CType(rptCourseChanges, rptCourseChanges2).ShowLatestChangesOnly = CType(Form, frmReportSetupCourses).chkShowLatestChangesOnly.Checked
                    CType(rptCourseChanges, rptCourseChanges2).HideHistoryDetails = CType(Form, frmReportSetupCourses).chkHideHistoryDetails.Checked
                    CType(rptCourseChanges, rptCourseChanges2).ShowNotes = CType(Form, frmReportSetupCourses).chkShowNotes.Checked
                    CType(rptCourseChanges, rptCourseChanges2).HistoryDateSince = historyDateSince
                    ' Starts each course group on a new page, which depends on the report having a
                    ' section named CourseIDHeader.
                    If CType(Form, frmReportSetupCourses).chkUsePageBreaks.Checked Then
                        CType(rptCourseChanges.Sections("CourseIDHeader"), GroupHeader).NewPage = DataDynamics.ActiveReports.NewPage.Before
                    End If
            End Select

            Return rptCourseChanges
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try

    End Function
    Protected Overrides Sub SetFormats()
        Try
            ' The Description/ID table feeds the format choices, and AddFormat puts the single
            ' Standard row into it.
            Dim dt As New DataTable("Data")
            dt.Columns.Add("Description", Type.GetType("System.String"))
            dt.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dt, "Standard", CType(ReportFormats.Standard, Integer))

            Me.Formats = New DataView(dt)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try

            ' The Use flags are set before Show and turn off campus buildings, room types, course
            ' dates and unassigned rooms while enabling the change, course, UDF, note and
            ' page-break options.
            Form = New frmReportSetupCourses(Me)
            Form.MdiParent = frmBase
            CType(Form, frmReportSetupCourses).UseCampusBuildings = False
            CType(Form, frmReportSetupCourses).UseCampusRoomTypes = False
            CType(Form, frmReportSetupCourses).UseShowAllChanges = True
            CType(Form, frmReportSetupCourses).UseShowCourseDates = False
            CType(Form, frmReportSetupCourses).UseShowAllCourses = True
            CType(Form, frmReportSetupCourses).UseShowUDFs = True
            CType(Form, frmReportSetupCourses).UseShowNotes = True
            CType(Form, frmReportSetupCourses).UseShowUnassignedRooms = False
            CType(Form, frmReportSetupCourses).UsePageBreaks = True
            Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView

        Dim conn As DataAccessComponent = Nothing
        Dim dtrHistory As DataTableReader = Nothing
        Try
            conn = New DataAccessComponent
            Dim parameters As SqlParameterCollection = conn.ParameterCollection
            Dim dvReport As New DataView
            Dim strSort As String = String.Empty
            Dim strFilter As String = String.Empty
            ' True only when the Show Changes combo holds AllChanges, which also skips the
            ' sync-date lookup below.
            Dim bolShowAllChanges As Boolean = (CType(Form, frmReportSetupCourses).cboShowChanges.SelectedValue = ShowChangesMode.AllChanges)
            Dim intDomainTermID As Int32 = CType(CType(Form, frmReportSetupCourses).cboTerm.SelectedValue, Integer)

            ' Reset on every load so a cutoff from an earlier run cannot carry over into a run
            ' that shows all changes.
            historyDateSince = Date.MinValue
            If Not bolShowAllChanges Then
                ' Reads the term's last synchronization time; if the value converts to Nothing,
                ' CDate gives Date.MinValue, so the run behaves as if there were no cutoff.
                dtrHistory = conn.ExecuteReader("SELECT DateLastSynchronized FROM dbo.tblCampusDomainTerm WHERE ID = " & intDomainTermID)
                If dtrHistory.Read Then
                    historyDateSince = CDate(Nz(dtrHistory("DateLastSynchronized"), Nothing))
                End If
                dtrHistory.Close()
                dtrHistory = Nothing
            End If
            ' MinValue is left as is so it still means no cutoff; a real date moves forward, e.g.
            ' 10:15:30 becomes 10:16:30.
            If historyDateSince <> Date.MinValue Then
                historyDateSince = historyDateSince.AddMinutes(1)
            End If

            parameters.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            parameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            parameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
            parameters.Add("@ShowAllChanges", SqlDbType.Bit).Value = bolShowAllChanges
            parameters.Add("@ShowAllCourses", SqlDbType.Bit).Value = CType(Form, frmReportSetupCourses).chkShowAllCourses.Checked
            parameters.Add("@ScenarioID", SqlDbType.Int).Value = CType(Form, frmReportSetupCourses).cboScenario.SelectedValue
            ' Always sent as True, independent of the form, whose unassigned-rooms option is
            ' disabled in ShowForm.
            parameters.Add("@ShowUnassignedRooms", SqlDbType.Bit).Value = True
            parameters.Add("@ShowRoomChanges", SqlDbType.Bit).Value = CType(Form, frmReportSetupCourses).chkShowRoomChanges.Checked

            Select Case CType(intFormatID, ReportFormats)
                Case ReportFormats.Standard
                    ' Orders rows by course and then by course-dates ID, which Retrieve applies as
                    ' the sort.
                    strSort = "Course, CourseDatesID"
            End Select

            ' Generate the Filter if necessary
            If CType(Form, frmReportSetupCourses).cboShowChanges.SelectedValue = Common.Constants.ShowChangesMode.ShowLastSync Then
                ' A row filter is built only in ShowLastSync mode. With all states chosen and Show
                ' All Courses unchecked, a row is kept if either its course state or its
                ' course-dates state is non-empty. With Show All Courses checked, there is no
                ' filter.
                If CType(Form, frmReportSetupCourses).rdoShowAllStates.Checked Then
                    If CType(Form, frmReportSetupCourses).chkShowAllCourses.Checked = False Then
                        strFilter = "(CourseState Is Not Null AND CourseState <> '') OR (CourseDatesState Is Not Null AND CourseDatesState <> '')"
                    End If
                Else
                    ' Each checked state adds a clause joined by OR; e.g. only Edited checked
                    ' gives "(CourseState = 'Course Edited')", and none checked leaves the filter
                    ' empty.
                    If CType(Form, frmReportSetupCourses).rdoShowNewState.Checked Then
                        strFilter = "(CourseState = 'New Course')"
                    End If
                    If CType(Form, frmReportSetupCourses).rdoShowEditedState.Checked Then
                        If strFilter = String.Empty Then
                            strFilter = "(CourseState = 'Course Edited')"
                        Else
                            strFilter &= " OR (CourseState = 'Course Edited')"
                        End If
                    End If
                    If CType(Form, frmReportSetupCourses).rdoShowCancelledState.Checked Then
                        If strFilter = String.Empty Then
                            strFilter = "(CourseState = 'Course Cancelled')"
                        Else
                            strFilter &= " OR (CourseState = 'Course Cancelled')"
                        End If
                    End If
                End If
            End If

            ' Runs the procedure with the parameters above and applies the sort and filter strings
            ' to the returned view.
            dvReport = conn.Retrieve("tellera_CAM_CourseChangesReport2", strSort, strFilter, parameters)

            ' Disposing here and clearing conn means the Finally block does not dispose the
            ' component a second time.
            conn.Dispose()
            conn = Nothing
            parameters = Nothing

            Return dvReport
        Catch ex As Exception
            ErrorHandler(ex)
            ' On any error the caller receives Nothing, which GetReport assigns as the report's
            ' DataSource.
            Return Nothing
        Finally
            ' Closes the reader if the sync-date read failed before its normal Close.
            If dtrHistory IsNot Nothing Then dtrHistory.Close()
            If conn IsNot Nothing Then conn.Dispose()
        End Try

    End Function

End Class
