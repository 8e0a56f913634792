' Builds the Sales by Reservation report. Its inputs come from an open frmReportSetupSales when
' one exists, or else from saved settings. The constructor sets the allowed constraints and the
' analysis grid layout. GetReport picks a format, gets rows through LoadReportData, fills
' rptSalesByReservation with the amount label and a period comment, and can append criteria pages.
' LoadReportData builds one SQL parameter collection that it shares with AnalysisSettings, so a
' drill-down reruns the same stored procedure. ShowForm must create the form before
' SetDisplayAmount binds its combo.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports ActiveReports = DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document


Public Class SalesbyReservation
    Inherits ReportSetup

#Region "Enumerations"

    ''' <summary>
    ''' The values are the format IDs compared against FormatID: ByBookingDate is 1 and ByDateAdded
    ''' is 2, so each maps to its own stored procedure and comment suffix.
    ''' </summary>
    Public Enum SalesbyReservationFormat
        ByBookingDate = 1
        ByDateAdded
    End Enum

    Private Enum DisplayAmount
        NetSales = 1
        GrossSales
        Discount
    End Enum

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Delegates to the overload with no setup ID and no connection.
    ''' </summary>
    Public Sub New()
        Me.New(0, Nothing)
    End Sub

    Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As System.Data.SqlClient.SqlConnection = Nothing)
        Try
            ' Identity, connection and report type are assigned first, ahead of the GetData call
            ' further down.
            Me.ReportSetupID = reportSetupID
            Me.TempConnection = connection
            Me.ReportType = Common.Constants.ReportType.SalesbyReservation
            Me.Title = "Sales by Reservation"

            ' These flags enable the constraint kinds that LoadReportData later sends as XML
            ' lists: buildings, statuses, event types, group types and categories.
            Me.UseBuildings = True
            Me.UseCategories = True
            Me.UseStatuses = True
            Me.UseEventTypes = True
            Me.UseGroupTypes = True

            ' These must be set to true to support the analysis/ drilldown feature of the report.
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True
            Me.ShowStatusCanceled = True
            Me.ShowStatusWait = True
            Me.ShowCategoryCAT = True
            Me.ShowCategoryRES = True
            Me.ShowCategoryROM = True
            Me.ShowCategoryRSO = True

            ' Get Constraints to this report
            Me.GetData()

            ' Set analysis settings.
            With Me.AnalysisSettings
                .IDLevel = Common.Constants.AnalysisIDLevel.Event
                .ColumnsVisible = 6
                .MoneyColumns.Add(5) ' Amount
                ' The group column caption follows the configured singular group title rather than
                ' a fixed word.
                .Captions.Add(New DXGridCaption("GroupName", TELLERASettings.GroupTitleSingular))
                .Captions.Add(New DXGridCaption("RepInitials", "Rep"))
                .Captions.Add(New DXGridCaption("EventTypeDescription", "Event Type"))
                .Captions.Add(New DXGridCaption("Amount", "Sales"))

                ' Add a parameter specifying the report drill is looking at ResID
                .OtherParameters.Add(New AnalysisParameter("@ReservationID", "ResID", SqlDbType.Int))
            End With
        Catch ex As Exception
            ' Failures are reported and not rethrown, so the object still exists with whatever
            ' settings were applied before the error.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Generate Report"

    ''' <summary>
    ''' Builds the header text "Reporting Period: &lt;start&gt; thru &lt;end&gt; &lt;suffix&gt;",
    ''' then adds " - &lt;group&gt;" when a group is chosen, and finally the user comment after a
    ''' blank line.
    ''' </summary>
    Private Function BuildReportComment(ByVal strDateType As String) As String
        Dim strReturn As String
        ' The dates are compared after short-date formatting, so a start and end on the same day
        ' with different times print as one date.
        If Format(Me.StartDate, TELLERAUser.FormatDateShort) = Format(Me.EndDate, TELLERAUser.FormatDateShort) Then
            strReturn = "Reporting Period: " & Format(Me.StartDate, TELLERAUser.FormatDateShort)
        Else
            strReturn = "Reporting Period: " & Format(Me.StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, TELLERAUser.FormatDateShort)
        End If
        If Len(strDateType) > 0 Then
            strReturn &= " " & strDateType
        End If

        Dim strComment As String = String.Empty
        Dim strGroup As String = String.Empty
        Dim intGroupID As Integer

        If Me.Form IsNot Nothing Then
            ' With an open form, the comment and group come straight from it, so no database
            ' lookup is needed.
            strComment = CType(Me.Form, frmReportSetupSales).ReportComment
            intGroupID = CType(Me.Form, frmReportSetupSales).GroupID
            strGroup = CType(Me.Form, frmReportSetupSales).GroupName
        Else
            ' Without a form, the comment and group ID come from saved settings, with an empty
            ' comment and 0 as defaults.
            strComment = CType(Me.GetSetting("ReportComment", String.Empty), String)
            intGroupID = CInt(Me.GetSetting("GroupID", 0))

            If intGroupID > 0 Then
                Dim dac As New Common.DataAccessComponent
                ' Looks up the group's name by ID through TempConnection. If no row comes back,
                ' strGroup stays empty.
                Dim dtrReader As System.Data.DataTableReader = dac.ExecuteReader(Me.TempConnection, "SELECT GroupName FROM dbo.tblGroup WHERE ID = " & intGroupID)
                If dtrReader.Read Then
                    strGroup = CStr(dtrReader("GroupName"))
                End If
                dtrReader.Close()
                dac.Dispose()
                dtrReader = Nothing
            End If
        End If

        ' Only a selected group (ID above 0) appends " - " followed by its name.
        If intGroupID > 0 Then
            ' If the lookup found no row, the text still gets " - " with nothing after it.
            strReturn &= " - " & strGroup
        End If

        If Len(strComment) > 0 Then
            ' Two line breaks put the user's comment in its own paragraph under the period line.
            strReturn &= vbNewLine & vbNewLine & strComment
        End If

        Return strReturn

    End Function

    Public Overrides Function GetReport() As ActiveReports.ActiveReport
        Dim myReport As ActiveReports.ActiveReport = Nothing
        Dim ds As DataView = Nothing
        Dim strAmountDescription As String
        Dim blnIncludeCriteria As Boolean

        Try
            ' Display Amount
            If Me.Form IsNot Nothing Then
                ' The form path takes the label from the combo's visible text and leaves
                ' blnIncludeCriteria False, so criteria pages are only added in the settings path.
                strAmountDescription = CType(Me.Form, frmReportSetupSales).cboDisplayAmount.Text
            Else
                Dim myDisplayAmount As Integer = CInt(Me.GetSetting("DisplayAmount", 1))
                ' The stored integer is converted to the enum and then to its label. For example,
                ' 2 gives "Gross Sales", and an unknown value gives an empty string.
                strAmountDescription = GetDisplayAmount(CType(myDisplayAmount, DisplayAmount))
                blnIncludeCriteria = CBool(Me.GetSetting("IncludeReportCriteria", False))
            End If

            Select Case Me.FormatID
                Case SalesbyReservationFormat.ByBookingDate
                    ' The currency symbol ID is always passed as 0 here.
                    ds = LoadReportData(SalesbyReservationFormat.ByBookingDate, 0)

                Case SalesbyReservationFormat.ByDateAdded
                    ds = LoadReportData(SalesbyReservationFormat.ByDateAdded, 0)

            End Select

            'only creating 1 report
            myReport = New rptSalesByReservation
            ' Any FormatID other than the two cases leaves ds as Nothing, so the report is bound
            ' to no data.
            myReport.DataSource = ds
            CType(myReport, rptSalesByReservation).DisplayAmount = strAmountDescription


            ' The suffix names which date drives the period. Other format IDs leave ReportComment
            ' unset.
            Select Case Me.FormatID
                Case SalesbyReservationFormat.ByBookingDate
                    CType(myReport, rptSalesByReservation).ReportComment = Me.BuildReportComment("(Booking Dates)")

                Case SalesbyReservationFormat.ByDateAdded
                    CType(myReport, rptSalesByReservation).ReportComment = Me.BuildReportComment("(Date Added)")

            End Select

            ' Add report criteria
            If blnIncludeCriteria Then
                ' Page Settings for finished report
                Dim m As New Margins(0.5F, 0.25F, 0.4F, 0.25F)
                ' Margins are applied before Run, so the pages are laid out with them.
                myReport.PageSettings.Margins = m

                Dim criteriaReport As ActiveReports.ActiveReport
                ' The main report must run first so its Document has pages. The criteria report is
                ' then run, and its pages are appended after the sales pages.
                myReport.Run()
                criteriaReport = GetReportCriteriaReport(False, GetFormat(CType(Me.FormatID, SalesbyReservationFormat)))
                criteriaReport.Run()
                myReport.Document.Pages.AddRange(criteriaReport.Document.Pages)
                ' Don't dispose criteria report or it breaks the other report.
            End If

            Return myReport
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            ' Callers receive Nothing on failure and must check for it.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sends the dates, setup, user, currency and option values as parameters, picks the stored
    ''' procedure from the format, and returns the rows as a DataView. Zero-amount rows are filtered
    ''' out unless the user asked for them.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer, ByVal intCurrencySymbolID As Integer) As DataView
        Dim dac As Common.DataAccessComponent = Nothing
        Try
            dac = New Common.DataAccessComponent
            Dim sqlParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim ds As DataView = Nothing
            Dim blnbookingStartsOnly As Boolean
            Dim intAmount As Integer
            Dim blnIncludeInactiveRooms As Boolean
            Dim blnShowZeroAmounts As Boolean
            Dim intGroupID As Integer

            ' Report Date Parameters
            sqlParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            sqlParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate

            ' Other parameters
            sqlParameters.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            ' The current user ID is sent alongside the setup ID with every call.
            sqlParameters.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID
            sqlParameters.Add("@CurrencySymbolID", SqlDbType.Int).Value = intCurrencySymbolID

            If Me.Form IsNot Nothing Then
                blnbookingStartsOnly = CType(Me.Form, frmReportSetupSales).BookingStartsOnly
                ' SelectedValue is the ID column bound in SetDisplayAmount, so it is 1, 2 or 3.
                intAmount = CInt(CType(Me.Form, frmReportSetupSales).cboDisplayAmount.SelectedValue)
                blnIncludeInactiveRooms = CType(Me.Form, frmReportSetupSales).IncludeInactiveRooms
                intGroupID = CType(Me.Form, frmReportSetupSales).GroupID
                blnShowZeroAmounts = CType(Me.Form, frmReportSetupSales).chkShowZeroAmounts.Checked
            Else
                ' Without the form, booking starts only comes from the saved settings, defaulting
                ' to True.
                blnbookingStartsOnly = CBool(Me.GetSetting("BookingStartsOnly", True))
                ' The setting keys are read exactly as written. A missing key gives the default
                ' passed here.
                intAmount = CInt(Me.GetSetting("DisplayAmount", 1))
                blnIncludeInactiveRooms = CBool(Me.GetSetting("IncludeInactiveRooms", False))
                intGroupID = CInt(Me.GetSetting("GroupID", 0))
                blnShowZeroAmounts = CBool(Me.GetSetting("ShowZeroAmount", False))
            End If

            sqlParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = blnbookingStartsOnly
            sqlParameters.Add("@DisplayAmount", SqlDbType.Int).Value = intAmount
            sqlParameters.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = blnIncludeInactiveRooms
            sqlParameters.Add("@GroupID", SqlDbType.Int).Value = intGroupID

            Dim strStoredProcedureName As String = String.Empty
            Select Case intFormatID
                Case SalesbyReservationFormat.ByBookingDate
                    ' The format chooses the procedure. Any other ID leaves the name empty.
                    strStoredProcedureName = "tellera_RPT_SalesbyReservation"
                Case SalesbyReservationFormat.ByDateAdded
                    strStoredProcedureName = "tellera_RPT_SalesbyReservation_DateAdded"
            End Select

            ' Set the stored procedure name & parameters to be used if Analysis is needed.
            Me.AnalysisSettings.StoredProcedure = strStoredProcedureName
            ' The collection is assigned by reference, so the XML lists added below also reach the
            ' analysis drill-down.
            Me.AnalysisSettings.Parameters = sqlParameters

            If TempConnection Is Nothing Then
                ' The reporting database is only prepared when no temporary connection was
                ' supplied.
                Functions.SetReportingDatabase(Me.ReportType)
            End If

            ' Get the data. We use a temporary connection if it is passed and the use the reporting database if it is available.
            If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                ' There are three routes. With no reporting connection and no temp connection, the
                ' default connection is used. A temp connection always wins. Otherwise the
                ' reporting connection is used, along with the filter lists.
                If TempConnection Is Nothing Then
                    ds = dac.Retrieve(strStoredProcedureName, "CurrencyDescription, GroupName, EventName", sqlParameters)
                Else
                    ds = dac.Retrieve(Me.TempConnection, strStoredProcedureName, "CurrencyDescription, GroupName, EventName", sqlParameters)
                End If
            Else
                ' Only the reporting database route sends the constraint selections as XML
                ' parameters.
                sqlParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Building)
                sqlParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Status)
                sqlParameters.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.EventType)
                sqlParameters.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.GroupType)
                sqlParameters.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Category])
                ds = dac.Retrieve(Common.DataAccessComponent.ReportingDatabaseConnection, strStoredProcedureName, "CurrencyDescription, GroupName, EventName", sqlParameters)

            End If

            If Not blnShowZeroAmounts Then
                ' Only exact zeros are hidden. For example, amounts 0, 12.50 and -4 leave 12.50
                ' and -4 visible.
                ds.RowFilter = "Amount <> 0"
            End If


            ' On the success path; if an exception occurs, the catch below disposes it and returns Nothing.
            dac.Dispose()
            ' Clearing the local reference does not clear AnalysisSettings.Parameters, which still
            ' holds the collection.
            dac = Nothing
            sqlParameters = Nothing

            Return ds
        Catch ex As Exception
            ' dac may still be Nothing if its creation failed, hence the check.
            If dac IsNot Nothing Then
                dac.Dispose()
            End If
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

