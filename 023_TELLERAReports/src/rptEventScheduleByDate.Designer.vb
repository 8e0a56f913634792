<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptEventScheduleByDate
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReports Designer generated code

#Region "ActiveReports Designer generated code"  'Do not Modify with Code Editor
    Public Sub New()
        MyBase.New()
        '     This call is required by the ActiveReports Designer.
        InitializeComponent()
    End Sub

    'ActiveReports overrides dispose to clean up the component list. Do not modify code.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'ActiveReports requires this declaration
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptEventScheduleByDate))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.ghBookingDate = New DataDynamics.ActiveReports.GroupHeader
        Me.gfBookingDate = New DataDynamics.ActiveReports.GroupFooter
        Me.ghBookingDate1 = New DataDynamics.ActiveReports.GroupHeader
        Me.gfBookingDate1 = New DataDynamics.ActiveReports.GroupFooter
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.lblEvent = New DataDynamics.ActiveReports.Label
        Me.lblLocation = New DataDynamics.ActiveReports.Label
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox
        Me.subHolidays = New DataDynamics.ActiveReports.SubReport
        Me.txtNextDay = New DataDynamics.ActiveReports.TextBox
        Me.txtStart = New DataDynamics.ActiveReports.TextBox
        Me.txtEnd = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox
        Me.txtPrevDay = New DataDynamics.ActiveReports.TextBox
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.lblFooterLabel2 = New DataDynamics.ActiveReports.Label
        Me.lblFooterLabel1 = New DataDynamics.ActiveReports.Label
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNextDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrevDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFooterLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFooterLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Label2, Me.Label3, Me.lblGroup, Me.lblEvent, Me.lblLocation, Me.Line4, Me.txtReportComment})
        Me.PageHeader.Height = 0.8229167!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNextDay, Me.txtStart, Me.txtEnd, Me.txtGroupName, Me.txtEventName, Me.txtLocation, Me.txtPrevDay})
        Me.Detail.Height = 0.1979167!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages, Me.lblFooterLabel2, Me.lblFooterLabel1})
        Me.PageFooter.Height = 0.5625!
        Me.PageFooter.Name = "PageFooter"
        '
        'ghBookingDate
        '
        Me.ghBookingDate.CanShrink = True
        Me.ghBookingDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate, Me.subHolidays})
        Me.ghBookingDate.DataField = "BookingDate"
        Me.ghBookingDate.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghBookingDate.Height = 0.4270833!
        Me.ghBookingDate.KeepTogether = True
        Me.ghBookingDate.Name = "ghBookingDate"
        Me.ghBookingDate.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'gfBookingDate
        '
        Me.gfBookingDate.Height = 0.1763889!
        Me.gfBookingDate.Name = "gfBookingDate"
        '
        'ghBookingDate1
        '
        Me.ghBookingDate1.DataField = "BookingDate"
        Me.ghBookingDate1.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghBookingDate1.Height = 0.0625!
        Me.ghBookingDate1.KeepTogether = True
        Me.ghBookingDate1.Name = "ghBookingDate1"
        Me.ghBookingDate1.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'gfBookingDate1
        '
        Me.gfBookingDate1.Height = 0!
        Me.gfBookingDate1.Name = "gfBookingDate1"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
        Me.lblCompanyName.Text = "Contoso Events, Inc."
        '
        'Label1
        '
        Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(3.375!, 0.25!)
        Me.Label1.Text = "Event Schedule"
        '
        'Label2
        '
        Me.Label2.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label2.Text = "Start"
        '
        'Label3
        '
        Me.Label3.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label3.Text = "End"
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"), System.Drawing.PointF)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.SizeF(1.9375!, 0.1875!)
        Me.lblGroup.Text = "Group"
        '
        'lblEvent
        '
        Me.lblEvent.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Location = CType(resources.GetObject("lblEvent.Location"), System.Drawing.PointF)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.SizeF(1.75!, 0.1875!)
        Me.lblEvent.Text = "Event"
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Location = CType(resources.GetObject("lblLocation.Location"), System.Drawing.PointF)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.SizeF(1.8125!, 0.1875!)
        Me.lblLocation.Text = "Location"
        '
        'Line4
        '
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 0.006944444!
        Me.Line4.X2 = 7.506945!
        Me.Line4.Y1 = 0.7875!
        Me.Line4.Y2 = 0.7875!
        '
        'txtReportComment
        '
        Me.txtReportComment.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtReportComment.DistinctField = Nothing
        Me.txtReportComment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReportComment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtReportComment.Location = CType(resources.GetObject("txtReportComment.Location"), System.Drawing.PointF)
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.OutputFormat = Nothing
        Me.txtReportComment.Size = New System.Drawing.SizeF(6.5!, 0.2!)
        Me.txtReportComment.Text = "ReportComment"
        '
        'txtBookingDate
        '
        Me.txtBookingDate.DataField = "BookingDate"
        Me.txtBookingDate.DistinctField = Nothing
        Me.txtBookingDate.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtBookingDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBookingDate.Location = CType(resources.GetObject("txtBookingDate.Location"), System.Drawing.PointF)
        Me.txtBookingDate.Name = "txtBookingDate"
        Me.txtBookingDate.OutputFormat = Nothing
        Me.txtBookingDate.Size = New System.Drawing.SizeF(3.125!, 0.1875!)
        Me.txtBookingDate.Text = "BookingDate"
        '
        'subHolidays
        '
        Me.subHolidays.CloseBorder = False
        Me.subHolidays.Location = CType(resources.GetObject("subHolidays.Location"), System.Drawing.PointF)
        Me.subHolidays.Name = "subHolidays"
        Me.subHolidays.Report = Nothing
        Me.subHolidays.Size = New System.Drawing.SizeF(3.125!, 0.166!)
        '
        'txtNextDay
        '
        Me.txtNextDay.CanShrink = True
        Me.txtNextDay.DataField = "EndTimeDisplay"
        Me.txtNextDay.DistinctField = Nothing
        Me.txtNextDay.Font = New System.Drawing.Font("Marlett", 12.0!)
        Me.txtNextDay.Location = CType(resources.GetObject("txtNextDay.Location"), System.Drawing.PointF)
        Me.txtNextDay.Name = "txtNextDay"
        Me.txtNextDay.OutputFormat = Nothing
        Me.txtNextDay.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
        Me.txtNextDay.Text = "4"
        Me.txtNextDay.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Middle
        '
        'txtStart
        '
        Me.txtStart.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtStart.DataField = "TimeEventStart"
        Me.txtStart.DistinctField = Nothing
        Me.txtStart.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtStart.Location = CType(resources.GetObject("txtStart.Location"), System.Drawing.PointF)
        Me.txtStart.Name = "txtStart"
        Me.txtStart.OutputFormat = Nothing
        Me.txtStart.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtStart.Text = "StartTime"
        '
        'txtEnd
        '
        Me.txtEnd.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtEnd.DataField = "TimeEventEnd"
        Me.txtEnd.DistinctField = Nothing
        Me.txtEnd.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEnd.Location = CType(resources.GetObject("txtEnd.Location"), System.Drawing.PointF)
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.OutputFormat = Nothing
        Me.txtEnd.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtEnd.Text = "EndTime"
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.DistinctField = Nothing
        Me.txtGroupName.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroupName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGroupName.Location = CType(resources.GetObject("txtGroupName.Location"), System.Drawing.PointF)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.OutputFormat = Nothing
        Me.txtGroupName.Size = New System.Drawing.SizeF(1.9375!, 0.1875!)
        Me.txtGroupName.Text = "GroupName"
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.DistinctField = Nothing
        Me.txtEventName.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEventName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEventName.Location = CType(resources.GetObject("txtEventName.Location"), System.Drawing.PointF)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.OutputFormat = Nothing
        Me.txtEventName.Size = New System.Drawing.SizeF(1.75!, 0.1875!)
        Me.txtEventName.Text = "EventName"
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "RoomDescription"
        Me.txtLocation.DistinctField = Nothing
        Me.txtLocation.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtLocation.Location = CType(resources.GetObject("txtLocation.Location"), System.Drawing.PointF)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.OutputFormat = Nothing
        Me.txtLocation.Size = New System.Drawing.SizeF(1.8125!, 0.1875!)
        Me.txtLocation.Text = "RoomDescription"
        '
        'txtPrevDay
        '
        Me.txtPrevDay.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtPrevDay.CanShrink = True
        Me.txtPrevDay.DataField = "StartTimeDisplay"
        Me.txtPrevDay.DistinctField = Nothing
        Me.txtPrevDay.Font = New System.Drawing.Font("Marlett", 12.0!)
        Me.txtPrevDay.Location = CType(resources.GetObject("txtPrevDay.Location"), System.Drawing.PointF)
        Me.txtPrevDay.Name = "txtPrevDay"
        Me.txtPrevDay.OutputFormat = Nothing
        Me.txtPrevDay.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
        Me.txtPrevDay.Text = "3"
        Me.txtPrevDay.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Middle
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.006944444!
        Me.Line3.X2 = 7.506945!
        Me.Line3.Y1 = 0.2569444!
        Me.Line3.Y2 = 0.2569444!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(2.625!, 0.1875!)
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportFooterDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Location = CType(resources.GetObject("lblReportFooterDate.Location"), System.Drawing.PointF)
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblReportFooterDate.Text = ""
        '
        'lblPages
        '
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"), System.Drawing.PointF)
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.lblPages.Text = "Page"
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtPageNumber.DistinctField = Nothing
        Me.txtPageNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPageNumber.Location = CType(resources.GetObject("txtPageNumber.Location"), System.Drawing.PointF)
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.OutputFormat = Nothing
        Me.txtPageNumber.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Visible = False
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.DistinctField = Nothing
        Me.txtNumberOfPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberOfPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumberOfPages.Location = CType(resources.GetObject("txtNumberOfPages.Location"), System.Drawing.PointF)
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.OutputFormat = Nothing
        Me.txtNumberOfPages.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Visible = False
        '
        'lblFooterLabel2
        '
        Me.lblFooterLabel2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.lblFooterLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFooterLabel2.HyperLink = Nothing
        Me.lblFooterLabel2.Location = CType(resources.GetObject("lblFooterLabel2.Location"), System.Drawing.PointF)
        Me.lblFooterLabel2.Name = "lblFooterLabel2"
        Me.lblFooterLabel2.Size = New System.Drawing.SizeF(4.125!, 0.1875!)
        Me.lblFooterLabel2.Text = "Indicates event starts on previous day or ends on next day"
        Me.lblFooterLabel2.Visible = False
        '
        'lblFooterLabel1
        '
        Me.lblFooterLabel1.Font = New System.Drawing.Font("Marlett", 8.0!)
        Me.lblFooterLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFooterLabel1.HyperLink = Nothing
        Me.lblFooterLabel1.Location = CType(resources.GetObject("lblFooterLabel1.Location"), System.Drawing.PointF)
        Me.lblFooterLabel1.Name = "lblFooterLabel1"
        Me.lblFooterLabel1.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.lblFooterLabel1.Text = "34"
        Me.lblFooterLabel1.Visible = False
        '
        'rptEventScheduleByDate
        '
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghBookingDate)
        Me.Sections.Add(Me.ghBookingDate1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBookingDate1)
        Me.Sections.Add(Me.gfBookingDate)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNextDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrevDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFooterLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFooterLabel1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghBookingDate As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghBookingDate1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingDate1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNextDay As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrevDay As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblFooterLabel2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooterLabel1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subHolidays As DataDynamics.ActiveReports.SubReport
