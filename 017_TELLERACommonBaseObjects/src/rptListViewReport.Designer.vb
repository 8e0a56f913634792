<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptListViewReport
  Inherits DataDynamics.ActiveReports.ActiveReport

  'ActiveReports Designer generated code

#Region "ActiveReports Designer generated code"

  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso Not (components Is Nothing) Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
  Private WithEvents Detail As DataDynamics.ActiveReports.Detail
  Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
  Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
  Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
  Friend WithEvents linHeader As DataDynamics.ActiveReports.Line
  Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
  Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
  Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
  Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptListViewReport))
    Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
    Me.lblCompanyName = New DataDynamics.ActiveReports.Label
    Me.lblTitle = New DataDynamics.ActiveReports.Label
    Me.linHeader = New DataDynamics.ActiveReports.Line
    Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
    Me.Detail = New DataDynamics.ActiveReports.Detail
    Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
    Me.Line3 = New DataDynamics.ActiveReports.Line
    Me.lblTELLERA = New DataDynamics.ActiveReports.Label
    Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
    Me.lblPages = New DataDynamics.ActiveReports.Label
    Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
    Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
    CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'PageHeader
    '
    Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblTitle, Me.linHeader, Me.txtReportComment})
    Me.PageHeader.Height = 0.8541667!
    Me.PageHeader.Name = "PageHeader"
    '
    'lblCompanyName
    '
    Me.lblCompanyName.Height = 0.25!
    Me.lblCompanyName.HyperLink = Nothing
    Me.lblCompanyName.Left = 0!
    Me.lblCompanyName.Name = "lblCompanyName"
    Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
    Me.lblCompanyName.Text = "Sample Company Ltd."
    Me.lblCompanyName.Top = 0.0505!
    Me.lblCompanyName.Width = 3.9375!
    '
    'lblTitle
    '
    Me.lblTitle.Height = 0.25!
    Me.lblTitle.HyperLink = Nothing
    Me.lblTitle.Left = 4.125!
    Me.lblTitle.Name = "lblTitle"
    Me.lblTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
    Me.lblTitle.Text = "Title"
    Me.lblTitle.Top = 0.05!
    Me.lblTitle.Width = 5.875!
    '
    'linHeader
    '
    Me.linHeader.Height = 0!
    Me.linHeader.Left = 0!
    Me.linHeader.LineWeight = 1.0!
    Me.linHeader.Name = "linHeader"
    Me.linHeader.Top = 0.8125!
    Me.linHeader.Width = 10.0!
    Me.linHeader.X1 = 0!
    Me.linHeader.X2 = 10.0!
    Me.linHeader.Y1 = 0.8125!
    Me.linHeader.Y2 = 0.8125!
    '
    'txtReportComment
    '
    Me.txtReportComment.Height = 0.2!
    Me.txtReportComment.Left = 1.9375!
    Me.txtReportComment.Name = "txtReportComment"
    Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
    Me.txtReportComment.Text = "ReportComment"
    Me.txtReportComment.Top = 0.375!
    Me.txtReportComment.Width = 6.5!
    '
    'Detail
    '
    Me.Detail.CanShrink = True
    Me.Detail.ColumnSpacing = 0!
    Me.Detail.Height = 0.1875!
    Me.Detail.Name = "Detail"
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
    Me.Line3.Left = 0!
    Me.Line3.LineWeight = 1.0!
    Me.Line3.Name = "Line3"
    Me.Line3.Top = 0.0625!
    Me.Line3.Width = 10.0!
    Me.Line3.X1 = 0!
    Me.Line3.X2 = 10.0!
    Me.Line3.Y1 = 0.0625!
    Me.Line3.Y2 = 0.0625!
    '
    'lblTELLERA
    '
    Me.lblTELLERA.Height = 0.1875!
    Me.lblTELLERA.HyperLink = Nothing
    Me.lblTELLERA.Left = 4.0!
    Me.lblTELLERA.Name = "lblTELLERA"
    Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
    Me.lblTELLERA.Text = "TELLERA Enterprise"
    Me.lblTELLERA.Top = 0.125!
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
    Me.lblReportFooterDate.Top = 0.1324444!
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
    Me.lblPages.Top = 0.125!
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
    Me.txtPageNumber.Top = 0.125!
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
    Me.txtNumberOfPages.Top = 0.125!
    Me.txtNumberOfPages.Visible = False
    Me.txtNumberOfPages.Width = 0.1875!
    '
    'rptListViewReport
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
    Me.Sections.Add(Me.Detail)
    Me.Sections.Add(Me.PageFooter)
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; fo" & _
            "nt-size: 16pt; font-size-adjust: inherit; font-stretch: inherit", "Heading1", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bol" & _
            "d; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit", "Heading2", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; fo" & _
            "nt-size: 13pt; font-size-adjust: inherit; font-stretch: inherit", "Heading3", "Normal"))
    CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
#End Region

End Class
