<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptStatuses
  Inherits DataDynamics.ActiveReports.ActiveReport

  'UserControl overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'NOTE: The following procedure is required by ActiveReports Designer
  'It can be modified using the ActiveReports Designer 
  'Do not modify it using the code editor.
  Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
  Private WithEvents Detail As DataDynamics.ActiveReports.Detail
  Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptStatuses))
    Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
    Me.lblCompanyName = New DataDynamics.ActiveReports.Label
    Me.Label1 = New DataDynamics.ActiveReports.Label
    Me.Label2 = New DataDynamics.ActiveReports.Label
    Me.lblAllowWebEdit = New DataDynamics.ActiveReports.Label
    Me.lblDisplayOnWeb = New DataDynamics.ActiveReports.Label
    Me.lblStatusType = New DataDynamics.ActiveReports.Label
    Me.lblReconfimDate = New DataDynamics.ActiveReports.Label
    Me.lblCommitsInventory = New DataDynamics.ActiveReports.Label
    Me.lblAllowServiceEdit = New DataDynamics.ActiveReports.Label
    Me.lblAllowBookingCancel = New DataDynamics.ActiveReports.Label
    Me.Line1 = New DataDynamics.ActiveReports.Line
    Me.Detail = New DataDynamics.ActiveReports.Detail
    Me.txtDescription = New DataDynamics.ActiveReports.TextBox
    Me.txtAllowWebEdit = New DataDynamics.ActiveReports.TextBox
    Me.txtDisplayonWeb = New DataDynamics.ActiveReports.TextBox
    Me.txtStatusType = New DataDynamics.ActiveReports.TextBox
    Me.ReconfirmDate = New DataDynamics.ActiveReports.TextBox
    Me.txtCommitInventory = New DataDynamics.ActiveReports.TextBox
    Me.txtAllowServiceEdit = New DataDynamics.ActiveReports.TextBox
    Me.txtAllowBookingCancel = New DataDynamics.ActiveReports.TextBox
    Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
    Me.Line3 = New DataDynamics.ActiveReports.Line
    Me.lblTELLERA = New DataDynamics.ActiveReports.Label
    Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
    Me.lblPages = New DataDynamics.ActiveReports.Label
    Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
    Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
    CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblAllowWebEdit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblDisplayOnWeb, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblStatusType, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblReconfimDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblCommitsInventory, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblAllowServiceEdit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblAllowBookingCancel, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtAllowWebEdit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDisplayonWeb, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtStatusType, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ReconfirmDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtCommitInventory, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtAllowServiceEdit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtAllowBookingCancel, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'PageHeader
    '
    Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Label2, Me.lblAllowWebEdit, Me.lblDisplayOnWeb, Me.lblStatusType, Me.lblReconfimDate, Me.lblCommitsInventory, Me.lblAllowServiceEdit, Me.lblAllowBookingCancel, Me.Line1})
    Me.PageHeader.Height = 0.8326389!
    Me.PageHeader.Name = "PageHeader"
    '
    'lblCompanyName
    '
    Me.lblCompanyName.Height = 0.25!
    Me.lblCompanyName.HyperLink = Nothing
    Me.lblCompanyName.Left = 0.0625!
    Me.lblCompanyName.Name = "lblCompanyName"
    Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
    Me.lblCompanyName.Text = "Contoso Holdings Ltd."
    Me.lblCompanyName.Top = 0.0625!
    Me.lblCompanyName.Width = 4.75!
    '
    'Label1
    '
    Me.Label1.Height = 0.25!
    Me.Label1.HyperLink = Nothing
    Me.Label1.Left = 6.1875!
    Me.Label1.Name = "Label1"
    Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
    Me.Label1.Text = "Statuses"
    Me.Label1.Top = 0.0625!
    Me.Label1.Width = 1.25!
    '
    'Label2
    '
    Me.Label2.Height = 0.1875!
    Me.Label2.HyperLink = Nothing
    Me.Label2.Left = 0.0625!
    Me.Label2.Name = "Label2"
    Me.Label2.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
    Me.Label2.Text = "Status"
    Me.Label2.Top = 0.625!
    Me.Label2.Width = 1.4375!
    '
    'lblAllowWebEdit
    '
    Me.lblAllowWebEdit.Height = 0.3125!
    Me.lblAllowWebEdit.HyperLink = Nothing
    Me.lblAllowWebEdit.Left = 4.125!
    Me.lblAllowWebEdit.Name = "lblAllowWebEdit"
    Me.lblAllowWebEdit.Style = "font-size: 8pt; font-weight: bold; text-align: center; vertical-align: bottom; dd" & _
        "o-char-set: 0"
    Me.lblAllowWebEdit.Text = "Allow Booking Edit"
    Me.lblAllowWebEdit.Top = 0.5!
    Me.lblAllowWebEdit.Width = 0.8125!
    '
    'lblDisplayOnWeb
    '
    Me.lblDisplayOnWeb.Height = 0.4275!
    Me.lblDisplayOnWeb.HyperLink = Nothing
    Me.lblDisplayOnWeb.Left = 3.313!
    Me.lblDisplayOnWeb.Name = "lblDisplayOnWeb"
    Me.lblDisplayOnWeb.Style = "font-size: 8pt; font-weight: bold; text-align: center; ddo-char-set: 0"
    Me.lblDisplayOnWeb.Text = "Display to Everyday Users"
    Me.lblDisplayOnWeb.Top = 0.385!
    Me.lblDisplayOnWeb.Width = 0.75!
    '
    'lblStatusType
    '
    Me.lblStatusType.Height = 0.1875!
    Me.lblStatusType.HyperLink = Nothing
    Me.lblStatusType.Left = 1.5625!
    Me.lblStatusType.Name = "lblStatusType"
    Me.lblStatusType.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
    Me.lblStatusType.Text = "Status Type"
    Me.lblStatusType.Top = 0.625!
    Me.lblStatusType.Width = 0.75!
    '
    'lblReconfimDate
    '
    Me.lblReconfimDate.Height = 0.1875!
    Me.lblReconfimDate.HyperLink = Nothing
    Me.lblReconfimDate.Left = 2.375!
    Me.lblReconfimDate.Name = "lblReconfimDate"
    Me.lblReconfimDate.Style = "font-size: 8pt; font-weight: bold; text-align: center; ddo-char-set: 0"
    Me.lblReconfimDate.Text = "Reconfirm Date"
    Me.lblReconfimDate.Top = 0.625!
    Me.lblReconfimDate.Width = 0.875!
    '
    'lblCommitsInventory
    '
    Me.lblCommitsInventory.Height = 0.3125!
    Me.lblCommitsInventory.HyperLink = Nothing
    Me.lblCommitsInventory.Left = 6.75!
    Me.lblCommitsInventory.Name = "lblCommitsInventory"
    Me.lblCommitsInventory.Style = "font-size: 8pt; font-weight: bold; text-align: center; ddo-char-set: 0"
    Me.lblCommitsInventory.Text = "Commits Inventory"
    Me.lblCommitsInventory.Top = 0.5!
    Me.lblCommitsInventory.Width = 0.6875!
    '
    'lblAllowServiceEdit
    '
    Me.lblAllowServiceEdit.Height = 0.3125!
    Me.lblAllowServiceEdit.HyperLink = Nothing
    Me.lblAllowServiceEdit.Left = 5!
    Me.lblAllowServiceEdit.Name = "lblAllowServiceEdit"
    Me.lblAllowServiceEdit.Style = "font-size: 8pt; font-weight: bold; text-align: center; vertical-align: bottom; dd" & _
        "o-char-set: 0"
    Me.lblAllowServiceEdit.Text = "Allow Service Edit"
    Me.lblAllowServiceEdit.Top = 0.5!
    Me.lblAllowServiceEdit.Width = 0.8125!
    '
    'lblAllowBookingCancel
    '
    Me.lblAllowBookingCancel.Height = 0.3125!
    Me.lblAllowBookingCancel.HyperLink = Nothing
    Me.lblAllowBookingCancel.Left = 5.875!
    Me.lblAllowBookingCancel.Name = "lblAllowBookingCancel"
    Me.lblAllowBookingCancel.Style = "font-size: 8pt; font-weight: bold; text-align: center; vertical-align: bottom; dd" & _
        "o-char-set: 0"
    Me.lblAllowBookingCancel.Text = "Allow Booking Cancellation"
    Me.lblAllowBookingCancel.Top = 0.5!
    Me.lblAllowBookingCancel.Width = 0.8125!
    '
    'Line1
    '
    Me.Line1.Height = 0!
    Me.Line1.Left = 0.0625!
    Me.Line1.LineWeight = 1.0!
    Me.Line1.Name = "Line1"
    Me.Line1.Top = 0.8125!
    Me.Line1.Width = 7.375!
    Me.Line1.X1 = 0.0625!
    Me.Line1.X2 = 7.4375!
    Me.Line1.Y1 = 0.8125!
    Me.Line1.Y2 = 0.8125!
    '
    'Detail
    '
    Me.Detail.ColumnSpacing = 0!
    Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtAllowWebEdit, Me.txtDisplayonWeb, Me.txtStatusType, Me.ReconfirmDate, Me.txtCommitInventory, Me.txtAllowServiceEdit, Me.txtAllowBookingCancel})
    Me.Detail.Height = 0.1979167!
    Me.Detail.Name = "Detail"
    '
    'txtDescription
    '
    Me.txtDescription.DataField = "Description"
    Me.txtDescription.Height = 0.1875!
    Me.txtDescription.Left = 0.0625!
    Me.txtDescription.Name = "txtDescription"
    Me.txtDescription.Style = "font-size: 8pt; ddo-char-set: 0"
    Me.txtDescription.Text = "Description"
    Me.txtDescription.Top = 0!
    Me.txtDescription.Width = 1.4375!
    '
    'txtAllowWebEdit
    '
    Me.txtAllowWebEdit.DataField = "AllowWebEdit"
    Me.txtAllowWebEdit.Height = 0.1875!
    Me.txtAllowWebEdit.Left = 4.125!
    Me.txtAllowWebEdit.Name = "txtAllowWebEdit"
    Me.txtAllowWebEdit.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
    Me.txtAllowWebEdit.Text = "AllowWebEdit"
    Me.txtAllowWebEdit.Top = 0!
    Me.txtAllowWebEdit.Width = 0.8125!
    '
    'txtDisplayonWeb
    '
    Me.txtDisplayonWeb.DataField = "DisplayonWeb"
    Me.txtDisplayonWeb.Height = 0.1875!
    Me.txtDisplayonWeb.Left = 3.3125!
    Me.txtDisplayonWeb.Name = "txtDisplayonWeb"
    Me.txtDisplayonWeb.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
    Me.txtDisplayonWeb.Text = "DisplayonWeb"
    Me.txtDisplayonWeb.Top = 0!
    Me.txtDisplayonWeb.Width = 0.75!
    '
    'txtStatusType
    '
    Me.txtStatusType.DataField = "StatusType"
    Me.txtStatusType.Height = 0.1875!
    Me.txtStatusType.Left = 1.5625!
    Me.txtStatusType.Name = "txtStatusType"
    Me.txtStatusType.Style = "font-size: 8pt; ddo-char-set: 0"
    Me.txtStatusType.Text = "StatusType"
    Me.txtStatusType.Top = 0!
    Me.txtStatusType.Width = 0.75!
    '
    'ReconfirmDate
    '
    Me.ReconfirmDate.DataField = "ReconfirmDate"
    Me.ReconfirmDate.Height = 0.1875!
    Me.ReconfirmDate.Left = 2.375!
    Me.ReconfirmDate.Name = "ReconfirmDate"
    Me.ReconfirmDate.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
    Me.ReconfirmDate.Text = "ReconfirmDate"
    Me.ReconfirmDate.Top = 0!
    Me.ReconfirmDate.Width = 0.875!
    '
    'txtCommitInventory
    '
    Me.txtCommitInventory.DataField = "CommitInventory"
    Me.txtCommitInventory.Height = 0.1875!
    Me.txtCommitInventory.Left = 6.75!
    Me.txtCommitInventory.Name = "txtCommitInventory"
    Me.txtCommitInventory.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
    Me.txtCommitInventory.Text = "CommitInventory"
    Me.txtCommitInventory.Top = 0!
    Me.txtCommitInventory.Width = 0.6875!
    '
    'txtAllowServiceEdit
    '
    Me.txtAllowServiceEdit.DataField = "AllowServiceEdit"
    Me.txtAllowServiceEdit.Height = 0.1875!
    Me.txtAllowServiceEdit.Left = 5!
    Me.txtAllowServiceEdit.Name = "txtAllowServiceEdit"
    Me.txtAllowServiceEdit.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
    Me.txtAllowServiceEdit.Text = "AllowServiceEdit"
    Me.txtAllowServiceEdit.Top = 0!
    Me.txtAllowServiceEdit.Width = 0.8125!
    '
    'txtAllowBookingCancel
    '
    Me.txtAllowBookingCancel.DataField = "AllowBookingCancel"
    Me.txtAllowBookingCancel.Height = 0.1875!
    Me.txtAllowBookingCancel.Left = 5.875!
    Me.txtAllowBookingCancel.Name = "txtAllowBookingCancel"
    Me.txtAllowBookingCancel.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
    Me.txtAllowBookingCancel.Text = "AllowBookingCancel"
    Me.txtAllowBookingCancel.Top = 0!
    Me.txtAllowBookingCancel.Width = 0.8125!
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
    Me.Line3.Width = 7.375!
    Me.Line3.X1 = 0.0625!
    Me.Line3.X2 = 7.4375!
    Me.Line3.Y1 = 0.125!
    Me.Line3.Y2 = 0.125!
    '
    'lblTELLERA
    '
    Me.lblTELLERA.Height = 0.1875!
    Me.lblTELLERA.HyperLink = Nothing
    Me.lblTELLERA.Left = 2.4375!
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
    Me.lblPages.Left = 5.0625!
    Me.lblPages.Name = "lblPages"
    Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
    Me.lblPages.Text = "Page"
    Me.lblPages.Top = 0.1875!
    Me.lblPages.Width = 2.375!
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
    Me.txtPageNumber.Top = 0.1875!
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
    Me.txtNumberOfPages.Top = 0.1875!
    Me.txtNumberOfPages.Visible = False
    Me.txtNumberOfPages.Width = 0.1875!
    '
    'rptStatuses
    '
    Me.MasterReport = False
    Me.PageSettings.Margins.Bottom = 0.15!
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
    CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblAllowWebEdit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblDisplayOnWeb, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblStatusType, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblReconfimDate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblCommitsInventory, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblAllowServiceEdit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblAllowBookingCancel, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtAllowWebEdit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDisplayonWeb, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtStatusType, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ReconfirmDate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtCommitInventory, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtAllowServiceEdit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtAllowBookingCancel, System.ComponentModel.ISupportInitialize).EndInit()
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
  Friend WithEvents lblAllowWebEdit As DataDynamics.ActiveReports.Label
  Friend WithEvents lblDisplayOnWeb As DataDynamics.ActiveReports.Label
  Friend WithEvents lblStatusType As DataDynamics.ActiveReports.Label
  Friend WithEvents lblReconfimDate As DataDynamics.ActiveReports.Label
  Friend WithEvents lblCommitsInventory As DataDynamics.ActiveReports.Label
  Friend WithEvents lblAllowServiceEdit As DataDynamics.ActiveReports.Label
  Friend WithEvents lblAllowBookingCancel As DataDynamics.ActiveReports.Label
  Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
  Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtAllowWebEdit As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtDisplayonWeb As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtStatusType As DataDynamics.ActiveReports.TextBox
  Friend WithEvents ReconfirmDate As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtCommitInventory As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtAllowServiceEdit As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtAllowBookingCancel As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
  Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
  Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
  Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
End Class
