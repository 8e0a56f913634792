' Builds the Resource Statistics report, which has a single Detail format. The constructor turns
' on the building, status, event type, group type, room type and category filters, calls GetData,
' and sets up the analysis grid captions. GetReport creates rptResourceStatistics, fills it from
' LoadReportData and sets its comment from BuildReportComment. Both private methods read their
' options from the setup form once ShowForm has created it, and otherwise from saved settings.
' LoadReportData also stores the stored procedure name and its parameter collection in
' AnalysisSettings.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.BaseObjects

Public Class ResourceStatistics
    Inherits ReportSetup

#Region " Enumerations "

    ''' <summary>
    ''' FormatID is cast to this enum. Any value other than 1 matches no Case, so GetReport returns
    ''' Nothing and LoadReportData returns an unfiltered Nothing view.
    ''' </summary>
    Enum ResourceStatisticsFormat
        Detail = 1
    End Enum

#End Region

#Region " Class Level Declarations "

#End Region

#Region " Constructor "

    ''' <summary>
    ''' Delegates with setup ID 0 and no connection, so LoadReportData falls back to the reporting
    ''' database path.
    ''' </summary>
    Sub New()
        Me.New(0, Nothing)
    End Sub

    ''' <summary>
    ''' A non-null connection is kept in TempConnection. LoadReportData then queries it directly and
    ''' skips SetReportingDatabase and the XML filter lists.
    ''' </summary>
    Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlConnection = Nothing)
        MyBase.New()

        Try
            ReportType = ReportType.ResourceStatistics
            Title = "Resource Statistics"
            MyBase.ReportSetupID = reportSetupID
            TempConnection = connection
            UseBuildings = True
            UseStatuses = True
            UseEventTypes = True
            UseGroupTypes = True
            UseRoomTypes = True
            UseCategories = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            ShowStatusCanceled = True
            ShowStatusWait = True
            ShowCategoryCAT = True
            ShowCategoryRSO = True
            ShowCategoryRES = True
            ' GetData is called only after every Use and Show flag above has been assigned.
            GetData()

            'Set the Analysis Properties...
            AnalysisSettings.IDLevel = AnalysisIDLevel.ID4
            AnalysisSettings.ColumnsVisible = 5

            AnalysisSettings.Captions.Add(New DXGridCaption("CategoryDescription", "Category"))
            AnalysisSettings.Captions.Add(New DXGridCaption("GroupingDescription", "Grouping"))
            AnalysisSettings.Captions.Add(New DXGridCaption("ResourceDescription", "Resource"))
            AnalysisSettings.Captions.Add(New DXGridCaption("TimeInUse", "Hours Used"))

            ' Maps the grid's ResourceID column to the @ResourceID parameter in the analysis
            ' settings.
            AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@ResourceID", "ResourceID", SqlDbType.Int))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Private Methods "

    Private Function BuildReportComment() As String
        Dim strComment As String

        ' The dates are compared as strings in the user's short date format. A start of 9:00 and
        ' an end of 17:00 on the same day therefore print as one date instead of a range.
        If Format(StartDate, Variables.TELLERAUser.FormatDateShort) = Format(EndDate, Variables.TELLERAUser.FormatDateShort) Then
            strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort)
        Else
            strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, Variables.TELLERAUser.FormatDateShort)
        End If

        Dim strNotes As String = String.Empty

        ' The cast assumes Form is a frmReportSetupStatistics, which ShowForm always creates.
        If Not Form Is Nothing Then
            strNotes = CType(Form, frmReportSetupStatistics).ReportComment
        Else
            strNotes = CStr(GetSetting("ReportComment", String.Empty))
        End If

        ' Notes are added after a blank line only when they are non-empty. With no notes, the
        ' comment is just the period line.
        If Len(strNotes) > 0 Then strComment = strComment & ControlChars.NewLine & ControlChars.NewLine & strNotes

        Return strComment

    End Function

    Private Function LoadReportData(intFormatID As Integer) As DataView
        Dim dac As DataAccessComponent = Nothing

        Try
            dac = New DataAccessComponent
            Dim prms As SqlParameterCollection = dac.ParameterCollection

            Dim dv As DataView = Nothing

            ' These four parameters are sent on every path, whatever the connection or format.
            prms.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            prms.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            prms.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            prms.Add("@UserID", SqlDbType.Int).Value = GetUserID()

            Dim BookingStartsOnly As Boolean
            Dim IncludeInactive As Boolean
            Dim ShowZeroAmounts As Boolean
            Dim ShowInactiveResources As Boolean

            ' Values from an open setup form take precedence. Without a form, the saved settings
            ' are used, and all of them default to False except BookingStartsOnly.
            If Not Form Is Nothing Then
                BookingStartsOnly = Form.BookingStartsOnly
                IncludeInactive = Form.IncludeInactiveRooms
                ShowZeroAmounts = CType(Form, frmReportSetupStatistics).chkShowZeroQuantities.Checked
                ShowInactiveResources = CType(Form, frmReportSetupStatistics).chkShowInactiveResources.Checked
            Else
                ' Without the setup form, the booking-starts-only flag comes from the saved
                ' settings, defaulting to True.
                BookingStartsOnly = CBool(GetSetting("BookingStartsOnly", True))
                IncludeInactive = CBool(GetSetting("IncludeInactiveRooms", False))
                ShowZeroAmounts = CBool(GetSetting("ShowZeroQuantities", False))
                ShowInactiveResources = CBool(GetSetting("ShowInactiveResources", False))
            End If

            prms.Add("@BookingStartsOnly", SqlDbType.Bit).Value = BookingStartsOnly

            Dim strTable As String = "tellera_RPT_ResourceStatistics"

            'Set the Analysis Properties...
            AnalysisSettings.StoredProcedure = strTable
            ' The same collection object is stored here, so the parameters added later
            ' (@IncludeInactiveRooms and the XML lists) also end up in
            ' AnalysisSettings.Parameters.
            AnalysisSettings.Parameters = prms

            ' The reporting database is chosen only when no connection was passed to the
            ' constructor.
            If TempConnection Is Nothing Then SetReportingDatabase(ReportType)

            Select Case CType(intFormatID, ResourceStatisticsFormat)
                Case ResourceStatisticsFormat.Detail
                    prms.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = IncludeInactive

                    ' There are three paths. With no reporting connection, the default retrieve is
                    ' used. With a passed connection, that connection is queried. Both of these
                    ' skip the filter lists, which are sent only when querying the reporting
                    ' database.
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                        If TempConnection Is Nothing Then
                            ' The third argument is the sort order: category, then grouping, then
                            ' resource.
                            dv = dac.Retrieve(strTable, "CategoryDescription, GroupingDescription, ResourceDescription", prms)
                        Else
                            dv = dac.Retrieve(TempConnection, strTable, "CategoryDescription, GroupingDescription, ResourceDescription", prms)
                        End If
                    Else
                        prms.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Building)
                        prms.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Status)
                        prms.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.EventType)
                        prms.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.GroupType)
                        prms.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.RoomType)
                        prms.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Category)

                        dv = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, strTable, "CategoryDescription, GroupingDescription, ResourceDescription", prms)
                    End If

                    ' The filters are combined on the client. With both options False, RowFilter
                    ' becomes "QuantityUsed > 0 AND Active > 0". With only ShowZeroAmounts True,
                    ' it becomes "Active > 0".
                    If ShowZeroAmounts = False Then dv.RowFilter = "QuantityUsed > 0"
                    If ShowInactiveResources = False Then
                        If dv.RowFilter = String.Empty Then
                            dv.RowFilter = "Active > 0"
                        Else
                            dv.RowFilter &= " AND Active > 0"
                        End If
                    End If
            End Select

            ' The component is disposed before returning, while the view it produced is still
            ' returned.
            dac.Dispose()
            dac = Nothing
            prms = Nothing

            Return dv
        Catch ex As Exception
            ErrorHandler(ex)
            ' The component is released on the error path as well, and Nothing is returned to
            ' GetReport.
            If dac IsNot Nothing Then dac.Dispose()
            Return Nothing
        End Try

    End Function

