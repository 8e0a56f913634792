<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptWebUsers
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Public Sub New()
        MyBase.New()
        'This call is required by the ActiveReports Designer.
        InitializeComponent()
    End Sub
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptWebUsers))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.lblLastLoginDate = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtUserName = New DataDynamics.ActiveReports.TextBox
        Me.txtEmailAddress = New DataDynamics.ActiveReports.TextBox
        Me.txtStatus = New DataDynamics.ActiveReports.TextBox
        Me.txtTemplate = New DataDynamics.ActiveReports.TextBox
        Me.txtLastLoginDate = New DataDynamics.ActiveReports.TextBox
        Me.subProcessTemplates = New DataDynamics.ActiveReports.SubReport
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ghWebUserID = New DataDynamics.ActiveReports.GroupHeader
        Me.gfWebUserID = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLastLoginDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastLoginDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Label2, Me.Label3, Me.Label5, Me.Label6, Me.lblLastLoginDate, Me.Label4, Me.Line1})
        Me.PageHeader.Height = 0.84375!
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
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 8.6875!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Everyday Users"
        Me.Label1.Top = 0.125!
        Me.Label1.Width = 1.25!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.0625!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label2.Text = "Everyday User"
        Me.Label2.Top = 0.625!
        Me.Label2.Width = 1.3125!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 1.395833!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label3.Text = "Email Address"
        Me.Label3.Top = 0.625!
        Me.Label3.Width = 2.604167!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 4.0625!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label5.Text = "Status"
        Me.Label5.Top = 0.625!
        Me.Label5.Width = 0.8125!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.916667!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label6.Text = "Security Template"
        Me.Label6.Top = 0.625!
        Me.Label6.Width = 1.333333!
        '
        'lblLastLoginDate
        '
        Me.lblLastLoginDate.Height = 0.1875!
        Me.lblLastLoginDate.HyperLink = Nothing
        Me.lblLastLoginDate.Left = 6.3125!
        Me.lblLastLoginDate.Name = "lblLastLoginDate"
        Me.lblLastLoginDate.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblLastLoginDate.Text = "Last Login"
        Me.lblLastLoginDate.Top = 0.625!
        Me.lblLastLoginDate.Width = 1.125!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 7.5!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label4.Text = "Process Template"
        Me.Label4.Top = 0.625!
        Me.Label4.Width = 2.4375!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0.0625!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.8125!
        Me.Line1.Width = 9.9375!
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 10.0!
        Me.Line1.Y1 = 0.8125!
        Me.Line1.Y2 = 0.8125!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtUserName, Me.txtEmailAddress, Me.txtStatus, Me.txtTemplate, Me.txtLastLoginDate, Me.subProcessTemplates})
        Me.Detail.Height = 0.2083333!
        Me.Detail.Name = "Detail"
        '
        'txtUserName
        '
        Me.txtUserName.DataField = "UserName"
        Me.txtUserName.Height = 0.1875!
        Me.txtUserName.Left = 0.0625!
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtUserName.Text = "UserName"
        Me.txtUserName.Top = 0.0!
        Me.txtUserName.Width = 1.3125!
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.DataField = "EmailAddress"
        Me.txtEmailAddress.Height = 0.1875!
        Me.txtEmailAddress.Left = 1.395833!
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtEmailAddress.Text = "EmailAddress"
        Me.txtEmailAddress.Top = 0.0!
        Me.txtEmailAddress.Width = 2.604167!
        '
        'txtStatus
        '
        Me.txtStatus.DataField = "Status"
        Me.txtStatus.Height = 0.1875!
        Me.txtStatus.Left = 4.0625!
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtStatus.Text = "Status"
        Me.txtStatus.Top = 0.0!
        Me.txtStatus.Width = 0.8125!
        '
        'txtTemplate
        '
        Me.txtTemplate.DataField = "Template"
        Me.txtTemplate.Height = 0.1875!
        Me.txtTemplate.Left = 4.916667!
        Me.txtTemplate.Name = "txtTemplate"
        Me.txtTemplate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtTemplate.Text = "Template"
        Me.txtTemplate.Top = 0.0!
        Me.txtTemplate.Width = 1.333333!
        '
        'txtLastLoginDate
        '
        Me.txtLastLoginDate.DataField = "LastLoginDate"
        Me.txtLastLoginDate.Height = 0.1875!
        Me.txtLastLoginDate.Left = 6.3125!
        Me.txtLastLoginDate.Name = "txtLastLoginDate"
        Me.txtLastLoginDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtLastLoginDate.Text = "LastLoginDate"
        Me.txtLastLoginDate.Top = 0.0!
        Me.txtLastLoginDate.Width = 1.125!
        '
        'subProcessTemplates
        '
        Me.subProcessTemplates.CloseBorder = False
        Me.subProcessTemplates.Height = 0.1875!
        Me.subProcessTemplates.Left = 7.5!
        Me.subProcessTemplates.Name = "subProcessTemplates"
        Me.subProcessTemplates.Report = Nothing
        Me.subProcessTemplates.ReportName = "SubReport1"
        Me.subProcessTemplates.Top = 0.0!
        Me.subProcessTemplates.Width = 2.4375!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4375!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0.0625!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.125!
        Me.Line3.Width = 9.9375!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 3.625!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1875!
        Me.lblTELLERA.Width = 2.625!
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
        'ghWebUserID
        '
        Me.ghWebUserID.DataField = "WebUserID"
        Me.ghWebUserID.Height = 0.0!
        Me.ghWebUserID.Name = "ghWebUserID"
        '
        'gfWebUserID
        '
        Me.gfWebUserID.Height = 0.08333334!
        Me.gfWebUserID.Name = "gfWebUserID"
        '
        'rptWebUsers
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghWebUserID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfWebUserID)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font" & _
                    "-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLastLoginDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastLoginDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLastLoginDate As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtUserName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEmailAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatus As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTemplate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLastLoginDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subProcessTemplates As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents ghWebUserID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfWebUserID As DataDynamics.ActiveReports.GroupFooter
End Class
