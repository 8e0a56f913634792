' Builds the "Status Changes By Booking" report, from its setup form and grid analysis settings
' through the loaded data to the finished ActiveReports document. The constructor turns on the
' filters and defines the analysis grid. ShowForm opens the sales setup form and fills its amount
' combo. GetReport then calls LoadReportData and BuildReportComment and can append a criteria
' report. Each options read comes from the open form when Form is set, otherwise from saved
' settings through GetSetting. So the same code serves interactive runs and runs without a form.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Functions

Public Class StatusChangesByBooking
    Inherits ReportSetup


#Region "Enumerators"

    Public Enum StatusChangesByBookingFormat
        ByBookingDate = 1
        ByStatusChangedDate = 2
    End Enum

    Private Enum DisplayAmount
        NetSales = 1
        GrossSales = 2
        Discount = 3
    End Enum

#End Region

#Region "Public Subroutines"

    ''' <summary>
    ''' Delegates with no setup ID and no connection, so the report later falls back to the
    ''' reporting or default database.
    ''' </summary>
    Public Sub New()
        MyClass.New(0, Nothing)
    End Sub

    ''' <summary>
    ''' Any exception goes to ErrorHandler instead of propagating, so a failure can leave the object
    ''' only partly configured.
    ''' </summary>
    Public Sub New(Optional reportSetupID As Integer = 0, Optional connection As SqlClient.SqlConnection = Nothing)

        Try
            Me.ReportSetupID = reportSetupID
            ' A non-null connection here overrides the reporting-database lookup in
            ' LoadReportData.
            Me.TempConnection = connection
            Me.ReportType = Common.Constants.ReportType.StatusChangesByBooking

            Title = "Status Changes By Booking"

            'Setup filters.
            UseBuildings = True
            UseCategories = True
            UseStatuses = True
            UseGroupTypes = True
            UseEventTypes = True

            'Setup status filters.
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            ShowStatusCanceled = True
            ShowStatusWait = True

            'Setup category filters.
            ShowCategoryCAT = True
            ShowCategoryRES = True
            ShowCategoryROM = True
            ShowCategoryRSO = True


            GetData()

            'Setup analysis fields.
            AnalysisSettings.IDLevel = Common.Constants.AnalysisIDLevel.FunctionSpaceID
            ' Column indexes here are positions in the analysis grid: 15 visible columns, money at
            ' 14, date at 1 and times at 2 and 3.
            AnalysisSettings.ColumnsVisible = 15
            AnalysisSettings.MoneyColumns.Add(14)
            AnalysisSettings.DateColumns.Add(1)
            AnalysisSettings.TimeColumns.Add(2)
            AnalysisSettings.TimeColumns.Add(3)
            ' Each caption maps a result column name to the header shown in the grid; some headers
            ' come from site-configured titles.
            AnalysisSettings.Captions.Add(New BaseObjects.DXGridCaption("TimeEventStart", "Start"))
            AnalysisSettings.Captions.Add(New BaseObjects.DXGridCaption("TimeEventEnd", "End"))
            AnalysisSettings.Captions.Add(New BaseObjects.DXGridCaption("GroupName", Common.Globals.Variables.TELLERASettings.GroupTitleSingular))
            AnalysisSettings.Captions.Add(New BaseObjects.DXGridCaption("RoomDescription", "Location"))
            AnalysisSettings.Captions.Add(New BaseObjects.DXGridCaption("BillingReference", Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular))
            AnalysisSettings.Captions.Add(New BaseObjects.DXGridCaption("PONumber", Common.Globals.Variables.TELLERASettings.PONumberTitle))
            AnalysisSettings.Captions.Add(New BaseObjects.DXGridCaption("BookingAmount", "Sales"))

            ' Supplies @BookingID from each row's BookingID column when drilling into analysis.
            AnalysisSettings.OtherParameters.Add(New BaseObjects.AnalysisParameter("@BookingID", "BookingID", SqlDbType.Int))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub


#End Region