#End Region

    Private intFooter As Integer
    Private strReportName As String = "Event Schedule"
    Private fntDetailLast As Font

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private dvwHolidays As DataView
    Public WriteOnly Property Holidays() As DataView
        Set(ByVal Value As DataView)
            dvwHolidays = Value
        End Set
    End Property

    Private blnUseCalendarStyles As Boolean
    Public WriteOnly Property UseCalendarStyles() As Boolean
        Set(ByVal Value As Boolean)
            blnUseCalendarStyles = Value
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            lblGroup.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblFooterLabel1.Visible = (intFooter > 0)
            lblFooterLabel2.Visible = (intFooter > 0)
            intFooter = 0
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventScheduleByDate_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            txtStart.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtEnd.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateLong
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghBookingDate_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghBookingDate.Format
        Try
            ghBookingDate.AddBookmark(txtBookingDate.Text)

            If Not dvwHolidays Is Nothing Then
                dvwHolidays.RowFilter = "Date = '" & Me.Fields("BookingDate").Value & "' AND BuildingID = -1"
                If dvwHolidays.Count <> 0 Then
                    subHolidays.Report = New rptHolidays
                    CType(subHolidays.Report, rptHolidays).UseCalendarStyle = blnUseCalendarStyles
                    subHolidays.Report.DataSource = dvwHolidays
                Else
                    subHolidays.Report = Nothing
                    subHolidays.Height = 0
                End If
            Else
                subHolidays.Report = Nothing
                subHolidays.Height = 0
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        ' A marker counts for the page its row prints on; each page footer clears the count.
        If txtPrevDay.Visible OrElse txtNextDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            Dim fntDetail As Font
            Dim clrForeColor As Color

            If blnUseCalendarStyles Then
                If Me.Fields("StatusTypeID").Value = Common.Constants.StatusType.Cancelled Then
                    fntDetail = New Font("Arial", 10, FontStyle.Strikeout)
                    clrForeColor = SystemColors.ControlText
                Else
                    fntDetail = New Font(Me.Fields("FontName").Value.ToString, CType(Me.Fields("FontSize").Value, Single),
                        TELLERA.Common.Globals.Functions.GetFontStyle(Me.Fields("Bold").Value, Me.Fields("Italic").Value, Me.Fields("Underline").Value, Me.Fields("Strikeout").Value))
                    clrForeColor = Color.FromName(Me.Fields("ForeColor").Value)
                End If
            Else
                If Me.Fields("StatusTypeID").Value = Common.Constants.StatusType.Cancelled Then
                    fntDetail = New Font("Arial", 10, FontStyle.Strikeout)
                Else
                    fntDetail = New Font("Arial", 10, FontStyle.Regular)
                End If
                clrForeColor = SystemColors.ControlText
            End If

            txtPrevDay.ForeColor = clrForeColor
            txtStart.Font = fntDetail
            txtStart.ForeColor = clrForeColor
            txtEnd.Font = fntDetail
            txtEnd.ForeColor = clrForeColor
            txtNextDay.ForeColor = clrForeColor
            txtGroupName.Font = fntDetail
            txtGroupName.ForeColor = clrForeColor
            txtEventName.Font = fntDetail
            txtEventName.ForeColor = clrForeColor
            txtLocation.Font = fntDetail
            txtLocation.ForeColor = clrForeColor

            If Not fntDetailLast Is Nothing Then fntDetailLast.Dispose()
            fntDetailLast = fntDetail
            fntDetail = Nothing

            clrForeColor = Nothing

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


    Private Sub rptEventScheduleByDate_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        If Not fntDetailLast Is Nothing Then
            fntDetailLast.Dispose()
            fntDetailLast = Nothing
        End If
    End Sub

    Private Sub rptEventScheduleByDate_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            If Common.Globals.Functions.IsNull(Me.Fields("StartTimeDisplay").Value) Then
                txtPrevDay.Visible = False
            Else
                txtPrevDay.Visible = True
            End If

            If Common.Globals.Functions.IsNull(Me.Fields("EndTimeDisplay").Value) Then
                txtNextDay.Visible = False
            Else
                txtNextDay.Visible = True
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
