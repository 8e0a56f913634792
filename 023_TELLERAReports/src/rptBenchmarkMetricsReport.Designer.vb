<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptBenchmarkMetricsReport
    Inherits DataDynamics.ActiveReports.ActiveReport
	Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptBenchmarkMetricsReport))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.subFacilities = New DataDynamics.ActiveReports.SubReport
        Me.subRoomTypes = New DataDynamics.ActiveReports.SubReport
        Me.subGeneral = New DataDynamics.ActiveReports.SubReport
        Me.subReservationsTELLERASource = New DataDynamics.ActiveReports.SubReport
        Me.subRoomSize = New DataDynamics.ActiveReports.SubReport
        Me.subReservationsSource = New DataDynamics.ActiveReports.SubReport
        Me.subBookingsEventType = New DataDynamics.ActiveReports.SubReport
        Me.subBookingsStatus = New DataDynamics.ActiveReports.SubReport
        Me.subCategories = New DataDynamics.ActiveReports.SubReport
        Me.subReservationsWebTemplate = New DataDynamics.ActiveReports.SubReport
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.txtReportComment, Me.Line1})
        Me.PageHeader.Height = 0.65625!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Northwind Traders Ltd."
        Me.lblCompanyName.Top = 0.0625!
        Me.lblCompanyName.Width = 4.75!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 7.385!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Benchmark Metrics Report"
        Me.lblReportTitle.Top = 0.062!
        Me.lblReportTitle.Width = 2.5625!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 1.67!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.36!
        Me.txtReportComment.Width = 6.5!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.646!
        Me.Line1.Width = 10.0!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 10.0!
        Me.Line1.Y1 = 0.646!
        Me.Line1.Y2 = 0.646!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.subFacilities, Me.subRoomTypes, Me.subGeneral, Me.subReservationsTELLERASource, Me.subRoomSize, Me.subReservationsSource, Me.subBookingsEventType, Me.subBookingsStatus, Me.subCategories, Me.subReservationsWebTemplate})
        Me.Detail.Height = 1.708333!
        Me.Detail.Name = "Detail"
        '
        'subFacilities
        '
        Me.subFacilities.CloseBorder = False
        Me.subFacilities.Height = 0.146!
        Me.subFacilities.Left = 0.0!
        Me.subFacilities.Name = "subFacilities"
        Me.subFacilities.Report = Nothing
        Me.subFacilities.ReportName = "subFacilities"
        Me.subFacilities.Top = 0.0!
        Me.subFacilities.Width = 10.0!
        '
        'subRoomTypes
        '
        Me.subRoomTypes.CloseBorder = False
        Me.subRoomTypes.Height = 0.146!
        Me.subRoomTypes.Left = 0.0!
        Me.subRoomTypes.Name = "subRoomTypes"
        Me.subRoomTypes.Report = Nothing
        Me.subRoomTypes.ReportName = "subRoomTypes"
        Me.subRoomTypes.Top = 0.166!
        Me.subRoomTypes.Width = 10.0!
        '
        'subGeneral
        '
        Me.subGeneral.CloseBorder = False
        Me.subGeneral.Height = 0.146!
        Me.subGeneral.Left = 0.0!
        Me.subGeneral.Name = "subGeneral"
        Me.subGeneral.Report = Nothing
        Me.subGeneral.ReportName = "subGeneral"
        Me.subGeneral.Top = 0.498!
        Me.subGeneral.Width = 10.0!
        '
        'subReservationsTELLERASource
        '
        Me.subReservationsTELLERASource.CloseBorder = False
        Me.subReservationsTELLERASource.Height = 0.146!
        Me.subReservationsTELLERASource.Left = 0.0!
        Me.subReservationsTELLERASource.Name = "subReservationsTELLERASource"
        Me.subReservationsTELLERASource.Report = Nothing
        Me.subReservationsTELLERASource.ReportName = "subReservationsTELLERASource"
        Me.subReservationsTELLERASource.Top = 0.664!
        Me.subReservationsTELLERASource.Width = 10.0!
        '
        'subRoomSize
        '
        Me.subRoomSize.CloseBorder = False
        Me.subRoomSize.Height = 0.146!
        Me.subRoomSize.Left = 0.0!
        Me.subRoomSize.Name = "subRoomSize"
        Me.subRoomSize.Report = Nothing
        Me.subRoomSize.ReportName = "subRoomSize"
        Me.subRoomSize.Top = 0.332!
        Me.subRoomSize.Width = 10.0!
        '
        'subReservationsSource
        '
        Me.subReservationsSource.CloseBorder = False
        Me.subReservationsSource.Height = 0.146!
        Me.subReservationsSource.Left = 0.0!
        Me.subReservationsSource.Name = "subReservationsSource"
        Me.subReservationsSource.Report = Nothing
        Me.subReservationsSource.ReportName = "subReservationsSource"
        Me.subReservationsSource.Top = 0.9960001!
        Me.subReservationsSource.Width = 10.0!
        '
        'subBookingsEventType
        '
        Me.subBookingsEventType.CloseBorder = False
        Me.subBookingsEventType.Height = 0.146!
        Me.subBookingsEventType.Left = 0.0!
        Me.subBookingsEventType.Name = "subBookingsEventType"
        Me.subBookingsEventType.Report = Nothing
        Me.subBookingsEventType.ReportName = "subBookingsEventType"
        Me.subBookingsEventType.Top = 1.162!
        Me.subBookingsEventType.Width = 10.0!
        '
        'subBookingsStatus
        '
        Me.subBookingsStatus.CloseBorder = False
        Me.subBookingsStatus.Height = 0.146!
        Me.subBookingsStatus.Left = 0.0!
        Me.subBookingsStatus.Name = "subBookingsStatus"
        Me.subBookingsStatus.Report = Nothing
        Me.subBookingsStatus.ReportName = "subBookingsStatus"
        Me.subBookingsStatus.Top = 1.338!
        Me.subBookingsStatus.Width = 10.0!
        '
        'subCategories
        '
        Me.subCategories.CloseBorder = False
        Me.subCategories.Height = 0.146!
        Me.subCategories.Left = 0.0!
        Me.subCategories.Name = "subCategories"
        Me.subCategories.Report = Nothing
        Me.subCategories.ReportName = "subCategories"
        Me.subCategories.Top = 1.504!
        Me.subCategories.Width = 10.0!
        '
        'subReservationsWebTemplate
        '
        Me.subReservationsWebTemplate.CloseBorder = False
        Me.subReservationsWebTemplate.Height = 0.146!
        Me.subReservationsWebTemplate.Left = 0.0!
        Me.subReservationsWebTemplate.Name = "subReservationsWebTemplate"
        Me.subReservationsWebTemplate.Report = Nothing
        Me.subReservationsWebTemplate.ReportName = "subReservationsWebTemplate"
        Me.subReservationsWebTemplate.Top = 0.8300002!
        Me.subReservationsWebTemplate.Width = 10.0!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.75!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0.0625!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.125!
        Me.Line3.Width = 9.9375!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 3.518!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.187!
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
        Me.lblPages.Left = 7.572001!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.187!
        Me.lblPages.Width = 2.375!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.572001!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.187!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 7.822001!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.187!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'rptBenchmarkMetricsReport
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.15!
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
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Private WithEvents subFacilities As DataDynamics.ActiveReports.SubReport
    Private WithEvents subRoomTypes As DataDynamics.ActiveReports.SubReport
    Private WithEvents subGeneral As DataDynamics.ActiveReports.SubReport
    Private WithEvents subReservationsTELLERASource As DataDynamics.ActiveReports.SubReport
    Private WithEvents subRoomSize As DataDynamics.ActiveReports.SubReport
    Private WithEvents subReservationsSource As DataDynamics.ActiveReports.SubReport
    Private WithEvents subBookingsEventType As DataDynamics.ActiveReports.SubReport
    Private WithEvents subBookingsStatus As DataDynamics.ActiveReports.SubReport
    Private WithEvents subCategories As DataDynamics.ActiveReports.SubReport
    Private WithEvents subReservationsWebTemplate As DataDynamics.ActiveReports.SubReport
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
End Class
