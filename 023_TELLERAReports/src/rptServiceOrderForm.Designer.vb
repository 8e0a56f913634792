Partial Public Class rptServiceOrderForm
    Inherits DataDynamics.ActiveReports.ActiveReport

    Friend WithEvents DateHeading As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghSOID1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfSOID1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghSOID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfSOID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtResourceDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHighlight As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnitPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblFooterLabel2 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtServeTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCategoryDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOStartTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSetup As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOEndTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatusDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEventCoordinator As DataDynamics.ActiveReports.Label
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBillingReference As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBillingReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblPONumber As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPONumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label20 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblUnitPrice As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAddress1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents SubReport_Notes As DataDynamics.ActiveReports.SubReport
    Friend WithEvents SubReport_Comments As DataDynamics.ActiveReports.SubReport
    Friend WithEvents SubReport_Activities As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtAddress4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents SubReport_UDFs As DataDynamics.ActiveReports.SubReport
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox

    'NOTE: The layout of this report is that of rptServiceOrderScheduleDetail for the controls both hold;
    'the controls only this report holds follow it.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptServiceOrderForm))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.lblEvent = New DataDynamics.ActiveReports.Label
        Me.lblLocation = New DataDynamics.ActiveReports.Label
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox
        Me.txtResourceDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox
        Me.txtHighlight = New DataDynamics.ActiveReports.TextBox
        Me.txtUnitPrice = New DataDynamics.ActiveReports.TextBox
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.lblFooterLabel2 = New DataDynamics.ActiveReports.Label
        Me.txtCategoryDescription = New DataDynamics.ActiveReports.TextBox
        Me.DateHeading = New DataDynamics.ActiveReports.GroupHeader
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox
        Me.gfDate = New DataDynamics.ActiveReports.GroupFooter
        Me.ghSOID = New DataDynamics.ActiveReports.GroupHeader
        Me.txtSOStartTime = New DataDynamics.ActiveReports.TextBox
        Me.txtSetup = New DataDynamics.ActiveReports.TextBox
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox
        Me.txtSOEndTime = New DataDynamics.ActiveReports.TextBox
        Me.txtServeTypeDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtStatusDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox
        Me.txtSOID = New DataDynamics.ActiveReports.TextBox
        Me.txtContact = New DataDynamics.ActiveReports.TextBox
        Me.SubReport_UDFs = New DataDynamics.ActiveReports.SubReport
        Me.SubReport_Notes = New DataDynamics.ActiveReports.SubReport
        Me.gfSOID = New DataDynamics.ActiveReports.GroupFooter
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.ghSOID1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label19 = New DataDynamics.ActiveReports.Label
        Me.Label20 = New DataDynamics.ActiveReports.Label
        Me.lblUnitPrice = New DataDynamics.ActiveReports.Label
        Me.lblAmount = New DataDynamics.ActiveReports.Label
        Me.gfSOID1 = New DataDynamics.ActiveReports.GroupFooter
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox
        Me.Line7 = New DataDynamics.ActiveReports.Line
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHighlight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFooterLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategoryDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServeTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatusDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUnitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblGroup, Me.lblEvent, Me.lblLocation})
        Me.PageHeader.Height = 0.90625!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Example Company"
        Me.lblCompanyName.Top = 0.0505!
        Me.lblCompanyName.Width = 3.9375!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.125!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Service Order Schedule"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'Label2
        '
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 1.2125!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Top = 0.6625001!
        Me.lblGroup.Width = 1.975!
        '
        'lblEvent
        '
        Me.lblEvent.Height = 0.1875!
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Left = 4.9375!
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEvent.Text = "Service / Setup "
        Me.lblEvent.Top = 0.6625001!
        Me.lblEvent.Width = 1.3!
        '
        'lblLocation
        '
        Me.lblLocation.Height = 0.1875!
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Left = 3.25!
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Style = "font-size: 8pt; font-weight: bold"
        Me.lblLocation.Text = "Location / Event"
        Me.lblLocation.Top = 0.6625001!
        Me.lblLocation.Width = 1.6!
        '
        'Label6
        '
        '
        'lblStatus
        '
        '
        'Label7
        '
        '
        'Line5
        '
        '
        'txtReportComment
        '
        '
        'lblEst
        '
        '
        'Label9
        '
        '
        'lblSOID
        '
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtQuantity, Me.txtResourceDescription, Me.txtNotes, Me.txtHighlight, Me.txtUnitPrice, Me.txtAmount})
        Me.Detail.Height = 0.34375!
        Me.Detail.Name = "Detail"
        '
        'txtQuantity
        '
        Me.txtQuantity.CanShrink = True
        Me.txtQuantity.DataField = "Quantity"
        Me.txtQuantity.Height = 0.166!
        Me.txtQuantity.Left = 3.520833!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.OutputFormat = resources.GetString("txtQuantity.OutputFormat")
        Me.txtQuantity.Style = "font-size: 8pt; text-align: right"
        Me.txtQuantity.Text = "99999"
        Me.txtQuantity.Top = 0.0!
        Me.txtQuantity.Width = 0.3541667!
        '
        'txtResourceDescription
        '
        Me.txtResourceDescription.CanShrink = True
        Me.txtResourceDescription.DataField = "ResourceDescription"
        Me.txtResourceDescription.Height = 0.166!
        Me.txtResourceDescription.Left = 3.9375!
        Me.txtResourceDescription.Name = "txtResourceDescription"
        Me.txtResourceDescription.Style = "font-size: 8pt"
        Me.txtResourceDescription.Text = "ResourceDescription"
        Me.txtResourceDescription.Top = 0.0!
        Me.txtResourceDescription.Width = 4.3125!
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.166!
        Me.txtNotes.Left = 4.010417!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.166!
        Me.txtNotes.Width = 4.239583!
        '
        'txtHighlight
        '
        Me.txtHighlight.CanShrink = True
        Me.txtHighlight.DataField = "Highlight"
        Me.txtHighlight.Height = 0.166!
        Me.txtHighlight.Left = 3.3125!
        Me.txtHighlight.Name = "txtHighlight"
        Me.txtHighlight.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.txtHighlight.Text = "*"
        Me.txtHighlight.Top = 0.0!
        Me.txtHighlight.Width = 0.1875!
        '
        'txtUnitPrice
        '
        Me.txtUnitPrice.CanShrink = True
        Me.txtUnitPrice.DataField = "UnitPrice"
        Me.txtUnitPrice.Height = 0.166!
        Me.txtUnitPrice.Left = 8.322917!
        Me.txtUnitPrice.Name = "txtUnitPrice"
        Me.txtUnitPrice.OutputFormat = resources.GetString("txtUnitPrice.OutputFormat")
        Me.txtUnitPrice.Style = "font-size: 8pt; text-align: right"
        Me.txtUnitPrice.Text = "99999.99"
        Me.txtUnitPrice.Top = 0.0!
        Me.txtUnitPrice.Width = 0.7395833!
        '
        'txtAmount
        '
        Me.txtAmount.CanShrink = True
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.Height = 0.166!
        Me.txtAmount.Left = 9.15625!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.OutputFormat = resources.GetString("txtAmount.OutputFormat")
        Me.txtAmount.Style = "font-size: 8pt; text-align: right"
        Me.txtAmount.Text = "99999.99"
        Me.txtAmount.Top = 0.0!
        Me.txtAmount.Width = 0.7395833!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages, Me.lblFooterLabel2})
        Me.PageFooter.Height = 0.59375!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.2604167!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.2604167!
        Me.Line3.Y2 = 0.2604167!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.0!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.3229167!
        Me.lblTELLERA.Width = 2.0!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.006944444!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.3303611!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.6875!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.3229167!
        Me.lblPages.Width = 2.3125!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.625!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.3229167!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 7.875!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.3229167!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'lblFooterLabel2
        '
        Me.lblFooterLabel2.Height = 0.1875!
        Me.lblFooterLabel2.HyperLink = Nothing
        Me.lblFooterLabel2.Left = 0.0!
        Me.lblFooterLabel2.Name = "lblFooterLabel2"
        Me.lblFooterLabel2.Style = "font-size: 8pt; font-style: italic"
        Me.lblFooterLabel2.Text = "* Indicates item changed within x days"
        Me.lblFooterLabel2.Top = 0.0!
        Me.lblFooterLabel2.Visible = False
        Me.lblFooterLabel2.Width = 4.125!
        '
        'ghCategory
        '
        '
        'txtCategoryDescription
        '
        Me.txtCategoryDescription.DataField = "CategoryDescription"
        Me.txtCategoryDescription.Height = 0.166!
        Me.txtCategoryDescription.Left = 0.0!
        Me.txtCategoryDescription.Name = "txtCategoryDescription"
        Me.txtCategoryDescription.Style = "font-size: 8pt"
        Me.txtCategoryDescription.Text = "CategoryDescription"
        Me.txtCategoryDescription.Top = 0.0!
        Me.txtCategoryDescription.Visible = False
        Me.txtCategoryDescription.Width = 1.764583!
        '
        'gfCategory
        '
        '
        'DateHeading
        '
        Me.DateHeading.CanShrink = True
        Me.DateHeading.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate})
        Me.DateHeading.DataField = "BookingDate"
        Me.DateHeading.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.DateHeading.Height = 0.4270833!
        Me.DateHeading.Name = "DateHeading"
        Me.DateHeading.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPageIncludeNoDetail
        '
        'txtBookingDate
        '
        Me.txtBookingDate.DataField = "BookingDate"
        Me.txtBookingDate.Height = 0.1875!
        Me.txtBookingDate.Left = 0.0!
        Me.txtBookingDate.Name = "txtBookingDate"
        Me.txtBookingDate.Style = "font-weight: bold"
        Me.txtBookingDate.Text = "BookingDate"
        Me.txtBookingDate.Top = 0.0625!
        Me.txtBookingDate.Width = 3.125!
        '
        'subHolidays
        '
        '
        'gfDate
        '
        Me.gfDate.CanShrink = True
        Me.gfDate.Height = 0.0!
        Me.gfDate.Name = "gfDate"
        Me.gfDate.Visible = False
        '
        'ghBookingDate1
        '
        '
        'gfBookingDate1
        '
        '
        'ghSOID
        '
        Me.ghSOID.CanShrink = True
        Me.ghSOID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSOStartTime, Me.txtSetup, Me.txtEventName, Me.txtLocation, Me.txtSOEndTime, Me.txtServeTypeDescription, Me.txtGroupName, Me.txtStatusDescription, Me.txtBookingID, Me.txtReservationID, Me.txtSOID, Me.txtContact, Me.SubReport_UDFs, Me.SubReport_Notes})
        Me.ghSOID.DataField = "SOID"
        Me.ghSOID.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghSOID.Height = 0.9569445!
        Me.ghSOID.Name = "ghSOID"
        '
        'txtSOStartTime
        '
        Me.txtSOStartTime.DataField = "SOStartTime"
        Me.txtSOStartTime.Height = 0.166!
        Me.txtSOStartTime.Left = 0.02500001!
        Me.txtSOStartTime.Name = "txtSOStartTime"
        Me.txtSOStartTime.Style = "font-size: 8pt; text-align: right"
        Me.txtSOStartTime.Text = "SOStartTime"
        Me.txtSOStartTime.Top = 0.0!
        Me.txtSOStartTime.Width = 0.55!
        '
        'txtSetup
        '
        Me.txtSetup.DataField = "SetupTypeandCount"
        Me.txtSetup.Height = 0.166!
        Me.txtSetup.Left = 4.9375!
        Me.txtSetup.Name = "txtSetup"
        Me.txtSetup.Style = "font-size: 8pt"
        Me.txtSetup.Text = "SetupTypeandCount"
        Me.txtSetup.Top = 0.166!
        Me.txtSetup.Width = 1.3!
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.166!
        Me.txtEventName.Left = 3.25!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 8pt"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.166!
        Me.txtEventName.Width = 1.6!
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "RoomDescription"
        Me.txtLocation.Height = 0.166!
        Me.txtLocation.Left = 3.25!
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Style = "font-size: 8pt"
        Me.txtLocation.Text = "RoomDescription"
        Me.txtLocation.Top = 0.0!
        Me.txtLocation.Width = 1.6!
        '
        'txtSOEndTime
        '
        Me.txtSOEndTime.DataField = "SOEndTime"
        Me.txtSOEndTime.Height = 0.166!
        Me.txtSOEndTime.Left = 0.575!
        Me.txtSOEndTime.Name = "txtSOEndTime"
        Me.txtSOEndTime.Style = "font-size: 8pt; text-align: right"
        Me.txtSOEndTime.Text = "SOEndTime"
        Me.txtSOEndTime.Top = 0.0!
        Me.txtSOEndTime.Width = 0.55!
        '
        'txtServeTypeDescription
        '
        Me.txtServeTypeDescription.DataField = "ServeTypeDescription"
        Me.txtServeTypeDescription.Height = 0.166!
        Me.txtServeTypeDescription.Left = 4.9375!
        Me.txtServeTypeDescription.Name = "txtServeTypeDescription"
        Me.txtServeTypeDescription.Style = "font-size: 8pt"
        Me.txtServeTypeDescription.Text = "ServeTypeDescription"
        Me.txtServeTypeDescription.Top = 0.0!
        Me.txtServeTypeDescription.Width = 1.3!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.166!
        Me.txtGroupName.Left = 1.2125!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 8pt"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0.0!
        Me.txtGroupName.Width = 1.975!
        '
        'txtStatusDescription
        '
        Me.txtStatusDescription.CanGrow = False
        Me.txtStatusDescription.DataField = "StatusDescription"
        Me.txtStatusDescription.Height = 0.166!
        Me.txtStatusDescription.Left = 7.575!
        Me.txtStatusDescription.MultiLine = False
        Me.txtStatusDescription.Name = "txtStatusDescription"
        Me.txtStatusDescription.Style = "font-size: 8pt"
        Me.txtStatusDescription.Text = "StatusDescription"
        Me.txtStatusDescription.Top = 0.0!
        Me.txtStatusDescription.Width = 1.150001!
        '
        'txtBookingID
        '
        Me.txtBookingID.DataField = "BookingID"
        Me.txtBookingID.Height = 0.166!
        Me.txtBookingID.Left = 9.4375!
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.Style = "font-size: 8pt; text-align: right"
        Me.txtBookingID.Text = "BookingID"
        Me.txtBookingID.Top = 0.166!
        Me.txtBookingID.Width = 0.5354176!
        '
        'txtReservationID
        '
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.Height = 0.166!
        Me.txtReservationID.Left = 9.4375!
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Style = "font-size: 8pt; text-align: right"
        Me.txtReservationID.Text = "ReservationID"
        Me.txtReservationID.Top = 0.0!
        Me.txtReservationID.Width = 0.5354176!
        '
        'txtEstimatedCount
        '
        '
        'txtGuaranteedCount
        '
        '
        'txtSOID
        '
        Me.txtSOID.DataField = "SOID"
        Me.txtSOID.Height = 0.166!
        Me.txtSOID.Left = 8.8125!
        Me.txtSOID.Name = "txtSOID"
        Me.txtSOID.Style = "font-size: 8pt; text-align: right"
        Me.txtSOID.Text = "SOID"
        Me.txtSOID.Top = 0.0!
        Me.txtSOID.Width = 0.5354176!
        '
        'txtContact
        '
        Me.txtContact.CanShrink = True
        Me.txtContact.DataField = "Contact"
        Me.txtContact.Height = 0.166!
        Me.txtContact.Left = 1.2125!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Style = "font-size: 8pt"
        Me.txtContact.Text = "Contact"
        Me.txtContact.Top = 0.166!
        Me.txtContact.Width = 1.975!
        '
        'txtPhone
        '
        '
        'txtAltContact
        '
        '
        'txtAltPhone
        '
        '
        'SubReport_UDFs
        '
        Me.SubReport_UDFs.CloseBorder = False
        Me.SubReport_UDFs.Height = 0.1875!
        Me.SubReport_UDFs.Left = 3.25!
        Me.SubReport_UDFs.Name = "SubReport_UDFs"
        Me.SubReport_UDFs.Report = Nothing
        Me.SubReport_UDFs.ReportName = ""
        Me.SubReport_UDFs.Top = 0.5625!
        Me.SubReport_UDFs.Width = 6.0625!
        '
        'SubReport_Notes
        '
        Me.SubReport_Notes.CloseBorder = False
        Me.SubReport_Notes.Height = 0.1875!
        Me.SubReport_Notes.Left = 3.25!
        Me.SubReport_Notes.Name = "SubReport_Notes"
        Me.SubReport_Notes.Report = Nothing
        Me.SubReport_Notes.ReportName = ""
        Me.SubReport_Notes.Top = 0.75!
        Me.SubReport_Notes.Width = 6.0625!
        '
        'txtEventCoordinator
        '
        '
        'gfSOID
        '
        Me.gfSOID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line6})
        Me.gfSOID.Height = 0.01041667!
        Me.gfSOID.Name = "gfSOID"
        '
        'Line6
        '
        Me.Line6.Height = 0.0!
        Me.Line6.Left = 0.04166667!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.0!
        Me.Line6.Width = 10.0!
        Me.Line6.X1 = 0.04166667!
        Me.Line6.X2 = 10.04167!
        Me.Line6.Y1 = 0.0!
        Me.Line6.Y2 = 0.0!
        '
        'ghSOID1
        '
        Me.ghSOID1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label19, Me.Label20, Me.lblUnitPrice, Me.lblAmount})
        Me.ghSOID1.DataField = "SOID"
        Me.ghSOID1.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghSOID1.Height = 0.3125!
        Me.ghSOID1.Name = "ghSOID1"
        '
        'Label19
        '
        Me.Label19.Height = 0.1875!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 3.25!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-size: 8pt; text-align: right; text-decoration: underline"
        Me.Label19.Text = "Quantity"
        Me.Label19.Top = 0.1145833!
        Me.Label19.Width = 0.625!
        '
        'Label20
        '
        Me.Label20.Height = 0.1875!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 3.9375!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "font-size: 8pt; text-decoration: underline"
        Me.Label20.Text = "Description"
        Me.Label20.Top = 0.1145833!
        Me.Label20.Width = 4.3125!
        '
        'lblUnitPrice
        '
        Me.lblUnitPrice.Height = 0.1875!
        Me.lblUnitPrice.HyperLink = Nothing
        Me.lblUnitPrice.Left = 8.322917!
        Me.lblUnitPrice.Name = "lblUnitPrice"
        Me.lblUnitPrice.Style = "font-size: 8pt; text-align: right; text-decoration: underline"
        Me.lblUnitPrice.Text = "Unit Price"
        Me.lblUnitPrice.Top = 0.1145833!
        Me.lblUnitPrice.Width = 0.7395833!
        '
        'lblAmount
        '
        Me.lblAmount.Height = 0.1875!
        Me.lblAmount.HyperLink = Nothing
        Me.lblAmount.Left = 9.15625!
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Style = "font-size: 8pt; text-align: right; text-decoration: underline"
        Me.lblAmount.Text = "Amount"
        Me.lblAmount.Top = 0.1145833!
        Me.lblAmount.Width = 0.7395833!
        '
        'Line9
        '
        '
        'gfSOID1
        '
        Me.gfSOID1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotal, Me.Line7})
        Me.gfSOID1.Height = 0.3534722!
        Me.gfSOID1.Name = "gfSOID1"
        '
        'txtTotal
        '
        Me.txtTotal.DataField = "Amount"
        Me.txtTotal.Height = 0.166!
        Me.txtTotal.Left = 9.15625!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = resources.GetString("txtTotal.OutputFormat")
        Me.txtTotal.Style = "font-size: 8pt; text-align: right"
        Me.txtTotal.SummaryGroup = "ghSOID"
        Me.txtTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotal.Text = "99999.99"
        Me.txtTotal.Top = 0.1180556!
        Me.txtTotal.Width = 0.7395833!
        '
        'Line7
        '
        Me.Line7.Height = 0.0!
        Me.Line7.Left = 9.15625!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.0625!
        Me.Line7.Width = 0.739583!
        Me.Line7.X1 = 9.15625!
        Me.Line7.X2 = 9.895833!
        Me.Line7.Y1 = 0.0625!
        Me.Line7.Y2 = 0.0625!
        '
        'Label21
        '
        '
        'rptServiceOrderScheduleDetail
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
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHighlight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFooterLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategoryDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServeTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatusDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUnitPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

        '
        'The service order's event coordinator, billing reference, PO number, event times, address and
        'the comments and activities subreports, below the rest of ghSOID
        '
        Me.lblEventCoordinator = New DataDynamics.ActiveReports.Label
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Left = 0.0!
        Me.lblEventCoordinator.Top = 1.0!
        Me.lblEventCoordinator.Width = 2.5!
        Me.lblEventCoordinator.Height = 0.1875!
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.DataField = "EventCoordinator"
        Me.TextBox1.Left = 2.5!
        Me.TextBox1.Top = 1.0!
        Me.TextBox1.Width = 2.5!
        Me.TextBox1.Height = 0.1875!
        Me.lblBillingReference = New DataDynamics.ActiveReports.Label
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Left = 0.0!
        Me.lblBillingReference.Top = 1.2!
        Me.lblBillingReference.Width = 2.5!
        Me.lblBillingReference.Height = 0.1875!
        Me.txtBillingReference = New DataDynamics.ActiveReports.TextBox
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.DataField = "BillingReference"
        Me.txtBillingReference.Left = 2.5!
        Me.txtBillingReference.Top = 1.2!
        Me.txtBillingReference.Width = 2.5!
        Me.txtBillingReference.Height = 0.1875!
        Me.lblPONumber = New DataDynamics.ActiveReports.Label
        Me.lblPONumber.Name = "lblPONumber"
        Me.lblPONumber.Left = 0.0!
        Me.lblPONumber.Top = 1.4!
        Me.lblPONumber.Width = 2.5!
        Me.lblPONumber.Height = 0.1875!
        Me.txtPONumber = New DataDynamics.ActiveReports.TextBox
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.DataField = "PONumber"
        Me.txtPONumber.Left = 2.5!
        Me.txtPONumber.Top = 1.4!
        Me.txtPONumber.Width = 2.5!
        Me.txtPONumber.Height = 0.1875!
        Me.txtTimeEventStart = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeEventStart.Name = "txtTimeEventStart"
        Me.txtTimeEventStart.DataField = "TimeEventStart"
        Me.txtTimeEventStart.Left = 0.0!
        Me.txtTimeEventStart.Top = 1.6!
        Me.txtTimeEventStart.Width = 2.5!
        Me.txtTimeEventStart.Height = 0.1875!
        Me.txtTimeEventEnd = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeEventEnd.Name = "txtTimeEventEnd"
        Me.txtTimeEventEnd.DataField = "TimeEventEnd"
        Me.txtTimeEventEnd.Left = 2.5!
        Me.txtTimeEventEnd.Top = 1.6!
        Me.txtTimeEventEnd.Width = 2.5!
        Me.txtTimeEventEnd.Height = 0.1875!
        Me.txtAddress1 = New DataDynamics.ActiveReports.TextBox
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.DataField = "Address1"
        Me.txtAddress1.Left = 0.0!
        Me.txtAddress1.Top = 1.8!
        Me.txtAddress1.Width = 7.5!
        Me.txtAddress1.Height = 0.1875!
        Me.txtAddress2 = New DataDynamics.ActiveReports.TextBox
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.DataField = "Address2"
        Me.txtAddress2.Left = 0.0!
        Me.txtAddress2.Top = 2.0!
        Me.txtAddress2.Width = 7.5!
        Me.txtAddress2.Height = 0.1875!
        Me.txtAddress3 = New DataDynamics.ActiveReports.TextBox
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.DataField = "Address3"
        Me.txtAddress3.Left = 0.0!
        Me.txtAddress3.Top = 2.2!
        Me.txtAddress3.Width = 7.5!
        Me.txtAddress3.Height = 0.1875!
        Me.txtAddress4 = New DataDynamics.ActiveReports.TextBox
        Me.txtAddress4.Name = "txtAddress4"
        Me.txtAddress4.DataField = "Address4"
        Me.txtAddress4.Left = 0.0!
        Me.txtAddress4.Top = 2.4!
        Me.txtAddress4.Width = 7.5!
        Me.txtAddress4.Height = 0.1875!
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Left = 0.0!
        Me.TextBox2.Top = 2.6!
        Me.TextBox2.Width = 7.5!
        Me.TextBox2.Height = 0.1875!
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label10.Name = "Label10"
        Me.Label10.Left = 0.0!
        Me.Label10.Top = 2.8!
        Me.Label10.Width = 2.5!
        Me.Label10.Height = 0.1875!
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Label11.Name = "Label11"
        Me.Label11.Left = 2.5!
        Me.Label11.Top = 2.8!
        Me.Label11.Width = 2.5!
        Me.Label11.Height = 0.1875!
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.Label12.Name = "Label12"
        Me.Label12.Left = 0.0!
        Me.Label12.Top = 3.0!
        Me.Label12.Width = 2.5!
        Me.Label12.Height = 0.1875!
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.Label13.Name = "Label13"
        Me.Label13.Left = 2.5!
        Me.Label13.Top = 3.0!
        Me.Label13.Width = 2.5!
        Me.Label13.Height = 0.1875!
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Label14.Name = "Label14"
        Me.Label14.Left = 0.0!
        Me.Label14.Top = 3.2!
        Me.Label14.Width = 2.5!
        Me.Label14.Height = 0.1875!
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.Label15.Name = "Label15"
        Me.Label15.Left = 2.5!
        Me.Label15.Top = 3.2!
        Me.Label15.Width = 2.5!
        Me.Label15.Height = 0.1875!
        Me.Label16 = New DataDynamics.ActiveReports.Label
        Me.Label16.Name = "Label16"
        Me.Label16.Left = 0.0!
        Me.Label16.Top = 3.4!
        Me.Label16.Width = 2.5!
        Me.Label16.Height = 0.1875!
        Me.Label18 = New DataDynamics.ActiveReports.Label
        Me.Label18.Name = "Label18"
        Me.Label18.Left = 2.5!
        Me.Label18.Top = 3.4!
        Me.Label18.Width = 2.5!
        Me.Label18.Height = 0.1875!
        Me.Label22 = New DataDynamics.ActiveReports.Label
        Me.Label22.Name = "Label22"
        Me.Label22.Left = 0.0!
        Me.Label22.Top = 3.6!
        Me.Label22.Width = 7.5!
        Me.Label22.Height = 0.1875!
        Me.Line8 = New DataDynamics.ActiveReports.Line
        Me.Line8.Name = "Line8"
        Me.Line8.Left = 0.0!
        Me.Line8.Top = 3.8!
        Me.Line8.Width = 7.5!
        Me.Line8.Height = 0.0!
        Me.SubReport_Comments = New DataDynamics.ActiveReports.SubReport
        Me.SubReport_Comments.Name = "SubReport_Comments"
        Me.SubReport_Comments.Left = 0.0!
        Me.SubReport_Comments.Top = 4.0!
        Me.SubReport_Comments.Width = 7.5!
        Me.SubReport_Comments.Height = 0.1875!
        Me.SubReport_Activities = New DataDynamics.ActiveReports.SubReport
        Me.SubReport_Activities.Name = "SubReport_Activities"
        Me.SubReport_Activities.Left = 0.0!
        Me.SubReport_Activities.Top = 4.2!
        Me.SubReport_Activities.Width = 7.5!
        Me.SubReport_Activities.Height = 0.1875!
        Me.ghSOID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblEventCoordinator, Me.TextBox1, Me.lblBillingReference, Me.txtBillingReference, Me.lblPONumber, Me.txtPONumber, Me.txtTimeEventStart, Me.txtTimeEventEnd, Me.txtAddress1, Me.txtAddress2, Me.txtAddress3, Me.txtAddress4, Me.TextBox2, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label18, Me.Label22, Me.Line8, Me.SubReport_Comments, Me.SubReport_Activities})
        '
        'The category, hidden in the page header, where PageHeader_Format reads it for the title
        '
        Me.txtCategoryDescription.Visible = False
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategoryDescription})
        '
        'The total and footer message of the service order
        '
        Me.lblTotal = New DataDynamics.ActiveReports.Label
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Text = "Total"
        Me.lblTotal.Left = 5.0!
        Me.lblTotal.Top = 0.0!
        Me.lblTotal.Width = 1.0!
        Me.lblTotal.Height = 0.1875!
        Me.linTotal = New DataDynamics.ActiveReports.Line
        Me.linTotal.Name = "linTotal"
        Me.linTotal.Left = 0.0!
        Me.linTotal.Top = 0.0!
        Me.linTotal.Width = 7.5!
        Me.linTotal.Height = 0.0!
        Me.txtFooterMessage = New DataDynamics.ActiveReports.TextBox
        Me.txtFooterMessage.Name = "txtFooterMessage"
        Me.txtFooterMessage.Left = 0.0!
        Me.txtFooterMessage.Top = 0.25!
        Me.txtFooterMessage.Width = 7.5!
        Me.txtFooterMessage.Height = 0.1875!
        Me.gfSOID1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblTotal, Me.linTotal, Me.txtFooterMessage})
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.DateHeading)
        Me.Sections.Add(Me.ghSOID)
        Me.Sections.Add(Me.ghSOID1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfSOID1)
        Me.Sections.Add(Me.gfSOID)
        Me.Sections.Add(Me.gfDate)
        Me.Sections.Add(Me.PageFooter)
    End Sub

End Class
