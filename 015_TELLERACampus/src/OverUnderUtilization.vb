' Builds a campus report of course utilization for one term and scenario by calling a stored
' procedure and splitting its rows into up to three sections: over-utilized, under-utilized and
' within-capacity. The constructor turns off the building, category, event-type, room-type and
' status filters, builds the format list and calls GetData. ShowForm creates the
' frmReportSetupCourses form. GetReport and LoadReportData later cast Form to that type to read
' its term, scenario and show-all-courses controls. GetReport returns the first non-empty section
' as the main report and adds any later sections to MergeReports. Any exception goes to
' Functions.ErrorHandler, and functions then return Nothing.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Export.Pdf
Imports TELLERA.Common.Constants

Public Class OverUnderUtilization
    Inherits ReportSetupCampus

    ''' <summary>
    ''' Each value must match an ID added to Formats in SetFormats, because FormatID is cast to this
    ''' enum to choose the layout and the sort order.
    ''' </summary>
    Public Enum ReportFormats
        Standard = 1
    End Enum

#Region "Constructors"
    Public Sub New()
        Try
            Me.Title = "Over/Under Utilization Report"
            MyBase.ReportType = Common.Constants.ReportType.[CampusOverUnderUtilization]
            MyBase.UseBuildings = False
            MyBase.UseCategories = False
            MyBase.UseEventTypes = False
            MyBase.UseRoomTypes = False
            MyBase.UseStatuses = False

            'Set Formats
            SetFormats()

            ' GetData runs after SetFormats, so Formats is already filled when it is called.
            GetData()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region


#Region "Public Members"

    ''' <summary>
    ''' Get the report for printing
    ''' </summary>
    ''' <returns>ActiveReport</returns>
    Public Overrides Function GetReport() As ActiveReport
        Try
            Dim objReport As ActiveReport = Nothing
            Dim dvwData As DataView

            'Load the data for the report
            dvwData = LoadReportData(FormatID)

            'Load the report
            Select Case CType(FormatID, ReportFormats)
                ' Each row falls into one section by two flags. Under = 0 with WithinCapacity = 0
                ' is over-utilized. Under <> 0 with WithinCapacity = 0 is under-utilized.
                ' WithinCapacity <> 0 is within capacity. Whichever section first has rows becomes
                ' objReport.
                Case ReportFormats.Standard
                    'Default view - sections separated by category

                    ' First, look for records that are not under-utilized and not within capacity
                    dvwData.RowFilter = "Under = 0 AND WithinCapacity = 0"

                    ' When over-utilized rows exist they form the main report, and the other two
                    ' sections are merged after it, under first and then within capacity.
                    If dvwData.Count > 0 Then

                        'Default is Over Utilized which is Group Utilization >= 100%.
                        objReport = New rptOverUnderUtilization
                        CType(objReport, rptOverUnderUtilization).Term = CType(Form, frmReportSetupCourses).cboTerm.Text
                        CType(objReport, rptOverUnderUtilization).ReportComment = Form.ReportComment
                        objReport.DataSource = dvwData

                        ' Next Look for records that are underbooked (group utilization < 75%)

                        dvwData.RowFilter = "Under <> 0 AND WithinCapacity = 0"

                        If dvwData.Count > 0 Then
                            Dim objReportUnder As New rptOverUnderUtilization
                            ' The Under section is added only when under-utilized rows exist.
                            objReportUnder.Mode = rptOverUnderUtilization.ReportMode.Under
                            objReportUnder.Term = CType(Form, frmReportSetupCourses).cboTerm.Text
                            objReportUnder.ReportComment = Form.ReportComment
                            objReportUnder.DataSource = dvwData
                            ' Sections added here come after the main report, in the order they
                            ' are added.
                            MyBase.MergeReports.Add(objReportUnder)
                        End If

                        ' Next Look for records that are within capacity (group utilization > 75% and < 100%)
                        dvwData.RowFilter = "WithinCapacity <> 0"

                        If dvwData.Count > 0 Then
                            Dim objReportWC As New rptOverUnderUtilization
                            objReportWC.Mode = rptOverUnderUtilization.ReportMode.WithinCapacity
                            objReportWC.Term = CType(Form, frmReportSetupCourses).cboTerm.Text
                            objReportWC.ReportComment = Form.ReportComment
                            objReportWC.DataSource = dvwData
                            MyBase.MergeReports.Add(objReportWC)
                        End If

                    Else
                        ' Look for records that are not Within Capacity
                        dvwData.RowFilter = "WithinCapacity = 0"

                        ' This branch runs only when no over-utilized rows exist. So this filter
                        ' matches exactly the under-utilized rows. For example, with 3 under rows
                        ' and 2 within-capacity rows, the count is 3 and the under section becomes
                        ' the main report.
                        If dvwData.Count > 0 Then

                            objReport = New rptOverUnderUtilization
                            CType(objReport, rptOverUnderUtilization).Mode = rptOverUnderUtilization.ReportMode.Under
                            CType(objReport, rptOverUnderUtilization).Term = CType(Form, frmReportSetupCourses).cboTerm.Text
                            CType(objReport, rptOverUnderUtilization).ReportComment = Form.ReportComment
                            objReport.DataSource = dvwData

                            dvwData.RowFilter = "WithinCapacity <> 0"
                            If dvwData.Count > 0 Then
                                Dim objReportWC As New rptOverUnderUtilization
                                objReportWC.Mode = rptOverUnderUtilization.ReportMode.WithinCapacity
                                objReportWC.Term = CType(Form, frmReportSetupCourses).cboTerm.Text
                                objReportWC.ReportComment = Form.ReportComment
                                objReportWC.DataSource = dvwData
                                MyBase.MergeReports.Add(objReportWC)
                            End If
                        Else ' All the courses are within capacity.  Display only these.
                            ' The count was zero, so every row has WithinCapacity <> 0, and the
                            ' within-capacity section is the only report built.
                            objReport = New rptOverUnderUtilization
                            CType(objReport, rptOverUnderUtilization).Mode = rptOverUnderUtilization.ReportMode.WithinCapacity
                            CType(objReport, rptOverUnderUtilization).Term = CType(Form, frmReportSetupCourses).cboTerm.Text
                            CType(objReport, rptOverUnderUtilization).ReportComment = Form.ReportComment
                            objReport.DataSource = dvwData

                        End If
                    End If

                    dvwData.RowFilter = String.Empty
            End Select

            ' Nothing is returned when FormatID is not Standard, or when LoadReportData returned
            ' Nothing and setting RowFilter raised an exception.
            Return objReport
        Catch ex As Exception
            Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

