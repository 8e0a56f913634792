' Lists reservations from an Invoicing report setup, then previews or posts invoices for the rows
' the user selects in the grid. The form is built from a setup form whose ReportSetup must be an
' Invoicing object. Load fills that object's data and hides the setup form. Preview only narrows
' the HeaderData and DetailData filters for a moment and then puts them back. Posting sends the
' selected reservations, their detail lines and the deposits to a stored procedure as XML, copies
' the returned invoice numbers into HeaderData, prints, and closes both forms. Grid column 0 holds
' the reservation ID and column 4 the amount.
Imports TELLERA.Common.Globals.Functions

Public Class frmInvoicing
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ' ****************************** Form Level ******************************
    Private frmReportSetupInvoicing As frmReportSetupInvoicing
    ''' <summary>
    ''' Report object taken from the setup form. It supplies HeaderData, DetailData and Deposits,
    ''' and this form changes the RowFilter on the first two views.
    ''' </summary>
    Private objReportSetup As Invoicing
#Region " Property Variables "

    Private _CurrencySymbolID As Int32
    Public Property CurrencySymbolID() As Int32
        Get
            Return _CurrencySymbolID
        End Get
        Set(ByVal Value As Int32)
            _CurrencySymbolID = Value
        End Set
    End Property

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' Closes the setup form as well as this one, so the whole invoicing flow ends here.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            frmReportSetupInvoicing.Close()
            Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Preview and Final act only on selected grid rows, so this is how every listed reservation
    ''' gets included.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Try
            dgvInvoices.SelectAll()
            dgvInvoices.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectAll.Click
        Try
            dgvInvoices.ClearSelection()
            dgvInvoices.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Form Events "

    ''' <summary>
    ''' Loading data and building the grid both happen before the form is first shown.
    ''' </summary>
    Private Sub frmInvoicing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        PreviewInvoices()
    End Sub

