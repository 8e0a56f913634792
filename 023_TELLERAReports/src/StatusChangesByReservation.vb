' Sets up and produces a report of reservation status changes, using either an open setup form or
' saved settings. The constructor sets filters, flags and analysis grid captions, then calls
' GetData. ShowForm opens frmReportSetupSales and fills its display-amount list. GetReport reads
' options, gets rows through LoadReportData, adds a header comment for the chosen format, and can
' append report-criteria pages. A Nothing Form means saved settings supply every option, and
' LoadReportData leaves the stored procedure name and parameters in AnalysisSettings.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects

Public Class StatusChangesByReservation
    Inherits ReportSetup

    ''' <summary>
    ''' reportSetupID defaults to 0. A non-Nothing connection is kept in TempConnection, and both
    ''' LoadReportData and the group-name lookup in BuildReportComment then query through it.
    ''' </summary>
    Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlClient.SqlConnection = Nothing)
        Try
            Me.ReportSetupID = reportSetupID
            TempConnection = connection
            ReportType = Constants.ReportType.StatusChangesByReservation
            Title = "Status Changes By Reservation"
            UseBuildings = True
            UseCategories = True
            UseStatuses = True
            UseEventTypes = True
            UseGroupTypes = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            ShowStatusCanceled = True
            ShowStatusWait = True
            ShowCategoryCAT = True
            ShowCategoryRES = True
            ShowCategoryROM = True
            ShowCategoryRSO = True
            GetData()

            With AnalysisSettings
                .IDLevel = AnalysisIDLevel.Reservation
                .ColumnsVisible = 8
                .MoneyColumns.Add(7)
                .Captions.Add(New DXGridCaption("GroupName", Variables.TELLERASettings.GroupTitleSingular))
                .Captions.Add(New DXGridCaption("RepInitials", "Rep"))
                .Captions.Add(New DXGridCaption("EventTypeDescription", "Event Type"))
                .Captions.Add(New DXGridCaption("Amount", "Sales"))

                ' Pairs an @ReservationID int parameter with the ResID column of the analysis
                ' rows.
                .OtherParameters.Add(New AnalysisParameter("@ReservationID", "ResID", SqlDbType.Int))
            End With
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#Region "Private Functions"
    ''' <summary>
    ''' Builds header text from these parts: the reporting period, the date-type label, the group
    ''' name when a group is selected, and then the user's comment after a blank line. For example:
    ''' "Reporting Period: start thru end (Booking Dates) - GroupName".
    ''' </summary>
    Private Function BuildReportComment(ByVal strDateType As String) As String
        Dim strReportComment As String

        ' The dates are compared as formatted strings, so two dates that format the same in the
        ' user's short date format print as a single date with no "thru".
        If Format$(StartDate, Variables.TELLERAUser.FormatDateShort) = Format$(EndDate, Variables.TELLERAUser.FormatDateShort) Then
            strReportComment = "Reporting Period: " & Format$(StartDate, Variables.TELLERAUser.FormatDateShort)
        Else
            strReportComment = "Reporting Period: " & Format$(StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format$(EndDate, Variables.TELLERAUser.FormatDateShort)
        End If

        If Len(strDateType) > 0 Then
            strReportComment = strReportComment & " " & strDateType
        End If

        Dim txtReportComment As String = String.Empty
        Dim strGroupName As String = String.Empty
        Dim intGroupID As Integer
        ' When a form is open, its fields win. Otherwise the saved settings are used, and only the
        ' group ID is stored, so the name has to be looked up.
        If Form IsNot Nothing Then
            txtReportComment = CType(Form, frmReportSetupSales).ReportComment
            intGroupID = CType(Form, frmReportSetupSales).GroupID
            strGroupName = CType(Form, frmReportSetupSales).GroupName
        Else
            txtReportComment = GetSetting("ReportComment", String.Empty)
            intGroupID = GetSetting("GroupID", 0)
            If intGroupID > 0 Then
                Dim data As DataAccessComponent = New DataAccessComponent()
                Dim dr As DataTableReader = data.ExecuteReader(TempConnection, "SELECT GroupName FROM dbo.tblGroup WHERE ID = " & intGroupID)
                ' If no row matches the ID, strGroupName stays empty, but the " - " separator is
                ' still appended below because the ID is above 0.
                If dr.Read() Then
                    strGroupName = dr("GroupName")
                End If

                dr.Close()
                data.Dispose()
                dr = Nothing
            End If
        End If

        ' Only a selected group (ID above 0) appends " - " and the name.
        If intGroupID > 0 Then
            strReportComment = strReportComment & " - " & strGroupName
        End If

        If Len(txtReportComment) > 0 Then
            ' Two line breaks leave a blank line between the generated header and the user's
            ' free-text comment.
            strReportComment = strReportComment & vbCrLf & vbCrLf & txtReportComment
        End If

        Return strReportComment

    End Function
#End Region
#Region "Public Functions"
    ''' <summary>
    ''' Returns Nothing after handling any exception, so callers must check the result.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rep As DataDynamics.ActiveReports.ActiveReport = Nothing
            Dim strDisplayAmount As String

            Dim includeReportCriteria As Boolean

            ' includeReportCriteria is only read from saved settings, so it stays False whenever a
            ' form is open and no criteria pages are added then.
            If Form IsNot Nothing Then
                strDisplayAmount = CType(Form, frmReportSetupSales).cboDisplayAmount.Text
            Else
                ' A missing setting falls back to 1, which is DisplayAmount.NetSales, so the label
                ' reads "Net Sales".
                Dim intDisplayAmount As Integer = Me.GetSetting("DisplayAmount", 1)
                strDisplayAmount = Me.GetDisplayAmount(intDisplayAmount)

                includeReportCriteria = GetSetting("IncludeReportCriteria", False)
            End If

            rep = New rptStatusChangesByReservation
            rep.DataSource = LoadReportData(FormatID)

            CType(rep, rptStatusChangesByReservation).DisplayAmount = strDisplayAmount

            ' A FormatID outside the two enum values leaves ReportComment unassigned.
            Select Case FormatID
                Case StatusChangesByReservationFormat.ByBookingDate
                    CType(rep, rptStatusChangesByReservation).ReportComment = BuildReportComment("(Booking Dates)")
                Case StatusChangesByReservationFormat.ByStatusChangedDate
                    CType(rep, rptStatusChangesByReservation).ReportComment = BuildReportComment("(Status Changed Date)")
            End Select

            If includeReportCriteria Then
                ' The margins are set before Run so the main pages lay out with them.
                Dim dm = New DataDynamics.ActiveReports.Document.Margins(0.5!, 0.25!, 0.4!, 0.25!)
                rep.PageSettings.Margins = dm
                ' rep must already be run for its Document pages to exist, because the criteria
                ' report's pages are appended to them, so rep is returned already rendered in this
                ' case.
                rep.Run()

                Dim r = Me.GetReportCriteriaReport(False, Me.GetFormat(Me.FormatID))
                r.Run()
                rep.Document.Pages.AddRange(r.Document.Pages)
            End If


            Return rep

        Catch ex As Exception
            Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Gives the two report formats as Description/ID rows, where ID holds the
    ''' StatusChangesByReservationFormat value that becomes FormatID.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dt As DataTable = New DataTable("Data")
            dt.Columns.Add("Description", Type.GetType("System.String"))
            dt.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dt, GetFormat(StatusChangesByReservationFormat.ByBookingDate), StatusChangesByReservationFormat.ByBookingDate)
            AddFormat(dt, GetFormat(StatusChangesByReservationFormat.ByStatusChangedDate), StatusChangesByReservationFormat.ByStatusChangedDate)

            Formats = New DataView(dt)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The same text appears in the format list and is passed to the criteria report, and unknown
    ''' values give an empty string.
    ''' </summary>
    Private Function GetFormat(ByVal format As StatusChangesByReservationFormat) As String

        Select Case format
            Case StatusChangesByReservationFormat.ByBookingDate
                Return "By Booking Date"

            Case StatusChangesByReservationFormat.ByStatusChangedDate
                Return "By Status Changed Date"

            Case Else
                Return String.Empty

        End Select
    End Function