#Region "Private Functions"

    ''' <summary>
    ''' Composes the header text: the period, the date-type suffix, an optional group name and the
    ''' user's free-text comment after a blank line.
    ''' </summary>
    Private Function BuildReportComment(strDateType As String) As String

        Dim strComment As String

        ' Dates are compared as formatted strings, so a start and end on the same day but at
        ' different times still print as one date, e.g. "Reporting Period: <date> (Booking
        ' Dates)".
        If Format(startDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) = Format(endDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) Then
            strComment = "Reporting Period: " & Format(startDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
        Else
            strComment = "Reporting Period: " & Format(startDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format(endDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
        End If

        'Add the date type the report order is sorted by, if designated for the current format.
        If Len(strDateType) > 0 Then
            strComment = strComment & " " & strDateType
        End If

        Dim strReportComment As String = String.Empty
        Dim strGroupName As String = String.Empty
        Dim intGroupID As Integer
        ' The form path trusts the form's group name; the settings path only has an ID and must
        ' look the name up.
        If Not Form Is Nothing Then
            strReportComment = CType(Form, frmReportSetupSales).ReportComment
            intGroupID = CType(Form, frmReportSetupSales).GroupID
            strGroupName = CType(Form, frmReportSetupSales).GroupName
        Else
            strReportComment = CStr(GetSetting("ReportComment", String.Empty))
            intGroupID = CInt(GetSetting("GroupID", 0))

            ' Without a positive ID no query is made, so the name stays empty.
            If intGroupID > 0 Then
                Dim dac As DataAccessComponent = New DataAccessComponent
                Dim dtrGroupName As DataTableReader = dac.ExecuteReader(TempConnection, "SELECT GroupName FROM dbo.tblGroup WHERE ID = " & CStr(intGroupID))

                ' If no group row matches, the name stays empty and the comment gets a bare " - "
                ' suffix.
                If dtrGroupName.Read Then
                    strGroupName = CStr(dtrGroupName("GroupName"))
                End If

                ' The reader and the component are closed here because the function has no
                ' Try/Finally to release them on error.
                dtrGroupName.Close()
                dac.Dispose()
                dtrGroupName = Nothing

            End If

        End If


        ' The name is appended only for a selected group (ID above 0).
        If intGroupID > 0 Then
            strComment = strComment & " - " & strGroupName
        End If

        If Len(strReportComment) > 0 Then
            ' Two line breaks set the user's comment off as a separate paragraph below the period
            ' line.
            strComment = strComment & vbCrLf & vbCrLf & strReportComment
        End If

        Return strComment

    End Function

    ''' <summary>
    ''' Builds the Description/ID table of the two report formats and exposes it through Formats for
    ''' the base class.
    ''' </summary>
    Protected Overrides Sub SetFormats()

        Try

            '***************************************************************************
            '
            'Create formats data table and object.
            '
            '***************************************************************************
            Dim dtFormats As New DataTable("Data")
            dtFormats.Columns.Add("Description", Type.GetType("System.String"))
            dtFormats.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dtFormats, GetFormat(StatusChangesByBookingFormat.ByBookingDate), StatusChangesByBookingFormat.ByBookingDate)
            AddFormat(dtFormats, GetFormat(StatusChangesByBookingFormat.ByStatusChangedDate), StatusChangesByBookingFormat.ByStatusChangedDate)

            Formats = New DataView(dtFormats)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Captions for the formats; an unknown value yields an empty string, which GetReport also
    ''' passes as the criteria caption.
    ''' </summary>
    Private Function GetFormat(ByVal format As StatusChangesByBookingFormat) As String

        Select Case format
            Case StatusChangesByBookingFormat.ByBookingDate
                Return "By Booking Date"
            Case StatusChangesByBookingFormat.ByStatusChangedDate
                Return "By Status Changed Date"
            Case Else
                Return String.Empty
        End Select

    End Function

    ''' <summary>
    ''' Requires Form to be an open frmReportSetupSales, so ShowForm calls it only after creating
    ''' the form.
    ''' </summary>
    Private Sub SetDisplayAmount()

        Try

            '***************************************************************************
            '
            'Create display amount data table and object.
            '
            '***************************************************************************
            Dim dtDisplayAmount As New DataTable("Data")
            dtDisplayAmount.Columns.Add("Description", Type.GetType("System.String"))
            dtDisplayAmount.Columns.Add("ID", Type.GetType("System.Int32"))

            ' AddFormat is reused just to add Description/ID rows; the IDs are the enum values
            ' later read back from SelectedValue.
            AddFormat(dtDisplayAmount, GetDisplayAmount(DisplayAmount.NetSales), DisplayAmount.NetSales)
            AddFormat(dtDisplayAmount, GetDisplayAmount(DisplayAmount.GrossSales), DisplayAmount.GrossSales)
            AddFormat(dtDisplayAmount, GetDisplayAmount(DisplayAmount.Discount), DisplayAmount.Discount)


            Dim vDisplay As New DataView(dtDisplayAmount)
            With CType(Form, frmReportSetupSales)
                .cboDisplayAmount.DataSource = vDisplay
                .cboDisplayAmount.DisplayMember = "Description"
                .cboDisplayAmount.ValueMember = "ID"
            End With

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Also maps a saved DisplayAmount number back to its caption when no form is open; an
    ''' out-of-range value such as 4 gives an empty caption.
    ''' </summary>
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
    ''' Runs the stored procedure with dates, setup, user, format and option parameters, then
    ''' narrows the result with row filters for zero values.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView

        Dim dac As New DataAccessComponent
        Try
            Dim sqlParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim vData As DataView = Nothing

            sqlParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = startDate
            sqlParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = endDate
            sqlParameters.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            sqlParameters.Add("@UserID", SqlDbType.Int).Value = GetUserID()
            sqlParameters.Add("@FormatID", SqlDbType.Int).Value = intFormatID

            Dim blnBookingStartsOnly As Boolean
            Dim intDisplayAmount As Integer
            Dim blnIncludeInactiveRooms As Boolean
            Dim intGroupID As Integer
            Dim blnShowZeroAmounts As Boolean
            Dim blnIncludeZeroCharges As Boolean

            ' Both branches fill the same six locals, so everything after this point is
            ' independent of where the options came from.
            If Not Form Is Nothing Then
                blnBookingStartsOnly = Form.BookingStartsOnly
                intDisplayAmount = CInt(CType(Form, frmReportSetupSales).cboDisplayAmount.SelectedValue)
                blnIncludeInactiveRooms = Form.IncludeInactiveRooms
                intGroupID = CType(Form, frmReportSetupSales).GroupID
                blnShowZeroAmounts = CType(Form, frmReportSetupSales).chkShowZeroAmounts.Checked
                blnIncludeZeroCharges = CType(Form, frmReportSetupSales).chkNoCharges.Checked
            Else
                ' Without a form, the saved setting decides, defaulting to booking starts only.
                ' The form path takes this value from the user.
                blnBookingStartsOnly = CBool(GetSetting("BookingStartsOnly", True))
                intDisplayAmount = CInt(GetSetting("DisplayAmount", 1))
                blnIncludeInactiveRooms = CType(GetSetting("IncludeInactiveRooms", False), Boolean)
                intGroupID = CInt(GetSetting("GroupID", 0))
                blnShowZeroAmounts = CType(GetSetting("ShowZeroAmount", False), Boolean)
                blnIncludeZeroCharges = CType(GetSetting("IncludeZeroCharges", False), Boolean)
            End If

            sqlParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = blnBookingStartsOnly
            sqlParameters.Add("@DisplayAmount", SqlDbType.Int).Value = intDisplayAmount
            sqlParameters.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = blnIncludeInactiveRooms
            sqlParameters.Add("@GroupID", SqlDbType.Int).Value = intGroupID


            Dim strStoredProcedure As String = "tellera_RPT_StatusChangesByBooking"

            ' The parameter collection is handed to the analysis settings before the filter-list
            ' parameters are added on the reporting path.
            AnalysisSettings.Parameters = sqlParameters
            AnalysisSettings.StoredProcedure = strStoredProcedure

            'This allows the report to run properly from within the reporting site too.
            If TempConnection Is Nothing Then SetReportingDatabase(ReportType)

            ' A supplied connection always wins; otherwise the reporting connection is used when
            ' one was set, else the component's default connection.
            If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                If TempConnection Is Nothing Then
                    vData = dac.Retrieve(strStoredProcedure, "CurrencyDescription, Status, Date, TimeEventStart, BookingID, Category", sqlParameters)
                Else
                    vData = dac.Retrieve(TempConnection, strStoredProcedure, "CurrencyDescription, Status, Date, TimeEventStart, BookingID, Category", sqlParameters)
                End If
            Else
                ' Filter selections go as XML parameters only on the reporting-database path; the
                ' other two paths send none.
                sqlParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Building)
                sqlParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Status)
                sqlParameters.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.EventType)
                sqlParameters.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.GroupType)
                sqlParameters.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Category)
                vData = dac.Retrieve(Common.DataAccessComponent.ReportingDatabaseConnection, strStoredProcedure, "CurrencyDescription, Status, Date, TimeEventStart, BookingID, Category", sqlParameters)
            End If

            ' Setting dac to Nothing keeps the Finally block from disposing it a second time on
            ' success.
            dac.Dispose()
            dac = Nothing
            sqlParameters = Nothing

            ' The two zero options are applied client-side rather than sent to the procedure. With
            ' both off the filter becomes "Charges <> 0 AND Amount <> 0".
            If Not blnIncludeZeroCharges Then
                vData.RowFilter = "Charges <> 0"
            End If

            If Not blnShowZeroAmounts Then
                ' Checking for an empty filter avoids a leading " AND " when only the amount
                ' filter applies.
                If vData.RowFilter = String.Empty Then
                    vData.RowFilter = "Amount <> 0"
                Else
                    vData.RowFilter = vData.RowFilter & " AND Amount <> 0"
                End If
            End If

            Return vData

        Catch ex As Exception
            ErrorHandler(ex)
            ' Callers receive Nothing on failure, so GetReport then binds the report to no data.
            Return Nothing
        Finally
            If dac IsNot Nothing Then dac.Dispose()
        End Try

    End Function

