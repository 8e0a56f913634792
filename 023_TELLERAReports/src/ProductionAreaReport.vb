' Builds the production area report in one of four formats for the ActiveReports engine. The
' constructor sets the report type and title, turns on every building, status and category filter,
' and then calls GetData. SetFormats lists the four formats, and ShowForm opens the setup form
' with the item notes, special instructions, selections and UDF options enabled. GetReport picks
' the report class from FormatID, binds it to rows from ReportData and attaches the period text
' from BuildReportComment. ReportData, GetReport and BuildReportComment read their options from
' the open setup form when Form is set, and otherwise from saved values through GetSetting.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports System.Data.SqlClient

Public Class ProductionAreaReport
    Inherits ReportSetup

    ''' <summary>
    ''' These numbers are the IDs that SetFormats writes to the Formats table and that GetReport and
    ''' ReportData read back through FormatID, so each value must stay the same in all three places.
    ''' </summary>
    Public Enum ReportFormats As Integer
        SummaryByDateByItem = 1
        SummaryByItemByDate = 2
        Detail = 3
        DetailByDate = 4
    End Enum

    ''' <summary>
    ''' Both arguments are optional. A connection passed here is kept in TempConnection; ReportData
    ''' then skips SetReportingDatabase, queries through that connection and sends no filter lists.
    ''' </summary>
    Public Sub New(Optional reportSetupID As Integer = 0, Optional connection As SqlClient.SqlConnection = Nothing)
        Try
            ' ReportSetupID and TempConnection are assigned before GetData runs at the end of the
            ' constructor.
            Me.ReportSetupID = reportSetupID
            TempConnection = connection
            ReportType = ReportType.[ProductionAreaReport]
            Title = "Production Report"
            'Default the filters to show all the data if the options is available
            UseBuildings = True
            UseStatuses = True
            UseCategories = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            ShowStatusWait = True
            ShowStatusCanceled = True
            ShowCategoryCAT = True
            ShowCategoryRES = True
            ShowCategoryRSO = True
            ShowProductionAreaCategoriesOnly = True
            GetData()
        Catch ex As Exception
            ' An exception here goes to ErrorHandler, and the object keeps whatever values were
            ' set before the failure.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Produces the comment that will be on the report
    ''' </summary>
    ''' <returns>String</returns>
    Private Function BuildReportComment() As String
        'This will hold the comment
        Dim reportComment As String

        'See if there is a note to add
        Dim strNote As String
        ' An open setup form supplies the note. Without a form, the saved ReportComment setting is
        ' used, with an empty string as the default, and in that case no note is appended.
        If Me.Form IsNot Nothing Then
            strNote = Me.Form.ReportComment
        Else
            strNote = CStr(GetSetting("ReportComment", String.Empty))
        End If

        'See if this is the report for a single date or different dates
        If Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) = Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort) Then
            'This is for a single date
            reportComment = "Reporting Period: " & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort)
        Else
            'This is for several dates
            reportComment = "Reporting Period: " & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort)
        End If

        'Add the comment
        If strNote <> String.Empty Then reportComment = reportComment & vbCrLf & vbCrLf & strNote

        'Return the comment
        Return reportComment
    End Function

    ''' <summary>
    ''' Returns the report 
    ''' </summary>
    ''' <returns>ActiveReport</returns>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rptReport As DataDynamics.ActiveReports.ActiveReport = Nothing
            ' Only the two detail formats use this flag.
            Dim showUDFs As Boolean
            If Me.Form IsNot Nothing Then
                showUDFs = CType(Me.Form, Reports.frmReportSetupProductionAreaReport).chkShowUDFs.Checked
            Else
                ' Without a form, the saved ShowUDFs value is used and defaults to False.
                showUDFs = GetSetting("ShowUDFs", False)
            End If
            ' A FormatID that matches none of the four cases leaves rptReport as Nothing, and
            ' Nothing is returned without an error.
            Select Case CType(Me.FormatID, ProductionAreaReport.ReportFormats)
                Case ProductionAreaReport.ReportFormats.SummaryByDateByItem
                    rptReport = New rptProductionAreaReportSummaryByDate
                    rptReport.DataSource = ReportData(ProductionAreaReport.ReportFormats.SummaryByDateByItem)
                    ' The period text compares start and end by their short-date strings. A range
                    ' from 9:00 to 17:00 on one day shows one date. Two different days give
                    ' "Reporting Period: start thru end". A non-empty note follows after a blank
                    ' line.
                    CType(rptReport, rptProductionAreaReportSummaryByDate).ReportComment = BuildReportComment()

                Case ProductionAreaReport.ReportFormats.SummaryByItemByDate
                    rptReport = New rptProductionAreaReportSummaryByItem
                    ' Both summary formats get the same rows from the same procedure and differ
                    ' only in the sort order that ReportData applies.
                    rptReport.DataSource = ReportData(ProductionAreaReport.ReportFormats.SummaryByItemByDate)
                    CType(rptReport, rptProductionAreaReportSummaryByItem).ReportComment = BuildReportComment()

                Case ProductionAreaReport.ReportFormats.Detail
                    rptReport = New rptProductionAreaReportDetail
                    rptReport.DataSource = ReportData(ProductionAreaReport.ReportFormats.Detail)
                    ' Only the detail reports receive TempConnection and the UDF flag; the summary
                    ' reports take neither.
                    CType(rptReport, rptProductionAreaReportDetail).TempConnection = TempConnection
                    CType(rptReport, rptProductionAreaReportDetail).ShowUDFs = showUDFs
                    CType(rptReport, rptProductionAreaReportDetail).ReportComment = BuildReportComment()

                Case ProductionAreaReport.ReportFormats.DetailByDate
                    rptReport = New rptProductionAreaReportDetail_ByDate
                    rptReport.DataSource = ReportData(ProductionAreaReport.ReportFormats.DetailByDate)
                    CType(rptReport, rptProductionAreaReportDetail_ByDate).TempConnection = TempConnection
                    CType(rptReport, rptProductionAreaReportDetail_ByDate).ShowUDFs = showUDFs
                    CType(rptReport, rptProductionAreaReportDetail_ByDate).ReportComment = BuildReportComment()
            End Select
            Return rptReport
        Catch ex As Exception
            ' Errors from ReportData or from building the report object end up here, and the
            ' caller gets Nothing.
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sets what formats of the report are available
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            ' The Description and ID columns hold the text and enum value of each format;
            ' AddFormat adds one row for each format, and the view becomes Formats.
            Dim dt As New System.Data.DataTable("Data")
            Dim dcDescription As New DataColumn("Description", Type.GetType("System.String"))
            Dim dcID As New DataColumn("ID", Type.GetType("System.Int32"))
            dt.Columns.Add(dcDescription)
            dt.Columns.Add(dcID)
            AddFormat(dt, "Summary By Date By Item", ProductionAreaReport.ReportFormats.SummaryByDateByItem)
            AddFormat(dt, "Summary By Item By Date", ProductionAreaReport.ReportFormats.SummaryByItemByDate)
            ' "Detail By Category" maps to Detail because that format's sort puts Category first.
            AddFormat(dt, "Detail By Category", ProductionAreaReport.ReportFormats.Detail)
            AddFormat(dt, "Detail By Date/Time", ProductionAreaReport.ReportFormats.DetailByDate)
            Formats = New DataView(dt)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates and shows the report setup form
    ''' </summary>
    Public Overrides Sub ShowForm(frmBase As Form)
        Try
            ' Form holds this setup form until it is replaced. GetReport and ReportData cast it to
            ' frmReportSetupProductionAreaReport, so any other form type stored here would make
            ' those casts fail.
            Form = New Reports.frmReportSetupProductionAreaReport(Me)
            CType(Form, Form).MdiParent = frmBase
            ' The Enable flags are set before Show so the form opens with these options available.
            CType(Form, Reports.frmReportSetupProductionAreaReport).EnableShowItemNotes = True
            CType(Form, Reports.frmReportSetupProductionAreaReport).EnableShowItemSpecialInstructions = True
            CType(Form, Reports.frmReportSetupProductionAreaReport).EnableShowItemSelections = True
            CType(Form, Reports.frmReportSetupProductionAreaReport).EnableShowUDFs = True
            CType(Form, Form).Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the Production Area Report data
    ''' </summary>
    ''' <returns>DataView</returns>
    Private Function ReportData(intFormatID As Integer) As DataView
        Dim dvData As DataView = Nothing
        ' A new DataAccessComponent is created on each call, and its parameter collection gathers
        ' every parameter for the one Retrieve call below.
        Dim dac As New DataAccessComponent
        Dim parms As SqlParameterCollection = dac.ParameterCollection()

        'Add the date range parameters
        parms.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
        parms.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
        parms.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
        ' The four parameters above are sent for every format and every connection path.
        parms.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID
        Dim bookingStartsOnly As Boolean
        Dim categoryID As Integer
        Dim productionAreaID As Integer
        Dim showItemNotes As Boolean
        Dim showItemSpecialInstructions As Boolean
        Dim showItemSelections As Boolean

        ' Form values are used when a setup form is open; otherwise the saved settings apply, with
        ' defaults of True for BookingStartsOnly, 0 for both IDs and False for the three item
        ' flags.
        If Me.Form IsNot Nothing Then
            bookingStartsOnly = Me.Form.BookingStartsOnly
            categoryID = CType(CType(Me.Form, Reports.frmReportSetupProductionAreaReport).cboCategory.SelectedValue, Integer)
            productionAreaID = CType(CType(Me.Form, Reports.frmReportSetupProductionAreaReport).cboProductionArea.SelectedValue, Integer)
            showItemNotes = CType(CType(Me.Form, Reports.frmReportSetupProductionAreaReport).chkShowItemNotes, CheckBox).Checked
            showItemSpecialInstructions = CType(CType(Me.Form, Reports.frmReportSetupProductionAreaReport).chkShowItemSpecialInstructions, CheckBox).Checked
            showItemSelections = CType(CType(Me.Form, Reports.frmReportSetupProductionAreaReport).chkShowItemSelections, CheckBox).Checked
        Else
            bookingStartsOnly = CBool(GetSetting("BookingStartsOnly", True))
            categoryID = CType(GetSetting("CategoryID", 0), Integer)
            productionAreaID = CType(GetSetting("ProductionAreaID", 0), Integer)
            showItemNotes = CBool(GetSetting("ShowItemNotes", False))
            showItemSpecialInstructions = CBool(GetSetting("ShowItemSpecialInstructions", False))
            showItemSelections = CBool(GetSetting("ShowItemSelections", False))
        End If
        ' These three values are sent on every path, whatever the format.
        parms.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bookingStartsOnly
        parms.Add("@CategoryID", SqlDbType.Int).Value = categoryID
        parms.Add("@ProductionAreaID", SqlDbType.Int).Value = productionAreaID

        ' SetReportingDatabase runs only when no TempConnection was given, and it runs before
        ' ReportingDatabaseConnection is checked below.
        If TempConnection Is Nothing Then SetReportingDatabase(ReportType)

        Select Case CType(intFormatID, ProductionAreaReport.ReportFormats)
            ' The sort string passed to Retrieve sets the row order: by category, then date, then
            ' area and item, which matches the date-by-item summary.
            Case ProductionAreaReport.ReportFormats.SummaryByDateByItem
                ' A reporting database connection, when present, is used unless a
                ' TempConnection was passed. Only that path sends the building, status and
                ' category filter lists; the other paths call the procedure without them.
                If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                    ' Without a TempConnection, Retrieve is called with no connection argument;
                    ' otherwise it uses the connection given to the constructor.
                    If TempConnection Is Nothing Then
                        dvData = dac.Retrieve("tellera_RPT_ProductionAreaReport", "Category, BookingDate, ProductionArea, ProductionItem", parms)
                    Else
                        dvData = dac.Retrieve(TempConnection, "tellera_RPT_ProductionAreaReport", "Category, BookingDate, ProductionArea, ProductionItem", parms)
                    End If
                Else
                    ' Each list is the XML that GetFilterXML builds for one constraint type, sent
                    ' as an Xml parameter.
                    parms.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
                    parms.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                    parms.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])
                    dvData = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_ProductionAreaReport", "Category, BookingDate, ProductionArea, ProductionItem", parms)
                End If

            ' Same procedure and parameters as above; only the sort changes, putting item before
            ' date.
            Case ProductionAreaReport.ReportFormats.SummaryByItemByDate
                If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                    If TempConnection Is Nothing Then
                        dvData = dac.Retrieve("tellera_RPT_ProductionAreaReport", "Category, ProductionArea, ProductionItem, BookingDate", parms)
                    Else
                        dvData = dac.Retrieve(TempConnection, "tellera_RPT_ProductionAreaReport", "Category, ProductionArea, ProductionItem, BookingDate", parms)
                    End If
                Else
                    parms.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
                    parms.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                    parms.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])
                    dvData = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_ProductionAreaReport", "Category, ProductionArea, ProductionItem, BookingDate", parms)
                End If

            Case ProductionAreaReport.ReportFormats.Detail, ProductionAreaReport.ReportFormats.DetailByDate
                ' Both detail formats share tellera_RPT_ProductionAreaReport_Detail and these
                ' three flags.
                parms.Add("@ShowItemNotes", SqlDbType.Bit).Value = showItemNotes
                parms.Add("@ShowItemSpecialInstructions", SqlDbType.Bit).Value = showItemSpecialInstructions
                parms.Add("@ShowItemSelections", SqlDbType.Bit).Value = showItemSelections

                ' The two detail formats differ only in their sort strings and in the report class
                ' that GetReport creates.
                If intFormatID = ProductionAreaReport.ReportFormats.Detail Then
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                        If TempConnection Is Nothing Then
                            ' Rows are sorted by category and date first, then by area and item,
                            ' with the two start times and the group name breaking ties.
                            dvData = dac.Retrieve("tellera_RPT_ProductionAreaReport_Detail", "Category, BookingDate, ProductionArea, ProductionItem, TimeSOStart, TimeEventStart, GroupName", parms)
                        Else
                            dvData = dac.Retrieve(TempConnection, "tellera_RPT_ProductionAreaReport_Detail", "Category, BookingDate, ProductionArea, ProductionItem, TimeSOStart, TimeEventStart, GroupName", parms)
                        End If
                    Else
                        parms.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
                        parms.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                        parms.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])
                        dvData = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_ProductionAreaReport_Detail", "Category, BookingDate, ProductionArea, ProductionItem, TimeSOStart, TimeEventStart, GroupName", parms)
                    End If
                Else
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                        If TempConnection Is Nothing Then
                            ' For the date/time layout, BookingDate and the two start times lead
                            ' the sort, and category, area, item and group follow.
                            dvData = dac.Retrieve("tellera_RPT_ProductionAreaReport_Detail", "BookingDate, TimeSOStart, TimeEventStart, Category, ProductionArea, ProductionItem, GroupName", parms)
                        Else
                            dvData = dac.Retrieve(TempConnection, "tellera_RPT_ProductionAreaReport_Detail", "BookingDate, TimeSOStart, TimeEventStart, Category, ProductionArea, ProductionItem, GroupName", parms)
                        End If
                    Else
                        parms.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
                        parms.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                        parms.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])
                        dvData = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_ProductionAreaReport_Detail", "BookingDate, TimeSOStart, TimeEventStart, Category, ProductionArea, ProductionItem, GroupName", parms)
                    End If
                End If
        End Select

        ' The component is disposed here on the normal path; the view it returned is kept and
        ' passed back.
        dac.Dispose()
        dac = Nothing
        parms = Nothing
        ' If intFormatID matched no case, dvData is still Nothing and is returned as such.
        Return dvData
    End Function


End Class
