''' <summary>
''' Prints one group block per reservation, with the reservation's billed items in a sub-report and
''' a report grand total at the end. SubReportData must be set before the report runs.
''' </summary>
Public Class rptBillingWorksheet
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Set from the bound ReservationID text box in both ghReservationID_Format and Detail_Format.
    ''' Detail_Format uses it to build the RowFilter text for the shared details view.
    ''' </summary>
    Private intReservationID As Integer
    ''' <summary>
    ''' Holds the reference passed to SubReportData. RowFilter is rewritten on this same object, so
    ''' after the run the caller's view is left filtered to the last reservation formatted.
    ''' </summary>
    Private dvwDetails As DataView
    ''' <summary>
    ''' Only ReportName reads this. Nothing assigns it after the initializer, and the page header
    ''' caption is set separately in the designer code.
    ''' </summary>
    Private strReportName As String = "Billing Worksheet"
    Private blnSuppressPricing As Boolean
    Private blnInvoice As Boolean
    ''' <summary>
    ''' These fields and the two declarations below are refilled on every FetchData. Null source
    ''' values are stored as empty strings.
    ''' </summary>
    Private strEventName, strPhone, strFax, strEventType As String
    Private strBillingReference, strPONumber, strCoordinator, strAltContact, strAltPhone As String
    ''' <summary>
    ''' Of the fields filled in FetchData, ghReservationID_Format reads only strContact,
    ''' strGroupName and the four address lines, passing them to the group-heading sub-report.
    ''' </summary>
    Private strDepartment, strContact, strGroupName As String
    Private strAddress1, strAddress2, strAddress3, strAddress4 As String
    ''' <summary>
    ''' Backing fields for CurrencySymbol and TrailingSymbol. ReportStart reads them once to build
    ''' the grand total's output format.
    ''' </summary>
    Private _CurrencySymbol As String
    Private _TrailingSymbol As Boolean

    ''' <summary>
    ''' InitializeComponent must run before any event handler, because it creates every section and
    ''' control that the handlers touch.
    ''' </summary>
    Public Sub New()

        ' This call is required by the ActiveReports Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Follows the standard dispose pattern. Designer components are released only when disposing
    ''' is True, meaning an explicit Dispose call rather than finalization. The base report is
    ''' disposed in both cases.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can bind the Format and BeforePrint events
    ''' of these sections.
    ''' </summary>
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptBillingWorksheet))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.SubReport = New DataDynamics.ActiveReports.SubReport
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ghReservationID = New DataDynamics.ActiveReports.GroupHeader
        Me.SubReportGroupHeading = New DataDynamics.ActiveReports.SubReport
        Me.txtStatusDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox
        Me.lblEventName = New DataDynamics.ActiveReports.Label
        Me.lblRatePlan = New DataDynamics.ActiveReports.Label
        Me.lblAccount = New DataDynamics.ActiveReports.Label
        Me.lblLastBooking = New DataDynamics.ActiveReports.Label
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtRatePlan = New DataDynamics.ActiveReports.TextBox
        Me.txtAccount = New DataDynamics.ActiveReports.TextBox
        Me.txtLastBooking = New DataDynamics.ActiveReports.TextBox
        Me.txtBillingReference = New DataDynamics.ActiveReports.TextBox
        Me.lblBillingReference = New DataDynamics.ActiveReports.Label
        Me.lblPONumber = New DataDynamics.ActiveReports.Label
        Me.txtPONumber = New DataDynamics.ActiveReports.TextBox
        Me.lblFirstBooking = New DataDynamics.ActiveReports.Label
        Me.txtFirstBooking = New DataDynamics.ActiveReports.TextBox
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.lblEventCoordinator = New DataDynamics.ActiveReports.Label
        Me.txtEventCoordinator = New DataDynamics.ActiveReports.TextBox
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox
        Me.lblPhoneLabel = New DataDynamics.ActiveReports.Label
        Me.gfReservationID = New DataDynamics.ActiveReports.GroupFooter
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        Me.txtGrandTotalTotal = New DataDynamics.ActiveReports.TextBox
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatusDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRatePlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLastBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRatePlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFirstBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPhoneLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Line5})
        Me.PageHeader.Height = 0.3534722!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Contoso Hospitality Group"
        Me.lblCompanyName.Top = 0.0505!
        Me.lblCompanyName.Width = 3.9375!
        '
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Billing Worksheet"
        Me.Label1.Top = 0.05!
        Me.Label1.Width = 5.875!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 6.944444E-03!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.3194444!
        Me.Line5.Width = 9.999995!
        Me.Line5.X1 = 6.944444E-03!
        Me.Line5.X2 = 10.00694!
        Me.Line5.Y1 = 0.3194444!
        Me.Line5.Y2 = 0.3194444!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SubReport})
        Me.Detail.Height = 0.3958333!
        Me.Detail.Name = "Detail"
        '
        'SubReport
        '
        Me.SubReport.CloseBorder = False
        Me.SubReport.Height = 0.3125!
        Me.SubReport.Left = 2.4375!
        Me.SubReport.Name = "SubReport"
        Me.SubReport.Report = Nothing
        Me.SubReport.Top = 0!
        Me.SubReport.Width = 7.5!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.40625!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 6.944444E-03!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 6.944445E-02!
        Me.Line3.Width = 9.999995!
        Me.Line3.X1 = 6.944444E-03!
        Me.Line3.X2 = 10.00694!
        Me.Line3.Y1 = 6.944445E-02!
        Me.Line3.Y2 = 6.944445E-02!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.006945!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1319444!
        Me.lblTELLERA.Width = 2.0!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.01388889!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1393889!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.694445!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1319444!
        Me.lblPages.Width = 2.3125!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.631945!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.1319444!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 7.881945!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.1319444!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'ghReservationID
        '
        Me.ghReservationID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SubReportGroupHeading, Me.txtStatusDescription, Me.txtReservationID, Me.lblEventName, Me.lblRatePlan, Me.lblAccount, Me.lblLastBooking, Me.txtEventName, Me.txtRatePlan, Me.txtAccount, Me.txtLastBooking, Me.txtBillingReference, Me.lblBillingReference, Me.lblPONumber, Me.txtPONumber, Me.lblFirstBooking, Me.txtFirstBooking, Me.Label2, Me.Label3, Me.lblGroup, Me.lblEventCoordinator, Me.txtEventCoordinator, Me.txtPhone, Me.lblPhoneLabel})
        Me.ghReservationID.DataField = "ReservationID"
        Me.ghReservationID.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghReservationID.Height = 1.208333!
        Me.ghReservationID.Name = "ghReservationID"
        '
        'SubReportGroupHeading
        '
        Me.SubReportGroupHeading.CloseBorder = False
        Me.SubReportGroupHeading.Height = 0.875!
        Me.SubReportGroupHeading.Left = 0.0625!
        Me.SubReportGroupHeading.Name = "SubReportGroupHeading"
        Me.SubReportGroupHeading.Report = Nothing
        Me.SubReportGroupHeading.Top = 0.25!
        Me.SubReportGroupHeading.Width = 3.4375!
        '
        'txtStatusDescription
        '
        Me.txtStatusDescription.DataField = "StatusDescription"
        Me.txtStatusDescription.Height = 0.175!
        Me.txtStatusDescription.Left = 8.875!
        Me.txtStatusDescription.Name = "txtStatusDescription"
        Me.txtStatusDescription.Style = "font-size: 8pt"
        Me.txtStatusDescription.Text = "StatusDescription"
        Me.txtStatusDescription.Top = 0.0625!
        Me.txtStatusDescription.Width = 1.125!
        '
        'txtReservationID
        '
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.Height = 0.175!
        Me.txtReservationID.Left = 4.875!
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Text = "ReservationID"
        Me.txtReservationID.Top = 0.0625!
        Me.txtReservationID.Width = 3.125!
        '
        'lblEventName
        '
        Me.lblEventName.Height = 0.175!
        Me.lblEventName.HyperLink = Nothing
        Me.lblEventName.Left = 3.5625!
        Me.lblEventName.Name = "lblEventName"
        Me.lblEventName.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblEventName.Text = "Event Name:"
        Me.lblEventName.Top = 0.2375!
        Me.lblEventName.Width = 1.25!
        '
        'lblRatePlan
        '
        Me.lblRatePlan.Height = 0.175!
        Me.lblRatePlan.HyperLink = Nothing
        Me.lblRatePlan.Left = 8.0625!
        Me.lblRatePlan.Name = "lblRatePlan"
        Me.lblRatePlan.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblRatePlan.Text = "Pricing Plan:"
        Me.lblRatePlan.Top = 0.2375!
        Me.lblRatePlan.Width = 0.75!
        '
        'lblAccount
        '
        Me.lblAccount.Height = 0.175!
        Me.lblAccount.HyperLink = Nothing
        Me.lblAccount.Left = 8.0625!
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblAccount.Text = "Account:"
        Me.lblAccount.Top = 0.4125001!
        Me.lblAccount.Width = 0.75!
        '
        'lblLastBooking
        '
        Me.lblLastBooking.Height = 0.175!
        Me.lblLastBooking.HyperLink = Nothing
        Me.lblLastBooking.Left = 8.0625!
        Me.lblLastBooking.Name = "lblLastBooking"
        Me.lblLastBooking.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblLastBooking.Text = "Last Booking:"
        Me.lblLastBooking.Top = 0.7625!
        Me.lblLastBooking.Width = 0.75!
        '
        'txtEventName
        '
        Me.txtEventName.CanGrow = False
        Me.txtEventName.CanShrink = True
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.175!
        Me.txtEventName.Left = 4.875!
        Me.txtEventName.MultiLine = False
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 8pt; white-space: nowrap; ddo-char-set: 0"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.2375!
        Me.txtEventName.Width = 3.125!
        '
        'txtRatePlan
        '
        Me.txtRatePlan.CanGrow = False
        Me.txtRatePlan.CanShrink = True
        Me.txtRatePlan.DataField = "RatePlan"
        Me.txtRatePlan.Height = 0.175!
        Me.txtRatePlan.Left = 8.875!
        Me.txtRatePlan.Name = "txtRatePlan"
        Me.txtRatePlan.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtRatePlan.Text = "RatePlan"
        Me.txtRatePlan.Top = 0.2375!
        Me.txtRatePlan.Width = 1.125!
        '
        'txtAccount
        '
        Me.txtAccount.CanGrow = False
        Me.txtAccount.CanShrink = True
        Me.txtAccount.DataField = "Account"
        Me.txtAccount.Height = 0.175!
        Me.txtAccount.Left = 8.875!
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtAccount.Text = "Account"
        Me.txtAccount.Top = 0.4125001!
        Me.txtAccount.Width = 1.125!
        '
        'txtLastBooking
        '
        Me.txtLastBooking.CanGrow = False
        Me.txtLastBooking.CanShrink = True
        Me.txtLastBooking.DataField = "LastBooking"
        Me.txtLastBooking.Height = 0.175!
        Me.txtLastBooking.Left = 8.875!
        Me.txtLastBooking.Name = "txtLastBooking"
        Me.txtLastBooking.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtLastBooking.Text = "LastBooking"
        Me.txtLastBooking.Top = 0.7625!
        Me.txtLastBooking.Width = 1.125!
        '
        'txtBillingReference
        '
        Me.txtBillingReference.CanShrink = True
        Me.txtBillingReference.DataField = "BillingReference"
        Me.txtBillingReference.Height = 0.175!
        Me.txtBillingReference.Left = 4.875!
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtBillingReference.Text = "BillingReference"
        Me.txtBillingReference.Top = 0.7625!
        Me.txtBillingReference.Width = 3.125!
        '
        'lblBillingReference
        '
        Me.lblBillingReference.Height = 0.175!
        Me.lblBillingReference.HyperLink = Nothing
        Me.lblBillingReference.Left = 3.5625!
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Style = "font-size: 8pt; white-space: nowrap; ddo-char-set: 0"
        Me.lblBillingReference.Text = "Billing Reference:"
        Me.lblBillingReference.Top = 0.7625!
        Me.lblBillingReference.Width = 1.25!
        '
        'lblPONumber
        '
        Me.lblPONumber.Height = 0.175!
        Me.lblPONumber.HyperLink = Nothing
        Me.lblPONumber.Left = 3.5625!
        Me.lblPONumber.Name = "lblPONumber"
        Me.lblPONumber.Style = "font-size: 8pt; white-space: nowrap; ddo-char-set: 0"
        Me.lblPONumber.Text = "PO Number:"
        Me.lblPONumber.Top = 0.5875001!
        Me.lblPONumber.Width = 1.25!
        '
        'txtPONumber
        '
        Me.txtPONumber.CanGrow = False
        Me.txtPONumber.CanShrink = True
        Me.txtPONumber.DataField = "PONumber"
        Me.txtPONumber.Height = 0.175!
        Me.txtPONumber.Left = 4.875!
        Me.txtPONumber.MultiLine = False
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Style = "font-size: 8pt; white-space: nowrap; ddo-char-set: 0"
        Me.txtPONumber.Text = "PONumber"
        Me.txtPONumber.Top = 0.5875001!
        Me.txtPONumber.Width = 3.125!
        '
        'lblFirstBooking
        '
        Me.lblFirstBooking.Height = 0.175!
        Me.lblFirstBooking.HyperLink = Nothing
        Me.lblFirstBooking.Left = 8.0625!
        Me.lblFirstBooking.Name = "lblFirstBooking"
        Me.lblFirstBooking.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblFirstBooking.Text = "First Booking:"
        Me.lblFirstBooking.Top = 0.5875001!
        Me.lblFirstBooking.Width = 0.75!
        '
        'txtFirstBooking
        '
        Me.txtFirstBooking.CanGrow = False
        Me.txtFirstBooking.CanShrink = True
        Me.txtFirstBooking.DataField = "FirstBooking"
        Me.txtFirstBooking.Height = 0.175!
        Me.txtFirstBooking.Left = 8.875!
        Me.txtFirstBooking.Name = "txtFirstBooking"
        Me.txtFirstBooking.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtFirstBooking.Text = "FirstBooking"
        Me.txtFirstBooking.Top = 0.5875001!
        Me.txtFirstBooking.Width = 1.125!
        '
        'Label2
        '
        Me.Label2.Height = 0.175!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 3.5625!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; ddo-char-set: 0"
        Me.Label2.Text = "Reservation:"
        Me.Label2.Top = 0.0625!
        Me.Label2.Width = 1.25!
        '
        'Label3
        '
        Me.Label3.Height = 0.175!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 8.0625!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.Label3.Text = "Status:"
        Me.Label3.Top = 0.0625!
        Me.Label3.Width = 0.75!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.2!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 0.0625!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.Top = 0.0625!
        Me.lblGroup.Width = 3.4375!
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.Height = 0.175!
        Me.lblEventCoordinator.HyperLink = Nothing
        Me.lblEventCoordinator.Left = 3.5625!
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblEventCoordinator.Text = "Event Coordinator:"
        Me.lblEventCoordinator.Top = 0.4125001!
        Me.lblEventCoordinator.Width = 1.25!
        '
        'txtEventCoordinator
        '
        Me.txtEventCoordinator.CanGrow = False
        Me.txtEventCoordinator.CanShrink = True
        Me.txtEventCoordinator.DataField = "EventCoordinator"
        Me.txtEventCoordinator.Height = 0.175!
        Me.txtEventCoordinator.Left = 4.875!
        Me.txtEventCoordinator.Name = "txtEventCoordinator"
        Me.txtEventCoordinator.Style = "font-size: 8pt; white-space: nowrap; ddo-char-set: 0"
        Me.txtEventCoordinator.Text = "EventCoordinator"
        Me.txtEventCoordinator.Top = 0.4125001!
        Me.txtEventCoordinator.Width = 3.125!
        '
        'txtPhone
        '
        Me.txtPhone.CanGrow = False
        Me.txtPhone.CanShrink = True
        Me.txtPhone.DataField = "Phone"
        Me.txtPhone.Height = 0.175!
        Me.txtPhone.Left = 4.875!
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtPhone.Text = "Phone"
        Me.txtPhone.Top = 0.9375!
        Me.txtPhone.Width = 3.125!
        '
        'lblPhoneLabel
        '
        Me.lblPhoneLabel.Height = 0.175!
        Me.lblPhoneLabel.HyperLink = Nothing
        Me.lblPhoneLabel.Left = 3.5625!
        Me.lblPhoneLabel.Name = "lblPhoneLabel"
        Me.lblPhoneLabel.Style = "font-size: 8pt; white-space: nowrap; ddo-char-set: 0"
        Me.lblPhoneLabel.Text = "Phone:"
        Me.lblPhoneLabel.Top = 0.9375!
        Me.lblPhoneLabel.Width = 1.25!
        '
        'gfReservationID
        '
        Me.gfReservationID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line6})
        Me.gfReservationID.Height = 0.2388889!
        Me.gfReservationID.Name = "gfReservationID"
        '
        'Line6
        '
        Me.Line6.Height = 0!
        Me.Line6.Left = 0!
        Me.Line6.LineWeight = 3.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.1875!
        Me.Line6.Width = 10.0!
        Me.Line6.X1 = 0!
        Me.Line6.X2 = 10.0!
        Me.Line6.Y1 = 0.1875!
        Me.Line6.Y2 = 0.1875!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Height = 0.03125!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrandTotalTotal, Me.TextBox5})
        Me.ReportFooter1.Height = 0.25!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'txtGrandTotalTotal
        '
        Me.txtGrandTotalTotal.DataField = "Grand Total"
        Me.txtGrandTotalTotal.Height = 0.188!
        Me.txtGrandTotalTotal.Left = 8.625!
        Me.txtGrandTotalTotal.Name = "txtGrandTotalTotal"
        Me.txtGrandTotalTotal.Style = "font-size: 9pt; text-align: right"
        Me.txtGrandTotalTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalTotal.Text = "Grand Total"
        Me.txtGrandTotalTotal.Top = 0.0!
        Me.txtGrandTotalTotal.Width = 1.31!
        '
        'TextBox5
        '
        Me.TextBox5.Height = 0.1875!
        Me.TextBox5.Left = 7.6875!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "font-size: 9pt; text-align: right"
        Me.TextBox5.Text = "Report Total"
        Me.TextBox5.Top = 0.0!
        Me.TextBox5.Width = 0.875!
        '
        'rptBillingWorksheet
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghReservationID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfReservationID)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatusDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRatePlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLastBooking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRatePlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastBooking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFirstBooking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstBooking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPhoneLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' The header's DataField is ReservationID, so a new group starts whenever that value changes
    ''' between consecutive records. Records for one reservation need to arrive together, or the
    ''' reservation prints as several blocks.
    ''' </summary>
    Friend WithEvents ghReservationID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfReservationID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Starts with no report. Detail_Format assigns a new details report to it for every detail
    ''' record.
    ''' </summary>
    Friend WithEvents SubReport As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Hidden source for the current page number. It is a running page count, whereas
    ''' txtNumberOfPages is not running and gives the total.
    ''' </summary>
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents SubReportGroupHeading As DataDynamics.ActiveReports.SubReport
    Friend WithEvents txtStatusDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblEventName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRatePlan As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAccount As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLastBooking As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRatePlan As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLastBooking As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBillingReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBillingReference As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPONumber As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPONumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblFirstBooking As DataDynamics.ActiveReports.Label
    Friend WithEvents txtFirstBooking As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEventCoordinator As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEventCoordinator As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    ''' <summary>
    ''' Sums the Grand Total field over every record of the report. Its display format comes from
    ''' CurrencySymbol and TrailingSymbol in ReportStart.
    ''' </summary>
    Friend WithEvents txtGrandTotalTotal As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' A fixed caption that sits to the left of the grand total.
    ''' </summary>
    Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblPhoneLabel As DataDynamics.ActiveReports.Label

