Imports DataDynamics.ActiveReports 
Imports DataDynamics.ActiveReports.Document 

Partial Public Class rptServiceOrderScheduleDetail
	Inherits DataDynamics.ActiveReports.ActiveReport

       Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
           If disposing AndAlso Components IsNot Nothing Then
               Components.Dispose()
           End If
           MyBase.Dispose(disposing)
       End Sub

       Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
       Private WithEvents Detail As DataDynamics.ActiveReports.Detail
       Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

       <System.Diagnostics.DebuggerStepThrough()> _
       Private Sub InitializeComponent()
           Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptServiceOrderScheduleDetail))
           Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
           Me.lblCompanyName = New DataDynamics.ActiveReports.Label
           Me.lblReportTitle = New DataDynamics.ActiveReports.Label
           Me.Label2 = New DataDynamics.ActiveReports.Label
           Me.lblGroup = New DataDynamics.ActiveReports.Label
           Me.lblEvent = New DataDynamics.ActiveReports.Label
           Me.lblLocation = New DataDynamics.ActiveReports.Label
           Me.Label6 = New DataDynamics.ActiveReports.Label
           Me.lblStatus = New DataDynamics.ActiveReports.Label
           Me.Label7 = New DataDynamics.ActiveReports.Label
           Me.Line5 = New DataDynamics.ActiveReports.Line
           Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
           Me.lblEst = New DataDynamics.ActiveReports.Label
           Me.Label9 = New DataDynamics.ActiveReports.Label
           Me.lblSOID = New DataDynamics.ActiveReports.Label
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
           Me.ghCategory = New DataDynamics.ActiveReports.GroupHeader
           Me.txtCategoryDescription = New DataDynamics.ActiveReports.TextBox
           Me.gfCategory = New DataDynamics.ActiveReports.GroupFooter
           Me.DateHeading = New DataDynamics.ActiveReports.GroupHeader
           Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox
           Me.subHolidays = New DataDynamics.ActiveReports.SubReport
           Me.gfDate = New DataDynamics.ActiveReports.GroupFooter
           Me.ghBookingDate1 = New DataDynamics.ActiveReports.GroupHeader
           Me.gfBookingDate1 = New DataDynamics.ActiveReports.GroupFooter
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
           Me.txtEstimatedCount = New DataDynamics.ActiveReports.TextBox
           Me.txtGuaranteedCount = New DataDynamics.ActiveReports.TextBox
           Me.txtSOID = New DataDynamics.ActiveReports.TextBox
           Me.txtContact = New DataDynamics.ActiveReports.TextBox
           Me.txtPhone = New DataDynamics.ActiveReports.TextBox
           Me.txtAltContact = New DataDynamics.ActiveReports.TextBox
           Me.txtAltPhone = New DataDynamics.ActiveReports.TextBox
           Me.SubReport_UDFs = New DataDynamics.ActiveReports.SubReport
           Me.SubReport_Notes = New DataDynamics.ActiveReports.SubReport
           Me.txtEventCoordinator = New DataDynamics.ActiveReports.TextBox
           Me.gfSOID = New DataDynamics.ActiveReports.GroupFooter
           Me.Line6 = New DataDynamics.ActiveReports.Line
           Me.ghSOID1 = New DataDynamics.ActiveReports.GroupHeader
           Me.Label19 = New DataDynamics.ActiveReports.Label
           Me.Label20 = New DataDynamics.ActiveReports.Label
           Me.lblUnitPrice = New DataDynamics.ActiveReports.Label
           Me.lblAmount = New DataDynamics.ActiveReports.Label
           Me.Line9 = New DataDynamics.ActiveReports.Line
           Me.gfSOID1 = New DataDynamics.ActiveReports.GroupFooter
           Me.txtTotal = New DataDynamics.ActiveReports.TextBox
           Me.Line7 = New DataDynamics.ActiveReports.Line
           Me.Label21 = New DataDynamics.ActiveReports.Label
           CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.lblStatus, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.lblEst, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.lblSOID, System.ComponentModel.ISupportInitialize).BeginInit()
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
           CType(Me.txtEstimatedCount, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.txtGuaranteedCount, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.txtSOID, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.txtAltPhone, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.lblUnitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
           '
           'PageHeader
           '
           Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.Label2, Me.lblGroup, Me.lblEvent, Me.lblLocation, Me.Label6, Me.lblStatus, Me.Label7, Me.Line5, Me.txtReportComment, Me.lblEst, Me.Label9, Me.lblSOID})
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
           Me.Label2.Height = 0.1875!
           Me.Label2.HyperLink = Nothing
           Me.Label2.Left = 0.02500001!
           Me.Label2.Name = "Label2"
           Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
           Me.Label2.Text = "Start"
           Me.Label2.Top = 0.6625001!
           Me.Label2.Width = 0.55!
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
           Me.Label6.Height = 0.1875!
           Me.Label6.HyperLink = Nothing
           Me.Label6.Left = 0.575!
           Me.Label6.Name = "Label6"
           Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: right"
           Me.Label6.Text = "End"
           Me.Label6.Top = 0.6625001!
           Me.Label6.Width = 0.55!
           '
           'lblStatus
           '
           Me.lblStatus.Height = 0.1875!
           Me.lblStatus.HyperLink = Nothing
           Me.lblStatus.Left = 7.575!
           Me.lblStatus.Name = "lblStatus"
           Me.lblStatus.Style = "font-size: 8pt; font-weight: bold"
           Me.lblStatus.Text = "Status/EC"
           Me.lblStatus.Top = 0.6625001!
           Me.lblStatus.Width = 1.150001!
           '
           'Label7
           '
           Me.Label7.Height = 0.2875001!
           Me.Label7.HyperLink = Nothing
           Me.Label7.Left = 9.4375!
           Me.Label7.Name = "Label7"
           Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
           Me.Label7.Text = "Res ID    Book ID"
           Me.Label7.Top = 0.5625!
           Me.Label7.Width = 0.5354176!
           '
           'Line5
           '
           Me.Line5.Height = 0.0!
           Me.Line5.Left = 0.0!
           Me.Line5.LineWeight = 1.0!
           Me.Line5.Name = "Line5"
           Me.Line5.Top = 0.8819444!
           Me.Line5.Width = 10.0!
           Me.Line5.X1 = 0.0!
           Me.Line5.X2 = 10.0!
           Me.Line5.Y1 = 0.8819444!
           Me.Line5.Y2 = 0.8819444!
           '
           'txtReportComment
           '
           Me.txtReportComment.Height = 0.2!
           Me.txtReportComment.Left = 1.75!
           Me.txtReportComment.Name = "txtReportComment"
           Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
           Me.txtReportComment.Text = "ReportComment"
           Me.txtReportComment.Top = 0.32!
           Me.txtReportComment.Width = 6.5!
           '
           'lblEst
           '
           Me.lblEst.Height = 0.1875!
           Me.lblEst.HyperLink = Nothing
           Me.lblEst.Left = 6.2625!
           Me.lblEst.Name = "lblEst"
           Me.lblEst.Style = "font-size: 8pt; font-weight: bold; text-align: right"
           Me.lblEst.Text = "Estimate"
           Me.lblEst.Top = 0.6625001!
           Me.lblEst.Width = 0.5500001!
           '
           'Label9
           '
           Me.Label9.Height = 0.1875!
           Me.Label9.HyperLink = Nothing
           Me.Label9.Left = 6.835416!
           Me.Label9.Name = "Label9"
           Me.Label9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
           Me.Label9.Text = "Guarantee"
           Me.Label9.Top = 0.6625001!
           Me.Label9.Width = 0.6645837!
           '
           'lblSOID
           '
           Me.lblSOID.Height = 0.1875!
           Me.lblSOID.HyperLink = Nothing
           Me.lblSOID.Left = 8.8125!
           Me.lblSOID.Name = "lblSOID"
           Me.lblSOID.Style = "font-size: 8pt; font-weight: bold; text-align: right"
           Me.lblSOID.Text = "SO ID"
           Me.lblSOID.Top = 0.6625001!
           Me.lblSOID.Width = 0.5354176!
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
           Me.ghCategory.CanShrink = True
           Me.ghCategory.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategoryDescription})
           Me.ghCategory.DataField = "CategoryDescription"
           Me.ghCategory.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
           Me.ghCategory.Height = 0.21875!
           Me.ghCategory.Name = "ghCategory"
           Me.ghCategory.NewPage = DataDynamics.ActiveReports.NewPage.Before
           Me.ghCategory.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPageIncludeNoDetail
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
           Me.gfCategory.CanShrink = True
           Me.gfCategory.Height = 0.0!
           Me.gfCategory.Name = "gfCategory"
           '
           'DateHeading
           '
           Me.DateHeading.CanShrink = True
           Me.DateHeading.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate, Me.subHolidays})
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
           Me.subHolidays.CloseBorder = False
           Me.subHolidays.Height = 0.166!
           Me.subHolidays.Left = 0.0!
           Me.subHolidays.Name = "subHolidays"
           Me.subHolidays.Report = Nothing
           Me.subHolidays.Top = 0.25!
           Me.subHolidays.Width = 3.125!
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
           Me.ghBookingDate1.DataField = "BookingDate"
           Me.ghBookingDate1.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
           Me.ghBookingDate1.Height = 0.0625!
           Me.ghBookingDate1.Name = "ghBookingDate1"
           Me.ghBookingDate1.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPageIncludeNoDetail
           '
           'gfBookingDate1
           '
           Me.gfBookingDate1.Height = 0.0!
           Me.gfBookingDate1.Name = "gfBookingDate1"
           '
           'ghSOID
           '
           Me.ghSOID.CanShrink = True
           Me.ghSOID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSOStartTime, Me.txtSetup, Me.txtEventName, Me.txtLocation, Me.txtSOEndTime, Me.txtServeTypeDescription, Me.txtGroupName, Me.txtStatusDescription, Me.txtBookingID, Me.txtReservationID, Me.txtEstimatedCount, Me.txtGuaranteedCount, Me.txtSOID, Me.txtContact, Me.txtPhone, Me.txtAltContact, Me.txtAltPhone, Me.SubReport_UDFs, Me.SubReport_Notes, Me.txtEventCoordinator})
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
           Me.txtEstimatedCount.DataField = "EstimatedCount"
           Me.txtEstimatedCount.Height = 0.166!
           Me.txtEstimatedCount.Left = 6.2625!
           Me.txtEstimatedCount.Name = "txtEstimatedCount"
           Me.txtEstimatedCount.OutputFormat = resources.GetString("txtEstimatedCount.OutputFormat")
           Me.txtEstimatedCount.Style = "font-size: 8pt; text-align: right"
           Me.txtEstimatedCount.Text = "EstimatedCount"
           Me.txtEstimatedCount.Top = 0.0!
           Me.txtEstimatedCount.Width = 0.5500001!
           '
           'txtGuaranteedCount
           '
           Me.txtGuaranteedCount.DataField = "GuaranteedCount"
           Me.txtGuaranteedCount.Height = 0.166!
           Me.txtGuaranteedCount.Left = 6.835417!
           Me.txtGuaranteedCount.Name = "txtGuaranteedCount"
           Me.txtGuaranteedCount.OutputFormat = resources.GetString("txtGuaranteedCount.OutputFormat")
           Me.txtGuaranteedCount.Style = "font-size: 8pt; text-align: right"
           Me.txtGuaranteedCount.Text = "GuaranteedCount"
           Me.txtGuaranteedCount.Top = 0.0!
           Me.txtGuaranteedCount.Width = 0.6645832!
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
           Me.txtPhone.CanShrink = True
           Me.txtPhone.DataField = "Phone"
           Me.txtPhone.Height = 0.166!
           Me.txtPhone.Left = 0.125!
           Me.txtPhone.Name = "txtPhone"
           Me.txtPhone.Style = "font-size: 8pt; text-align: right"
           Me.txtPhone.Text = "Phone"
           Me.txtPhone.Top = 0.166!
           Me.txtPhone.Visible = False
           Me.txtPhone.Width = 0.4375!
           '
           'txtAltContact
           '
           Me.txtAltContact.CanShrink = True
           Me.txtAltContact.DataField = "AltContact"
           Me.txtAltContact.Height = 0.166!
           Me.txtAltContact.Left = 1.2125!
           Me.txtAltContact.Name = "txtAltContact"
           Me.txtAltContact.Style = "font-size: 8pt"
           Me.txtAltContact.Text = "AltContact"
           Me.txtAltContact.Top = 0.332!
           Me.txtAltContact.Width = 1.975!
           '
           'txtAltPhone
           '
           Me.txtAltPhone.CanShrink = True
           Me.txtAltPhone.DataField = "AltPhone"
           Me.txtAltPhone.Height = 0.166!
           Me.txtAltPhone.Left = 0.6875!
           Me.txtAltPhone.Name = "txtAltPhone"
           Me.txtAltPhone.Style = "font-size: 8pt; text-align: right"
           Me.txtAltPhone.Text = "AltPhone"
           Me.txtAltPhone.Top = 0.166!
           Me.txtAltPhone.Visible = False
           Me.txtAltPhone.Width = 0.4375!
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
           Me.txtEventCoordinator.DataField = "EventCoordinator"
           Me.txtEventCoordinator.Height = 0.166!
           Me.txtEventCoordinator.Left = 7.575!
           Me.txtEventCoordinator.Name = "txtEventCoordinator"
           Me.txtEventCoordinator.Style = "font-size: 8pt"
           Me.txtEventCoordinator.Text = "EventCoordinator"
           Me.txtEventCoordinator.Top = 0.166!
           Me.txtEventCoordinator.Width = 1.150001!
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
           Me.ghSOID1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label19, Me.Label20, Me.lblUnitPrice, Me.lblAmount, Me.Line9})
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
           Me.Line9.Height = 0.0!
           Me.Line9.Left = 3.25!
           Me.Line9.LineWeight = 1.0!
           Me.Line9.Name = "Line9"
           Me.Line9.Top = 0.3125!
           Me.Line9.Visible = False
           Me.Line9.Width = 6.6875!
           Me.Line9.X1 = 3.25!
           Me.Line9.X2 = 9.9375!
           Me.Line9.Y1 = 0.3125!
           Me.Line9.Y2 = 0.3125!
           '
           'gfSOID1
           '
           Me.gfSOID1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotal, Me.Line7, Me.Label21})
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
           Me.Label21.Height = 0.166!
           Me.Label21.HyperLink = Nothing
           Me.Label21.Left = 8.3125!
           Me.Label21.Name = "Label21"
           Me.Label21.Style = "font-size: 8pt; text-align: right"
           Me.Label21.Text = "Total:"
           Me.Label21.Top = 0.125!
           Me.Label21.Width = 0.7395833!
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
           Me.Sections.Add(Me.PageHeader)
           Me.Sections.Add(Me.ghCategory)
           Me.Sections.Add(Me.DateHeading)
           Me.Sections.Add(Me.ghBookingDate1)
           Me.Sections.Add(Me.ghSOID)
           Me.Sections.Add(Me.ghSOID1)
           Me.Sections.Add(Me.Detail)
           Me.Sections.Add(Me.gfSOID1)
           Me.Sections.Add(Me.gfSOID)
           Me.Sections.Add(Me.gfBookingDate1)
           Me.Sections.Add(Me.gfDate)
           Me.Sections.Add(Me.gfCategory)
           Me.Sections.Add(Me.PageFooter)
           CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.lblStatus, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.lblEst, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.lblSOID, System.ComponentModel.ISupportInitialize).EndInit()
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
           CType(Me.txtEstimatedCount, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.txtGuaranteedCount, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.txtSOID, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.txtAltPhone, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.lblUnitPrice, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

       End Sub
       Friend WithEvents ghCategory As DataDynamics.ActiveReports.GroupHeader
       Friend WithEvents gfCategory As DataDynamics.ActiveReports.GroupFooter
       Friend WithEvents DateHeading As DataDynamics.ActiveReports.GroupHeader
       Friend WithEvents gfDate As DataDynamics.ActiveReports.GroupFooter
       Friend WithEvents ghBookingDate1 As DataDynamics.ActiveReports.GroupHeader
       Friend WithEvents gfBookingDate1 As DataDynamics.ActiveReports.GroupFooter
       Friend WithEvents ghSOID As DataDynamics.ActiveReports.GroupHeader
       Friend WithEvents gfSOID As DataDynamics.ActiveReports.GroupFooter
       Friend WithEvents ghSOID1 As DataDynamics.ActiveReports.GroupHeader
       Friend WithEvents gfSOID1 As DataDynamics.ActiveReports.GroupFooter
       Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
       Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
       Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
       Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
       Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
       Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
       Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
       Friend WithEvents lblStatus As DataDynamics.ActiveReports.Label
       Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
       Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
       Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
       Friend WithEvents lblEst As DataDynamics.ActiveReports.Label
       Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
       Friend WithEvents lblSOID As DataDynamics.ActiveReports.Label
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
       Friend WithEvents txtCategoryDescription As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
       Friend WithEvents subHolidays As DataDynamics.ActiveReports.SubReport
       Friend WithEvents txtSOStartTime As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtSetup As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtSOEndTime As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtServeTypeDescription As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtStatusDescription As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtEstimatedCount As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtGuaranteedCount As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtSOID As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtAltContact As DataDynamics.ActiveReports.TextBox
       Friend WithEvents txtAltPhone As DataDynamics.ActiveReports.TextBox
       Friend WithEvents SubReport_UDFs As DataDynamics.ActiveReports.SubReport
       Friend WithEvents SubReport_Notes As DataDynamics.ActiveReports.SubReport
       Friend WithEvents txtEventCoordinator As DataDynamics.ActiveReports.TextBox
       Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
       Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
       Friend WithEvents Label20 As DataDynamics.ActiveReports.Label
       Friend WithEvents lblUnitPrice As DataDynamics.ActiveReports.Label
       Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
       Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
       Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
       Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
       Friend WithEvents Label21 As DataDynamics.ActiveReports.Label
End Class
