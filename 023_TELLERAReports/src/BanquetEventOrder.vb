' Builds the banquet event order report and its setup form. The constructor stores optional
' reservation, booking and date values for prefilling the form, registers the four formats, sets
' the base report flags and then calls GetData. GetReport takes its options from the setup form
' when one exists and from saved settings otherwise. It loads master rows through LoadReportData
' and detail rows through LoadBanquetEventOrderDetails, then binds either one report to all rows
' or one report per booking. LoadReportData must run before the per-booking loop because it is
' what assigns dvwBookingIDs. GetReport sets the shared PersistConnection flag for its whole run
' and clears it on both the normal and the error path.
Imports DataDynamics

''' <summary>
''' Summary of BanquetEventOrder.
''' </summary>
Public Class BanquetEventOrder
    Inherits TELLERA.Common.BaseObjects.ReportSetup

    ''' <summary>
    ''' Prefill values passed to the constructor; ShowForm copies them into the setup form only when
    ''' this is non-zero.
    ''' </summary>
    Private intReservationID As Integer
    Private intBookingID As Integer
    ''' <summary>
    ''' Start and end dates copied into the setup form together with the reservation ID, whether or
    ''' not a booking ID is given.
    ''' </summary>
    Private dteStartDate As DateTime
    Private dteEndDate As DateTime
    ''' <summary>
    ''' Second result table of the last LoadReportData call, sorted like the master rows. It drives
    ''' the one-report-per-booking loop in GetReport and stays Nothing until LoadReportData has run.
    ''' </summary>
    Private dvwBookingIDs As DataView

#Region " Constructors "

    ''' <summary>
    ''' Passes zero IDs, MinValue dates, setup ID 0 and no connection, so ShowForm later leaves the
    ''' reservation, booking and date fields untouched.
    ''' </summary>
    Public Sub New()
        MyClass.New(0, 0, Date.MinValue, Date.MinValue, 0, Nothing)
    End Sub

    ''' <summary>
    ''' Opens a saved report setup by ID, with zero IDs and MinValue dates so nothing is prefilled
    ''' in the form.
    ''' </summary>
    Public Sub New(ByVal reportSetupID As Integer, ByVal connection As SqlClient.SqlConnection)
        MyClass.New(0, 0, Date.MinValue, Date.MinValue, reportSetupID, connection)
    End Sub

    ''' <summary>
    ''' SetFormats runs before the base properties are set, and GetData runs last, after ReportType,
    ''' the connection and the filter flags are in place. Any exception is passed to ErrorHandler.
    ''' </summary>
    Public Sub New(ByVal intReservation As Integer, ByVal intBooking As Integer, ByVal dteFirstBooking As DateTime, ByVal dteLastBooking As DateTime, Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlClient.SqlConnection = Nothing)
        MyBase.New()

        Try
            '   store pertinent data, if any
            intReservationID = intReservation
            intBookingID = intBooking
            dteStartDate = dteFirstBooking
            dteEndDate = dteLastBooking

            '   load the report formats
            SetFormats()

            '   set properties for this report
            MyBase.ReportSetupID = reportSetupID
            ' Leaving this Nothing makes the loaders call SetReportingDatabase and choose a
            ' connection themselves instead of using a caller-supplied one.
            TempConnection = connection
            ReportType = Common.Constants.ReportType.BanquetEventOrder
            Title = "Banquet Event Order"
            UseBuildings = True
            UseStatuses = True
            UseCategories = True
            UseEventTypes = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            ShowStatusWait = True
            ShowStatusCanceled = True
            ShowCategoryRES = True
            ShowCategoryRSO = True
            ShowCategoryCAT = True
            ShowCategoryACT = True
            ShowCategoryATT = True
            ShowCategoryNOT = True

            '   load report information
            GetData()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Enumerations "

    ''' <summary>
    ''' These values are the IDs stored in SetFormats and compared with FormatID. Standard and
    ''' ByBookingDate set the sort order, and each TwoColumns variant only adds the TwoColumns flag
    ''' to its base format.
    ''' </summary>
    Public Enum BanquetEventOrderFormat
        Standard = 1
        ByBookingDate = 2
        StandardTwoColumns = 3
        ByBookingDateTwoColumns = 4
    End Enum

#End Region

