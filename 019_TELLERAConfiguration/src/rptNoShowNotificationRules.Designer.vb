Option Strict Off
Option Explicit On

''' <summary>
''' Summary description for rptNoShowNotificationRules.
''' </summary>
Partial Class rptNoShowNotificationRules
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	'ActiveReports overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            [Components].Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptNoShowNotificationRules))
        PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblHeader = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.lblDescription = New DataDynamics.ActiveReports.Label
        Me.lblEmailGroup = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.lblNotificationTime = New DataDynamics.ActiveReports.Label
        Me.lblEmailFirstContact = New DataDynamics.ActiveReports.Label
        Me.lblEmailSecondContact = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Line12 = New DataDynamics.ActiveReports.Line
        Detail = New DataDynamics.ActiveReports.Detail
        Me.txtHeaderMessage = New DataDynamics.ActiveReports.TextBox
        Me.txtNoShowChangeStatus = New DataDynamics.ActiveReports.TextBox
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtEmailGroup = New DataDynamics.ActiveReports.TextBox
        Me.txtFooterMessage = New DataDynamics.ActiveReports.TextBox
        Me.txtNoShowEmail = New DataDynamics.ActiveReports.TextBox
        Me.txtEmailContact = New DataDynamics.ActiveReports.TextBox
        Me.txtEmailAltContact = New DataDynamics.ActiveReports.TextBox
        Me.txtLastExecution = New DataDynamics.ActiveReports.TextBox
        Me.subStatuses = New DataDynamics.ActiveReports.SubReport
        Me.subRooms = New DataDynamics.ActiveReports.SubReport
        Me.subEventTypes = New DataDynamics.ActiveReports.SubReport
        Me.subGroupTypes = New DataDynamics.ActiveReports.SubReport
        PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.txtAbbreviation = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEmailGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNotificationTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEmailFirstContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEmailSecondContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeaderMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNoShowChangeStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFooterMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNoShowEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAltContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastExecution, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAbbreviation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblHeader, Me.Label6, Me.lblDescription, Me.lblEmailGroup, Me.Label10, Me.lblNotificationTime, Me.lblEmailFirstContact, Me.lblEmailSecondContact, Me.Label2, Me.Line12})
        Me.PageHeader.Height = 0.8329998!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company Name"
        Me.lblCompanyName.Top = 0.0625!
        Me.lblCompanyName.Width = 4.75!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.9375!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "No Show Notification Rules"
        Me.lblReportTitle.Top = 0.0625!
        Me.lblReportTitle.Width = 5.0!
        '
        'lblHeader
        '
        Me.lblHeader.Height = 0.1875!
        Me.lblHeader.HyperLink = Nothing
        Me.lblHeader.Left = 1.6875!
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblHeader.Text = "Header Message"
        Me.lblHeader.Top = 0.625!
        Me.lblHeader.Width = 1.4375!
        '
        'Label6
        '
        Me.Label6.Height = 0.3029999!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.4375!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label6.Text = "Email No Show"
        Me.Label6.Top = 0.5100001!
        Me.Label6.Width = 0.5515003!
        '
        'lblDescription
        '
        Me.lblDescription.Height = 0.1875!
        Me.lblDescription.HyperLink = Nothing
        Me.lblDescription.Left = 0.0!
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblDescription.Text = "Description"
        Me.lblDescription.Top = 0.625!
        Me.lblDescription.Width = 1.615!
        '
        'lblEmailGroup
        '
        Me.lblEmailGroup.Height = 0.4379998!
        Me.lblEmailGroup.HyperLink = Nothing
        Me.lblEmailGroup.Left = 5.812!
        Me.lblEmailGroup.Name = "lblEmailGroup"
        Me.lblEmailGroup.Style = "font-size: 8pt; font-weight: bold; text-align: center; vertical-align: bottom; dd" & _
            "o-char-set: 0"
        Me.lblEmailGroup.Text = "Email Group"
        Me.lblEmailGroup.Top = 0.395!
        Me.lblEmailGroup.Width = 0.8125!
        '
        'Label10
        '
        Me.Label10.Height = 0.188!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 3.1875!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label10.Text = "Footer Message"
        Me.Label10.Top = 0.625!
        Me.Label10.Width = 1.1875!
        '
        'lblNotificationTime
        '
        Me.lblNotificationTime.Height = 0.3029999!
        Me.lblNotificationTime.HyperLink = Nothing
        Me.lblNotificationTime.Left = 5.062!
        Me.lblNotificationTime.Name = "lblNotificationTime"
        Me.lblNotificationTime.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblNotificationTime.Text = "Change Status"
        Me.lblNotificationTime.Top = 0.5100001!
        Me.lblNotificationTime.Width = 0.6880002!
        '
        'lblEmailFirstContact
        '
        Me.lblEmailFirstContact.Height = 0.4379998!
        Me.lblEmailFirstContact.HyperLink = Nothing
        Me.lblEmailFirstContact.Left = 6.687!
        Me.lblEmailFirstContact.Name = "lblEmailFirstContact"
        Me.lblEmailFirstContact.Style = "font-size: 8pt; font-weight: bold; text-align: center; vertical-align: bottom; dd" & _
            "o-char-set: 0"
        Me.lblEmailFirstContact.Text = "Email First Contact"
        Me.lblEmailFirstContact.Top = 0.395!
        Me.lblEmailFirstContact.Width = 0.8125!
        '
        'lblEmailSecondContact
        '
        Me.lblEmailSecondContact.Height = 0.4379998!
        Me.lblEmailSecondContact.HyperLink = Nothing
        Me.lblEmailSecondContact.Left = 7.562!
        Me.lblEmailSecondContact.Name = "lblEmailSecondContact"
        Me.lblEmailSecondContact.Style = "font-size: 8pt; font-weight: bold; text-align: center; vertical-align: bottom; dd" & _
            "o-char-set: 0"
        Me.lblEmailSecondContact.Text = "Email Second Contact"
        Me.lblEmailSecondContact.Top = 0.395!
        Me.lblEmailSecondContact.Width = 0.8125!
        '
        'Label2
        '
        Me.Label2.Height = 0.188!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 8.448!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label2.Text = "Last Executed"
        Me.Label2.Top = 0.625!
        Me.Label2.Width = 1.49!
        '
        'Line12
        '
        Me.Line12.Height = 0.0!
        Me.Line12.Left = 0.0!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.8125!
        Me.Line12.Width = 9.9375!
        Me.Line12.X1 = 0.0!
        Me.Line12.X2 = 9.9375!
        Me.Line12.Y1 = 0.8125!
        Me.Line12.Y2 = 0.8125!
        '
        'Detail
        '
        Detail.CanShrink = True
        Detail.ColumnSpacing = 0.0!
        Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtHeaderMessage, Me.txtNoShowChangeStatus, Me.txtDescription, Me.txtEmailGroup, Me.txtFooterMessage, Me.txtNoShowEmail, Me.txtEmailContact, Me.txtEmailAltContact, Me.txtLastExecution, Me.subStatuses, Me.subRooms, Me.subEventTypes, Me.subGroupTypes, Me.txtAbbreviation})
        Detail.Height = 1.103472!
        Detail.KeepTogether = True
        Detail.Name = "Detail"
        '
        'txtHeaderMessage
        '
        Me.txtHeaderMessage.DataField = "HeaderMessage"
        Me.txtHeaderMessage.Height = 0.1875!
        Me.txtHeaderMessage.Left = 1.6875!
        Me.txtHeaderMessage.Name = "txtHeaderMessage"
        Me.txtHeaderMessage.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtHeaderMessage.Text = "HeaderMessage"
        Me.txtHeaderMessage.Top = 0.0!
        Me.txtHeaderMessage.Width = 1.4375!
        '
        'txtNoShowChangeStatus
        '
        Me.txtNoShowChangeStatus.DataField = "NoShowChangeStatus"
        Me.txtNoShowChangeStatus.Height = 0.188!
        Me.txtNoShowChangeStatus.Left = 5.062!
        Me.txtNoShowChangeStatus.Name = "txtNoShowChangeStatus"
        Me.txtNoShowChangeStatus.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtNoShowChangeStatus.Text = "NoShowChangeStatus"
        Me.txtNoShowChangeStatus.Top = 0.0!
        Me.txtNoShowChangeStatus.Width = 0.6880002!
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "Description"
        Me.txtDescription.Height = 0.1875!
        Me.txtDescription.Left = 0.0!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtDescription.Text = "Description"
        Me.txtDescription.Top = 0.0!
        Me.txtDescription.Width = 1.615!
        '
        'txtEmailGroup
        '
        Me.txtEmailGroup.DataField = "EmailGroup"
        Me.txtEmailGroup.Height = 0.188!
        Me.txtEmailGroup.Left = 5.822001!
        Me.txtEmailGroup.Name = "txtEmailGroup"
        Me.txtEmailGroup.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtEmailGroup.Text = "EmailGroup"
        Me.txtEmailGroup.Top = 0.0!
        Me.txtEmailGroup.Width = 0.8020833!
        '
        'txtFooterMessage
        '
        Me.txtFooterMessage.DataField = "FooterMessage"
        Me.txtFooterMessage.Height = 0.188!
        Me.txtFooterMessage.Left = 3.1875!
        Me.txtFooterMessage.Name = "txtFooterMessage"
        Me.txtFooterMessage.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtFooterMessage.Text = "FooterMessage"
        Me.txtFooterMessage.Top = 0.0!
        Me.txtFooterMessage.Width = 1.1875!
        '
        'txtNoShowEmail
        '
        Me.txtNoShowEmail.DataField = "NoShowEmail"
        Me.txtNoShowEmail.Height = 0.188!
        Me.txtNoShowEmail.Left = 4.4375!
        Me.txtNoShowEmail.Name = "txtNoShowEmail"
        Me.txtNoShowEmail.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtNoShowEmail.Text = "NoShowEmail"
        Me.txtNoShowEmail.Top = 0.0!
        Me.txtNoShowEmail.Width = 0.5515003!
        '
        'txtEmailContact
        '
        Me.txtEmailContact.DataField = "EmailContact"
        Me.txtEmailContact.Height = 0.188!
        Me.txtEmailContact.Left = 6.697001!
        Me.txtEmailContact.Name = "txtEmailContact"
        Me.txtEmailContact.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtEmailContact.Text = "EmailContact"
        Me.txtEmailContact.Top = 0.0!
        Me.txtEmailContact.Width = 0.8020833!
        '
        'txtEmailAltContact
        '
        Me.txtEmailAltContact.DataField = "EmailAltContact"
        Me.txtEmailAltContact.Height = 0.188!
        Me.txtEmailAltContact.Left = 7.572001!
        Me.txtEmailAltContact.Name = "txtEmailAltContact"
        Me.txtEmailAltContact.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtEmailAltContact.Text = "EmailAltContact"
        Me.txtEmailAltContact.Top = 0.0!
        Me.txtEmailAltContact.Width = 0.8020833!
        '
        'txtLastExecution
        '
        Me.txtLastExecution.DataField = "LastExecution"
        Me.txtLastExecution.Height = 0.188!
        Me.txtLastExecution.Left = 8.448!
        Me.txtLastExecution.Name = "txtLastExecution"
        Me.txtLastExecution.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtLastExecution.Text = "LastExecution"
        Me.txtLastExecution.Top = 0.0!
        Me.txtLastExecution.Width = 1.489!
        '
        'subStatuses
        '
        Me.subStatuses.CloseBorder = False
        Me.subStatuses.Height = 0.1875!
        Me.subStatuses.Left = 0.0!
        Me.subStatuses.Name = "subStatuses"
        Me.subStatuses.Report = Nothing
        Me.subStatuses.Top = 0.448!
        Me.subStatuses.Width = 7.375!
        '
        'subRooms
        '
        Me.subRooms.CloseBorder = False
        Me.subRooms.Height = 0.1875!
        Me.subRooms.Left = 0.0!
        Me.subRooms.Name = "subRooms"
        Me.subRooms.Report = Nothing
        Me.subRooms.Top = 0.25!
        Me.subRooms.Width = 7.375!
        '
        'subEventTypes
        '
        Me.subEventTypes.CloseBorder = False
        Me.subEventTypes.Height = 0.1875!
        Me.subEventTypes.Left = 0.0!
        Me.subEventTypes.Name = "subEventTypes"
        Me.subEventTypes.Report = Nothing
        Me.subEventTypes.Top = 0.645!
        Me.subEventTypes.Width = 7.375!
        '
        'subGroupTypes
        '
        Me.subGroupTypes.CloseBorder = False
        Me.subGroupTypes.Height = 0.1875!
        Me.subGroupTypes.Left = 0.0!
        Me.subGroupTypes.Name = "subGroupTypes"
        Me.subGroupTypes.Report = Nothing
        Me.subGroupTypes.Top = 0.8430001!
        Me.subGroupTypes.Width = 7.375!
        '
        'PageFooter
        '
        PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        PageFooter.Height = 0.4375!
        PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0625!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.125!
        Me.Line3.Width = 9.875!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 9.9375!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 3.5!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1875!
        Me.lblTELLERA.Width = 3.0!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.0625!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1875!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.5625!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1875!
        Me.lblPages.Width = 2.375!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.5625!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.1875!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 7.8125!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.1875!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'txtAbbreviation
        '
        Me.txtAbbreviation.DataField = "Abbreviation"
        Me.txtAbbreviation.Height = 0.1875!
        Me.txtAbbreviation.Left = 8.812!
        Me.txtAbbreviation.Name = "txtAbbreviation"
        Me.txtAbbreviation.Style = "color: Red; font-size: 8pt; ddo-char-set: 0"
        Me.txtAbbreviation.Text = "Abbreviation"
        Me.txtAbbreviation.Top = 0.187!
        Me.txtAbbreviation.Visible = False
        Me.txtAbbreviation.Width = 1.125!
        '
        'rptNoShowNotificationRules
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.15!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 9.989583!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEmailGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNotificationTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEmailFirstContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEmailSecondContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeaderMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNoShowChangeStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFooterMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNoShowEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAltContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastExecution, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAbbreviation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeader As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDescription As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEmailGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNotificationTime As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEmailFirstContact As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEmailSecondContact As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtHeaderMessage As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNoShowChangeStatus As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEmailGroup As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooterMessage As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNoShowEmail As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEmailContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEmailAltContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLastExecution As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subStatuses As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subRooms As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subEventTypes As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subGroupTypes As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtAbbreviation As DataDynamics.ActiveReports.TextBox
End Class
