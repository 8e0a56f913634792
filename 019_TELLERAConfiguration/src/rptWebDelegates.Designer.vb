<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptWebDelegates
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptWebDelegates))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Line4 = New DataDynamics.ActiveReports.Line()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtStatus = New DataDynamics.ActiveReports.TextBox()
        Me.txtEmailAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtUserName = New DataDynamics.ActiveReports.TextBox()
        Me.txtDelegateStatus = New DataDynamics.ActiveReports.TextBox()
        Me.txtDelegateUserName = New DataDynamics.ActiveReports.TextBox()
        Me.txtDelegateEmailAddress = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDelegateStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDelegateUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDelegateEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Line4, Me.lblCompanyName, Me.Label1})
        Me.PageHeader.Height = 0.7423611!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 3.802001!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: left"
        Me.Label2.Text = "Everyday User"
        Me.Label2.Top = 0.537!
        Me.Label2.Width = 1.188!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 5.062!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: left"
        Me.Label3.Text = "Email"
        Me.Label3.Top = 0.537!
        Me.Label3.Width = 1.49!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 6.625!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold; text-align: left"
        Me.Label4.Text = "Status"
        Me.Label4.Top = 0.537!
        Me.Label4.Width = 0.7819999!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.04200006!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: left"
        Me.Label5.Text = "Delegate"
        Me.Label5.Top = 0.537!
        Me.Label5.Width = 1.188!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 1.281!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: left"
        Me.Label6.Text = "Delegate Email"
        Me.Label6.Top = 0.537!
        Me.Label6.Width = 1.49!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.823!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: left"
        Me.Label7.Text = "Delegate Status"
        Me.Label7.Top = 0.537!
        Me.Label7.Width = 0.918!
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 0.006944444!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.725!
        Me.Line4.Width = 7.5!
        Me.Line4.X1 = 0.006944444!
        Me.Line4.X2 = 7.506945!
        Me.Line4.Y1 = 0.725!
        Me.Line4.Y2 = 0.725!
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Northwind Holdings LLC"
        Me.lblCompanyName.Top = 0.0005000011!
        Me.lblCompanyName.Width = 3.9375!
        '
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Delegates"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 3.375!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtStatus, Me.txtEmailAddress, Me.txtUserName, Me.txtDelegateStatus, Me.txtDelegateUserName, Me.txtDelegateEmailAddress})
        Me.Detail.Height = 0.2083334!
        Me.Detail.Name = "Detail"
        '
        'txtStatus
        '
        Me.txtStatus.DataField = "Status"
        Me.txtStatus.Height = 0.1875!
        Me.txtStatus.Left = 6.625!
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtStatus.Text = "Status"
        Me.txtStatus.Top = 0.0!
        Me.txtStatus.Width = 0.7819999!
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.DataField = "EmailAddress"
        Me.txtEmailAddress.Height = 0.1875!
        Me.txtEmailAddress.Left = 5.062!
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtEmailAddress.Text = "EmailAddress"
        Me.txtEmailAddress.Top = 0.0!
        Me.txtEmailAddress.Width = 1.49!
        '
        'txtUserName
        '
        Me.txtUserName.DataField = "UserName"
        Me.txtUserName.Height = 0.1875!
        Me.txtUserName.Left = 3.802!
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtUserName.Text = "UserName"
        Me.txtUserName.Top = 0.0!
        Me.txtUserName.Width = 1.188!
        '
        'txtDelegateStatus
        '
        Me.txtDelegateStatus.DataField = "DelegateStatus"
        Me.txtDelegateStatus.Height = 0.188!
        Me.txtDelegateStatus.Left = 2.823!
        Me.txtDelegateStatus.Name = "txtDelegateStatus"
        Me.txtDelegateStatus.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtDelegateStatus.Text = "DelegateStatus"
        Me.txtDelegateStatus.Top = 0.0!
        Me.txtDelegateStatus.Width = 0.918!
        '
        'txtDelegateUserName
        '
        Me.txtDelegateUserName.DataField = "DelegateUserName"
        Me.txtDelegateUserName.Height = 0.1875!
        Me.txtDelegateUserName.Left = 0.042!
        Me.txtDelegateUserName.Name = "txtDelegateUserName"
        Me.txtDelegateUserName.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtDelegateUserName.Text = "DelegateUserName"
        Me.txtDelegateUserName.Top = 0.0!
        Me.txtDelegateUserName.Width = 1.188!
        '
        'txtDelegateEmailAddress
        '
        Me.txtDelegateEmailAddress.DataField = "DelegateEmailAddress"
        Me.txtDelegateEmailAddress.Height = 0.1875!
        Me.txtDelegateEmailAddress.Left = 1.281!
        Me.txtDelegateEmailAddress.Name = "txtDelegateEmailAddress"
        Me.txtDelegateEmailAddress.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtDelegateEmailAddress.Text = "DelegateEmailAddress"
        Me.txtDelegateEmailAddress.Top = 0.0!
        Me.txtDelegateEmailAddress.Width = 1.49!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3650834!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.05249995!
        Me.Line3.Width = 7.5!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 7.5!
        Me.Line3.Y1 = 0.05249995!
        Me.Line3.Y2 = 0.05249995!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 2.4375!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.115!
        Me.lblTELLERA.Width = 2.625!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 9.312657E-10!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1155!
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
        Me.lblPages.Top = 0.115!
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
        Me.txtPageNumber.Top = 0.115!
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
        Me.txtNumberOfPages.Top = 0.115!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'rptWebDelegates
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: nor" &
            "mal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital" &
            "ic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDelegateStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDelegateUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDelegateEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Private WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Private WithEvents lblPages As DataDynamics.ActiveReports.Label
    Private WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtStatus As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtEmailAddress As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtUserName As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDelegateStatus As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDelegateUserName As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDelegateEmailAddress As DataDynamics.ActiveReports.TextBox
End Class
