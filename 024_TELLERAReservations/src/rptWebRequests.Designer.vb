<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptWebRequests
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

    'Required by the Visual Basic Report Designer
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by ActiveReport Designer
    'It can be modified with ActiveReports Designer.
    'Do not modify with the Code Editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptWebRequests))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblRequest = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.lblGroupContact = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.lblLocation = New DataDynamics.ActiveReports.Label
        Me.lblEvent = New DataDynamics.ActiveReports.Label
        Me.Label16 = New DataDynamics.ActiveReports.Label
        Me.Label19 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtStartTime = New DataDynamics.ActiveReports.TextBox
        Me.txtWebRequestID = New DataDynamics.ActiveReports.TextBox
        Me.txtGroup = New DataDynamics.ActiveReports.TextBox
        Me.txtContact = New DataDynamics.ActiveReports.TextBox
        Me.txtEndTime = New DataDynamics.ActiveReports.TextBox
        Me.txtStatus = New DataDynamics.ActiveReports.TextBox
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox
        Me.txtEventTypeDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtSetup = New DataDynamics.ActiveReports.TextBox
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox
        Me.subDates = New DataDynamics.ActiveReports.SubReport
        Me.subQuestions = New DataDynamics.ActiveReports.SubReport
        Me.Label17 = New DataDynamics.ActiveReports.Label
        Me.Label18 = New DataDynamics.ActiveReports.Label
        Me.txtDateRequested = New DataDynamics.ActiveReports.TextBox
        Me.txtWebUserName = New DataDynamics.ActiveReports.TextBox
        Me.txtEmailAddress = New DataDynamics.ActiveReports.TextBox
        Me.subServices = New DataDynamics.ActiveReports.SubReport
        Me.lblServices = New DataDynamics.ActiveReports.Label
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ghWebRequestID = New DataDynamics.ActiveReports.GroupHeader
        Me.gfWebRequestID = New DataDynamics.ActiveReports.GroupFooter
        Me.Line6 = New DataDynamics.ActiveReports.Line
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroupContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebRequestID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateRequested, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblRequest, Me.Label8, Me.lblGroupContact, Me.Label11, Me.Label15, Me.lblLocation, Me.lblEvent, Me.Label16, Me.Label19, Me.Line5})
        Me.PageHeader.Height = 0.65625!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company, Inc."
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
        Me.lblReportTitle.Text = "Guest Requests"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'lblRequest
        '
        Me.lblRequest.Height = 0.1875!
        Me.lblRequest.HyperLink = Nothing
        Me.lblRequest.Left = 0.0319444!
        Me.lblRequest.Name = "lblRequest"
        Me.lblRequest.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblRequest.Text = "Request ID"
        Me.lblRequest.Top = 0.4375!
        Me.lblRequest.Width = 0.6555557!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 3.3125!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label8.Text = "Start Time"
        Me.Label8.Top = 0.4375!
        Me.Label8.Width = 0.625!
        '
        'lblGroupContact
        '
        Me.lblGroupContact.Height = 0.1875!
        Me.lblGroupContact.HyperLink = Nothing
        Me.lblGroupContact.Left = 1.4375!
        Me.lblGroupContact.Name = "lblGroupContact"
        Me.lblGroupContact.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroupContact.Text = "Group/Contact"
        Me.lblGroupContact.Top = 0.4375!
        Me.lblGroupContact.Width = 1.8125!
        '
        'Label11
        '
        Me.Label11.Height = 0.1875!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label11.Text = "End Time"
        Me.Label11.Top = 0.4375!
        Me.Label11.Width = 0.625!
        '
        'Label15
        '
        Me.Label15.Height = 0.1875!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 0.75!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 8pt; font-weight: bold"
        Me.Label15.Text = "Status"
        Me.Label15.Top = 0.4375!
        Me.Label15.Width = 0.625!
        '
        'lblLocation
        '
        Me.lblLocation.Height = 0.1875!
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Left = 4.6875!
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Style = "font-size: 8pt; font-weight: bold"
        Me.lblLocation.Text = "Location / Event"
        Me.lblLocation.Top = 0.4375!
        Me.lblLocation.Width = 1.6875!
        '
        'lblEvent
        '
        Me.lblEvent.Height = 0.1875!
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Left = 6.4375!
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEvent.Text = "Setup / Event Type"
        Me.lblEvent.Top = 0.4375!
        Me.lblEvent.Width = 1.375!
        '
        'Label16
        '
        Me.Label16.Height = 0.1875!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 7.875!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 8pt; font-weight: bold"
        Me.Label16.Text = "Web User"
        Me.Label16.Top = 0.4375!
        Me.Label16.Width = 1!
        '
        'Label19
        '
        Me.Label19.Height = 0.1875!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 8.9375!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label19.Text = "Date Requested"
        Me.Label19.Top = 0.4375!
        Me.Label19.Width = 1!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0.006944444!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.6249999!
        Me.Line5.Width = 9.999995!
        Me.Line5.X1 = 0.006944444!
        Me.Line5.X2 = 10.00694!
        Me.Line5.Y1 = 0.6249999!
        Me.Line5.Y2 = 0.6249999!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtStartTime, Me.txtWebRequestID, Me.txtGroup, Me.txtContact, Me.txtEndTime, Me.txtStatus, Me.txtEventName, Me.txtLocation, Me.txtEventTypeDescription, Me.txtSetup, Me.txtNotes, Me.subDates, Me.subQuestions, Me.Label17, Me.Label18, Me.txtDateRequested, Me.txtWebUserName, Me.txtEmailAddress, Me.subServices, Me.lblServices})
        Me.Detail.Height = 1.447917!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtStartTime
        '
        Me.txtStartTime.DataField = "StartTime"
        Me.txtStartTime.Height = 0.166!
        Me.txtStartTime.Left = 3.3125!
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.Style = "font-size: 8pt; text-align: right"
        Me.txtStartTime.Text = "StartTime"
        Me.txtStartTime.Top = 0.0!
        Me.txtStartTime.Width = 0.625!
        '
        'txtWebRequestID
        '
        Me.txtWebRequestID.DataField = "WebRequestID"
        Me.txtWebRequestID.Height = 0.166!
        Me.txtWebRequestID.Left = 0.0319444!
        Me.txtWebRequestID.Name = "txtWebRequestID"
        Me.txtWebRequestID.Style = "font-size: 8pt; text-align: right"
        Me.txtWebRequestID.Text = "WebRequestID"
        Me.txtWebRequestID.Top = 0.0!
        Me.txtWebRequestID.Width = 0.6555557!
        '
        'txtGroup
        '
        Me.txtGroup.CanShrink = True
        Me.txtGroup.DataField = "GroupName"
        Me.txtGroup.Height = 0.166!
        Me.txtGroup.Left = 1.4375!
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Style = "font-size: 8pt"
        Me.txtGroup.Text = "GroupName"
        Me.txtGroup.Top = 0.0!
        Me.txtGroup.Width = 1.8125!
        '
        'txtContact
        '
        Me.txtContact.CanShrink = True
        Me.txtContact.DataField = "Contact"
        Me.txtContact.Height = 0.166!
        Me.txtContact.Left = 1.4375!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Style = "font-size: 8pt"
        Me.txtContact.Text = "Contact"
        Me.txtContact.Top = 0.166!
        Me.txtContact.Width = 1.8125!
        '
        'txtEndTime
        '
        Me.txtEndTime.DataField = "EndTime"
        Me.txtEndTime.Height = 0.166!
        Me.txtEndTime.Left = 4!
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Style = "font-size: 8pt; text-align: right"
        Me.txtEndTime.Text = "EndTime"
        Me.txtEndTime.Top = 0.0!
        Me.txtEndTime.Width = 0.625!
        '
        'txtStatus
        '
        Me.txtStatus.DataField = "Status"
        Me.txtStatus.Height = 0.166!
        Me.txtStatus.Left = 0.75!
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Style = "font-size: 8pt"
        Me.txtStatus.Text = "Status"
        Me.txtStatus.Top = 0.0!
        Me.txtStatus.Width = 0.625!
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.166!
        Me.txtEventName.Left = 4.6875!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 8pt"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.166!
        Me.txtEventName.Width = 1.6875!
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "RoomDescription"
        Me.txtLocation.Height = 0.166!
        Me.txtLocation.Left = 4.6875!
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Style = "font-size: 8pt"
        Me.txtLocation.Text = "RoomDescription"
        Me.txtLocation.Top = 0.0!
        Me.txtLocation.Width = 1.6875!
        '
        'txtEventTypeDescription
        '
        Me.txtEventTypeDescription.DataField = "EventTypeDescription"
        Me.txtEventTypeDescription.Height = 0.166!
        Me.txtEventTypeDescription.Left = 6.4375!
        Me.txtEventTypeDescription.Name = "txtEventTypeDescription"
        Me.txtEventTypeDescription.Style = "font-size: 8pt"
        Me.txtEventTypeDescription.Text = "EventTypeDescription"
        Me.txtEventTypeDescription.Top = 0.166!
        Me.txtEventTypeDescription.Width = 1.375!
        '
        'txtSetup
        '
        Me.txtSetup.DataField = "SetupTypeandCount"
        Me.txtSetup.Height = 0.166!
        Me.txtSetup.Left = 6.4375!
        Me.txtSetup.Name = "txtSetup"
        Me.txtSetup.Style = "font-size: 8pt"
        Me.txtSetup.Text = "SetupTypeandCount"
        Me.txtSetup.Top = 0.0!
        Me.txtSetup.Width = 1.375!
        '
        'txtNotes
        '
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.166!
        Me.txtNotes.Left = 5.375!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.4375!
        Me.txtNotes.Width = 4.562!
        '
        'subDates
        '
        Me.subDates.CloseBorder = False
        Me.subDates.Height = 0.1875!
        Me.subDates.Left = 5.375!
        Me.subDates.Name = "subDates"
        Me.subDates.Report = Nothing
        Me.subDates.Top = 0.6875!
        Me.subDates.Width = 4.562!
        '
        'subQuestions
        '
        Me.subQuestions.CloseBorder = False
        Me.subQuestions.Height = 0.25!
        Me.subQuestions.Left = 4.6875!
        Me.subQuestions.Name = "subQuestions"
        Me.subQuestions.Report = Nothing
        Me.subQuestions.Top = 0.9375!
        Me.subQuestions.Width = 5.2495!
        '
        'Label17
        '
        Me.Label17.Height = 0.1875!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 4.6875!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-size: 8pt"
        Me.Label17.Text = "Notes:"
        Me.Label17.Top = 0.4375!
        Me.Label17.Width = 0.625!
        '
        'Label18
        '
        Me.Label18.Height = 0.1875!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 4.6875!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-size: 8pt"
        Me.Label18.Text = "Dates:"
        Me.Label18.Top = 0.6875!
        Me.Label18.Width = 0.625!
        '
        'txtDateRequested
        '
        Me.txtDateRequested.DataField = "DateRequested"
        Me.txtDateRequested.Height = 0.166!
        Me.txtDateRequested.Left = 8.9375!
        Me.txtDateRequested.Name = "txtDateRequested"
        Me.txtDateRequested.Style = "font-size: 8pt; text-align: right"
        Me.txtDateRequested.Text = "DateRequested"
        Me.txtDateRequested.Top = 0.0!
        Me.txtDateRequested.Width = 1.0!
        '
        'txtWebUserName
        '
        Me.txtWebUserName.DataField = "WebUserName"
        Me.txtWebUserName.Height = 0.166!
        Me.txtWebUserName.Left = 7.875!
        Me.txtWebUserName.Name = "txtWebUserName"
        Me.txtWebUserName.Style = "font-size: 8pt"
        Me.txtWebUserName.Text = "WebUserName"
        Me.txtWebUserName.Top = 0.0!
        Me.txtWebUserName.Width = 1.0!
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.DataField = "EmailAddress"
        Me.txtEmailAddress.Height = 0.166!
        Me.txtEmailAddress.Left = 7.875!
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Style = "font-size: 8pt"
        Me.txtEmailAddress.Text = "EmailAddress"
        Me.txtEmailAddress.Top = 0.166!
        Me.txtEmailAddress.Width = 1.0!
        '
        'subServices
        '
        Me.subServices.CloseBorder = False
        Me.subServices.Height = 0.1875!
        Me.subServices.Left = 5.375!
        Me.subServices.Name = "subServices"
        Me.subServices.Report = Nothing
        Me.subServices.Top = 1.25!
        Me.subServices.Width = 4.562!
        '
        'lblServices
        '
        Me.lblServices.Height = 0.1875!
        Me.lblServices.HyperLink = Nothing
        Me.lblServices.Left = 4.6875!
        Me.lblServices.Name = "lblServices"
        Me.lblServices.Style = "font-size: 8pt"
        Me.lblServices.Text = "Services:"
        Me.lblServices.Top = 1.25!
        Me.lblServices.Width = 0.625!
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
        Me.Line3.Left = 0.006944444!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.06944445!
        Me.Line3.Width = 9.999995!
        Me.Line3.X1 = 0.006944444!
        Me.Line3.X2 = 10.00694!
        Me.Line3.Y1 = 0.06944445!
        Me.Line3.Y2 = 0.06944445!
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
        'ghWebRequestID
        '
        Me.ghWebRequestID.DataField = "WebRequestID"
        Me.ghWebRequestID.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghWebRequestID.Height = 0.0!
        Me.ghWebRequestID.Name = "ghWebRequestID"
        '
        'gfWebRequestID
        '
        Me.gfWebRequestID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line6})
        Me.gfWebRequestID.Height = 0.1034722!
        Me.gfWebRequestID.Name = "gfWebRequestID"
        '
        'Line6
        '
        Me.Line6.Height = 0!
        Me.Line6.Left = 0.0!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.0625!
        Me.Line6.Width = 10.0!
        Me.Line6.X1 = 0.0!
        Me.Line6.X2 = 10.0!
        Me.Line6.Y1 = 0.0625!
        Me.Line6.Y2 = 0.0625!
        '
        'rptWebRequests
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
        Me.Sections.Add(Me.ghWebRequestID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfWebRequestID)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRequest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroupContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebRequestID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateRequested, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghWebRequestID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfWebRequestID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRequest As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroupContact As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtStartTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtWebRequestID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroup As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEndTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatus As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSetup As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subDates As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subQuestions As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Label17 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDateRequested As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtWebUserName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEmailAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents subServices As DataDynamics.ActiveReports.SubReport
    Friend WithEvents lblServices As DataDynamics.ActiveReports.Label
End Class
