' Builds the Service Order Schedule report and its setup screen. Options come from a
' frmReportSetupDaily form when one is open, or else from saved settings with defaults. GetReport
' reads those options, creates a detail or summary report and calls ServiceOrderScheduleData. That
' method runs stored procedures and fills the four DataView fields, which GetReport then hands to
' the report. The parameter collection grows in a fixed order, so each procedure receives only the
' parameters added before its call.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccessComponent
Imports System.Data.SqlClient
Imports TELLERA.Common.Controls.ParameterObjects
Imports TELLERA.Common.Controls
Public Class ServiceOrderSchedule
    Inherits ReportSetup

#Region " Class level variables "
    ''' <summary>
    ''' Sorted main rows from the schedule procedure's first result table; it is replaced on each
    ''' ServiceOrderScheduleData call and becomes the report's DataSource.
    ''' </summary>
    Private dvwMainData As DataView
    ''' <summary>
    ''' Notes rows for the sub-report; it is refilled only when
    ''' TELLERASettings.ServiceOrderNotesCategoryID is above zero, so otherwise it keeps its earlier
    ''' value, which may be Nothing.
    ''' </summary>
    Private dvwNotes As DataView
    Private dvwUDFs As DataView
    ''' <summary>
    ''' Holidays from the schedule procedure's second result table; GetReport passes it to the
    ''' report only when holidays are requested.
    ''' </summary>
    Private dvwHolidays As DataView

#End Region

    ''' <summary>
    ''' Values match FormatID, which GetReport casts to pick the layout; SetFormats offers only
    ''' ByDate (ID 1) in the format list.
    ''' </summary>
    Public Enum ServiceOrderScheduleFormat
        ByDate = 1
        ByDatebyBuilding = 2
    End Enum

#Region " Constructor and destructors "
    Public Sub New()
        Me.New(0)
    End Sub
    ''' <summary>
    ''' Sets the report type, title and filter switches before calling GetData, so GetData runs with
    ''' these values already set. A connection passed here becomes TempConnection, which later moves
    ''' every query onto that connection. Any exception goes to ErrorHandler instead of failing
    ''' construction.
    ''' </summary>
    Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlConnection = Nothing)
        MyBase.New()
        Try
            Me.ReportSetupID = reportSetupID
            Me.TempConnection = connection
            Me.ReportType = ReportType.ServiceOrderSchedule
            Me.Title = "Service Order Schedule"
            Me.UseBuildings = True
            Me.UseStatuses = True
            Me.UseCategories = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            ShowStatusCanceled = True
            ShowCategoryRSO = True
            ShowCategoryCAT = True
            ShowCategoryRES = True
            GetData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Public methods "
    ''' <summary>
    ''' Reads six options, builds the report object first and then calls ServiceOrderScheduleData so
    ''' the views are fresh when they are assigned. Any exception, including one from the data load,
    ''' goes to ErrorHandler and gives Nothing.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rpt As DataDynamics.ActiveReports.ActiveReport = Nothing
            Dim reportComment As String
            Dim printDetails As Boolean
            Dim highlightDays As Integer
            Dim showPricing, includeHolidays, newPageOnDay As Boolean
            ' A live form wins over saved values; with no form, each setting falls back to its
            ' default, e.g. HighlightDays 0 and every check box False.
            If Me.Form IsNot Nothing Then
                reportComment = DirectCast(Form, frmReportSetupDaily).ReportComment
                printDetails = DirectCast(Form, frmReportSetupDaily).chkShowDetail.Checked
                highlightDays = CInt(DirectCast(Form, frmReportSetupDaily).HighlightDays)
                showPricing = DirectCast(Form, frmReportSetupDaily).chkShowPrice.Checked
                includeHolidays = DirectCast(Form, frmReportSetupDaily).chkShowHolidays.Checked
                newPageOnDay = DirectCast(Form, frmReportSetupDaily).StartHeaderOnNewPage
            Else
                reportComment = CStr(GetSetting("ReportComment", String.Empty))
                printDetails = CBool(GetSetting("ShowDetail", False))
                highlightDays = CInt(GetSetting("HighlightDays", 0))
                showPricing = CBool(GetSetting("ShowPrice", False))
                includeHolidays = CBool(GetSetting("ShowHolidays", False))
                newPageOnDay = CBool(GetSetting("StartHeaderOnNewPage", False))
            End If
            Select Case CType(FormatID, ServiceOrderScheduleFormat)
                Case ServiceOrderScheduleFormat.ByDate
                    ' The detail report also gets DisplayPricing; the summary report has no
                    ' pricing setting.
                    If printDetails Then
                        rpt = New rptServiceOrderScheduleDetail
                        ServiceOrderScheduleData()
                        rpt.DataSource = dvwMainData
                        DirectCast(rpt, rptServiceOrderScheduleDetail).ReportComment = reportComment
                        DirectCast(rpt, rptServiceOrderScheduleDetail).HighlightDays = highlightDays
                        DirectCast(rpt, rptServiceOrderScheduleDetail).DisplayPricing = showPricing
                        DirectCast(rpt, rptServiceOrderScheduleDetail).SubReportData_Notes = dvwNotes
                        DirectCast(rpt, rptServiceOrderScheduleDetail).SubReportData_UDFs = dvwUDFs
                        ' When holidays are left off, the Holidays property is not assigned, even
                        ' though dvwHolidays is still loaded.
                        If includeHolidays Then
                            DirectCast(rpt, rptServiceOrderScheduleDetail).Holidays = dvwHolidays
                        End If
                    Else
                        rpt = New rptServiceOrderSchedule
                        ServiceOrderScheduleData()
                        rpt.DataSource = dvwMainData
                        DirectCast(rpt, rptServiceOrderSchedule).ReportComment = reportComment
                        DirectCast(rpt, rptServiceOrderSchedule).HighlightDays = highlightDays
                        DirectCast(rpt, rptServiceOrderSchedule).SubReportData_Notes = dvwNotes
                        DirectCast(rpt, rptServiceOrderSchedule).SubReportData_UDFs = dvwUDFs
                        If includeHolidays Then
                            DirectCast(rpt, rptServiceOrderSchedule).Holidays = dvwHolidays
                        End If
                    End If

                    ' Forces a page break before each "DateHeading" group header; both report
                    ' classes are expected to contain a section with that name, or the cast fails
                    ' and goes to ErrorHandler.
                    If newPageOnDay Then
                        DirectCast(rpt.Sections("DateHeading"), DataDynamics.ActiveReports.GroupHeader).NewPage = DataDynamics.ActiveReports.NewPage.Before
                    End If

            End Select
            Return rpt
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        Finally

        End Try
    End Function

#End Region

#Region " Protected methods "
    ''' <summary>
    ''' Builds a two-column Description/ID table and publishes it through Formats as a DataView;
    ''' with one format added, "By Date" with ID 1 is the only choice.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dt As New DataTable("Data")
            dt.Columns.Add("Description", System.Type.GetType("System.String"))
            dt.Columns.Add("ID", System.Type.GetType("System.Int32"))
            Me.AddFormat(dt, "By Date", ServiceOrderScheduleFormat.ByDate)
            Me.Formats = New DataView(dt)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a setup form bound to this report, makes it an MDI child of frmBase and turns on the
    ''' option groups that GetReport and ServiceOrderScheduleData later read back from it.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            Form = New frmReportSetupDaily(Me)
            Me.Form.MdiParent = frmBase
            DirectCast(Form, frmReportSetupDaily).EnableNewPage = True
            DirectCast(Form, frmReportSetupDaily).EnableHighlight = True
            DirectCast(Form, frmReportSetupDaily).EnableDetail = True
            DirectCast(Form, frmReportSetupDaily).EnablePricing = True
            DirectCast(Form, frmReportSetupDaily).EnableShowItemNotes = True
            DirectCast(Form, frmReportSetupDaily).EnableShowItemSpecialInstructions = True
            Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
        End Try
    End Sub


#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Has no Catch, so a failed query propagates to the caller, and GetReport reports it.
    ''' </summary>
    Private Sub ServiceOrderScheduleData()
        Dim da As New DataAccessComponent
        Try
            ' Parameters are added in stages and never removed: the UDF and Notes procedures see
            ' the first eight parameters, plus the three filter lists on the reporting-database
            ' path. The schedule procedure also receives @ShowBuildingHours.
            Dim parameters As SqlClient.SqlParameterCollection = da.ParameterCollection()
            ' The date range, setup ID and user come from the inherited report state, whether or
            ' not a form is open.
            parameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            parameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            parameters.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            parameters.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID()
            'Results/ Detail options
            Dim bookingStartsOnly As Boolean
            Dim highlightDays As Integer
            Dim showItemNotes, showItemSpecialInstructions, showBuildingHours As Boolean
            If Me.Form IsNot Nothing Then
                bookingStartsOnly = Me.Form.BookingStartsOnly
                highlightDays = CInt(DirectCast(Form, frmReportSetupDaily).HighlightDays)
                showItemNotes = DirectCast(Form, frmReportSetupDaily).chkShowItemNotes.Checked
                showItemSpecialInstructions = DirectCast(Form, frmReportSetupDaily).chkShowItemSpecialInstructions.Checked
                showBuildingHours = DirectCast(Form, frmReportSetupDaily).chkShowBuildingHours.Checked
            Else
                ' With no setup form, a run from saved values takes the saved setting, and
                ' counts booking starts only when none is saved.
                bookingStartsOnly = CBool(GetSetting("BookingStartsOnly", True))
                highlightDays = CInt(GetSetting("HighlightDays", 0))
                showItemNotes = CBool(GetSetting("ShowItemNotes", False))
                showItemSpecialInstructions = CBool(GetSetting("ShowItemSpecialInstructions", False))
                showBuildingHours = CBool(GetSetting("ShowBuildingHours", False))
            End If
            parameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bookingStartsOnly
            parameters.Add("@HighlightDays", SqlDbType.Int).Value = highlightDays
            parameters.Add("@PrintItemNotes", SqlDbType.Bit).Value = showItemNotes
            parameters.Add("@PrintItemSpecialInstructions", SqlDbType.Bit).Value = showItemSpecialInstructions

            ' With a passed-in connection the reporting database is not chosen here. The branches
            ' below then use TempConnection, even if ReportingDatabaseConnection was already set.
            If Me.TempConnection Is Nothing Then
                SetReportingDatabase(ReportType)
            End If
            'UDFs
            If ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                If Me.TempConnection Is Nothing Then
                    dvwUDFs = da.Retrieve("tellera_RPT_ServiceOrderForm_UDFs", "SOID, Field", parameters)
                Else
                    dvwUDFs = da.Retrieve(Me.TempConnection, "tellera_RPT_ServiceOrderForm_UDFs", "SOID, Field", parameters)

                End If
            Else
                ' The building, status and category filter lists are added only on the
                ' reporting-database path, and they stay in the collection for the Notes and
                ' schedule calls that follow.
                parameters.Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[Building])
                parameters.Add("@StatusList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.Status)
                parameters.Add("@CategoryList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.Category)
                dvwUDFs = da.Retrieve(ReportingDatabaseConnection, "tellera_RPT_ServiceOrderForm_UDFs", "SOID, Field", parameters)
            End If

            'Notes
            If TELLERASettings.ServiceOrderNotesCategoryID > 0 Then
                If ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                    If Me.TempConnection Is Nothing Then
                        dvwNotes = da.Retrieve("tellera_RPT_ServiceOrderForm_Notes", "SOID, SeqNo ", parameters)
                    Else
                        dvwNotes = da.Retrieve(Me.TempConnection, "tellera_RPT_ServiceOrderForm_Notes", "SOID, SeqNo ", parameters)
                    End If
                Else
                    dvwNotes = da.Retrieve(ReportingDatabaseConnection, "tellera_RPT_ServiceOrderForm_Notes", "SOID, SeqNo ", parameters)
                End If
            End If
            ' Added after the UDF and Notes queries so that only the schedule procedure receives
            ' it.
            parameters.Add("@ShowBuildingHours", SqlDbType.Bit).Value = showBuildingHours
            ' Set the view up 
            dvwMainData = New DataView
            dvwHolidays = New DataView
            ' Get the dataset of raw data
            Dim ds As DataSet
            ' Same three-way connection choice as for UDFs and Notes, so all three result sets
            ' come from one database.
            If ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                If Me.TempConnection Is Nothing Then
                    ds = da.RetrieveDataset("tellera_RPT_ServiceOrderSchedule", parameters)
                Else
                    ds = da.RetrieveDataset(Me.TempConnection, "tellera_RPT_ServiceOrderSchedule", parameters)
                End If
            Else
                ds = da.RetrieveDataset(ReportingDatabaseConnection, "tellera_RPT_ServiceOrderSchedule", parameters)
            End If
            ' Table 0 holds the schedule rows and table 1 the holidays; the sort matches the
            ' category, date, start time and group order the report groups on.
            dvwMainData.Table = ds.Tables(0)
            dvwMainData.Sort = "CategoryDescription, BookingDate, SOStartTime, GroupName"
            dvwHolidays.Table = ds.Tables(1)
            dvwHolidays.Sort = "Date, Description"
            ' Setting da to Nothing after disposing it keeps the Finally block from disposing it a
            ' second time; the Finally dispose therefore runs only when an exception interrupted
            ' the method.
            da.Dispose()
            da = Nothing
            parameters = Nothing
        Finally
            If da IsNot Nothing Then
                da.Dispose()
            End If
        End Try
    End Sub
#End Region

End Class