#Region " Overridden Methods "

    ''' <summary>
    ''' Returns an unrun report when the setup form exists. Without a form in per-booking mode it
    ''' runs each booking report and gathers their pages into the first one. Errors give Nothing.
    ''' </summary>
    Public Overrides Function GetReport() As ActiveReports.ActiveReport
        Try
            Dim report As ActiveReports.ActiveReport = Nothing
            Dim detailreport As ActiveReports.ActiveReport = Nothing
            Dim dvwBooking As DataView = Nothing
            Dim dvwDetail As DataView = Nothing

            Dim bnReportSetup As Boolean
            Dim strReportComment As String
            Dim bnShowPrice As Boolean
            Dim bnShowUDFs As Boolean
            Dim bnUsePageBreaks As Boolean

            '   persist the connection in the base object
            Common.DataAccessComponent.PersistConnection = True

            ' Values on the setup form take priority. Saved settings, which default to False or
            ' empty, are read only when no form is shown.
            If Not Form Is Nothing Then
                bnReportSetup = CType(Form, frmReportSetupBanquetEventOrder).chkSetPagesNumbersByBooking.Checked
                strReportComment = CType(Form, frmReportSetupBanquetEventOrder).ReportComment
                bnShowPrice = CType(Form, frmReportSetupBanquetEventOrder).chkShowPrice.Checked
                bnShowUDFs = CType(Form, frmReportSetupBanquetEventOrder).chkShowUDFs.Checked
                bnUsePageBreaks = CType(Form, frmReportSetupBanquetEventOrder).chkUsePageBreaks.Checked
            Else
                bnReportSetup = CType(GetSetting("SetPagesNumbersByBooking", False), Boolean)
                strReportComment = CType(GetSetting("ReportComment", String.Empty), String)
                bnShowPrice = CType(GetSetting("ShowPrice", False), Boolean)
                bnShowUDFs = CType(GetSetting("ShowUDFs", False), Boolean)
                bnUsePageBreaks = CType(GetSetting("UsePageBreaks", False), Boolean)
            End If

            '   set the report recordsource accordingly...
            Select Case CType(FormatID, BanquetEventOrderFormat)
                ' All four formats share one path. A FormatID outside the enum matches no case, so
                ' report stays Nothing and that is what is returned.
                Case BanquetEventOrderFormat.Standard, BanquetEventOrderFormat.ByBookingDate, BanquetEventOrderFormat.StandardTwoColumns, BanquetEventOrderFormat.ByBookingDateTwoColumns
                    dvwBooking = Nothing
                    dvwDetail = Nothing

                    '   load the report's data
                    Dim dvwMaster As DataView = LoadReportData(FormatID)
                    If TempConnection Is Nothing Then
                        dvwDetail = Me.LoadBanquetEventOrderDetails()
                    Else
                        dvwDetail = Me.LoadBanquetEventOrderDetails(TempConnection)
                    End If

                    ' One report bound to every master row, with the detail view handed over as
                    ' SubReportData.
                    If Not bnReportSetup Then
                        report = New rptBanquetEventOrder()
                        DirectCast(report, rptBanquetEventOrder).DataSource = dvwMaster
                        DirectCast(report, rptBanquetEventOrder).TempConnection = TempConnection
                        DirectCast(report, rptBanquetEventOrder).ReportComment = strReportComment
                        DirectCast(report, rptBanquetEventOrder).DisplayPricing = bnShowPrice
                        DirectCast(report, rptBanquetEventOrder).ShowUDFs = bnShowUDFs
                        DirectCast(report, rptBanquetEventOrder).SubReportData = dvwDetail
                        ' With page breaks off, the booking group footer no longer forces a new
                        ' page and is shrunk to 0.3 so bookings run on one after another.
                        If Not bnUsePageBreaks Then
                            DirectCast(report, rptBanquetEventOrder).gfBookingID.NewPage = ActiveReports.NewPage.None
                            DirectCast(report, rptBanquetEventOrder).gfBookingID.Height = 0.3F
                        End If
                        Select Case CType(FormatID, BanquetEventOrderFormat)
                            Case BanquetEventOrderFormat.StandardTwoColumns, BanquetEventOrderFormat.ByBookingDateTwoColumns
                                DirectCast(report, rptBanquetEventOrder).TwoColumns = True
                        End Select
                    Else
                        Dim dvBooking As DataView
                        Dim dvDetail As DataView
                        ' One report per booking, taken in the order of dvwBookingIDs, which is
                        ' sorted by the same fields as the master rows.
                        For Each drvwBooking As DataRowView In dvwBookingIDs
                            '   filter the main body to the single booking
                            dvwMaster.RowFilter = "BookingID = " & drvwBooking("ID")
                            If dvwMaster.Count > 0 Then
                                '   load the booking table
                                dvBooking = New DataView(dvwMaster.Table)
                                dvBooking.RowFilter = dvwMaster.RowFilter
                                dvBooking.Sort = dvwMaster.Sort

                                '   load the detail field data
                                dvDetail = New DataView(dvwDetail.Table)
                                dvDetail.RowFilter = dvwDetail.RowFilter
                                dvDetail.Sort = dvwDetail.Sort

                                ' The first booking that has rows becomes the host report. Every
                                ' later booking becomes a separate detail report.
                                If report Is Nothing Then
                                    'Booking
                                    report = New rptBanquetEventOrder()
                                    DirectCast(report, rptBanquetEventOrder).DataSource = dvBooking
                                    DirectCast(report, rptBanquetEventOrder).TempConnection = TempConnection
                                    DirectCast(report, rptBanquetEventOrder).ReportComment = strReportComment
                                    DirectCast(report, rptBanquetEventOrder).DisplayPricing = bnShowPrice
                                    DirectCast(report, rptBanquetEventOrder).ShowUDFs = bnShowUDFs
                                    DirectCast(report, rptBanquetEventOrder).SubReportData = dvDetail
                                    Select Case CType(FormatID, BanquetEventOrderFormat)
                                        Case BanquetEventOrderFormat.StandardTwoColumns, BanquetEventOrderFormat.ByBookingDateTwoColumns
                                            DirectCast(report, rptBanquetEventOrder).TwoColumns = True
                                    End Select

                                    ' With no form there is no preview step, so the host report is
                                    ' given fixed margins and run straight away, which lets later
                                    ' pages be appended to its document.
                                    If Form Is Nothing Then
                                        Dim marginsReport As New ActiveReports.Document.Margins(0.5F, 0.25F, 0.4F, 0.25F)
                                        report.PageSettings.Margins = marginsReport
                                        report.Run()
                                    End If

                                Else
                                    'Booking
                                    detailreport = New rptBanquetEventOrder()
                                    DirectCast(detailreport, rptBanquetEventOrder).DataSource = dvBooking
                                    DirectCast(detailreport, rptBanquetEventOrder).TempConnection = TempConnection
                                    DirectCast(detailreport, rptBanquetEventOrder).ReportComment = strReportComment
                                    DirectCast(detailreport, rptBanquetEventOrder).DisplayPricing = bnShowPrice
                                    DirectCast(detailreport, rptBanquetEventOrder).ShowUDFs = bnShowUDFs
                                    DirectCast(detailreport, rptBanquetEventOrder).SubReportData = dvDetail
                                    Select Case CType(FormatID, BanquetEventOrderFormat)
                                        Case BanquetEventOrderFormat.StandardTwoColumns, BanquetEventOrderFormat.ByBookingDateTwoColumns
                                            DirectCast(detailreport, rptBanquetEventOrder).TwoColumns = True
                                    End Select

                                    ' With a form, later bookings are queued in MergeReports.
                                    ' Without one, each is run with the same margins and its pages
                                    ' are appended to the host document.
                                    If Not Form Is Nothing Then
                                        MergeReports.Add(detailreport)
                                    Else
                                        Dim marginsReport As New ActiveReports.Document.Margins(0.5F, 0.25F, 0.4F, 0.25F)
                                        detailreport.PageSettings.Margins = marginsReport
                                        detailreport.Run()
                                        report.Document.Pages.AddRange(detailreport.Document.Pages)
                                    End If
                                End If
                            End If
                        Next

                        '   just in case...
                        If report Is Nothing Then
                            report = New rptBanquetEventOrder()
                            DirectCast(report, rptBanquetEventOrder).DataSource = dvwMaster
                        End If
                    End If
            End Select

            '   release the persisted connection
            Common.DataAccessComponent.PersistConnection = False

            '   return an instance of the report
            GetReport = report

        Catch ex As Exception
            ' Cleared before the error is handled so that a failure does not leave the connection
            ' persisted.
            Common.DataAccessComponent.PersistConnection = False
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The table has Description and ID columns, with one row per enum value. The ID matches the
    ''' values that GetReport and LoadReportData compare against FormatID.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dtReportFormats As New DataTable("Data")
            dtReportFormats.Columns.Add("Description", Type.GetType("System.String"))
            dtReportFormats.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dtReportFormats, "Standard", BanquetEventOrderFormat.Standard)
            AddFormat(dtReportFormats, "By Booking Date", BanquetEventOrderFormat.ByBookingDate)
            AddFormat(dtReportFormats, "Standard (Two Columns)", BanquetEventOrderFormat.StandardTwoColumns)
            AddFormat(dtReportFormats, "By Booking Date (Two Columns)", BanquetEventOrderFormat.ByBookingDateTwoColumns)

            Formats = New DataView(dtReportFormats)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the setup form as an MDI child of frmBase and marks categories as required. Prefilled
    ''' values are applied only when a reservation ID was given, and the booking ID only when it is
    ''' non-zero as well.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try
            Form = New frmReportSetupBanquetEventOrder(Me)
            Form.MdiParent = frmBase
            CType(Form, frmReportSetupBanquetEventOrder).CategoriesRequired = True

            If intReservationID <> 0 Then
                CType(Form, frmReportSetupBanquetEventOrder).txtReservationID.Text = CStr(intReservationID)
                If intBookingID <> 0 Then
                    CType(Form, frmReportSetupBanquetEventOrder).txtBookingID.Text = CStr(intBookingID)
                End If
                CType(Form, frmReportSetupBanquetEventOrder).StartDate = dteStartDate
                CType(Form, frmReportSetupBanquetEventOrder).EndDate = dteEndDate
            End If

            Form.Show()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Runs tellera_RPT_BanquetEventOrder and returns a view of its first table. It also replaces
    ''' dvwBookingIDs with a view of the second table. Both views are sorted by fields that depend
    ''' on the format. On failure it returns Nothing.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Dim dacReport As Common.DataAccessComponent = Nothing
        Try
            dacReport = New Common.DataAccessComponent()
            Dim spcParameters As SqlClient.SqlParameterCollection = dacReport.ParameterCollection()
            Dim sqlDS As DataSet

            Dim strSortFields As String = String.Empty

            '   set up the parameters
            spcParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            spcParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            spcParameters.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            spcParameters.Add("@UserID", SqlDbType.Int).Value = GetUserID()

            '   set up the parameters
            Dim strReservationID As String = String.Empty
            Dim strBookingID As String = String.Empty
            Dim bnBookingStartsOnly As Boolean
            Dim bnServiceOrderDetailsOnly As Boolean

            ' if using the form
            If Not Form Is Nothing Then
                ' Reservation and booking restrictions exist only on the form. Empty text boxes
                ' leave the matching parameters out.
                bnBookingStartsOnly = Form.BookingStartsOnly
                bnServiceOrderDetailsOnly = CType(Form, frmReportSetupBanquetEventOrder).chkServiceOrderDetailsOnly.Checked
                strReservationID = CType(Form, frmReportSetupBanquetEventOrder).txtReservationID.Text
                strBookingID = CType(Form, frmReportSetupBanquetEventOrder).txtBookingID.Text
            Else
                ' Without a form, BookingStartsOnly comes from the saved settings, defaulting to
                ' True, and no reservation or booking restriction is sent.
                bnBookingStartsOnly = CType(GetSetting("BookingStartsOnly", True), Boolean)
                bnServiceOrderDetailsOnly = CType(GetSetting("ServiceOrderDetailsOnly", False), Boolean)
            End If

            spcParameters.Add("@ServiceOrderDetailsOnly", SqlDbType.Bit).Value = bnServiceOrderDetailsOnly
            spcParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bnBookingStartsOnly
            ' The text box content is assigned to an Int parameter, so it is converted only when
            ' the command executes.
            If strReservationID <> String.Empty Then spcParameters.Add("@ReservationID", SqlDbType.Int).Value = strReservationID
            If strBookingID <> String.Empty Then spcParameters.Add("@BookingID", SqlDbType.Int).Value = strBookingID

            '   set the report recordsource accordingly...
            Select Case CType(intFormatID, BanquetEventOrderFormat)
                ' Standard layouts group by name, reservation and start time. By-booking-date
                ' layouts sort by start time alone. These sort strings are also applied to the
                ' second result table, so that table must include the same columns.
                Case BanquetEventOrderFormat.Standard, BanquetEventOrderFormat.StandardTwoColumns
                    strSortFields = "GroupName, ReservationID, TimeBookingStart"
                Case BanquetEventOrderFormat.ByBookingDate, BanquetEventOrderFormat.ByBookingDateTwoColumns
                    strSortFields = "TimeBookingStart"
            End Select

            '   set the report connection
            If TempConnection Is Nothing Then Functions.SetReportingDatabase(ReportType)

            ' There are three routes. The default connection and TempConnection send only the
            ' scalar parameters, while the reporting database connection also receives the
            ' building, status, event type and category filters as XML.
            If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                If TempConnection Is Nothing Then
                    sqlDS = dacReport.RetrieveDataset("tellera_RPT_BanquetEventOrder", spcParameters)
                Else
                    sqlDS = dacReport.RetrieveDataset(TempConnection, "tellera_RPT_BanquetEventOrder", spcParameters)
                End If
            Else
                spcParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Building)
                spcParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Status)
                spcParameters.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.EventType)
                spcParameters.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Category)
                sqlDS = dacReport.RetrieveDataset(Common.DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_BanquetEventOrder", spcParameters)
            End If

            ' Table 0 holds the master rows and table 1 the booking IDs read by GetReport's
            ' per-booking loop.
            Dim dtViews As New DataView(sqlDS.Tables(0))
            dtViews.Sort = strSortFields

            dvwBookingIDs = New DataView(sqlDS.Tables(1))
            dvwBookingIDs.Sort = strSortFields

            '   clean up
            dacReport.Dispose()
            dacReport = Nothing
            spcParameters = Nothing

            Return dtViews

        Catch ex As Exception
            ' Disposes the data access object on the error path, because the normal cleanup above
            ' is skipped when an exception occurs.
            If dacReport IsNot Nothing Then dacReport.Dispose()
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs tellera_RPT_BanquetEventOrderDetails with the same connection routing as
    ''' LoadReportData. Rows come back sorted by booking, currency, print sequence and start times.
    ''' Activity rows then have their description rewritten in place.
    ''' </summary>
    Private Function LoadBanquetEventOrderDetails(Optional ByVal cnn As SqlClient.SqlConnection = Nothing) As DataView
        Dim dacBanquetEventOrder As Common.DataAccessComponent = Nothing
        Try
            Dim bnBookingStartsOnly As Boolean
            Dim intHighlightDays As Integer
            Dim dvwItems As DataView
            dacBanquetEventOrder = New Common.DataAccessComponent
            Dim spcParameters As SqlClient.SqlParameterCollection = dacBanquetEventOrder.ParameterCollection
            Dim bnShowItemNotes, bnShowItemSpecialInstructions, bnShowItemSelections, bnShowItemSelectionNotes As Boolean
            Dim strReservationID As String

            '   set the parameters
            spcParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            spcParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            spcParameters.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            spcParameters.Add("@UserID", SqlDbType.Int).Value = GetUserID()

            strReservationID = String.Empty

            ' if using the form
            If Not Form Is Nothing Then
                ' Highlight days and the four item display switches come from the form, or from
                ' settings defaulting to 0 and False.
                bnBookingStartsOnly = Form.BookingStartsOnly
                intHighlightDays = CType(Form, frmReportSetupBanquetEventOrder).HighlightDays
                bnShowItemNotes = CType(Form, frmReportSetupBanquetEventOrder).chkShowItemNotes.Checked
                bnShowItemSpecialInstructions = CType(Form, frmReportSetupBanquetEventOrder).chkShowItemSpecialInstructions.Checked
                bnShowItemSelections = CType(Form, frmReportSetupBanquetEventOrder).chkShowItemSelections.Checked
                bnShowItemSelectionNotes = CType(Form, frmReportSetupBanquetEventOrder).chkShowItemSelectionNotes.Checked
            Else
                bnBookingStartsOnly = CType(GetSetting("BookingStartsOnly", True), Boolean)
                intHighlightDays = CInt(GetSetting("HighlightDays", 0))
                bnShowItemNotes = CType(GetSetting("ShowItemNotes", False), Boolean)
                bnShowItemSpecialInstructions = CType(GetSetting("ShowItemSpecialInstructions", False), Boolean)
                bnShowItemSelections = CType(GetSetting("ShowItemSelections", False), Boolean)
                bnShowItemSelectionNotes = CType(GetSetting("ShowItemSelectionNotes", False), Boolean)
            End If

            spcParameters.Add("@HighlightDays", SqlDbType.Int).Value = intHighlightDays
            spcParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bnBookingStartsOnly

            spcParameters.Add("@ShowItemNotes", SqlDbType.Bit).Value = bnShowItemNotes
            spcParameters.Add("@ShowItemSpecialInstructions", SqlDbType.Bit).Value = bnShowItemSpecialInstructions
            spcParameters.Add("@ShowItemSelections", SqlDbType.Bit).Value = bnShowItemSelections
            spcParameters.Add("@ShowItemSelectionNotes", SqlDbType.Bit).Value = bnShowItemSelectionNotes

            If strReservationID <> String.Empty Then spcParameters.Add("@ReservationID", SqlDbType.Int).Value = strReservationID

            '   retrieve the details
            '   set the report connection
            If TempConnection Is Nothing Then Functions.SetReportingDatabase(ReportType)

            If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                If TempConnection Is Nothing Then
                    ' The second argument is the sort order of the returned view, and it begins
                    ' with BookingID so that detail rows group by booking.
                    dvwItems = dacBanquetEventOrder.Retrieve("tellera_RPT_BanquetEventOrderDetails", "BookingID, CurrencyDescription, PrintSequence, SOStartTime, CategoryDescription, SOID, ActStartTime, SeqNo", spcParameters)
                Else
                    dvwItems = dacBanquetEventOrder.Retrieve(TempConnection, "tellera_RPT_BanquetEventOrderDetails", "BookingID, CurrencyDescription, PrintSequence, SOStartTime, CategoryDescription, SOID, ActStartTime, SeqNo", spcParameters)
                End If
            Else
                spcParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Building)
                spcParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Status)
                spcParameters.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.EventType)
                spcParameters.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(TELLERA.Common.Constants.ReportConstraintType.Category)
                dvwItems = dacBanquetEventOrder.Retrieve(Common.DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_BanquetEventOrderDetails", "BookingID, CurrencyDescription, PrintSequence, SOStartTime, CategoryDescription, SOID, ActStartTime, SeqNo", spcParameters)
            End If

            ' For ACT rows the times are prefixed to the description using the user's time format.
            ' For example, start 9:00 AM, end 10:30 AM and "Setup" give "9:00 AM - 10:30 AM
            ' Setup". With only a start time it gives "9:00 AM Setup", and with no times the trim
            ' leaves "Setup".
            For Each rowItem As DataRowView In dvwItems
                '   tweak the ResourceDescription for Activities
                If rowItem("ResourceCategoryTypeCode") = "ACT" Then
                    Dim strText As String = String.Empty

                    '   get the TIMES formatted
                    If Not Common.Globals.Functions.IsNull(rowItem("ActStartTime")) Then strText = Format(rowItem("ActStartTime"), Common.Globals.Variables.TELLERAUser.FormatTime)
                    If Not Common.Globals.Functions.IsNull(rowItem("ActStartTime")) AndAlso Not Common.Globals.Functions.IsNull(rowItem("ActEndTime")) Then strText &= " - "
                    If Not Common.Globals.Functions.IsNull(rowItem("ActEndTime")) Then strText &= Format(rowItem("ActEndTime"), Common.Globals.Variables.TELLERAUser.FormatTime)

                    '   get the DESCRIPTION part
                    strText &= " " & rowItem("ResourceDescription")

                    '   store the results in the datatable
                    rowItem("ResourceDescription") = strText.Trim
                End If
            Next

            '   clean up
            dacBanquetEventOrder.Dispose()
            dacBanquetEventOrder = Nothing
            spcParameters = Nothing

            Return dvwItems

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            ' On success the variable was already set to Nothing, so this disposes only when an
            ' error cut the method short.
            If dacBanquetEventOrder IsNot Nothing Then dacBanquetEventOrder.Dispose()
        End Try
    End Function

#End Region

End Class
