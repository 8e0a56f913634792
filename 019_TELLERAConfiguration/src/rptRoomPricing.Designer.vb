Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptRoomPricing
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRoomPricing))
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.lblCompanyName = New DataDynamics.ActiveReports.Label
		Me.lblReportTitle = New DataDynamics.ActiveReports.Label
		Me.lblRoomDescription = New DataDynamics.ActiveReports.Label
		Me.lblSchedule = New DataDynamics.ActiveReports.Label
		Me.lblPrice = New DataDynamics.ActiveReports.Label
		Me.Label5 = New DataDynamics.ActiveReports.Label
		Me.Label8 = New DataDynamics.ActiveReports.Label
		Me.Label9 = New DataDynamics.ActiveReports.Label
		Me.Label10 = New DataDynamics.ActiveReports.Label
		Me.lblHalfDay = New DataDynamics.ActiveReports.Label
		Me.lblFullDay = New DataDynamics.ActiveReports.Label
		Me.lblFlatAmount = New DataDynamics.ActiveReports.Label
		Me.lblHours = New DataDynamics.ActiveReports.Label
		Me.Line1 = New DataDynamics.ActiveReports.Line
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.txtPricingMethod = New DataDynamics.ActiveReports.TextBox
		Me.txtDescription = New DataDynamics.ActiveReports.TextBox
		Me.txtSchedule = New DataDynamics.ActiveReports.TextBox
		Me.txtPrice = New DataDynamics.ActiveReports.TextBox
		Me.txtDiscountPercent = New DataDynamics.ActiveReports.TextBox
		Me.txtPricingMethodID = New DataDynamics.ActiveReports.TextBox
		Me.txtMinimumCharge = New DataDynamics.ActiveReports.TextBox
		Me.txtMaxCharge = New DataDynamics.ActiveReports.TextBox
		Me.txtHalfDayPrice = New DataDynamics.ActiveReports.TextBox
		Me.txtFullDayPrice = New DataDynamics.ActiveReports.TextBox
		Me.txtFlatAmount = New DataDynamics.ActiveReports.TextBox
		Me.txtHours = New DataDynamics.ActiveReports.TextBox
		Me.txtRoom = New DataDynamics.ActiveReports.TextBox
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
		Me.ghCurrency = New DataDynamics.ActiveReports.GroupHeader
		Me.gfCurrency = New DataDynamics.ActiveReports.GroupFooter
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblSchedule, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblPrice, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblHalfDay, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblFullDay, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblFlatAmount, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblHours, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtPricingMethod, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtSchedule, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtDiscountPercent, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtPricingMethodID, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtMinimumCharge, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtMaxCharge, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtHalfDayPrice, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtFullDayPrice, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtFlatAmount, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtHours, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.CategoryGroupDescription, System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit
		'
		'PageHeader
		'
		Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblRoomDescription, Me.lblSchedule, Me.lblPrice, Me.Label5, Me.Label8, Me.Label9, Me.Label10, Me.lblHalfDay, Me.lblFullDay, Me.lblFlatAmount, Me.lblHours, Me.Line1})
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
		Me.lblCompanyName.Text = "Sample Company Name"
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
		Me.lblReportTitle.Text = "Room Pricing"
		Me.lblReportTitle.Top = 0.0625!
		Me.lblReportTitle.Width = 3.4375!
		'
		'lblRoomDescription
		'
		Me.lblRoomDescription.Height = 0.1875!
		Me.lblRoomDescription.HyperLink = Nothing
		Me.lblRoomDescription.Left = 0.0625!
		Me.lblRoomDescription.Name = "lblRoomDescription"
		Me.lblRoomDescription.Style = "font-weight: bold; ddo-char-set: 0"
		Me.lblRoomDescription.Text = "Room Description"
		Me.lblRoomDescription.Top = 0.625!
		Me.lblRoomDescription.Width = 1.8125!
		'
		'lblSchedule
		'
		Me.lblSchedule.Height = 0.188!
		Me.lblSchedule.HyperLink = Nothing
		Me.lblSchedule.Left = 1.9375!
		Me.lblSchedule.Name = "lblSchedule"
		Me.lblSchedule.Style = "font-weight: bold; ddo-char-set: 0"
		Me.lblSchedule.Text = "Rate Schedule"
		Me.lblSchedule.Top = 0.625!
		Me.lblSchedule.Width = 1.0625!
		'
		'lblPrice
		'
		Me.lblPrice.Height = 0.1875!
		Me.lblPrice.HyperLink = Nothing
		Me.lblPrice.Left = 4.4375!
		Me.lblPrice.Name = "lblPrice"
		Me.lblPrice.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
		Me.lblPrice.Text = "Price"
		Me.lblPrice.Top = 0.625!
		Me.lblPrice.Width = 0.625!
		'
		'Label5
		'
		Me.Label5.Height = 0.188!
		Me.Label5.HyperLink = Nothing
		Me.Label5.Left = 5.125!
		Me.Label5.Name = "Label5"
		Me.Label5.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
		Me.Label5.Text = "Discount"
		Me.Label5.Top = 0.625!
		Me.Label5.Width = 0.625!
		'
		'Label8
		'
		Me.Label8.Height = 0.1875!
		Me.Label8.HyperLink = Nothing
		Me.Label8.Left = 3.0625!
		Me.Label8.Name = "Label8"
		Me.Label8.Style = "font-weight: bold; ddo-char-set: 0"
		Me.Label8.Text = "Method"
		Me.Label8.Top = 0.625!
		Me.Label8.Width = 1.3125!
		'
		'Label9
		'
		Me.Label9.Height = 0.188!
		Me.Label9.HyperLink = Nothing
		Me.Label9.Left = 5.8125!
		Me.Label9.Name = "Label9"
		Me.Label9.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
		Me.Label9.Text = "Min Chg"
		Me.Label9.Top = 0.625!
		Me.Label9.Width = 0.625!
		'
		'Label10
		'
		Me.Label10.Height = 0.188!
		Me.Label10.HyperLink = Nothing
		Me.Label10.Left = 6.5!
		Me.Label10.Name = "Label10"
		Me.Label10.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
		Me.Label10.Text = "Max Chg"
		Me.Label10.Top = 0.625!
		Me.Label10.Width = 0.625!
		'
		'lblHalfDay
		'
		Me.lblHalfDay.Height = 0.188!
		Me.lblHalfDay.HyperLink = Nothing
		Me.lblHalfDay.Left = 7.1875!
		Me.lblHalfDay.Name = "lblHalfDay"
		Me.lblHalfDay.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
		Me.lblHalfDay.Text = "Half Day"
		Me.lblHalfDay.Top = 0.625!
		Me.lblHalfDay.Width = 0.625!
		'
		'lblFullDay
		'
		Me.lblFullDay.Height = 0.188!
		Me.lblFullDay.HyperLink = Nothing
		Me.lblFullDay.Left = 7.875!
		Me.lblFullDay.Name = "lblFullDay"
		Me.lblFullDay.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
		Me.lblFullDay.Text = "Full Day"
		Me.lblFullDay.Top = 0.625!
		Me.lblFullDay.Width = 0.625!
		'
		'lblFlatAmount
		'
		Me.lblFlatAmount.Height = 0.188!
		Me.lblFlatAmount.HyperLink = Nothing
		Me.lblFlatAmount.Left = 8.5625!
		Me.lblFlatAmount.Name = "lblFlatAmount"
		Me.lblFlatAmount.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
		Me.lblFlatAmount.Text = "Flat Amt"
		Me.lblFlatAmount.Top = 0.625!
		Me.lblFlatAmount.Width = 0.625!
		'
		'lblHours
		'
		Me.lblHours.Height = 0.188!
		Me.lblHours.HyperLink = Nothing
		Me.lblHours.Left = 9.3125!
		Me.lblHours.Name = "lblHours"
		Me.lblHours.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
		Me.lblHours.Text = "Hours"
		Me.lblHours.Top = 0.625!
		Me.lblHours.Width = 0.625!
		'
		'Line1
		'
		Me.Line1.Height = 0!
		Me.Line1.Left = 0.0625!
		Me.Line1.LineWeight = 1!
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
		Me.Detail.ColumnSpacing = 0!
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtPricingMethod, Me.txtDescription, Me.txtSchedule, Me.txtPrice, Me.txtDiscountPercent, Me.txtPricingMethodID, Me.txtMinimumCharge, Me.txtMaxCharge, Me.txtHalfDayPrice, Me.txtFullDayPrice, Me.txtFlatAmount, Me.txtHours, Me.txtRoom})
		Me.Detail.Height = 0.21875!
		Me.Detail.Name = "Detail"
		'
		'txtPricingMethod
		'
		Me.txtPricingMethod.DataField = "PricingMethod"
		Me.txtPricingMethod.Height = 0.188!
		Me.txtPricingMethod.Left = 3.0625!
		Me.txtPricingMethod.Name = "txtPricingMethod"
		Me.txtPricingMethod.Style = "font-size: 8pt; ddo-char-set: 0"
		Me.txtPricingMethod.Text = "PricingMethod"
		Me.txtPricingMethod.Top = 0!
		Me.txtPricingMethod.Width = 1.25!
		'
		'txtDescription
		'
		Me.txtDescription.DataField = "RoomDescription"
		Me.txtDescription.Height = 0.1875!
		Me.txtDescription.Left = 0.0625!
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.Style = "font-size: 8pt; ddo-char-set: 0"
		Me.txtDescription.Text = "RoomDescription"
		Me.txtDescription.Top = 0!
		Me.txtDescription.Width = 1.8125!
		'
		'txtSchedule
		'
		Me.txtSchedule.DataField = "RateSchedule"
		Me.txtSchedule.Height = 0.188!
		Me.txtSchedule.Left = 1.9375!
		Me.txtSchedule.Name = "txtSchedule"
		Me.txtSchedule.Style = "font-size: 8pt; ddo-char-set: 0"
		Me.txtSchedule.Text = "RateSchedule"
		Me.txtSchedule.Top = 0!
		Me.txtSchedule.Width = 1.0625!
		'
		'txtPrice
		'
		Me.txtPrice.DataField = "Price"
		Me.txtPrice.Height = 0.188!
		Me.txtPrice.Left = 4.385417!
		Me.txtPrice.Name = "txtPrice"
		Me.txtPrice.OutputFormat = resources.GetString("txtPrice.OutputFormat")
		Me.txtPrice.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
		Me.txtPrice.Text = "Price"
		Me.txtPrice.Top = 0!
		Me.txtPrice.Width = 0.625!
		'
		'txtDiscountPercent
		'
		Me.txtDiscountPercent.DataField = "DiscountPercent"
		Me.txtDiscountPercent.Height = 0.188!
		Me.txtDiscountPercent.Left = 5.072917!
		Me.txtDiscountPercent.Name = "txtDiscountPercent"
		Me.txtDiscountPercent.OutputFormat = resources.GetString("txtDiscountPercent.OutputFormat")
		Me.txtDiscountPercent.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
		Me.txtDiscountPercent.Text = "DiscountPercent"
		Me.txtDiscountPercent.Top = 0!
		Me.txtDiscountPercent.Width = 0.625!
		'
		'txtPricingMethodID
		'
		Me.txtPricingMethodID.DataField = "PricingMethodID"
		Me.txtPricingMethodID.Height = 0.188!
		Me.txtPricingMethodID.Left = 3.291667!
		Me.txtPricingMethodID.Name = "txtPricingMethodID"
		Me.txtPricingMethodID.Style = "color: Red; font-size: 8pt; ddo-char-set: 0"
		Me.txtPricingMethodID.Text = "PricingMethodID"
		Me.txtPricingMethodID.Top = 0!
		Me.txtPricingMethodID.Visible = False
		Me.txtPricingMethodID.Width = 0.125!
		'
		'txtMinimumCharge
		'
		Me.txtMinimumCharge.DataField = "MinimumCharge"
		Me.txtMinimumCharge.Height = 0.188!
		Me.txtMinimumCharge.Left = 5.760417!
		Me.txtMinimumCharge.Name = "txtMinimumCharge"
		Me.txtMinimumCharge.OutputFormat = resources.GetString("txtMinimumCharge.OutputFormat")
		Me.txtMinimumCharge.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
		Me.txtMinimumCharge.Text = "MinimumCharge"
		Me.txtMinimumCharge.Top = 0!
		Me.txtMinimumCharge.Width = 0.625!
		'
		'txtMaxCharge
		'
		Me.txtMaxCharge.DataField = "MaxCharge"
		Me.txtMaxCharge.Height = 0.188!
		Me.txtMaxCharge.Left = 6.447917!
		Me.txtMaxCharge.Name = "txtMaxCharge"
		Me.txtMaxCharge.OutputFormat = resources.GetString("txtMaxCharge.OutputFormat")
		Me.txtMaxCharge.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
		Me.txtMaxCharge.Text = "MaxCharge"
		Me.txtMaxCharge.Top = 0!
		Me.txtMaxCharge.Width = 0.625!
		'
		'txtHalfDayPrice
		'
		Me.txtHalfDayPrice.DataField = "HalfDayPrice"
		Me.txtHalfDayPrice.Height = 0.188!
		Me.txtHalfDayPrice.Left = 7.135417!
		Me.txtHalfDayPrice.Name = "txtHalfDayPrice"
		Me.txtHalfDayPrice.OutputFormat = resources.GetString("txtHalfDayPrice.OutputFormat")
		Me.txtHalfDayPrice.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
		Me.txtHalfDayPrice.Text = "HalfDayPrice"
		Me.txtHalfDayPrice.Top = 0!
		Me.txtHalfDayPrice.Width = 0.625!
		'
		'txtFullDayPrice
		'
		Me.txtFullDayPrice.DataField = "FullDayPrice"
		Me.txtFullDayPrice.Height = 0.188!
		Me.txtFullDayPrice.Left = 7.802083!
		Me.txtFullDayPrice.Name = "txtFullDayPrice"
		Me.txtFullDayPrice.OutputFormat = resources.GetString("txtFullDayPrice.OutputFormat")
		Me.txtFullDayPrice.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
		Me.txtFullDayPrice.Text = "FullDayPrice"
		Me.txtFullDayPrice.Top = 0!
		Me.txtFullDayPrice.Width = 0.625!
		'
		'txtFlatAmount
		'
		Me.txtFlatAmount.DataField = "FlatAmount"
		Me.txtFlatAmount.Height = 0.188!
		Me.txtFlatAmount.Left = 8.510417!
		Me.txtFlatAmount.Name = "txtFlatAmount"
		Me.txtFlatAmount.OutputFormat = resources.GetString("txtFlatAmount.OutputFormat")
		Me.txtFlatAmount.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
		Me.txtFlatAmount.Text = "FlatAmount"
		Me.txtFlatAmount.Top = 0!
		Me.txtFlatAmount.Width = 0.625!
		'
		'txtHours
		'
		Me.txtHours.DataField = "Hours"
		Me.txtHours.Height = 0.188!
		Me.txtHours.Left = 9.270833!
		Me.txtHours.Name = "txtHours"
		Me.txtHours.OutputFormat = resources.GetString("txtHours.OutputFormat")
		Me.txtHours.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
		Me.txtHours.Text = "Hours"
		Me.txtHours.Top = 0!
		Me.txtHours.Width = 0.625!
		'
		'txtRoom
		'
		Me.txtRoom.DataField = "Room"
		Me.txtRoom.Height = 0.1875!
		Me.txtRoom.Left = 0.0625!
		Me.txtRoom.Name = "txtRoom"
		Me.txtRoom.Style = "font-size: 8pt; ddo-char-set: 0"
		Me.txtRoom.Text = "Room"
		Me.txtRoom.Top = 0!
		Me.txtRoom.Visible = False
		Me.txtRoom.Width = 1.125!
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
		Me.Line3.LineWeight = 1!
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
		Me.GroupHeader1.DataField = "BuildingDescription"
		Me.GroupHeader1.Height = 0.3534722!
		Me.GroupHeader1.Name = "GroupHeader1"
		'
		'CategoryGroupDescription
		'
		Me.CategoryGroupDescription.DataField = "BuildingDescription"
		Me.CategoryGroupDescription.Height = 0.25!
		Me.CategoryGroupDescription.Left = 0.0625!
		Me.CategoryGroupDescription.Name = "CategoryGroupDescription"
		Me.CategoryGroupDescription.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 0"
		Me.CategoryGroupDescription.Text = "BuildingDescription"
		Me.CategoryGroupDescription.Top = 0!
		Me.CategoryGroupDescription.Width = 3.3125!
		'
		'GroupFooter1
		'
		Me.GroupFooter1.Height = 0.1145833!
		Me.GroupFooter1.Name = "GroupFooter1"
		'
		'ghCurrency
		'
		Me.ghCurrency.DataField = "SymbolID"
		Me.ghCurrency.Height = 0!
		Me.ghCurrency.Name = "ghCurrency"
		'
		'gfCurrency
		'
		Me.gfCurrency.Height = 0!
		Me.gfCurrency.Name = "gfCurrency"
		'
		'rptRoomPricing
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
		Me.Sections.Add(Me.ghCurrency)
		Me.Sections.Add(Me.GroupHeader1)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.GroupFooter1)
		Me.Sections.Add(Me.gfCurrency)
		Me.Sections.Add(Me.PageFooter)
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; " & _
                    "font-size: 10pt; color: Black", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblSchedule, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblPrice, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblHalfDay, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblFullDay, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblFlatAmount, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblHours, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtPricingMethod, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtSchedule, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtDiscountPercent, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtPricingMethodID, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtMinimumCharge, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtMaxCharge, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtHalfDayPrice, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtFullDayPrice, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtFlatAmount, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtHours, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.CategoryGroupDescription, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit

	End Sub
	Friend WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
	Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
	Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
	Friend WithEvents lblRoomDescription As DataDynamics.ActiveReports.Label
	Friend WithEvents lblSchedule As DataDynamics.ActiveReports.Label
	Friend WithEvents lblPrice As DataDynamics.ActiveReports.Label
	Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
	Friend WithEvents lblHalfDay As DataDynamics.ActiveReports.Label
	Friend WithEvents lblFullDay As DataDynamics.ActiveReports.Label
	Friend WithEvents lblFlatAmount As DataDynamics.ActiveReports.Label
	Friend WithEvents lblHours As DataDynamics.ActiveReports.Label
	Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
	Friend WithEvents txtPricingMethod As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtSchedule As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtDiscountPercent As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtPricingMethodID As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtMinimumCharge As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtMaxCharge As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtHalfDayPrice As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtFullDayPrice As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtFlatAmount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtHours As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
	Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
	Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
	Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
	Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
	Friend WithEvents CategoryGroupDescription As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
    Private WithEvents ghCurrency As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfCurrency As DataDynamics.ActiveReports.GroupFooter
End Class
