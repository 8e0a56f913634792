Partial Public Class rptCampusList
    Inherits DataDynamics.ActiveReports.ActiveReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportName = New DataDynamics.ActiveReports.Label()
        Me.lblSubTitle = New DataDynamics.ActiveReports.Label()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.1875!
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-weight: bold; font-size: 12pt; text-align: center; "
        Me.lblCompanyName.Text = "Company Name"
        Me.lblCompanyName.Top = 0.0!
        Me.lblCompanyName.Width = 10.0!
        '
        'lblReportName
        '
        Me.lblReportName.Height = 0.1875!
        Me.lblReportName.Left = 0.0!
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.Style = "font-weight: bold; font-size: 11pt; text-align: center; "
        Me.lblReportName.Text = "Report"
        Me.lblReportName.Top = 0.25!
        Me.lblReportName.Width = 10.0!
        '
        'lblSubTitle
        '
        Me.lblSubTitle.Height = 0.1875!
        Me.lblSubTitle.Left = 0.0!
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.Style = "font-size: 10pt; text-align: center; "
        Me.lblSubTitle.Text = ""
        Me.lblSubTitle.Top = 0.5!
        Me.lblSubTitle.Width = 10.0!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.1875!
        Me.txtReportComment.Left = 0.0!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "font-size: 8pt; "
        Me.txtReportComment.Text = ""
        Me.txtReportComment.Top = 0.75!
        Me.txtReportComment.Width = 10.0!
        '
        'Line1
        '
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 10.0!
        Me.Line1.Y1 = 1.1875!
        Me.Line1.Y2 = 1.1875!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportName, Me.lblSubTitle, Me.txtReportComment, Me.Line1})
        Me.PageHeader.Height = 1.25!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
        '
        'Line3
        '
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.Left = 0.0!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; "
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1875!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.Left = 3.8125!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: center; "
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1875!
        Me.lblPages.Width = 2.375!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.Left = 7.375!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: right; "
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1875!
        Me.lblTELLERA.Width = 2.625!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 6.25!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.1875!
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 6.5!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.1875!
        Me.txtNumberOfPages.Width = 0.25!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblReportFooterDate, Me.lblPages, Me.lblTELLERA, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4375!
        Me.PageFooter.Name = "PageFooter"
        '
        'rptCampusList
        '
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
    End Sub

    Friend WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Friend WithEvents Detail As DataDynamics.ActiveReports.Detail
    Friend WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSubTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
End Class
