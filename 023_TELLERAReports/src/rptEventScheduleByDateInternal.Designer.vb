<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptEventScheduleByDateInternal
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptEventScheduleByDateInternal))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.ghBookingDate = New DataDynamics.ActiveReports.GroupHeader
        Me.gfBookingDate = New DataDynamics.ActiveReports.GroupFooter
        Me.ghBookingDate1 = New DataDynamics.ActiveReports.GroupHeader
        Me.gfBookingDate1 = New DataDynamics.ActiveReports.GroupFooter
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.lblEvent = New DataDynamics.ActiveReports.Label
        Me.lblLocation = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.lblGroupType = New DataDynamics.ActiveReports.Label
        Me.lblEC = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox
        Me.subHolidays = New DataDynamics.ActiveReports.SubReport
        Me.txtNextDay = New DataDynamics.ActiveReports.TextBox
        Me.txtSetupType = New DataDynamics.ActiveReports.TextBox
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox
        Me.txtPrevDay = New DataDynamics.ActiveReports.TextBox
        Me.txtStart = New DataDynamics.ActiveReports.TextBox
        Me.txtEnd = New DataDynamics.ActiveReports.TextBox
        Me.txtEventTypeDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupType = New DataDynamics.ActiveReports.TextBox
        Me.txtEventCoordinator = New DataDynamics.ActiveReports.TextBox
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox
        Me.txtVIP = New DataDynamics.ActiveReports.TextBox
        Me.txtAltContact = New DataDynamics.ActiveReports.TextBox
        Me.txtContact = New DataDynamics.ActiveReports.TextBox
        Me.txtSetupCount = New DataDynamics.ActiveReports.TextBox
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox7 = New DataDynamics.ActiveReports.TextBox
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.TextBox8 = New DataDynamics.ActiveReports.TextBox
        Me.txtBookingCount = New DataDynamics.ActiveReports.TextBox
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
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroupType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNextDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetupType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrevDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetupCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingCount, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.lblGroup, Me.lblEvent, Me.lblLocation, Me.Label5, Me.Label6, Me.lblGroupType, Me.lblEC, Me.Label7, Me.txtReportComment, Me.Label8, Me.Label9, Me.Line5})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNextDay, Me.txtSetupType, Me.txtEventName, Me.txtLocation, Me.txtPrevDay, Me.txtStart, Me.txtEnd, Me.txtEventTypeDescription, Me.txtGroupName, Me.txtGroupType, Me.txtEventCoordinator, Me.txtBookingID, Me.txtVIP, Me.txtAltContact, Me.txtContact, Me.txtSetupCount})
        Me.Detail.Height = 0.5104167!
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
        Me.gfBookingDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox4, Me.TextBox7, Me.Line10, Me.TextBox8, Me.txtBookingCount})
        Me.gfBookingDate.Height = 0.46875!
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
        Me.gfBookingDate1.Height = 0.0!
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
        Me.lblCompanyName.Text = "Sample Company, Inc."
        '
        'Label1
        '
        Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(5.875!, 0.25!)
        Me.Label1.Text = "Event Schedule"
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"), System.Drawing.PointF)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.SizeF(1.6!, 0.1875!)
        Me.lblGroup.Text = "Group"
        '
        'lblEvent
        '
        Me.lblEvent.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Location = CType(resources.GetObject("lblEvent.Location"), System.Drawing.PointF)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.lblEvent.Text = "Setup"
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Location = CType(resources.GetObject("lblLocation.Location"), System.Drawing.PointF)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.SizeF(1.5375!, 0.1875!)
        Me.lblLocation.Text = "Location"
        '
        'Label5
        '
        Me.Label5.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.55!, 0.1875!)
        Me.Label5.Text = "End"
        '
        'Label6
        '
        Me.Label6.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.55!, 0.1875!)
        Me.Label6.Text = "Start"
        '
        'lblGroupType
        '
        Me.lblGroupType.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroupType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGroupType.HyperLink = Nothing
        Me.lblGroupType.Location = CType(resources.GetObject("lblGroupType.Location"), System.Drawing.PointF)
        Me.lblGroupType.Name = "lblGroupType"
        Me.lblGroupType.Size = New System.Drawing.SizeF(0.9875!, 0.1875!)
        Me.lblGroupType.Text = "Type"
        '
        'lblEC
        '
        Me.lblEC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblEC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblEC.HyperLink = Nothing
        Me.lblEC.Location = CType(resources.GetObject("lblEC.Location"), System.Drawing.PointF)
        Me.lblEC.Name = "lblEC"
        Me.lblEC.Size = New System.Drawing.SizeF(0.3625001!, 0.1875!)
        Me.lblEC.Text = "EC"
        '
        'Label7
        '
        Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.6729174!, 0.1875!)
        Me.Label7.Text = "Book ID"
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
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(1.625!, 0.1875!)
        Me.Label8.Text = "Event / Event Type"
        '
        'Label9
        '
        Me.Label9.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.3625001!, 0.1875!)
        Me.Label9.Text = "Count"
        '
        'Line5
        '
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 0.7875!
        Me.Line5.Y2 = 0.7875!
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
        Me.txtNextDay.Font = New System.Drawing.Font("Marlett", 10.0!)
        Me.txtNextDay.Location = CType(resources.GetObject("txtNextDay.Location"), System.Drawing.PointF)
        Me.txtNextDay.Name = "txtNextDay"
        Me.txtNextDay.OutputFormat = Nothing
        Me.txtNextDay.Size = New System.Drawing.SizeF(0.1875!, 0.166!)
        Me.txtNextDay.Text = "4"
        Me.txtNextDay.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Middle
        '
        'txtSetupType
        '
        Me.txtSetupType.DataField = "SetupTypeDescription"
        Me.txtSetupType.DistinctField = Nothing
        Me.txtSetupType.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSetupType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSetupType.Location = CType(resources.GetObject("txtSetupType.Location"), System.Drawing.PointF)
        Me.txtSetupType.Name = "txtSetupType"
        Me.txtSetupType.OutputFormat = Nothing
        Me.txtSetupType.Size = New System.Drawing.SizeF(0.75!, 0.166!)
        Me.txtSetupType.Text = "SetupTypeDescription"
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.DistinctField = Nothing
        Me.txtEventName.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtEventName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEventName.Location = CType(resources.GetObject("txtEventName.Location"), System.Drawing.PointF)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.OutputFormat = Nothing
        Me.txtEventName.Size = New System.Drawing.SizeF(1.625!, 0.166!)
        Me.txtEventName.Text = "EventName"
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "RoomDescription"
        Me.txtLocation.DistinctField = Nothing
        Me.txtLocation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtLocation.Location = CType(resources.GetObject("txtLocation.Location"), System.Drawing.PointF)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.OutputFormat = Nothing
        Me.txtLocation.Size = New System.Drawing.SizeF(1.5375!, 0.166!)
        Me.txtLocation.Text = "RoomDescription"
        '
        'txtPrevDay
        '
        Me.txtPrevDay.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtPrevDay.CanShrink = True
        Me.txtPrevDay.DataField = "StartTimeDisplay"
        Me.txtPrevDay.DistinctField = Nothing
        Me.txtPrevDay.Font = New System.Drawing.Font("Marlett", 10.0!)
        Me.txtPrevDay.Location = CType(resources.GetObject("txtPrevDay.Location"), System.Drawing.PointF)
        Me.txtPrevDay.Name = "txtPrevDay"
        Me.txtPrevDay.OutputFormat = Nothing
        Me.txtPrevDay.Size = New System.Drawing.SizeF(0.15!, 0.166!)
        Me.txtPrevDay.Text = "3"
        Me.txtPrevDay.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Middle
        '
        'txtStart
        '
        Me.txtStart.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtStart.DataField = "TimeEventStart"
        Me.txtStart.DistinctField = Nothing
        Me.txtStart.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtStart.Location = CType(resources.GetObject("txtStart.Location"), System.Drawing.PointF)
        Me.txtStart.Name = "txtStart"
        Me.txtStart.OutputFormat = Nothing
        Me.txtStart.Size = New System.Drawing.SizeF(0.55!, 0.166!)
        Me.txtStart.Text = "TimeEventStart"
        '
        'txtEnd
        '
        Me.txtEnd.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtEnd.DataField = "TimeEventEnd"
        Me.txtEnd.DistinctField = Nothing
        Me.txtEnd.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEnd.Location = CType(resources.GetObject("txtEnd.Location"), System.Drawing.PointF)
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.OutputFormat = Nothing
        Me.txtEnd.Size = New System.Drawing.SizeF(0.55!, 0.166!)
        Me.txtEnd.Text = "TimeEventEnd"
        '
        'txtEventTypeDescription
        '
        Me.txtEventTypeDescription.DataField = "EventTypeDescription"
        Me.txtEventTypeDescription.DistinctField = Nothing
        Me.txtEventTypeDescription.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtEventTypeDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEventTypeDescription.Location = CType(resources.GetObject("txtEventTypeDescription.Location"), System.Drawing.PointF)
        Me.txtEventTypeDescription.Name = "txtEventTypeDescription"
        Me.txtEventTypeDescription.OutputFormat = Nothing
        Me.txtEventTypeDescription.Size = New System.Drawing.SizeF(1.625!, 0.166!)
        Me.txtEventTypeDescription.Text = "EventTypeDescription"
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.DistinctField = Nothing
        Me.txtGroupName.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGroupName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGroupName.Location = CType(resources.GetObject("txtGroupName.Location"), System.Drawing.PointF)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.OutputFormat = Nothing
        Me.txtGroupName.Size = New System.Drawing.SizeF(1.6!, 0.166!)
        Me.txtGroupName.Text = "GroupName"
        '
        'txtGroupType
        '
        Me.txtGroupType.DataField = "GroupTypeDescription"
        Me.txtGroupType.DistinctField = Nothing
        Me.txtGroupType.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGroupType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGroupType.Location = CType(resources.GetObject("txtGroupType.Location"), System.Drawing.PointF)
        Me.txtGroupType.Name = "txtGroupType"
        Me.txtGroupType.OutputFormat = Nothing
        Me.txtGroupType.Size = New System.Drawing.SizeF(0.9875!, 0.166!)
        Me.txtGroupType.Text = "GroupTypeDescription"
        '
        'txtEventCoordinator
        '
        Me.txtEventCoordinator.CanGrow = False
        Me.txtEventCoordinator.CanShrink = True
        Me.txtEventCoordinator.DataField = "EventCoordinator"
        Me.txtEventCoordinator.DistinctField = Nothing
        Me.txtEventCoordinator.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtEventCoordinator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEventCoordinator.Location = CType(resources.GetObject("txtEventCoordinator.Location"), System.Drawing.PointF)
        Me.txtEventCoordinator.Name = "txtEventCoordinator"
        Me.txtEventCoordinator.OutputFormat = Nothing
        Me.txtEventCoordinator.Size = New System.Drawing.SizeF(0.3625001!, 0.166!)
        Me.txtEventCoordinator.Text = "EventCoordinator"
        '
        'txtBookingID
        '
        Me.txtBookingID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtBookingID.DataField = "BookingID"
        Me.txtBookingID.DistinctField = Nothing
        Me.txtBookingID.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBookingID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBookingID.Location = CType(resources.GetObject("txtBookingID.Location"), System.Drawing.PointF)
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.OutputFormat = Nothing
        Me.txtBookingID.Size = New System.Drawing.SizeF(0.6729174!, 0.166!)
        Me.txtBookingID.Text = "BookingID"
        '
        'txtVIP
        '
        Me.txtVIP.DataField = "VIP"
        Me.txtVIP.DistinctField = Nothing
        Me.txtVIP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtVIP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtVIP.Location = CType(resources.GetObject("txtVIP.Location"), System.Drawing.PointF)
        Me.txtVIP.Name = "txtVIP"
        Me.txtVIP.OutputFormat = Nothing
        Me.txtVIP.Size = New System.Drawing.SizeF(0.3625001!, 0.166!)
        Me.txtVIP.Text = "VIP"
        '
        'txtAltContact
        '
        Me.txtAltContact.CanShrink = True
        Me.txtAltContact.DataField = "AltContact"
        Me.txtAltContact.DistinctField = Nothing
        Me.txtAltContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAltContact.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAltContact.Location = CType(resources.GetObject("txtAltContact.Location"), System.Drawing.PointF)
        Me.txtAltContact.Name = "txtAltContact"
        Me.txtAltContact.OutputFormat = Nothing
        Me.txtAltContact.Size = New System.Drawing.SizeF(1.6!, 0.166!)
        Me.txtAltContact.Text = "AltContact"
        '
        'txtContact
        '
        Me.txtContact.CanShrink = True
        Me.txtContact.DataField = "Contact"
        Me.txtContact.DistinctField = Nothing
        Me.txtContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtContact.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtContact.Location = CType(resources.GetObject("txtContact.Location"), System.Drawing.PointF)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.OutputFormat = Nothing
        Me.txtContact.Size = New System.Drawing.SizeF(1.6!, 0.166!)
        Me.txtContact.Text = "Contact"
        '
        'txtSetupCount
        '
        Me.txtSetupCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSetupCount.CanGrow = False
        Me.txtSetupCount.CanShrink = True
        Me.txtSetupCount.DataField = "SetupCount"
        Me.txtSetupCount.DistinctField = Nothing
        Me.txtSetupCount.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSetupCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSetupCount.Location = CType(resources.GetObject("txtSetupCount.Location"), System.Drawing.PointF)
        Me.txtSetupCount.Name = "txtSetupCount"
        Me.txtSetupCount.OutputFormat = Nothing
        Me.txtSetupCount.Size = New System.Drawing.SizeF(0.3625001!, 0.166!)
        Me.txtSetupCount.Text = "SetupCount"
        '
        'TextBox4
        '
        Me.TextBox4.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox4.DistinctField = Nothing
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox4.Location = CType(resources.GetObject("TextBox4.Location"), System.Drawing.PointF)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = Nothing
        Me.TextBox4.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.TextBox4.Text = "Date Total"
        '
        'TextBox7
        '
        Me.TextBox7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox7.DataField = "SetupCount"
        Me.TextBox7.DistinctField = Nothing
        Me.TextBox7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.TextBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox7.Location = CType(resources.GetObject("TextBox7.Location"), System.Drawing.PointF)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = "#,##0"
        Me.TextBox7.Size = New System.Drawing.SizeF(0.364584!, 0.1875!)
        Me.TextBox7.SummaryGroup = "ghBookingDate"
        Me.TextBox7.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox7.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox7.Text = "SetupCount"
        '
        'Line10
        '
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.X1 = 8.444445!
        Me.Line10.X2 = 8.8125!
        Me.Line10.Y1 = 0.01388889!
        Me.Line10.Y2 = 0.006944444!
        '
        'TextBox8
        '
        Me.TextBox8.DistinctField = Nothing
        Me.TextBox8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.TextBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox8.Location = CType(resources.GetObject("TextBox8.Location"), System.Drawing.PointF)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.OutputFormat = Nothing
        Me.TextBox8.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.TextBox8.Text = "Bookings"
        '
        'txtBookingCount
        '
        Me.txtBookingCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtBookingCount.DataField = "BookingID"
        Me.txtBookingCount.DistinctField = Nothing
        Me.txtBookingCount.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBookingCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBookingCount.Location = CType(resources.GetObject("txtBookingCount.Location"), System.Drawing.PointF)
        Me.txtBookingCount.Name = "txtBookingCount"
        Me.txtBookingCount.OutputFormat = "#,##0"
        Me.txtBookingCount.Size = New System.Drawing.SizeF(0.364584!, 0.1875!)
        Me.txtBookingCount.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Count
        Me.txtBookingCount.SummaryGroup = "ghBookingDate"
        Me.txtBookingCount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBookingCount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBookingCount.Text = "BookingID"
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.25!
        Me.Line3.Y2 = 0.25!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(2.0!, 0.1875!)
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
        'rptEventScheduleByDateInternal
        '
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghBookingDate)
        Me.Sections.Add(Me.ghBookingDate1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBookingDate1)
        Me.Sections.Add(Me.gfBookingDate)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroupType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNextDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetupType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrevDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetupCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingCount, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroupType As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEC As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtNextDay As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSetupType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrevDay As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventCoordinator As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVIP As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAltContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSetupCount As DataDynamics.ActiveReports.TextBox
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
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingCount As DataDynamics.ActiveReports.TextBox
End Class
