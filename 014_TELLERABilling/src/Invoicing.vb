''' <summary>
''' Builds customer invoices and billing worksheets from the result sets of
''' tellera_RES_Confirmation, driven by the options on a frmReportSetupInvoicing form. The
''' constructor picks invoice or worksheet mode, which fixes the report type, the title and the
''' formats offered. ShowForm creates the setup form, which later calls cast Me.Form to.
''' LoadReportData turns the form's controls into procedure parameters and spreads the returned
''' tables over shared DataViews and a header-field list. GetReport and PrintDevExpressReport hand
''' those same views and the stored invoice and due dates to a report, so in invoice mode they show
''' only what the last load left.
''' </summary>
Public Class Invoicing
    Inherits Common.BaseObjects.ReportSetup

    ''' <summary>
    ''' Views over the procedure's result tables: LoadReportData replaces their Table on each load
    ''' and sets sort and filter, and the reports are given these same view objects.
    ''' </summary>
    Private dvwHeader As New DataView
    Private dvwDetail As New DataView
    Private dvwDepartment As New DataView
    Private dvwDeposits As New DataView
    Private dvwSummary As New DataView
    ''' <summary>
    ''' The invoice and due dates are only stored here and handed to the confirmation report in
    ''' GetReport and PrintDevExpressReport.
    ''' </summary>
    Private dteInvoiceDate As DateTime
    Private dteDueDate As DateTime
    Private intDepartmentID As Integer
    Private intReservationID As Integer
    ''' <summary>
    ''' True selects worksheet mode: the worksheet report classes, the two extra formats and the
    ''' summary table read in LoadReportData.
    ''' </summary>
    Private blnBillingWorksheet As Boolean
    ''' <summary>
    ''' Filled from result table 4 and passed to both confirmation report builders.
    ''' </summary>
    Private aintHeaderFields As New ArrayList

#Region "Enums"

    ''' <summary>
    ''' Values match the ID column of the table built in SetFormats and are read back through
    ''' Me.FormatID; Summary changes the report class and skips detail preparation.
    ''' </summary>
    Enum ReportFormats
        ByReservation = 1
        ByFirstBooking = 2
        Summary = 3
    End Enum

#End Region

#Region "Properties"

    ''' <summary>
    ''' Holds no table until LoadReportData has run.
    ''' </summary>
    Public ReadOnly Property DetailData() As DataView
        Get
            Return dvwDetail
        End Get
    End Property

    Public ReadOnly Property HeaderData() As DataView
        Get
            Return dvwHeader
        End Get
    End Property

    Public ReadOnly Property Deposits() As DataView
        Get
            Return dvwDeposits
        End Get
    End Property


    Public Property InvoiceDate() As DateTime
        Get
            Return dteInvoiceDate
        End Get
        Set(ByVal Value As DateTime)
            dteInvoiceDate = Value
        End Set
    End Property

    Public Property DueDate() As DateTime
        Get
            Return dteDueDate
        End Get
        Set(ByVal Value As DateTime)
            dteDueDate = Value
        End Set
    End Property

    Public Property DepartmentID() As Integer
        Get
            Return intDepartmentID
        End Get
        Set(ByVal Value As Integer)
            intDepartmentID = Value
        End Set
    End Property

    Public Property BillingWorksheet() As Boolean
        Get
            Return Me.blnBillingWorksheet
        End Get
        Set(ByVal Value As Boolean)
            Me.blnBillingWorksheet = Value
        End Set
    End Property

    ''' <summary>
    ''' Set before ShowForm to prefill the reservation box on the form; 0 means no reservation.
    ''' </summary>
    Public Property ReservationID() As Integer
        Get
            Return intReservationID
        End Get
        Set(ByVal Value As Integer)
            intReservationID = Value
        End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Construction without an argument gives invoice mode.
    ''' </summary>
    Public Sub New()
        MyClass.New(False)
    End Sub

    ''' <summary>
    ''' Any exception goes to ErrorHandler and is not rethrown, so a failed setup still yields an
    ''' object.
    ''' </summary>
    Public Sub New(ByVal blnWorksheet As Boolean)

        Try
            blnBillingWorksheet = blnWorksheet

            ' The flag is stored first because SetFormats also reads it to decide whether to add
            ' the two worksheet formats.
            If Me.blnBillingWorksheet Then
                SetFormats()

                Me.ReportType = Common.Constants.ReportType.[BillingWorksheet]
                Me.Title = "Billing Worksheet"
            Else
                Me.ReportType = Common.Constants.ReportType.Invoice
                Me.Title = "Invoicing"
            End If

            ' Turns on all four filter kinds and every status and category option.
            Me.UseBuildings = True
            Me.UseStatuses = True
            Me.UseCategories = True
            Me.UseGroupTypes = True

            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True
            Me.ShowStatusWait = True
            Me.ShowStatusCanceled = True

            Me.ShowCategoryACT = True
            Me.ShowCategoryATT = True
            Me.ShowCategoryCAT = True
            Me.ShowCategoryNOT = True
            Me.ShowCategoryRES = True
            Me.ShowCategoryROM = True
            Me.ShowCategoryRSO = True

            ' Called last, once report type, title and filter options are in place.
            Me.GetData()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dates are compared through the user's short date format, so a start and end on the same day
    ''' at different times print one date. The date type follows after a space, and any comment
    ''' typed on the form follows after a blank line.
    ''' </summary>
    Private Function BuildReportComment(ByVal strDateType As String) As String

        Dim strComment As String

        If Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) = _
            Format(Me.EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) Then
            strComment = "Reporting Period: " & Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
        Else
            strComment = "Reporting Period: " & _
                Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) & _
                " thru " & Format(Me.EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
        End If

        If strDateType <> String.Empty Then strComment = strComment & " " & strDateType
        If DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).ReportComment <> String.Empty Then
            strComment = strComment & ControlChars.CrLf & ControlChars.CrLf & DirectCast( _
                Me.Form, TELLERA.Billing.frmReportSetupInvoicing).ReportComment
        End If

        Return strComment

    End Function

    ''' <summary>
    ''' The plain override delegates with False.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Return Me.GetReport(False)
    End Function

    ''' <summary>
    ''' Reads symbol and placement from the selected currency row, so the form needs a currency
    ''' selected. Worksheet mode loads its own data; invoice mode uses what the views already hold.
    ''' Any error is handled and Nothing is returned.
    ''' </summary>
    Public Overloads Function GetReport(ByVal blnInvoice As Boolean) As DataDynamics.ActiveReports.ActiveReport

        Try
            Dim rptReport As DataDynamics.ActiveReports.ActiveReport = Nothing
            Dim drvRow As DataRowView = DirectCast( _
                DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).cboCurrency.SelectedItem, DataRowView)
            Dim strCurrencySymbol As String = CStr(drvRow("Symbol"))
            Dim blnTrailingSymbol As Boolean = CBool(drvRow("TrailingSymbol"))

            If Me.blnBillingWorksheet Then
                ' The format chosen on the form sets the header sort and whether summary rows are
                ' read.
                LoadReportData(CType(Me.FormatID, ReportFormats))

                Select Case CType(Me.FormatID, ReportFormats)
                    Case ReportFormats.Summary
                        rptReport = New rptBillingWorksheetSummary
                        DirectCast(rptReport, rptBillingWorksheetSummary).CurrencySymbol = strCurrencySymbol
                        DirectCast(rptReport, rptBillingWorksheetSummary).TrailingSymbol = blnTrailingSymbol
                        ' The summary report binds only to the summary view.
                        rptReport.DataSource = dvwSummary

                    Case Else
                        rptReport = New rptBillingWorksheet
                        ' Header rows drive the main report and detail rows feed its sub-report.
                        rptReport.DataSource = dvwHeader
                        DirectCast(rptReport, rptBillingWorksheet).SubReportData = Me.dvwDetail
                        DirectCast(rptReport, rptBillingWorksheet).CurrencySymbol = strCurrencySymbol
                        DirectCast(rptReport, rptBillingWorksheet).TrailingSymbol = blnTrailingSymbol
                End Select
            Else
                Dim intReservationID As Integer = 0
                Dim strEmailAddress As String = String.Empty
                ' This is the table's default view, not dvwHeader, so its sort and zero filter do
                ' not apply and hidden rows still count; if no table was loaded, the access throws
                ' and the handler returns Nothing.
                Dim dvwTempData As DataView = dvwHeader.Table.DefaultView

                ' Checks whether every header row shares one reservation: IDs 12, 12, 12 end with
                ' 12 and the first row's email; IDs 12, 15 reset to 0 at the second row and stop.
                ' With no rows the ID stays 0.
                For Each drwData As DataRowView In dvwTempData
                    If Not intReservationID = 0 Then
                        If intReservationID <> drwData("ReservationID") Then
                            intReservationID = 0
                            Exit For
                        End If
                    End If
                    If intReservationID = 0 Then
                        intReservationID = CType(drwData("ReservationID"), Integer)
                        ' Nz turns a null address into an empty string.
                        strEmailAddress = CType(Common.Globals.Functions.Nz(drwData("EmailAddress"), String.Empty), String)
                    End If
                Next

                rptReport = New Reservations.rptConfirmation
                ' Only an invoice for a single reservation gets its reservation ID and email
                ' address set.
                If intReservationID <> 0 Then
                    DirectCast(rptReport, Reservations.rptConfirmation).ReservationID = intReservationID
                    DirectCast(rptReport, Reservations.rptConfirmation).EmailAddress = strEmailAddress
                End If
                ' The report binds the sorted and filtered header view, unlike the scan above.
                rptReport.DataSource = dvwHeader
                DirectCast(rptReport, Reservations.rptConfirmation).ReportName = "Invoice"
                DirectCast(rptReport, Reservations.rptConfirmation).ReportTitle = "Invoice Preview"
                DirectCast(rptReport, Reservations.rptConfirmation).Invoice = True
                DirectCast(rptReport, Reservations.rptConfirmation).HeaderFields = Me.aintHeaderFields
                DirectCast(rptReport, Reservations.rptConfirmation).SubReportData = Me.dvwDetail
                DirectCast(rptReport, Reservations.rptConfirmation).DepartmentData = Me.dvwDepartment
                DirectCast(rptReport, Reservations.rptConfirmation).InvoiceDate = Me.dteInvoiceDate
                DirectCast(rptReport, Reservations.rptConfirmation).DueDate = Me.dteDueDate
                ' The repeat-header choice is read straight from the form's check box.
                DirectCast(rptReport, Reservations.rptConfirmation).RepeatHeader = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkRepeatHeader.Checked
            End If

            Return rptReport

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds the DevExpress confirmation from the views filled by LoadReportData. blnPreview
    ''' changes only the caption text; in both cases the preview form opens as an MDI child of the
    ''' base form.
    ''' </summary>
    Public Sub PrintDevExpressReport(blnPreview As Boolean)
        Try
            Dim report As Reservations.rptDXConfirmation = Nothing
            Dim reservationIDList As List(Of Integer) = New List(Of Integer)
            Dim strHeaderSort As New Text.StringBuilder
            Dim strMessage As String = String.Empty
            Dim p_blnSendToPrinter As Boolean
            If blnPreview Then
                strMessage = "Invoice Preview"
            Else
                strMessage = "Invoice"
            End If
            ' Keeps each reservation ID once, in the header view's sort order. Rows hidden by the
            ' view's filter are skipped, so their reservations are not listed.
            For Each drvHeader As DataRowView In Me.dvwHeader
                If Not reservationIDList.Contains(CType(drvHeader("ReservationID"), Integer)) Then
                    reservationIDList.Add(CInt(drvHeader("ReservationID")))
                End If
            Next

            ' Passes the loaded views, the header fields and both stored dates, so LoadReportData
            ' must have filled them first.
            report = Reservations.Functions.GetDXConfirmationReport(reservationIDList, Nothing, Me.dvwHeader, Me.dvwDepartment, Me.dvwDetail, Nothing, Me.aintHeaderFields, p_blnSendToPrinter, strMessage, True, False, DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkRepeatHeader.Checked, False, Me.dteInvoiceDate, Me.dteDueDate)
            Dim frm As New Reservations.frmDXConfirmationPreview(report, strMessage)
            frm.MdiParent = TELLERA.Common.DataAccessComponent.BaseForm
            frm.Show()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the Description/ID table the format choice binds to. Invoice mode offers only By
    ''' Reservation; worksheet mode offers all three formats.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dtbFormat As New DataTable("Data")

            dtbFormat.Columns.Add("Description", Type.GetType("System.String"))
            dtbFormat.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dtbFormat, "By Reservation", ReportFormats.ByReservation)
            If blnBillingWorksheet Then
                AddFormat(dtbFormat, "By First Booking", ReportFormats.ByFirstBooking)
                AddFormat(dtbFormat, "Summary", ReportFormats.Summary)
            End If

            Me.Formats = New DataView(dtbFormat)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the setup form bound to this object; later data and report calls cast Me.Form to
    ''' this form type.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try
            Me.Form = New TELLERA.Billing.frmReportSetupInvoicing(Me)
            Me.Form.MdiParent = frmBase

            ' A preset reservation is typed into the box, which LoadReportData turns into
            ' @ReservationID, and its dates are fetched.
            If Me.intReservationID <> 0 Then
                DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).txtReservationID.Text = CStr(Me.intReservationID)
                DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).GetReservationDates()
            End If

            Me.Form.Show()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs tellera_RES_Confirmation and spreads its result sets over the views. Tables 0 to 4 are
    ''' detail, header, department, deposits and header fields. Table 5, the summary, is read only
    ''' for worksheets.
    ''' </summary>
    Public Sub LoadReportData(ByVal intFormatID As ReportFormats)

        ' Declared outside Try so Finally can dispose it on failure; on success it is disposed and
        ' set to Nothing first, so Finally does nothing. There is no Catch, so errors reach the
        ' caller.
        Dim Database As Common.DataAccessComponent = Nothing
        Try
            Dim dtsReport As DataSet
            Database = New Common.DataAccessComponent(True)
            Dim ParameterList As SqlClient.SqlParameterCollection = Database.ParameterCollection
            Dim drwData As DataRow

            ' Clearing ensures that only the parameters added below are sent.
            ParameterList.Clear()

            ParameterList.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            ParameterList.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            ParameterList.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            ParameterList.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            ParameterList.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Me.Form.BookingStartsOnly
            ParameterList.Add("@DepartmentID", SqlDbType.Int).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).cboDepartment.SelectedValue

            ' An empty box sends no @ReservationID; otherwise the text goes to an Int parameter
            ' and is converted when the command runs, so non-numeric text fails there.
            If DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).txtReservationID.Text <> String.Empty Then
                ParameterList.Add("@ReservationID", SqlDbType.Int).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).txtReservationID.Text
            End If

            ParameterList.Add("@HeaderMessageID", SqlDbType.Int).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).cboHeaderMessage.SelectedValue
            ParameterList.Add("@FooterMessageID", SqlDbType.Int).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).cboFooterMessage.SelectedValue
            ParameterList.Add("@PrintComments", SqlDbType.Bit).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkPrintComments.Checked
            ParameterList.Add("@PrintReminders", SqlDbType.Bit).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkPrintReminders.Checked
            ParameterList.Add("@PrintUDFs", SqlDbType.Bit).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkPrintUDFs.Checked
            ParameterList.Add("@SuppressReservedTime", SqlDbType.Bit).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkSuppressResTime.Checked
            ' Every run is flagged as an invoice, worksheet or not.
            ParameterList.Add("@Invoice", SqlDbType.Bit).Value = 1
            ParameterList.Add("@PrintItemNotes", SqlDbType.Bit).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkPrintItemNotes.Checked
            ParameterList.Add("@PrintZeroPricedItems", SqlDbType.Bit).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkPrintZeroPricedItems.Checked
            ParameterList.Add("@SuppressLogo", SqlDbType.Bit).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkSuppressLogo.Checked
            ParameterList.Add("@PrintBRAllocation", SqlDbType.Bit).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkPrintBRAllocation.Checked
            ParameterList.Add("@PrintItemSelections", SqlDbType.Bit).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkPrintItemSelections.Checked
            ParameterList.Add("@InvoiceCurrencyID", SqlDbType.Int).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).cboCurrency.SelectedValue
            ParameterList.Add("@SubtotalCategories", SqlDbType.Bit).Value = DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkPrintCategorySubtotals.Checked

            ' Chooses the connection for this report type; without a reporting connection the
            ' default database is queried without the filter lists.
            TELLERA.Reports.Functions.SetReportingDatabase(Me.ReportType)

            If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                dtsReport = Database.RetrieveDataset("tellera_RES_Confirmation", ParameterList)
            Else
                ' Only the reporting path receives the building, status, group type and category
                ' filters as XML.
                ParameterList.Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(Common.Constants.ReportConstraintType.[Building])
                ParameterList.Add("@StatusList", SqlDbType.Xml).Value = Me.GetFilterXML(Common.Constants.ReportConstraintType.[Status])
                ParameterList.Add("@GroupTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(Common.Constants.ReportConstraintType.[GroupType])
                ParameterList.Add("@CategoryList", SqlDbType.Xml).Value = Me.GetFilterXML(Common.Constants.ReportConstraintType.[Category])
                dtsReport = Database.RetrieveDataset(Common.DataAccessComponent.ReportingDatabaseConnection, "tellera_RES_Confirmation", ParameterList)
            End If

            Me.dvwDetail.Table = dtsReport.Tables(0)
            ' Detail rows are ordered by reservation, then by Sequence.
            Me.dvwDetail.Sort = "ReservationID, Sequence"
            Me.dvwHeader.Table = dtsReport.Tables(1)

            ' Summary has no case here, so the header view keeps whatever sort it already had.
            Select Case intFormatID
                Case ReportFormats.ByReservation
                    Me.dvwHeader.Sort = "ReservationID"
                Case ReportFormats.ByFirstBooking
                    Me.dvwHeader.Sort = "FirstBooking, ReservationID"
            End Select

            If Me.blnBillingWorksheet Then
                ' Worksheets drop zero subtotals unless the check box asks for them. The filter
                ' compares text, so only the exact values 0 and 0.00 are removed; 0.000 would
                ' stay.
                If Not DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkPrintZeroSubtotals.Checked Then
                    Me.dvwHeader.RowFilter = "SubTotal <> '0' AND SubTotal <> '0.00'"
                End If
            End If

            ' Swaps the point for the current culture's decimal separator, so 12.50 becomes 12,50
            ' where the separator is a comma. Only rows visible in the view are changed; a
            ' replaced value never turns into 0 or 0.00, so no row drops out of the filter
            ' mid-loop.
            For Each drvRecord As DataRowView In Me.dvwHeader
                If Not Common.Globals.Functions.IsNull(drvRecord("Subtotal")) Then
                    drvRecord("Subtotal") = drvRecord("Subtotal").ToString.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                End If

                If Not Common.Globals.Functions.IsNull(drvRecord("Grand Total")) Then
                    drvRecord("Grand Total") = drvRecord("Grand Total").ToString.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                End If
            Next

            ' Department and deposit tables are used as returned, with no sort or filter.
            Me.dvwDepartment.Table = dtsReport.Tables(2)
            Me.dvwDeposits.Table = dtsReport.Tables(3)

            aintHeaderFields.Clear()
            For Each drwData In dtsReport.Tables(4).Rows
                ' Header field IDs are appended to aintHeaderFields. The list is cleared before
                ' adding.
                aintHeaderFields.Add(CType(CInt(drwData("FieldID")), Common.Constants.DepartmentHeaderField))
            Next

            ' Table 5 is read only in worksheet mode.
            If blnBillingWorksheet Then
                dvwSummary.Table = dtsReport.Tables(5)
                dvwSummary.Sort = "ReservationID"

                ' The same text filter as the header view, driven by the same check box.
                If Not DirectCast(Me.Form, TELLERA.Billing.frmReportSetupInvoicing).chkPrintZeroSubtotals.Checked Then
                    dvwSummary.RowFilter = "SubTotal <> '0' AND SubTotal <> '0.00'"
                End If

                ' The same separator swap, on the four amount columns of the visible summary rows.
                For Each drvRecord As DataRowView In Me.dvwSummary
                    If Not Common.Globals.Functions.IsNull(drvRecord("SubTotal")) Then
                        drvRecord("SubTotal") = drvRecord("SubTotal").ToString.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    End If
                    If Not Common.Globals.Functions.IsNull(drvRecord("GrandTotal")) Then
                        drvRecord("GrandTotal") = drvRecord("GrandTotal").ToString.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    End If
                    If Not Common.Globals.Functions.IsNull(drvRecord("Calculations")) Then
                        drvRecord("Calculations") = drvRecord("Calculations").ToString.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    End If
                    If Not Common.Globals.Functions.IsNull(drvRecord("Deposits")) Then
                        drvRecord("Deposits") = drvRecord("Deposits").ToString.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    End If
                Next
            End If

            ' Connection persistence is switched off once all reads are done.
            Common.DataAccessComponent.PersistConnection = False

            Database.Dispose()
            Database = Nothing
            ParameterList = Nothing
            dtsReport.Dispose()
            dtsReport = Nothing

            ' Detail rows are prepared for every format but Summary, whose report never binds the
            ' detail view.
            If intFormatID <> ReportFormats.Summary Then
                TELLERA.Reservations.Functions.PrepareConfirmationDetail(Me.dvwDetail, False)
            End If

        Finally
            If Database IsNot Nothing Then Database.Dispose()
        End Try
    End Sub

#End Region

End Class
