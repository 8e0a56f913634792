' Prints reservation confirmations and invoices as an ActiveReports report, grouped by
' reservation, or by transaction on invoice reprints. Callers set the data views and flags through
' the write-only properties before the run. ReportStart sets labels and visibility once, and
' FetchData copies each row's contact, address and status values into private strings. The group
' header and detail Format handlers then build subreports from those strings and from re-filtered
' views. intReservationID and intCounter carry state between events, and the shared DataViews get
' a new RowFilter before each subreport is bound.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptConfirmation
#Region "Private Members"
    ''' <summary>
    ''' Set by Detail_Format and ghReservationID_Format. When the group header formats, it still
    ''' holds the previous group's ID, which is how a change of reservation is detected.
    ''' </summary>
    Private intReservationID As Integer
    ''' <summary>
    ''' Holds the detail rows of every reservation. Detail_Format overwrites its RowFilter for each
    ''' detail section.
    ''' </summary>
    Private dvwDetails As DataView
    Private dvwDepartment As DataView
    Private dvwTransactions As DataView
    Private strReportName As String = "Confirmation"
    Private blnSuppressPricing As Boolean
    Private blnInvoice As Boolean
    Private blnInvoiceReprint As Boolean
    Private blnRepeatHeader As Boolean
    Private blnLiteInvoice As Boolean
    Private blnShowTransactions As Boolean
    ''' <summary>
    ''' Counts page headers since the last group footer. gfReservationID_AfterPrint resets it to 0.
    ''' </summary>
    Private intCounter As Integer
    Private strEventName As String
    Private strPhone As String
    Private strFax As String
    Private strEventType As String
    Private strBillingReference As String
    Private strPONumber As String
    Private strCoordinator As String
    Private strAltContact As String
    Private strAltPhone As String
    Private strDepartment As String
    Private strContact As String
    Private strGroupName As String
    ''' <summary>
    ''' Address lines are cached per fetched row and handed to the group heading subreport.
    ''' </summary>
    Private strAddress1 As String
    Private strAddress2 As String
    Private strAddress3 As String
    Private strAddress4 As String
    Private strReservationStatus As String
    Private strInvoiceNo As String
    Private strEmailAddress As String
    Private dteInvoiceDate As Date
    Private dteDueDate As Date
    ''' <summary>
    ''' The designer watermark, saved at ReportStart so reprints can restore it group by group.
    ''' </summary>
    Private imgWatermark As Image
    ''' <summary>
    ''' Must be assigned before the run when Invoice is False, because ReportStart calls Contains on
    ''' it. It is also passed to both header subreports.
    ''' </summary>
    Private aintHeaderFields As ArrayList

#End Region

#Region "Public Methods"
    Public WriteOnly Property ReportTitle() As String
        Set(ByVal Value As String)
            txtReportTitle.Text = Value
        End Set
    End Property

    Public Property ReportName() As String
        Get
            Return strReportName
        End Get
        Set(ByVal Value As String)
            strReportName = Value
        End Set
    End Property

    ''' <summary>
    ''' The view's RowFilter is replaced on every detail section, so the caller's filter does not
    ''' survive the run.
    ''' </summary>
    Public WriteOnly Property SubReportData() As DataView
        Set(ByVal Value As DataView)
            dvwDetails = Value
        End Set
    End Property

    ''' <summary>
    ''' Must not be Nothing, since ReportStart reads Count. Its first row supplies the department
    ''' name, and the whole view is bound to the department subreport for each group.
    ''' </summary>
    Public WriteOnly Property DepartmentData() As DataView
        Set(ByVal Value As DataView)
            dvwDepartment = Value
        End Set
    End Property

    ''' <summary>
    ''' Optional. When it is Nothing, gfReservationID_Format hides the transactions subreport.
    ''' </summary>
    Public WriteOnly Property Transactions() As DataView
        Set(ByVal Value As DataView)
            dvwTransactions = Value
        End Set
    End Property

    Public WriteOnly Property SuppressPricing() As Boolean
        Set(ByVal Value As Boolean)
            blnSuppressPricing = Value
        End Set
    End Property

    Public Property Invoice() As Boolean
        Get
            Return blnInvoice
        End Get
        Set(ByVal AValue As Boolean)
            blnInvoice = AValue
        End Set
    End Property

    ''' <summary>
    ''' On reprints FetchData overwrites this with each row's InvoiceDate field, and DueDate is
    ''' handled the same way.
    ''' </summary>
    Public WriteOnly Property InvoiceDate() As Date
        Set(ByVal Value As Date)
            dteInvoiceDate = Value
        End Set
    End Property

    Public WriteOnly Property DueDate() As Date
        Set(ByVal Value As Date)
            dteDueDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Switches grouping to TransactionID and header filtering to InvoiceNo. It also decides the
    ''' watermark separately for each group.
    ''' </summary>
    Public WriteOnly Property InvoiceReprint() As Boolean
        Set(ByVal Value As Boolean)
            blnInvoiceReprint = Value
        End Set
    End Property

    Public WriteOnly Property HeaderFields() As ArrayList
        Set(ByVal Value As ArrayList)
            aintHeaderFields = Value
        End Set
    End Property

    ''' <summary>
    ''' With Invoice set, the group header repeats on each page and every page header is hidden.
    ''' </summary>
    Public WriteOnly Property RepeatHeader() As Boolean
        Set(ByVal Value As Boolean)
            blnRepeatHeader = Value
        End Set
    End Property

    Public WriteOnly Property LiteInvoice() As Boolean
        Set(ByVal Value As Boolean)
            blnLiteInvoice = Value
        End Set
    End Property

    Public WriteOnly Property ShowTransactions() As Boolean
        Set(ByVal Value As Boolean)
            blnShowTransactions = Value
        End Set
    End Property

    Public Property EmailAddress() As String
        Get
            Return strEmailAddress
        End Get
        Set(ByVal Value As String)
            strEmailAddress = Value
        End Set
    End Property

    ''' <summary>
    ''' An auto-implemented property with its own backing field; the handlers use intReservationID
    ''' instead.
    ''' </summary>
    Public Property ReservationID() As Integer

#End Region

#Region "Private Methods"
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try

            intReservationID = CInt(txtReservationID.Value)
            Dim rptDetails As New rptConfirmationDetails
            If blnInvoiceReprint Then
                ' This first filter only tests whether any RecordType 980 rows exist. If they do,
                ' the detail subreport shows category subtotals. For example, reservation 42 with
                ' two such rows gives Count 2 and CategorySubtotals True.
                dvwDetails.RowFilter = "TransactionID = " & Fields("TransactionID").Value & " AND RecordType = 980"
            Else
                dvwDetails.RowFilter = "ReservationID = " & intReservationID.ToString & " AND RecordType = 980"
            End If
            If dvwDetails.Count > 0 Then
                rptDetails.CategorySubtotals = True
            End If
            If blnInvoiceReprint Then
                ' The filter is widened to all rows of the reservation or transaction before
                ' binding, so the 980 test does not limit the subreport.
                dvwDetails.RowFilter = "TransactionID = " & Fields("TransactionID").Value
            Else
                dvwDetails.RowFilter = "ReservationID = " & intReservationID.ToString
            End If
            If blnInvoice Or blnInvoiceReprint Then
                ' strInvoiceNo is also read later by gfReservationID_Format to filter transactions
                ' for this group.
                strInvoiceNo = CStr(txtInvoiceNo.Value)
                txtPageHeaderInvoiceNo.Text = strInvoiceNo
            End If
            rptDetails.SuppressPricing = blnSuppressPricing
            SubReport.Report = rptDetails
            SubReport.Report.DataSource = dvwDetails

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptConfirmation_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Only the first department row is used. On an empty view strDepartment stays Nothing.
            If dvwDepartment.Count <> 0 Then
                Dim drvRow As DataRowView = dvwDepartment(0)
                strDepartment = CStr(drvRow("Department"))
            End If
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
            ' Invoice mode swaps the reservation ID and status boxes for the invoice number boxes.
            If blnInvoice Then
                lblInvoiceTitle.Text = "Invoice Number:"
                txtPageHeaderInvoiceTitle.Text = "Invoice Number:"
                txtPageHeaderReservationID.Visible = False
                txtReservationID.Visible = False
                txtPageHeaderStatus.Visible = False
                txtInvoiceNo.Visible = True
                txtPageHeaderInvoiceNo.Visible = True
                If blnInvoiceReprint Then
                    ' Grouping by TransactionID makes each reprinted invoice its own group, even
                    ' within one reservation.
                    ghReservationID.DataField = "TransactionID"
                End If
                If blnRepeatHeader Then
                    ghReservationID.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
                Else
                    txtPageHeaderInvoiceTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
                End If
            Else
                ' In confirmation mode the status box shows only when ReservationStatus is among
                ' the requested header fields.
                txtPageHeaderStatus.Visible = aintHeaderFields.Contains(Constants.DepartmentHeaderField.ReservationStatus)
            End If

            ' Keeps the designer watermark before it may be cleared. On reprints the choice is made
            ' per group in ghReservationID_Format, and the watermark is kept only when the Void
            ' field is not 0.
            imgWatermark = Me.Watermark
            If Not blnInvoiceReprint Then
                Me.Watermark = Nothing
            End If

            ' This block runs after the invoice block, so its labels win. It keeps the reservation
            ' ID boxes but moves them to the invoice number boxes' left position and aligns them
            ' left.
            If blnLiteInvoice Then
                lblInvoiceTitle.Text = "Invoice Number:"
                txtPageHeaderInvoiceTitle.Text = "Invoice Number:"
                txtReservationID.Alignment = DataDynamics.ActiveReports.TextAlignment.Left
                txtReservationID.Left = txtInvoiceNo.Left
                txtPageHeaderReservationID.Alignment = DataDynamics.ActiveReports.TextAlignment.Left
                txtPageHeaderReservationID.Left = txtPageHeaderInvoiceNo.Left

            End If
        Catch Ex As Exception
            Functions.ErrorHandler(Ex)
        End Try
    End Sub


    Private Sub ghReservationID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghReservationID.Format
        Try
            ' A new department subreport is created for every group, on the unfiltered department
            ' view.
            subDepartment.Report = New rptConfirmationDepartment
            subDepartment.Report.DataSource = dvwDepartment
            ' Compares the previous group's ID with the current one. For example, 41 against 42
            ' builds a new heading from the contact and address values FetchData cached. Equal
            ' IDs, such as two reprinted transactions of one reservation, keep the earlier
            ' heading.
            If intReservationID <> txtReservationID.Value Then
                Dim rpt As New rptConfirmationGroupHeader
                rpt.Contact = strContact
                rpt.GroupName = strGroupName
                rpt.Address1 = strAddress1
                rpt.Address2 = strAddress2
                rpt.Address3 = strAddress3
                rpt.Address4 = strAddress4
                SubReportGroupHeading.Report = rpt
            End If

            intReservationID = CInt(txtReservationID.Value)
            txtPageHeaderReservationID.Value = intReservationID
            txtPageHeaderStatus.Value = strReservationStatus

            If blnInvoiceReprint Then
                ' A Void value of 0 clears the watermark; any other value restores the one saved
                ' at ReportStart.
                If Me.Fields("Void").Value = 0 Then
                    Me.Watermark = Nothing
                Else
                    Me.Watermark = imgWatermark
                End If
            End If

            ' A separate DataView over the same table lets the header subreport be filtered
            ' without touching the report's own DataSource view. This requires DataSource to be a
            ' DataView.
            Dim dvwHeader As New DataView
            dvwHeader.Table = CType(DataSource, DataView).Table

            If Not blnInvoice Then
                Dim rptHeader As New rptConfirmationHeader
                dvwHeader.RowFilter = "ReservationID = " & txtReservationID.Value

                rptHeader.DataSource = dvwHeader
                rptHeader.HeaderFields = aintHeaderFields
                SubReportHeading.Report = rptHeader
            Else
                Dim rptHeader As New rptConfirmationInvoiceHeader
                rptHeader.InvoiceDate = dteInvoiceDate
                rptHeader.DueDate = dteDueDate
                If blnInvoiceReprint Then
                    ' On reprints the header is found by invoice number, quoted as a string
                    ' literal in the filter.
                    dvwHeader.RowFilter = "InvoiceNo = '" & txtInvoiceNo.Value & "'"
                Else
                    dvwHeader.RowFilter = "ReservationID = " & txtReservationID.Value
                End If
                rptHeader.DataSource = dvwHeader
                rptHeader.HeaderFields = aintHeaderFields
                SubReportHeading.Report = rptHeader
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptConfirmation_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            strEventName = CStr(Fields("EventName").Value)
            ' Nz turns null field values into empty strings before CStr converts them.
            strPhone = CStr(Functions.Nz(Fields("Phone").Value, String.Empty))
            strFax = CStr(Functions.Nz(Fields("Fax").Value, String.Empty))
            strBillingReference = CStr(Functions.Nz(Fields("BillingReference").Value, String.Empty))
            strPONumber = CStr(Functions.Nz(Fields("PONumber").Value, String.Empty))
            strAltContact = CStr(Functions.Nz(Fields("AltContact").Value, String.Empty))
            strAltPhone = CStr(Functions.Nz(Fields("AltPhone").Value, String.Empty))
            strContact = CStr(Functions.Nz(Fields("Contact").Value, String.Empty))
            strGroupName = CStr(Functions.Nz(Fields("GroupName").Value, String.Empty))
            strAddress1 = CStr(Functions.Nz(Fields("Address1").Value, String.Empty))
            strAddress2 = CStr(Functions.Nz(Fields("Address2").Value, String.Empty))
            strAddress3 = CStr(Functions.Nz(Fields("Address3").Value, String.Empty))
            strAddress4 = CStr(Functions.Nz(Fields("Address4").Value, String.Empty))
            ' Cached so ghReservationID_Format can show it in the page header status box.
            strReservationStatus = CStr(Functions.Nz(Fields("StatusDescription").Value, String.Empty))
            ' Event type and coordinator are read only for confirmations.
            If Not blnInvoice Then
                strEventType = CStr(Fields("EventTypeDescription").Value)
                strCoordinator = CStr(Fields("EventCoordinator").Value)
            End If
            ' Reprints take their dates from each row, so every reprinted invoice shows its own
            ' dates instead of the property values.
            If blnInvoiceReprint Then
                dteInvoiceDate = CDate(Fields("InvoiceDate").Value)
                dteDueDate = CDate(Fields("DueDate").Value)
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        ' The first header of each group is hidden. For a group spanning three pages, the counter
        ' runs 1, 2, 3, so the header shows on pages two and three only.
        intCounter += 1
        txtPageHeaderDepartment.Value = strDepartment

        If Not blnInvoice Then
            PageHeader.Visible = (intCounter <> 1)
        Else
            ' With RepeatHeader the group header already repeats on each page, so the page header
            ' never shows.
            PageHeader.Visible = (intCounter <> 1) AndAlso Not blnRepeatHeader
        End If
    End Sub

    Private Sub gfReservationID_AfterPrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfReservationID.AfterPrint
        ' Resetting here makes the next group's first page header count as 1 again.
        intCounter = 0
    End Sub

    Private Sub gfReservationID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfReservationID.Format
        Try
            If blnInvoice AndAlso blnShowTransactions AndAlso dvwTransactions IsNot Nothing Then
                Dim rptTransactions As New rptConfirmationTransactions()

                ' Filters by the invoice number captured in the most recent Detail_Format.
                dvwTransactions.RowFilter = "InvoiceNo = '" & strInvoiceNo & "'"
                If dvwTransactions.Count > 0 Then
                    ' The currency symbol and its position come from the first matching row. With
                    ' no rows the subreport keeps its defaults but is still shown, bound to the
                    ' empty view.
                    Dim sSymbol As String = CStr(dvwTransactions.Item(0).Item("Symbol"))
                    Dim bTrailingSymbol As Boolean = CBool(dvwTransactions.Item(0).Item("TrailingSymbol"))

                    rptTransactions.CurrencySymbol = sSymbol
                    rptTransactions.TrailingSymbol = bTrailingSymbol
                End If
                rptTransactions.DataSource = dvwTransactions
                subTransactions.Report = rptTransactions
                subTransactions.Visible = True
            Else
                subTransactions.Visible = False
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region


End Class