#End Region

#Region "Protected Methods"
    ''' <summary>
    ''' Formats holds one row, with Description "Standard" and ID 1, which matches
    ''' ReportFormats.Standard.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dtb As New DataTable("Data")

            dtb.Columns.Add("Description", Type.GetType("System.String"))
            dtb.Columns.Add("ID", Type.GetType("System.Int32"))

            'Add the formats
            AddFormat(dtb, "Standard", 1)

            'Set the dataview
            MyBase.Formats = New DataView(dtb)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Public Methods"
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try

            ' The form gets this setup object. Of the options set here, only show all courses is
            ' turned on, and its checkbox feeds the @ShowAllCourses parameter in LoadReportData.
            Form = New frmReportSetupCourses(Me)
            Form.MdiParent = frmBase
            CType(Form, frmReportSetupCourses).UseShowCourseDates = False
            CType(Form, frmReportSetupCourses).UseShowAllChanges = False
            CType(Form, frmReportSetupCourses).UseShowAllCourses = True
            CType(Form, frmReportSetupCourses).UseShowUDFs = False
            CType(Form, frmReportSetupCourses).UseShowUnassignedRooms = False


            ' GetReport and LoadReportData read this form's controls, so they depend on ShowForm
            ' having created it first.
            Form.Show()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Private Members"
    ''' <summary>
    ''' Fills the parameter collection from the setup ID, the current user and the form's term,
    ''' scenario and show-all-courses controls. It then calls Retrieve with the stored procedure
    ''' name and a sort string chosen from the format, and returns the resulting view.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Try
            Dim objData As New DataAccessComponent
            Dim prmParameterCollection As SqlClient.SqlParameterCollection
            Dim strSort As String = String.Empty

            prmParameterCollection = objData.ParameterCollection()

            'Add the parameters
            prmParameterCollection.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            prmParameterCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            prmParameterCollection.Add("@DomainTermID", SqlDbType.Int).Value = CType(Form, frmReportSetupCourses).cboTerm.SelectedValue
            prmParameterCollection.Add("@ShowAllCourses", SqlDbType.Bit).Value = CType(Form, frmReportSetupCourses).chkShowAllCourses.Checked
            prmParameterCollection.Add("@ScenarioID", SqlDbType.Int).Value = CType(Form, frmReportSetupCourses).cboScenario.SelectedValue
            ' This value is always True, because ShowForm hides the unassigned-rooms choice.
            prmParameterCollection.Add("@ShowUnassignedRooms", SqlDbType.Bit).Value = True

            Select Case CType(intFormatID, ReportFormats)
                Case ReportFormats.Standard
                    ' Rows are sorted by Under and then by Course, so each filtered section in
                    ' GetReport lists its courses in Course order.
                    strSort = "Under, Course"
                ' For any other format the sort string stays empty when it is passed to Retrieve.
                Case Else
                    'Do nothing
            End Select

            Dim dvwData As DataView = Nothing
            ' The inner Finally disposes the data component even when Retrieve throws. The
            ' exception then reaches the outer Catch, which reports it and returns Nothing.
            Try
                dvwData = objData.Retrieve("tellera_CAM_OverUnderUtilizationReport", strSort, prmParameterCollection)
            Finally
                'Cleanup
                objData.Dispose()
                objData = Nothing
                prmParameterCollection = Nothing
            End Try

            Return dvwData
        Catch ex As Exception
            Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

#End Region

End Class
