''' <summary>
''' Sets up the hourly classroom utilization report, offered in a Detail or a Chart format, and
''' turns the choices on its setup form into a built report. ShowForm must run first, because
''' GetReport, BuildReportComment and LoadReportData all cast the inherited Form to
''' frmReportSetupRoomUtilizationByHour and read its controls. GetReport creates an
''' rptRoomUtilizationByHour and sets its chart flag, comment and hour bounds. It then attaches the
''' DataView that LoadReportData gets from the tellera_CAM_ClassroomUtilizationByHour procedure. The
''' start, end and timeframe-start hours go both to the report and to the procedure, read from the
''' same time pickers.
''' </summary>
Public Class ClassRoomUtilizationByHour
    Inherits TELLERA.Campus.ReportSetupCampus

#Region "Public Enums"

    ''' <summary>
    ''' Values match the IDs given to AddFormat in SetFormats, so the selected FormatID can be cast
    ''' straight back to this enum.
    ''' </summary>
    Public Enum ReportFormats
        Detail = 1
        Chart = 2
    End Enum
#End Region

#Region "Constructor"

    Public Sub New()
        MyBase.New()

        Try
            With Me
                '// Set the Report Title
                .Title = "Hourly Classroom Utilization"

                '// Set Report Type Value
                .ReportType = Common.Constants.ReportType.[CampusClassroomUtilizationByHour]

                ' None of the six inherited Use flags apply to this report; all are set False
                ' before SetFormats and GetData run.
                .UseBuildings = False
                .UseCategories = False
                .UseEventTypes = False
                .UseGroupTypes = False
                .UseRoomTypes = False
                .UseStatuses = False

                '// Set default formats for this report
                SetFormats()

                '// Get any specific information for our setup form.
                .GetData()

            End With
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region "Protected Overrides"

    ''' <summary>
    ''' Builds a two-column Description/ID table, adds one row per format through AddFormat and
    ''' exposes it as the base Formats view; IDs 1 and 2 must stay aligned with ReportFormats.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dtbClass As DataTable

            dtbClass = New DataTable("Data")
            dtbClass.Columns.Add("Description", Type.GetType("System.String"))
            dtbClass.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dtbClass, "Detail", 1)
            AddFormat(dtbClass, "Chart", 2)

            MyBase.Formats = New DataView(dtbClass)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Public Overrides"

    ''' <summary>
    ''' Any failure is passed to ErrorHandler and the method returns Nothing; a FormatID outside
    ''' Detail and Chart also ends there, because rptReport stays Nothing and the first property
    ''' cast throws.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rptReport As DataDynamics.ActiveReports.ActiveReport = Nothing

            Select Case CType(FormatID, ReportFormats)
                ' Both formats use the same report class and differ only in the Chart flag:
                ' FormatID 2 builds rptRoomUtilizationByHour with Chart set True, while FormatID 1
                ' leaves Chart unset.
                Case ReportFormats.Detail, ClassRoomUtilizationByHour.ReportFormats.Chart
                    rptReport = New rptRoomUtilizationByHour
                    If FormatID = ClassRoomUtilizationByHour.ReportFormats.Chart Then
                        CType(rptReport, rptRoomUtilizationByHour).Chart = True
                    End If
            End Select

            CType(rptReport, rptRoomUtilizationByHour).ReportComment = BuildReportComment()

            'Start Time
            CType(rptReport, rptRoomUtilizationByHour).StartHour = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).timStart.TimeSelected.Hour

            'End Time
            CType(rptReport, rptRoomUtilizationByHour).EndHour = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).timEnd.TimeSelected.Hour


            'Timeframe Start Time
            CType(rptReport, rptRoomUtilizationByHour).TimeframeStartHour = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).timTimeframeStart.TimeSelected.Hour

            'Assign Report Data
            rptReport.DataSource = LoadReportData(FormatID)

            GetReport = rptReport

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds the report header text from the setup form: the checked weekdays as abbreviations in
    ''' Sunday-to-Saturday order, then the date range in the user's short date format, then the
    ''' user's own comment if one was entered.
    ''' </summary>
    Private Function BuildReportComment() As String

        'Add Recurrence Information
        Dim strRecurrence As String = String.Empty

        ' Each checked day adds its code in this fixed order; for example, Monday, Wednesday and
        ' Friday checked give "MWF", and Sunday and Saturday give "SuSa".
        If CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkSunday.Checked = True Then
            strRecurrence = "Su"
        End If

        If CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkMonday.Checked = True Then
            strRecurrence += "M"
        End If

        If CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkTuesday.Checked = True Then
            strRecurrence += "T"
        End If

        If CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkWednesday.Checked = True Then
            strRecurrence += "W"
        End If

        If CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkThursday.Checked = True Then
            strRecurrence += "Th"
        End If

        If CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkFriday.Checked = True Then
            strRecurrence += "F"
        End If
        If CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkSaturday.Checked = True Then
            strRecurrence += "Sa"
        End If

        ' The separator is added even when no day is checked, giving "Reporting Period: , "
        ' followed by the dates.
        strRecurrence += ", "

        ' Dates are compared as formatted strings, so a start and end on the same day but at
        ' different times print one date; otherwise the text reads "start thru end".
        If Format(Me.StartDate, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort) = Format(Me.EndDate, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort) Then
            BuildReportComment = "Reporting Period: " & strRecurrence & Format(StartDate, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort)
        Else
            BuildReportComment = "Reporting Period: " & strRecurrence & Format(StartDate, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort)
        End If

        ' A non-empty setup comment is appended after a blank line; an empty one adds nothing.
        If Len(CType(Form, Campus.frmReportSetupRoomUtilizationByHour).ReportComment) > 0 Then
            BuildReportComment += vbCrLf & vbCrLf & CType(Form, Campus.frmReportSetupRoomUtilizationByHour).ReportComment
        End If

    End Function

    ''' <summary>
    ''' Creates the setup form with a reference back to this object, places it in the given MDI
    ''' parent and shows it; the Form stored here is what the other methods cast and read.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try

            MyBase.Form = New Campus.frmReportSetupRoomUtilizationByHour(Me)
            MyBase.Form.MdiParent = frmBase
            CType(MyBase.Form, Campus.frmReportSetupRoomUtilizationByHour).Show()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Data"
    ''' <summary>
    ''' Sends every filter on the setup form to tellera_CAM_ClassroomUtilizationByHour and returns
    ''' the rows as a DataView; any failure goes to ErrorHandler and yields Nothing, which GetReport
    ''' then assigns as the data source.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Try
            Dim dacData As Common.DataAccessComponent
            Dim prmParams As SqlClient.SqlParameterCollection
            Dim strSort As String = String.Empty


            dacData = New Common.DataAccessComponent
            prmParams = dacData.ParameterCollection

            'Add Parameters 
            prmParams.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            prmParams.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            prmParams.Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
            prmParams.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            prmParams.Add("@DomainTermID", SqlDbType.Int).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).cboTerm.SelectedValue
            prmParams.Add("@ScenarioID", SqlDbType.Int).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).cboScenario.SelectedValue
            ' Each weekday checkbox becomes a Bit parameter, the same seven that
            ' BuildReportComment turns into day abbreviations.
            prmParams.Add("@Sunday", SqlDbType.Bit).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkSunday.Checked
            prmParams.Add("@Monday", SqlDbType.Bit).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkMonday.Checked

            prmParams.Add("@Tuesday", SqlDbType.Bit).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkTuesday.Checked
            prmParams.Add("@Wednesday", SqlDbType.Bit).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkWednesday.Checked
            prmParams.Add("@Thursday", SqlDbType.Bit).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkThursday.Checked
            prmParams.Add("@Friday", SqlDbType.Bit).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkFriday.Checked
            prmParams.Add("@Saturday", SqlDbType.Bit).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkSaturday.Checked

            'Start Time
            prmParams.Add("@StartSlot", SqlDbType.Int).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).timStart.TimeSelected.Hour

            'End Time
            prmParams.Add("@EndSlot", SqlDbType.Int).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).timEnd.TimeSelected.Hour

            'Timeframe Start Time
            prmParams.Add("@TimeframeStart", SqlDbType.Int).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).timTimeframeStart.TimeSelected.Hour

            'Include All Active Scenarios
            prmParams.Add("@IncludeAllActiveScenarios", SqlDbType.Bit).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkIncludeAllActiveScenarios.Checked

            ' @IncludeInactiveRooms is sent only when the data access component's PatchNumber is
            ' at or above this threshold; below it, the procedure is called without that
            ' parameter.
            If Common.DataAccessComponent.PatchNumber >= 201711210 Then
                prmParams.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = CType(Form, Campus.frmReportSetupRoomUtilizationByHour).chkIncludeInactiveRoomCourses.Checked
            End If

            ' Only Detail gets the sort "Building, Room"; Chart passes an empty sort string.
            Select Case CType(intFormatID, ReportFormats)
                Case ClassRoomUtilizationByHour.ReportFormats.Detail
                    strSort = "Building, Room"

            End Select

            LoadReportData = dacData.Retrieve("tellera_CAM_ClassroomUtilizationByHour", strSort, prmParams)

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
