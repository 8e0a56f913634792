<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptResources
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'ActiveReport overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptResources))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblColumn = New DataDynamics.ActiveReports.Label
        Me.lblQty = New DataDynamics.ActiveReports.Label
        Me.lblInv = New DataDynamics.ActiveReports.Label
        Me.lblAccount = New DataDynamics.ActiveReports.Label
        Me.lblOverrideDescription = New DataDynamics.ActiveReports.Label
        Me.lblAvailableOnWeb = New DataDynamics.ActiveReports.Label
        Me.lblAvailableAtCheckout = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.lblAlert = New DataDynamics.ActiveReports.Label
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox
        Me.txtMaintainInventory = New DataDynamics.ActiveReports.TextBox
        Me.txtAccount = New DataDynamics.ActiveReports.TextBox
        Me.txtOverrideDesc = New DataDynamics.ActiveReports.TextBox
        Me.txtAvailableOnWeb = New DataDynamics.ActiveReports.TextBox
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox
        Me.txtExpressCheckout = New DataDynamics.ActiveReports.TextBox
        Me.txtAlert = New DataDynamics.ActiveReports.TextBox
        Me.lblNotes = New DataDynamics.ActiveReports.Label
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.CategoryGroupDescription = New DataDynamics.ActiveReports.TextBox
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblOverrideDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAvailableOnWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAvailableAtCheckout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAlert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaintainInventory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOverrideDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvailableOnWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExpressCheckout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAlert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryGroupDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblColumn, Me.lblQty, Me.lblInv, Me.lblAccount, Me.lblOverrideDescription, Me.lblAvailableOnWeb, Me.lblAvailableAtCheckout, Me.Line1})
        Me.PageHeader.Height = 0.8944445!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company"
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
        Me.lblReportTitle.Text = "Resources"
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
        Me.lblColumn.Text = "Description"
        Me.lblColumn.Top = 0.6875!
        Me.lblColumn.Width = 2.375!
        '
        'lblQty
        '
        Me.lblQty.Height = 0.188!
        Me.lblQty.HyperLink = Nothing
        Me.lblQty.Left = 2.5!
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblQty.Text = "Quantity"
        Me.lblQty.Top = 0.6875!
        Me.lblQty.Width = 0.625!
        '
        'lblInv
        '
        Me.lblInv.Height = 0.3129999!
        Me.lblInv.HyperLink = Nothing
        Me.lblInv.Left = 3.25!
        Me.lblInv.Name = "lblInv"
        Me.lblInv.Style = "font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.lblInv.Text = "Maintain Inventory"
        Me.lblInv.Top = 0.5625!
        Me.lblInv.Width = 0.6875!
        '
        'lblAccount
        '
        Me.lblAccount.Height = 0.1875!
        Me.lblAccount.HyperLink = Nothing
        Me.lblAccount.Left = 4.0!
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblAccount.Text = "Account"
        Me.lblAccount.Top = 0.6875!
        Me.lblAccount.Width = 2.6875!
        '
        'lblOverrideDescription
        '
        Me.lblOverrideDescription.Height = 0.3129999!
        Me.lblOverrideDescription.HyperLink = Nothing
        Me.lblOverrideDescription.Left = 6.75!
        Me.lblOverrideDescription.Name = "lblOverrideDescription"
        Me.lblOverrideDescription.Style = "font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.lblOverrideDescription.Text = "Override Description"
        Me.lblOverrideDescription.Top = 0.5625!
        Me.lblOverrideDescription.Width = 0.875!
        '
        'lblAvailableOnWeb
        '
        Me.lblAvailableOnWeb.Height = 0.3129999!
        Me.lblAvailableOnWeb.HyperLink = Nothing
        Me.lblAvailableOnWeb.Left = 7.6875!
        Me.lblAvailableOnWeb.Name = "lblAvailableOnWeb"
        Me.lblAvailableOnWeb.Style = "font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.lblAvailableOnWeb.Text = "Available to Everyday Users"
        Me.lblAvailableOnWeb.Top = 0.5625!
        Me.lblAvailableOnWeb.Width = 1.134501!
        '
        'lblAvailableAtCheckout
        '
        Me.lblAvailableAtCheckout.Height = 0.3129999!
        Me.lblAvailableAtCheckout.HyperLink = Nothing
        Me.lblAvailableAtCheckout.Left = 8.885!
        Me.lblAvailableAtCheckout.Name = "lblAvailableAtCheckout"
        Me.lblAvailableAtCheckout.Style = "font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.lblAvailableAtCheckout.Text = "Available At Checkout"
        Me.lblAvailableAtCheckout.Top = 0.581!
        Me.lblAvailableAtCheckout.Width = 0.8960009!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0.0625!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.875!
        Me.Line1.Width = 9.875!
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 9.9375!
        Me.Line1.Y1 = 0.875!
        Me.Line1.Y2 = 0.875!
        '
        'lblAlert
        '
        Me.lblAlert.Height = 0.1875!
        Me.lblAlert.HyperLink = Nothing
        Me.lblAlert.Left = 1.6875!
        Me.lblAlert.Name = "lblAlert"
        Me.lblAlert.Style = "font-weight: normal; text-align: right; ddo-char-set: 0"
        Me.lblAlert.Text = "Alert:"
        Me.lblAlert.Top = 0.1875!
        Me.lblAlert.Width = 0.75!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtQuantity, Me.txtMaintainInventory, Me.txtAccount, Me.txtOverrideDesc, Me.txtAvailableOnWeb, Me.txtNotes, Me.txtExpressCheckout, Me.txtAlert, Me.lblAlert, Me.lblNotes})
        Me.Detail.Height = 0.625!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "ResourceDescription"
        Me.txtDescription.Height = 0.1875!
        Me.txtDescription.Left = 0.0625!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Style = "ddo-char-set: 0"
        Me.txtDescription.Text = "ResourceDescription"
        Me.txtDescription.Top = 0.0!
        Me.txtDescription.Width = 2.375!
        '
        'txtQuantity
        '
        Me.txtQuantity.DataField = "QuantityAvailable"
        Me.txtQuantity.Height = 0.188!
        Me.txtQuantity.Left = 2.5!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Style = "text-align: right; ddo-char-set: 0"
        Me.txtQuantity.Text = "Quantity"
        Me.txtQuantity.Top = 0.0!
        Me.txtQuantity.Width = 0.625!
        '
        'txtMaintainInventory
        '
        Me.txtMaintainInventory.DataField = "MaintainInventory"
        Me.txtMaintainInventory.Height = 0.188!
        Me.txtMaintainInventory.Left = 3.25!
        Me.txtMaintainInventory.Name = "txtMaintainInventory"
        Me.txtMaintainInventory.Style = "text-align: center; ddo-char-set: 0"
        Me.txtMaintainInventory.Text = "Inv"
        Me.txtMaintainInventory.Top = 0.0!
        Me.txtMaintainInventory.Width = 0.6875!
        '
        'txtAccount
        '
        Me.txtAccount.DataField = "Account"
        Me.txtAccount.Height = 0.188!
        Me.txtAccount.Left = 4.010417!
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Style = "ddo-char-set: 0"
        Me.txtAccount.Text = "Account"
        Me.txtAccount.Top = 0.0!
        Me.txtAccount.Width = 2.6875!
        '
        'txtOverrideDesc
        '
        Me.txtOverrideDesc.DataField = "OverrideDesc"
        Me.txtOverrideDesc.Height = 0.188!
        Me.txtOverrideDesc.Left = 6.75!
        Me.txtOverrideDesc.Name = "txtOverrideDesc"
        Me.txtOverrideDesc.Style = "text-align: center; ddo-char-set: 0"
        Me.txtOverrideDesc.Text = "OverrideDesc"
        Me.txtOverrideDesc.Top = 0.0!
        Me.txtOverrideDesc.Width = 0.875!
        '
        'txtAvailableOnWeb
        '
        Me.txtAvailableOnWeb.DataField = "AvailableOnWeb"
        Me.txtAvailableOnWeb.Height = 0.188!
        Me.txtAvailableOnWeb.Left = 7.687!
        Me.txtAvailableOnWeb.Name = "txtAvailableOnWeb"
        Me.txtAvailableOnWeb.Style = "text-align: center; ddo-char-set: 0"
        Me.txtAvailableOnWeb.Text = "AvailableOnWeb"
        Me.txtAvailableOnWeb.Top = 0.0!
        Me.txtAvailableOnWeb.Width = 0.8125!
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.1875!
        Me.txtNotes.Left = 2.5!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-style: italic; ddo-char-set: 0"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.375!
        Me.txtNotes.Width = 7.4375!
        '
        'txtExpressCheckout
        '
        Me.txtExpressCheckout.DataField = "ExpressCheckout"
        Me.txtExpressCheckout.Height = 0.188!
        Me.txtExpressCheckout.Left = 8.885!
        Me.txtExpressCheckout.Name = "txtExpressCheckout"
        Me.txtExpressCheckout.Style = "text-align: center; ddo-char-set: 0"
        Me.txtExpressCheckout.Text = "ExpressCheckout"
        Me.txtExpressCheckout.Top = 0.0!
        Me.txtExpressCheckout.Width = 0.875!
        '
        'txtAlert
        '
        Me.txtAlert.CanShrink = True
        Me.txtAlert.DataField = "Alert"
        Me.txtAlert.Height = 0.1875!
        Me.txtAlert.Left = 2.5!
        Me.txtAlert.Name = "txtAlert"
        Me.txtAlert.Style = "font-style: normal; ddo-char-set: 0"
        Me.txtAlert.Text = "Alert"
        Me.txtAlert.Top = 0.1875!
        Me.txtAlert.Width = 7.4375!
        '
        'lblNotes
        '
        Me.lblNotes.Height = 0.1875!
        Me.lblNotes.HyperLink = Nothing
        Me.lblNotes.Left = 1.6875!
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Style = "font-weight: normal; text-align: right; ddo-char-set: 0"
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.Top = 0.375!
        Me.lblNotes.Width = 0.75!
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
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.CategoryGroupDescription})
        Me.GroupHeader1.DataField = "CategoryGroupDescription"
        Me.GroupHeader1.Height = 0.3534722!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'CategoryGroupDescription
        '
        Me.CategoryGroupDescription.DataField = "CategoryGroupDescription"
        Me.CategoryGroupDescription.Height = 0.25!
        Me.CategoryGroupDescription.Left = 0.0625!
        Me.CategoryGroupDescription.Name = "CategoryGroupDescription"
        Me.CategoryGroupDescription.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 0"
        Me.CategoryGroupDescription.Text = "CategoryGroupDescription"
        Me.CategoryGroupDescription.Top = 0.0!
        Me.CategoryGroupDescription.Width = 3.3125!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.1145833!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rptResources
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
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font" & _
                    "-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblColumn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOverrideDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAvailableOnWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAvailableAtCheckout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAlert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaintainInventory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOverrideDesc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvailableOnWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExpressCheckout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAlert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryGroupDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblColumn As DataDynamics.ActiveReports.Label
    Friend WithEvents lblQty As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInv As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAccount As DataDynamics.ActiveReports.Label
    Friend WithEvents lblOverrideDescription As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAvailableOnWeb As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAvailableAtCheckout As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMaintainInventory As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOverrideDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAvailableOnWeb As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtExpressCheckout As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CategoryGroupDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAlert As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAlert As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblNotes As DataDynamics.ActiveReports.Label
End Class
