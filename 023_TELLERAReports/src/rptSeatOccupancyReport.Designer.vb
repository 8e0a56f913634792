<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptSeatOccupancyReport
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Public Sub New()
        MyBase.New()

        'This call is required by the ActiveReports Designer.
        InitializeComponent()

    End Sub
    'ActiveReports overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptSeatOccupancyReport))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblAmount = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Line16 = New DataDynamics.ActiveReports.Line()
        Me.lblRoomDescription = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.lblTotalActAttendance = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.lblAvgActAttendance = New DataDynamics.ActiveReports.Label()
        Me.lblActSeatFill = New DataDynamics.ActiveReports.Label()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtBookingCount = New DataDynamics.ActiveReports.TextBox()
        Me.txtSeatsAvailable = New DataDynamics.ActiveReports.TextBox()
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtCapacity = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalEstAttendance = New DataDynamics.ActiveReports.TextBox()
        Me.txtAvgEstAttendance = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalActAttendance = New DataDynamics.ActiveReports.TextBox()
        Me.txtEstSeatFill = New DataDynamics.ActiveReports.TextBox()
        Me.txtAvgActAttendance = New DataDynamics.ActiveReports.TextBox()
        Me.txtActSeatFill = New DataDynamics.ActiveReports.TextBox()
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
        Me.txtGrandTotalSeatsAvailable = New DataDynamics.ActiveReports.TextBox()
        Me.Line10 = New DataDynamics.ActiveReports.Line()
        Me.txtGrandTotalEstAttendance = New DataDynamics.ActiveReports.TextBox()
        Me.Line2 = New DataDynamics.ActiveReports.Line()
        Me.txtGrandTotalActAttendance = New DataDynamics.ActiveReports.TextBox()
        Me.linGrandTotalActAttendance = New DataDynamics.ActiveReports.Line()
        Me.txtGrandTotalEstSeatFill = New DataDynamics.ActiveReports.TextBox()
        Me.Line7 = New DataDynamics.ActiveReports.Line()
        Me.txtGrandTotalActSeatFill = New DataDynamics.ActiveReports.TextBox()
        Me.linGrandTotalActSeatFill = New DataDynamics.ActiveReports.Line()
        Me.ghBuilding = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtBuildingDescription = New DataDynamics.ActiveReports.TextBox()
        Me.gfBuilding = New DataDynamics.ActiveReports.GroupFooter()
        Me.TextBox16 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.Line18 = New DataDynamics.ActiveReports.Line()
        Me.txtBuildingSeatsAvailable = New DataDynamics.ActiveReports.TextBox()
        Me.Line19 = New DataDynamics.ActiveReports.Line()
        Me.txtBuildingTotalEstAttendance = New DataDynamics.ActiveReports.TextBox()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.txtBuildingTotalActAttendance = New DataDynamics.ActiveReports.TextBox()
        Me.Line4 = New DataDynamics.ActiveReports.Line()
        Me.txtBuildingEstSeatFill = New DataDynamics.ActiveReports.TextBox()
        Me.Line6 = New DataDynamics.ActiveReports.Line()
        Me.txtBuildingActSeatFill = New DataDynamics.ActiveReports.TextBox()
        Me.linBuildingActSeatFill = New DataDynamics.ActiveReports.Line()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTotalActAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAvgActAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblActSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeatsAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalEstAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgEstAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalActAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgActAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalSeatsAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalEstAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalActAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalEstSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalActSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingSeatsAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalEstAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalActAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingEstSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingActSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.txtReportComment, Me.lblAmount, Me.Label5, Me.Line16, Me.lblRoomDescription, Me.Label1, Me.Label2, Me.Label3, Me.lblTotalActAttendance, Me.Label6, Me.lblAvgActAttendance, Me.lblActSeatFill})
        Me.PageHeader.Height = 1.052083!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Contoso Room Services Ltd."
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
        Me.lblReportTitle.Text = "Seat Occupancy Report"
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
        Me.lblAmount.Left = 3.312!
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Style = "text-align: right; font-weight: bold"
        Me.lblAmount.Text = "Bookings"
        Me.lblAmount.Top = 0.7875!
        Me.lblAmount.Width = 0.8125!
        '
        'Label5
        '
        Me.Label5.Height = 0.3495001!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 4.208!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "text-align: right; font-weight: bold"
        Me.Label5.Text = "Seats Available"
        Me.Label5.Top = 0.625!
        Me.Label5.Width = 0.8125!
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
        Me.lblRoomDescription.Left = 0.05299997!
        Me.lblRoomDescription.Name = "lblRoomDescription"
        Me.lblRoomDescription.Style = "font-weight: bold"
        Me.lblRoomDescription.Text = "RoomDescription"
        Me.lblRoomDescription.Top = 0.7875!
        Me.lblRoomDescription.Width = 2.329167!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 2.458!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "text-align: right; font-weight: bold"
        Me.Label1.Text = "Capacity"
        Me.Label1.Top = 0.7870001!
        Me.Label1.Width = 0.8125!
        '
        'Label2
        '
        Me.Label2.Height = 0.3505!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 5.062!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "text-align: right; font-weight: bold"
        Me.Label2.Text = "Total Est Attendance"
        Me.Label2.Top = 0.625!
        Me.Label2.Width = 0.8119998!
        '
        'Label3
        '
        Me.Label3.Height = 0.3505001!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 5.938!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "text-align: right; font-weight: bold"
        Me.Label3.Text = "Avg Est Attendance"
        Me.Label3.Top = 0.625!
        Me.Label3.Width = 0.812!
        '
        'lblTotalActAttendance
        '
        Me.lblTotalActAttendance.Height = 0.3505001!
        Me.lblTotalActAttendance.HyperLink = Nothing
        Me.lblTotalActAttendance.Left = 7.52!
        Me.lblTotalActAttendance.Name = "lblTotalActAttendance"
        Me.lblTotalActAttendance.Style = "text-align: right; font-weight: bold"
        Me.lblTotalActAttendance.Text = "Total Act Attendance"
        Me.lblTotalActAttendance.Top = 0.625!
        Me.lblTotalActAttendance.Width = 0.812!
        '
        'Label6
        '
        Me.Label6.Height = 0.3505001!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 6.813!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "text-align: right; font-weight: bold"
        Me.Label6.Text = "Est Seat Fill %"
        Me.Label6.Top = 0.625!
        Me.Label6.Width = 0.6340008!
        '
        'lblAvgActAttendance
        '
        Me.lblAvgActAttendance.Height = 0.3505001!
        Me.lblAvgActAttendance.HyperLink = Nothing
        Me.lblAvgActAttendance.Left = 8.395!
        Me.lblAvgActAttendance.Name = "lblAvgActAttendance"
        Me.lblAvgActAttendance.Style = "text-align: right; font-weight: bold"
        Me.lblAvgActAttendance.Text = "Avg Act Attendance"
        Me.lblAvgActAttendance.Top = 0.625!
        Me.lblAvgActAttendance.Width = 0.812!
        '
        'lblActSeatFill
        '
        Me.lblActSeatFill.Height = 0.3505001!
        Me.lblActSeatFill.HyperLink = Nothing
        Me.lblActSeatFill.Left = 9.26!
        Me.lblActSeatFill.Name = "lblActSeatFill"
        Me.lblActSeatFill.Style = "text-align: right; font-weight: bold"
        Me.lblActSeatFill.Text = "Act Seat Fill %"
        Me.lblActSeatFill.Top = 0.625!
        Me.lblActSeatFill.Width = 0.6340008!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingCount, Me.txtSeatsAvailable, Me.txtRoomDescription, Me.txtCapacity, Me.txtTotalEstAttendance, Me.txtAvgEstAttendance, Me.txtTotalActAttendance, Me.txtEstSeatFill, Me.txtAvgActAttendance, Me.txtActSeatFill})
        Me.Detail.Height = 0.2291667!
        Me.Detail.Name = "Detail"
        '
        'txtBookingCount
        '
        Me.txtBookingCount.DataField = "BookingCount"
        Me.txtBookingCount.Height = 0.1875!
        Me.txtBookingCount.Left = 3.312!
        Me.txtBookingCount.Name = "txtBookingCount"
        Me.txtBookingCount.OutputFormat = resources.GetString("txtBookingCount.OutputFormat")
        Me.txtBookingCount.Style = "text-align: right"
        Me.txtBookingCount.Text = "BookingCount"
        Me.txtBookingCount.Top = 0!
        Me.txtBookingCount.Width = 0.8125!
        '
        'txtSeatsAvailable
        '
        Me.txtSeatsAvailable.DataField = "SeatsAvailable"
        Me.txtSeatsAvailable.Height = 0.1875!
        Me.txtSeatsAvailable.Left = 4.208!
        Me.txtSeatsAvailable.Name = "txtSeatsAvailable"
        Me.txtSeatsAvailable.OutputFormat = resources.GetString("txtSeatsAvailable.OutputFormat")
        Me.txtSeatsAvailable.Style = "text-align: right"
        Me.txtSeatsAvailable.Text = "SeatsAvailable"
        Me.txtSeatsAvailable.Top = 0!
        Me.txtSeatsAvailable.Width = 0.8125!
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.Height = 0.1875!
        Me.txtRoomDescription.Left = 0.05299997!
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.Text = "RoomDescription"
        Me.txtRoomDescription.Top = 0!
        Me.txtRoomDescription.Width = 2.329167!
        '
        'txtCapacity
        '
        Me.txtCapacity.DataField = "Capacity"
        Me.txtCapacity.Height = 0.1875!
        Me.txtCapacity.Left = 2.458!
        Me.txtCapacity.Name = "txtCapacity"
        Me.txtCapacity.OutputFormat = resources.GetString("txtCapacity.OutputFormat")
        Me.txtCapacity.Style = "text-align: right"
        Me.txtCapacity.Text = "Capacity"
        Me.txtCapacity.Top = 0!
        Me.txtCapacity.Width = 0.8125!
        '
        'txtTotalEstAttendance
        '
        Me.txtTotalEstAttendance.DataField = "TotalEstAttendance"
        Me.txtTotalEstAttendance.Height = 0.1875!
        Me.txtTotalEstAttendance.Left = 5.062!
        Me.txtTotalEstAttendance.Name = "txtTotalEstAttendance"
        Me.txtTotalEstAttendance.OutputFormat = resources.GetString("txtTotalEstAttendance.OutputFormat")
        Me.txtTotalEstAttendance.Style = "text-align: right"
        Me.txtTotalEstAttendance.Text = "TotalEstAttendance"
        Me.txtTotalEstAttendance.Top = 0!
        Me.txtTotalEstAttendance.Width = 0.8125!
        '
        'txtAvgEstAttendance
        '
        Me.txtAvgEstAttendance.DataField = "AvgEstAttendance"
        Me.txtAvgEstAttendance.Height = 0.1875!
        Me.txtAvgEstAttendance.Left = 5.937!
        Me.txtAvgEstAttendance.Name = "txtAvgEstAttendance"
        Me.txtAvgEstAttendance.OutputFormat = resources.GetString("txtAvgEstAttendance.OutputFormat")
        Me.txtAvgEstAttendance.Style = "text-align: right; text-justify: auto"
        Me.txtAvgEstAttendance.Text = "AvgEstAttendance"
        Me.txtAvgEstAttendance.Top = 0!
        Me.txtAvgEstAttendance.Width = 0.8125!
        '
        'txtTotalActAttendance
        '
        Me.txtTotalActAttendance.DataField = "TotalActAttendance"
        Me.txtTotalActAttendance.Height = 0.1875!
        Me.txtTotalActAttendance.Left = 7.52!
        Me.txtTotalActAttendance.Name = "txtTotalActAttendance"
        Me.txtTotalActAttendance.OutputFormat = resources.GetString("txtTotalActAttendance.OutputFormat")
        Me.txtTotalActAttendance.Style = "text-align: right"
        Me.txtTotalActAttendance.Text = "TotalActAttendance"
        Me.txtTotalActAttendance.Top = 0!
        Me.txtTotalActAttendance.Width = 0.8125!
        '
        'txtEstSeatFill
        '
        Me.txtEstSeatFill.DataField = "EstSeatFill"
        Me.txtEstSeatFill.Height = 0.1875!
        Me.txtEstSeatFill.Left = 6.813!
        Me.txtEstSeatFill.Name = "txtEstSeatFill"
        Me.txtEstSeatFill.OutputFormat = resources.GetString("txtEstSeatFill.OutputFormat")
        Me.txtEstSeatFill.Style = "text-align: right"
        Me.txtEstSeatFill.Text = "EstSeatFill"
        Me.txtEstSeatFill.Top = 0!
        Me.txtEstSeatFill.Width = 0.6340008!
        '
        'txtAvgActAttendance
        '
        Me.txtAvgActAttendance.DataField = "AvgActAttendance"
        Me.txtAvgActAttendance.Height = 0.1875!
        Me.txtAvgActAttendance.Left = 8.395!
        Me.txtAvgActAttendance.Name = "txtAvgActAttendance"
        Me.txtAvgActAttendance.OutputFormat = resources.GetString("txtAvgActAttendance.OutputFormat")
        Me.txtAvgActAttendance.Style = "text-align: right; text-justify: auto"
        Me.txtAvgActAttendance.Text = "AvgActAttendance"
        Me.txtAvgActAttendance.Top = 0!
        Me.txtAvgActAttendance.Width = 0.8125!
        '
        'txtActSeatFill
        '
        Me.txtActSeatFill.DataField = "ActSeatFill"
        Me.txtActSeatFill.Height = 0.1875!
        Me.txtActSeatFill.Left = 9.26!
        Me.txtActSeatFill.Name = "txtActSeatFill"
        Me.txtActSeatFill.OutputFormat = resources.GetString("txtActSeatFill.OutputFormat")
        Me.txtActSeatFill.Style = "text-align: right"
        Me.txtActSeatFill.Text = "ActSeatFill"
        Me.txtActSeatFill.Top = 0!
        Me.txtActSeatFill.Width = 0.6340008!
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
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.07291666!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0.0!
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
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalBookings, Me.txtTotal, Me.Line8, Me.txtGrandTotalSeatsAvailable, Me.Line10, Me.txtGrandTotalEstAttendance, Me.Line2, Me.txtGrandTotalActAttendance, Me.linGrandTotalActAttendance, Me.txtGrandTotalEstSeatFill, Me.Line7, Me.txtGrandTotalActSeatFill, Me.linGrandTotalActSeatFill})
        Me.ReportFooter.Height = 0.3958333!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtTotalBookings
        '
        Me.txtTotalBookings.DataField = "BookingCount"
        Me.txtTotalBookings.Height = 0.1875!
        Me.txtTotalBookings.Left = 3.312!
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
        Me.txtTotal.Left = 2.312!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Style = "text-align: right"
        Me.txtTotal.Text = "Total"
        Me.txtTotal.Top = 0.125!
        Me.txtTotal.Width = 0.5!
        '
        'Line8
        '
        Me.Line8.Height = 0!
        Me.Line8.Left = 3.312!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.06944445!
        Me.Line8.Width = 0.8124998!
        Me.Line8.X1 = 3.312!
        Me.Line8.X2 = 4.1245!
        Me.Line8.Y1 = 0.06944445!
        Me.Line8.Y2 = 0.06944445!
        '
        'txtGrandTotalSeatsAvailable
        '
        Me.txtGrandTotalSeatsAvailable.DataField = "SeatsAvailable"
        Me.txtGrandTotalSeatsAvailable.Height = 0.1875!
        Me.txtGrandTotalSeatsAvailable.Left = 4.208!
        Me.txtGrandTotalSeatsAvailable.Name = "txtGrandTotalSeatsAvailable"
        Me.txtGrandTotalSeatsAvailable.OutputFormat = resources.GetString("txtGrandTotalSeatsAvailable.OutputFormat")
        Me.txtGrandTotalSeatsAvailable.Style = "text-align: right"
        Me.txtGrandTotalSeatsAvailable.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalSeatsAvailable.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalSeatsAvailable.Text = "SeatsAvailable"
        Me.txtGrandTotalSeatsAvailable.Top = 0.125!
        Me.txtGrandTotalSeatsAvailable.Width = 0.8125!
        '
        'Line10
        '
        Me.Line10.Height = 0!
        Me.Line10.Left = 4.208!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.06944445!
        Me.Line10.Width = 0.8125!
        Me.Line10.X1 = 4.208!
        Me.Line10.X2 = 5.0205!
        Me.Line10.Y1 = 0.06944445!
        Me.Line10.Y2 = 0.06944445!
        '
        'txtGrandTotalEstAttendance
        '
        Me.txtGrandTotalEstAttendance.DataField = "TotalEstAttendance"
        Me.txtGrandTotalEstAttendance.Height = 0.1875!
        Me.txtGrandTotalEstAttendance.Left = 5.062!
        Me.txtGrandTotalEstAttendance.Name = "txtGrandTotalEstAttendance"
        Me.txtGrandTotalEstAttendance.OutputFormat = resources.GetString("txtGrandTotalEstAttendance.OutputFormat")
        Me.txtGrandTotalEstAttendance.Style = "text-align: right"
        Me.txtGrandTotalEstAttendance.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalEstAttendance.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalEstAttendance.Text = "TotalEstAttendance"
        Me.txtGrandTotalEstAttendance.Top = 0.125!
        Me.txtGrandTotalEstAttendance.Width = 0.8125!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 5.062!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.06944445!
        Me.Line2.Width = 0.8125!
        Me.Line2.X1 = 5.062!
        Me.Line2.X2 = 5.8745!
        Me.Line2.Y1 = 0.06944445!
        Me.Line2.Y2 = 0.06944445!
        '
        'txtGrandTotalActAttendance
        '
        Me.txtGrandTotalActAttendance.DataField = "TotalActAttendance"
        Me.txtGrandTotalActAttendance.Height = 0.1875!
        Me.txtGrandTotalActAttendance.Left = 7.52!
        Me.txtGrandTotalActAttendance.Name = "txtGrandTotalActAttendance"
        Me.txtGrandTotalActAttendance.OutputFormat = resources.GetString("txtGrandTotalActAttendance.OutputFormat")
        Me.txtGrandTotalActAttendance.Style = "text-align: right"
        Me.txtGrandTotalActAttendance.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalActAttendance.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalActAttendance.Text = "TotalActAttendance"
        Me.txtGrandTotalActAttendance.Top = 0.125!
        Me.txtGrandTotalActAttendance.Width = 0.8125!
        '
        'linGrandTotalActAttendance
        '
        Me.linGrandTotalActAttendance.Height = 0!
        Me.linGrandTotalActAttendance.Left = 7.52!
        Me.linGrandTotalActAttendance.LineWeight = 1.0!
        Me.linGrandTotalActAttendance.Name = "linGrandTotalActAttendance"
        Me.linGrandTotalActAttendance.Top = 0.06944445!
        Me.linGrandTotalActAttendance.Width = 0.8125005!
        Me.linGrandTotalActAttendance.X1 = 7.52!
        Me.linGrandTotalActAttendance.X2 = 8.3325!
        Me.linGrandTotalActAttendance.Y1 = 0.06944445!
        Me.linGrandTotalActAttendance.Y2 = 0.06944445!
        '
        'txtGrandTotalEstSeatFill
        '
        Me.txtGrandTotalEstSeatFill.Height = 0.1875!
        Me.txtGrandTotalEstSeatFill.Left = 6.813!
        Me.txtGrandTotalEstSeatFill.Name = "txtGrandTotalEstSeatFill"
        Me.txtGrandTotalEstSeatFill.OutputFormat = resources.GetString("txtGrandTotalEstSeatFill.OutputFormat")
        Me.txtGrandTotalEstSeatFill.Style = "text-align: right"
        Me.txtGrandTotalEstSeatFill.Text = "EstSeatFill"
        Me.txtGrandTotalEstSeatFill.Top = 0.125!
        Me.txtGrandTotalEstSeatFill.Width = 0.6340008!
        '
        'Line7
        '
        Me.Line7.Height = 0.0004444346!
        Me.Line7.Left = 6.813!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.06900001!
        Me.Line7.Width = 0.6340008!
        Me.Line7.X1 = 6.813!
        Me.Line7.X2 = 7.447001!
        Me.Line7.Y1 = 0.06944445!
        Me.Line7.Y2 = 0.06900001!
        '
        'txtGrandTotalActSeatFill
        '
        Me.txtGrandTotalActSeatFill.Height = 0.1875!
        Me.txtGrandTotalActSeatFill.Left = 9.26!
        Me.txtGrandTotalActSeatFill.Name = "txtGrandTotalActSeatFill"
        Me.txtGrandTotalActSeatFill.OutputFormat = resources.GetString("txtGrandTotalActSeatFill.OutputFormat")
        Me.txtGrandTotalActSeatFill.Style = "text-align: right"
        Me.txtGrandTotalActSeatFill.Text = "ActSeatFill"
        Me.txtGrandTotalActSeatFill.Top = 0.125!
        Me.txtGrandTotalActSeatFill.Width = 0.6340008!
        '
        'linGrandTotalActSeatFill
        '
        Me.linGrandTotalActSeatFill.Height = 0.0004444346!
        Me.linGrandTotalActSeatFill.Left = 9.26!
        Me.linGrandTotalActSeatFill.LineWeight = 1.0!
        Me.linGrandTotalActSeatFill.Name = "linGrandTotalActSeatFill"
        Me.linGrandTotalActSeatFill.Top = 0.06900001!
        Me.linGrandTotalActSeatFill.Width = 0.6340008!
        Me.linGrandTotalActSeatFill.X1 = 9.26!
        Me.linGrandTotalActSeatFill.X2 = 9.894001!
        Me.linGrandTotalActSeatFill.Y1 = 0.06944445!
        Me.linGrandTotalActSeatFill.Y2 = 0.06900001!
        '
        'ghBuilding
        '
        Me.ghBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBuildingDescription})
        Me.ghBuilding.DataField = "BuildingDescription"
        Me.ghBuilding.Height = 0.2076389!
        Me.ghBuilding.Name = "ghBuilding"
        '
        'txtBuildingDescription
        '
        Me.txtBuildingDescription.DataField = "BuildingDescription"
        Me.txtBuildingDescription.Height = 0.1875!
        Me.txtBuildingDescription.Left = 0.0!
        Me.txtBuildingDescription.Name = "txtBuildingDescription"
        Me.txtBuildingDescription.Style = "font-weight: bold"
        Me.txtBuildingDescription.Text = "BuildingDescription"
        Me.txtBuildingDescription.Top = 0.0!
        Me.txtBuildingDescription.Width = 2.1!
        '
        'gfBuilding
        '
        Me.gfBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox16, Me.TextBox17, Me.Line18, Me.txtBuildingSeatsAvailable, Me.Line19, Me.txtBuildingTotalEstAttendance, Me.Line1, Me.txtBuildingTotalActAttendance, Me.Line4, Me.txtBuildingEstSeatFill, Me.Line6, Me.txtBuildingActSeatFill, Me.linBuildingActSeatFill})
        Me.gfBuilding.Height = 0.40625!
        Me.gfBuilding.Name = "gfBuilding"
        '
        'TextBox16
        '
        Me.TextBox16.DataField = "BookingCount"
        Me.TextBox16.Height = 0.1875!
        Me.TextBox16.Left = 3.312!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.OutputFormat = resources.GetString("TextBox16.OutputFormat")
        Me.TextBox16.Style = "text-align: right"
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
        Me.TextBox17.Left = 2.312!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Style = "text-align: right"
        Me.TextBox17.Text = "Total"
        Me.TextBox17.Top = 0.125!
        Me.TextBox17.Width = 0.5!
        '
        'Line18
        '
        Me.Line18.Height = 0!
        Me.Line18.Left = 3.312!
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.06944445!
        Me.Line18.Width = 0.8124998!
        Me.Line18.X1 = 3.312!
        Me.Line18.X2 = 4.1245!
        Me.Line18.Y1 = 0.06944445!
        Me.Line18.Y2 = 0.06944445!
        '
        'txtBuildingSeatsAvailable
        '
        Me.txtBuildingSeatsAvailable.DataField = "SeatsAvailable"
        Me.txtBuildingSeatsAvailable.Height = 0.1875!
        Me.txtBuildingSeatsAvailable.Left = 4.208!
        Me.txtBuildingSeatsAvailable.Name = "txtBuildingSeatsAvailable"
        Me.txtBuildingSeatsAvailable.OutputFormat = resources.GetString("txtBuildingSeatsAvailable.OutputFormat")
        Me.txtBuildingSeatsAvailable.Style = "text-align: right"
        Me.txtBuildingSeatsAvailable.SummaryGroup = "ghBuilding"
        Me.txtBuildingSeatsAvailable.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingSeatsAvailable.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingSeatsAvailable.Text = "SeatsAvailable"
        Me.txtBuildingSeatsAvailable.Top = 0.125!
        Me.txtBuildingSeatsAvailable.Width = 0.8125!
        '
        'Line19
        '
        Me.Line19.Height = 0!
        Me.Line19.Left = 4.208!
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0.06944445!
        Me.Line19.Width = 0.8125!
        Me.Line19.X1 = 4.208!
        Me.Line19.X2 = 5.0205!
        Me.Line19.Y1 = 0.06944445!
        Me.Line19.Y2 = 0.06944445!
        '
        'txtBuildingTotalEstAttendance
        '
        Me.txtBuildingTotalEstAttendance.DataField = "TotalEstAttendance"
        Me.txtBuildingTotalEstAttendance.Height = 0.1875!
        Me.txtBuildingTotalEstAttendance.Left = 5.062!
        Me.txtBuildingTotalEstAttendance.Name = "txtBuildingTotalEstAttendance"
        Me.txtBuildingTotalEstAttendance.OutputFormat = resources.GetString("txtBuildingTotalEstAttendance.OutputFormat")
        Me.txtBuildingTotalEstAttendance.Style = "text-align: right"
        Me.txtBuildingTotalEstAttendance.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalEstAttendance.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalEstAttendance.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalEstAttendance.Text = "TotalEstAttendance"
        Me.txtBuildingTotalEstAttendance.Top = 0.125!
        Me.txtBuildingTotalEstAttendance.Width = 0.8125!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 5.062!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.06944445!
        Me.Line1.Width = 0.8125!
        Me.Line1.X1 = 5.062!
        Me.Line1.X2 = 5.8745!
        Me.Line1.Y1 = 0.06944445!
        Me.Line1.Y2 = 0.06944445!
        '
        'txtBuildingTotalActAttendance
        '
        Me.txtBuildingTotalActAttendance.DataField = "TotalActAttendance"
        Me.txtBuildingTotalActAttendance.Height = 0.1875!
        Me.txtBuildingTotalActAttendance.Left = 7.52!
        Me.txtBuildingTotalActAttendance.Name = "txtBuildingTotalActAttendance"
        Me.txtBuildingTotalActAttendance.OutputFormat = resources.GetString("txtBuildingTotalActAttendance.OutputFormat")
        Me.txtBuildingTotalActAttendance.Style = "text-align: right"
        Me.txtBuildingTotalActAttendance.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalActAttendance.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalActAttendance.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalActAttendance.Text = "TotalActAttendance"
        Me.txtBuildingTotalActAttendance.Top = 0.125!
        Me.txtBuildingTotalActAttendance.Width = 0.8125!
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 7.52!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.06944445!
        Me.Line4.Width = 0.8125005!
        Me.Line4.X1 = 7.52!
        Me.Line4.X2 = 8.3325!
        Me.Line4.Y1 = 0.06944445!
        Me.Line4.Y2 = 0.06944445!
        '
        'txtBuildingEstSeatFill
        '
        Me.txtBuildingEstSeatFill.Height = 0.1875!
        Me.txtBuildingEstSeatFill.Left = 6.813!
        Me.txtBuildingEstSeatFill.Name = "txtBuildingEstSeatFill"
        Me.txtBuildingEstSeatFill.OutputFormat = resources.GetString("txtBuildingEstSeatFill.OutputFormat")
        Me.txtBuildingEstSeatFill.Style = "text-align: right"
        Me.txtBuildingEstSeatFill.Text = "EstSeatFill"
        Me.txtBuildingEstSeatFill.Top = 0.125!
        Me.txtBuildingEstSeatFill.Width = 0.6340008!
        '
        'Line6
        '
        Me.Line6.Height = 0.0004444346!
        Me.Line6.Left = 6.813!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.06900001!
        Me.Line6.Width = 0.6340008!
        Me.Line6.X1 = 6.813!
        Me.Line6.X2 = 7.447001!
        Me.Line6.Y1 = 0.06944445!
        Me.Line6.Y2 = 0.06900001!
        '
        'txtBuildingActSeatFill
        '
        Me.txtBuildingActSeatFill.Height = 0.1875!
        Me.txtBuildingActSeatFill.Left = 9.26!
        Me.txtBuildingActSeatFill.Name = "txtBuildingActSeatFill"
        Me.txtBuildingActSeatFill.OutputFormat = resources.GetString("txtBuildingActSeatFill.OutputFormat")
        Me.txtBuildingActSeatFill.Style = "text-align: right"
        Me.txtBuildingActSeatFill.Text = "ActSeatFill"
        Me.txtBuildingActSeatFill.Top = 0.125!
        Me.txtBuildingActSeatFill.Width = 0.6340008!
        '
        'linBuildingActSeatFill
        '
        Me.linBuildingActSeatFill.Height = 0.0004444346!
        Me.linBuildingActSeatFill.Left = 9.26!
        Me.linBuildingActSeatFill.LineWeight = 1.0!
        Me.linBuildingActSeatFill.Name = "linBuildingActSeatFill"
        Me.linBuildingActSeatFill.Top = 0.06900001!
        Me.linBuildingActSeatFill.Width = 0.6340008!
        Me.linBuildingActSeatFill.X1 = 9.26!
        Me.linBuildingActSeatFill.X2 = 9.894001!
        Me.linBuildingActSeatFill.Y1 = 0.06944445!
        Me.linBuildingActSeatFill.Y2 = 0.06900001!
        '
        'rptSeatOccupancyReport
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
        Me.Sections.Add(Me.ghBuilding)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBuilding)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: n" &
                    "ormal; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTotalActAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAvgActAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblActSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeatsAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalEstAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgEstAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalActAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgActAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalSeatsAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalEstAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalActAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalEstSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalActSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingSeatsAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalEstAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalActAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingEstSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingActSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblRoomDescription As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBookingCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSeatsAvailable As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalBookings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGrandTotalSeatsAvailable As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line18 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingSeatsAvailable As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line19 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCapacity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTotalActAttendance As DataDynamics.ActiveReports.Label
    Friend WithEvents txtTotalEstAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAvgEstAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalActAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalEstAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingTotalEstAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingTotalActAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAvgActAttendance As DataDynamics.ActiveReports.Label
    Friend WithEvents lblActSeatFill As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEstSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAvgActAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalActAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linGrandTotalActAttendance As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGrandTotalEstSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingEstSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtActSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalActSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linGrandTotalActSeatFill As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingActSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linBuildingActSeatFill As DataDynamics.ActiveReports.Line
End Class
