<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptBanquetEventOrder
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptBanquetEventOrder))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.subDetails = New DataDynamics.ActiveReports.SubReport
        Me.subDetailsColumn1 = New DataDynamics.ActiveReports.SubReport
        Me.subDetailsColumn2 = New DataDynamics.ActiveReports.SubReport
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ghBookingID = New DataDynamics.ActiveReports.GroupHeader
        Me.lblDetailsColumn2 = New DataDynamics.ActiveReports.Label
        Me.lblDetailsColumn1 = New DataDynamics.ActiveReports.Label
        Me.lblEventName = New DataDynamics.ActiveReports.Label
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtContact = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtAddress1 = New DataDynamics.ActiveReports.TextBox
        Me.txtAddress2 = New DataDynamics.ActiveReports.TextBox
        Me.txtAddress3 = New DataDynamics.ActiveReports.TextBox
        Me.txtAddress4 = New DataDynamics.ActiveReports.TextBox
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.txtDate = New DataDynamics.ActiveReports.TextBox
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox
        Me.lblPONumber = New DataDynamics.ActiveReports.Label
        Me.txtPONumber = New DataDynamics.ActiveReports.TextBox
        Me.lblBillingReference = New DataDynamics.ActiveReports.Label
        Me.txtBillingReference = New DataDynamics.ActiveReports.TextBox
        Me.lblStatus = New DataDynamics.ActiveReports.Label
        Me.txtStatus = New DataDynamics.ActiveReports.TextBox
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.Line7 = New DataDynamics.ActiveReports.Line
        Me.Line8 = New DataDynamics.ActiveReports.Line
        Me.Line9 = New DataDynamics.ActiveReports.Line
        Me.lblEventCoordinator = New DataDynamics.ActiveReports.Label
        Me.txtEventCoordinator = New DataDynamics.ActiveReports.TextBox
        Me.lblEventType = New DataDynamics.ActiveReports.Label
        Me.txtEventType = New DataDynamics.ActiveReports.TextBox
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox
        Me.lblRoom = New DataDynamics.ActiveReports.Label
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.Label16 = New DataDynamics.ActiveReports.Label
        Me.txtTimeBookingStart = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeBookingEnd = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeEventEnd = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeEventStart = New DataDynamics.ActiveReports.TextBox
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.Line11 = New DataDynamics.ActiveReports.Line
        Me.Line12 = New DataDynamics.ActiveReports.Line
        Me.lblSetupType = New DataDynamics.ActiveReports.Label
        Me.txtSetupType = New DataDynamics.ActiveReports.TextBox
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox
        Me.lblSalesPerson = New DataDynamics.ActiveReports.Label
        Me.txtSalesPerson = New DataDynamics.ActiveReports.TextBox
        Me.lblUnitPrice1 = New DataDynamics.ActiveReports.Label
        Me.lblAmount1 = New DataDynamics.ActiveReports.Label
        Me.lblDetails = New DataDynamics.ActiveReports.Label
        Me.lblAmount = New DataDynamics.ActiveReports.Label
        Me.lblUnitPrice = New DataDynamics.ActiveReports.Label
        Me.gfBookingID = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDetailsColumn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDetailsColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEventEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEventStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSetupType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetupType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSalesPerson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalesPerson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUnitPrice1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUnitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.txtReportComment})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; text-align: center; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Contoso Hospitality Group"
        Me.lblCompanyName.Top = 0.063!
        Me.lblCompanyName.Width = 7.5!
        '
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; text-align: center; ddo-char-set: 0"
        Me.Label1.Text = "Banquet Event Order"
        Me.Label1.Top = 0.3125!
        Me.Label1.Width = 7.5!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 0.5!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.625!
        Me.txtReportComment.Width = 6.5!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.subDetails, Me.subDetailsColumn1, Me.subDetailsColumn2})
        Me.Detail.Height = 0.28125!
        Me.Detail.Name = "Detail"
        '
        'subDetails
        '
        Me.subDetails.CloseBorder = False
        Me.subDetails.Height = 0.25!
        Me.subDetails.Left = 0.0625!
        Me.subDetails.Name = "subDetails"
        Me.subDetails.Report = Nothing
        Me.subDetails.Top = 0!
        Me.subDetails.Width = 7.375!
        '
        'subDetailsColumn1
        '
        Me.subDetailsColumn1.CloseBorder = False
        Me.subDetailsColumn1.Height = 0.25!
        Me.subDetailsColumn1.Left = 0.063!
        Me.subDetailsColumn1.Name = "subDetailsColumn1"
        Me.subDetailsColumn1.Report = Nothing
        Me.subDetailsColumn1.Top = 0!
        Me.subDetailsColumn1.Visible = False
        Me.subDetailsColumn1.Width = 3.65!
        '
        'subDetailsColumn2
        '
        Me.subDetailsColumn2.CloseBorder = False
        Me.subDetailsColumn2.Height = 0.25!
        Me.subDetailsColumn2.Left = 3.752!
        Me.subDetailsColumn2.Name = "subDetailsColumn2"
        Me.subDetailsColumn2.Report = Nothing
        Me.subDetailsColumn2.Top = 0!
        Me.subDetailsColumn2.Visible = False
        Me.subDetailsColumn2.Width = 3.65!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3847222!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0625!
        Me.Line3.Width = 7.5!
        Me.Line3.X1 = 0!
        Me.Line3.X2 = 7.5!
        Me.Line3.Y1 = 0.0625!
        Me.Line3.Y2 = 0.0625!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 2.4375!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.125!
        Me.lblTELLERA.Width = 2.625!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1255!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 5.125!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.125!
        Me.lblPages.Width = 2.3125!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 5.0625!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.125!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 5.3125!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.125!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'ghBookingID
        '
        Me.ghBookingID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblDetailsColumn2, Me.lblDetailsColumn1, Me.lblEventName, Me.txtEventName, Me.txtContact, Me.txtGroupName, Me.txtAddress1, Me.txtAddress2, Me.txtAddress3, Me.txtAddress4, Me.Label6, Me.txtDate, Me.Label7, Me.txtReservationID, Me.lblPONumber, Me.txtPONumber, Me.lblBillingReference, Me.txtBillingReference, Me.lblStatus, Me.txtStatus, Me.Label9, Me.lblGroup, Me.Label10, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.lblEventCoordinator, Me.txtEventCoordinator, Me.lblEventType, Me.txtEventType, Me.txtRoomDescription, Me.lblRoom, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.txtTimeBookingStart, Me.txtTimeBookingEnd, Me.txtTimeEventEnd, Me.txtTimeEventStart, Me.Line10, Me.Line11, Me.Line12, Me.lblSetupType, Me.txtSetupType, Me.txtPhone, Me.lblSalesPerson, Me.txtSalesPerson, Me.lblUnitPrice1, Me.lblAmount1, Me.lblDetails, Me.lblAmount, Me.lblUnitPrice})
        Me.ghBookingID.DataField = "BookingID"
        Me.ghBookingID.Height = 3.395834!
        Me.ghBookingID.Name = "ghBookingID"
        Me.ghBookingID.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'lblDetailsColumn2
        '
        Me.lblDetailsColumn2.Height = 0.2!
        Me.lblDetailsColumn2.HyperLink = Nothing
        Me.lblDetailsColumn2.Left = 3.751!
        Me.lblDetailsColumn2.Name = "lblDetailsColumn2"
        Me.lblDetailsColumn2.Style = "background-color: LightGrey; ddo-char-set: 0"
        Me.lblDetailsColumn2.Text = " Quantity   Description                      "
        Me.lblDetailsColumn2.Top = 3.127!
        Me.lblDetailsColumn2.Visible = False
        Me.lblDetailsColumn2.Width = 3.651!
        '
        'lblDetailsColumn1
        '
        Me.lblDetailsColumn1.Height = 0.2!
        Me.lblDetailsColumn1.HyperLink = Nothing
        Me.lblDetailsColumn1.Left = 0.062!
        Me.lblDetailsColumn1.Name = "lblDetailsColumn1"
        Me.lblDetailsColumn1.Style = "background-color: LightGrey; ddo-char-set: 0"
        Me.lblDetailsColumn1.Text = " Quantity   Description                      "
        Me.lblDetailsColumn1.Top = 3.127!
        Me.lblDetailsColumn1.Visible = False
        Me.lblDetailsColumn1.Width = 3.651!
        '
        'lblEventName
        '
        Me.lblEventName.Height = 0.2!
        Me.lblEventName.HyperLink = Nothing
        Me.lblEventName.Left = 3.104167!
        Me.lblEventName.MultiLine = False
        Me.lblEventName.Name = "lblEventName"
        Me.lblEventName.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.lblEventName.Text = "Event Name:"
        Me.lblEventName.Top = 0.6000001!
        Me.lblEventName.Width = 1.333333!
        '
        'txtEventName
        '
        Me.txtEventName.CanGrow = False
        Me.txtEventName.CanShrink = True
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.2!
        Me.txtEventName.Left = 4.5!
        Me.txtEventName.MultiLine = False
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.6000001!
        Me.txtEventName.Width = 2.9375!
        '
        'txtContact
        '
        Me.txtContact.CanShrink = True
        Me.txtContact.DataField = "Contact"
        Me.txtContact.Height = 0.2!
        Me.txtContact.Left = 0.0625!
        Me.txtContact.MultiLine = False
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtContact.Text = "Contact"
        Me.txtContact.Top = 0.2!
        Me.txtContact.Width = 2.9375!
        '
        'txtGroupName
        '
        Me.txtGroupName.CanShrink = True
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.2!
        Me.txtGroupName.Left = 0.0625!
        Me.txtGroupName.MultiLine = False
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0.6000001!
        Me.txtGroupName.Width = 2.9375!
        '
        'txtAddress1
        '
        Me.txtAddress1.CanShrink = True
        Me.txtAddress1.DataField = "Address1"
        Me.txtAddress1.Height = 0.2!
        Me.txtAddress1.Left = 0.0625!
        Me.txtAddress1.MultiLine = False
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtAddress1.Text = "Address1"
        Me.txtAddress1.Top = 0.8!
        Me.txtAddress1.Width = 2.9375!
        '
        'txtAddress2
        '
        Me.txtAddress2.CanShrink = True
        Me.txtAddress2.DataField = "Address2"
        Me.txtAddress2.Height = 0.2!
        Me.txtAddress2.Left = 0.062!
        Me.txtAddress2.MultiLine = False
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtAddress2.Text = "Address2"
        Me.txtAddress2.Top = 1.0!
        Me.txtAddress2.Width = 2.9375!
        '
        'txtAddress3
        '
        Me.txtAddress3.CanShrink = True
        Me.txtAddress3.DataField = "Address3"
        Me.txtAddress3.Height = 0.2!
        Me.txtAddress3.Left = 0.062!
        Me.txtAddress3.MultiLine = False
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtAddress3.Text = "Address3"
        Me.txtAddress3.Top = 1.2!
        Me.txtAddress3.Width = 2.9375!
        '
        'txtAddress4
        '
        Me.txtAddress4.CanShrink = True
        Me.txtAddress4.DataField = "Address4"
        Me.txtAddress4.Height = 0.2!
        Me.txtAddress4.Left = 0.062!
        Me.txtAddress4.MultiLine = False
        Me.txtAddress4.Name = "txtAddress4"
        Me.txtAddress4.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtAddress4.Text = "Address4"
        Me.txtAddress4.Top = 1.4!
        Me.txtAddress4.Width = 2.9375!
        '
        'Label6
        '
        Me.Label6.Height = 0.2!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 3.104167!
        Me.Label6.MultiLine = False
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.Label6.Text = "Date:"
        Me.Label6.Top = 0.2!
        Me.Label6.Width = 1.333333!
        '
        'txtDate
        '
        Me.txtDate.CanGrow = False
        Me.txtDate.CanShrink = True
        Me.txtDate.DataField = "Date"
        Me.txtDate.Height = 0.2!
        Me.txtDate.Left = 4.5!
        Me.txtDate.MultiLine = False
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtDate.Text = "Date"
        Me.txtDate.Top = 0.2!
        Me.txtDate.Width = 2.9375!
        '
        'Label7
        '
        Me.Label7.Height = 0.2!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 3.104167!
        Me.Label7.MultiLine = False
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.Label7.Text = "Reservation ID:"
        Me.Label7.Top = 0.4!
        Me.Label7.Width = 1.333333!
        '
        'txtReservationID
        '
        Me.txtReservationID.CanGrow = False
        Me.txtReservationID.CanShrink = True
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.Height = 0.2!
        Me.txtReservationID.Left = 4.5!
        Me.txtReservationID.MultiLine = False
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtReservationID.Text = "ReservationID"
        Me.txtReservationID.Top = 0.4!
        Me.txtReservationID.Width = 2.9375!
        '
        'lblPONumber
        '
        Me.lblPONumber.Height = 0.2!
        Me.lblPONumber.HyperLink = Nothing
        Me.lblPONumber.Left = 3.104167!
        Me.lblPONumber.MultiLine = False
        Me.lblPONumber.Name = "lblPONumber"
        Me.lblPONumber.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.lblPONumber.Text = "PO Number:"
        Me.lblPONumber.Top = 0.8!
        Me.lblPONumber.Width = 1.333333!
        '
        'txtPONumber
        '
        Me.txtPONumber.CanGrow = False
        Me.txtPONumber.CanShrink = True
        Me.txtPONumber.DataField = "PONumber"
        Me.txtPONumber.Height = 0.2!
        Me.txtPONumber.Left = 4.5!
        Me.txtPONumber.MultiLine = False
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtPONumber.Text = "PONumber"
        Me.txtPONumber.Top = 0.8!
        Me.txtPONumber.Width = 2.9375!
        '
        'lblBillingReference
        '
        Me.lblBillingReference.Height = 0.2!
        Me.lblBillingReference.HyperLink = Nothing
        Me.lblBillingReference.Left = 3.104167!
        Me.lblBillingReference.MultiLine = False
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.lblBillingReference.Text = "Billing Reference:"
        Me.lblBillingReference.Top = 1.0!
        Me.lblBillingReference.Width = 1.333!
        '
        'txtBillingReference
        '
        Me.txtBillingReference.CanShrink = True
        Me.txtBillingReference.DataField = "BillingReference"
        Me.txtBillingReference.Height = 0.2!
        Me.txtBillingReference.Left = 4.5!
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.Style = "white-space: inherit; ddo-char-set: 0"
        Me.txtBillingReference.Text = "BillingReference"
        Me.txtBillingReference.Top = 1.0!
        Me.txtBillingReference.Width = 2.936001!
        '
        'lblStatus
        '
        Me.lblStatus.Height = 0.2!
        Me.lblStatus.HyperLink = Nothing
        Me.lblStatus.Left = 3.105167!
        Me.lblStatus.MultiLine = False
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.Top = 1.21!
        Me.lblStatus.Width = 1.333333!
        '
        'txtStatus
        '
        Me.txtStatus.CanGrow = False
        Me.txtStatus.CanShrink = True
        Me.txtStatus.DataField = "Status"
        Me.txtStatus.Height = 0.2!
        Me.txtStatus.Left = 4.501!
        Me.txtStatus.MultiLine = False
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtStatus.Text = "Status"
        Me.txtStatus.Top = 1.21!
        Me.txtStatus.Width = 2.9375!
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.061!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: LightGrey; text-align: center; ddo-char-set: 0"
        Me.Label9.Text = "Location and Times"
        Me.Label9.Top = 2.4395!
        Me.Label9.Width = 7.375!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.2!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 0.0625!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "background-color: LightGrey; text-align: center; ddo-char-set: 0"
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Top = 0!
        Me.lblGroup.Width = 2.9375!
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 3.104167!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: LightGrey; text-align: center; ddo-char-set: 0"
        Me.Label10.Text = "Event Information"
        Me.Label10.Top = 0!
        Me.Label10.Width = 4.333333!
        '
        'Line4
        '
        Me.Line4.Height = 2.387!
        Me.Line4.Left = 2.999!
        Me.Line4.LineColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Line4.LineWeight = 1!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0!
        Me.Line4.Width = 0.0009999275!
        Me.Line4.X1 = 3.0!
        Me.Line4.X2 = 2.999!
        Me.Line4.Y1 = 0!
        Me.Line4.Y2 = 2.387!
        '
        'Line5
        '
        Me.Line5.Height = 2.377!
        Me.Line5.Left = 0.062!
        Me.Line5.LineColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Line5.LineWeight = 1!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0!
        Me.Line5.Width = 0.000500001!
        Me.Line5.X1 = 0.0625!
        Me.Line5.X2 = 0.062!
        Me.Line5.Y1 = 0!
        Me.Line5.Y2 = 2.377!
        '
        'Line6
        '
        Me.Line6.Height = 2.377!
        Me.Line6.Left = 3.102!
        Me.Line6.LineColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Line6.LineWeight = 1!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.01!
        Me.Line6.Width = 0.0009999275!
        Me.Line6.X1 = 3.103!
        Me.Line6.X2 = 3.102!
        Me.Line6.Y1 = 0.01!
        Me.Line6.Y2 = 2.387!
        '
        'Line7
        '
        Me.Line7.Height = 2.367!
        Me.Line7.Left = 7.436!
        Me.Line7.LineColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Line7.LineWeight = 1!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.01!
        Me.Line7.Width = 9.536743E-07!
        Me.Line7.X1 = 7.436!
        Me.Line7.X2 = 7.436001!
        Me.Line7.Y1 = 0.01!
        Me.Line7.Y2 = 2.377!
        '
        'Line8
        '
        Me.Line8.Height = 0!
        Me.Line8.Left = 0.061!
        Me.Line8.LineColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Line8.LineWeight = 1!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 2.387!
        Me.Line8.Width = 2.9375!
        Me.Line8.X1 = 0.061!
        Me.Line8.X2 = 2.9985!
        Me.Line8.Y1 = 2.387!
        Me.Line8.Y2 = 2.387!
        '
        'Line9
        '
        Me.Line9.Height = 0!
        Me.Line9.Left = 3.103!
        Me.Line9.LineColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Line9.LineWeight = 1!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 2.387!
        Me.Line9.Width = 4.333333!
        Me.Line9.X1 = 3.103!
        Me.Line9.X2 = 7.436333!
        Me.Line9.Y1 = 2.387!
        Me.Line9.Y2 = 2.387!
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.Height = 0.2!
        Me.lblEventCoordinator.HyperLink = Nothing
        Me.lblEventCoordinator.Left = 3.105167!
        Me.lblEventCoordinator.MultiLine = False
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.lblEventCoordinator.Text = "Event Coordinator:"
        Me.lblEventCoordinator.Top = 1.41!
        Me.lblEventCoordinator.Width = 1.333333!
        '
        'txtEventCoordinator
        '
        Me.txtEventCoordinator.CanGrow = False
        Me.txtEventCoordinator.CanShrink = True
        Me.txtEventCoordinator.DataField = "EventCoordinator"
        Me.txtEventCoordinator.Height = 0.2!
        Me.txtEventCoordinator.Left = 4.501!
        Me.txtEventCoordinator.MultiLine = False
        Me.txtEventCoordinator.Name = "txtEventCoordinator"
        Me.txtEventCoordinator.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtEventCoordinator.Text = "EventCoordinator"
        Me.txtEventCoordinator.Top = 1.41!
        Me.txtEventCoordinator.Width = 2.9375!
        '
        'lblEventType
        '
        Me.lblEventType.Height = 0.2!
        Me.lblEventType.HyperLink = Nothing
        Me.lblEventType.Left = 3.104!
        Me.lblEventType.MultiLine = False
        Me.lblEventType.Name = "lblEventType"
        Me.lblEventType.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.lblEventType.Text = "Event Type:"
        Me.lblEventType.Top = 1.8!
        Me.lblEventType.Width = 1.333333!
        '
        'txtEventType
        '
        Me.txtEventType.CanGrow = False
        Me.txtEventType.CanShrink = True
        Me.txtEventType.DataField = "EventType"
        Me.txtEventType.Height = 0.2!
        Me.txtEventType.Left = 4.499834!
        Me.txtEventType.MultiLine = False
        Me.txtEventType.Name = "txtEventType"
        Me.txtEventType.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtEventType.Text = "EventType"
        Me.txtEventType.Top = 1.8!
        Me.txtEventType.Width = 2.9375!
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.CanShrink = True
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.Height = 0.1875!
        Me.txtRoomDescription.Left = 0.061!
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.Style = "font-size: 8pt"
        Me.txtRoomDescription.Text = "RoomDescription"
        Me.txtRoomDescription.Top = 2.8895!
        Me.txtRoomDescription.Width = 4.625!
        '
        'lblRoom
        '
        Me.lblRoom.Height = 0.2!
        Me.lblRoom.HyperLink = Nothing
        Me.lblRoom.Left = 0.061!
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblRoom.Text = "Location"
        Me.lblRoom.Top = 2.6895!
        Me.lblRoom.Width = 4.625!
        '
        'Label13
        '
        Me.Label13.Height = 0.2!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 4.7485!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 8pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label13.Text = "Res Start"
        Me.Label13.Top = 2.6895!
        Me.Label13.Width = 0.625!
        '
        'Label14
        '
        Me.Label14.Height = 0.2!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 5.436!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 8pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label14.Text = "Event Start"
        Me.Label14.Top = 2.6895!
        Me.Label14.Width = 0.625!
        '
        'Label15
        '
        Me.Label15.Height = 0.2!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 6.1235!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 8pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label15.Text = "Event End"
        Me.Label15.Top = 2.6895!
        Me.Label15.Width = 0.625!
        '
        'Label16
        '
        Me.Label16.Height = 0.2!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 6.811!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 8pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label16.Text = "Res End"
        Me.Label16.Top = 2.6895!
        Me.Label16.Width = 0.625!
        '
        'txtTimeBookingStart
        '
        Me.txtTimeBookingStart.CanShrink = True
        Me.txtTimeBookingStart.DataField = "TimeBookingStart"
        Me.txtTimeBookingStart.Height = 0.1875!
        Me.txtTimeBookingStart.Left = 4.7485!
        Me.txtTimeBookingStart.Name = "txtTimeBookingStart"
        Me.txtTimeBookingStart.Style = "font-size: 8pt; text-align: center"
        Me.txtTimeBookingStart.Text = "TimeBookingStart"
        Me.txtTimeBookingStart.Top = 2.8895!
        Me.txtTimeBookingStart.Width = 0.625!
        '
        'txtTimeBookingEnd
        '
        Me.txtTimeBookingEnd.CanShrink = True
        Me.txtTimeBookingEnd.DataField = "TimeBookingEnd"
        Me.txtTimeBookingEnd.Height = 0.1875!
        Me.txtTimeBookingEnd.Left = 6.811!
        Me.txtTimeBookingEnd.Name = "txtTimeBookingEnd"
        Me.txtTimeBookingEnd.Style = "font-size: 8pt; text-align: center"
        Me.txtTimeBookingEnd.Text = "TimeBookingEnd"
        Me.txtTimeBookingEnd.Top = 2.8895!
        Me.txtTimeBookingEnd.Width = 0.625!
        '
        'txtTimeEventEnd
        '
        Me.txtTimeEventEnd.CanShrink = True
        Me.txtTimeEventEnd.DataField = "TimeEventEnd"
        Me.txtTimeEventEnd.Height = 0.1875!
        Me.txtTimeEventEnd.Left = 6.1235!
        Me.txtTimeEventEnd.Name = "txtTimeEventEnd"
        Me.txtTimeEventEnd.Style = "font-size: 8pt; text-align: center"
        Me.txtTimeEventEnd.Text = "TimeEventEnd"
        Me.txtTimeEventEnd.Top = 2.8895!
        Me.txtTimeEventEnd.Width = 0.625!
        '
        'txtTimeEventStart
        '
        Me.txtTimeEventStart.CanShrink = True
        Me.txtTimeEventStart.DataField = "TimeEventStart"
        Me.txtTimeEventStart.Height = 0.1875!
        Me.txtTimeEventStart.Left = 5.436!
        Me.txtTimeEventStart.Name = "txtTimeEventStart"
        Me.txtTimeEventStart.Style = "font-size: 8pt; text-align: center"
        Me.txtTimeEventStart.Text = "TimeEventStart"
        Me.txtTimeEventStart.Top = 2.8895!
        Me.txtTimeEventStart.Width = 0.625!
        '
        'Line10
        '
        Me.Line10.Height = 0.625!
        Me.Line10.Left = 0.061!
        Me.Line10.LineColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Line10.LineWeight = 1!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 2.4395!
        Me.Line10.Width = 0!
        Me.Line10.X1 = 0.061!
        Me.Line10.X2 = 0.061!
        Me.Line10.Y1 = 2.4395!
        Me.Line10.Y2 = 3.0645!
        '
        'Line11
        '
        Me.Line11.Height = 0.625!
        Me.Line11.Left = 7.436!
        Me.Line11.LineColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Line11.LineWeight = 1!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 2.4395!
        Me.Line11.Width = 0!
        Me.Line11.X1 = 7.436!
        Me.Line11.X2 = 7.436!
        Me.Line11.Y1 = 2.4395!
        Me.Line11.Y2 = 3.0645!
        '
        'Line12
        '
        Me.Line12.Height = 0!
        Me.Line12.Left = 0.061!
        Me.Line12.LineColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Line12.LineWeight = 1!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 3.077!
        Me.Line12.Width = 7.375!
        Me.Line12.X1 = 0.061!
        Me.Line12.X2 = 7.436!
        Me.Line12.Y1 = 3.077!
        Me.Line12.Y2 = 3.077!
        '
        'lblSetupType
        '
        Me.lblSetupType.Height = 0.2!
        Me.lblSetupType.HyperLink = Nothing
        Me.lblSetupType.Left = 3.105!
        Me.lblSetupType.MultiLine = False
        Me.lblSetupType.Name = "lblSetupType"
        Me.lblSetupType.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.lblSetupType.Text = "Setup Type:"
        Me.lblSetupType.Top = 2.0!
        Me.lblSetupType.Width = 1.333333!
        '
        'txtSetupType
        '
        Me.txtSetupType.CanGrow = False
        Me.txtSetupType.CanShrink = True
        Me.txtSetupType.DataField = "SetupType"
        Me.txtSetupType.Height = 0.2!
        Me.txtSetupType.Left = 4.500834!
        Me.txtSetupType.MultiLine = False
        Me.txtSetupType.Name = "txtSetupType"
        Me.txtSetupType.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtSetupType.Text = "SetupType"
        Me.txtSetupType.Top = 2.0!
        Me.txtSetupType.Width = 2.9375!
        '
        'txtPhone
        '
        Me.txtPhone.CanShrink = True
        Me.txtPhone.DataField = "Phone"
        Me.txtPhone.Height = 0.2!
        Me.txtPhone.Left = 0.0625!
        Me.txtPhone.MultiLine = False
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtPhone.Text = "Phone"
        Me.txtPhone.Top = 0.4!
        Me.txtPhone.Width = 2.9375!
        '
        'lblSalesPerson
        '
        Me.lblSalesPerson.Height = 0.2!
        Me.lblSalesPerson.HyperLink = Nothing
        Me.lblSalesPerson.Left = 3.105!
        Me.lblSalesPerson.MultiLine = False
        Me.lblSalesPerson.Name = "lblSalesPerson"
        Me.lblSalesPerson.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.lblSalesPerson.Text = "Salesperson:"
        Me.lblSalesPerson.Top = 1.6!
        Me.lblSalesPerson.Width = 1.333333!
        '
        'txtSalesPerson
        '
        Me.txtSalesPerson.CanGrow = False
        Me.txtSalesPerson.CanShrink = True
        Me.txtSalesPerson.DataField = "Salesperson"
        Me.txtSalesPerson.Height = 0.2!
        Me.txtSalesPerson.Left = 4.500834!
        Me.txtSalesPerson.MultiLine = False
        Me.txtSalesPerson.Name = "txtSalesPerson"
        Me.txtSalesPerson.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.txtSalesPerson.Text = "Salesperson"
        Me.txtSalesPerson.Top = 1.6!
        Me.txtSalesPerson.Width = 2.9375!
        '
        'lblUnitPrice1
        '
        Me.lblUnitPrice1.Height = 0.1875!
        Me.lblUnitPrice1.HyperLink = Nothing
        Me.lblUnitPrice1.Left = 2.171!
        Me.lblUnitPrice1.Name = "lblUnitPrice1"
        Me.lblUnitPrice1.Style = "text-align: right"
        Me.lblUnitPrice1.Text = "Unit Price"
        Me.lblUnitPrice1.Top = 3.127!
        Me.lblUnitPrice1.Width = 0.7395833!
        '
        'lblAmount1
        '
        Me.lblAmount1.Height = 0.1875!
        Me.lblAmount1.HyperLink = Nothing
        Me.lblAmount1.Left = 2.963!
        Me.lblAmount1.Name = "lblAmount1"
        Me.lblAmount1.Style = "text-align: right"
        Me.lblAmount1.Text = "Amount"
        Me.lblAmount1.Top = 3.127!
        Me.lblAmount1.Width = 0.7395833!
        '
        'lblDetails
        '
        Me.lblDetails.Height = 0.2!
        Me.lblDetails.HyperLink = Nothing
        Me.lblDetails.Left = 0.061!
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Style = "background-color: LightGrey; ddo-char-set: 0"
        Me.lblDetails.Text = "   Quantity        Description"
        Me.lblDetails.Top = 3.127!
        Me.lblDetails.Width = 7.375!
        '
        'lblAmount
        '
        Me.lblAmount.Height = 0.1875!
        Me.lblAmount.HyperLink = Nothing
        Me.lblAmount.Left = 6.644333!
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Style = "text-align: right"
        Me.lblAmount.Text = "Amount"
        Me.lblAmount.Top = 3.127!
        Me.lblAmount.Width = 0.7395833!
        '
        'lblUnitPrice
        '
        Me.lblUnitPrice.Height = 0.1875!
        Me.lblUnitPrice.HyperLink = Nothing
        Me.lblUnitPrice.Left = 5.811!
        Me.lblUnitPrice.Name = "lblUnitPrice"
        Me.lblUnitPrice.Style = "text-align: right"
        Me.lblUnitPrice.Text = "Unit Price"
        Me.lblUnitPrice.Top = 3.127!
        Me.lblUnitPrice.Width = 0.7395833!
        '
        'gfBookingID
        '
        Me.gfBookingID.Height = 0!
        Me.gfBookingID.Name = "gfBookingID"
        Me.gfBookingID.NewPage = DataDynamics.ActiveReports.NewPage.After
        '
        'rptBanquetEventOrder
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghBookingID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBookingID)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
            "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDetailsColumn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDetailsColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEventEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEventStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSetupType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetupType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSalesPerson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalesPerson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUnitPrice1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUnitPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghBookingID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingID As DataDynamics.ActiveReports.GroupFooter


    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subDetails As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblEventName As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblPONumber As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPONumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBillingReference As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBillingReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblStatus As DataDynamics.ActiveReports.Label
    Friend WithEvents txtStatus As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblEventCoordinator As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEventCoordinator As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblEventType As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEventType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtTimeBookingStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeBookingEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDetails As DataDynamics.ActiveReports.Label
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line11 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblSetupType As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSetupType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblUnitPrice As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Private WithEvents lblSalesPerson As DataDynamics.ActiveReports.Label
    Private WithEvents txtSalesPerson As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents subDetailsColumn1 As DataDynamics.ActiveReports.SubReport
    Private WithEvents subDetailsColumn2 As DataDynamics.ActiveReports.SubReport
    Private WithEvents lblDetailsColumn1 As DataDynamics.ActiveReports.Label
    Private WithEvents lblDetailsColumn2 As DataDynamics.ActiveReports.Label
    Private WithEvents lblUnitPrice1 As DataDynamics.ActiveReports.Label
    Private WithEvents lblAmount1 As DataDynamics.ActiveReports.Label
End Class
