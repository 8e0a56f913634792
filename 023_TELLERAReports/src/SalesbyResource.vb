' Builds the Sales by Resource report, which can be filtered by building, category, status, event
' type and group type and comes in two formats: by booking date or by date added. The constructor
' turns on the filters and sets up the analysis grid. GetReport then picks the format, gets its
' rows from LoadReportData and its header text from BuildReportComment. Each option is read from
' the open frmReportSetupSales when Me.Form is set, or else from saved settings through
' GetSetting, so both branches must read the same options. ShowForm must create the form before
' SetDisplayAmount binds its amount list.
Imports System.Data.SqlClient
Imports DataDynamics.ActiveReports
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class SalesbyResource
    Inherits ReportSetup

    ''' <summary>
    ''' Delegates with setup ID 0 and no connection.
    ''' </summary>
    Public Sub New()
        Me.New(0, Nothing)
    End Sub

    ''' <summary>
    ''' A non-Nothing connection is kept in TempConnection, and LoadReportData then uses it instead
    ''' of the reporting database. Any exception goes to ErrorHandler, so construction finishes with
    ''' whatever was assigned before the failure.
    ''' </summary>
    Public Sub New(Optional ByVal intReportSetupID As Integer = 0, Optional ByVal connection As SqlConnection = Nothing)
        Try
            Me.ReportType = TELLERA.Common.Constants.ReportType.SalesByResource
            Me.Title = "Sales by Resource"
            Me.ReportSetupID = intReportSetupID
            Me.TempConnection = connection
            Me.UseBuildings = True
            Me.UseCategories = True
            Me.UseStatuses = True
            Me.UseEventTypes = True
            Me.UseGroupTypes = True
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True
            Me.ShowStatusCanceled = True
            Me.ShowStatusWait = True
            Me.ShowCategoryCAT = True
            Me.ShowCategoryRES = True
            Me.ShowCategoryROM = True
            Me.ShowCategoryRSO = True
            Me.GetData()
            ' The analysis grid shows four columns, and column index 3 is marked as a money
            ' column.
            Me.AnalysisSettings.ColumnsVisible = 4
            Me.AnalysisSettings.MoneyColumns.Add(3)
            Me.AnalysisSettings.IDLevel = TELLERA.Common.Constants.AnalysisIDLevel.Resource
            Me.AnalysisSettings.Captions.Add(New DXGridCaption("CategoryDescription", "Category"))
            Me.AnalysisSettings.Captions.Add(New DXGridCaption("ResourceDescription", "Resource"))
            Me.AnalysisSettings.Captions.Add(New DXGridCaption("QuantityUsed", "Quantity"))
            ' Each AnalysisParameter pairs a SQL parameter name with a data column name, typed as
            ' SqlDbType.Int.
            Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@CategoryID", "CategoryID", SqlDbType.Int))
            Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@ResourceID", "ResourceID", SqlDbType.Int))
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the header text in this order: the reporting period, the date-type label, " - " and
    ''' the group name when a group ID above 0 is set, then the free-text comment after a blank
    ''' line. For example, a start S and end E on different days with "(Booking Dates)" and no group
    ''' or comment gives "Reporting Period: S thru E (Booking Dates)".
    ''' </summary>
    Private Function BuildReportComment(ByVal strDateType As String) As String
        Dim strComment As String
        ' The comparison uses the formatted short dates, so a start and end on the same day but at
        ' different times show a single date.
        If Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) = Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort) Then
            strComment = "Reporting Period: " & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort)
        Else
            strComment = "Reporting Period: " & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort)
        End If

        ' An empty label adds nothing, not even the space.
        If Len(strDateType) > 0 Then
            strComment = strComment & " " & strDateType
        End If

        Dim strReportComment As String = String.Empty
        Dim strGroupName As String = String.Empty
        Dim intGroupID As Integer

        ' With a form, all three values come straight from it. Without one, only the group ID is
        ' saved, so the name is read from dbo.tblGroup on TempConnection, using the first row
        ' only.
        If Me.Form IsNot Nothing Then
            strReportComment = CType(Me.Form, frmReportSetupSales).ReportComment
            intGroupID = CType(Me.Form, frmReportSetupSales).GroupID
            strGroupName = CType(Me.Form, frmReportSetupSales).GroupName
        Else
            strReportComment = CStr(Me.GetSetting("ReportComment", String.Empty))
            intGroupID = CInt(Me.GetSetting("GroupID", 0))
            If intGroupID > 0 Then
                Dim dac As New DataAccessComponent
                Dim rdr As DataTableReader = dac.ExecuteReader(Me.TempConnection, "SELECT GroupName FROM dbo.tblGroup WHERE ID = " & CStr(intGroupID))
                If rdr.Read() Then
                    strGroupName = CStr(rdr("GroupName"))
                End If
                rdr.Close()
                dac.Dispose()
                rdr = Nothing
            End If
        End If

        ' A selected group (ID above 0) appends the group name. With an ID that has no row,
        ' the name is empty and only " - " is appended.
        If intGroupID > 0 Then
            strComment = strComment & " - " & strGroupName
        End If

        If Len(strReportComment) > 0 Then
            ' The two line breaks leave a blank line between the period line and the user's
            ' comment.
            strComment = strComment & vbCrLf & vbCrLf & strReportComment
        End If

        Return strComment
    End Function

    ''' <summary>
    ''' Builds rptSalesByResource for the current FormatID and returns it. If an exception occurs,
    ''' it goes to ErrorHandler and Nothing is returned. A FormatID matching neither case loads no
    ''' data and leaves the comment unset.
    ''' </summary>
    Public Overrides Function GetReport() As ActiveReport
        Dim rpt As ActiveReport
        Dim dvwData As DataView
        Dim strDisplayAmount As String
        Dim bitIncludeCriteria As Boolean
        Try
            rpt = Nothing
            dvwData = Nothing

            If Me.Form IsNot Nothing Then
                ' The form branch takes the combo box's visible text. The settings branch maps the
                ' saved numeric value (default 1, Net Sales) to the same label through
                ' GetDisplayAmount.
                strDisplayAmount = CType(Me.Form, frmReportSetupSales).cboDisplayAmount.Text
            Else
                Dim intDisplayAmount As Integer = CInt(Me.GetSetting("DisplayAmount", 1))
                strDisplayAmount = GetDisplayAmount(CType(intDisplayAmount, DisplayAmount))
                bitIncludeCriteria = CBool(Me.GetSetting("IncludeReportCriteria", False))
            End If

            rpt = New rptSalesByResource
            CType(rpt, rptSalesByResource).DisplayAmount = strDisplayAmount

            ' Both formats pass currency symbol ID 0, and each passes its own date-type label to
            ' the header comment.
            Select Case CType(Me.FormatID, SalesbyResourceFormat)
                Case SalesbyResourceFormat.ByBookingDate
                    dvwData = LoadReportData(SalesbyResourceFormat.ByBookingDate, 0)
                    CType(rpt, rptSalesByResource).ReportComment = BuildReportComment("(Booking Dates)")
                Case SalesbyResourceFormat.ByDateAdded
                    dvwData = LoadReportData(SalesbyResourceFormat.ByDateAdded, 0)
                    CType(rpt, rptSalesByResource).ReportComment = BuildReportComment("(Date Added)")
            End Select

            rpt.DataSource = dvwData

            ' The main report is run first, with these margins, so that its Document has pages.
            ' The criteria report is then run separately and its pages appended, giving one
            ' document that holds both.
            If bitIncludeCriteria Then
                Dim margins As New DataDynamics.ActiveReports.Document.Margins(0.5F, 0.25F, 0.4F, 0.25F)
                rpt.PageSettings.Margins = margins
                rpt.Run()
                Dim rptCriteria As ActiveReport = Me.GetReportCriteriaReport(False, GetFormat(CType(Me.FormatID, SalesbyResourceFormat)))
                rptCriteria.Run()
                rpt.Document.Pages.AddRange(rptCriteria.Document.Pages)
            End If

            Return rpt
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills a Description/ID table with the two formats, in the order they are listed. Formats
    ''' exposes it as a view.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dt As New DataTable("Data")
            dt.Columns.Add("Description", Type.GetType("System.String"))
            dt.Columns.Add("ID", Type.GetType("System.Int32"))
            Me.AddFormat(dt, GetFormat(SalesbyResourceFormat.ByBookingDate), SalesbyResourceFormat.ByBookingDate)
            Me.AddFormat(dt, GetFormat(SalesbyResourceFormat.ByDateAdded), SalesbyResourceFormat.ByDateAdded)
            Me.Formats = New DataView(dt)
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the label for a format, or an empty string for any other value. The same label names
    ''' the format on the criteria report.
    ''' </summary>
    Private Function GetFormat(ByVal format As SalesbyResourceFormat) As String
        Select Case format
            Case SalesbyResourceFormat.ByBookingDate
                Return "By Booking Date"
            Case SalesbyResourceFormat.ByDateAdded
                Return "By Date Added"
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Binds the three amount options to cboDisplayAmount, showing Description and using ID as
    ''' SelectedValue, which LoadReportData reads. This needs Me.Form to already hold a
    ''' frmReportSetupSales.
    ''' </summary>
    Private Sub SetDisplayAmount()
        Try
            Dim dt As New DataTable("Data")
            dt.Columns.Add("Description", Type.GetType("System.String"))
            dt.Columns.Add("ID", Type.GetType("System.Int32"))
            Me.AddFormat(dt, GetDisplayAmount(DisplayAmount.NetSales), DisplayAmount.NetSales)
            Me.AddFormat(dt, GetDisplayAmount(DisplayAmount.GrossSales), DisplayAmount.GrossSales)
            Me.AddFormat(dt, GetDisplayAmount(DisplayAmount.Discount), DisplayAmount.Discount)
            Dim dvw As New DataView(dt)
            CType(Me.Form, frmReportSetupSales).cboDisplayAmount.DataSource = dvw
            CType(Me.Form, frmReportSetupSales).cboDisplayAmount.DisplayMember = "Description"
            CType(Me.Form, frmReportSetupSales).cboDisplayAmount.ValueMember = "ID"
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Function GetDisplayAmount(ByVal display As DisplayAmount) As String
        Select Case display
            Case DisplayAmount.NetSales
                Return "Net Sales"
            Case DisplayAmount.GrossSales
                Return "Gross Sales"
            Case DisplayAmount.Discount
                Return "Discount"
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Creates the setup form as an MDI child of frmBase and binds its amount list before the form
    ''' is shown.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try
            Me.Form = New frmReportSetupSales(Me)
            Me.Form.MdiParent = frmBase
            SetDisplayAmount()
            Me.Form.Show()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the SQL parameters, picks the stored procedure for the format and records both in
    ''' AnalysisSettings. It then retrieves the rows sorted by currency, category and resource. If
    ''' an exception occurs, it returns Nothing after ErrorHandler.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer, ByVal intCurrencySymbolID As Integer) As DataView
        Dim dac As DataAccessComponent = Nothing
        Try
            dac = New DataAccessComponent
            Dim params As SqlParameterCollection = dac.ParameterCollection()
            Dim dvw As DataView = Nothing

            params.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            params.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            params.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            params.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID()
            params.Add("@CurrencySymbolID", SqlDbType.Int).Value = intCurrencySymbolID

            Dim bitBookingStartsOnly As Boolean
            Dim intDisplayAmount As Integer
            Dim bitIncludeInactiveRooms As Boolean
            Dim intGroupID As Integer
            Dim bitShowZeroAmount As Boolean

            If Me.Form IsNot Nothing Then
                bitBookingStartsOnly = Me.Form.BookingStartsOnly
                ' SelectedValue is an ID bound by SetDisplayAmount, so it is 1, 2 or 3, matching
                ' DisplayAmount.
                intDisplayAmount = CInt(CType(Me.Form, frmReportSetupSales).cboDisplayAmount.SelectedValue)
                bitIncludeInactiveRooms = Me.Form.IncludeInactiveRooms
                intGroupID = CType(Me.Form, frmReportSetupSales).GroupID
                bitShowZeroAmount = CType(Me.Form, frmReportSetupSales).chkShowZeroAmounts.Checked
            Else
                ' Without a form, booking starts only comes from the saved settings, defaulting to True.
                bitBookingStartsOnly = CBool(Me.GetSetting("BookingStartsOnly", True))
                intDisplayAmount = CInt(Me.GetSetting("DisplayAmount", 1))
                bitIncludeInactiveRooms = CBool(Me.GetSetting("IncludeInactiveRooms", False))
                intGroupID = CInt(Me.GetSetting("GroupID", 0))
                bitShowZeroAmount = CBool(Me.GetSetting("ShowZeroAmount", False))
            End If

            params.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bitBookingStartsOnly
            params.Add("@DisplayAmount", SqlDbType.Int).Value = intDisplayAmount
            params.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = bitIncludeInactiveRooms
            params.Add("@GroupID", SqlDbType.Int).Value = intGroupID

            Dim strProcedure As String = String.Empty
            ' Any other format ID leaves the procedure name empty.
            Select Case CType(intFormatID, SalesbyResourceFormat)
                Case SalesbyResourceFormat.ByBookingDate
                    strProcedure = "tellera_RPT_SalesbyResource"
                Case SalesbyResourceFormat.ByDateAdded
                    strProcedure = "tellera_RPT_SalesbyResource_DateAdded"
            End Select

            Me.AnalysisSettings.StoredProcedure = strProcedure
            ' AnalysisSettings holds the same collection object, so the list parameters added
            ' below also appear there.
            Me.AnalysisSettings.Parameters = params

            ' Runs SetReportingDatabase for this report type before ReportingDatabaseConnection is
            ' checked below, but only when no temporary connection was supplied.
            If Me.TempConnection Is Nothing Then
                Functions.SetReportingDatabase(Me.ReportType)
            End If

            ' There are three routes. A supplied TempConnection is used directly. With no
            ' reporting connection, the component's default connection is used. Otherwise the
            ' reporting connection is used, and only on that route are the five XML filter lists
            ' sent.
            If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                If Me.TempConnection Is Nothing Then
                    dvw = dac.Retrieve(strProcedure, "CurrencyDescription, CategoryDescription, ResourceDescription", params)
                Else
                    dvw = dac.Retrieve(Me.TempConnection, strProcedure, "CurrencyDescription, CategoryDescription, ResourceDescription", params)
                End If
            Else
                ' Each list comes from GetFilterXML for one constraint type.
                params.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Building)
                params.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Status)
                params.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.EventType)
                params.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.GroupType)
                params.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Category)
                dvw = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, strProcedure, "CurrencyDescription, CategoryDescription, ResourceDescription", params)
            End If

            If Not bitShowZeroAmount Then
                ' Hides rows whose Amount is exactly zero. A row of 0 is hidden, while a row of -5
                ' is kept.
                dvw.RowFilter = "Amount <> 0"
            End If

            dac.Dispose()
            ' Clearing dac here stops the Finally block from disposing it a second time on
            ' success. That block still disposes it when an exception skips this line.
            dac = Nothing
            params = Nothing

            Return dvw
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            If dac IsNot Nothing Then dac.Dispose()
        End Try
    End Function

    Private Enum DisplayAmount As Integer
        NetSales = 1
        GrossSales = 2
        Discount = 3
    End Enum

    ''' <summary>
    ''' These values are the FormatID and the ID column of the Formats table. 1 runs
    ''' tellera_RPT_SalesbyResource and 2 runs tellera_RPT_SalesbyResource_DateAdded.
    ''' </summary>
    Public Enum SalesbyResourceFormat As Integer
        ByBookingDate = 1
        ByDateAdded = 2
    End Enum

End Class
