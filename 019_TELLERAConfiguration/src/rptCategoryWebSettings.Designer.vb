<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptCategoryWebSettings
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso MyBase.Components IsNot Nothing Then
            MyBase.Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptCategoryWebSettings))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblColumn = New DataDynamics.ActiveReports.Label
        Me.lblDisplayOnWeb = New DataDynamics.ActiveReports.Label
        Me.lblExpandGroupings = New DataDynamics.ActiveReports.Label
        Me.lblQuickModeDefaultQuantity = New DataDynamics.ActiveReports.Label
        Me.Label = New DataDynamics.ActiveReports.Label
        Me.lblAvailableAtCheckout = New DataDynamics.ActiveReports.Label
        Me.lblAllowServiceOnlyRequest = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtDisplayOnWeb = New DataDynamics.ActiveReports.TextBox
        Me.txtExpandGroupings = New DataDynamics.ActiveReports.TextBox
        Me.txtQuickModeDefaultQuantity = New DataDynamics.ActiveReports.TextBox
        Me.txtUseCutOff = New DataDynamics.ActiveReports.TextBox
        Me.txtCutOffTime = New DataDynamics.ActiveReports.TextBox
        Me.txtCutoffDays = New DataDynamics.ActiveReports.TextBox
        Me.txtCutoffHours = New DataDynamics.ActiveReports.TextBox
        Me.txtAllowServiceOnlyRequest = New DataDynamics.ActiveReports.TextBox
        Me.txtAvailableAtCheckout = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDisplayOnWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblExpandGroupings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblQuickModeDefaultQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAvailableAtCheckout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAllowServiceOnlyRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisplayOnWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExpandGroupings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuickModeDefaultQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUseCutOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCutOffTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCutoffDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCutoffHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAllowServiceOnlyRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvailableAtCheckout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblColumn, Me.lblDisplayOnWeb, Me.lblExpandGroupings, Me.lblQuickModeDefaultQuantity, Me.Label, Me.lblAvailableAtCheckout, Me.lblAllowServiceOnlyRequest, Me.Label3, Me.Label4, Me.Label5, Me.Line1})
        Me.PageHeader.Height = 0.8319445!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Fabrikam Group"
        Me.lblCompanyName.Top = 0.0625!
        Me.lblCompanyName.Width = 4.75!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 6.125!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Everyday User Application Settings for Category"
        Me.lblReportTitle.Top = 0.0625!
        Me.lblReportTitle.Width = 3.8125!
        '
        'lblColumn
        '
        Me.lblColumn.Height = 0.1875!
        Me.lblColumn.HyperLink = Nothing
        Me.lblColumn.Left = 0.0625!
        Me.lblColumn.Name = "lblColumn"
        Me.lblColumn.Style = "font-size: 8pt; font-weight: bold"
        Me.lblColumn.Text = "Category"
        Me.lblColumn.Top = 0.625!
        Me.lblColumn.Width = 2.5!
        '
        'lblDisplayOnWeb
        '
        Me.lblDisplayOnWeb.Height = 0.4065!
        Me.lblDisplayOnWeb.HyperLink = Nothing
        Me.lblDisplayOnWeb.Left = 2.625!
        Me.lblDisplayOnWeb.Name = "lblDisplayOnWeb"
        Me.lblDisplayOnWeb.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.lblDisplayOnWeb.Text = "Display to Everyday Users"
        Me.lblDisplayOnWeb.Top = 0.406!
        Me.lblDisplayOnWeb.Width = 0.5625!
        '
        'lblExpandGroupings
        '
        Me.lblExpandGroupings.Height = 0.3125!
        Me.lblExpandGroupings.HyperLink = Nothing
        Me.lblExpandGroupings.Left = 3.25!
        Me.lblExpandGroupings.Name = "lblExpandGroupings"
        Me.lblExpandGroupings.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.lblExpandGroupings.Text = "Expand Groupings"
        Me.lblExpandGroupings.Top = 0.5!
        Me.lblExpandGroupings.Width = 0.625!
        '
        'lblQuickModeDefaultQuantity
        '
        Me.lblQuickModeDefaultQuantity.Height = 0.1875!
        Me.lblQuickModeDefaultQuantity.HyperLink = Nothing
        Me.lblQuickModeDefaultQuantity.Left = 7.0!
        Me.lblQuickModeDefaultQuantity.Name = "lblQuickModeDefaultQuantity"
        Me.lblQuickModeDefaultQuantity.Style = "font-size: 8pt; font-weight: bold"
        Me.lblQuickModeDefaultQuantity.Text = "Default Qty."
        Me.lblQuickModeDefaultQuantity.Top = 0.625!
        Me.lblQuickModeDefaultQuantity.Width = 0.6875!
        '
        'Label
        '
        Me.Label.Height = 0.3125!
        Me.Label.HyperLink = Nothing
        Me.Label.Left = 3.9375!
        Me.Label.Name = "Label"
        Me.Label.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.Label.Text = "Use Cutoff"
        Me.Label.Top = 0.5!
        Me.Label.Width = 0.5!
        '
        'lblAvailableAtCheckout
        '
        Me.lblAvailableAtCheckout.Height = 0.3125!
        Me.lblAvailableAtCheckout.HyperLink = Nothing
        Me.lblAvailableAtCheckout.Left = 8.625!
        Me.lblAvailableAtCheckout.Name = "lblAvailableAtCheckout"
        Me.lblAvailableAtCheckout.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.lblAvailableAtCheckout.Text = "Avail. At Checkout"
        Me.lblAvailableAtCheckout.Top = 0.5!
        Me.lblAvailableAtCheckout.Width = 0.5625!
        '
        'lblAllowServiceOnlyRequest
        '
        Me.lblAllowServiceOnlyRequest.Height = 0.3125!
        Me.lblAllowServiceOnlyRequest.HyperLink = Nothing
        Me.lblAllowServiceOnlyRequest.Left = 7.75!
        Me.lblAllowServiceOnlyRequest.Name = "lblAllowServiceOnlyRequest"
        Me.lblAllowServiceOnlyRequest.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.lblAllowServiceOnlyRequest.Text = "Allow Service Only Request"
        Me.lblAllowServiceOnlyRequest.Top = 0.5!
        Me.lblAllowServiceOnlyRequest.Width = 0.8125!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 4.5!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "Cutoff Time"
        Me.Label3.Top = 0.625!
        Me.Label3.Width = 0.875!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 5.4375!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label4.Text = "No. of Days"
        Me.Label4.Top = 0.625!
        Me.Label4.Width = 0.6875!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 6.1875!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "Cutoff Hours"
        Me.Label5.Top = 0.625!
        Me.Label5.Width = 0.75!
        '
        'Line1
        '
        Me.Line1.Height = 0!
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
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtDisplayOnWeb, Me.txtExpandGroupings, Me.txtQuickModeDefaultQuantity, Me.txtUseCutOff, Me.txtCutOffTime, Me.txtCutoffDays, Me.txtCutoffHours, Me.txtAllowServiceOnlyRequest, Me.txtAvailableAtCheckout})
        Me.Detail.Height = 0.1979167!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "Description"
        Me.txtDescription.Height = 0.1875!
        Me.txtDescription.Left = 0.0625!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Style = "font-size: 8pt"
        Me.txtDescription.Text = "Description"
        Me.txtDescription.Top = 0!
        Me.txtDescription.Width = 2.5!
        '
        'txtDisplayOnWeb
        '
        Me.txtDisplayOnWeb.DataField = "DisplayOnWeb"
        Me.txtDisplayOnWeb.Height = 0.1875!
        Me.txtDisplayOnWeb.Left = 2.625!
        Me.txtDisplayOnWeb.Name = "txtDisplayOnWeb"
        Me.txtDisplayOnWeb.OutputFormat = resources.GetString("txtDisplayOnWeb.OutputFormat")
        Me.txtDisplayOnWeb.Style = "font-size: 8pt; text-align: center"
        Me.txtDisplayOnWeb.Text = "DisplayOnWeb"
        Me.txtDisplayOnWeb.Top = 0!
        Me.txtDisplayOnWeb.Width = 0.5625!
        '
        'txtExpandGroupings
        '
        Me.txtExpandGroupings.DataField = "ExpandGroupings"
        Me.txtExpandGroupings.Height = 0.1875!
        Me.txtExpandGroupings.Left = 3.25!
        Me.txtExpandGroupings.Name = "txtExpandGroupings"
        Me.txtExpandGroupings.OutputFormat = resources.GetString("txtExpandGroupings.OutputFormat")
        Me.txtExpandGroupings.Style = "font-size: 8pt; text-align: center"
        Me.txtExpandGroupings.Text = "ExpandGroupings"
        Me.txtExpandGroupings.Top = 0!
        Me.txtExpandGroupings.Width = 0.625!
        '
        'txtQuickModeDefaultQuantity
        '
        Me.txtQuickModeDefaultQuantity.DataField = "QuickModeDefaultQuantity"
        Me.txtQuickModeDefaultQuantity.Height = 0.188!
        Me.txtQuickModeDefaultQuantity.Left = 7.0!
        Me.txtQuickModeDefaultQuantity.Name = "txtQuickModeDefaultQuantity"
        Me.txtQuickModeDefaultQuantity.Style = "font-size: 8pt"
        Me.txtQuickModeDefaultQuantity.Text = "QuickModeDefaultQuantity"
        Me.txtQuickModeDefaultQuantity.Top = 0!
        Me.txtQuickModeDefaultQuantity.Width = 0.6875!
        '
        'txtUseCutOff
        '
        Me.txtUseCutOff.DataField = "UseCutOff"
        Me.txtUseCutOff.Height = 0.1875!
        Me.txtUseCutOff.Left = 3.9375!
        Me.txtUseCutOff.Name = "txtUseCutOff"
        Me.txtUseCutOff.OutputFormat = resources.GetString("txtUseCutOff.OutputFormat")
        Me.txtUseCutOff.Style = "font-size: 8pt; text-align: center"
        Me.txtUseCutOff.Text = "UseCutOff"
        Me.txtUseCutOff.Top = 0!
        Me.txtUseCutOff.Width = 0.5!
        '
        'txtCutOffTime
        '
        Me.txtCutOffTime.DataField = "CutOffTime"
        Me.txtCutOffTime.Height = 0.1875!
        Me.txtCutOffTime.Left = 4.5!
        Me.txtCutOffTime.Name = "txtCutOffTime"
        Me.txtCutOffTime.OutputFormat = resources.GetString("txtCutOffTime.OutputFormat")
        Me.txtCutOffTime.Style = "font-size: 8pt; text-align: right"
        Me.txtCutOffTime.Text = "CutOffTime"
        Me.txtCutOffTime.Top = 0!
        Me.txtCutOffTime.Width = 0.875!
        '
        'txtCutoffDays
        '
        Me.txtCutoffDays.DataField = "CutoffDays"
        Me.txtCutoffDays.Height = 0.1875!
        Me.txtCutoffDays.Left = 5.4375!
        Me.txtCutoffDays.Name = "txtCutoffDays"
        Me.txtCutoffDays.OutputFormat = resources.GetString("txtCutoffDays.OutputFormat")
        Me.txtCutoffDays.Style = "font-size: 8pt; text-align: right"
        Me.txtCutoffDays.Text = "CutoffDays"
        Me.txtCutoffDays.Top = 0!
        Me.txtCutoffDays.Width = 0.6875!
        '
        'txtCutoffHours
        '
        Me.txtCutoffHours.DataField = "CutoffHours"
        Me.txtCutoffHours.Height = 0.1875!
        Me.txtCutoffHours.Left = 6.1875!
        Me.txtCutoffHours.Name = "txtCutoffHours"
        Me.txtCutoffHours.OutputFormat = resources.GetString("txtCutoffHours.OutputFormat")
        Me.txtCutoffHours.Style = "font-size: 8pt; text-align: right"
        Me.txtCutoffHours.Text = "CutoffHours"
        Me.txtCutoffHours.Top = 0!
        Me.txtCutoffHours.Width = 0.75!
        '
        'txtAllowServiceOnlyRequest
        '
        Me.txtAllowServiceOnlyRequest.DataField = "AllowServiceOnlyRequest"
        Me.txtAllowServiceOnlyRequest.Height = 0.1875!
        Me.txtAllowServiceOnlyRequest.Left = 7.75!
        Me.txtAllowServiceOnlyRequest.Name = "txtAllowServiceOnlyRequest"
        Me.txtAllowServiceOnlyRequest.OutputFormat = resources.GetString("txtAllowServiceOnlyRequest.OutputFormat")
        Me.txtAllowServiceOnlyRequest.Style = "font-size: 8pt; text-align: center"
        Me.txtAllowServiceOnlyRequest.Text = "AllowServiceOnlyRequest"
        Me.txtAllowServiceOnlyRequest.Top = 0!
        Me.txtAllowServiceOnlyRequest.Width = 0.8125!
        '
        'txtAvailableAtCheckout
        '
        Me.txtAvailableAtCheckout.DataField = "AvailableAtCheckout"
        Me.txtAvailableAtCheckout.Height = 0.1875!
        Me.txtAvailableAtCheckout.Left = 8.625!
        Me.txtAvailableAtCheckout.Name = "txtAvailableAtCheckout"
        Me.txtAvailableAtCheckout.OutputFormat = resources.GetString("txtAvailableAtCheckout.OutputFormat")
        Me.txtAvailableAtCheckout.Style = "font-size: 8pt; text-align: center"
        Me.txtAvailableAtCheckout.Text = "AvailableAtCheckout"
        Me.txtAvailableAtCheckout.Top = 0!
        Me.txtAvailableAtCheckout.Width = 0.5625!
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
        'rptCategoryWebSettings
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal" & _
                    "; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblColumn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDisplayOnWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblExpandGroupings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblQuickModeDefaultQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAvailableAtCheckout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAllowServiceOnlyRequest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisplayOnWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExpandGroupings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuickModeDefaultQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUseCutOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCutOffTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCutoffDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCutoffHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAllowServiceOnlyRequest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvailableAtCheckout, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents lblDisplayOnWeb As DataDynamics.ActiveReports.Label
    Friend WithEvents lblExpandGroupings As DataDynamics.ActiveReports.Label
    Friend WithEvents lblQuickModeDefaultQuantity As DataDynamics.ActiveReports.Label
    Friend WithEvents Label As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAvailableAtCheckout As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAllowServiceOnlyRequest As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDisplayOnWeb As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtExpandGroupings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuickModeDefaultQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUseCutOff As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCutOffTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCutoffDays As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCutoffHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAllowServiceOnlyRequest As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAvailableAtCheckout As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
End Class