#Region "Public Properties"
    ''' <summary>
    ''' Returns the fixed report name. The property has no setter.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        'Name of report to print on report
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Holds the detail rows for all reservations. Each detail section overwrites its RowFilter to
    ''' one reservation.
    ''' </summary>
    Public WriteOnly Property SubReportData() As DataView
        'Details Data From stored procedure 
        Set(value As DataView)
            ' Only the reference is stored. Detail_Format later changes RowFilter on this same
            ' object.
            dvwDetails = value
        End Set
    End Property

    ''' <summary>
    ''' Read on every detail section and passed to each new sub-report.
    ''' </summary>
    Public WriteOnly Property SuppressPricing() As Boolean
        'Suppress the pricing on the report (optional)
        Set(value As Boolean)
            blnSuppressPricing = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before the report runs, because ReportStart reads it.
    ''' </summary>
    Public Property CurrencySymbol As String
        Get
            Return _CurrencySymbol
        End Get
        Set(value As String)
            _CurrencySymbol = value
        End Set
    End Property

    ''' <summary>
    ''' Passed to CurrencyFormat together with CurrencySymbol. A change made after ReportStart has
    ''' run does not alter the grand total format.
    ''' </summary>
    Public Property TrailingSymbol As Boolean
        Get
            Return _TrailingSymbol
        End Get
        Set(value As Boolean)
            _TrailingSymbol = value
        End Set
    End Property
