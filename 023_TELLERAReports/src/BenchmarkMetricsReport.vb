' Builds the benchmark metrics report from a single call to tellera_RPT_BenchmarkMetricsReport,
' which returns ten result sets. Each result set is wrapped in its own sorted DataView and handed
' to the report object. The setup form supplies the date range, the days open per week and the
' hours open per day. When no form exists, saved settings named DaysOpenPerWeek and
' HoursOpenPerDay are used instead, defaulting to 0. LoadReportData fills the views and the
' TotalDaysOpen and HoursOpenPerDay properties as side effects, so GetReport calls it before
' copying them to the report and before building the header comment.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class BenchmarkMetricsReport
    Inherits Common.BaseObjects.ReportSetup
    ''' <summary>
    ''' Views over the ten result sets, filled by LoadReportData; each stays Nothing until that
    ''' method has run.
    ''' </summary>
    Private dvwFacilitiesData As DataView
    Private dvwRoomTypesData As DataView
    Private dvwRoomSizeData As DataView
    Private dvwGeneralData As DataView
    Private dvwReservationsTELLERASourceData As DataView
    Private dvwReservationsWebTemplateData As DataView
    Private dvwReservationsSourceData As DataView
    Private dvwBookingsEventTypeData As DataView
    Private dvwBookingsStatusData As DataView
    Private dvwCategoriesData As DataView

    Public Enum BenchmarkMetricsFormat
        Standard = 1
    End Enum
    ''' <summary>
    ''' Estimated open days in the range, set by LoadReportData from the day span and the
    ''' days-open-per-week figure; it keeps the fraction left by the division.
    ''' </summary>
    Public Property TotalDaysOpen As Decimal
    ''' <summary>
    ''' Hours-per-day figure as last loaded; BuildReportComment reads it, so it is only current
    ''' after LoadReportData.
    ''' </summary>
    Public Property HoursOpenPerDay As Integer

    ''' <summary>
    ''' The setup ID and connection are stored before SetFormats and GetData run, so both are in
    ''' place for the rest of the setup; an exception goes to ErrorHandler and skips the remaining
    ''' steps.
    ''' </summary>
    Public Sub New(Optional reportSetupID As Integer = 0, Optional connection As SqlClient.SqlConnection = Nothing)
        Try
            Me.ReportSetupID = reportSetupID
            Me.TempConnection = connection

            SetFormats()

            ReportType = Common.Constants.ReportType.BenchmarkMetricsReport
            Title = "Benchmark Metrics Report"
            AllowNoData = True
            GetData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Function BuildReportComment() As String

        Dim strComment As String
        Dim intNumDaysOpenPerWeek As Integer

        ' Comparing the formatted short dates ignores the time part, so a range within one
        ' calendar day prints a single date instead of "X thru X".
        If Format(StartDate, Variables.TELLERAUser.FormatDateShort) = Format(EndDate, Variables.TELLERAUser.FormatDateShort) Then
            strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort)
        Else
            strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, Variables.TELLERAUser.FormatDateShort)
        End If

        'this gets called before frmReportSetupBenchmark has been instantiated (before Form is set) so we need to do this back old school
        If Me.Form IsNot Nothing Then
            intNumDaysOpenPerWeek = CType(Form, frmReportSetupBenchmark).numDaysOpenPerWeek.Value
        Else
            intNumDaysOpenPerWeek = Me.GetSetting("DaysOpenPerWeek", 0)
        End If

        ' HoursOpenPerDay comes from the property set in LoadReportData rather than from the form,
        ' so this comment must be built after the data load, as GetReport does.
        strComment &= " (open " & intNumDaysOpenPerWeek & " days per week, " & Me.HoursOpenPerDay & " hours per day)"

        Return strComment

    End Function

    ''' <summary>
    ''' Only the Standard format produces a report; any other FormatID falls through the Select and
    ''' Nothing is returned.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

        Try

            Dim rptResult As DataDynamics.ActiveReports.ActiveReport = Nothing

            Select Case CType(FormatID, BenchmarkMetricsFormat)

                Case BenchmarkMetricsFormat.Standard
                    rptResult = New rptBenchmarkMetricsReport()
                    ' The returned DataSet is not used here; the call fills the view fields and
                    ' the two open-time properties that the assignments below copy, so it must
                    ' come first.
                    LoadReportData(FormatID)

                    CType(rptResult, rptBenchmarkMetricsReport).TotalDaysOpen = Me.TotalDaysOpen
                    CType(rptResult, rptBenchmarkMetricsReport).HoursOpenPerDay = Me.HoursOpenPerDay
                    CType(rptResult, rptBenchmarkMetricsReport).FacilitiesData = Me.dvwFacilitiesData
                    CType(rptResult, rptBenchmarkMetricsReport).RoomTypesData = Me.dvwRoomTypesData
                    CType(rptResult, rptBenchmarkMetricsReport).RoomSizeData = Me.dvwRoomSizeData
                    CType(rptResult, rptBenchmarkMetricsReport).GeneralData = Me.dvwGeneralData
                    CType(rptResult, rptBenchmarkMetricsReport).ReservationsTELLERASourceData = Me.dvwReservationsTELLERASourceData
                    CType(rptResult, rptBenchmarkMetricsReport).ReservationsWebTemplateData = Me.dvwReservationsWebTemplateData
                    CType(rptResult, rptBenchmarkMetricsReport).ReservationsSourceData = Me.dvwReservationsSourceData
                    CType(rptResult, rptBenchmarkMetricsReport).BookingsEventTypeData = Me.dvwBookingsEventTypeData
                    CType(rptResult, rptBenchmarkMetricsReport).BookingsStatusData = Me.dvwBookingsStatusData
                    CType(rptResult, rptBenchmarkMetricsReport).CategoriesData = Me.dvwCategoriesData
                    CType(rptResult, rptBenchmarkMetricsReport).ReportComment = BuildReportComment()

            End Select

            Return rptResult

        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds the Description/ID table of selectable formats, here a single Standard row with ID 1.
    ''' </summary>
    Protected Overrides Sub SetFormats()

        Try

            Dim dtbFormats As DataTable

            dtbFormats = New DataTable("Data")
            dtbFormats.Columns.Add("Description", Type.GetType("System.String"))
            dtbFormats.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dtbFormats, "Standard", BenchmarkMetricsFormat.Standard)

            Formats = New DataView(dtbFormats)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Sub ShowForm(frmBase As Form)

        Try

            Form = New frmReportSetupBenchmark(Me)
            Form.MdiParent = frmBase
            Dim frmSetup As frmReportSetupBenchmark = Form
            ' The defaults cover the whole previous calendar year: if GetTodayOffSet returns a day
            ' in year Y, StartDate becomes 1 January of Y-1 and EndDate 31 December of Y-1.
            Dim dtmYearStart As Date = GetTodayOffSet()
            dtmYearStart = DateSerial(dtmYearStart.Year, 1, 1)

            frmSetup.StartDate = dtmYearStart.AddYears(-1)
            dtmYearStart = GetTodayOffSet()
            dtmYearStart = DateSerial(dtmYearStart.Year, 12, 31)
            frmSetup.EndDate = dtmYearStart.AddYears(-1)
            ' BuildReportComment in this class never appends a user-entered comment, consistent
            ' with UseReportComment being off here.
            frmSetup.UseIncludeAllData = False
            frmSetup.UseReportComment = False
            frmSetup.ShowSpecificTimes = False
            Form.Show()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the date range and open-time parameters, picks a connection, runs the procedure once
    ''' and wraps its result sets in the view fields; intFormatID is not read. The DataSet is also
    ''' returned so ExportData can serialise it.
    ''' </summary>
    Private Function LoadReportData(intFormatID As Integer) As DataSet

        Dim objDataAccess As New DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection = objDataAccess.ParameterCollection
        Dim dsData As DataSet
        Dim intDaysOpen As Integer
        Dim intHoursOpen As Integer

        prmParams.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate

        prmParams.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate

        ' The form's spinners take priority over saved settings; with neither present, both
        ' figures are 0, giving TotalDaysOpen 0.
        If Me.Form IsNot Nothing Then
            intDaysOpen = CType(Form, frmReportSetupBenchmark).numDaysOpenPerWeek.Value
            intHoursOpen = CType(Form, frmReportSetupBenchmark).numHoursOpenPerDay.Value
        Else
            intDaysOpen = Me.GetSetting("DaysOpenPerWeek", 0)
            intHoursOpen = Me.GetSetting("HoursOpenPerDay", 0)
        End If


        prmParams.Add("@DaysOpenPerWeek", SqlDbType.Int).Value = intDaysOpen
        prmParams.Add("@HoursOpenPerDay", SqlDbType.Int).Value = intHoursOpen

        ' DateDiff counts day boundaries, so the end day itself is not included, and "/" is
        ' floating division. Example: 364 day boundaries with 5 days open gives 364 / 7 * 5 = 260;
        ' a 10-day span with 5 days open gives about 7.14.
        Me.TotalDaysOpen = DateDiff(DateInterval.Day, StartDate, EndDate) / 7 * intDaysOpen
        Me.HoursOpenPerDay = intHoursOpen

        ' A passed-in connection skips SetReportingDatabase and takes precedence over a
        ' reporting connection that is already set.
        If TempConnection Is Nothing Then
            SetReportingDatabase(ReportType)
        End If

        'lets check for an added connection 3/5/2020
        If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then

            ' A passed-in connection is used when present; otherwise this branch is reached only
            ' when no reporting connection is set, and the component's default connection is used.
            If TempConnection Is Nothing Then
                dsData = objDataAccess.RetrieveDataset("tellera_RPT_BenchmarkMetricsReport", prmParams)
            Else
                dsData = objDataAccess.RetrieveDataset(TempConnection, "tellera_RPT_BenchmarkMetricsReport", prmParams)
            End If

        Else
            dsData = objDataAccess.RetrieveDataset(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_BenchmarkMetricsReport", prmParams)

        End If


        ' Table indexes follow the order of the result sets returned by
        ' tellera_RPT_BenchmarkMetricsReport. Adding or reordering a result set there shifts every
        ' view here.
        dvwFacilitiesData = New DataView(dsData.Tables(0))
        dvwRoomTypesData = New DataView(dsData.Tables(1))
        dvwRoomSizeData = New DataView(dsData.Tables(2))
        dvwGeneralData = New DataView(dsData.Tables(3))
        dvwReservationsTELLERASourceData = New DataView(dsData.Tables(4))
        dvwReservationsWebTemplateData = New DataView(dsData.Tables(5))
        dvwReservationsSourceData = New DataView(dsData.Tables(6))
        dvwBookingsEventTypeData = New DataView(dsData.Tables(7))
        dvwBookingsStatusData = New DataView(dsData.Tables(8))
        dvwCategoriesData = New DataView(dsData.Tables(9))

        ' Each sort column must exist in its result set, or setting Sort throws; categories, for
        ' example, are ordered by grouping order, then grouping name, then item order.
        dvwFacilitiesData.Sort = "Sequence"
        dvwRoomTypesData.Sort = "ItemDescription"
        dvwRoomSizeData.Sort = "Sequence"
        dvwGeneralData.Sort = "Sequence"
        dvwReservationsTELLERASourceData.Sort = "Sequence, ItemDescription"
        dvwReservationsWebTemplateData.Sort = "ItemDescription"
        dvwReservationsSourceData.Sort = "ItemDescription"
        dvwBookingsEventTypeData.Sort = "ItemDescription"
        dvwBookingsStatusData.Sort = "ItemDescription"
        dvwCategoriesData.Sort = "GroupingSequence, Grouping, Sequence"

        objDataAccess.Dispose()
        objDataAccess = Nothing

        Return dsData

    End Function

    ''' <summary>
    ''' Lets the user pick a file, reruns the data load with the current dates and open-time
    ''' figures, and writes every table of the DataSet as XML; cancelling the dialog does nothing.
    ''' </summary>
    Public Sub ExportData()

        Try

            Dim objSaveFileDialog As New SaveFileDialog

            objSaveFileDialog.RestoreDirectory = True
            objSaveFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            ' The suggested name is the title with spaces removed, "BenchmarkMetricsReport.xml".
            objSaveFileDialog.FileName = Title.Replace(" ", String.Empty) & ".xml"
            objSaveFileDialog.Title = "Save As"
            objSaveFileDialog.DefaultExt = ".xml"
            objSaveFileDialog.Filter = "XML (*.xml)|*.xml"

            If objSaveFileDialog.ShowDialog(DataAccessComponent.BaseForm) = DialogResult.OK Then

                Windows.Forms.Cursor.Current = Cursors.WaitCursor

                Dim dsData As DataSet = LoadReportData(FormatID)
                ' The False argument overwrites an existing file instead of appending to it.
                My.Computer.FileSystem.WriteAllText(objSaveFileDialog.FileName, dsData.GetXml, False)

                MessageBox.Show("File Exported successfully!", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)


                Windows.Forms.Cursor.Current = Cursors.Default

                dsData.Dispose()
                dsData = Nothing

                objSaveFileDialog.Dispose()
                objSaveFileDialog = Nothing

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

End Class