#End Region

#Region "Public Functions"

    ''' <summary>
    ''' Creates the report, binds the loaded data, sets the amount caption, detail visibility and
    ''' header comment, then returns it.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

        Try

            Dim strDisplayAmount As String
            Dim blnShowDetailSection As Boolean
            Dim blnIncludeReportCriteria As Boolean

            Dim report As DataDynamics.ActiveReports.ActiveReport = Nothing

            If Not Form Is Nothing Then
                ' The form path uses the combo's visible text; the settings path rebuilds the same
                ' caption from the stored number.
                strDisplayAmount = CType(Form, frmReportSetupSales).cboDisplayAmount.Text
                blnShowDetailSection = CType(Form, frmReportSetupSales).chkShowDetail.Checked
            Else
                Dim intDisplayAmount As Integer = CInt(GetSetting("DisplayAmount", 1))
                strDisplayAmount = GetDisplayAmount(CType(intDisplayAmount, DisplayAmount))
                blnShowDetailSection = CType(GetSetting("ShowDetails", False), Boolean)
                ' This flag is set only on the settings path; with a form open it stays False and
                ' no criteria pages are appended.
                blnIncludeReportCriteria = CType(GetSetting("IncludeReportCriteria", False), Boolean)
            End If

            report = New rptStatusChangesByBooking
            report.DataSource = LoadReportData(FormatID)

            CType(report, rptStatusChangesByBooking).DisplayAmount = strDisplayAmount
            report.Sections("Detail").Visible = blnShowDetailSection

            ' Any other FormatID value leaves ReportComment unset.
            Select Case CType(FormatID, StatusChangesByBookingFormat)
                Case StatusChangesByBookingFormat.ByBookingDate
                    CType(report, rptStatusChangesByBooking).ReportComment = BuildReportComment("(Booking Dates)")
                Case StatusChangesByBookingFormat.ByStatusChangedDate
                    CType(report, rptStatusChangesByBooking).ReportComment = BuildReportComment("(Status Changed Date)")
            End Select

            If blnIncludeReportCriteria Then

                Dim marg As New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
                report.PageSettings.Margins = marg
                ' The main report must be run first so its Document has pages to which the
                ' criteria pages can be added.
                report.Run()


                Dim rptCriteria As DataDynamics.ActiveReports.ActiveReport = GetReportCriteriaReport(False, GetFormat(CType(FormatID, StatusChangesByBookingFormat)))
                rptCriteria.Run()


                ' Criteria pages follow the report's own pages in a single document.
                report.Document.Pages.AddRange(rptCriteria.Document.Pages)

            End If

            Return report

        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' The order matters: the form must exist before SetDisplayAmount fills its combo, and options
    ''' are enabled before it is shown.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

        Try

            Form = New frmReportSetupSales(Me)
            Form.MdiParent = frmBase
            CType(Form, frmReportSetupSales).EnableNoCharges = True
            CType(Form, frmReportSetupSales).EnableShowDetails = True
            SetDisplayAmount()
            Form.Show()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
