Imports TELLERA.Common
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Reservations
Imports ActiveReports = DataDynamics.ActiveReports

Public Class rptInvoiceDetail

    ''' <summary>
    ''' Written by both the group header and the detail format for the current record.
    ''' </summary>
    Private intTransactionID As Integer
    Private dvwDetails As DataView
    Private strReportName As String = "Invoice Detail Report"
    Private strEventName As String
    Private strPhone As String
    Private strFax As String
    Private strBillingReference As String
    Private strPONumber As String
    Private strAltContact As String
    Private strAltPhone As String
    Private strDepartment As String
    Private strContact As String
    Private strGroupName As String
    Private strAddress1 As String
    Private strAddress2 As String
    Private strAddress3 As String
    Private strAddress4 As String

#Region "Properties"

    ''' <summary>
    ''' Gets the report header caption
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>The report caption.</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Sets the sub report's data source.
    ''' </summary>
    ''' <value>A DataView object.</value>
    ''' <remarks>This MUST be set even though its not read-only.</remarks>
    Public WriteOnly Property SubReportData() As DataView
        Set(ByVal Value As DataView)
            ' Must be set before the report runs. If it is not, dvwDetails is Nothing,
            ' Detail_Format goes to ErrorHandler, and no charge lines print.
            dvwDetails = Value
        End Set
    End Property

    'This gets around an issue with group footers and PageTotal not working correctly
    Private Property MultipleCurrencies As Boolean

    ''' <summary>
    ''' Replaced from the data at report start for one currency, or for each currency group, so a
    ''' value set before the run is not kept.
    ''' </summary>
    Public Property CurrencySymbol As String

    Public Property TrailingSymbol As Boolean

#End Region

#Region "Events"
    ''' <summary>
    ''' Handler for the PageFooter BeforePrint event used to populate the current page # and total # of pages.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Both boxes are hidden and only feed this text. The running page count gives the
            ' current page and the plain count gives the total, for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the Detail.Format event and sets the sub report's datasource.
    ''' </summary>
    ''' <param name="sender">The control that called this event.</param>
    ''' <param name="e">Standard EventArgs.</param>
    ''' <remarks></remarks>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            Dim rptDetails As rptConfirmationDetails
            intTransactionID = Fields("TransactionID").Value
            rptDetails = New rptConfirmationDetails
            ' Filter first to this transaction's type-980 rows only to decide whether category
            ' subtotals are shown, then widen the filter to every row of the transaction. The
            ' second filter must stay last, or the sub-report gets only the 980 rows.
            dvwDetails.RowFilter = "TransactionID = " & intTransactionID.ToString & " AND RecordType = 980"
            If dvwDetails.Count > 0 Then rptDetails.CategorySubtotals = True
            dvwDetails.RowFilter = "TransactionID = " & intTransactionID.ToString

            ' A new sub-report is made for each detail row, bound to the shared view as it is
            ' currently filtered.
            SubReport.Report = rptDetails
            SubReport.Report.DataSource = dvwDetails
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Handles the reports start event.  Used to fill in the report header etc.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rptInvoiceDetail_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblGroup.Text = TELLERASettings.GroupTitleSingular
            lblBillingReference.Text = TELLERASettings.BillingReferenceTitleSingular & ":"
            lblPONumber.Text = TELLERASettings.PONumberTitle & ":"
            txtInvoiceDate.OutputFormat = TELLERAUser.FormatDateShort
            ' With one currency, the currency header is hidden and the total format is set once
            ' here. With several, ghCurrency_Format sets them for each group.
            MultipleCurrencies = Fields("MultipleCurrencies").Value
            ghCurrency.Visible = MultipleCurrencies
            If MultipleCurrencies = False Then
                CurrencySymbol = Fields("Symbol").Value
                TrailingSymbol = Fields("TrailingSymbol").Value
                txtTotalAmount.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
                lblCurrencyTotal.Text = "Grand Total"
            End If
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the Group Header Format event.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ghTransactionID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghTransactionID.Format
        Try
            Dim rptGroupHeading As rptConfirmationGroupHeader
            intTransactionID = Fields("TransactionID").Value
            rptGroupHeading = New rptConfirmationGroupHeader
            ' These values come from the record read in the latest FetchData.
            rptGroupHeading.Contact = strContact
            rptGroupHeading.GroupName = strGroupName
            rptGroupHeading.Address1 = strAddress1
            rptGroupHeading.Address2 = strAddress2
            rptGroupHeading.Address3 = strAddress3
            rptGroupHeading.Address4 = strAddress4
            SubReportGroupHeading.Report = rptGroupHeading
            ' Set on every invoice so a voided invoice does not leave the label showing on the
            ' next one. Any nonzero Void counts as voided.
            lblVoid.Visible = Not Fields("Void").Value = 0
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghCurrency_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghCurrency.Format
        Try
            If MultipleCurrencies Then
                CurrencySymbol = Fields("Symbol").Value
                TrailingSymbol = Fields("TrailingSymbol").Value
                txtTotalAmount.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
                ' This is set while the currency header formats but is shown in gfCurrency, so
                ' each footer shows the description of its own currency group.
                lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the Footer Format event.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Puts the date/time in the footer.</remarks>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the Report's fetch data event.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="eArgs"></param>
    ''' <remarks></remarks>
    Private Sub rptInvoiceDetail_FetchData(ByVal sender As Object, ByVal eArgs As ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            ' Each field goes through Nz, so a null reads as an empty string and the
            ' fields after it are still read for that record.
            strEventName = Nz(Fields("EventName").Value, String.Empty)
            strPhone = Nz(Fields("Phone").Value, String.Empty)
            strFax = Nz(Fields("Fax").Value, String.Empty)
            strBillingReference = Nz(Fields("BillingReference").Value, String.Empty)
            strPONumber = Nz(Fields("PONumber").Value, String.Empty)
            strAltContact = Nz(Fields("AltContact").Value, String.Empty)
            strAltPhone = Nz(Fields("AltPhone").Value, String.Empty)
            strContact = Nz(Fields("Contact").Value, String.Empty)
            strGroupName = Nz(Fields("GroupName").Value, String.Empty)
            strAddress1 = Nz(Fields("Address1").Value, String.Empty)
            strAddress2 = Nz(Fields("Address2").Value, String.Empty)
            strAddress3 = Nz(Fields("Address3").Value, String.Empty)
            strAddress4 = Nz(Fields("Address4").Value, String.Empty)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