#End Region

#Region " Public Methods "

    Public Overrides Function GetReport() As ActiveReport

        Try
            Dim rpt As ActiveReport = Nothing

            Select Case CType(FormatID, ResourceStatisticsFormat)
                Case ResourceStatisticsFormat.Detail
                    rpt = New rptResourceStatistics
                    rpt.DataSource = LoadReportData(ResourceStatisticsFormat.Detail)
                    ' The comment is set after the data source. It is built from the same form or
                    ' saved settings that LoadReportData read.
                    CType(rpt, rptResourceStatistics).ReportComment = BuildReportComment()
            End Select

            Return rpt
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try

    End Function

    Protected Overrides Sub SetFormats()

        Try
            ' AddFormat fills this Description/ID table, and Formats exposes it as a view.
            Dim tbl As New DataTable("Data")
            tbl.Columns.Add("Description", Type.GetType("System.String"))
            tbl.Columns.Add("ID", Type.GetType("System.Int32"))

            ' The ID is ResourceStatisticsFormat.Detail, which GetReport and LoadReportData switch on.
            AddFormat(tbl, "Detail", ResourceStatisticsFormat.Detail)

            Formats = New DataView(tbl)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Sub ShowForm(frmBase As System.Windows.Forms.Form)

        Try
            ' A new setup form is created on each call and kept in Form. Its checkboxes are what
            ' LoadReportData and BuildReportComment read later.
            Form = New frmReportSetupStatistics(Me)
            Form.MdiParent = frmBase

            ' Enables the zero-quantity and inactive-resource options, whose checkboxes
            ' LoadReportData reads as ShowZeroAmounts and ShowInactiveResources.
            CType(Form, frmReportSetupStatistics).UseShowZeroAmounts = True

            CType(Form, frmReportSetupStatistics).UseShowInactiveResources = True
            Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
