<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptSetupWorksheetByReservation
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Overrides the Dispose method to clean-up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by ActiveReports Designer
    'It can be modified using ActiveReports Designer. 
    'Do not modify it using the Code Editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptSetupWorksheetByReservation))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtNextDay = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeBookingStart = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeBookingEnd = New DataDynamics.ActiveReports.TextBox
        Me.txtSetup = New DataDynamics.ActiveReports.TextBox
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox
        Me.txtPrevDay = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeEventStart = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeEventEnd = New DataDynamics.ActiveReports.TextBox
        Me.txtEventTypeDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtStatusDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox
        Me.SubReport = New DataDynamics.ActiveReports.SubReport
        Me.lblBookingUDFs = New DataDynamics.ActiveReports.Label
        Me.subBookingUDFs = New DataDynamics.ActiveReports.SubReport
        Me.txtVCHost = New DataDynamics.ActiveReports.TextBox
        Me.lblUDFs = New DataDynamics.ActiveReports.Label
        Me.subUDFs = New DataDynamics.ActiveReports.SubReport
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.lblFooterLabel2 = New DataDynamics.ActiveReports.Label
        Me.lblFooterLabel1 = New DataDynamics.ActiveReports.Label
        Me.ghReservationID = New DataDynamics.ActiveReports.GroupHeader
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.lblEvent = New DataDynamics.ActiveReports.Label
        Me.lblLocation = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.lblStatus = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.lblBillingReference = New DataDynamics.ActiveReports.Label
        Me.txtContact = New DataDynamics.ActiveReports.TextBox
        Me.txtAltContact = New DataDynamics.ActiveReports.TextBox
        Me.txtReservationEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtBillingReference = New DataDynamics.ActiveReports.TextBox
        Me.lblFirstContact = New DataDynamics.ActiveReports.Label
        Me.lblSecondContact = New DataDynamics.ActiveReports.Label
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.lblEventCoordinator = New DataDynamics.ActiveReports.Label
        Me.txtEventCoordinator = New DataDynamics.ActiveReports.TextBox
        Me.txtVIP = New DataDynamics.ActiveReports.TextBox
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.gfReservationID = New DataDynamics.ActiveReports.GroupFooter
        Me.lblEventArea = New DataDynamics.ActiveReports.Label
        Me.subEventAreas = New DataDynamics.ActiveReports.SubReport
        Me.linEventArea = New DataDynamics.ActiveReports.Line
        Me.ghDate = New DataDynamics.ActiveReports.GroupHeader
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox
        Me.subHolidays = New DataDynamics.ActiveReports.SubReport
        Me.gfDate = New DataDynamics.ActiveReports.GroupFooter
        Me.ghBookingID = New DataDynamics.ActiveReports.GroupHeader
        Me.gfBookingID = New DataDynamics.ActiveReports.GroupFooter
        Me.Line6 = New DataDynamics.ActiveReports.Line
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNextDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrevDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEventStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEventEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatusDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBookingUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVCHost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFooterLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFooterLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFirstContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSecondContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.txtReportComment})
        Me.PageHeader.Height = 0.6041667!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Northwind Venue Services"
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
        Me.Label1.Text = "Setup Worksheet"
        Me.Label1.Top = 0.05!
        Me.Label1.Width = 5.875!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 1.75!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.35!
        Me.txtReportComment.Width = 6.5!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNextDay, Me.txtTimeBookingStart, Me.txtTimeBookingEnd, Me.txtSetup, Me.txtEventName, Me.txtLocation, Me.txtPrevDay, Me.txtTimeEventStart, Me.txtTimeEventEnd, Me.txtEventTypeDescription, Me.txtStatusDescription, Me.txtBookingID, Me.SubReport, Me.lblBookingUDFs, Me.subBookingUDFs, Me.txtVCHost})
        Me.Detail.Height = 0.667!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtNextDay
        '
        Me.txtNextDay.CanShrink = True
        Me.txtNextDay.DataField = "EndTimeDisplay"
        Me.txtNextDay.Height = 0.166!
        Me.txtNextDay.Left = 2.35!
        Me.txtNextDay.Name = "txtNextDay"
        Me.txtNextDay.Style = "font-family: Marlett; vertical-align: middle"
        Me.txtNextDay.Text = "4"
        Me.txtNextDay.Top = 0.0!
        Me.txtNextDay.Width = 0.1875!
        '
        'txtTimeBookingStart
        '
        Me.txtTimeBookingStart.DataField = "TimeBookingStart"
        Me.txtTimeBookingStart.Height = 0.166!
        Me.txtTimeBookingStart.Left = 0.15!
        Me.txtTimeBookingStart.Name = "txtTimeBookingStart"
        Me.txtTimeBookingStart.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeBookingStart.Text = "TimeBookingStart"
        Me.txtTimeBookingStart.Top = 0.0!
        Me.txtTimeBookingStart.Width = 0.55!
        '
        'txtTimeBookingEnd
        '
        Me.txtTimeBookingEnd.DataField = "TimeBookingEnd"
        Me.txtTimeBookingEnd.Height = 0.166!
        Me.txtTimeBookingEnd.Left = 1.8!
        Me.txtTimeBookingEnd.Name = "txtTimeBookingEnd"
        Me.txtTimeBookingEnd.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeBookingEnd.Text = "TimeBookingEnd"
        Me.txtTimeBookingEnd.Top = 0.0!
        Me.txtTimeBookingEnd.Width = 0.55!
        '
        'txtSetup
        '
        Me.txtSetup.DataField = "SetupTypeandCount"
        Me.txtSetup.Height = 0.166!
        Me.txtSetup.Left = 5.625!
        Me.txtSetup.Name = "txtSetup"
        Me.txtSetup.Style = "font-size: 8pt"
        Me.txtSetup.Text = "SetupTypeandCount"
        Me.txtSetup.Top = 0.0!
        Me.txtSetup.Width = 1.3!
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.166!
        Me.txtEventName.Left = 4.1875!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 8pt"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.0!
        Me.txtEventName.Width = 1.375!
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "RoomDescription"
        Me.txtLocation.Height = 0.166!
        Me.txtLocation.Left = 2.6!
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Style = "font-size: 8pt"
        Me.txtLocation.Text = "RoomDescription"
        Me.txtLocation.Top = 0.0!
        Me.txtLocation.Width = 1.525!
        '
        'txtPrevDay
        '
        Me.txtPrevDay.CanShrink = True
        Me.txtPrevDay.DataField = "StartTimeDisplay"
        Me.txtPrevDay.Height = 0.166!
        Me.txtPrevDay.Left = 0.0!
        Me.txtPrevDay.Name = "txtPrevDay"
        Me.txtPrevDay.Style = "font-family: Marlett; text-align: right; vertical-align: middle"
        Me.txtPrevDay.Text = "3"
        Me.txtPrevDay.Top = 0.0!
        Me.txtPrevDay.Width = 0.15!
        '
        'txtTimeEventStart
        '
        Me.txtTimeEventStart.DataField = "TimeEventStart"
        Me.txtTimeEventStart.Height = 0.166!
        Me.txtTimeEventStart.Left = 0.7!
        Me.txtTimeEventStart.Name = "txtTimeEventStart"
        Me.txtTimeEventStart.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeEventStart.Text = "TimeEventStart"
        Me.txtTimeEventStart.Top = 0.0!
        Me.txtTimeEventStart.Width = 0.55!
        '
        'txtTimeEventEnd
        '
        Me.txtTimeEventEnd.DataField = "TimeEventEnd"
        Me.txtTimeEventEnd.Height = 0.166!
        Me.txtTimeEventEnd.Left = 1.25!
        Me.txtTimeEventEnd.Name = "txtTimeEventEnd"
        Me.txtTimeEventEnd.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeEventEnd.Text = "TimeEventEnd"
        Me.txtTimeEventEnd.Top = 0.0!
        Me.txtTimeEventEnd.Width = 0.55!
        '
        'txtEventTypeDescription
        '
        Me.txtEventTypeDescription.DataField = "EventTypeDescription"
        Me.txtEventTypeDescription.Height = 0.166!
        Me.txtEventTypeDescription.Left = 7.0!
        Me.txtEventTypeDescription.Name = "txtEventTypeDescription"
        Me.txtEventTypeDescription.Style = "font-size: 8pt"
        Me.txtEventTypeDescription.Text = "EventTypeDescription"
        Me.txtEventTypeDescription.Top = 0.0!
        Me.txtEventTypeDescription.Width = 1.1!
        '
        'txtStatusDescription
        '
        Me.txtStatusDescription.DataField = "StatusDescription"
        Me.txtStatusDescription.Height = 0.166!
        Me.txtStatusDescription.Left = 8.1875!
        Me.txtStatusDescription.Name = "txtStatusDescription"
        Me.txtStatusDescription.Style = "font-size: 8pt"
        Me.txtStatusDescription.Text = "StatusDescription"
        Me.txtStatusDescription.Top = 0.0!
        Me.txtStatusDescription.Width = 1.0375!
        '
        'txtBookingID
        '
        Me.txtBookingID.DataField = "BookingID"
        Me.txtBookingID.Height = 0.166!
        Me.txtBookingID.Left = 9.3!
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.Style = "font-size: 8pt; text-align: right"
        Me.txtBookingID.Text = "BookingID"
        Me.txtBookingID.Top = 0.0!
        Me.txtBookingID.Width = 0.6729174!
        '
        'SubReport
        '
        Me.SubReport.CloseBorder = False
        Me.SubReport.Height = 0.2715!
        Me.SubReport.Left = 2.6!
        Me.SubReport.Name = "SubReport"
        Me.SubReport.Report = Nothing
        Me.SubReport.Top = 0.354!
        Me.SubReport.Width = 6.5!
        '
        'lblBookingUDFs
        '
        Me.lblBookingUDFs.Height = 0.1875!
        Me.lblBookingUDFs.HyperLink = Nothing
        Me.lblBookingUDFs.Left = 1.107!
        Me.lblBookingUDFs.Name = "lblBookingUDFs"
        Me.lblBookingUDFs.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblBookingUDFs.Text = "Bkg. User Defined Fields:"
        Me.lblBookingUDFs.Top = 0.166!
        Me.lblBookingUDFs.Width = 1.4375!
        '
        'subBookingUDFs
        '
        Me.subBookingUDFs.CloseBorder = False
        Me.subBookingUDFs.Height = 0.1875!
        Me.subBookingUDFs.Left = 2.607!
        Me.subBookingUDFs.Name = "subBookingUDFs"
        Me.subBookingUDFs.Report = Nothing
        Me.subBookingUDFs.ReportName = "SubReport1"
        Me.subBookingUDFs.Top = 0.166!
        Me.subBookingUDFs.Width = 6.5!
        '
        'txtVCHost
        '
        Me.txtVCHost.DataField = "VCHost"
        Me.txtVCHost.Height = 0.166!
        Me.txtVCHost.Left = 9.307!
        Me.txtVCHost.Name = "txtVCHost"
        Me.txtVCHost.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.txtVCHost.Text = "VC Host"
        Me.txtVCHost.Top = 0.166!
        Me.txtVCHost.Width = 0.6729174!
        '
        'lblUDFs
        '
        Me.lblUDFs.Height = 0.1875!
        Me.lblUDFs.HyperLink = Nothing
        Me.lblUDFs.Left = 1.1!
        Me.lblUDFs.Name = "lblUDFs"
        Me.lblUDFs.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblUDFs.Text = "Res. User Defined Fields:"
        Me.lblUDFs.Top = 0.625!
        Me.lblUDFs.Width = 1.4375!
        '
        'subUDFs
        '
        Me.subUDFs.CloseBorder = False
        Me.subUDFs.Height = 0.1875!
        Me.subUDFs.Left = 2.6!
        Me.subUDFs.Name = "subUDFs"
        Me.subUDFs.Report = Nothing
        Me.subUDFs.ReportName = "SubReport1"
        Me.subUDFs.Top = 0.625!
        Me.subUDFs.Width = 6.5!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages, Me.lblFooterLabel2, Me.lblFooterLabel1})
        Me.PageFooter.Height = 0.5625!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.25!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.25!
        Me.Line3.Y2 = 0.25!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.0!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.3125!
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
        Me.lblReportFooterDate.Top = 0.3199444!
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
        Me.lblPages.Top = 0.3125!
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
        Me.txtPageNumber.Top = 0.3125!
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
        Me.txtNumberOfPages.Top = 0.3125!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'lblFooterLabel2
        '
        Me.lblFooterLabel2.Height = 0.1875!
        Me.lblFooterLabel2.HyperLink = Nothing
        Me.lblFooterLabel2.Left = 0.3333333!
        Me.lblFooterLabel2.Name = "lblFooterLabel2"
        Me.lblFooterLabel2.Style = "font-size: 8pt; font-style: italic"
        Me.lblFooterLabel2.Text = "Indicates event starts on previous day or ends on next day"
        Me.lblFooterLabel2.Top = 0.0!
        Me.lblFooterLabel2.Visible = False
        Me.lblFooterLabel2.Width = 4.125!
        '
        'lblFooterLabel1
        '
        Me.lblFooterLabel1.Height = 0.1875!
        Me.lblFooterLabel1.HyperLink = Nothing
        Me.lblFooterLabel1.Left = 0.0!
        Me.lblFooterLabel1.Name = "lblFooterLabel1"
        Me.lblFooterLabel1.Style = "font-family: Marlett; font-size: 8pt"
        Me.lblFooterLabel1.Text = "34"
        Me.lblFooterLabel1.Top = 0.0!
        Me.lblFooterLabel1.Visible = False
        Me.lblFooterLabel1.Width = 0.3125!
        '
        'ghReservationID
        '
        Me.ghReservationID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label2, Me.Label3, Me.lblGroup, Me.lblEvent, Me.lblLocation, Me.Label5, Me.Label6, Me.lblStatus, Me.Label7, Me.Label10, Me.txtGroupName, Me.lblBillingReference, Me.txtContact, Me.txtAltContact, Me.txtReservationEventName, Me.txtBillingReference, Me.lblFirstContact, Me.lblSecondContact, Me.txtReservationID, Me.Label11, Me.lblEventCoordinator, Me.txtEventCoordinator, Me.txtVIP, Me.Label13, Me.Label14, Me.subUDFs, Me.lblUDFs, Me.Line5})
        Me.ghReservationID.DataField = "ReservationID"
        Me.ghReservationID.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.All
        Me.ghReservationID.Height = 1.083583!
        Me.ghReservationID.KeepTogether = True
        Me.ghReservationID.Name = "ghReservationID"
        Me.ghReservationID.NewPage = DataDynamics.ActiveReports.NewPage.Before
        Me.ghReservationID.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.15!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Res Start"
        Me.Label2.Top = 0.8650001!
        Me.Label2.Width = 0.55!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 1.8!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "Res End"
        Me.Label3.Top = 0.8650001!
        Me.Label3.Width = 0.55!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 0.0625!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = ""
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.Top = 0.0625!
        Me.lblGroup.Width = 1.645833!
        '
        'lblEvent
        '
        Me.lblEvent.Height = 0.1875!
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Left = 5.625001!
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEvent.Text = "Setup"
        Me.lblEvent.Top = 0.8650001!
        Me.lblEvent.Width = 1.3!
        '
        'lblLocation
        '
        Me.lblLocation.Height = 0.1875!
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Left = 2.600001!
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Style = "font-size: 8pt; font-weight: bold"
        Me.lblLocation.Text = "Location"
        Me.lblLocation.Top = 0.8650001!
        Me.lblLocation.Width = 1.525!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.25!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "Evt End"
        Me.Label5.Top = 0.8650001!
        Me.Label5.Width = 0.55!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.7000002!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label6.Text = "Evt Start"
        Me.Label6.Top = 0.8650001!
        Me.Label6.Width = 0.55!
        '
        'lblStatus
        '
        Me.lblStatus.Height = 0.1875!
        Me.lblStatus.HyperLink = Nothing
        Me.lblStatus.Left = 8.1875!
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Style = "font-size: 8pt; font-weight: bold"
        Me.lblStatus.Text = "Status"
        Me.lblStatus.Top = 0.8650001!
        Me.lblStatus.Width = 1.0375!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 9.3!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Book ID"
        Me.Label7.Top = 0.8650001!
        Me.Label7.Width = 0.6729174!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0.0625!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = ""
        Me.Label10.Text = "Event Name:"
        Me.Label10.Top = 0.25!
        Me.Label10.Width = 1.645833!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.1875!
        Me.txtGroupName.Left = 1.708333!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0.0625!
        Me.txtGroupName.Width = 2.270833!
        '
        'lblBillingReference
        '
        Me.lblBillingReference.Height = 0.1875!
        Me.lblBillingReference.HyperLink = Nothing
        Me.lblBillingReference.Left = 0.0625!
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Style = ""
        Me.lblBillingReference.Text = "Billing Reference:"
        Me.lblBillingReference.Top = 0.4375!
        Me.lblBillingReference.Width = 1.645833!
        '
        'txtContact
        '
        Me.txtContact.CanShrink = True
        Me.txtContact.DataField = "Contact"
        Me.txtContact.Height = 0.1875!
        Me.txtContact.Left = 5.25!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Text = "Contact"
        Me.txtContact.Top = 0.0625!
        Me.txtContact.Width = 1.9375!
        '
        'txtAltContact
        '
        Me.txtAltContact.CanShrink = True
        Me.txtAltContact.DataField = "AltContact"
        Me.txtAltContact.Height = 0.1875!
        Me.txtAltContact.Left = 5.25!
        Me.txtAltContact.Name = "txtAltContact"
        Me.txtAltContact.Text = "AltContact"
        Me.txtAltContact.Top = 0.25!
        Me.txtAltContact.Width = 1.9375!
        '
        'txtReservationEventName
        '
        Me.txtReservationEventName.DataField = "ReservationEventName"
        Me.txtReservationEventName.Height = 0.1875!
        Me.txtReservationEventName.Left = 1.708333!
        Me.txtReservationEventName.Name = "txtReservationEventName"
        Me.txtReservationEventName.Text = "ReservationEventName"
        Me.txtReservationEventName.Top = 0.25!
        Me.txtReservationEventName.Width = 2.270833!
        '
        'txtBillingReference
        '
        Me.txtBillingReference.DataField = "BillingReference"
        Me.txtBillingReference.Height = 0.1875!
        Me.txtBillingReference.Left = 1.708333!
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.Text = "BillingReference"
        Me.txtBillingReference.Top = 0.4375!
        Me.txtBillingReference.Width = 2.270833!
        '
        'lblFirstContact
        '
        Me.lblFirstContact.Height = 0.1875!
        Me.lblFirstContact.HyperLink = Nothing
        Me.lblFirstContact.Left = 4.0!
        Me.lblFirstContact.Name = "lblFirstContact"
        Me.lblFirstContact.Style = ""
        Me.lblFirstContact.Text = "Contact:"
        Me.lblFirstContact.Top = 0.0625!
        Me.lblFirstContact.Width = 1.208333!
        '
        'lblSecondContact
        '
        Me.lblSecondContact.Height = 0.1875!
        Me.lblSecondContact.HyperLink = Nothing
        Me.lblSecondContact.Left = 4.0!
        Me.lblSecondContact.Name = "lblSecondContact"
        Me.lblSecondContact.Style = ""
        Me.lblSecondContact.Text = "Alt Contact:"
        Me.lblSecondContact.Top = 0.25!
        Me.lblSecondContact.Width = 1.208333!
        '
        'txtReservationID
        '
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.Height = 0.1875!
        Me.txtReservationID.Left = 8.5!
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Text = "ReservationID"
        Me.txtReservationID.Top = 0.0625!
        Me.txtReservationID.Width = 0.9375!
        '
        'Label11
        '
        Me.Label11.Height = 0.1875!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 7.25!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = ""
        Me.Label11.Text = "Reservation ID:"
        Me.Label11.Top = 0.0625!
        Me.Label11.Width = 1.1875!
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.Height = 0.1875!
        Me.lblEventCoordinator.HyperLink = Nothing
        Me.lblEventCoordinator.Left = 7.25!
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Style = ""
        Me.lblEventCoordinator.Text = "Event Coordinator:"
        Me.lblEventCoordinator.Top = 0.25!
        Me.lblEventCoordinator.Width = 1.1875!
        '
        'txtEventCoordinator
        '
        Me.txtEventCoordinator.CanGrow = False
        Me.txtEventCoordinator.CanShrink = True
        Me.txtEventCoordinator.DataField = "EventCoordinator"
        Me.txtEventCoordinator.Height = 0.1875!
        Me.txtEventCoordinator.Left = 8.5!
        Me.txtEventCoordinator.Name = "txtEventCoordinator"
        Me.txtEventCoordinator.Text = "EventCoordinator"
        Me.txtEventCoordinator.Top = 0.25!
        Me.txtEventCoordinator.Width = 0.9375!
        '
        'txtVIP
        '
        Me.txtVIP.DataField = "VIP"
        Me.txtVIP.Height = 0.166!
        Me.txtVIP.Left = 9.5625!
        Me.txtVIP.Name = "txtVIP"
        Me.txtVIP.Style = "font-weight: bold"
        Me.txtVIP.Text = "VIP"
        Me.txtVIP.Top = 0.0625!
        Me.txtVIP.Width = 0.3625001!
        '
        'Label13
        '
        Me.Label13.Height = 0.1875!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 7.000001!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 8pt; font-weight: bold"
        Me.Label13.Text = "Event Type"
        Me.Label13.Top = 0.8650001!
        Me.Label13.Width = 1.1!
        '
        'Label14
        '
        Me.Label14.Height = 0.1875!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.187501!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 8pt; font-weight: bold"
        Me.Label14.Text = "Event Name"
        Me.Label14.Top = 0.8650001!
        Me.Label14.Width = 1.375!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 5.587935E-08!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 1.0525!
        Me.Line5.Width = 9.999995!
        Me.Line5.X1 = 5.587935E-08!
        Me.Line5.X2 = 9.999995!
        Me.Line5.Y1 = 1.0525!
        Me.Line5.Y2 = 1.0525!
        '
        'gfReservationID
        '
        Me.gfReservationID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblEventArea, Me.subEventAreas, Me.linEventArea})
        Me.gfReservationID.Height = 0.313!
        Me.gfReservationID.Name = "gfReservationID"
        '
        'lblEventArea
        '
        Me.lblEventArea.Height = 0.1875!
        Me.lblEventArea.HyperLink = Nothing
        Me.lblEventArea.Left = 0.0!
        Me.lblEventArea.Name = "lblEventArea"
        Me.lblEventArea.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEventArea.Text = "Related Bookings:"
        Me.lblEventArea.Top = 0.0!
        Me.lblEventArea.Width = 1.023!
        '
        'subEventAreas
        '
        Me.subEventAreas.CloseBorder = False
        Me.subEventAreas.Height = 0.1875!
        Me.subEventAreas.Left = 1.1!
        Me.subEventAreas.Name = "subEventAreas"
        Me.subEventAreas.Report = Nothing
        Me.subEventAreas.ReportName = "SubReport1"
        Me.subEventAreas.Top = 0.0!
        Me.subEventAreas.Width = 8.873!
        '
        'linEventArea
        '
        Me.linEventArea.Height = 0.0!
        Me.linEventArea.Left = 0.0!
        Me.linEventArea.LineWeight = 3.0!
        Me.linEventArea.Name = "linEventArea"
        Me.linEventArea.Top = 0.24!
        Me.linEventArea.Width = 10.0!
        Me.linEventArea.X1 = 0.0!
        Me.linEventArea.X2 = 10.0!
        Me.linEventArea.Y1 = 0.24!
        Me.linEventArea.Y2 = 0.24!
        '
        'ghDate
        '
        Me.ghDate.CanShrink = True
        Me.ghDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate, Me.subHolidays})
        Me.ghDate.DataField = "BookingDate"
        Me.ghDate.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.All
        Me.ghDate.Height = 0.4270833!
        Me.ghDate.KeepTogether = True
        Me.ghDate.Name = "ghDate"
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
        Me.gfDate.Height = 0.1979167!
        Me.gfDate.KeepTogether = True
        Me.gfDate.Name = "gfDate"
        '
        'ghBookingID
        '
        Me.ghBookingID.DataField = "BookingID"
        Me.ghBookingID.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.All
        Me.ghBookingID.Height = 0.04166667!
        Me.ghBookingID.KeepTogether = True
        Me.ghBookingID.Name = "ghBookingID"
        '
        'gfBookingID
        '
        Me.gfBookingID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line6})
        Me.gfBookingID.Height = 0.08333334!
        Me.gfBookingID.KeepTogether = True
        Me.gfBookingID.Name = "gfBookingID"
        '
        'Line6
        '
        Me.Line6.Height = 0.0!
        Me.Line6.Left = 0.0!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.03819444!
        Me.Line6.Width = 10.0!
        Me.Line6.X1 = 0.0!
        Me.Line6.X2 = 10.0!
        Me.Line6.Y1 = 0.03819444!
        Me.Line6.Y2 = 0.03819444!
        '
        'rptSetupWorksheetByReservation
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
        Me.Sections.Add(Me.ghReservationID)
        Me.Sections.Add(Me.ghDate)
        Me.Sections.Add(Me.ghBookingID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBookingID)
        Me.Sections.Add(Me.gfDate)
        Me.Sections.Add(Me.gfReservationID)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal" & _
                    "; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNextDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrevDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEventStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEventEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatusDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBookingUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVCHost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFooterLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFooterLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFirstContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSecondContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents ghReservationID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfReservationID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghDate As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghBookingID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNextDay As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeBookingStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeBookingEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSetup As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrevDay As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatusDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents SubReport As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblFooterLabel2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooterLabel1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblStatus As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBillingReference As DataDynamics.ActiveReports.Label
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAltContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBillingReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblFirstContact As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSecondContact As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEventCoordinator As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEventCoordinator As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVIP As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subHolidays As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents lblUDFs As DataDynamics.ActiveReports.Label
    Private WithEvents subUDFs As DataDynamics.ActiveReports.SubReport
    Private WithEvents lblBookingUDFs As DataDynamics.ActiveReports.Label
    Private WithEvents subBookingUDFs As DataDynamics.ActiveReports.SubReport
    Private WithEvents txtVCHost As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblEventArea As DataDynamics.ActiveReports.Label
    Private WithEvents subEventAreas As DataDynamics.ActiveReports.SubReport
    Private WithEvents linEventArea As DataDynamics.ActiveReports.Line
End Class
