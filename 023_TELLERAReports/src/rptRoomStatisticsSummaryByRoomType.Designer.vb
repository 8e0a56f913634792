<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rptRoomStatisticsSummaryByRoomType
    Inherits DataDynamics.ActiveReports.ActiveReport

    Dim strReportName As String = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Statistics"

    'ActiveReports designer
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRoomStatisticsSummaryByRoomType))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblAmount = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Line16 = New DataDynamics.ActiveReports.Line()
        Me.lblAttendance = New DataDynamics.ActiveReports.Label()
        Me.lblRoomType = New DataDynamics.ActiveReports.Label()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader()
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter()
        Me.txtTotalBookings = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.Line8 = New DataDynamics.ActiveReports.Line()
        Me.TextBox10 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox11 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox12 = New DataDynamics.ActiveReports.TextBox()
        Me.Line10 = New DataDynamics.ActiveReports.Line()
        Me.Line12 = New DataDynamics.ActiveReports.Line()
        Me.Line14 = New DataDynamics.ActiveReports.Line()
        Me.txtGrandTotalAttendance = New DataDynamics.ActiveReports.TextBox()
        Me.linGrandTotalAttendance = New DataDynamics.ActiveReports.Line()
        Me.ghRoomType = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfRoomType = New DataDynamics.ActiveReports.GroupFooter()
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox3 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtRoomType = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoomType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.txtReportComment, Me.lblAmount, Me.Label5, Me.Label6, Me.Label7, Me.Line16, Me.lblAttendance, Me.lblRoomType})
        Me.PageHeader.Height = 1.052083!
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
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.125!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "text-align: right; font-size: 12pt; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Room Statistics"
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
        Me.lblAmount.Left = 4.6875!
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Style = "text-align: right; font-weight: bold"
        Me.lblAmount.Text = "Bookings"
        Me.lblAmount.Top = 0.7875!
        Me.lblAmount.Width = 0.8125!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.59!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "text-align: right; font-weight: bold"
        Me.Label5.Text = "Reserved Hours"
        Me.Label5.Top = 0.7875!
        Me.Label5.Width = 1.118333!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 6.75!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "text-align: right; font-weight: bold"
        Me.Label6.Text = "Event Hours"
        Me.Label6.Top = 0.7875!
        Me.Label6.Width = 0.9375!
        '
        'Label7
        '
        Me.Label7.Height = 0.3500001!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 8.0!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "text-align: right; font-weight: bold; vertical-align: bottom"
        Me.Label7.Text = "Estimated Attendance"
        Me.Label7.Top = 0.625!
        Me.Label7.Width = 0.8125!
        '
        'Line16
        '
        Me.Line16.Height = 0.0!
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
        'lblAttendance
        '
        Me.lblAttendance.Height = 0.3500001!
        Me.lblAttendance.HyperLink = Nothing
        Me.lblAttendance.Left = 9.125!
        Me.lblAttendance.Name = "lblAttendance"
        Me.lblAttendance.Style = "text-align: right; font-weight: bold; vertical-align: bottom"
        Me.lblAttendance.Text = "Actual Attendance"
        Me.lblAttendance.Top = 0.625!
        Me.lblAttendance.Width = 0.8125!
        '
        'lblRoomType
        '
        Me.lblRoomType.Height = 0.1875!
        Me.lblRoomType.HyperLink = Nothing
        Me.lblRoomType.Left = 0.006999969!
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Style = "font-weight: bold"
        Me.lblRoomType.Text = "Room Type"
        Me.lblRoomType.Top = 0.7870001!
        Me.lblRoomType.Width = 2.1!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Height = 0.0!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3958333!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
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
        Me.lblTELLERA.Style = "text-align: center; font-size: 8pt; ddo-char-set: 0"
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
        Me.lblPages.Style = "text-align: right; font-size: 8pt; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1354167!
        Me.lblPages.Width = 2.3125!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.625!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "text-align: center; font-size: 8pt; ddo-char-set: 0"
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
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalBookings, Me.txtTotal, Me.Line8, Me.TextBox10, Me.TextBox11, Me.TextBox12, Me.Line10, Me.Line12, Me.Line14, Me.txtGrandTotalAttendance, Me.linGrandTotalAttendance})
        Me.ReportFooter.Height = 0.3958333!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtTotalBookings
        '
        Me.txtTotalBookings.DataField = "BookingCount"
        Me.txtTotalBookings.Height = 0.1875!
        Me.txtTotalBookings.Left = 4.6875!
        Me.txtTotalBookings.Name = "txtTotalBookings"
        Me.txtTotalBookings.OutputFormat = resources.GetString("txtTotalBookings.OutputFormat")
        Me.txtTotalBookings.Style = "text-align: right"
        Me.txtTotalBookings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalBookings.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalBookings.Text = "BookingCount"
        Me.txtTotalBookings.Top = 0.125!
        Me.txtTotalBookings.Width = 0.8125!
        '
        'txtTotal
        '
        Me.txtTotal.Height = 0.1875!
        Me.txtTotal.Left = 3.6875!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Style = "text-align: right"
        Me.txtTotal.Text = "Total"
        Me.txtTotal.Top = 0.125!
        Me.txtTotal.Width = 0.5!
        '
        'Line8
        '
        Me.Line8.Height = 0.0!
        Me.Line8.Left = 4.6875!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.06944445!
        Me.Line8.Width = 0.8125!
        Me.Line8.X1 = 4.6875!
        Me.Line8.X2 = 5.5!
        Me.Line8.Y1 = 0.06944445!
        Me.Line8.Y2 = 0.06944445!
        '
        'TextBox10
        '
        Me.TextBox10.DataField = "ReservationHours"
        Me.TextBox10.Height = 0.1875!
        Me.TextBox10.Left = 5.895833!
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.OutputFormat = resources.GetString("TextBox10.OutputFormat")
        Me.TextBox10.Style = "text-align: right"
        Me.TextBox10.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox10.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox10.Text = "ReservationHours"
        Me.TextBox10.Top = 0.125!
        Me.TextBox10.Width = 0.8125!
        '
        'TextBox11
        '
        Me.TextBox11.DataField = "EventHours"
        Me.TextBox11.Height = 0.1875!
        Me.TextBox11.Left = 6.75!
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.OutputFormat = resources.GetString("TextBox11.OutputFormat")
        Me.TextBox11.Style = "text-align: right"
        Me.TextBox11.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox11.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox11.Text = "EventHours"
        Me.TextBox11.Top = 0.125!
        Me.TextBox11.Width = 0.9375!
        '
        'TextBox12
        '
        Me.TextBox12.DataField = "SetupCount"
        Me.TextBox12.Height = 0.1875!
        Me.TextBox12.Left = 7.75!
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.OutputFormat = resources.GetString("TextBox12.OutputFormat")
        Me.TextBox12.Style = "text-align: right"
        Me.TextBox12.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox12.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox12.Text = "SetupCount"
        Me.TextBox12.Top = 0.125!
        Me.TextBox12.Width = 1.0625!
        '
        'Line10
        '
        Me.Line10.Height = 0.0!
        Me.Line10.Left = 5.881945!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.06944445!
        Me.Line10.Width = 0.8125!
        Me.Line10.X1 = 5.881945!
        Me.Line10.X2 = 6.694445!
        Me.Line10.Y1 = 0.06944445!
        Me.Line10.Y2 = 0.06944445!
        '
        'Line12
        '
        Me.Line12.Height = 0.0!
        Me.Line12.Left = 6.75!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.06944445!
        Me.Line12.Width = 0.9375!
        Me.Line12.X1 = 6.75!
        Me.Line12.X2 = 7.6875!
        Me.Line12.Y1 = 0.06944445!
        Me.Line12.Y2 = 0.06944445!
        '
        'Line14
        '
        Me.Line14.Height = 0.0!
        Me.Line14.Left = 7.75!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.06944445!
        Me.Line14.Width = 1.0625!
        Me.Line14.X1 = 7.75!
        Me.Line14.X2 = 8.8125!
        Me.Line14.Y1 = 0.06944445!
        Me.Line14.Y2 = 0.06944445!
        '
        'txtGrandTotalAttendance
        '
        Me.txtGrandTotalAttendance.DataField = "Attendance"
        Me.txtGrandTotalAttendance.Height = 0.1875!
        Me.txtGrandTotalAttendance.Left = 8.881945!
        Me.txtGrandTotalAttendance.Name = "txtGrandTotalAttendance"
        Me.txtGrandTotalAttendance.OutputFormat = resources.GetString("txtGrandTotalAttendance.OutputFormat")
        Me.txtGrandTotalAttendance.Style = "text-align: right"
        Me.txtGrandTotalAttendance.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalAttendance.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalAttendance.Text = "Attendance"
        Me.txtGrandTotalAttendance.Top = 0.125!
        Me.txtGrandTotalAttendance.Width = 1.0625!
        '
        'linGrandTotalAttendance
        '
        Me.linGrandTotalAttendance.Height = 0.0!
        Me.linGrandTotalAttendance.Left = 8.881945!
        Me.linGrandTotalAttendance.LineWeight = 1.0!
        Me.linGrandTotalAttendance.Name = "linGrandTotalAttendance"
        Me.linGrandTotalAttendance.Top = 0.06944445!
        Me.linGrandTotalAttendance.Width = 1.0625!
        Me.linGrandTotalAttendance.X1 = 8.881945!
        Me.linGrandTotalAttendance.X2 = 9.944445!
        Me.linGrandTotalAttendance.Y1 = 0.06944445!
        Me.linGrandTotalAttendance.Y2 = 0.06944445!
        '
        'ghRoomType
        '
        Me.ghRoomType.DataField = "RoomType"
        Me.ghRoomType.Height = 0.0!
        Me.ghRoomType.Name = "ghRoomType"
        '
        'gfRoomType
        '
        Me.gfRoomType.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.txtRoomType})
        Me.gfRoomType.Height = 0.25!
        Me.gfRoomType.Name = "gfRoomType"
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "BookingCount"
        Me.TextBox1.Height = 0.1875!
        Me.TextBox1.Left = 4.687!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = resources.GetString("TextBox1.OutputFormat")
        Me.TextBox1.Style = "text-align: right"
        Me.TextBox1.SummaryGroup = "ghRoomType"
        Me.TextBox1.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox1.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox1.Text = "BookingCount"
        Me.TextBox1.Top = 0.0!
        Me.TextBox1.Width = 0.8125!
        '
        'TextBox2
        '
        Me.TextBox2.DataField = "ReservationHours"
        Me.TextBox2.Height = 0.1875!
        Me.TextBox2.Left = 5.873444!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.OutputFormat = resources.GetString("TextBox2.OutputFormat")
        Me.TextBox2.Style = "text-align: right"
        Me.TextBox2.SummaryGroup = "ghRoomType"
        Me.TextBox2.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox2.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox2.Text = "ReservationHours"
        Me.TextBox2.Top = 0.0!
        Me.TextBox2.Width = 0.8135563!
        '
        'TextBox3
        '
        Me.TextBox3.DataField = "EventHours"
        Me.TextBox3.Height = 0.1875!
        Me.TextBox3.Left = 6.728667!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.OutputFormat = resources.GetString("TextBox3.OutputFormat")
        Me.TextBox3.Style = "text-align: right"
        Me.TextBox3.SummaryGroup = "ghRoomType"
        Me.TextBox3.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox3.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox3.Text = "EventHours"
        Me.TextBox3.Top = 0.0!
        Me.TextBox3.Width = 0.9375!
        '
        'TextBox4
        '
        Me.TextBox4.DataField = "SetupCount"
        Me.TextBox4.Height = 0.1875!
        Me.TextBox4.Left = 7.7495!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = resources.GetString("TextBox4.OutputFormat")
        Me.TextBox4.Style = "text-align: right"
        Me.TextBox4.SummaryGroup = "ghRoomType"
        Me.TextBox4.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox4.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox4.Text = "SetupCount"
        Me.TextBox4.Top = 0.0!
        Me.TextBox4.Width = 1.0625!
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "Attendance"
        Me.TextBox5.Height = 0.1875!
        Me.TextBox5.Left = 8.881444!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = resources.GetString("TextBox5.OutputFormat")
        Me.TextBox5.Style = "text-align: right"
        Me.TextBox5.SummaryGroup = "ghRoomType"
        Me.TextBox5.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox5.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox5.Text = "Attendance"
        Me.TextBox5.Top = 0.0!
        Me.TextBox5.Width = 1.0625!
        '
        'txtRoomType
        '
        Me.txtRoomType.DataField = "RoomType"
        Me.txtRoomType.Height = 0.1875!
        Me.txtRoomType.Left = 2.177!
        Me.txtRoomType.Name = "txtRoomType"
        Me.txtRoomType.Text = "RoomType"
        Me.txtRoomType.Top = 0.0!
        Me.txtRoomType.Width = 2.1!
        '
        'rptRoomStatisticsSummaryByRoomType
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
        Me.Sections.Add(Me.ghRoomType)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfRoomType)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal" &
            "; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoomType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblAttendance As DataDynamics.ActiveReports.Label
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalBookings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line14 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGrandTotalAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linGrandTotalAttendance As DataDynamics.ActiveReports.Line
    Friend WithEvents lblRoomType As DataDynamics.ActiveReports.Label
    Private WithEvents ghRoomType As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfRoomType As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomType As DataDynamics.ActiveReports.TextBox
End Class
