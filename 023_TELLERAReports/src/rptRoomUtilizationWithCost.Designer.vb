Imports System.ComponentModel
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptRoomUtilizationWithCost
	Inherits DataDynamics.ActiveReports.ActiveReport

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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

	<DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRoomUtilizationWithCost))
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.lblCompanyName = New DataDynamics.ActiveReports.Label
		Me.lblReportTitle = New DataDynamics.ActiveReports.Label
		Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
		Me.lblAmount = New DataDynamics.ActiveReports.Label
		Me.Label5 = New DataDynamics.ActiveReports.Label
		Me.Label6 = New DataDynamics.ActiveReports.Label
		Me.Label7 = New DataDynamics.ActiveReports.Label
		Me.Line16 = New DataDynamics.ActiveReports.Line
		Me.lblRoomDescription = New DataDynamics.ActiveReports.Label
		Me.lblUtilizationCost = New DataDynamics.ActiveReports.Label
		Me.lblHoursVacant = New DataDynamics.ActiveReports.Label
		Me.lblVacancyCost = New DataDynamics.ActiveReports.Label
		Me.lblUtilizationCategory = New DataDynamics.ActiveReports.Label
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.txtBookingCount = New DataDynamics.ActiveReports.TextBox
		Me.txtHoursUsed = New DataDynamics.ActiveReports.TextBox
		Me.txtHoursAvailable = New DataDynamics.ActiveReports.TextBox
		Me.txtPercent = New DataDynamics.ActiveReports.TextBox
		Me.TextBox15 = New DataDynamics.ActiveReports.TextBox
		Me.txtUtilizationCost = New DataDynamics.ActiveReports.TextBox
		Me.txtHoursVacant = New DataDynamics.ActiveReports.TextBox
		Me.txtVacancyCost = New DataDynamics.ActiveReports.TextBox
		Me.txtUtilizationCategory = New DataDynamics.ActiveReports.TextBox
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
		Me.Line3 = New DataDynamics.ActiveReports.Line
		Me.lblTELLERA = New DataDynamics.ActiveReports.Label
		Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
		Me.lblPages = New DataDynamics.ActiveReports.Label
		Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
		Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
		Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
		Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
		Me.txtTotalBookings = New DataDynamics.ActiveReports.TextBox
		Me.lblCurrencyTotal = New DataDynamics.ActiveReports.TextBox
		Me.Line8 = New DataDynamics.ActiveReports.Line
		Me.rfHoursUsed = New DataDynamics.ActiveReports.TextBox
		Me.rfHoursAvailable = New DataDynamics.ActiveReports.TextBox
		Me.rfPercent = New DataDynamics.ActiveReports.TextBox
		Me.Line10 = New DataDynamics.ActiveReports.Line
		Me.Line12 = New DataDynamics.ActiveReports.Line
		Me.Line14 = New DataDynamics.ActiveReports.Line
		Me.linRFUtilizationCost = New DataDynamics.ActiveReports.Line
		Me.rfUtilizationCost = New DataDynamics.ActiveReports.TextBox
		Me.linRFHoursVacant = New DataDynamics.ActiveReports.Line
		Me.rfHoursVacant = New DataDynamics.ActiveReports.TextBox
		Me.linRFVacancyCost = New DataDynamics.ActiveReports.Line
		Me.rfVacancyCost = New DataDynamics.ActiveReports.TextBox
		Me.ghBuilding = New DataDynamics.ActiveReports.GroupHeader
		Me.txtBuildingDescription = New DataDynamics.ActiveReports.TextBox
		Me.gfBuilding = New DataDynamics.ActiveReports.GroupFooter
		Me.TextBox16 = New DataDynamics.ActiveReports.TextBox
		Me.TextBox17 = New DataDynamics.ActiveReports.TextBox
		Me.Line18 = New DataDynamics.ActiveReports.Line
		Me.gfHoursUsed = New DataDynamics.ActiveReports.TextBox
		Me.gfHoursAvailable = New DataDynamics.ActiveReports.TextBox
		Me.gfPercent = New DataDynamics.ActiveReports.TextBox
		Me.Line19 = New DataDynamics.ActiveReports.Line
		Me.Line20 = New DataDynamics.ActiveReports.Line
		Me.Line21 = New DataDynamics.ActiveReports.Line
		Me.linBuildingUtililzationCost = New DataDynamics.ActiveReports.Line
		Me.gfUtilizationCost = New DataDynamics.ActiveReports.TextBox
		Me.linBuildingHoursVacant = New DataDynamics.ActiveReports.Line
		Me.gfHoursVacant = New DataDynamics.ActiveReports.TextBox
		Me.linBuildingVacancyCost = New DataDynamics.ActiveReports.Line
		Me.gfVacancyCost = New DataDynamics.ActiveReports.TextBox
		Me.ghLevel = New DataDynamics.ActiveReports.GroupHeader
		Me.txtLevelDescription = New DataDynamics.ActiveReports.TextBox
		Me.gfLevel = New DataDynamics.ActiveReports.GroupFooter
		Me.TextBox1 = New DataDynamics.ActiveReports.TextBox
		Me.TextBox2 = New DataDynamics.ActiveReports.TextBox
		Me.Line1 = New DataDynamics.ActiveReports.Line
		Me.txtLevelHoursUsed = New DataDynamics.ActiveReports.TextBox
		Me.txtLevelHoursAvailable = New DataDynamics.ActiveReports.TextBox
		Me.txtLevelPercent = New DataDynamics.ActiveReports.TextBox
		Me.Line2 = New DataDynamics.ActiveReports.Line
		Me.Line4 = New DataDynamics.ActiveReports.Line
		Me.Line5 = New DataDynamics.ActiveReports.Line
		Me.linLevelUtilizationCost = New DataDynamics.ActiveReports.Line
		Me.txtLevelUtilizationCost = New DataDynamics.ActiveReports.TextBox
		Me.linLevelHoursVacant = New DataDynamics.ActiveReports.Line
		Me.txtLevelHoursVacant = New DataDynamics.ActiveReports.TextBox
		Me.linLevelVacancyCost = New DataDynamics.ActiveReports.Line
		Me.txtLevelVacancyCost = New DataDynamics.ActiveReports.TextBox
		Me.ghCurrency = New DataDynamics.ActiveReports.GroupHeader
		Me.txtCurrencyDescription = New DataDynamics.ActiveReports.TextBox
		Me.gfCurrency = New DataDynamics.ActiveReports.GroupFooter
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblUtilizationCost, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblHoursVacant, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblVacancyCost, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblUtilizationCategory, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtBookingCount, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtHoursUsed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtHoursAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtUtilizationCost, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtHoursVacant, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtVacancyCost, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtUtilizationCategory, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtTotalBookings, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.rfHoursUsed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.rfHoursAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.rfPercent, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.rfUtilizationCost, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.rfHoursVacant, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.rfVacancyCost, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtBuildingDescription, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gfHoursUsed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gfHoursAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gfPercent, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gfUtilizationCost, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gfHoursVacant, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gfVacancyCost, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLevelDescription, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLevelHoursUsed, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLevelHoursAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLevelPercent, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLevelUtilizationCost, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLevelHoursVacant, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLevelVacancyCost, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'PageHeader
		'
		Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.txtReportComment, Me.lblAmount, Me.Label5, Me.Label6, Me.Label7, Me.Line16, Me.lblRoomDescription, Me.lblUtilizationCost, Me.lblHoursVacant, Me.lblVacancyCost, Me.lblUtilizationCategory})
		Me.PageHeader.Height = 1.03125!
		Me.PageHeader.Name = "PageHeader"
		'
		'lblCompanyName
		'
		Me.lblCompanyName.Height = 0.25!
		Me.lblCompanyName.HyperLink = Nothing
		Me.lblCompanyName.Left = 0!
		Me.lblCompanyName.Name = "lblCompanyName"
		Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
		Me.lblCompanyName.Text = "Sample Company"
		Me.lblCompanyName.Top = 0.0505!
		Me.lblCompanyName.Width = 3.9375!
		'
		'lblReportTitle
		'
		Me.lblReportTitle.Height = 0.25!
		Me.lblReportTitle.HyperLink = Nothing
		Me.lblReportTitle.Left = 4.125!
		Me.lblReportTitle.Name = "lblReportTitle"
		Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
		Me.lblReportTitle.Text = "Room Utilization"
		Me.lblReportTitle.Top = 0.0625!
		Me.lblReportTitle.Width = 5.875!
		'
		'txtReportComment
		'
		Me.txtReportComment.Height = 0.2!
		Me.txtReportComment.Left = 1.75!
		Me.txtReportComment.Name = "txtReportComment"
		Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
		Me.txtReportComment.Text = "ReportComment"
		Me.txtReportComment.Top = 0.35!
		Me.txtReportComment.Width = 6.5!
		'
		'lblAmount
		'
		Me.lblAmount.Height = 0.1875!
		Me.lblAmount.HyperLink = Nothing
		Me.lblAmount.Left = 2.8125!
		Me.lblAmount.Name = "lblAmount"
		Me.lblAmount.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.lblAmount.Text = "Bookings"
		Me.lblAmount.Top = 0.8125!
		Me.lblAmount.Width = 0.8125!
		'
		'Label5
		'
		Me.Label5.Height = 0.1875!
		Me.Label5.HyperLink = Nothing
		Me.Label5.Left = 3.6875!
		Me.Label5.Name = "Label5"
		Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.Label5.Text = "Hours Used"
		Me.Label5.Top = 0.8125!
		Me.Label5.Width = 0.9375!
		'
		'Label6
		'
		Me.Label6.Height = 0.1875!
		Me.Label6.HyperLink = Nothing
		Me.Label6.Left = 4.6875!
		Me.Label6.Name = "Label6"
		Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.Label6.Text = "Hours Available"
		Me.Label6.Top = 0.8125!
		Me.Label6.Width = 0.9375!
		'
		'Label7
		'
		Me.Label7.Height = 0.1875!
		Me.Label7.HyperLink = Nothing
		Me.Label7.Left = 5.6875!
		Me.Label7.Name = "Label7"
		Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: right; vertical-align: top"
		Me.Label7.Text = "% Utilization"
		Me.Label7.Top = 0.8125!
		Me.Label7.Width = 0.75!
		'
		'Line16
		'
		Me.Line16.Height = 0!
		Me.Line16.Left = 0.006944444!
		Me.Line16.LineWeight = 1.0!
		Me.Line16.Name = "Line16"
		Me.Line16.Top = 1.006944!
		Me.Line16.Width = 9.999995!
		Me.Line16.X1 = 0.006944444!
		Me.Line16.X2 = 10.00694!
		Me.Line16.Y1 = 1.006944!
		Me.Line16.Y2 = 1.006944!
		'
		'lblRoomDescription
		'
		Me.lblRoomDescription.Height = 0.1875!
		Me.lblRoomDescription.HyperLink = Nothing
		Me.lblRoomDescription.Left = 0!
		Me.lblRoomDescription.Name = "lblRoomDescription"
		Me.lblRoomDescription.Style = "font-size: 8pt; font-weight: bold"
		Me.lblRoomDescription.Text = "RoomDescription"
		Me.lblRoomDescription.Top = 0.8125!
		Me.lblRoomDescription.Width = 2.75!
		'
		'lblUtilizationCost
		'
		Me.lblUtilizationCost.Height = 0.1875!
		Me.lblUtilizationCost.HyperLink = Nothing
		Me.lblUtilizationCost.Left = 7.375!
		Me.lblUtilizationCost.Name = "lblUtilizationCost"
		Me.lblUtilizationCost.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.lblUtilizationCost.Text = "Util. Cost"
		Me.lblUtilizationCost.Top = 0.8125!
		Me.lblUtilizationCost.Width = 0.8125!
		'
		'lblHoursVacant
		'
		Me.lblHoursVacant.Height = 0.1875!
		Me.lblHoursVacant.HyperLink = Nothing
		Me.lblHoursVacant.Left = 8.25!
		Me.lblHoursVacant.Name = "lblHoursVacant"
		Me.lblHoursVacant.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.lblHoursVacant.Text = "Hours Vacant"
		Me.lblHoursVacant.Top = 0.8125!
		Me.lblHoursVacant.Width = 0.8125!
		'
		'lblVacancyCost
		'
		Me.lblVacancyCost.Height = 0.1875!
		Me.lblVacancyCost.HyperLink = Nothing
		Me.lblVacancyCost.Left = 9.125!
		Me.lblVacancyCost.Name = "lblVacancyCost"
		Me.lblVacancyCost.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.lblVacancyCost.Text = "Vacancy Cost"
		Me.lblVacancyCost.Top = 0.8125!
		Me.lblVacancyCost.Width = 0.8125!
		'
		'lblUtilizationCategory
		'
		Me.lblUtilizationCategory.Height = 0.1875!
		Me.lblUtilizationCategory.HyperLink = Nothing
		Me.lblUtilizationCategory.Left = 6.5!
		Me.lblUtilizationCategory.Name = "lblUtilizationCategory"
		Me.lblUtilizationCategory.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.lblUtilizationCategory.Text = "Util. Category"
		Me.lblUtilizationCategory.Top = 0.8125!
		Me.lblUtilizationCategory.Visible = False
		Me.lblUtilizationCategory.Width = 0.8125!
		'
		'Detail
		'
		Me.Detail.CanShrink = True
		Me.Detail.ColumnSpacing = 0.0!
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingCount, Me.txtHoursUsed, Me.txtHoursAvailable, Me.txtPercent, Me.TextBox15, Me.txtUtilizationCost, Me.txtHoursVacant, Me.txtVacancyCost, Me.txtUtilizationCategory})
		Me.Detail.Height = 0.2291667!
		Me.Detail.Name = "Detail"
		'
		'txtBookingCount
		'
		Me.txtBookingCount.DataField = "BookingCount"
		Me.txtBookingCount.Height = 0.1875!
		Me.txtBookingCount.Left = 2.8125!
		Me.txtBookingCount.Name = "txtBookingCount"
		Me.txtBookingCount.OutputFormat = resources.GetString("txtBookingCount.OutputFormat")
		Me.txtBookingCount.Style = "font-size: 8pt; text-align: right"
		Me.txtBookingCount.Text = "BookingCount"
		Me.txtBookingCount.Top = 0!
		Me.txtBookingCount.Width = 0.8125!
		'
		'txtHoursUsed
		'
		Me.txtHoursUsed.DataField = "HoursUsed"
		Me.txtHoursUsed.Height = 0.1875!
		Me.txtHoursUsed.Left = 3.6875!
		Me.txtHoursUsed.Name = "txtHoursUsed"
		Me.txtHoursUsed.OutputFormat = resources.GetString("txtHoursUsed.OutputFormat")
		Me.txtHoursUsed.Style = "font-size: 8pt; text-align: right"
		Me.txtHoursUsed.Text = "HoursUsed"
		Me.txtHoursUsed.Top = 0!
		Me.txtHoursUsed.Width = 0.9375!
		'
		'txtHoursAvailable
		'
		Me.txtHoursAvailable.DataField = "HoursAvailable"
		Me.txtHoursAvailable.Height = 0.1875!
		Me.txtHoursAvailable.Left = 4.6875!
		Me.txtHoursAvailable.Name = "txtHoursAvailable"
		Me.txtHoursAvailable.OutputFormat = resources.GetString("txtHoursAvailable.OutputFormat")
		Me.txtHoursAvailable.Style = "font-size: 8pt; text-align: right"
		Me.txtHoursAvailable.Text = "HoursAvailable"
		Me.txtHoursAvailable.Top = 0!
		Me.txtHoursAvailable.Width = 0.9375!
		'
		'txtPercent
		'
		Me.txtPercent.Height = 0.1875!
		Me.txtPercent.Left = 5.6875!
		Me.txtPercent.Name = "txtPercent"
		Me.txtPercent.OutputFormat = resources.GetString("txtPercent.OutputFormat")
		Me.txtPercent.Style = "font-size: 8pt; text-align: right"
		Me.txtPercent.Text = "Percent"
		Me.txtPercent.Top = 0!
		Me.txtPercent.Width = 0.75!
		'
		'TextBox15
		'
		Me.TextBox15.DataField = "RoomDescription"
		Me.TextBox15.Height = 0.1875!
		Me.TextBox15.Left = 0!
		Me.TextBox15.Name = "TextBox15"
		Me.TextBox15.Style = "font-size: 8pt"
		Me.TextBox15.Text = "RoomDescription"
		Me.TextBox15.Top = 0!
		Me.TextBox15.Width = 2.75!
		'
		'txtUtilizationCost
		'
		Me.txtUtilizationCost.DataField = "UtilizationCost"
		Me.txtUtilizationCost.Height = 0.1875!
		Me.txtUtilizationCost.Left = 7.375!
		Me.txtUtilizationCost.Name = "txtUtilizationCost"
		Me.txtUtilizationCost.OutputFormat = resources.GetString("txtUtilizationCost.OutputFormat")
		Me.txtUtilizationCost.Style = "font-size: 8pt; text-align: right"
		Me.txtUtilizationCost.Text = "UtilizationCost"
		Me.txtUtilizationCost.Top = 0!
		Me.txtUtilizationCost.Width = 0.8125!
		'
		'txtHoursVacant
		'
		Me.txtHoursVacant.DataField = "HoursVacant"
		Me.txtHoursVacant.Height = 0.1875!
		Me.txtHoursVacant.Left = 8.25!
		Me.txtHoursVacant.Name = "txtHoursVacant"
		Me.txtHoursVacant.OutputFormat = resources.GetString("txtHoursVacant.OutputFormat")
		Me.txtHoursVacant.Style = "font-size: 8pt; text-align: right"
		Me.txtHoursVacant.Text = "HoursVacant"
		Me.txtHoursVacant.Top = 0!
		Me.txtHoursVacant.Width = 0.8125!
		'
		'txtVacancyCost
		'
		Me.txtVacancyCost.DataField = "VacancyCost"
		Me.txtVacancyCost.Height = 0.1875!
		Me.txtVacancyCost.Left = 9.125!
		Me.txtVacancyCost.Name = "txtVacancyCost"
		Me.txtVacancyCost.OutputFormat = resources.GetString("txtVacancyCost.OutputFormat")
		Me.txtVacancyCost.Style = "font-size: 8pt; text-align: right"
		Me.txtVacancyCost.Text = "VacancyCost"
		Me.txtVacancyCost.Top = 0!
		Me.txtVacancyCost.Width = 0.8125!
		'
		'txtUtilizationCategory
		'
		Me.txtUtilizationCategory.DataField = "UtilizationCategory"
		Me.txtUtilizationCategory.Height = 0.1875!
		Me.txtUtilizationCategory.Left = 6.5!
		Me.txtUtilizationCategory.Name = "txtUtilizationCategory"
		Me.txtUtilizationCategory.OutputFormat = resources.GetString("txtUtilizationCategory.OutputFormat")
		Me.txtUtilizationCategory.Style = "font-size: 8pt; text-align: right"
		Me.txtUtilizationCategory.Text = "UtilizationCategory"
		Me.txtUtilizationCategory.Top = 0!
		Me.txtUtilizationCategory.Visible = False
		Me.txtUtilizationCategory.Width = 0.8125!
		'
		'PageFooter
		'
		Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
		Me.PageFooter.Height = 0.3958333!
		Me.PageFooter.Name = "PageFooter"
		'
		'Line3
		'
		Me.Line3.Height = 0!
		Me.Line3.Left = 0!
		Me.Line3.LineWeight = 1.0!
		Me.Line3.Name = "Line3"
		Me.Line3.Top = 0.07291666!
		Me.Line3.Width = 10.0!
		Me.Line3.X1 = 0!
		Me.Line3.X2 = 10.0!
		Me.Line3.Y1 = 0.07291666!
		Me.Line3.Y2 = 0.07291666!
		'
		'lblTELLERA
		'
		Me.lblTELLERA.Height = 0.1875!
		Me.lblTELLERA.HyperLink = Nothing
		Me.lblTELLERA.Left = 4.0!
		Me.lblTELLERA.Name = "lblTELLERA"
		Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
		Me.lblTELLERA.Text = "TELLERA Enterprise"
		Me.lblTELLERA.Top = 0.1354167!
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
		Me.lblReportFooterDate.Top = 0.1428611!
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
		Me.lblPages.Top = 0.1354167!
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
		Me.txtPageNumber.Top = 0.1354167!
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
		Me.txtNumberOfPages.Top = 0.1354167!
		Me.txtNumberOfPages.Visible = False
		Me.txtNumberOfPages.Width = 0.1875!
		'
		'ReportHeader
		'
		Me.ReportHeader.Height = 0.0!
		Me.ReportHeader.Name = "ReportHeader"
		'
		'ReportFooter
		'
		Me.ReportFooter.Height = 0.0!
		Me.ReportFooter.Name = "ReportFooter"
		'
		'txtTotalBookings
		'
		Me.txtTotalBookings.DataField = "BookingCount"
		Me.txtTotalBookings.Height = 0.1875!
		Me.txtTotalBookings.Left = 2.8125!
		Me.txtTotalBookings.Name = "txtTotalBookings"
		Me.txtTotalBookings.OutputFormat = resources.GetString("txtTotalBookings.OutputFormat")
		Me.txtTotalBookings.Style = "font-size: 8pt; text-align: right"
		Me.txtTotalBookings.SummaryGroup = "ghCurrency"
		Me.txtTotalBookings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.txtTotalBookings.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.txtTotalBookings.Text = "BookingCount"
		Me.txtTotalBookings.Top = 0.0625!
		Me.txtTotalBookings.Width = 0.8125!
		'
		'lblCurrencyTotal
		'
		Me.lblCurrencyTotal.Height = 0.1875!
		Me.lblCurrencyTotal.Left = 0.532!
		Me.lblCurrencyTotal.Name = "lblCurrencyTotal"
		Me.lblCurrencyTotal.Style = "font-size: 8pt; text-align: right"
		Me.lblCurrencyTotal.Text = "Grand Total"
		Me.lblCurrencyTotal.Top = 0.0625!
		Me.lblCurrencyTotal.Width = 2.218!
		'
		'Line8
		'
		Me.Line8.Height = 0!
		Me.Line8.Left = 2.8125!
		Me.Line8.LineWeight = 1.0!
		Me.Line8.Name = "Line8"
		Me.Line8.Top = 0.006944448!
		Me.Line8.Width = 0.8125!
		Me.Line8.X1 = 2.8125!
		Me.Line8.X2 = 3.625!
		Me.Line8.Y1 = 0.006944448!
		Me.Line8.Y2 = 0.006944448!
		'
		'rfHoursUsed
		'
		Me.rfHoursUsed.DataField = "HoursUsed"
		Me.rfHoursUsed.Height = 0.1875!
		Me.rfHoursUsed.Left = 3.6875!
		Me.rfHoursUsed.Name = "rfHoursUsed"
		Me.rfHoursUsed.OutputFormat = resources.GetString("rfHoursUsed.OutputFormat")
		Me.rfHoursUsed.Style = "font-size: 8pt; text-align: right"
		Me.rfHoursUsed.SummaryGroup = "ghCurrency"
		Me.rfHoursUsed.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.rfHoursUsed.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.rfHoursUsed.Text = "HoursUsed"
		Me.rfHoursUsed.Top = 0.0625!
		Me.rfHoursUsed.Width = 0.9375!
		'
		'rfHoursAvailable
		'
		Me.rfHoursAvailable.DataField = "HoursAvailable"
		Me.rfHoursAvailable.Height = 0.1875!
		Me.rfHoursAvailable.Left = 4.6875!
		Me.rfHoursAvailable.Name = "rfHoursAvailable"
		Me.rfHoursAvailable.OutputFormat = resources.GetString("rfHoursAvailable.OutputFormat")
		Me.rfHoursAvailable.Style = "font-size: 8pt; text-align: right"
		Me.rfHoursAvailable.SummaryGroup = "ghCurrency"
		Me.rfHoursAvailable.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.rfHoursAvailable.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.rfHoursAvailable.Text = "HoursAvailable"
		Me.rfHoursAvailable.Top = 0.0625!
		Me.rfHoursAvailable.Width = 0.9375!
		'
		'rfPercent
		'
		Me.rfPercent.Height = 0.1875!
		Me.rfPercent.Left = 5.6875!
		Me.rfPercent.Name = "rfPercent"
		Me.rfPercent.OutputFormat = resources.GetString("rfPercent.OutputFormat")
		Me.rfPercent.Style = "font-size: 8pt; text-align: right"
		Me.rfPercent.SummaryGroup = "ghCurrency"
		Me.rfPercent.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.rfPercent.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.rfPercent.Text = "Percent"
		Me.rfPercent.Top = 0.0625!
		Me.rfPercent.Width = 0.75!
		'
		'Line10
		'
		Me.Line10.Height = 0!
		Me.Line10.Left = 3.6875!
		Me.Line10.LineWeight = 1.0!
		Me.Line10.Name = "Line10"
		Me.Line10.Top = 0.006944448!
		Me.Line10.Width = 0.9375!
		Me.Line10.X1 = 3.6875!
		Me.Line10.X2 = 4.625!
		Me.Line10.Y1 = 0.006944448!
		Me.Line10.Y2 = 0.006944448!
		'
		'Line12
		'
		Me.Line12.Height = 0!
		Me.Line12.Left = 4.6875!
		Me.Line12.LineWeight = 1.0!
		Me.Line12.Name = "Line12"
		Me.Line12.Top = 0.006944448!
		Me.Line12.Width = 0.9375!
		Me.Line12.X1 = 4.6875!
		Me.Line12.X2 = 5.625!
		Me.Line12.Y1 = 0.006944448!
		Me.Line12.Y2 = 0.006944448!
		'
		'Line14
		'
		Me.Line14.Height = 0!
		Me.Line14.Left = 5.6875!
		Me.Line14.LineWeight = 1.0!
		Me.Line14.Name = "Line14"
		Me.Line14.Top = 0.006944448!
		Me.Line14.Width = 0.75!
		Me.Line14.X1 = 5.6875!
		Me.Line14.X2 = 6.4375!
		Me.Line14.Y1 = 0.006944448!
		Me.Line14.Y2 = 0.006944448!
		'
		'linRFUtilizationCost
		'
		Me.linRFUtilizationCost.Height = 0!
		Me.linRFUtilizationCost.Left = 7.375!
		Me.linRFUtilizationCost.LineWeight = 1.0!
		Me.linRFUtilizationCost.Name = "linRFUtilizationCost"
		Me.linRFUtilizationCost.Top = 0!
		Me.linRFUtilizationCost.Width = 0.8125!
		Me.linRFUtilizationCost.X1 = 7.375!
		Me.linRFUtilizationCost.X2 = 8.1875!
		Me.linRFUtilizationCost.Y1 = 0!
		Me.linRFUtilizationCost.Y2 = 0!
		'
		'rfUtilizationCost
		'
		Me.rfUtilizationCost.DataField = "UtilizationCost"
		Me.rfUtilizationCost.Height = 0.1875!
		Me.rfUtilizationCost.Left = 7.375!
		Me.rfUtilizationCost.Name = "rfUtilizationCost"
		Me.rfUtilizationCost.OutputFormat = resources.GetString("rfUtilizationCost.OutputFormat")
		Me.rfUtilizationCost.Style = "font-size: 8pt; text-align: right"
		Me.rfUtilizationCost.SummaryGroup = "ghCurrency"
		Me.rfUtilizationCost.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.rfUtilizationCost.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.rfUtilizationCost.Text = "UtilizationCost"
		Me.rfUtilizationCost.Top = 0.0625!
		Me.rfUtilizationCost.Width = 0.8125!
		'
		'linRFHoursVacant
		'
		Me.linRFHoursVacant.Height = 0!
		Me.linRFHoursVacant.Left = 8.25!
		Me.linRFHoursVacant.LineWeight = 1.0!
		Me.linRFHoursVacant.Name = "linRFHoursVacant"
		Me.linRFHoursVacant.Top = 0!
		Me.linRFHoursVacant.Width = 0.8125!
		Me.linRFHoursVacant.X1 = 8.25!
		Me.linRFHoursVacant.X2 = 9.0625!
		Me.linRFHoursVacant.Y1 = 0!
		Me.linRFHoursVacant.Y2 = 0!
		'
		'rfHoursVacant
		'
		Me.rfHoursVacant.DataField = "HoursVacant"
		Me.rfHoursVacant.Height = 0.1875!
		Me.rfHoursVacant.Left = 8.25!
		Me.rfHoursVacant.Name = "rfHoursVacant"
		Me.rfHoursVacant.OutputFormat = resources.GetString("rfHoursVacant.OutputFormat")
		Me.rfHoursVacant.Style = "font-size: 8pt; text-align: right"
		Me.rfHoursVacant.SummaryGroup = "ghCurrency"
		Me.rfHoursVacant.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.rfHoursVacant.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.rfHoursVacant.Text = "HoursVacant"
		Me.rfHoursVacant.Top = 0.0625!
		Me.rfHoursVacant.Width = 0.8125!
		'
		'linRFVacancyCost
		'
		Me.linRFVacancyCost.Height = 0!
		Me.linRFVacancyCost.Left = 9.125!
		Me.linRFVacancyCost.LineWeight = 1.0!
		Me.linRFVacancyCost.Name = "linRFVacancyCost"
		Me.linRFVacancyCost.Top = 0!
		Me.linRFVacancyCost.Width = 0.8125!
		Me.linRFVacancyCost.X1 = 9.125!
		Me.linRFVacancyCost.X2 = 9.9375!
		Me.linRFVacancyCost.Y1 = 0!
		Me.linRFVacancyCost.Y2 = 0!
		'
		'rfVacancyCost
		'
		Me.rfVacancyCost.DataField = "VacancyCost"
		Me.rfVacancyCost.Height = 0.1875!
		Me.rfVacancyCost.Left = 9.125!
		Me.rfVacancyCost.Name = "rfVacancyCost"
		Me.rfVacancyCost.OutputFormat = resources.GetString("rfVacancyCost.OutputFormat")
		Me.rfVacancyCost.Style = "font-size: 8pt; text-align: right"
		Me.rfVacancyCost.SummaryGroup = "ghCurrency"
		Me.rfVacancyCost.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.rfVacancyCost.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.rfVacancyCost.Text = "VacancyCost"
		Me.rfVacancyCost.Top = 0.0625!
		Me.rfVacancyCost.Width = 0.8125!
		'
		'ghBuilding
		'
		Me.ghBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBuildingDescription})
		Me.ghBuilding.DataField = "BuildingDescription"
		Me.ghBuilding.Height = 0.3020833!
		Me.ghBuilding.Name = "ghBuilding"
		'
		'txtBuildingDescription
		'
		Me.txtBuildingDescription.DataField = "BuildingDescription"
		Me.txtBuildingDescription.Height = 0.1875!
		Me.txtBuildingDescription.Left = 0!
		Me.txtBuildingDescription.Name = "txtBuildingDescription"
		Me.txtBuildingDescription.Style = "font-weight: normal"
		Me.txtBuildingDescription.Text = "BuildingDescription"
		Me.txtBuildingDescription.Top = 0.0625!
		Me.txtBuildingDescription.Width = 2.8125!
		'
		'gfBuilding
		'
		Me.gfBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox16, Me.TextBox17, Me.Line18, Me.gfHoursUsed, Me.gfHoursAvailable, Me.gfPercent, Me.Line19, Me.Line20, Me.Line21, Me.linBuildingUtililzationCost, Me.gfUtilizationCost, Me.linBuildingHoursVacant, Me.gfHoursVacant, Me.linBuildingVacancyCost, Me.gfVacancyCost})
		Me.gfBuilding.Height = 0.40625!
		Me.gfBuilding.Name = "gfBuilding"
		'
		'TextBox16
		'
		Me.TextBox16.DataField = "BookingCount"
		Me.TextBox16.Height = 0.1875!
		Me.TextBox16.Left = 2.8125!
		Me.TextBox16.Name = "TextBox16"
		Me.TextBox16.OutputFormat = resources.GetString("TextBox16.OutputFormat")
		Me.TextBox16.Style = "font-size: 8pt; text-align: right"
		Me.TextBox16.SummaryGroup = "ghBuilding"
		Me.TextBox16.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.TextBox16.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.TextBox16.Text = "BookingCount"
		Me.TextBox16.Top = 0.125!
		Me.TextBox16.Width = 0.8125!
		'
		'TextBox17
		'
		Me.TextBox17.Height = 0.1875!
		Me.TextBox17.Left = 2.25!
		Me.TextBox17.Name = "TextBox17"
		Me.TextBox17.Style = "font-size: 8pt; text-align: right"
		Me.TextBox17.Text = "Total"
		Me.TextBox17.Top = 0.125!
		Me.TextBox17.Width = 0.5!
		'
		'Line18
		'
		Me.Line18.Height = 0!
		Me.Line18.Left = 2.8125!
		Me.Line18.LineWeight = 1.0!
		Me.Line18.Name = "Line18"
		Me.Line18.Top = 0.06944445!
		Me.Line18.Width = 0.8125!
		Me.Line18.X1 = 2.8125!
		Me.Line18.X2 = 3.625!
		Me.Line18.Y1 = 0.06944445!
		Me.Line18.Y2 = 0.06944445!
		'
		'gfHoursUsed
		'
		Me.gfHoursUsed.DataField = "HoursUsed"
		Me.gfHoursUsed.Height = 0.1875!
		Me.gfHoursUsed.Left = 3.6875!
		Me.gfHoursUsed.Name = "gfHoursUsed"
		Me.gfHoursUsed.OutputFormat = resources.GetString("gfHoursUsed.OutputFormat")
		Me.gfHoursUsed.Style = "font-size: 8pt; text-align: right"
		Me.gfHoursUsed.SummaryGroup = "ghBuilding"
		Me.gfHoursUsed.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.gfHoursUsed.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.gfHoursUsed.Text = "HoursUsed"
		Me.gfHoursUsed.Top = 0.125!
		Me.gfHoursUsed.Width = 0.9375!
		'
		'gfHoursAvailable
		'
		Me.gfHoursAvailable.DataField = "HoursAvailable"
		Me.gfHoursAvailable.Height = 0.1875!
		Me.gfHoursAvailable.Left = 4.6875!
		Me.gfHoursAvailable.Name = "gfHoursAvailable"
		Me.gfHoursAvailable.OutputFormat = resources.GetString("gfHoursAvailable.OutputFormat")
		Me.gfHoursAvailable.Style = "font-size: 8pt; text-align: right"
		Me.gfHoursAvailable.SummaryGroup = "ghBuilding"
		Me.gfHoursAvailable.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.gfHoursAvailable.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.gfHoursAvailable.Text = "HoursAvailable"
		Me.gfHoursAvailable.Top = 0.125!
		Me.gfHoursAvailable.Width = 0.9375!
		'
		'gfPercent
		'
		Me.gfPercent.Height = 0.1875!
		Me.gfPercent.Left = 5.6875!
		Me.gfPercent.Name = "gfPercent"
		Me.gfPercent.OutputFormat = resources.GetString("gfPercent.OutputFormat")
		Me.gfPercent.Style = "font-size: 8pt; text-align: right"
		Me.gfPercent.SummaryGroup = "ghBuilding"
		Me.gfPercent.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.gfPercent.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.gfPercent.Text = "Percent"
		Me.gfPercent.Top = 0.125!
		Me.gfPercent.Width = 0.75!
		'
		'Line19
		'
		Me.Line19.Height = 0!
		Me.Line19.Left = 3.6875!
		Me.Line19.LineWeight = 1.0!
		Me.Line19.Name = "Line19"
		Me.Line19.Top = 0.06944445!
		Me.Line19.Width = 0.9375!
		Me.Line19.X1 = 3.6875!
		Me.Line19.X2 = 4.625!
		Me.Line19.Y1 = 0.06944445!
		Me.Line19.Y2 = 0.06944445!
		'
		'Line20
		'
		Me.Line20.Height = 0!
		Me.Line20.Left = 4.6875!
		Me.Line20.LineWeight = 1.0!
		Me.Line20.Name = "Line20"
		Me.Line20.Top = 0.06944445!
		Me.Line20.Width = 0.9375!
		Me.Line20.X1 = 4.6875!
		Me.Line20.X2 = 5.625!
		Me.Line20.Y1 = 0.06944445!
		Me.Line20.Y2 = 0.06944445!
		'
		'Line21
		'
		Me.Line21.Height = 0!
		Me.Line21.Left = 5.6875!
		Me.Line21.LineWeight = 1.0!
		Me.Line21.Name = "Line21"
		Me.Line21.Top = 0.06944445!
		Me.Line21.Width = 0.75!
		Me.Line21.X1 = 5.6875!
		Me.Line21.X2 = 6.4375!
		Me.Line21.Y1 = 0.06944445!
		Me.Line21.Y2 = 0.06944445!
		'
		'linBuildingUtililzationCost
		'
		Me.linBuildingUtililzationCost.Height = 0!
		Me.linBuildingUtililzationCost.Left = 7.375!
		Me.linBuildingUtililzationCost.LineWeight = 1.0!
		Me.linBuildingUtililzationCost.Name = "linBuildingUtililzationCost"
		Me.linBuildingUtililzationCost.Top = 0.0625!
		Me.linBuildingUtililzationCost.Width = 0.8125!
		Me.linBuildingUtililzationCost.X1 = 7.375!
		Me.linBuildingUtililzationCost.X2 = 8.1875!
		Me.linBuildingUtililzationCost.Y1 = 0.0625!
		Me.linBuildingUtililzationCost.Y2 = 0.0625!
		'
		'gfUtilizationCost
		'
		Me.gfUtilizationCost.DataField = "UtilizationCost"
		Me.gfUtilizationCost.Height = 0.1875!
		Me.gfUtilizationCost.Left = 7.375!
		Me.gfUtilizationCost.Name = "gfUtilizationCost"
		Me.gfUtilizationCost.OutputFormat = resources.GetString("gfUtilizationCost.OutputFormat")
		Me.gfUtilizationCost.Style = "font-size: 8pt; text-align: right"
		Me.gfUtilizationCost.SummaryGroup = "ghBuilding"
		Me.gfUtilizationCost.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.gfUtilizationCost.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.gfUtilizationCost.Text = "UtilizationCost"
		Me.gfUtilizationCost.Top = 0.125!
		Me.gfUtilizationCost.Width = 0.8125!
		'
		'linBuildingHoursVacant
		'
		Me.linBuildingHoursVacant.Height = 0!
		Me.linBuildingHoursVacant.Left = 8.25!
		Me.linBuildingHoursVacant.LineWeight = 1.0!
		Me.linBuildingHoursVacant.Name = "linBuildingHoursVacant"
		Me.linBuildingHoursVacant.Top = 0.0625!
		Me.linBuildingHoursVacant.Width = 0.8125!
		Me.linBuildingHoursVacant.X1 = 8.25!
		Me.linBuildingHoursVacant.X2 = 9.0625!
		Me.linBuildingHoursVacant.Y1 = 0.0625!
		Me.linBuildingHoursVacant.Y2 = 0.0625!
		'
		'gfHoursVacant
		'
		Me.gfHoursVacant.DataField = "HoursVacant"
		Me.gfHoursVacant.Height = 0.1875!
		Me.gfHoursVacant.Left = 8.25!
		Me.gfHoursVacant.Name = "gfHoursVacant"
		Me.gfHoursVacant.OutputFormat = resources.GetString("gfHoursVacant.OutputFormat")
		Me.gfHoursVacant.Style = "font-size: 8pt; text-align: right"
		Me.gfHoursVacant.SummaryGroup = "ghBuilding"
		Me.gfHoursVacant.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.gfHoursVacant.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.gfHoursVacant.Text = "HoursVacant"
		Me.gfHoursVacant.Top = 0.125!
		Me.gfHoursVacant.Width = 0.8125!
		'
		'linBuildingVacancyCost
		'
		Me.linBuildingVacancyCost.Height = 0!
		Me.linBuildingVacancyCost.Left = 9.125!
		Me.linBuildingVacancyCost.LineWeight = 1.0!
		Me.linBuildingVacancyCost.Name = "linBuildingVacancyCost"
		Me.linBuildingVacancyCost.Top = 0.0625!
		Me.linBuildingVacancyCost.Width = 0.8125!
		Me.linBuildingVacancyCost.X1 = 9.125!
		Me.linBuildingVacancyCost.X2 = 9.9375!
		Me.linBuildingVacancyCost.Y1 = 0.0625!
		Me.linBuildingVacancyCost.Y2 = 0.0625!
		'
		'gfVacancyCost
		'
		Me.gfVacancyCost.DataField = "VacancyCost"
		Me.gfVacancyCost.Height = 0.1875!
		Me.gfVacancyCost.Left = 9.125!
		Me.gfVacancyCost.Name = "gfVacancyCost"
		Me.gfVacancyCost.OutputFormat = resources.GetString("gfVacancyCost.OutputFormat")
		Me.gfVacancyCost.Style = "font-size: 8pt; text-align: right"
		Me.gfVacancyCost.SummaryGroup = "ghBuilding"
		Me.gfVacancyCost.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.gfVacancyCost.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.gfVacancyCost.Text = "VacancyCost"
		Me.gfVacancyCost.Top = 0.125!
		Me.gfVacancyCost.Width = 0.8125!
		'
		'ghLevel
		'
		Me.ghLevel.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtLevelDescription})
		Me.ghLevel.DataField = "Level"
		Me.ghLevel.Height = 0.2916667!
		Me.ghLevel.Name = "ghLevel"
		'
		'txtLevelDescription
		'
		Me.txtLevelDescription.DataField = "LevelDescription"
		Me.txtLevelDescription.Height = 0.1875!
		Me.txtLevelDescription.Left = 0!
		Me.txtLevelDescription.Name = "txtLevelDescription"
		Me.txtLevelDescription.Style = "font-weight: bold"
		Me.txtLevelDescription.Text = "LevelDescription"
		Me.txtLevelDescription.Top = 0.063!
		Me.txtLevelDescription.Width = 4.5625!
		'
		'gfLevel
		'
		Me.gfLevel.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox1, Me.TextBox2, Me.Line1, Me.txtLevelHoursUsed, Me.txtLevelHoursAvailable, Me.txtLevelPercent, Me.Line2, Me.Line4, Me.Line5, Me.linLevelUtilizationCost, Me.txtLevelUtilizationCost, Me.linLevelHoursVacant, Me.txtLevelHoursVacant, Me.linLevelVacancyCost, Me.txtLevelVacancyCost})
		Me.gfLevel.Height = 0.3854167!
		Me.gfLevel.Name = "gfLevel"
		'
		'TextBox1
		'
		Me.TextBox1.DataField = "BookingCount"
		Me.TextBox1.Height = 0.1875!
		Me.TextBox1.Left = 2.8125!
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.OutputFormat = resources.GetString("TextBox1.OutputFormat")
		Me.TextBox1.Style = "font-size: 8pt; text-align: right"
		Me.TextBox1.SummaryGroup = "ghLevel"
		Me.TextBox1.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.TextBox1.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.TextBox1.Text = "BookingCount"
		Me.TextBox1.Top = 0.125!
		Me.TextBox1.Width = 0.8125!
		'
		'TextBox2
		'
		Me.TextBox2.Height = 0.1875!
		Me.TextBox2.Left = 2.0625!
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.Style = "font-size: 8pt; text-align: right"
		Me.TextBox2.Text = "Level Total"
		Me.TextBox2.Top = 0.125!
		Me.TextBox2.Width = 0.6875!
		'
		'Line1
		'
		Me.Line1.Height = 0!
		Me.Line1.Left = 2.8125!
		Me.Line1.LineWeight = 1.0!
		Me.Line1.Name = "Line1"
		Me.Line1.Top = 0.0625!
		Me.Line1.Width = 0.8125!
		Me.Line1.X1 = 2.8125!
		Me.Line1.X2 = 3.625!
		Me.Line1.Y1 = 0.0625!
		Me.Line1.Y2 = 0.0625!
		'
		'txtLevelHoursUsed
		'
		Me.txtLevelHoursUsed.DataField = "HoursUsed"
		Me.txtLevelHoursUsed.Height = 0.1875!
		Me.txtLevelHoursUsed.Left = 3.6875!
		Me.txtLevelHoursUsed.Name = "txtLevelHoursUsed"
		Me.txtLevelHoursUsed.OutputFormat = resources.GetString("txtLevelHoursUsed.OutputFormat")
		Me.txtLevelHoursUsed.Style = "font-size: 8pt; text-align: right"
		Me.txtLevelHoursUsed.SummaryGroup = "ghLevel"
		Me.txtLevelHoursUsed.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.txtLevelHoursUsed.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.txtLevelHoursUsed.Text = "HoursUsed"
		Me.txtLevelHoursUsed.Top = 0.125!
		Me.txtLevelHoursUsed.Width = 0.9375!
		'
		'txtLevelHoursAvailable
		'
		Me.txtLevelHoursAvailable.DataField = "HoursAvailable"
		Me.txtLevelHoursAvailable.Height = 0.1875!
		Me.txtLevelHoursAvailable.Left = 4.6875!
		Me.txtLevelHoursAvailable.Name = "txtLevelHoursAvailable"
		Me.txtLevelHoursAvailable.OutputFormat = resources.GetString("txtLevelHoursAvailable.OutputFormat")
		Me.txtLevelHoursAvailable.Style = "font-size: 8pt; text-align: right"
		Me.txtLevelHoursAvailable.SummaryGroup = "ghLevel"
		Me.txtLevelHoursAvailable.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.txtLevelHoursAvailable.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.txtLevelHoursAvailable.Text = "HoursAvailable"
		Me.txtLevelHoursAvailable.Top = 0.125!
		Me.txtLevelHoursAvailable.Width = 0.9375!
		'
		'txtLevelPercent
		'
		Me.txtLevelPercent.Height = 0.1875!
		Me.txtLevelPercent.Left = 5.6875!
		Me.txtLevelPercent.Name = "txtLevelPercent"
		Me.txtLevelPercent.OutputFormat = resources.GetString("txtLevelPercent.OutputFormat")
		Me.txtLevelPercent.Style = "font-size: 8pt; text-align: right"
		Me.txtLevelPercent.SummaryGroup = "ghLevel"
		Me.txtLevelPercent.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.txtLevelPercent.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.txtLevelPercent.Text = "Percent"
		Me.txtLevelPercent.Top = 0.125!
		Me.txtLevelPercent.Width = 0.75!
		'
		'Line2
		'
		Me.Line2.Height = 0!
		Me.Line2.Left = 3.6875!
		Me.Line2.LineWeight = 1.0!
		Me.Line2.Name = "Line2"
		Me.Line2.Top = 0.0625!
		Me.Line2.Width = 0.9375!
		Me.Line2.X1 = 3.6875!
		Me.Line2.X2 = 4.625!
		Me.Line2.Y1 = 0.0625!
		Me.Line2.Y2 = 0.0625!
		'
		'Line4
		'
		Me.Line4.Height = 0!
		Me.Line4.Left = 4.6875!
		Me.Line4.LineWeight = 1.0!
		Me.Line4.Name = "Line4"
		Me.Line4.Top = 0.0625!
		Me.Line4.Width = 0.9375!
		Me.Line4.X1 = 4.6875!
		Me.Line4.X2 = 5.625!
		Me.Line4.Y1 = 0.0625!
		Me.Line4.Y2 = 0.0625!
		'
		'Line5
		'
		Me.Line5.Height = 0!
		Me.Line5.Left = 5.6875!
		Me.Line5.LineWeight = 1.0!
		Me.Line5.Name = "Line5"
		Me.Line5.Top = 0.0625!
		Me.Line5.Width = 0.75!
		Me.Line5.X1 = 5.6875!
		Me.Line5.X2 = 6.4375!
		Me.Line5.Y1 = 0.0625!
		Me.Line5.Y2 = 0.0625!
		'
		'linLevelUtilizationCost
		'
		Me.linLevelUtilizationCost.Height = 0!
		Me.linLevelUtilizationCost.Left = 7.375!
		Me.linLevelUtilizationCost.LineWeight = 1.0!
		Me.linLevelUtilizationCost.Name = "linLevelUtilizationCost"
		Me.linLevelUtilizationCost.Top = 0.0625!
		Me.linLevelUtilizationCost.Width = 0.8125!
		Me.linLevelUtilizationCost.X1 = 7.375!
		Me.linLevelUtilizationCost.X2 = 8.1875!
		Me.linLevelUtilizationCost.Y1 = 0.0625!
		Me.linLevelUtilizationCost.Y2 = 0.0625!
		'
		'txtLevelUtilizationCost
		'
		Me.txtLevelUtilizationCost.DataField = "UtilizationCost"
		Me.txtLevelUtilizationCost.Height = 0.1875!
		Me.txtLevelUtilizationCost.Left = 7.375!
		Me.txtLevelUtilizationCost.Name = "txtLevelUtilizationCost"
		Me.txtLevelUtilizationCost.OutputFormat = resources.GetString("txtLevelUtilizationCost.OutputFormat")
		Me.txtLevelUtilizationCost.Style = "font-size: 8pt; text-align: right"
		Me.txtLevelUtilizationCost.SummaryGroup = "ghLevel"
		Me.txtLevelUtilizationCost.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.txtLevelUtilizationCost.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.txtLevelUtilizationCost.Text = "UtilizationCost"
		Me.txtLevelUtilizationCost.Top = 0.125!
		Me.txtLevelUtilizationCost.Width = 0.8125!
		'
		'linLevelHoursVacant
		'
		Me.linLevelHoursVacant.Height = 0!
		Me.linLevelHoursVacant.Left = 8.25!
		Me.linLevelHoursVacant.LineWeight = 1.0!
		Me.linLevelHoursVacant.Name = "linLevelHoursVacant"
		Me.linLevelHoursVacant.Top = 0.0625!
		Me.linLevelHoursVacant.Width = 0.8125!
		Me.linLevelHoursVacant.X1 = 8.25!
		Me.linLevelHoursVacant.X2 = 9.0625!
		Me.linLevelHoursVacant.Y1 = 0.0625!
		Me.linLevelHoursVacant.Y2 = 0.0625!
		'
		'txtLevelHoursVacant
		'
		Me.txtLevelHoursVacant.DataField = "HoursVacant"
		Me.txtLevelHoursVacant.Height = 0.1875!
		Me.txtLevelHoursVacant.Left = 8.25!
		Me.txtLevelHoursVacant.Name = "txtLevelHoursVacant"
		Me.txtLevelHoursVacant.OutputFormat = resources.GetString("txtLevelHoursVacant.OutputFormat")
		Me.txtLevelHoursVacant.Style = "font-size: 8pt; text-align: right"
		Me.txtLevelHoursVacant.SummaryGroup = "ghLevel"
		Me.txtLevelHoursVacant.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.txtLevelHoursVacant.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.txtLevelHoursVacant.Text = "HoursVacant"
		Me.txtLevelHoursVacant.Top = 0.125!
		Me.txtLevelHoursVacant.Width = 0.8125!
		'
		'linLevelVacancyCost
		'
		Me.linLevelVacancyCost.Height = 0!
		Me.linLevelVacancyCost.Left = 9.125!
		Me.linLevelVacancyCost.LineWeight = 1.0!
		Me.linLevelVacancyCost.Name = "linLevelVacancyCost"
		Me.linLevelVacancyCost.Top = 0.0625!
		Me.linLevelVacancyCost.Width = 0.8125!
		Me.linLevelVacancyCost.X1 = 9.125!
		Me.linLevelVacancyCost.X2 = 9.9375!
		Me.linLevelVacancyCost.Y1 = 0.0625!
		Me.linLevelVacancyCost.Y2 = 0.0625!
		'
		'txtLevelVacancyCost
		'
		Me.txtLevelVacancyCost.DataField = "VacancyCost"
		Me.txtLevelVacancyCost.Height = 0.1875!
		Me.txtLevelVacancyCost.Left = 9.125!
		Me.txtLevelVacancyCost.Name = "txtLevelVacancyCost"
		Me.txtLevelVacancyCost.OutputFormat = resources.GetString("txtLevelVacancyCost.OutputFormat")
		Me.txtLevelVacancyCost.Style = "font-size: 8pt; text-align: right"
		Me.txtLevelVacancyCost.SummaryGroup = "ghLevel"
		Me.txtLevelVacancyCost.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.txtLevelVacancyCost.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.txtLevelVacancyCost.Text = "VacancyCost"
		Me.txtLevelVacancyCost.Top = 0.125!
		Me.txtLevelVacancyCost.Width = 0.8125!
		'
		'ghCurrency
		'
		Me.ghCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCurrencyDescription})
		Me.ghCurrency.DataField = "SymbolID"
		Me.ghCurrency.Height = 0.25!
		Me.ghCurrency.Name = "ghCurrency"
		'
		'txtCurrencyDescription
		'
		Me.txtCurrencyDescription.DataField = "CurrencyDescription"
		Me.txtCurrencyDescription.Height = 0.1875!
		Me.txtCurrencyDescription.Left = 0!
		Me.txtCurrencyDescription.Name = "txtCurrencyDescription"
		Me.txtCurrencyDescription.Text = "CurrencyDescription"
		Me.txtCurrencyDescription.Top = 0.02!
		Me.txtCurrencyDescription.Width = 2.9125!
		'
		'gfCurrency
		'
		Me.gfCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.rfVacancyCost, Me.lblCurrencyTotal, Me.Line8, Me.rfHoursUsed, Me.rfHoursAvailable, Me.rfPercent, Me.Line10, Me.Line12, Me.Line14, Me.linRFUtilizationCost, Me.rfUtilizationCost, Me.linRFHoursVacant, Me.rfHoursVacant, Me.linRFVacancyCost, Me.txtTotalBookings})
		Me.gfCurrency.Height = 0.2916667!
		Me.gfCurrency.Name = "gfCurrency"
		'
		'rptRoomUtilizationWithCost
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
		Me.Sections.Add(Me.ReportHeader)
		Me.Sections.Add(Me.PageHeader)
		Me.Sections.Add(Me.ghCurrency)
		Me.Sections.Add(Me.ghLevel)
		Me.Sections.Add(Me.ghBuilding)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.gfBuilding)
		Me.Sections.Add(Me.gfLevel)
		Me.Sections.Add(Me.gfCurrency)
		Me.Sections.Add(Me.PageFooter)
		Me.Sections.Add(Me.ReportFooter)
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-" & _
				"size: 10pt; color: Black", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Head" & _
				"ing2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblUtilizationCost, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblHoursVacant, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblVacancyCost, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblUtilizationCategory, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtBookingCount, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtHoursUsed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtHoursAvailable, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtUtilizationCost, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtHoursVacant, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtVacancyCost, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtUtilizationCategory, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtTotalBookings, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.rfHoursUsed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.rfHoursAvailable, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.rfPercent, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.rfUtilizationCost, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.rfHoursVacant, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.rfVacancyCost, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtBuildingDescription, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gfHoursUsed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gfHoursAvailable, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gfPercent, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gfUtilizationCost, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gfHoursVacant, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gfVacancyCost, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLevelDescription, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLevelHoursUsed, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLevelHoursAvailable, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLevelPercent, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLevelUtilizationCost, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLevelHoursVacant, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLevelVacancyCost, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents ghBuilding As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBuilding As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblRoomDescription As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBookingCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHoursUsed As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHoursAvailable As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPercent As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalBookings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCurrencyTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents rfHoursUsed As DataDynamics.ActiveReports.TextBox
    Friend WithEvents rfHoursAvailable As DataDynamics.ActiveReports.TextBox
    Friend WithEvents rfPercent As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line14 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line18 As DataDynamics.ActiveReports.Line
    Friend WithEvents gfHoursUsed As DataDynamics.ActiveReports.TextBox
    Friend WithEvents gfHoursAvailable As DataDynamics.ActiveReports.TextBox
    Friend WithEvents gfPercent As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line19 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line20 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line21 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblUtilizationCost As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHoursVacant As DataDynamics.ActiveReports.Label
    Friend WithEvents lblVacancyCost As DataDynamics.ActiveReports.Label
    Friend WithEvents txtUtilizationCost As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHoursVacant As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVacancyCost As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ghLevel As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfLevel As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtLevelDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtLevelHoursUsed As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLevelHoursAvailable As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLevelPercent As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents linRFUtilizationCost As DataDynamics.ActiveReports.Line
    Friend WithEvents rfUtilizationCost As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linRFHoursVacant As DataDynamics.ActiveReports.Line
    Friend WithEvents rfHoursVacant As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linRFVacancyCost As DataDynamics.ActiveReports.Line
    Friend WithEvents rfVacancyCost As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linBuildingUtililzationCost As DataDynamics.ActiveReports.Line
    Friend WithEvents gfUtilizationCost As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linBuildingHoursVacant As DataDynamics.ActiveReports.Line
    Friend WithEvents gfHoursVacant As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linBuildingVacancyCost As DataDynamics.ActiveReports.Line
    Friend WithEvents gfVacancyCost As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linLevelUtilizationCost As DataDynamics.ActiveReports.Line
    Friend WithEvents txtLevelUtilizationCost As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linLevelHoursVacant As DataDynamics.ActiveReports.Line
    Friend WithEvents txtLevelHoursVacant As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linLevelVacancyCost As DataDynamics.ActiveReports.Line
    Friend WithEvents txtLevelVacancyCost As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblUtilizationCategory As DataDynamics.ActiveReports.Label
    Friend WithEvents txtUtilizationCategory As DataDynamics.ActiveReports.TextBox
    Private WithEvents ghCurrency As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents txtCurrencyDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents gfCurrency As DataDynamics.ActiveReports.GroupFooter
End Class