#End Region

#Region "Form Methods"

    ''' <summary>
    ''' Fills the format choice list as a Description/ID table, one row for each
    ''' SalesbyReservationFormat value.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim myTable As New DataTable("Data")
            myTable.Columns.Add("Description", Type.GetType("System.String"))
            myTable.Columns.Add("ID", Type.GetType("System.Int32"))

            Me.AddFormat(myTable, GetFormat(SalesbyReservationFormat.ByBookingDate), SalesbyReservationFormat.ByBookingDate)
            Me.AddFormat(myTable, GetFormat(SalesbyReservationFormat.ByDateAdded), SalesbyReservationFormat.ByDateAdded)

            Me.Formats = New DataView(myTable)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' These labels appear in the format list and are also passed to the criteria report in
    ''' GetReport.
    ''' </summary>
    Private Function GetFormat(ByVal format As SalesbyReservationFormat) As String
        Select Case format
            Case SalesbyReservationFormat.ByBookingDate
                Return "By Booking Date"
            Case SalesbyReservationFormat.ByDateAdded
                Return "By Date Added"

            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Reuses AddFormat to build the Description/ID table for the amount combo. It requires Form to
    ''' be set, because the cast on Form runs unguarded.
    ''' </summary>
    Private Sub SetDisplayAmount()
        Try
            Dim myTable As New DataTable("Data")
            myTable.Columns.Add("Description", Type.GetType("System.String"))
            myTable.Columns.Add("ID", Type.GetType("System.Int32"))

            Me.AddFormat(myTable, GetDisplayAmount(DisplayAmount.NetSales), DisplayAmount.NetSales)
            Me.AddFormat(myTable, GetDisplayAmount(DisplayAmount.GrossSales), DisplayAmount.GrossSales)
            Me.AddFormat(myTable, GetDisplayAmount(DisplayAmount.Discount), DisplayAmount.Discount)

            Dim myView As New DataView(myTable)

            CType(Me.Form, frmReportSetupSales).cboDisplayAmount.DataSource = myView
            CType(Me.Form, frmReportSetupSales).cboDisplayAmount.DisplayMember = "Description"
            CType(Me.Form, frmReportSetupSales).cboDisplayAmount.ValueMember = "ID"
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unknown values return an empty string, which then becomes the report's amount label.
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
    ''' The order matters: the form is created and parented first, and SetDisplayAmount binds the
    ''' combo before Show so that the list is filled when the form appears.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try
            Me.Form = New frmReportSetupSales(Me)
            Me.Form.MdiParent = frmBase
            SetDisplayAmount()
            Me.Form.Show()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
