' Builds a landscape ActiveReports report that, for each room type and time block, prints the
' small, medium, large and total room counts, each with its share of the room type's totals and a
' colour band. The caller creates the report, sets Availability, LowAvailability,
' HighAvailability, Term and ReportComment, and supplies a DataView as DataSource before running
' it. ReportStart sets the title, the room-size range labels and the legend. ghRoomType_Format
' loads the four totals into fields when a room type begins, and ghEndTime_Format reads those
' fields for each time block to fill in percentages and backgrounds. Each event handler passes any
' exception to ErrorHandler and does no more work for that section.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals

''' <summary>
''' Landscape report with one page per room type, because ghRoomType starts a new page. The rows
''' break into groups on RoomType, Days, StartTime and EndTime in that order, so the data has to
''' arrive sorted the same way or a time block will split into several rows.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptTimeBlockRoomUsage
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Holds the combined title until ReportStart replaces it with the Availability or Usage form.
    ''' ReportName returns this value, so read it after the report has started.
    ''' </summary>
    Dim strReportName As String = "Time Block " & Variables.TELLERASettings.RoomTitleSingular & " Availability/Usage"
    ''' <summary>
    ''' Per-room-type totals that ghRoomType_Format fills in. Every percentage and colour band on
    ''' that page divides by these.
    ''' </summary>
    Dim intTotalSmall, intTotalMedium, intTotalLarge, intGrandTotal As Integer
    ''' <summary>
    ''' True means the counts are free rooms, and a higher share is better. False means the counts
    ''' are rooms in use, and the colour scale is reversed.
    ''' </summary>
    Public Property Availability As Boolean
    ''' <summary>
    ''' A fraction, not a percentage: it is compared directly with count/total ratios and multiplied
    ''' by 100 only for the legend. For example, 0.2 means 20%.
    ''' </summary>
    Public Property LowAvailability As Decimal
    ''' <summary>
    ''' The upper fraction of the scale, in the same form as LowAvailability. In availability mode a
    ''' ratio at or above it is LimeGreen. In usage mode a ratio at or above it is transparent.
    ''' ReportStart also uses it to build the first two legend labels.
    ''' </summary>
    Public Property HighAvailability As Decimal

#Region " ActiveReports Designer generated code "

    ''' <summary>
    ''' InitializeComponent creates every section and control. The Term and ReportComment setters
    ''' write straight into those controls, so they can only be used after construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'ActiveReports overrides the Dispose method to clean up the Components List
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposes components only on an explicit dispose, but always passes the call on to the
        ' base report.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    ''' <summary>
    ''' Detail has zero height and can shrink, so it prints nothing. The visible row lives in
    ''' ghEndTime instead, which prints once per time block however many data rows share that block.
    ''' </summary>
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptTimeBlockRoomUsage))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblTerm = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.lblHighAvailability = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.lblMediumAvailability = New DataDynamics.ActiveReports.Label()
        Me.lblLowAvailability = New DataDynamics.ActiveReports.Label()
        Me.Line12 = New DataDynamics.ActiveReports.Line()
        Me.Line11 = New DataDynamics.ActiveReports.Line()
        Me.Line10 = New DataDynamics.ActiveReports.Line()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.lblTimeBlock = New DataDynamics.ActiveReports.Label()
        Me.Line16 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtRoomType = New DataDynamics.ActiveReports.TextBox()
        Me.txtSmall = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.ghRoomType = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfRoomType = New DataDynamics.ActiveReports.GroupFooter()
        Me.lblSmall = New DataDynamics.ActiveReports.Label()
        Me.lblMedium = New DataDynamics.ActiveReports.Label()
        Me.lblLarge = New DataDynamics.ActiveReports.Label()
        Me.ghRoomType2 = New DataDynamics.ActiveReports.GroupHeader()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.lblSmallRange = New DataDynamics.ActiveReports.Label()
        Me.lblMediumRange = New DataDynamics.ActiveReports.Label()
        Me.lblLargeRange = New DataDynamics.ActiveReports.Label()
        Me.lblSmallTotal = New DataDynamics.ActiveReports.Label()
        Me.lblMediumTotal = New DataDynamics.ActiveReports.Label()
        Me.lblLargeTotal = New DataDynamics.ActiveReports.Label()
        Me.lblTotalTotal = New DataDynamics.ActiveReports.Label()
        Me.gfRoomType2 = New DataDynamics.ActiveReports.GroupFooter()
        Me.txtMedium = New DataDynamics.ActiveReports.TextBox()
        Me.txtLarge = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeBlock = New DataDynamics.ActiveReports.TextBox()
        Me.txtDays = New DataDynamics.ActiveReports.TextBox()
        Me.txtStartTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtEndTime = New DataDynamics.ActiveReports.TextBox()
        Me.ghDays = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfDays = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghEndTime = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtTotalBackground = New DataDynamics.ActiveReports.TextBox()
        Me.txtLargeBackground = New DataDynamics.ActiveReports.TextBox()
        Me.txtMediumBackground = New DataDynamics.ActiveReports.TextBox()
        Me.txtSmallBackground = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeBlockTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtSmallPercent = New DataDynamics.ActiveReports.TextBox()
        Me.txtMediumPercent = New DataDynamics.ActiveReports.TextBox()
        Me.txtLargePercent = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeBlockTotalPercent = New DataDynamics.ActiveReports.TextBox()
        Me.Line2 = New DataDynamics.ActiveReports.Line()
        Me.Line4 = New DataDynamics.ActiveReports.Line()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.Line6 = New DataDynamics.ActiveReports.Line()
        Me.Line7 = New DataDynamics.ActiveReports.Line()
        Me.Line8 = New DataDynamics.ActiveReports.Line()
        Me.Line9 = New DataDynamics.ActiveReports.Line()
        Me.gfEndTime = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghStartTime = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfStartTime = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHighAvailability, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMediumAvailability, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLowAvailability, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTimeBlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMedium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSmallRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMediumRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLargeRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSmallTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMediumTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLargeTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTotalTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMedium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLargeBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMediumBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmallBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBlockTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmallPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMediumPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLargePercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBlockTotalPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.txtReportComment, Me.lblTerm, Me.Label5, Me.lblHighAvailability, Me.Label6, Me.lblMediumAvailability, Me.lblLowAvailability, Me.Line12, Me.Line11, Me.Line10, Me.Line1, Me.Label7})
        Me.PageHeader.Height = 1.336861!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Example Organization LLC"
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
        Me.lblReportTitle.Text = "Time Block Room Usage"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.6780001!
        Me.txtReportComment.Left = 1.75!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.61!
        Me.txtReportComment.Width = 6.5!
        '
        'lblTerm
        '
        Me.lblTerm.Height = 0.1875!
        Me.lblTerm.HyperLink = Nothing
        Me.lblTerm.Left = 0!
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Style = "font-size: 12pt; font-weight: bold; text-align: center"
        Me.lblTerm.Text = "Term"
        Me.lblTerm.Top = 0.365!
        Me.lblTerm.Width = 10.0!
        '
        'Label5
        '
        Me.Label5.Height = 0.136!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 8.386!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: LimeGreen; font-weight: bold; text-align: right; ddo-char-set:" &
    " 0"
        Me.Label5.Text = ""
        Me.Label5.Top = 0.8180001!
        Me.Label5.Width = 0.1450005!
        '
        'lblHighAvailability
        '
        Me.lblHighAvailability.Height = 0.167!
        Me.lblHighAvailability.HyperLink = Nothing
        Me.lblHighAvailability.Left = 8.647!
        Me.lblHighAvailability.Name = "lblHighAvailability"
        Me.lblHighAvailability.Style = "font-weight: normal; text-align: left; ddo-char-set: 0"
        Me.lblHighAvailability.Text = "> 80%"
        Me.lblHighAvailability.Top = 0.7970001!
        Me.lblHighAvailability.Width = 1.269999!
        '
        'Label6
        '
        Me.Label6.Height = 0.1360001!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 8.386001!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: LightGreen; font-weight: bold; text-align: right; ddo-char-set" &
    ": 0"
        Me.Label6.Text = ""
        Me.Label6.Top = 0.9850001!
        Me.Label6.Width = 0.1450005!
        '
        'lblMediumAvailability
        '
        Me.lblMediumAvailability.Height = 0.167!
        Me.lblMediumAvailability.HyperLink = Nothing
        Me.lblMediumAvailability.Left = 8.647!
        Me.lblMediumAvailability.Name = "lblMediumAvailability"
        Me.lblMediumAvailability.Style = "font-weight: normal; text-align: left; ddo-char-set: 0"
        Me.lblMediumAvailability.Text = "21 % - 79%"
        Me.lblMediumAvailability.Top = 0.964!
        Me.lblMediumAvailability.Width = 1.269999!
        '
        'lblLowAvailability
        '
        Me.lblLowAvailability.Height = 0.167!
        Me.lblLowAvailability.HyperLink = Nothing
        Me.lblLowAvailability.Left = 8.647!
        Me.lblLowAvailability.Name = "lblLowAvailability"
        Me.lblLowAvailability.Style = "font-weight: normal; text-align: left; ddo-char-set: 0"
        Me.lblLowAvailability.Text = "< 20%"
        Me.lblLowAvailability.Top = 1.131!
        Me.lblLowAvailability.Width = 1.269999!
        '
        'Line12
        '
        Me.Line12.Height = 0!
        Me.Line12.Left = 8.386!
        Me.Line12.LineColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 1.152!
        Me.Line12.Width = 0.1449995!
        Me.Line12.X1 = 8.386!
        Me.Line12.X2 = 8.530999!
        Me.Line12.Y1 = 1.152!
        Me.Line12.Y2 = 1.152!
        '
        'Line11
        '
        Me.Line11.Height = 0!
        Me.Line11.Left = 8.386!
        Me.Line11.LineColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 1.288!
        Me.Line11.Width = 0.1450005!
        Me.Line11.X1 = 8.386!
        Me.Line11.X2 = 8.531!
        Me.Line11.Y1 = 1.288!
        Me.Line11.Y2 = 1.288!
        '
        'Line10
        '
        Me.Line10.Height = 0.135!
        Me.Line10.Left = 8.531!
        Me.Line10.LineColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 1.152!
        Me.Line10.Width = 0!
        Me.Line10.X1 = 8.531!
        Me.Line10.X2 = 8.531!
        Me.Line10.Y1 = 1.152!
        Me.Line10.Y2 = 1.287!
        '
        'Line1
        '
        Me.Line1.Height = 0.135!
        Me.Line1.Left = 8.386001!
        Me.Line1.LineColor = System.Drawing.Color.DarkGray
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 1.152!
        Me.Line1.Width = 0!
        Me.Line1.X1 = 8.386001!
        Me.Line1.X2 = 8.386001!
        Me.Line1.Y1 = 1.152!
        Me.Line1.Y2 = 1.287!
        '
        'Label7
        '
        Me.Label7.Height = 0.204!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 8.386001!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-weight: normal; text-align: left; ddo-char-set: 0"
        Me.Label7.Text = "Availability:"
        Me.Label7.Top = 0.5930001!
        Me.Label7.Width = 0.7700002!
        '
        'lblTimeBlock
        '
        Me.lblTimeBlock.Height = 0.1875!
        Me.lblTimeBlock.HyperLink = Nothing
        Me.lblTimeBlock.Left = 0.219!
        Me.lblTimeBlock.Name = "lblTimeBlock"
        Me.lblTimeBlock.Style = "font-weight: bold"
        Me.lblTimeBlock.Text = "Time Block"
        Me.lblTimeBlock.Top = 0.354!
        Me.lblTimeBlock.Width = 2.163!
        '
        'Line16
        '
        Me.Line16.Height = 0!
        Me.Line16.Left = 1.490116E-08!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 0.541!
        Me.Line16.Width = 10.0!
        Me.Line16.X1 = 1.490116E-08!
        Me.Line16.X2 = 10.0!
        Me.Line16.Y1 = 0.541!
        Me.Line16.Y2 = 0.541!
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
        Me.txtRoomType.Left = 0.032!
        Me.txtRoomType.Name = "txtRoomType"
        Me.txtRoomType.Style = "font-weight: bold"
        Me.txtRoomType.Text = "RoomType"
        Me.txtRoomType.Top = 0.02!
        Me.txtRoomType.Width = 2.35!
        '
        'txtSmall
        '
        Me.txtSmall.DataField = "Small"
        Me.txtSmall.Height = 0.1875!
        Me.txtSmall.Left = 2.479!
        Me.txtSmall.Name = "txtSmall"
        Me.txtSmall.OutputFormat = resources.GetString("txtSmall.OutputFormat")
        Me.txtSmall.Style = "text-align: right"
        Me.txtSmall.Text = "Small"
        Me.txtSmall.Top = 0!
        Me.txtSmall.Width = 1.062!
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
        Me.lblTELLERA.Left = 4!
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
        'ghRoomType
        '
        Me.ghRoomType.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtRoomType})
        Me.ghRoomType.DataField = "RoomType"
        Me.ghRoomType.Height = 0.25!
        Me.ghRoomType.Name = "ghRoomType"
        Me.ghRoomType.NewPage = DataDynamics.ActiveReports.NewPage.Before
        '
        'gfRoomType
        '
        Me.gfRoomType.Height = 0!
        Me.gfRoomType.Name = "gfRoomType"
        Me.gfRoomType.Visible = False
        '
        'lblSmall
        '
        Me.lblSmall.Height = 0.167!
        Me.lblSmall.HyperLink = Nothing
        Me.lblSmall.Left = 2.479!
        Me.lblSmall.Name = "lblSmall"
        Me.lblSmall.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblSmall.Text = "Small"
        Me.lblSmall.Top = 0!
        Me.lblSmall.Width = 1.062!
        '
        'lblMedium
        '
        Me.lblMedium.Height = 0.167!
        Me.lblMedium.HyperLink = Nothing
        Me.lblMedium.Left = 4.302!
        Me.lblMedium.Name = "lblMedium"
        Me.lblMedium.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblMedium.Text = "Medium"
        Me.lblMedium.Top = 0!
        Me.lblMedium.Width = 1.062!
        '
        'lblLarge
        '
        Me.lblLarge.Height = 0.167!
        Me.lblLarge.HyperLink = Nothing
        Me.lblLarge.Left = 6.168!
        Me.lblLarge.Name = "lblLarge"
        Me.lblLarge.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblLarge.Text = "Large"
        Me.lblLarge.Top = 0!
        Me.lblLarge.Width = 1.062!
        '
        'ghRoomType2
        '
        Me.ghRoomType2.CanShrink = True
        Me.ghRoomType2.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblTimeBlock, Me.lblSmall, Me.lblMedium, Me.lblLarge, Me.Label1, Me.Label8, Me.Label2, Me.Label3, Me.Label4, Me.lblSmallRange, Me.lblMediumRange, Me.lblLargeRange, Me.lblSmallTotal, Me.lblMediumTotal, Me.lblLargeTotal, Me.lblTotalTotal, Me.Line16})
        Me.ghRoomType2.DataField = "RoomType"
        Me.ghRoomType2.Height = 0.5826666!
        Me.ghRoomType2.Name = "ghRoomType2"
        '
        'Label1
        '
        Me.Label1.Height = 0.167!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 8.01!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Total"
        Me.Label1.Top = 0.187!
        Me.Label1.Width = 1.062!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 3.74!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-weight: bold; text-align: right"
        Me.Label8.Text = "% "
        Me.Label8.Top = 0.354!
        Me.Label8.Width = 0.5!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 5.593!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; text-align: right"
        Me.Label2.Text = "% "
        Me.Label2.Top = 0.354!
        Me.Label2.Width = 0.5!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 7.448!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: bold; text-align: right"
        Me.Label3.Text = "% "
        Me.Label3.Top = 0.354!
        Me.Label3.Width = 0.5!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 9.292001!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-weight: bold; text-align: right"
        Me.Label4.Text = "% "
        Me.Label4.Top = 0.354!
        Me.Label4.Width = 0.5!
        '
        'lblSmallRange
        '
        Me.lblSmallRange.Height = 0.187!
        Me.lblSmallRange.HyperLink = Nothing
        Me.lblSmallRange.Left = 2.478!
        Me.lblSmallRange.Name = "lblSmallRange"
        Me.lblSmallRange.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblSmallRange.Text = "(0-25)"
        Me.lblSmallRange.Top = 0.167!
        Me.lblSmallRange.Width = 1.062!
        '
        'lblMediumRange
        '
        Me.lblMediumRange.Height = 0.187!
        Me.lblMediumRange.HyperLink = Nothing
        Me.lblMediumRange.Left = 4.302!
        Me.lblMediumRange.Name = "lblMediumRange"
        Me.lblMediumRange.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblMediumRange.Text = "(0-25)"
        Me.lblMediumRange.Top = 0.167!
        Me.lblMediumRange.Width = 1.062!
        '
        'lblLargeRange
        '
        Me.lblLargeRange.Height = 0.187!
        Me.lblLargeRange.HyperLink = Nothing
        Me.lblLargeRange.Left = 6.168!
        Me.lblLargeRange.Name = "lblLargeRange"
        Me.lblLargeRange.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblLargeRange.Text = "(0-25)"
        Me.lblLargeRange.Top = 0.167!
        Me.lblLargeRange.Width = 1.062!
        '
        'lblSmallTotal
        '
        Me.lblSmallTotal.Height = 0.187!
        Me.lblSmallTotal.HyperLink = Nothing
        Me.lblSmallTotal.Left = 2.479!
        Me.lblSmallTotal.Name = "lblSmallTotal"
        Me.lblSmallTotal.Style = "font-size: 10pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblSmallTotal.Text = "Tot. Qty."
        Me.lblSmallTotal.Top = 0.354!
        Me.lblSmallTotal.Width = 1.062!
        '
        'lblMediumTotal
        '
        Me.lblMediumTotal.Height = 0.187!
        Me.lblMediumTotal.HyperLink = Nothing
        Me.lblMediumTotal.Left = 4.302!
        Me.lblMediumTotal.Name = "lblMediumTotal"
        Me.lblMediumTotal.Style = "font-size: 10pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblMediumTotal.Text = "Qty."
        Me.lblMediumTotal.Top = 0.354!
        Me.lblMediumTotal.Width = 1.062!
        '
        'lblLargeTotal
        '
        Me.lblLargeTotal.Height = 0.187!
        Me.lblLargeTotal.HyperLink = Nothing
        Me.lblLargeTotal.Left = 6.168!
        Me.lblLargeTotal.Name = "lblLargeTotal"
        Me.lblLargeTotal.Style = "font-size: 10pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblLargeTotal.Text = "Qty."
        Me.lblLargeTotal.Top = 0.354!
        Me.lblLargeTotal.Width = 1.062!
        '
        'lblTotalTotal
        '
        Me.lblTotalTotal.Height = 0.187!
        Me.lblTotalTotal.HyperLink = Nothing
        Me.lblTotalTotal.Left = 8.01!
        Me.lblTotalTotal.Name = "lblTotalTotal"
        Me.lblTotalTotal.Style = "font-size: 10pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblTotalTotal.Text = "Qty."
        Me.lblTotalTotal.Top = 0.354!
        Me.lblTotalTotal.Width = 1.062!
        '
        'gfRoomType2
        '
        Me.gfRoomType2.Height = 0!
        Me.gfRoomType2.Name = "gfRoomType2"
        '
        'txtMedium
        '
        Me.txtMedium.DataField = "Medium"
        Me.txtMedium.Height = 0.1875!
        Me.txtMedium.Left = 4.302!
        Me.txtMedium.Name = "txtMedium"
        Me.txtMedium.OutputFormat = resources.GetString("txtMedium.OutputFormat")
        Me.txtMedium.Style = "text-align: right"
        Me.txtMedium.Text = "Medium"
        Me.txtMedium.Top = 0!
        Me.txtMedium.Width = 1.062!
        '
        'txtLarge
        '
        Me.txtLarge.DataField = "Large"
        Me.txtLarge.Height = 0.1875!
        Me.txtLarge.Left = 6.168!
        Me.txtLarge.Name = "txtLarge"
        Me.txtLarge.OutputFormat = resources.GetString("txtLarge.OutputFormat")
        Me.txtLarge.Style = "text-align: right"
        Me.txtLarge.Text = "Large"
        Me.txtLarge.Top = 0!
        Me.txtLarge.Width = 1.062!
        '
        'txtTimeBlock
        '
        Me.txtTimeBlock.Height = 0.1875!
        Me.txtTimeBlock.Left = 0.219!
        Me.txtTimeBlock.Name = "txtTimeBlock"
        Me.txtTimeBlock.Style = "font-weight: bold"
        Me.txtTimeBlock.Text = "TimeBlock"
        Me.txtTimeBlock.Top = 0!
        Me.txtTimeBlock.Width = 2.163!
        '
        'txtDays
        '
        Me.txtDays.DataField = "Days"
        Me.txtDays.Height = 0.1875!
        Me.txtDays.Left = 1.392!
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Style = "color: Red; font-size: 10pt; font-weight: normal; ddo-char-set: 1"
        Me.txtDays.Text = "Days"
        Me.txtDays.Top = 0!
        Me.txtDays.Visible = False
        Me.txtDays.Width = 0.2049999!
        '
        'txtStartTime
        '
        Me.txtStartTime.DataField = "StartTime"
        Me.txtStartTime.Height = 0.1875!
        Me.txtStartTime.Left = 1.655!
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.Style = "color: Red; font-size: 10pt; font-weight: normal; text-align: right; ddo-char-se" &
    "t: 1"
        Me.txtStartTime.Text = "StartTime"
        Me.txtStartTime.Top = 0!
        Me.txtStartTime.Visible = False
        Me.txtStartTime.Width = 0.257!
        '
        'txtEndTime
        '
        Me.txtEndTime.DataField = "EndTime"
        Me.txtEndTime.Height = 0.1875!
        Me.txtEndTime.Left = 1.972!
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Style = "color: Red; font-size: 10pt; font-weight: normal; text-align: right; ddo-char-set" &
    ": 1"
        Me.txtEndTime.Text = "EndTime"
        Me.txtEndTime.Top = 0!
        Me.txtEndTime.Visible = False
        Me.txtEndTime.Width = 0.3299999!
        '
        'ghDays
        '
        Me.ghDays.DataField = "Days"
        Me.ghDays.Height = 0!
        Me.ghDays.Name = "ghDays"
        '
        'gfDays
        '
        Me.gfDays.Height = 0!
        Me.gfDays.Name = "gfDays"
        '
        'ghEndTime
        '
        Me.ghEndTime.CanShrink = True
        Me.ghEndTime.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalBackground, Me.txtLargeBackground, Me.txtMediumBackground, Me.txtSmallBackground, Me.txtTimeBlock, Me.txtMedium, Me.txtLarge, Me.txtSmall, Me.txtDays, Me.txtStartTime, Me.txtEndTime, Me.txtTimeBlockTotal, Me.txtSmallPercent, Me.txtMediumPercent, Me.txtLargePercent, Me.txtTimeBlockTotalPercent, Me.Line2, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9})
        Me.ghEndTime.DataField = "EndTime"
        Me.ghEndTime.Height = 0.2085!
        Me.ghEndTime.Name = "ghEndTime"
        '
        'txtTotalBackground
        '
        Me.txtTotalBackground.Height = 0.1875!
        Me.txtTotalBackground.Left = 8.01!
        Me.txtTotalBackground.Name = "txtTotalBackground"
        Me.txtTotalBackground.OutputFormat = resources.GetString("txtTotalBackground.OutputFormat")
        Me.txtTotalBackground.Style = "text-align: right"
        Me.txtTotalBackground.Text = Nothing
        Me.txtTotalBackground.Top = 0!
        Me.txtTotalBackground.Width = 1.99!
        '
        'txtLargeBackground
        '
        Me.txtLargeBackground.Height = 0.1875!
        Me.txtLargeBackground.Left = 6.168!
        Me.txtLargeBackground.Name = "txtLargeBackground"
        Me.txtLargeBackground.OutputFormat = resources.GetString("txtLargeBackground.OutputFormat")
        Me.txtLargeBackground.Style = "text-align: right"
        Me.txtLargeBackground.Text = Nothing
        Me.txtLargeBackground.Top = 0!
        Me.txtLargeBackground.Width = 1.842!
        '
        'txtMediumBackground
        '
        Me.txtMediumBackground.Height = 0.1875!
        Me.txtMediumBackground.Left = 4.302!
        Me.txtMediumBackground.Name = "txtMediumBackground"
        Me.txtMediumBackground.OutputFormat = resources.GetString("txtMediumBackground.OutputFormat")
        Me.txtMediumBackground.Style = "text-align: right"
        Me.txtMediumBackground.Text = Nothing
        Me.txtMediumBackground.Top = 0!
        Me.txtMediumBackground.Width = 1.866!
        '
        'txtSmallBackground
        '
        Me.txtSmallBackground.Height = 0.1875!
        Me.txtSmallBackground.Left = 2.478!
        Me.txtSmallBackground.Name = "txtSmallBackground"
        Me.txtSmallBackground.OutputFormat = resources.GetString("txtSmallBackground.OutputFormat")
        Me.txtSmallBackground.Style = "text-align: right"
        Me.txtSmallBackground.Text = Nothing
        Me.txtSmallBackground.Top = 0!
        Me.txtSmallBackground.Width = 1.824!
        '
        'txtTimeBlockTotal
        '
        Me.txtTimeBlockTotal.DataField = "TimeBlockTotal"
        Me.txtTimeBlockTotal.Height = 0.1875!
        Me.txtTimeBlockTotal.Left = 8.01!
        Me.txtTimeBlockTotal.Name = "txtTimeBlockTotal"
        Me.txtTimeBlockTotal.OutputFormat = resources.GetString("txtTimeBlockTotal.OutputFormat")
        Me.txtTimeBlockTotal.Style = "text-align: right"
        Me.txtTimeBlockTotal.Text = "TimeBlockTotal"
        Me.txtTimeBlockTotal.Top = 0!
        Me.txtTimeBlockTotal.Width = 1.062!
        '
        'txtSmallPercent
        '
        Me.txtSmallPercent.Height = 0.1875!
        Me.txtSmallPercent.Left = 3.74!
        Me.txtSmallPercent.Name = "txtSmallPercent"
        Me.txtSmallPercent.OutputFormat = resources.GetString("txtSmallPercent.OutputFormat")
        Me.txtSmallPercent.Style = "text-align: right"
        Me.txtSmallPercent.Text = "100.00"
        Me.txtSmallPercent.Top = 0!
        Me.txtSmallPercent.Width = 0.5!
        '
        'txtMediumPercent
        '
        Me.txtMediumPercent.Height = 0.1875!
        Me.txtMediumPercent.Left = 5.593!
        Me.txtMediumPercent.Name = "txtMediumPercent"
        Me.txtMediumPercent.OutputFormat = resources.GetString("txtMediumPercent.OutputFormat")
        Me.txtMediumPercent.Style = "text-align: right"
        Me.txtMediumPercent.Text = "100.00"
        Me.txtMediumPercent.Top = 0!
        Me.txtMediumPercent.Width = 0.5!
        '
        'txtLargePercent
        '
        Me.txtLargePercent.Height = 0.1875!
        Me.txtLargePercent.Left = 7.448!
        Me.txtLargePercent.Name = "txtLargePercent"
        Me.txtLargePercent.OutputFormat = resources.GetString("txtLargePercent.OutputFormat")
        Me.txtLargePercent.Style = "text-align: right"
        Me.txtLargePercent.Text = "100.00"
        Me.txtLargePercent.Top = 0!
        Me.txtLargePercent.Width = 0.5!
        '
        'txtTimeBlockTotalPercent
        '
        Me.txtTimeBlockTotalPercent.Height = 0.1875!
        Me.txtTimeBlockTotalPercent.Left = 9.292001!
        Me.txtTimeBlockTotalPercent.Name = "txtTimeBlockTotalPercent"
        Me.txtTimeBlockTotalPercent.OutputFormat = resources.GetString("txtTimeBlockTotalPercent.OutputFormat")
        Me.txtTimeBlockTotalPercent.Style = "text-align: right"
        Me.txtTimeBlockTotalPercent.Text = "100.00"
        Me.txtTimeBlockTotalPercent.Top = 0!
        Me.txtTimeBlockTotalPercent.Width = 0.5!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.187!
        Me.Line2.Width = 10.0!
        Me.Line2.X1 = 0!
        Me.Line2.X2 = 10.0!
        Me.Line2.Y1 = 0.187!
        Me.Line2.Y2 = 0.187!
        '
        'Line4
        '
        Me.Line4.AnchorBottom = True
        Me.Line4.Height = 0.187!
        Me.Line4.Left = 2.479!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0!
        Me.Line4.Width = 0!
        Me.Line4.X1 = 2.479!
        Me.Line4.X2 = 2.479!
        Me.Line4.Y1 = 0!
        Me.Line4.Y2 = 0.187!
        '
        'Line5
        '
        Me.Line5.AnchorBottom = True
        Me.Line5.Height = 0.187!
        Me.Line5.Left = 4.302!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0!
        Me.Line5.Width = 0!
        Me.Line5.X1 = 4.302!
        Me.Line5.X2 = 4.302!
        Me.Line5.Y1 = 0!
        Me.Line5.Y2 = 0.187!
        '
        'Line6
        '
        Me.Line6.AnchorBottom = True
        Me.Line6.Height = 0.187!
        Me.Line6.Left = 6.168!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0!
        Me.Line6.Width = 0!
        Me.Line6.X1 = 6.168!
        Me.Line6.X2 = 6.168!
        Me.Line6.Y1 = 0!
        Me.Line6.Y2 = 0.187!
        '
        'Line7
        '
        Me.Line7.AnchorBottom = True
        Me.Line7.Height = 0.187!
        Me.Line7.Left = 8.01!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0!
        Me.Line7.Width = 0!
        Me.Line7.X1 = 8.01!
        Me.Line7.X2 = 8.01!
        Me.Line7.Y1 = 0!
        Me.Line7.Y2 = 0.187!
        '
        'Line8
        '
        Me.Line8.AnchorBottom = True
        Me.Line8.Height = 0.187!
        Me.Line8.Left = 0!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0!
        Me.Line8.Width = 0!
        Me.Line8.X1 = 0!
        Me.Line8.X2 = 0!
        Me.Line8.Y1 = 0!
        Me.Line8.Y2 = 0.187!
        '
        'Line9
        '
        Me.Line9.AnchorBottom = True
        Me.Line9.Height = 0.187!
        Me.Line9.Left = 10!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0!
        Me.Line9.Width = 0!
        Me.Line9.X1 = 10!
        Me.Line9.X2 = 10!
        Me.Line9.Y1 = 0!
        Me.Line9.Y2 = 0.187!
        '
        'gfEndTime
        '
        Me.gfEndTime.Height = 0!
        Me.gfEndTime.Name = "gfEndTime"
        '
        'ghStartTime
        '
        Me.ghStartTime.DataField = "StartTime"
        Me.ghStartTime.Height = 0!
        Me.ghStartTime.Name = "ghStartTime"
        '
        'gfStartTime
        '
        Me.gfStartTime.Height = 0!
        Me.gfStartTime.Name = "gfStartTime"
        '
        'rptTimeBlockRoomUsage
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
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghRoomType)
        Me.Sections.Add(Me.ghRoomType2)
        Me.Sections.Add(Me.ghDays)
        Me.Sections.Add(Me.ghStartTime)
        Me.Sections.Add(Me.ghEndTime)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfEndTime)
        Me.Sections.Add(Me.gfStartTime)
        Me.Sections.Add(Me.gfDays)
        Me.Sections.Add(Me.gfRoomType2)
        Me.Sections.Add(Me.gfRoomType)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norm" &
            "al; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHighAvailability, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMediumAvailability, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLowAvailability, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTimeBlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMedium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSmallRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMediumRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLargeRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSmallTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMediumTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLargeTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTotalTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMedium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBackground, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLargeBackground, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMediumBackground, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmallBackground, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBlockTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmallPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMediumPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLargePercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBlockTotalPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTimeBlock As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtRoomType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Running over all pages with a PageCount summary makes this box hold the current page number.
    ''' txtNumberOfPages has no running setting, so it holds the total page count.
    ''' </summary>
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSmall As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblTerm As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Outermost group on RoomType. It holds only the room type name, and its Format event is where
    ''' the per-room-type totals are loaded.
    ''' </summary>
    Private WithEvents ghRoomType As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfRoomType As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents lblSmall As DataDynamics.ActiveReports.Label
    Private WithEvents lblMedium As DataDynamics.ActiveReports.Label
    Private WithEvents lblLarge As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Second group on the same RoomType field, holding the column headings. It comes after
    ''' ghRoomType in the section order, so the total labels written in ghRoomType_Format are
    ''' already set when this header prints.
    ''' </summary>
    Private WithEvents ghRoomType2 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfRoomType2 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents txtMedium As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtLarge As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTimeBlock As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' txtDays, txtStartTime and txtEndTime are bound but hidden. ghEndTime_Format reads them to
    ''' build the visible txtTimeBlock text.
    ''' </summary>
    Private WithEvents txtDays As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtStartTime As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtEndTime As DataDynamics.ActiveReports.TextBox
    Private WithEvents ghDays As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfDays As DataDynamics.ActiveReports.GroupFooter
    ''' <summary>
    ''' Innermost group, on EndTime. Together with the Days and StartTime groups above it, a new
    ''' header starts whenever any of the three values changes.
    ''' </summary>
    Private WithEvents ghEndTime As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfEndTime As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Bound to TimeBlockTotal. Its percentage and colour are measured against intGrandTotal, not
    ''' against a sum of the three size columns.
    ''' </summary>
    Private WithEvents txtTimeBlockTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents txtSmallPercent As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtMediumPercent As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtLargePercent As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTimeBlockTotalPercent As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents Line5 As DataDynamics.ActiveReports.Line
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' The background boxes are unbound and carry no text. They sit under each count and its
    ''' percent (small spans 2.478 to 4.302), so setting their BackColor tints the whole cell.
    ''' </summary>
    Private WithEvents txtLargeBackground As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtMediumBackground As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtSmallBackground As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line8 As DataDynamics.ActiveReports.Line
    Private WithEvents Line9 As DataDynamics.ActiveReports.Line
    Private WithEvents lblSmallRange As DataDynamics.ActiveReports.Label
    Private WithEvents lblMediumRange As DataDynamics.ActiveReports.Label
    Private WithEvents lblLargeRange As DataDynamics.ActiveReports.Label
    Private WithEvents txtTotalBackground As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblSmallTotal As DataDynamics.ActiveReports.Label
    Private WithEvents lblMediumTotal As DataDynamics.ActiveReports.Label
    Private WithEvents lblLargeTotal As DataDynamics.ActiveReports.Label
    Private WithEvents lblTotalTotal As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents lblHighAvailability As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents lblMediumAvailability As DataDynamics.ActiveReports.Label
    Private WithEvents lblLowAvailability As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Line10 As DataDynamics.ActiveReports.Line
    Private WithEvents Line11 As DataDynamics.ActiveReports.Line
    Private WithEvents Line12 As DataDynamics.ActiveReports.Line
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents ghStartTime As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfStartTime As DataDynamics.ActiveReports.GroupFooter
#End Region

    WriteOnly Property ReportComment As String
        Set(ByVal value As String)
            ' Sets Value rather than Text, so the box prints whatever the caller passes.
            txtReportComment.Value = value
        End Set
    End Property

    WriteOnly Property Term As String
        Set(ByVal value As String)
            ' Replaces the designer text "Term". If the caller never sets it, the heading prints
            ' that placeholder.
            lblTerm.Text = value
        End Set
    End Property

    ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property


    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' Runs on every page footer. If GetReportFooterDate throws, the label keeps its empty
            ' designer text.
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The two hidden boxes only supply the page number and page count. This label is the
            ' one that prints them.
            lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ReportStart runs once, before any section is formatted, so the title and legend are ready
    ''' for the first page header. Availability, LowAvailability and HighAvailability must be set
    ''' before the run, because they are read here and not read again for the legend.
    ''' </summary>
    Private Sub rptTimeBlockRoomUsage_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            'Set Company Name from the settings.
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            'Create report name used on the report heading.
            If Availability Then
                ' Availability defaults to False, so a caller that never sets it gets the Usage
                ' title and the reversed colour scale.
                strReportName = "Time Block " & Variables.TELLERASettings.RoomTitleSingular & " Availability"
            Else
                strReportName = "Time Block " & Variables.TELLERASettings.RoomTitleSingular & " Usage"
            End If
            ' Replaces the designer title "Time Block Room Usage" with the mode-specific name,
            ' which ReportName then also returns.
            lblReportTitle.Text = strReportName

            ' Replaces the designer footer text with the TELLERAProduct value.
            lblTELLERA.Text = TELLERAProduct
            ' The room-size limits come from the first row only and apply to every room type. An
            ' empty or non-DataView source throws here, ErrorHandler receives it, and the range
            ' labels keep their designer text.
            Dim Row As DataRowView = CType(DataSource, DataView)(0)
            ' With SmallRoom 26 and LargeRoom 51 the three ranges read (0 - 25), (26 - 50) and
            ' (51+).
            lblSmallRange.Text = "(0 - " & Row("SmallRoom") - 1 & ")"
            lblMediumRange.Text = "(" & Row("SmallRoom") & " - " & Row("LargeRoom") - 1 & ")"
            lblLargeRange.Text = "(" & Row("LargeRoom") & "+)"
            ' The fraction is scaled to a percent before formatting, so 0.8 passes 80 to
            ' TrimPercent.
            lblHighAvailability.Text = "> " & TrimPercent(HighAvailability * 100)
            ' The middle band runs from one above Low to one below High. With High 0.8 and Low 0.2
            ' its bounds are 21 and 79. A High of 1% or less forces both bounds to 0. IIf evaluates
            ' both branches every time.
            lblMediumAvailability.Text = "" & IIf(HighAvailability * 100 <= 1, TrimPercent(0) & " - " & TrimPercent(0), TrimPercent(LowAvailability * 100 + 1) & " - " & TrimPercent(HighAvailability * 100 - 1))
            ' The legend text does not depend on Availability. Only the colour rules in
            ' ghEndTime_Format change between the two modes.
            lblLowAvailability.Text = "< " & TrimPercent(LowAvailability * 100)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles ghEndTime.Format, so it runs once per time block, in the section that holds the
    ''' visible row controls. It relies on ghRoomType_Format having already set the totals for the
    ''' current room type.
    ''' </summary>
    Private Sub ghEndTime_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghEndTime.Format
        ' If a count is non-zero while its total is zero, the Decimal division throws,
        ' ErrorHandler receives it, and the columns after that one are not updated for the row.
        Try
            ' This string is also the marker for the rest of the method. Each colour branch
            ' compares txtTimeBlock.Text with it instead of testing Days again.
            Dim strViolation As String = "Time Block Violations"
            ' A row with no Days value is shown as a violation line. Its cells are always grey,
            ' whatever Availability is.
            If txtDays.Text = String.Empty Then
                txtTimeBlock.Text = strViolation
            Else
                ' Days prints as stored, and both times go through the user's time format. With
                ' Days "MWF" and a format of "h:mm tt", 8:00 to 8:50 prints as "MWF 8:00 AM - 8:50
                ' AM".
                txtTimeBlock.Text = txtDays.Text & " " & Format(txtStartTime.Value, Variables.TELLERAUser.FormatTime) & " - " & Format(txtEndTime.Value, Variables.TELLERAUser.FormatTime)
            End If

            ' A zero count never divides. With no free rooms the cell stays transparent in
            ' availability mode. With no rooms used it gets the best colour, LimeGreen, in usage
            ' mode.
            If txtSmall.Value = 0 Then
                ' Assigning the integer 0 prints "0", not the two-decimal form the computed
                ' percentages use.
                txtSmallPercent.Text = 0
                If txtTimeBlock.Text = strViolation Then
                    txtSmallBackground.BackColor = Color.LightGray
                ElseIf Availability = True Then
                    txtSmallBackground.BackColor = Color.Transparent
                Else
                    txtSmallBackground.BackColor = Color.LimeGreen
                End If
            Else
                ' Gives the share of this room type's small total. For example, 3 of 12 gives
                ' 25.00.
                txtSmallPercent.Text = Format(CDbl(CDec(txtSmall.Value) / intTotalSmall) * 100, "f2")
                If txtTimeBlock.Text = strViolation Then
                    txtSmallBackground.BackColor = Color.LightGray
                ElseIf Availability = True Then
                    ' Availability bands: a ratio at or above High is LimeGreen, above Low is
                    ' LightGreen, and otherwise transparent. With High 0.8 and Low 0.2 over 10
                    ' rooms, 9 free is LimeGreen, 5 is LightGreen, and exactly 2 is transparent.
                    If CDec(txtSmall.Value) / intTotalSmall >= HighAvailability Then
                        txtSmallBackground.BackColor = Color.LimeGreen
                    ElseIf CDec(txtSmall.Value) / intTotalSmall > LowAvailability Then
                        txtSmallBackground.BackColor = Color.LightGreen
                    Else
                        txtSmallBackground.BackColor = Color.Transparent
                    End If
                Else
                    ' Usage reverses the scale, because little use means much availability. With
                    ' the same limits, 2 used of 10 is LimeGreen, 5 is LightGreen, and 8 or more
                    ' is transparent.
                    If CDec(txtSmall.Value) / intTotalSmall <= LowAvailability Then
                        txtSmallBackground.BackColor = Color.LimeGreen
                    ElseIf CDec(txtSmall.Value) / intTotalSmall < HighAvailability Then
                        txtSmallBackground.BackColor = Color.LightGreen
                    Else
                        txtSmallBackground.BackColor = Color.Transparent
                    End If
                End If
            End If

            ' Uses the same rules as the small column, applied to the medium count and medium
            ' total.
            If txtMedium.Value = 0 Then
                txtMediumPercent.Text = 0
                If txtTimeBlock.Text = strViolation Then
                    txtMediumBackground.BackColor = Color.LightGray
                ElseIf Availability = True Then
                    txtMediumBackground.BackColor = Color.Transparent
                Else
                    txtMediumBackground.BackColor = Color.LimeGreen
                End If
            Else
                ' For example, 6 of 8 medium rooms gives 75.00. In availability mode with High 0.8
                ' and Low 0.2, the ratio 0.75 is below High and above Low, so the cell is
                ' LightGreen.
                txtMediumPercent.Text = Format(CDbl(CDec(txtMedium.Value) / intTotalMedium) * 100, "f2")
                If txtTimeBlock.Text = strViolation Then
                    txtMediumBackground.BackColor = Color.LightGray
                ElseIf Availability = True Then
                    If CDec(txtMedium.Value) / intTotalMedium >= HighAvailability Then
                        txtMediumBackground.BackColor = Color.LimeGreen
                    ElseIf CDec(txtMedium.Value) / intTotalMedium > LowAvailability Then
                        txtMediumBackground.BackColor = Color.LightGreen
                    Else
                        txtMediumBackground.BackColor = Color.Transparent
                    End If
                Else
                    If CDec(txtMedium.Value) / intTotalMedium <= LowAvailability Then
                        txtMediumBackground.BackColor = Color.LimeGreen
                    ElseIf CDec(txtMedium.Value) / intTotalMedium < HighAvailability Then
                        txtMediumBackground.BackColor = Color.LightGreen
                    Else
                        txtMediumBackground.BackColor = Color.Transparent
                    End If
                End If
            End If

            ' Uses the same rules as the small column, applied to the large count and large total.
            If txtLarge.Value = 0 Then
                txtLargePercent.Text = 0
                If txtTimeBlock.Text = strViolation Then
                    txtLargeBackground.BackColor = Color.LightGray
                ElseIf Availability = True Then
                    txtLargeBackground.BackColor = Color.Transparent
                Else
                    txtLargeBackground.BackColor = Color.LimeGreen
                End If
            Else
                ' For example, 1 of 4 large rooms gives 25.00. In usage mode with Low 0.2 and High
                ' 0.8, the ratio 0.25 is above Low and below High, so the cell is LightGreen.
                txtLargePercent.Text = Format(CDbl(CDec(txtLarge.Value) / intTotalLarge) * 100, "f2")
                If txtTimeBlock.Text = strViolation Then
                    txtLargeBackground.BackColor = Color.LightGray
                ElseIf Availability = True Then
                    If CDec(txtLarge.Value) / intTotalLarge >= HighAvailability Then
                        txtLargeBackground.BackColor = Color.LimeGreen
                    ElseIf CDec(txtLarge.Value) / intTotalLarge > LowAvailability Then
                        txtLargeBackground.BackColor = Color.LightGreen
                    Else
                        txtLargeBackground.BackColor = Color.Transparent
                    End If
                Else
                    If CDec(txtLarge.Value) / intTotalLarge <= LowAvailability Then
                        txtLargeBackground.BackColor = Color.LimeGreen
                    ElseIf CDec(txtLarge.Value) / intTotalLarge < HighAvailability Then
                        txtLargeBackground.BackColor = Color.LightGreen
                    Else
                        txtLargeBackground.BackColor = Color.Transparent
                    End If
                End If
            End If

            ' The row total is measured against the grand total of all room sizes for this room
            ' type.
            If txtTimeBlockTotal.Value = 0 Then
                ' A zero row total follows the same rule as a zero count: grey for a violation
                ' line, transparent for availability, LimeGreen for usage.
                txtTimeBlockTotalPercent.Text = 0
                If txtTimeBlock.Text = strViolation Then
                    txtTotalBackground.BackColor = Color.LightGray
                ElseIf Availability = True Then
                    txtTotalBackground.BackColor = Color.Transparent
                Else
                    txtTotalBackground.BackColor = Color.LimeGreen
                End If
            Else
                ' For example, a time block total of 10 against a grand total of 40 gives 25.00.
                ' With High 0.8 and Low 0.2 that is LightGreen in either mode.
                txtTimeBlockTotalPercent.Text = Format(CDbl(CDec(txtTimeBlockTotal.Value) / intGrandTotal) * 100, "f2")
                If txtTimeBlock.Text = strViolation Then
                    txtTotalBackground.BackColor = Color.LightGray
                ElseIf Availability = True Then
                    If CDec(txtTimeBlockTotal.Value) / intGrandTotal >= HighAvailability Then
                        txtTotalBackground.BackColor = Color.LimeGreen
                    ElseIf CDec(txtTimeBlockTotal.Value) / intGrandTotal > LowAvailability Then
                        txtTotalBackground.BackColor = Color.LightGreen
                    Else
                        txtTotalBackground.BackColor = Color.Transparent
                    End If
                Else
                    If CDec(txtTimeBlockTotal.Value) / intGrandTotal <= LowAvailability Then
                        txtTotalBackground.BackColor = Color.LimeGreen
                    ElseIf CDec(txtTimeBlockTotal.Value) / intGrandTotal < HighAvailability Then
                        txtTotalBackground.BackColor = Color.LightGreen
                    Else
                        txtTotalBackground.BackColor = Color.Transparent
                    End If
                End If
            End If
        Catch ex As Exception
            ' Colours already set earlier in this call stay set when ErrorHandler takes over.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before any time block row of the room type, since ghRoomType is the outermost group.
    ''' That order lets the rows below use these totals.
    ''' </summary>
    Private Sub ghRoomType_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghRoomType.Format
        Try
            ' Each assignment converts the field value to Integer. A DBNull value throws here, so
            ' this total and the ones after it keep the previous room type's values.
            intTotalSmall = Fields("SmallTotal").Value
            intTotalMedium = Fields("MediumTotal").Value
            intTotalLarge = Fields("LargeTotal").Value
            ' GrandTotal is read from the data rather than summed here, so the total column's
            ' percentages and colours depend on the data providing it consistently.
            intGrandTotal = Fields("GrandTotal").Value
            ' Replaces the designer texts "Tot. Qty." and "Qty." with the loaded figures. A small
            ' total of 12 prints "Tot. Qty. 12".
            lblSmallTotal.Text = "Tot. Qty. " & intTotalSmall
            lblMediumTotal.Text = "Tot. Qty. " & intTotalMedium
            lblLargeTotal.Text = "Tot. Qty. " & intTotalLarge
            lblTotalTotal.Text = "Tot. Qty. " & intGrandTotal
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