#End Region ' Form Events


    ''' <summary>
    ''' The grid view is rebuilt from scratch each time, so toggling adds or removes the
    ''' zero-balance filter without touching HeaderData.
    ''' </summary>
    Private Sub chkHideZeroBalances_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHideZeroBalances.CheckedChanged
        SetListBox()
    End Sub
    
    Private Sub btnFinal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinal.Click
        CreateInvoices()
    End Sub

    ''' <summary>
    ''' Shows the setup form again and puts it back in the window menu, undoing what FillForm did.
    ''' This form then closes, so a new one is needed after the filter changes.
    ''' </summary>
    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        Try
            frmReportSetupInvoicing.Show()
            CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).WindowMenuAddForm(frmReportSetupInvoicing)
            Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' CType throws if the setup form's ReportSetup is not an Invoicing object, so the form cannot
    ''' be built over another report type.
    ''' </summary>
    Public Sub New(ByRef frmReportSetup As frmReportSetupInvoicing)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.frmReportSetupInvoicing = frmReportSetup
        objReportSetup = CType(Me.frmReportSetupInvoicing.ReportSetup, Invoicing)

    End Sub

    ''' <summary>
    ''' Posts invoices for the selected rows in several steps: confirm the action, flag reservation
    ''' forms to refresh, build three XML parameters, call tellera_BIL_CreateInvoices, store the
    ''' returned invoice numbers, then print or preview and close both forms.
    ''' </summary>
    Private Sub CreateInvoices()

        Dim Component As Common.DataAccessComponent
        Dim Cmd As SqlClient.SqlParameterCollection
        Dim XMLData As DataSet
        Dim XMLDisplayData As DataSet
        Dim XMLRow As DataRow
        Dim ReadRow As DataRowView
        Dim ReservationList As String
        Dim Results As DataView

        Try

            ' The global TELLERAException value is passed as the inner exception of the message
            ' the user sees through ErrorHandler.
            If dgvInvoices.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Common.Globals.Variables.TELLERAException)
            End If

            ' Button2 makes No the default, so pressing Enter cancels the post.
            If MessageBox.Show("You are about to post and print " & dgvInvoices.SelectedRows.Count & " Invoices. Do you wish to continue?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor

            ' Every open navigator and booking form is flagged before posting, so those forms pick
            ' up the posted data on their next refresh.
            For Each form As Reservations.frmNavigator In CType(MdiParent, Common.BaseObjects.BaseForm).GetForms(New Reservations.frmNavigator)
                form.ForceRefresh = True
            Next
            For Each form As Reservations.frmBook In CType(MdiParent, Common.BaseObjects.BaseForm).GetForms(New Reservations.frmBook)
                form.RefreshBook = True
            Next

            Component = New Common.DataAccessComponent
            Cmd = Component.ParameterCollection

            Cmd.Add("@DepartmentID", SqlDbType.Int).Value = objReportSetup.DepartmentID
            Cmd.Add("@InvoiceDate", SqlDbType.DateTime).Value = objReportSetup.InvoiceDate
            Cmd.Add("@DueDate", SqlDbType.DateTime).Value = objReportSetup.DueDate

            ' Attribute mapping makes GetXml write one element per row, for example
            ' <Reservations><Data ReservationID="12" Amount="50.00" /></Reservations>.
            XMLData = New DataSet("Reservations")
            XMLData.Tables.Add("Data")
            XMLData.Tables("Data").Columns.Add("ReservationID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLData.Tables("Data").Columns.Add("Amount", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            ' Same layout, rooted at ReservationDetails, holding one Data element for each detail
            ' line of every selected reservation.
            XMLDisplayData = New DataSet("ReservationDetails")
            XMLDisplayData.Tables.Add("Data")
            XMLDisplayData.Tables("Data").Columns.Add("BookingID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("PrintSequence", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("ReservationID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("ServiceOrderID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("ServiceOrderDetailID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("RecordType", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("DisplayText", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("DisplayQuantity", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("UnitPrice", Type.GetType("System.Decimal")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("DisplayPrice", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("DisplayAmount", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("CalcID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("InvoiceDisplayText", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("Quantity", Type.GetType("System.Decimal")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("Price", Type.GetType("System.Decimal")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("Amount", Type.GetType("System.Decimal")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("MinimumCharge", Type.GetType("System.Decimal")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("MaxCharge", Type.GetType("System.Decimal")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("FlatAmount", Type.GetType("System.Decimal")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("HalfDayPrice", Type.GetType("System.Decimal")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("FullDayPrice", Type.GetType("System.Decimal")).ColumnMapping = MappingType.Attribute
            XMLDisplayData.Tables("Data").Columns.Add("MessageHTML", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            ' Collects the selected IDs as "12,15," for the In filters used after posting; the
            ' trailing comma is trimmed later.
            ReservationList = String.Empty

            For Each Row As DataGridViewRow In dgvInvoices.SelectedRows
                ReservationList &= Row.Cells(0).Value & ","

                XMLRow = XMLData.Tables("Data").NewRow
                XMLRow("ReservationID") = Row.Cells(0).Value
                XMLRow("Amount") = Row.Cells(4).Value
                XMLData.Tables("Data").Rows.Add(XMLRow)

                ' This replaces any existing DetailData filter so the loop sees only this
                ' reservation's lines. The ID is inserted without quotes, so it is compared as a
                ' number.
                objReportSetup.DetailData.RowFilter = "ReservationID = " & Row.Cells(0).Value
                For Each ReadRow In objReportSetup.DetailData
                    XMLRow = XMLDisplayData.Tables("Data").NewRow
                    XMLRow("BookingID") = ReadRow("BookingID")
                    XMLRow("PrintSequence") = ReadRow("Sequence")
                    XMLRow("ReservationID") = ReadRow("ReservationID")
                    XMLRow("ServiceOrderID") = ReadRow("ServiceOrderID")
                    XMLRow("ServiceOrderDetailID") = ReadRow("ServiceOrderDetailID")
                    XMLRow("RecordType") = ReadRow("RecordType")
                    XMLRow("DisplayText") = ReadRow("DisplayText")
                    XMLRow("DisplayQuantity") = ReadRow("DisplayQuantity")
                    XMLRow("UnitPrice") = ReadRow("UnitPrice")
                    XMLRow("DisplayPrice") = ReadRow("DisplayPrice")
                    XMLRow("DisplayAmount") = ReadRow("DisplayAmount")
                    XMLRow("CalcID") = ReadRow("CalcID")
                    XMLRow("InvoiceDisplayText") = ReadRow("InvoiceDisplayText")
                    XMLRow("Quantity") = ReadRow("Quantity")
                    XMLRow("Price") = ReadRow("Price")
                    XMLRow("Amount") = ReadRow("Amount")
                    XMLRow("MinimumCharge") = ReadRow("MinimumCharge")
                    XMLRow("MaxCharge") = ReadRow("MaxCharge")
                    XMLRow("FlatAmount") = ReadRow("FlatAmount")
                    XMLRow("HalfDayPrice") = ReadRow("HalfDayPrice")
                    XMLRow("FullDayPrice") = ReadRow("FullDayPrice")
                    ' MessageHTML is copied only when HTML messages are chosen; otherwise the
                    ' column stays null for that row.
                    If frmReportSetupInvoicing.chkDisplayMessagesAsHTML.Checked Then XMLRow("MessageHTML") = ReadRow("MessageHTML")
                    XMLDisplayData.Tables("Data").Rows.Add(XMLRow)
                Next
            Next

            Cmd.Add("@ReservationList", SqlDbType.Xml).Value = XMLData.GetXml
            ' Only the detail list gets an explicit XML declaration in front of the GetXml text;
            ' the other two XML parameters are sent as GetXml returns them.
            Cmd.Add("@ReservationDetailList", SqlDbType.Xml).Value = "<?xml version=""1.0"" encoding=""utf-16"" ?>" & XMLDisplayData.GetXml

            ' The same variable is reused for a new dataset. It takes every row visible in the
            ' Deposits view, whatever the grid selection is.
            XMLData = New DataSet("Deposits")
            XMLData.Tables.Add("Data")
            XMLData.Tables("Data").Columns.Add("ReservationID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            XMLData.Tables("Data").Columns.Add("TransactionID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            For Each ReadRow In objReportSetup.Deposits
                XMLRow = XMLData.Tables("Data").NewRow
                XMLRow("ReservationID") = ReadRow("ReservationID")
                XMLRow("TransactionID") = ReadRow("TransactionID")
                XMLData.Tables("Data").Rows.Add(XMLRow)
            Next

            Cmd.Add("@DepositList", SqlDbType.Xml).Value = XMLData.GetXml
            Cmd.Add("@CurrencySymbolID", SqlDbType.Int).Value = CurrencySymbolID
            Cmd.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            ' Each returned row is read for ReservationID and InvoiceNo.
            Results = Component.Retrieve("tellera_BIL_CreateInvoices", Cmd)

            For Each ReadRow In Results
                ' The filter finds the header row for each posted reservation. A result with no
                ' matching header row is skipped, and only the first match gets the number.
                objReportSetup.HeaderData.RowFilter = "ReservationID = " & ReadRow("ReservationID")
                If objReportSetup.HeaderData.Count <> 0 Then objReportSetup.HeaderData(0)("InvoiceNo") = ReadRow("InvoiceNo")
            Next

            ' Commits the InvoiceNo edits on the underlying table so those rows are no longer
            ' pending changes.
            objReportSetup.HeaderData.Table.AcceptChanges()

            ' At this point the invoices are already posted. If there is no report definition, the
            ' forms close and nothing prints.
            If SetReport() = False Then
                frmReportSetupInvoicing.Close()
                Close()
                Exit Sub
            End If

            If frmReportSetupInvoicing.chkDisplayMessagesAsHTML.Checked Then
                ' Mid drops the trailing comma, so "12,15," becomes "12,15". The selection check
                ' above ensures the string is not empty.
                ReservationList = Mid(ReservationList, 1, ReservationList.Length - 1)
                ' These filters replace the existing ones instead of being added to them, and they
                ' are not restored because both forms close below.
                objReportSetup.HeaderData.RowFilter = "ReservationID In (" & ReservationList & ")"
                objReportSetup.DetailData.RowFilter = "ReservationID In (" & ReservationList & ")"
                objReportSetup.PrintDevExpressReport(False)
            Else
                ' CType throws if the report from SetReport is not an rptConfirmation. That
                ' exception reaches ErrorHandler after the invoices are already posted.
                CType(Report, Reservations.rptConfirmation).ReportTitle = "Invoice"
                ReservationList = Mid(ReservationList, 1, ReservationList.Length - 1)
                objReportSetup.HeaderData.RowFilter = "ReservationID In (" & ReservationList & ")"
                objReportSetup.DetailData.RowFilter = "ReservationID In (" & ReservationList & ")"
                Dim Preview As New Common.BaseObjects.ReportPreviewForm(Report)
                Preview.MdiParent = MdiParent
                Preview.Show()
            End If

            frmReportSetupInvoicing.Close()
            Close()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' LoadReportData runs in the ByReservation format before the grid is built. The setup form is
    ''' hidden and removed from the window menu, and btnFilter later reverses both.
    ''' </summary>
    Private Sub FillForm()

        Try
            Cursor = Cursors.WaitCursor
            objReportSetup.LoadReportData(Invoicing.ReportFormats.ByReservation)

            frmReportSetupInvoicing.Hide()
            CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).WindowMenuRemoveForm(frmReportSetupInvoicing)

            SetListBox()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Previews invoices for the selected rows without posting anything. The selection is added to
    ''' the existing header and detail filters, and those filters are put back afterwards.
    ''' </summary>
    Private Sub PreviewInvoices()

        Dim ReservationList, HeaderFilter, DetailFilter As String

        Try

            If dgvInvoices.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Common.Globals.Variables.TELLERAException)
            End If

            ' The report is checked before the wait cursor is set, so the missing-report message
            ' appears with a normal cursor.
            If SetReport() = False Then Exit Sub

            Cursor = Cursors.WaitCursor
            ReservationList = String.Empty

            For Each Row As DataGridViewRow In dgvInvoices.SelectedRows
                ReservationList &= Row.Cells(0).Value & ","
            Next

            ReservationList = Mid(ReservationList, 1, ReservationList.Length - 1)

            ' The current filters are saved so the setup form's own selection comes back after the
            ' preview.
            HeaderFilter = objReportSetup.HeaderData.RowFilter
            DetailFilter = objReportSetup.DetailData.RowFilter

            If objReportSetup.HeaderData.RowFilter = String.Empty Then
                objReportSetup.HeaderData.RowFilter = "ReservationID In (" & ReservationList & ")"
            Else
                ' Adds to an existing filter. For example, "Region = 3" becomes "Region = 3 AND
                ' ReservationID In (12,15)".
                objReportSetup.HeaderData.RowFilter &= " AND ReservationID In (" & ReservationList & ")"
            End If

            If objReportSetup.DetailData.RowFilter = String.Empty Then
                objReportSetup.DetailData.RowFilter = "ReservationID In (" & ReservationList & ")"
            Else
                objReportSetup.DetailData.RowFilter &= " AND ReservationID In (" & ReservationList & ")"
            End If

            ' The HTML path prints through PrintDevExpressReport(True), while posting calls it
            ' with False.
            If frmReportSetupInvoicing.chkDisplayMessagesAsHTML.Checked Then
                objReportSetup.PrintDevExpressReport(True)
            Else
                Dim Preview As New Common.BaseObjects.ReportPreviewForm(Report)
                Preview.MdiParent = MdiParent
                Preview.Show()
            End If

            objReportSetup.HeaderData.RowFilter = HeaderFilter
            objReportSetup.DetailData.RowFilter = DetailFilter
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    '****************************** frmInvoicing ****************************
    Private Sub SetListBox()

        ' The grid gets its own DataView over a copy of the HeaderData table, so its filter never
        ' changes HeaderData. The copy holds all table rows, not just those passing HeaderData's
        ' filter, and only the sort is carried over.
        Dim ListData As DataView
        Try
            If (objReportSetup Is Nothing = False) Then
                ListData = New DataView(objReportSetup.HeaderData.Table.Copy)
                ListData.Sort = objReportSetup.HeaderData.Sort

                If chkHideZeroBalances.Checked = False Then
                    ListData.RowFilter = String.Empty
                Else
                    ' SubTotal is compared as text against "0" and "0.00" using the current
                    ' decimal separator, for example "0,00" where the separator is a comma. Other
                    ' zero spellings are still shown.
                    ListData.RowFilter = "SubTotal <> '0' AND SubTotal <> '" & "0.00".Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) & "'"
                End If

                dgvInvoices.DataSource = ListData
                ' Shows how many rows are listed in the first column header, for example
                ' "Reservation No. (42)".
                dgvInvoices.Columns(0).HeaderText = "Reservation No. (" & dgvInvoices.Rows.Count & ")"
                dgvInvoices.Columns(1).HeaderText = Common.Globals.Variables.TELLERASettings.GroupTitleSingular

                ' The first two columns are auto-sized only when ColumnsSaved is False; otherwise
                ' their widths are left as they are.
                If dgvInvoices.ColumnsSaved = False Then
                    dgvInvoices.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvInvoices.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Shows a message and returns False when GetReport returns Nothing. Otherwise it sets paper
    ''' size, margins and copy count, stores the report in Report, and returns True.
    ''' </summary>
    Private Function SetReport() As Boolean

        Dim ReportDefinition As DataDynamics.ActiveReports.ActiveReport
        Dim Margins As DataDynamics.ActiveReports.Document.Margins

        ReportDefinition = objReportSetup.GetReport
        If ReportDefinition Is Nothing Then
            MessageBox.Show("Report does not exist.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else
            'Set the default margins to be used by the report, * note 1" = 1440 Twips
            If Common.Globals.Variables.TELLERAUser.PaperSize = Common.Constants.PaperSize.A4 Then
                ' Each margin value is in inches: 360 / 1440 = 0.25. For A4, all four margins are
                ' 0.25 inch.
                Margins = New DataDynamics.ActiveReports.Document.Margins(360 / 1440, 360 / 1440, 360 / 1440, 360 / 1440)
                ReportDefinition.PageSettings.PaperKind = Drawing.Printing.PaperKind.A4
            Else
                ' For Letter, the first margin is 720 / 1440 = 0.5 inch, the third is 576 / 1440 =
                ' 0.4 inch, and the other two are 0.25 inch.
                Margins = New DataDynamics.ActiveReports.Document.Margins(720 / 1440, 360 / 1440, 576 / 1440, 360 / 1440)
                ReportDefinition.PageSettings.PaperKind = Drawing.Printing.PaperKind.Letter
            End If

            ReportDefinition.PageSettings.Margins = Margins
            ' Forces a single printed copy whatever the printer default is.
            ReportDefinition.Document.Printer.PrinterSettings.Copies = 1

            Report = ReportDefinition
            Return True
        End If

    End Function

End Class
