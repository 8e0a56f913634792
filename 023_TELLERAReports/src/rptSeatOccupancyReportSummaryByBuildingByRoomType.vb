' Prints seat occupancy summarized by building and room type as an ActiveReports layout, and
' derives each seat-fill column in code. The Sections order nests the room-type group inside the
' building group, so each room-type footer closes before its building footer, and the report
' footer comes last. The designer binds the bookings, seats and attendance boxes to data fields
' with SubTotal or GrandTotal summaries. The Format handlers then divide those sums to get each
' fill. ReportStart replaces the designer captions and formats before any section renders. The
' page footer builds its "Page x of y" text from two hidden counters.
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports System.Drawing.Printing
''' <summary>
''' Prints one row per room type within each building, plus building subtotals and grand totals.
''' Grouping breaks on each change of BuildingDescription and then RoomType, so the rows must arrive
''' sorted by building and then room type. Otherwise the same building or type appears again as a
''' separate group.
''' </summary>
Public Class rptSeatOccupancyReportSummaryByBuildingByRoomType
    Inherits DataDynamics.ActiveReports.ActiveReport
    ''' <summary>
    ''' No code in the class assigns this again, so ReportName and the printed title keep this
    ''' initial value for the life of the instance.
    ''' </summary>
    Private strReportName As String = "Seat Occupancy Report"
    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs, so ReportComment and all
    ''' event handlers depend on this constructor having completed.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the ActiveReports Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'ActiveReports overrides dispose to clean up the component list
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component list is released only on an explicit Dispose, not during finalization, and
        ' the base Dispose runs in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' The captions in this header share their Left offsets with the total boxes in the footers
    ''' (3.312, 4.208, 5.062, 5.959, about 6.67 and about 7.56). Moving a column means moving its
    ''' caption and all three of its total boxes together.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    ''' <summary>
    ''' Detail has zero height and can shrink, so detail rows print nothing. Each room type is shown
    ''' once, by gfRoomType.
    ''' </summary>
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptSeatOccupancyReportSummaryByBuildingByRoomType))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblAmount = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Line16 = New DataDynamics.ActiveReports.Line
        Me.lblRoomType = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.lblTotalActAttendance = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.lblActSeatFill = New DataDynamics.ActiveReports.Label
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtRoomType = New DataDynamics.ActiveReports.TextBox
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
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox
        Me.Line8 = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalSeatsAvailable = New DataDynamics.ActiveReports.TextBox
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalEstAttendance = New DataDynamics.ActiveReports.TextBox
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalActAttendance = New DataDynamics.ActiveReports.TextBox
        Me.linGrandTotalActAttendance = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalEstSeatFill = New DataDynamics.ActiveReports.TextBox
        Me.Line7 = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalActSeatFill = New DataDynamics.ActiveReports.TextBox
        Me.linGrandTotalActSeatFill = New DataDynamics.ActiveReports.Line
        Me.ghBuilding = New DataDynamics.ActiveReports.GroupHeader
        Me.txtBuildingDescription = New DataDynamics.ActiveReports.TextBox
        Me.gfBuilding = New DataDynamics.ActiveReports.GroupFooter
        Me.TextBox16 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox17 = New DataDynamics.ActiveReports.TextBox
        Me.Line18 = New DataDynamics.ActiveReports.Line
        Me.txtBuildingSeatsAvailable = New DataDynamics.ActiveReports.TextBox
        Me.Line19 = New DataDynamics.ActiveReports.Line
        Me.txtBuildingTotalEstAttendance = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.txtBuildingTotalActAttendance = New DataDynamics.ActiveReports.TextBox
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.txtBuildingEstSeatFill = New DataDynamics.ActiveReports.TextBox
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.txtBuildingActSeatFill = New DataDynamics.ActiveReports.TextBox
        Me.linBuildingActSeatFill = New DataDynamics.ActiveReports.Line
        Me.ghRoomType = New DataDynamics.ActiveReports.GroupHeader
        Me.gfRoomType = New DataDynamics.ActiveReports.GroupFooter
        Me.txtRoomTypeBookings = New DataDynamics.ActiveReports.TextBox
        Me.txtRoomTypeSeatsAvailable = New DataDynamics.ActiveReports.TextBox
        Me.txtRoomTypeTotalEstAttendance = New DataDynamics.ActiveReports.TextBox
        Me.txtRoomTypeTotalActAttendance = New DataDynamics.ActiveReports.TextBox
        Me.txtRoomTypeEstSeatFill = New DataDynamics.ActiveReports.TextBox
        Me.txtRoomTypeActSeatFill = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoomType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTotalActAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblActSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomType, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtRoomTypeBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomTypeSeatsAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomTypeTotalEstAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomTypeTotalActAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomTypeEstSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomTypeActSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.txtReportComment, Me.lblAmount, Me.Label5, Me.Line16, Me.lblRoomType, Me.Label2, Me.lblTotalActAttendance, Me.Label6, Me.lblActSeatFill})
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
        Me.lblCompanyName.Text = "Northwind Venue Group"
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
        'lblRoomType
        '
        Me.lblRoomType.Height = 0.1875!
        Me.lblRoomType.HyperLink = Nothing
        Me.lblRoomType.Left = 0.05299997!
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Style = "font-weight: bold"
        Me.lblRoomType.Text = "RoomType"
        Me.lblRoomType.Top = 0.7875!
        Me.lblRoomType.Width = 2.329167!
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
        'lblTotalActAttendance
        '
        Me.lblTotalActAttendance.Height = 0.3505001!
        Me.lblTotalActAttendance.HyperLink = Nothing
        Me.lblTotalActAttendance.Left = 6.668!
        Me.lblTotalActAttendance.Name = "lblTotalActAttendance"
        Me.lblTotalActAttendance.Style = "text-align: right; font-weight: bold"
        Me.lblTotalActAttendance.Text = "Total Act Attendance"
        Me.lblTotalActAttendance.Top = 0.624!
        Me.lblTotalActAttendance.Width = 0.812!
        '
        'Label6
        '
        Me.Label6.Height = 0.351!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 5.959!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "text-align: right; font-weight: bold"
        Me.Label6.Text = "Est Seat Fill %"
        Me.Label6.Top = 0.625!
        Me.Label6.Width = 0.63!
        '
        'lblActSeatFill
        '
        Me.lblActSeatFill.Height = 0.3505001!
        Me.lblActSeatFill.HyperLink = Nothing
        Me.lblActSeatFill.Left = 7.565!
        Me.lblActSeatFill.Name = "lblActSeatFill"
        Me.lblActSeatFill.Style = "text-align: right; font-weight: bold"
        Me.lblActSeatFill.Text = "Act Seat Fill %"
        Me.lblActSeatFill.Top = 0.624!
        Me.lblActSeatFill.Width = 0.63!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Height = 0!
        Me.Detail.Name = "Detail"
        '
        'txtRoomType
        '
        Me.txtRoomType.DataField = "RoomType"
        Me.txtRoomType.Height = 0.1875!
        Me.txtRoomType.Left = 0.053!
        Me.txtRoomType.Name = "txtRoomType"
        Me.txtRoomType.Text = "RoomType"
        Me.txtRoomType.Top = 0!
        Me.txtRoomType.Width = 2.329167!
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
        Me.lblTELLERA.Left = 4!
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
        Me.ReportHeader.Height = 0!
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
        Me.txtGrandTotalActAttendance.Left = 6.667!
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
        Me.linGrandTotalActAttendance.Left = 6.667!
        Me.linGrandTotalActAttendance.LineWeight = 1.0!
        Me.linGrandTotalActAttendance.Name = "linGrandTotalActAttendance"
        Me.linGrandTotalActAttendance.Top = 0.06944445!
        Me.linGrandTotalActAttendance.Width = 0.8125!
        Me.linGrandTotalActAttendance.X1 = 6.667!
        Me.linGrandTotalActAttendance.X2 = 7.4795!
        Me.linGrandTotalActAttendance.Y1 = 0.06944445!
        Me.linGrandTotalActAttendance.Y2 = 0.06944445!
        '
        'txtGrandTotalEstSeatFill
        '
        Me.txtGrandTotalEstSeatFill.Height = 0.1875!
        Me.txtGrandTotalEstSeatFill.Left = 5.959!
        Me.txtGrandTotalEstSeatFill.Name = "txtGrandTotalEstSeatFill"
        Me.txtGrandTotalEstSeatFill.OutputFormat = resources.GetString("txtGrandTotalEstSeatFill.OutputFormat")
        Me.txtGrandTotalEstSeatFill.Style = "text-align: right"
        Me.txtGrandTotalEstSeatFill.Text = "EstSeatFill"
        Me.txtGrandTotalEstSeatFill.Top = 0.125!
        Me.txtGrandTotalEstSeatFill.Width = 0.63!
        '
        'Line7
        '
        Me.Line7.Height = 0.0004444346!
        Me.Line7.Left = 5.959!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.06900001!
        Me.Line7.Width = 0.63!
        Me.Line7.X1 = 5.959!
        Me.Line7.X2 = 6.589!
        Me.Line7.Y1 = 0.06944445!
        Me.Line7.Y2 = 0.06900001!
        '
        'txtGrandTotalActSeatFill
        '
        Me.txtGrandTotalActSeatFill.Height = 0.1875!
        Me.txtGrandTotalActSeatFill.Left = 7.564!
        Me.txtGrandTotalActSeatFill.Name = "txtGrandTotalActSeatFill"
        Me.txtGrandTotalActSeatFill.OutputFormat = resources.GetString("txtGrandTotalActSeatFill.OutputFormat")
        Me.txtGrandTotalActSeatFill.Style = "text-align: right"
        Me.txtGrandTotalActSeatFill.Text = "ActSeatFill"
        Me.txtGrandTotalActSeatFill.Top = 0.125!
        Me.txtGrandTotalActSeatFill.Width = 0.63!
        '
        'linGrandTotalActSeatFill
        '
        Me.linGrandTotalActSeatFill.Height = 0.0004444346!
        Me.linGrandTotalActSeatFill.Left = 7.564!
        Me.linGrandTotalActSeatFill.LineWeight = 1.0!
        Me.linGrandTotalActSeatFill.Name = "linGrandTotalActSeatFill"
        Me.linGrandTotalActSeatFill.Top = 0.06900001!
        Me.linGrandTotalActSeatFill.Width = 0.63!
        Me.linGrandTotalActSeatFill.X1 = 7.564!
        Me.linGrandTotalActSeatFill.X2 = 8.194!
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
        Me.txtBuildingDescription.Left = 0!
        Me.txtBuildingDescription.Name = "txtBuildingDescription"
        Me.txtBuildingDescription.Style = "font-weight: bold"
        Me.txtBuildingDescription.Text = "BuildingDescription"
        Me.txtBuildingDescription.Top = 0!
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
        Me.txtBuildingTotalActAttendance.Left = 6.666!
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
        Me.Line4.Left = 6.666!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.06944445!
        Me.Line4.Width = 0.8125!
        Me.Line4.X1 = 6.666!
        Me.Line4.X2 = 7.4785!
        Me.Line4.Y1 = 0.06944445!
        Me.Line4.Y2 = 0.06944445!
        '
        'txtBuildingEstSeatFill
        '
        Me.txtBuildingEstSeatFill.Height = 0.1875!
        Me.txtBuildingEstSeatFill.Left = 5.958!
        Me.txtBuildingEstSeatFill.Name = "txtBuildingEstSeatFill"
        Me.txtBuildingEstSeatFill.OutputFormat = resources.GetString("txtBuildingEstSeatFill.OutputFormat")
        Me.txtBuildingEstSeatFill.Style = "text-align: right"
        Me.txtBuildingEstSeatFill.Text = "EstSeatFill"
        Me.txtBuildingEstSeatFill.Top = 0.125!
        Me.txtBuildingEstSeatFill.Width = 0.63!
        '
        'Line6
        '
        Me.Line6.Height = 0.0004444346!
        Me.Line6.Left = 5.958!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.06900001!
        Me.Line6.Width = 0.63!
        Me.Line6.X1 = 5.958!
        Me.Line6.X2 = 6.588!
        Me.Line6.Y1 = 0.06944445!
        Me.Line6.Y2 = 0.06900001!
        '
        'txtBuildingActSeatFill
        '
        Me.txtBuildingActSeatFill.Height = 0.1875!
        Me.txtBuildingActSeatFill.Left = 7.564!
        Me.txtBuildingActSeatFill.Name = "txtBuildingActSeatFill"
        Me.txtBuildingActSeatFill.OutputFormat = resources.GetString("txtBuildingActSeatFill.OutputFormat")
        Me.txtBuildingActSeatFill.Style = "text-align: right"
        Me.txtBuildingActSeatFill.Text = "ActSeatFill"
        Me.txtBuildingActSeatFill.Top = 0.125!
        Me.txtBuildingActSeatFill.Width = 0.63!
        '
        'linBuildingActSeatFill
        '
        Me.linBuildingActSeatFill.Height = 0.0004444346!
        Me.linBuildingActSeatFill.Left = 7.564!
        Me.linBuildingActSeatFill.LineWeight = 1.0!
        Me.linBuildingActSeatFill.Name = "linBuildingActSeatFill"
        Me.linBuildingActSeatFill.Top = 0.06900001!
        Me.linBuildingActSeatFill.Width = 0.63!
        Me.linBuildingActSeatFill.X1 = 7.564!
        Me.linBuildingActSeatFill.X2 = 8.194!
        Me.linBuildingActSeatFill.Y1 = 0.06944445!
        Me.linBuildingActSeatFill.Y2 = 0.06900001!
        '
        'ghRoomType
        '
        Me.ghRoomType.DataField = "RoomType"
        Me.ghRoomType.Height = 0!
        Me.ghRoomType.Name = "ghRoomType"
        '
        'gfRoomType
        '
        Me.gfRoomType.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtRoomType, Me.txtRoomTypeBookings, Me.txtRoomTypeSeatsAvailable, Me.txtRoomTypeTotalEstAttendance, Me.txtRoomTypeTotalActAttendance, Me.txtRoomTypeEstSeatFill, Me.txtRoomTypeActSeatFill})
        Me.gfRoomType.Height = 0.21875!
        Me.gfRoomType.Name = "gfRoomType"
        '
        'txtRoomTypeBookings
        '
        Me.txtRoomTypeBookings.DataField = "BookingCount"
        Me.txtRoomTypeBookings.Height = 0.1875!
        Me.txtRoomTypeBookings.Left = 3.312!
        Me.txtRoomTypeBookings.Name = "txtRoomTypeBookings"
        Me.txtRoomTypeBookings.OutputFormat = resources.GetString("txtRoomTypeBookings.OutputFormat")
        Me.txtRoomTypeBookings.Style = "text-align: right"
        Me.txtRoomTypeBookings.SummaryGroup = "ghRoomType"
        Me.txtRoomTypeBookings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtRoomTypeBookings.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtRoomTypeBookings.Text = "BookingCount"
        Me.txtRoomTypeBookings.Top = 0!
        Me.txtRoomTypeBookings.Width = 0.8125!
        '
        'txtRoomTypeSeatsAvailable
        '
        Me.txtRoomTypeSeatsAvailable.DataField = "SeatsAvailable"
        Me.txtRoomTypeSeatsAvailable.Height = 0.1875!
        Me.txtRoomTypeSeatsAvailable.Left = 4.208001!
        Me.txtRoomTypeSeatsAvailable.Name = "txtRoomTypeSeatsAvailable"
        Me.txtRoomTypeSeatsAvailable.OutputFormat = resources.GetString("txtRoomTypeSeatsAvailable.OutputFormat")
        Me.txtRoomTypeSeatsAvailable.Style = "text-align: right"
        Me.txtRoomTypeSeatsAvailable.SummaryGroup = "ghRoomType"
        Me.txtRoomTypeSeatsAvailable.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtRoomTypeSeatsAvailable.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtRoomTypeSeatsAvailable.Text = "SeatsAvailable"
        Me.txtRoomTypeSeatsAvailable.Top = 0!
        Me.txtRoomTypeSeatsAvailable.Width = 0.8125!
        '
        'txtRoomTypeTotalEstAttendance
        '
        Me.txtRoomTypeTotalEstAttendance.DataField = "TotalEstAttendance"
        Me.txtRoomTypeTotalEstAttendance.Height = 0.1875!
        Me.txtRoomTypeTotalEstAttendance.Left = 5.062!
        Me.txtRoomTypeTotalEstAttendance.Name = "txtRoomTypeTotalEstAttendance"
        Me.txtRoomTypeTotalEstAttendance.OutputFormat = resources.GetString("txtRoomTypeTotalEstAttendance.OutputFormat")
        Me.txtRoomTypeTotalEstAttendance.Style = "text-align: right"
        Me.txtRoomTypeTotalEstAttendance.SummaryGroup = "ghRoomType"
        Me.txtRoomTypeTotalEstAttendance.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtRoomTypeTotalEstAttendance.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtRoomTypeTotalEstAttendance.Text = "TotalEstAttendance"
        Me.txtRoomTypeTotalEstAttendance.Top = 0!
        Me.txtRoomTypeTotalEstAttendance.Width = 0.8125!
        '
        'txtRoomTypeTotalActAttendance
        '
        Me.txtRoomTypeTotalActAttendance.DataField = "TotalActAttendance"
        Me.txtRoomTypeTotalActAttendance.Height = 0.1875!
        Me.txtRoomTypeTotalActAttendance.Left = 6.667!
        Me.txtRoomTypeTotalActAttendance.Name = "txtRoomTypeTotalActAttendance"
        Me.txtRoomTypeTotalActAttendance.OutputFormat = resources.GetString("txtRoomTypeTotalActAttendance.OutputFormat")
        Me.txtRoomTypeTotalActAttendance.Style = "text-align: right"
        Me.txtRoomTypeTotalActAttendance.SummaryGroup = "ghRoomType"
        Me.txtRoomTypeTotalActAttendance.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtRoomTypeTotalActAttendance.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtRoomTypeTotalActAttendance.Text = "TotalActAttendance"
        Me.txtRoomTypeTotalActAttendance.Top = 0!
        Me.txtRoomTypeTotalActAttendance.Width = 0.8125!
        '
        'txtRoomTypeEstSeatFill
        '
        Me.txtRoomTypeEstSeatFill.Height = 0.1875!
        Me.txtRoomTypeEstSeatFill.Left = 5.959!
        Me.txtRoomTypeEstSeatFill.Name = "txtRoomTypeEstSeatFill"
        Me.txtRoomTypeEstSeatFill.OutputFormat = resources.GetString("txtRoomTypeEstSeatFill.OutputFormat")
        Me.txtRoomTypeEstSeatFill.Style = "text-align: right"
        Me.txtRoomTypeEstSeatFill.Text = "EstSeatFill"
        Me.txtRoomTypeEstSeatFill.Top = 0!
        Me.txtRoomTypeEstSeatFill.Width = 0.63!
        '
        'txtRoomTypeActSeatFill
        '
        Me.txtRoomTypeActSeatFill.Height = 0.1875!
        Me.txtRoomTypeActSeatFill.Left = 7.564!
        Me.txtRoomTypeActSeatFill.Name = "txtRoomTypeActSeatFill"
        Me.txtRoomTypeActSeatFill.OutputFormat = resources.GetString("txtRoomTypeActSeatFill.OutputFormat")
        Me.txtRoomTypeActSeatFill.Style = "text-align: right"
        Me.txtRoomTypeActSeatFill.Text = "ActSeatFill"
        Me.txtRoomTypeActSeatFill.Top = 0!
        Me.txtRoomTypeActSeatFill.Width = 0.63!
        '
        'rptSeatOccupancyReportSummaryByBuildingByRoomType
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
        Me.Sections.Add(Me.ghRoomType)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfRoomType)
        Me.Sections.Add(Me.gfBuilding)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norm" & _
                    "al; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoomType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTotalActAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblActSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomType, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtRoomTypeBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomTypeSeatsAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomTypeTotalEstAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomTypeTotalActAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomTypeEstSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomTypeActSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' This header has zero height and no controls, so it adds nothing to the output.
    ''' </summary>
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    ''' <summary>
    ''' Holds the grand totals. Each summed box uses GrandTotal with SummaryRunning.All, so it
    ''' covers every row in the data source.
    ''' </summary>
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    ''' <summary>
    ''' A new building group starts whenever the BuildingDescription value changes from one row to
    ''' the next. This is also the point where the building SubTotal boxes restart from zero.
    ''' </summary>
    Friend WithEvents ghBuilding As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBuilding As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblRoomType As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRoomType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Hidden. PageCount combined with SummaryRunning.All yields the current page number, which is
    ''' read only by PageFooter_BeforePrint.
    ''' </summary>
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalBookings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGrandTotalSeatsAvailable As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingDescription As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Building subtotal of BookingCount, reset for each ghBuilding group. The bookings column has
    ''' no fill ratio derived from it.
    ''' </summary>
    Friend WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' A static "Total" caption that is not bound to any field.
    ''' </summary>
    Friend WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line18 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingSeatsAvailable As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line19 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTotalActAttendance As DataDynamics.ActiveReports.Label
    Friend WithEvents txtGrandTotalEstAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingTotalEstAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingTotalActAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblActSeatFill As DataDynamics.ActiveReports.Label
    Friend WithEvents txtGrandTotalActAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linGrandTotalActAttendance As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGrandTotalEstSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingEstSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGrandTotalActSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linGrandTotalActSeatFill As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingActSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linBuildingActSeatFill As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Has zero height and no controls. It exists only so that a change in RoomType closes
    ''' gfRoomType and restarts the room-type subtotals.
    ''' </summary>
    Private WithEvents ghRoomType As DataDynamics.ActiveReports.GroupHeader
    ''' <summary>
    ''' Holds the room-type name together with its subtotals, so each room type within a building
    ''' prints as a single line.
    ''' </summary>
    Private WithEvents gfRoomType As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtRoomTypeBookings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomTypeSeatsAvailable As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomTypeTotalEstAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomTypeTotalActAttendance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomTypeEstSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomTypeActSeatFill As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' Sets the line shown under the title in the page header. It has no getter.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            Me.txtReportComment.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' The same text is used as the printed title in ReportStart.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Runs for every page footer, so each page gets the footer date text.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch exc As Exception
            ' If an error is caught here, the label keeps its previous text, which is empty on the
            ' first page, and the page still renders.
            ErrorHandler(exc)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The two page-count boxes are hidden and only feed this label. The running count
            ' gives the current page and the plain count gives the total. This is read in
            ' BeforePrint rather than Format so those values are already filled.
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' The Handles clause binds this to ReportStart, not the method name. The header and footer
    ''' label texts set in the designer are overwritten here from settings before any section is
    ''' formatted.
    ''' </summary>
    Private Sub rptSeatOccupancyReportSummaryByBuildingByRoomType_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            Me.lblCompanyName.Text = TELLERASettings.CompanyName
            ' Only the column caption uses the configured room word. The rows still print the raw
            ' RoomType field value.
            Me.lblRoomType.Text = TELLERASettings.RoomTitleSingular & " Type"
            Me.lblReportTitle.Text = strReportName
            Me.lblTELLERA.Text = TELLERAProduct
            ' The seat-fill boxes hold raw ratios, and "p2" shows them as percentages with two
            ' decimals. This replaces the format loaded from resources in InitializeComponent.
            Me.txtBuildingEstSeatFill.OutputFormat = "p2"
            ' The fill boxes have no DataField. Their values come only from the Format handlers,
            ' so this format applies to the computed ratios.
            Me.txtBuildingActSeatFill.OutputFormat = "p2"
            Me.txtRoomTypeEstSeatFill.OutputFormat = "p2"
            Me.txtRoomTypeActSeatFill.OutputFormat = "p2"
            Me.txtGrandTotalEstSeatFill.OutputFormat = "p2"
            Me.txtGrandTotalActSeatFill.OutputFormat = "p2"
        Catch exc As Exception
            ' An exception stops the remaining assignments in this handler. Any fill box that has
            ' not been reached yet keeps the format loaded from resources.
            ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Fires after every row of the building has been read, so the SubTotal boxes already hold the
    ''' building sums when they are divided here.
    ''' </summary>
    Private Sub gfBuilding_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfBuilding.Format
        Try
            ' The fill is subtotal estimated attendance divided by subtotal seats, which gives a
            ' ratio of sums rather than an average of per-row fills. For example, 150 / 200 =
            ' 0.75, which "p2" prints as 75.00 %. When there are no seats the fill is set to 0 to
            ' avoid dividing by zero.
            If txtBuildingSeatsAvailable.Value = 0 Then
                txtBuildingEstSeatFill.Value = 0
            Else
                txtBuildingEstSeatFill.Value = txtBuildingTotalEstAttendance.Value / txtBuildingSeatsAvailable.Value
            End If

            ' Both fills share one denominator. For example, a building with 0 seats and 30
            ' attended prints 0.00 % in both columns instead of failing.
            If txtBuildingSeatsAvailable.Value = 0 Then
                txtBuildingActSeatFill.Value = 0
            Else
                txtBuildingActSeatFill.Value = txtBuildingTotalActAttendance.Value / txtBuildingSeatsAvailable.Value
            End If

        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' The grand fills are ratios of grand sums, not averages of the building fills. For example,
    ''' 150/200 and 10/100 give 160/300 ≈ 0.5333, printed as 53.33 %, rather than the average 0.425.
    ''' </summary>
    Private Sub ReportFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter.Format
        Try
            ' Uses the same rule as the building footer, applied to the grand totals.
            If txtGrandTotalSeatsAvailable.Value = 0 Then
                txtGrandTotalEstSeatFill.Value = 0
            Else
                txtGrandTotalEstSeatFill.Value = txtGrandTotalEstAttendance.Value / txtGrandTotalSeatsAvailable.Value
            End If

            If txtGrandTotalSeatsAvailable.Value = 0 Then
                txtGrandTotalActSeatFill.Value = 0
            Else
                txtGrandTotalActSeatFill.Value = txtGrandTotalActAttendance.Value / txtGrandTotalSeatsAvailable.Value
            End If

        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Because ghRoomType is nested in ghBuilding, this runs once per room type per building. A
    ''' room type that occurs in two buildings therefore gets two lines, each with its own
    ''' subtotals.
    ''' </summary>
    Private Sub gfRoomType_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfRoomType.Format
        Try

            ' Uses the same rule as the building footer, applied to the room-type subtotals. The
            ' result is a ratio, not already multiplied by 100, because the "p2" format scales it.
            If txtRoomTypeSeatsAvailable.Value = 0 Then
                ' A room type whose seats sum to 0 shows 0.00 % even when its attendance is above
                ' zero.
                txtRoomTypeEstSeatFill.Value = 0
            Else
                txtRoomTypeEstSeatFill.Value = txtRoomTypeTotalEstAttendance.Value / txtRoomTypeSeatsAvailable.Value
            End If

                ' Actual fill uses the same seat subtotal as estimated fill, so both columns stay
                ' comparable. For example, 200 seats with 120 actual attendance gives 0.6, printed
                ' as 60.00 %.
                If txtRoomTypeSeatsAvailable.Value = 0 Then
                    txtRoomTypeActSeatFill.Value = 0
                Else
                    txtRoomTypeActSeatFill.Value = txtRoomTypeTotalActAttendance.Value / txtRoomTypeSeatsAvailable.Value
                End If
        Catch exc As Exception
            ' The catch leaves any fill not yet assigned at its previous value. The footer still
            ' prints, and the rest of the report continues.
            ErrorHandler(exc)
        End Try
    End Sub

End Class