#Region "Display Amount combo box"
    Private Sub SetDisplayAmount()
        Try
            Dim dt As DataTable = New DataTable("Data")
            dt.Columns.Add("Description", Type.GetType("System.String"))
            dt.Columns.Add("ID", Type.GetType("System.Int32"))
            AddFormat(dt, GetDisplayAmount(DisplayAmount.NetSales), DisplayAmount.NetSales)
            AddFormat(dt, GetDisplayAmount(DisplayAmount.GrossSales), DisplayAmount.GrossSales)
            AddFormat(dt, GetDisplayAmount(DisplayAmount.Discount), DisplayAmount.Discount)

            Dim dv As DataView = New DataView(dt)

            CType(Form, frmReportSetupSales).cboDisplayAmount.DataSource = dv
            CType(Form, frmReportSetupSales).cboDisplayAmount.DisplayMember = "Description"
            CType(Form, frmReportSetupSales).cboDisplayAmount.ValueMember = "ID"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' These integers are what the DisplayAmount setting and the combo's SelectedValue carry, and
    ''' saved settings default to 1.
    ''' </summary>
    Private Enum DisplayAmount
        NetSales = 1
        GrossSales = 2
        Discount = 3
    End Enum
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
#End Region
    Enum StatusChangesByReservationFormat
        ByBookingDate = 1
        ByStatusChangedDate = 2
    End Enum
    ''' <summary>
    ''' The form is assigned before SetDisplayAmount because that method casts Form to
    ''' frmReportSetupSales.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            Form = New frmReportSetupSales(Me)
            Form.MdiParent = frmBase
            SetDisplayAmount()
            Form.Show()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the status-change stored procedure with date, setup, user, format and option
    ''' parameters, and returns its rows sorted by currency, status, group and event. After any
    ''' exception it returns Nothing.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Dim data As DataAccessComponent = Nothing
        Try
            data = New DataAccessComponent()
            Dim params As SqlClient.SqlParameterCollection = data.ParameterCollection()

            Dim dv As DataView = Nothing
            params.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            params.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            params.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            params.Add("@UserID", SqlDbType.Int).Value = GetUserID()
            params.Add("@FormatID", SqlDbType.Int).Value = intFormatID


            Dim bookingStartsOnly As Boolean
            Dim intDisplayAmount As Integer
            Dim includeInactiveRooms As Boolean
            Dim intGroupID As Integer
            Dim showZeroValues As Boolean
            If Form IsNot Nothing Then
                ' BookingStartsOnly and IncludeInactiveRooms are read from the base form type,
                ' while the rest need the frmReportSetupSales cast.
                bookingStartsOnly = Form.BookingStartsOnly
                intDisplayAmount = CType(Form, frmReportSetupSales).cboDisplayAmount.SelectedValue
                includeInactiveRooms = Form.IncludeInactiveRooms
                intGroupID = CType(Form, frmReportSetupSales).GroupID
                showZeroValues = CType(Form, frmReportSetupSales).chkShowZeroAmounts.Checked
            Else
                ' Without a form, the saved setting decides, defaulting to booking starts only.
                bookingStartsOnly = GetSetting("BookingStartsOnly", True)
                intDisplayAmount = Me.GetSetting("DisplayAmount", 1)
                includeInactiveRooms = Me.GetSetting("IncludeInactiveRooms", False)
                intGroupID = GetSetting("GroupID", 0)
                ' The saved-settings key is "ShowZeroAmount", but the form's checkbox is
                ' chkShowZeroAmounts.
                showZeroValues = GetSetting("ShowZeroAmount", False)
            End If

            params.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bookingStartsOnly
            params.Add("@DisplayAmount", SqlDbType.Int).Value = intDisplayAmount
            params.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = includeInactiveRooms
            params.Add("@GroupID", SqlDbType.Int).Value = intGroupID

            Dim storedProcName As String = "tellera_RPT_StatusChangesByReservation"
            ' AnalysisSettings holds a reference to the same collection, so the filter parameters
            ' added below in the reporting-database branch also appear there.
            AnalysisSettings.StoredProcedure = storedProcName
            AnalysisSettings.Parameters = params

            ' Without a passed connection, the reporting database is chosen for this report type
            ' before the connection check below.
            If TempConnection Is Nothing Then
                Functions.SetReportingDatabase(ReportType)
            End If
            ' A reporting database connection, when set, is used unless a temporary connection
            ' was passed in.
            If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                If TempConnection Is Nothing Then
                    ' Neither a reporting nor a temporary connection is set, so Retrieve runs on
                    ' the component's own connection.
                    dv = data.Retrieve(storedProcName, "CurrencyDescription, Status, GroupName, EventName", params)
                Else
                    dv = data.Retrieve(TempConnection, storedProcName, "CurrencyDescription, Status, GroupName, EventName", params)
                End If
            Else
                ' The building, status, event type, group type and category filters are sent as
                ' XML only on the reporting-database path.
                params.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Building)
                params.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Status)
                params.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.EventType)
                params.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.GroupType)
                params.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Category)

                dv = data.Retrieve(DataAccessComponent.ReportingDatabaseConnection, storedProcName, "CurrencyDescription, Status, GroupName, EventName", params)
            End If


            ' Unless zero amounts are wanted, rows whose Amount is 0 are hidden through the view's
            ' filter, and the underlying table keeps them.
            If showZeroValues = False Then
                dv.RowFilter = "Amount <> 0"
            End If

            data.Dispose()
            ' Setting data to Nothing stops the Finally block from disposing it a second time,
            ' while on an exception Finally still disposes it.
            data = Nothing
            params = Nothing

            Return dv
        Catch ex As Exception
            Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            If data IsNot Nothing Then data.Dispose()
        End Try
    End Function
#End Region
End Class
