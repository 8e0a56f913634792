<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptCheckInStatisticsByBuilding
    Inherits DataDynamics.ActiveReports.ActiveReport

    'The report overrides dispose to clean up the component list.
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
    'NOTE: The following procedure is required by the ActiveReport Designer
    'It can be modified using the ActiveReport Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptCheckInStatisticsByBuilding))
      Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
      Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
      Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
      Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
      Me.Line16 = New DataDynamics.ActiveReports.Line()
      Me.lblBuilding = New DataDynamics.ActiveReports.Label()
      Me.lblAmount = New DataDynamics.ActiveReports.Label()
      Me.Label7 = New DataDynamics.ActiveReports.Label()
      Me.Detail = New DataDynamics.ActiveReports.Detail()
      Me.txtBuildingDescription = New DataDynamics.ActiveReports.TextBox()
      Me.txtBookingCount = New DataDynamics.ActiveReports.TextBox()
      Me.txtCheckInActivity = New DataDynamics.ActiveReports.TextBox()
      Me.txtPercent = New DataDynamics.ActiveReports.TextBox()
      Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
      Me.Line3 = New DataDynamics.ActiveReports.Line()
      Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
      Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
      Me.lblPages = New DataDynamics.ActiveReports.Label()
      Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
      Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
      Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader()
      Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter()
      Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
      Me.txtTotalBookings = New DataDynamics.ActiveReports.TextBox()
      Me.Line8 = New DataDynamics.ActiveReports.Line()
      Me.rfPercent = New DataDynamics.ActiveReports.TextBox()
      Me.txtTotalCheckInActivity = New DataDynamics.ActiveReports.TextBox()
      Me.Label1 = New DataDynamics.ActiveReports.Label()
      CType(Me.lblCompanyName,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.lblReportTitle,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.txtReportComment,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.lblBuilding,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.lblAmount,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.Label7,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.txtBuildingDescription,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.txtBookingCount,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.txtCheckInActivity,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.txtPercent,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.lblTELLERA,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.lblReportFooterDate,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.lblPages,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.txtPageNumber,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.txtNumberOfPages,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.txtTotal,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.txtTotalBookings,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.rfPercent,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.txtTotalCheckInActivity,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me.Label1,System.ComponentModel.ISupportInitialize).BeginInit
      CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
      '
      'PageHeader
      '
      Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.txtReportComment, Me.Line16, Me.lblBuilding, Me.lblAmount, Me.Label7, Me.Label1})
      Me.PageHeader.Height = 1.020833!
      Me.PageHeader.Name = "PageHeader"
      '
      'lblCompanyName
      '
      Me.lblCompanyName.Height = 0.25!
      Me.lblCompanyName.HyperLink = Nothing
      Me.lblCompanyName.Left = 0!
      Me.lblCompanyName.Name = "lblCompanyName"
      Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
      Me.lblCompanyName.Text = "Contoso Holdings Ltd."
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
      Me.lblReportTitle.Text = "Check In Statistics"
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
      'lblBuilding
      '
      Me.lblBuilding.Height = 0.1875!
      Me.lblBuilding.HyperLink = Nothing
      Me.lblBuilding.Left = 0.0625!
      Me.lblBuilding.Name = "lblBuilding"
      Me.lblBuilding.Style = "font-size: 10pt; font-weight: bold"
      Me.lblBuilding.Text = "Building"
      Me.lblBuilding.Top = 0.8125!
      Me.lblBuilding.Width = 3.3125!
      '
      'lblAmount
      '
      Me.lblAmount.Height = 0.1875!
      Me.lblAmount.HyperLink = Nothing
      Me.lblAmount.Left = 3.4375!
      Me.lblAmount.Name = "lblAmount"
      Me.lblAmount.Style = "font-size: 10pt; font-weight: bold; text-align: right"
      Me.lblAmount.Text = "Bookings"
      Me.lblAmount.Top = 0.8125!
      Me.lblAmount.Width = 1.1875!
      '
      'Label7
      '
      Me.Label7.Height = 0.1875!
      Me.Label7.HyperLink = Nothing
      Me.Label7.Left = 4.6875!
      Me.Label7.Name = "Label7"
      Me.Label7.Style = "font-size: 10pt; font-weight: bold; text-align: right; vertical-align: top"
      Me.Label7.Text = "# Check-Ins"
      Me.Label7.Top = 0.8125!
      Me.Label7.Width = 1.1875!
      '
      'Detail
      '
      Me.Detail.CanShrink = True
      Me.Detail.ColumnSpacing = 0!
      Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBuildingDescription, Me.txtBookingCount, Me.txtCheckInActivity, Me.txtPercent})
      Me.Detail.Height = 0.2291667!
      Me.Detail.Name = "Detail"
      '
      'txtBuildingDescription
      '
      Me.txtBuildingDescription.DataField = "BuildingDescription"
      Me.txtBuildingDescription.Height = 0.1875!
      Me.txtBuildingDescription.Left = 0.0625!
      Me.txtBuildingDescription.Name = "txtBuildingDescription"
      Me.txtBuildingDescription.Style = "font-size: 10pt"
      Me.txtBuildingDescription.Text = "BuildingDescription"
      Me.txtBuildingDescription.Top = 0!
      Me.txtBuildingDescription.Width = 3.3125!
      '
      'txtBookingCount
      '
      Me.txtBookingCount.DataField = "BookingCount"
      Me.txtBookingCount.Height = 0.1875!
      Me.txtBookingCount.Left = 3.4375!
      Me.txtBookingCount.Name = "txtBookingCount"
      Me.txtBookingCount.OutputFormat = resources.GetString("txtBookingCount.OutputFormat")
      Me.txtBookingCount.Style = "font-size: 10pt; text-align: right"
      Me.txtBookingCount.Text = "BookingCount"
      Me.txtBookingCount.Top = 0!
      Me.txtBookingCount.Width = 1.1875!
      '
      'txtCheckInActivity
      '
      Me.txtCheckInActivity.DataField = "CheckInActivity"
      Me.txtCheckInActivity.Height = 0.1875!
      Me.txtCheckInActivity.Left = 4.687!
      Me.txtCheckInActivity.Name = "txtCheckInActivity"
      Me.txtCheckInActivity.OutputFormat = resources.GetString("txtCheckInActivity.OutputFormat")
      Me.txtCheckInActivity.Style = "font-size: 10pt; text-align: right"
      Me.txtCheckInActivity.Text = "CheckInActivity"
      Me.txtCheckInActivity.Top = 0!
      Me.txtCheckInActivity.Width = 1.1875!
      '
      'txtPercent
      '
      Me.txtPercent.Height = 0.1875!
      Me.txtPercent.Left = 5.937!
      Me.txtPercent.Name = "txtPercent"
      Me.txtPercent.OutputFormat = resources.GetString("txtPercent.OutputFormat")
      Me.txtPercent.Style = "font-size: 10pt; text-align: right"
      Me.txtPercent.Text = "Percent"
      Me.txtPercent.Top = 0!
      Me.txtPercent.Width = 1.1875!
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
      Me.Line3.Width = 10!
      Me.Line3.X1 = 0!
      Me.Line3.X2 = 10!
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
      Me.txtPageNumber.Visible = false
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
      Me.txtNumberOfPages.Visible = false
      Me.txtNumberOfPages.Width = 0.1875!
      '
      'ReportHeader
      '
      Me.ReportHeader.Height = 0!
      Me.ReportHeader.Name = "ReportHeader"
      '
      'ReportFooter
      '
      Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotal, Me.txtTotalBookings, Me.Line8, Me.rfPercent, Me.txtTotalCheckInActivity})
      Me.ReportFooter.Height = 0.3958333!
      Me.ReportFooter.Name = "ReportFooter"
      '
      'txtTotal
      '
      Me.txtTotal.Height = 0.1875!
      Me.txtTotal.Left = 2.5!
      Me.txtTotal.Name = "txtTotal"
      Me.txtTotal.Style = "font-size: 10pt; text-align: right"
      Me.txtTotal.Text = "Grand Total"
      Me.txtTotal.Top = 0.125!
      Me.txtTotal.Width = 0.875!
      '
      'txtTotalBookings
      '
      Me.txtTotalBookings.DataField = "BookingCount"
      Me.txtTotalBookings.Height = 0.1875!
      Me.txtTotalBookings.Left = 3.4375!
      Me.txtTotalBookings.Name = "txtTotalBookings"
      Me.txtTotalBookings.OutputFormat = resources.GetString("txtTotalBookings.OutputFormat")
      Me.txtTotalBookings.Style = "font-size: 10pt; text-align: right"
      Me.txtTotalBookings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
      Me.txtTotalBookings.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
      Me.txtTotalBookings.Text = "BookingCount"
      Me.txtTotalBookings.Top = 0.125!
      Me.txtTotalBookings.Width = 1.1875!
      '
      'Line8
      '
      Me.Line8.Height = 0.000500001!
      Me.Line8.Left = 3.4375!
      Me.Line8.LineWeight = 1.0!
      Me.Line8.Name = "Line8"
      Me.Line8.Top = 0.0625!
      Me.Line8.Width = 3.686501!
      Me.Line8.X1 = 3.4375!
      Me.Line8.X2 = 7.124001!
      Me.Line8.Y1 = 0.0625!
      Me.Line8.Y2 = 0.063!
      '
      'rfPercent
      '
      Me.rfPercent.Height = 0.1875!
      Me.rfPercent.Left = 5.937!
      Me.rfPercent.Name = "rfPercent"
      Me.rfPercent.OutputFormat = resources.GetString("rfPercent.OutputFormat")
      Me.rfPercent.Style = "font-size: 10pt; text-align: right"
      Me.rfPercent.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
      Me.rfPercent.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
      Me.rfPercent.Text = "Percent"
      Me.rfPercent.Top = 0.125!
      Me.rfPercent.Width = 1.1875!
      '
      'txtTotalCheckInActivity
      '
      Me.txtTotalCheckInActivity.DataField = "CheckInActivity"
      Me.txtTotalCheckInActivity.Height = 0.1875!
      Me.txtTotalCheckInActivity.Left = 4.687!
      Me.txtTotalCheckInActivity.Name = "txtTotalCheckInActivity"
      Me.txtTotalCheckInActivity.OutputFormat = resources.GetString("txtTotalCheckInActivity.OutputFormat")
      Me.txtTotalCheckInActivity.Style = "font-size: 10pt; text-align: right"
      Me.txtTotalCheckInActivity.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
      Me.txtTotalCheckInActivity.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
      Me.txtTotalCheckInActivity.Text = "CheckInActivity"
      Me.txtTotalCheckInActivity.Top = 0.125!
      Me.txtTotalCheckInActivity.Width = 1.1875!
      '
      'Label1
      '
      Me.Label1.Height = 0.1875!
      Me.Label1.HyperLink = Nothing
      Me.Label1.Left = 5.937!
      Me.Label1.Name = "Label1"
      Me.Label1.Style = "font-size: 10pt; font-weight: bold; text-align: right; vertical-align: top"
      Me.Label1.Text = "% Checked In"
      Me.Label1.Top = 0.812!
      Me.Label1.Width = 1.1875!
      '
      'rptCheckInStatisticsByBuilding
      '
      Me.MasterReport = false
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
      Me.Sections.Add(Me.Detail)
      Me.Sections.Add(Me.PageFooter)
      Me.Sections.Add(Me.ReportFooter)
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma"& _ 
            "l; font-size: 10pt; color: Black", "Normal"))
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita"& _ 
            "lic", "Heading2", "Normal"))
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
      CType(Me.lblCompanyName,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.lblReportTitle,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.txtReportComment,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.lblBuilding,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.lblAmount,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.Label7,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.txtBuildingDescription,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.txtBookingCount,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.txtCheckInActivity,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.txtPercent,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.lblTELLERA,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.lblReportFooterDate,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.lblPages,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.txtPageNumber,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.txtNumberOfPages,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.txtTotal,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.txtTotalBookings,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.rfPercent,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.txtTotalCheckInActivity,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me.Label1,System.ComponentModel.ISupportInitialize).EndInit
      CType(Me,System.ComponentModel.ISupportInitialize).EndInit

End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblBuilding As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBuildingDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBookingCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCheckInActivity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPercent As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalBookings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents rfPercent As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalCheckInActivity As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
End Class