#End Region

#Region "Report Events"
    ''' <summary>
    ''' Runs for every page, so the company name follows the current settings value. On an error the
    ''' label keeps its designer text.
    ''' </summary>
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        'Update Page Header Items
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        'Update Page Footer Items
        Try
            ' The two page-count boxes are hidden and only supply numbers. The running one gives
            ' the current page and the other gives the total, for example "Page 3 of 12".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            ' If building the text fails, the label keeps its previous text, which is "Page" at
            ' the start.
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        ' If SubReportData was never set, dvwDetails is Nothing and the first RowFilter throws.
        ' The exception goes to ErrorHandler and is not rethrown, so no sub-report is assigned for
        ' this row.
        Try

            'Assign the current Reservation ID to the module level variable
            intReservationID = CInt(txtReservationID.Value)

            'Assign a Sub-Report to the Details Section
            Dim rpt As New TELLERA.Reservations.rptConfirmationDetails

            'Test to see if there is any Category subtotal item;  if so, show the subtotals
            dvwDetails.RowFilter = "ReservationID = " & intReservationID.ToString & " AND RecordType = 980"

            ' Count reflects both conditions, so a single RecordType 980 row for this reservation
            ' is enough to turn subtotals on. The test must run before the plain filter below,
            ' because both steps overwrite the same RowFilter. When no such row exists,
            ' CategorySubtotals keeps the sub-report's own default.
            If dvwDetails.Count > 0 Then
                rpt.CategorySubtotals = True
            End If

            'Apply the original filter
            dvwDetails.RowFilter = "ReservationID = " & intReservationID.ToString

            'Set SubReport Property
            rpt.BillingWorksheet = True 'use this to handle column name substitution at the subreport
            ' Read at each detail, so the value current at that moment goes to this reservation's
            ' sub-report.
            rpt.SuppressPricing = blnSuppressPricing

            'Assign Detail Data to SubReport
            SubReport.Report = rpt
            ' The same DataView object serves every reservation. Each Detail_Format call
            ' re-filters it to the current ReservationID.
            SubReport.Report.DataSource = dvwDetails

        Catch ex As Exception
            ' Also catches a ReservationID that CInt cannot convert. The failure then happens
            ' before the filter is touched, so dvwDetails keeps the previous reservation's filter.
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Runs once before any data is read. It relabels captions from the settings and sets the grand
    ''' total format, so properties it reads must already be set.
    ''' </summary>
    Private Sub rptBillingWorksheet_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
        'Configure Report Items
        Try
            ' A colon is appended to the settings text. For example, a GroupTitleSingular of
            ' "Client" makes the label read "Client:".
            lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular & ":"
            lblBillingReference.Text = Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular & ":"
            lblPONumber.Text = Common.Globals.Variables.TELLERASettings.PONumberTitle & ":"
            ' Unlike the three captions above, this one gets no colon appended. The settings text
            ' is shown as is.
            lblEventCoordinator.Text = Common.Globals.Variables.TELLERASettings.EventCoordinatorTitle

            'Apply the currency format for the localized data
            txtGrandTotalTotal.OutputFormat = Common.Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)

            ' Replaces the footer's designer text with the product string from the data access
            ' component.
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub
    Private Sub ghReservationID_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles ghReservationID.BeforePrint
        Try
            'Adjust the vertical placement of the phone fields according to the placement of the billing reference field
            If txtBillingReference.Text <> String.Empty Then
                ' With the designer values this gives 0.7625 + 0.175 = 0.9375, the phone row's
                ' designed top. The Top values set here stay on the controls for later groups,
                ' because every group header reuses the same control objects.
                txtPhone.Top = txtBillingReference.Top + txtBillingReference.Height
                lblPhoneLabel.Top = txtPhone.Top

                ' Keeps the phone label from rising above the billing reference label. If it
                ' would, the label is reset to 0.7625 + 0.175 = 0.9375.
                If lblPhoneLabel.Top < lblBillingReference.Top Then
                    lblPhoneLabel.Top = lblBillingReference.Top + lblBillingReference.Height
                End If
            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs once per reservation group, before the group header prints. It builds a new
    ''' group-heading sub-report from the values FetchData copied, then fills the phone label and
    ''' the two booking dates.
    ''' </summary>
    Private Sub ghReservationID_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghReservationID.Format
        Try

            'Assign the current Reservation ID to the module level variable
            intReservationID = CInt(txtReservationID.Value)

            'Assign a Sub-Report to the Group Header Section
            Dim rpt As New TELLERA.Reservations.rptConfirmationGroupHeader
            ' The sub-report gets a fresh copy of the contact and address values for each group.
            ' They come from the latest FetchData.
            rpt.AlignLeft = True    'Header block fields aligned to left column
            rpt.Contact = strContact
            rpt.GroupName = strGroupName
            rpt.Address1 = strAddress1
            rpt.Address2 = strAddress2
            rpt.Address3 = strAddress3
            rpt.Address4 = strAddress4
            ' A new report object is assigned for each group, so one group's contact data never
            ' carries into the next.
            SubReportGroupHeading.Report = rpt

            ' The caption for the phone line comes from the data rather than from the designer. If
            ' this cast throws, the Catch skips the two date lines below, and both dates keep
            ' their bound text.
            lblPhoneLabel.Text = CType(Fields("PhoneLabel").Value, String)
            ' The dates are re-formatted with the user's short date format. This overrides the raw
            ' text bound through DataField.
            txtFirstBooking.Text = Format(Fields("FirstBooking").Value, Common.Globals.Variables.TELLERAUser.FormatDateShort)
            ' Uses the same user short-date pattern as the line above, so both booking dates print
            ' alike.
            txtLastBooking.Text = Format(Fields("LastBooking").Value, Common.Globals.Variables.TELLERAUser.FormatDateShort)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshed for every page from GetReportFooterDate. The designer text for this label is
    ''' empty.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' ActiveReports raises FetchData for each record before that record's sections are formatted.
    ''' The header fields copied in ghReservationID_Format therefore belong to the current
    ''' reservation. Null values become empty strings through Nz.
    ''' </summary>
    Private Sub rptBillingWorksheet_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            ' EventName is the one field here not passed through Nz.
            strEventName = CType(Fields("EventName").Value, String)
            strPhone = CType(Common.Globals.Functions.Nz(Fields("Phone").Value, String.Empty), String)
            strFax = CType(Common.Globals.Functions.Nz(Fields("Fax").Value, String.Empty), String)
            strEventType = CType(Common.Globals.Functions.Nz(Fields("EventTypeDescription").Value, String.Empty), String)
            strBillingReference = CType(Common.Globals.Functions.Nz(Fields("BillingReference").Value, String.Empty), String)
            strPONumber = CType(Common.Globals.Functions.Nz(Fields("PONumber").Value, String.Empty), String)
            strCoordinator = CType(Common.Globals.Functions.Nz(Fields("EventCoordinator").Value, String.Empty), String)
            strAltContact = CType(Common.Globals.Functions.Nz(Fields("AltContact").Value, String.Empty), String)
            strAltPhone = CType(Common.Globals.Functions.Nz(Fields("AltPhone").Value, String.Empty), String)
            ' These six values are what ghReservationID_Format hands to the group-heading
            ' sub-report.
            strContact = CType(Common.Globals.Functions.Nz(Fields("Contact").Value, String.Empty), String)
            strGroupName = CType(Common.Globals.Functions.Nz(Fields("GroupName").Value, String.Empty), String)
            strAddress1 = CType(Common.Globals.Functions.Nz(Fields("Address1").Value, String.Empty), String)
            strAddress2 = CType(Common.Globals.Functions.Nz(Fields("Address2").Value, String.Empty), String)
            strAddress3 = CType(Common.Globals.Functions.Nz(Fields("Address3").Value, String.Empty), String)
            strAddress4 = CType(Common.Globals.Functions.Nz(Fields("Address4").Value, String.Empty), String)


        Catch ex As Exception
            ' An exception stops the assignments partway through. Fields after the failing one
            ' keep the previous record's values.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
