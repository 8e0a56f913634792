#Region "Namespaces"


#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptWebMenus
    Inherits DataDynamics.ActiveReports.ActiveReport
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    'Detail
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptWebMenus))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.lblColumn = New DataDynamics.ActiveReports.Label()
        Me.lblSchedule = New DataDynamics.ActiveReports.Label()
        Me.lblPrice = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtSequence = New DataDynamics.ActiveReports.TextBox()
        Me.txtMenuText = New DataDynamics.ActiveReports.TextBox()
        Me.txtSystemText = New DataDynamics.ActiveReports.TextBox()
        Me.txtLink = New DataDynamics.ActiveReports.TextBox()
        Me.txtParentMenu = New DataDynamics.ActiveReports.TextBox()
        Me.txtNewWindow = New DataDynamics.ActiveReports.TextBox()
        Me.txtAuthenticatedOnly = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSequence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMenuText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSystemText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtParentMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAuthenticatedOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblColumn, Me.lblSchedule, Me.lblPrice, Me.Label5, Me.Label8, Me.Label9, Me.Label11, Me.Line1})
        Me.PageHeader.Height = 0.8854167!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Example Company Ltd."
        Me.lblCompanyName.Top = 0.0625!
        Me.lblCompanyName.Width = 4.75!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 6.5!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Web App Menus"
        Me.lblReportTitle.Top = 0.0625!
        Me.lblReportTitle.Width = 3.4375!
        '
        'lblColumn
        '
        Me.lblColumn.Height = 0.1875!
        Me.lblColumn.HyperLink = Nothing
        Me.lblColumn.Left = 0.0625!
        Me.lblColumn.Name = "lblColumn"
        Me.lblColumn.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblColumn.Text = "Menu Text"
        Me.lblColumn.Top = 0.625!
        Me.lblColumn.Width = 1.9375!
        '
        'lblSchedule
        '
        Me.lblSchedule.Height = 0.188!
        Me.lblSchedule.HyperLink = Nothing
        Me.lblSchedule.Left = 2.0625!
        Me.lblSchedule.Name = "lblSchedule"
        Me.lblSchedule.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblSchedule.Text = "System Text"
        Me.lblSchedule.Top = 0.625!
        Me.lblSchedule.Width = 1.4375!
        '
        'lblPrice
        '
        Me.lblPrice.Height = 0.1875!
        Me.lblPrice.HyperLink = Nothing
        Me.lblPrice.Left = 4.125!
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblPrice.Text = "Link"
        Me.lblPrice.Top = 0.625!
        Me.lblPrice.Width = 2.0625!
        '
        'Label5
        '
        Me.Label5.Height = 0.188!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 6.25!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; ddo-char-set: 0"
        Me.Label5.Text = "Parent Menu"
        Me.Label5.Top = 0.625!
        Me.Label5.Width = 1.5625!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 3.5625!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-weight: bold; ddo-char-set: 0"
        Me.Label8.Text = "Seq."
        Me.Label8.Top = 0.625!
        Me.Label8.Width = 0.5!
        '
        'Label9
        '
        Me.Label9.Height = 0.188!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 7.875!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label9.Text = "New Window"
        Me.Label9.Top = 0.625!
        Me.Label9.Width = 0.875!
        '
        'Label11
        '
        Me.Label11.Height = 0.188!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 8.8125!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label11.Text = "Auth. Users Only"
        Me.Label11.Top = 0.625!
        Me.Label11.Width = 1.125!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0625!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.8125!
        Me.Line1.Width = 9.875!
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 9.9375!
        Me.Line1.Y1 = 0.8125!
        Me.Line1.Y2 = 0.8125!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSequence, Me.txtMenuText, Me.txtSystemText, Me.txtLink, Me.txtParentMenu, Me.txtNewWindow, Me.txtAuthenticatedOnly})
        Me.Detail.Height = 0.2388889!
        Me.Detail.Name = "Detail"
        '
        'txtSequence
        '
        Me.txtSequence.DataField = "Sequence"
        Me.txtSequence.Height = 0.188!
        Me.txtSequence.Left = 3.5625!
        Me.txtSequence.Name = "txtSequence"
        Me.txtSequence.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtSequence.Text = "Sequence"
        Me.txtSequence.Top = 0.0!
        Me.txtSequence.Width = 0.5!
        '
        'txtMenuText
        '
        Me.txtMenuText.DataField = "MenuText"
        Me.txtMenuText.Height = 0.1875!
        Me.txtMenuText.Left = 0.0625!
        Me.txtMenuText.Name = "txtMenuText"
        Me.txtMenuText.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtMenuText.Text = "MenuText"
        Me.txtMenuText.Top = 0.0!
        Me.txtMenuText.Width = 1.9375!
        '
        'txtSystemText
        '
        Me.txtSystemText.DataField = "SystemText"
        Me.txtSystemText.Height = 0.188!
        Me.txtSystemText.Left = 2.0625!
        Me.txtSystemText.Name = "txtSystemText"
        Me.txtSystemText.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtSystemText.Text = "SystemText"
        Me.txtSystemText.Top = 0.0!
        Me.txtSystemText.Width = 1.4375!
        '
        'txtLink
        '
        Me.txtLink.DataField = "Link"
        Me.txtLink.Height = 0.188!
        Me.txtLink.Left = 4.125!
        Me.txtLink.Name = "txtLink"
        Me.txtLink.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtLink.Text = "Link"
        Me.txtLink.Top = 0.0!
        Me.txtLink.Width = 2.0625!
        '
        'txtParentMenu
        '
        Me.txtParentMenu.DataField = "ParentMenu"
        Me.txtParentMenu.Height = 0.188!
        Me.txtParentMenu.Left = 6.25!
        Me.txtParentMenu.Name = "txtParentMenu"
        Me.txtParentMenu.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtParentMenu.Text = "ParentMenu"
        Me.txtParentMenu.Top = 0.0!
        Me.txtParentMenu.Width = 1.5625!
        '
        'txtNewWindow
        '
        Me.txtNewWindow.DataField = "NewWindow"
        Me.txtNewWindow.Height = 0.188!
        Me.txtNewWindow.Left = 7.875!
        Me.txtNewWindow.Name = "txtNewWindow"
        Me.txtNewWindow.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtNewWindow.Text = "NewWindow"
        Me.txtNewWindow.Top = 0.0!
        Me.txtNewWindow.Width = 0.875!
        '
        'txtAuthenticatedOnly
        '
        Me.txtAuthenticatedOnly.DataField = "AuthenticatedOnly"
        Me.txtAuthenticatedOnly.Height = 0.188!
        Me.txtAuthenticatedOnly.Left = 8.8125!
        Me.txtAuthenticatedOnly.Name = "txtAuthenticatedOnly"
        Me.txtAuthenticatedOnly.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtAuthenticatedOnly.Text = "AuthenticatedOnly"
        Me.txtAuthenticatedOnly.Top = 0.0!
        Me.txtAuthenticatedOnly.Width = 1.125!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4375!
        Me.PageFooter.Name = "PageFooter"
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
        'rptWebMenus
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
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblColumn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSequence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMenuText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSystemText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtParentMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewWindow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAuthenticatedOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblColumn As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSchedule As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrice As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtSequence As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMenuText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSystemText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLink As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtParentMenu As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNewWindow As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAuthenticatedOnly As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
End Class
