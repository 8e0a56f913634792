<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptGroupStatistics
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptGroupStatistics))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.ghGroupType = New DataDynamics.ActiveReports.GroupHeader
        Me.gfGroupType = New DataDynamics.ActiveReports.GroupFooter
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblGroupType = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblAmount = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Line16 = New DataDynamics.ActiveReports.Line
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.lblGroupName = New DataDynamics.ActiveReports.Label
        Me.txtGroupTypeDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtBookingCount = New DataDynamics.ActiveReports.TextBox
        Me.TextBox3 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox13 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox15 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox16 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox17 = New DataDynamics.ActiveReports.TextBox
        Me.Line18 = New DataDynamics.ActiveReports.Line
        Me.TextBox18 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox19 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox20 = New DataDynamics.ActiveReports.TextBox
        Me.Line19 = New DataDynamics.ActiveReports.Line
        Me.Line20 = New DataDynamics.ActiveReports.Line
        Me.Line21 = New DataDynamics.ActiveReports.Line
        Me.TextBox21 = New DataDynamics.ActiveReports.TextBox
        Me.Line22 = New DataDynamics.ActiveReports.Line
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalBookings = New DataDynamics.ActiveReports.TextBox
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox
        Me.Line8 = New DataDynamics.ActiveReports.Line
        Me.TextBox10 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox11 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox12 = New DataDynamics.ActiveReports.TextBox
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.Line12 = New DataDynamics.ActiveReports.Line
        Me.Line14 = New DataDynamics.ActiveReports.Line
        Me.TextBox14 = New DataDynamics.ActiveReports.TextBox
        Me.Line17 = New DataDynamics.ActiveReports.Line
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroupType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblGroupType, Me.txtReportComment, Me.lblAmount, Me.Label5, Me.Label6, Me.Label7, Me.Line16, Me.Label8, Me.lblGroupName})
        Me.PageHeader.Height = 0.875!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingCount, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.TextBox13, Me.TextBox15})
        Me.Detail.Height = 0.2291667!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3958333!
        Me.PageFooter.Name = "PageFooter"
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalBookings, Me.txtTotal, Me.Line8, Me.TextBox10, Me.TextBox11, Me.TextBox12, Me.Line10, Me.Line12, Me.Line14, Me.TextBox14, Me.Line17})
        Me.ReportFooter.Height = 0.3958333!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'ghGroupType
        '
        Me.ghGroupType.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGroupTypeDescription})
        Me.ghGroupType.DataField = "GroupTypeDescription"
        Me.ghGroupType.Height = 0.2076389!
        Me.ghGroupType.Name = "ghGroupType"
        '
        'gfGroupType
        '
        Me.gfGroupType.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox16, Me.TextBox17, Me.Line18, Me.TextBox18, Me.TextBox19, Me.TextBox20, Me.Line19, Me.Line20, Me.Line21, Me.TextBox21, Me.Line22})
        Me.gfGroupType.Height = 0.40625!
        Me.gfGroupType.Name = "gfGroupType"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
        Me.lblCompanyName.Text = "Sample Company"
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"), System.Drawing.PointF)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.SizeF(5.875!, 0.25!)
        Me.lblReportTitle.Text = "Group Statistics"
        '
        'lblGroupType
        '
        Me.lblGroupType.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroupType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGroupType.HyperLink = Nothing
        Me.lblGroupType.Location = CType(resources.GetObject("lblGroupType.Location"), System.Drawing.PointF)
        Me.lblGroupType.Name = "lblGroupType"
        Me.lblGroupType.Size = New System.Drawing.SizeF(2.1!, 0.1875!)
        Me.lblGroupType.Text = "GroupType"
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
        'lblAmount
        '
        Me.lblAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblAmount.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblAmount.HyperLink = Nothing
        Me.lblAmount.Location = CType(resources.GetObject("lblAmount.Location"), System.Drawing.PointF)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.lblAmount.Text = "Bookings"
        '
        'Label5
        '
        Me.Label5.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(1.145833!, 0.1875!)
        Me.Label5.Text = "Reserved Hours"
        '
        'Label6
        '
        Me.Label6.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.Label6.Text = "Event Hours"
        '
        'Label7
        '
        Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.Label7.Text = "Est Attendance"
        '
        'Line16
        '
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.X1 = 0.006944444!
        Me.Line16.X2 = 10.00694!
        Me.Line16.Y1 = 0.8194444!
        Me.Line16.Y2 = 0.8194444!
        '
        'Label8
        '
        Me.Label8.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.Label8.Text = "Act Attendance"
        '
        'lblGroupName
        '
        Me.lblGroupName.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroupName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGroupName.HyperLink = Nothing
        Me.lblGroupName.Location = CType(resources.GetObject("lblGroupName.Location"), System.Drawing.PointF)
        Me.lblGroupName.Name = "lblGroupName"
        Me.lblGroupName.Size = New System.Drawing.SizeF(2.329167!, 0.1875!)
        Me.lblGroupName.Text = "GroupName"
        '
        'txtGroupTypeDescription
        '
        Me.txtGroupTypeDescription.DataField = "GroupTypeDescription"
        Me.txtGroupTypeDescription.DistinctField = Nothing
        Me.txtGroupTypeDescription.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtGroupTypeDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGroupTypeDescription.Location = CType(resources.GetObject("txtGroupTypeDescription.Location"), System.Drawing.PointF)
        Me.txtGroupTypeDescription.Name = "txtGroupTypeDescription"
        Me.txtGroupTypeDescription.OutputFormat = Nothing
        Me.txtGroupTypeDescription.Size = New System.Drawing.SizeF(2.1!, 0.1875!)
        Me.txtGroupTypeDescription.Text = "GroupTypeDescription"
        '
        'txtBookingCount
        '
        Me.txtBookingCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtBookingCount.DataField = "BookingCount"
        Me.txtBookingCount.DistinctField = Nothing
        Me.txtBookingCount.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtBookingCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBookingCount.Location = CType(resources.GetObject("txtBookingCount.Location"), System.Drawing.PointF)
        Me.txtBookingCount.Name = "txtBookingCount"
        Me.txtBookingCount.OutputFormat = "#,##0"
        Me.txtBookingCount.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtBookingCount.Text = "BookingCount"
        '
        'TextBox3
        '
        Me.TextBox3.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox3.DataField = "ReservationHours"
        Me.TextBox3.DistinctField = Nothing
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox3.Location = CType(resources.GetObject("TextBox3.Location"), System.Drawing.PointF)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.OutputFormat = "#,##0.00"
        Me.TextBox3.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.TextBox3.Text = "ReservationHours"
        '
        'TextBox4
        '
        Me.TextBox4.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox4.DataField = "EventHours"
        Me.TextBox4.DistinctField = Nothing
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox4.Location = CType(resources.GetObject("TextBox4.Location"), System.Drawing.PointF)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = "#,##0.00"
        Me.TextBox4.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.TextBox4.Text = "EventHours"
        '
        'TextBox5
        '
        Me.TextBox5.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox5.DataField = "SetupCount"
        Me.TextBox5.DistinctField = Nothing
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox5.Location = CType(resources.GetObject("TextBox5.Location"), System.Drawing.PointF)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = "#,##0"
        Me.TextBox5.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.TextBox5.Text = "SetupCount"
        '
        'TextBox13
        '
        Me.TextBox13.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox13.DataField = "Attendance"
        Me.TextBox13.DistinctField = Nothing
        Me.TextBox13.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox13.Location = CType(resources.GetObject("TextBox13.Location"), System.Drawing.PointF)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.OutputFormat = "#,##0"
        Me.TextBox13.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.TextBox13.Text = "Attendance"
        '
        'TextBox15
        '
        Me.TextBox15.DataField = "GroupName"
        Me.TextBox15.DistinctField = Nothing
        Me.TextBox15.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox15.Location = CType(resources.GetObject("TextBox15.Location"), System.Drawing.PointF)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.OutputFormat = Nothing
        Me.TextBox15.Size = New System.Drawing.SizeF(2.329167!, 0.1875!)
        Me.TextBox15.Text = "GroupName"
        '
        'TextBox16
        '
        Me.TextBox16.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox16.DataField = "BookingCount"
        Me.TextBox16.DistinctField = Nothing
        Me.TextBox16.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox16.Location = CType(resources.GetObject("TextBox16.Location"), System.Drawing.PointF)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.OutputFormat = "#,##0"
        Me.TextBox16.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.TextBox16.SummaryGroup = "ghGroupType"
        Me.TextBox16.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox16.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox16.Text = "BookingCount"
        '
        'TextBox17
        '
        Me.TextBox17.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox17.DistinctField = Nothing
        Me.TextBox17.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox17.Location = CType(resources.GetObject("TextBox17.Location"), System.Drawing.PointF)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.OutputFormat = Nothing
        Me.TextBox17.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.TextBox17.Text = "Total"
        '
        'Line18
        '
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.X1 = 4.6875!
        Me.Line18.X2 = 5.5!
        Me.Line18.Y1 = 0.06944445!
        Me.Line18.Y2 = 0.06944445!
        '
        'TextBox18
        '
        Me.TextBox18.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox18.DataField = "ReservationHours"
        Me.TextBox18.DistinctField = Nothing
        Me.TextBox18.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox18.Location = CType(resources.GetObject("TextBox18.Location"), System.Drawing.PointF)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.OutputFormat = "#,##0.00"
        Me.TextBox18.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.TextBox18.SummaryGroup = "ghGroupType"
        Me.TextBox18.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox18.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox18.Text = "ReservationHours"
        '
        'TextBox19
        '
        Me.TextBox19.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox19.DataField = "EventHours"
        Me.TextBox19.DistinctField = Nothing
        Me.TextBox19.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox19.Location = CType(resources.GetObject("TextBox19.Location"), System.Drawing.PointF)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.OutputFormat = "#,##0.00"
        Me.TextBox19.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.TextBox19.SummaryGroup = "ghGroupType"
        Me.TextBox19.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox19.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox19.Text = "EventHours"
        '
        'TextBox20
        '
        Me.TextBox20.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox20.DataField = "SetupCount"
        Me.TextBox20.DistinctField = Nothing
        Me.TextBox20.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox20.Location = CType(resources.GetObject("TextBox20.Location"), System.Drawing.PointF)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.OutputFormat = "#,##0"
        Me.TextBox20.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.TextBox20.SummaryGroup = "ghGroupType"
        Me.TextBox20.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox20.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox20.Text = "SetupCount"
        '
        'Line19
        '
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.X1 = 5.881945!
        Me.Line19.X2 = 6.694445!
        Me.Line19.Y1 = 0.06944445!
        Me.Line19.Y2 = 0.06944445!
        '
        'Line20
        '
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.X1 = 6.75!
        Me.Line20.X2 = 7.6875!
        Me.Line20.Y1 = 0.06944445!
        Me.Line20.Y2 = 0.06944445!
        '
        'Line21
        '
        Me.Line21.LineWeight = 1.0!
        Me.Line21.Name = "Line21"
        Me.Line21.X1 = 7.75!
        Me.Line21.X2 = 8.8125!
        Me.Line21.Y1 = 0.06944445!
        Me.Line21.Y2 = 0.06944445!
        '
        'TextBox21
        '
        Me.TextBox21.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox21.DataField = "Attendance"
        Me.TextBox21.DistinctField = Nothing
        Me.TextBox21.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox21.Location = CType(resources.GetObject("TextBox21.Location"), System.Drawing.PointF)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.OutputFormat = "#,##0"
        Me.TextBox21.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.TextBox21.SummaryGroup = "ghGroupType"
        Me.TextBox21.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox21.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox21.Text = "Attendance"
        '
        'Line22
        '
        Me.Line22.LineWeight = 1.0!
        Me.Line22.Name = "Line22"
        Me.Line22.X1 = 8.881945!
        Me.Line22.X2 = 9.944445!
        Me.Line22.Y1 = 0.06944445!
        Me.Line22.Y2 = 0.06944445!
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.07291666!
        Me.Line3.Y2 = 0.07291666!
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
        'txtTotalBookings
        '
        Me.txtTotalBookings.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotalBookings.DataField = "BookingCount"
        Me.txtTotalBookings.DistinctField = Nothing
        Me.txtTotalBookings.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTotalBookings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalBookings.Location = CType(resources.GetObject("txtTotalBookings.Location"), System.Drawing.PointF)
        Me.txtTotalBookings.Name = "txtTotalBookings"
        Me.txtTotalBookings.OutputFormat = "#,##0"
        Me.txtTotalBookings.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtTotalBookings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalBookings.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalBookings.Text = "BookingCount"
        '
        'txtTotal
        '
        Me.txtTotal.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotal.DistinctField = Nothing
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.Location = CType(resources.GetObject("txtTotal.Location"), System.Drawing.PointF)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = Nothing
        Me.txtTotal.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.txtTotal.Text = "Total"
        '
        'Line8
        '
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.X1 = 4.6875!
        Me.Line8.X2 = 5.5!
        Me.Line8.Y1 = 0.06944445!
        Me.Line8.Y2 = 0.06944445!
        '
        'TextBox10
        '
        Me.TextBox10.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox10.DataField = "ReservationHours"
        Me.TextBox10.DistinctField = Nothing
        Me.TextBox10.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox10.Location = CType(resources.GetObject("TextBox10.Location"), System.Drawing.PointF)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.OutputFormat = "#,##0.00"
        Me.TextBox10.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.TextBox10.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox10.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox10.Text = "ReservationHours"
        '
        'TextBox11
        '
        Me.TextBox11.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox11.DataField = "EventHours"
        Me.TextBox11.DistinctField = Nothing
        Me.TextBox11.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox11.Location = CType(resources.GetObject("TextBox11.Location"), System.Drawing.PointF)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.OutputFormat = "#,##0.00"
        Me.TextBox11.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.TextBox11.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox11.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox11.Text = "EventHours"
        '
        'TextBox12
        '
        Me.TextBox12.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox12.DataField = "SetupCount"
        Me.TextBox12.DistinctField = Nothing
        Me.TextBox12.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox12.Location = CType(resources.GetObject("TextBox12.Location"), System.Drawing.PointF)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.OutputFormat = "#,##0"
        Me.TextBox12.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.TextBox12.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox12.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox12.Text = "SetupCount"
        '
        'Line10
        '
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.X1 = 5.881945!
        Me.Line10.X2 = 6.694445!
        Me.Line10.Y1 = 0.06944445!
        Me.Line10.Y2 = 0.06944445!
        '
        'Line12
        '
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.X1 = 6.75!
        Me.Line12.X2 = 7.6875!
        Me.Line12.Y1 = 0.06944445!
        Me.Line12.Y2 = 0.06944445!
        '
        'Line14
        '
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.X1 = 7.75!
        Me.Line14.X2 = 8.8125!
        Me.Line14.Y1 = 0.06944445!
        Me.Line14.Y2 = 0.06944445!
        '
        'TextBox14
        '
        Me.TextBox14.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox14.DataField = "Attendance"
        Me.TextBox14.DistinctField = Nothing
        Me.TextBox14.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox14.Location = CType(resources.GetObject("TextBox14.Location"), System.Drawing.PointF)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.OutputFormat = "#,##0"
        Me.TextBox14.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.TextBox14.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox14.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox14.Text = "Attendance"
        '
        'Line17
        '
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.X1 = 8.881945!
        Me.Line17.X2 = 9.944445!
        Me.Line17.Y1 = 0.06944445!
        Me.Line17.Y2 = 0.06944445!
        '
        'rptGroupStatistics
        '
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
        Me.Sections.Add(Me.ghGroupType)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfGroupType)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroupType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents ghGroupType As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfGroupType As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroupType As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroupName As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBookingCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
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
    Friend WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line17 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGroupTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line18 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line19 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line20 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line21 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line22 As DataDynamics.ActiveReports.Line
End Class
