<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptInvalidServiceOrders
    Inherits DataDynamics.ActiveReports.ActiveReport
	'ActiveReports.Designer 51.1.x.x

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptInvalidServiceOrders))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.ghCategory = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfCategory = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghBookingDate = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfBookingDate = New DataDynamics.ActiveReports.GroupFooter()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.lblGroup = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblService = New DataDynamics.ActiveReports.Label()
        Me.lblErrorDescription = New DataDynamics.ActiveReports.Label()
        Me.lblRoom = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.Label13 = New DataDynamics.ActiveReports.Label()
        Me.Label14 = New DataDynamics.ActiveReports.Label()
        Me.Label15 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.txtCategory = New DataDynamics.ActiveReports.TextBox()
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeBookingStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeBookingEnd = New DataDynamics.ActiveReports.TextBox()
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox()
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox()
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox()
        Me.txtServiceOrderID = New DataDynamics.ActiveReports.TextBox()
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox()
        Me.txtService = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeEventStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeEventEnd = New DataDynamics.ActiveReports.TextBox()
        Me.txtErrorDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeEnd = New DataDynamics.ActiveReports.TextBox()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblService, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblErrorDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServiceOrderID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtService, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEventStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEventEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErrorDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.Label2, Me.Label3, Me.lblGroup, Me.Label7, Me.txtReportComment, Me.lblService, Me.lblErrorDescription, Me.lblRoom, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Line5})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTimeBookingStart, Me.txtTimeBookingEnd, Me.txtGroupName, Me.txtBookingID, Me.txtReservationID, Me.txtServiceOrderID, Me.txtRoom, Me.txtService, Me.txtTimeEventStart, Me.txtTimeEventEnd, Me.txtErrorDescription, Me.txtTimeStart, Me.txtTimeEnd})
        Me.Detail.Height = 0.1979167!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3645833!
        Me.PageFooter.Name = "PageFooter"
        '
        'ghCategory
        '
        Me.ghCategory.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategory})
        Me.ghCategory.DataField = "Category"
        Me.ghCategory.Height = 0.3333333!
        Me.ghCategory.KeepTogether = True
        Me.ghCategory.Name = "ghCategory"
        Me.ghCategory.NewPage = DataDynamics.ActiveReports.NewPage.Before
        Me.ghCategory.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPageIncludeNoDetail
        '
        'gfCategory
        '
        Me.gfCategory.Height = 0.0625!
        Me.gfCategory.Name = "gfCategory"
        '
        'ghBookingDate
        '
        Me.ghBookingDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate})
        Me.ghBookingDate.DataField = "BookingDate"
        Me.ghBookingDate.Height = 0.1979167!
        Me.ghBookingDate.Name = "ghBookingDate"
        '
        'gfBookingDate
        '
        Me.gfBookingDate.Height = 0.04166667!
        Me.gfBookingDate.Name = "gfBookingDate"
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
        'lblReportTitle
        '
        Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"), System.Drawing.PointF)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.SizeF(5.875!, 0.25!)
        Me.lblReportTitle.Text = "Invalid Service Orders"
        '
        'Label2
        '
        Me.Label2.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
        Me.Label2.Text = "Res Start"
        '
        'Label3
        '
        Me.Label3.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
        Me.Label3.Text = "Res End"
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"), System.Drawing.PointF)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.lblGroup.Text = "Group"
        '
        'Label7
        '
        Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.5354176!, 0.1875!)
        Me.Label7.Text = "Res ID"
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
        'lblService
        '
        Me.lblService.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblService.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblService.HyperLink = Nothing
        Me.lblService.Location = CType(resources.GetObject("lblService.Location"), System.Drawing.PointF)
        Me.lblService.Name = "lblService"
        Me.lblService.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.lblService.Text = "Service"
        '
        'lblErrorDescription
        '
        Me.lblErrorDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblErrorDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblErrorDescription.HyperLink = Nothing
        Me.lblErrorDescription.Location = CType(resources.GetObject("lblErrorDescription.Location"), System.Drawing.PointF)
        Me.lblErrorDescription.Name = "lblErrorDescription"
        Me.lblErrorDescription.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.lblErrorDescription.Text = "Error Description"
        '
        'lblRoom
        '
        Me.lblRoom.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblRoom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRoom.HyperLink = Nothing
        Me.lblRoom.Location = CType(resources.GetObject("lblRoom.Location"), System.Drawing.PointF)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.lblRoom.Text = "Room"
        '
        'Label10
        '
        Me.Label10.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label10.Text = "Event Start"
        '
        'Label11
        '
        Me.Label11.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label11.Text = "Event End"
        '
        'Label12
        '
        Me.Label12.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label12.Text = "Start Time"
        '
        'Label13
        '
        Me.Label13.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
        Me.Label13.Text = "End Time"
        '
        'Label14
        '
        Me.Label14.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(0.5354176!, 0.1875!)
        Me.Label14.Text = "Book ID"
        '
        'Label15
        '
        Me.Label15.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.HyperLink = Nothing
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.PointF)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(0.5354176!, 0.1875!)
        Me.Label15.Text = "SO ID"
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
        'txtCategory
        '
        Me.txtCategory.DataField = "Category"
        Me.txtCategory.DistinctField = Nothing
        Me.txtCategory.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtCategory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCategory.Location = CType(resources.GetObject("txtCategory.Location"), System.Drawing.PointF)
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.OutputFormat = Nothing
        Me.txtCategory.Size = New System.Drawing.SizeF(4.927083!, 0.25!)
        Me.txtCategory.Text = "Category"
        '
        'txtBookingDate
        '
        Me.txtBookingDate.DataField = "BookingDate"
        Me.txtBookingDate.DistinctField = Nothing
        Me.txtBookingDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtBookingDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBookingDate.Location = CType(resources.GetObject("txtBookingDate.Location"), System.Drawing.PointF)
        Me.txtBookingDate.Name = "txtBookingDate"
        Me.txtBookingDate.OutputFormat = Nothing
        Me.txtBookingDate.Size = New System.Drawing.SizeF(1.0!, 0.166!)
        Me.txtBookingDate.Text = "BookingDate"
        '
        'txtTimeBookingStart
        '
        Me.txtTimeBookingStart.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTimeBookingStart.DataField = "TimeBookingStart"
        Me.txtTimeBookingStart.DistinctField = Nothing
        Me.txtTimeBookingStart.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTimeBookingStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTimeBookingStart.Location = CType(resources.GetObject("txtTimeBookingStart.Location"), System.Drawing.PointF)
        Me.txtTimeBookingStart.Name = "txtTimeBookingStart"
        Me.txtTimeBookingStart.OutputFormat = Nothing
        Me.txtTimeBookingStart.Size = New System.Drawing.SizeF(0.5625!, 0.166!)
        Me.txtTimeBookingStart.Text = "TimeBookingStart"
        '
        'txtTimeBookingEnd
        '
        Me.txtTimeBookingEnd.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTimeBookingEnd.DataField = "TimeBookingEnd"
        Me.txtTimeBookingEnd.DistinctField = Nothing
        Me.txtTimeBookingEnd.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTimeBookingEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTimeBookingEnd.Location = CType(resources.GetObject("txtTimeBookingEnd.Location"), System.Drawing.PointF)
        Me.txtTimeBookingEnd.Name = "txtTimeBookingEnd"
        Me.txtTimeBookingEnd.OutputFormat = Nothing
        Me.txtTimeBookingEnd.Size = New System.Drawing.SizeF(0.5625!, 0.166!)
        Me.txtTimeBookingEnd.Text = "TimeBookingEnd"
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
        Me.txtGroupName.Size = New System.Drawing.SizeF(1.0625!, 0.166!)
        Me.txtGroupName.Text = "GroupName"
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
        Me.txtBookingID.Size = New System.Drawing.SizeF(0.5354176!, 0.166!)
        Me.txtBookingID.Text = "BookingID"
        '
        'txtReservationID
        '
        Me.txtReservationID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.DistinctField = Nothing
        Me.txtReservationID.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtReservationID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtReservationID.Location = CType(resources.GetObject("txtReservationID.Location"), System.Drawing.PointF)
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.OutputFormat = Nothing
        Me.txtReservationID.Size = New System.Drawing.SizeF(0.5354176!, 0.166!)
        Me.txtReservationID.Text = "ReservationID"
        '
        'txtServiceOrderID
        '
        Me.txtServiceOrderID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtServiceOrderID.CanShrink = True
        Me.txtServiceOrderID.DataField = "ServiceOrderID"
        Me.txtServiceOrderID.DistinctField = Nothing
        Me.txtServiceOrderID.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtServiceOrderID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtServiceOrderID.Location = CType(resources.GetObject("txtServiceOrderID.Location"), System.Drawing.PointF)
        Me.txtServiceOrderID.Name = "txtServiceOrderID"
        Me.txtServiceOrderID.OutputFormat = Nothing
        Me.txtServiceOrderID.Size = New System.Drawing.SizeF(0.5354176!, 0.166!)
        Me.txtServiceOrderID.Text = "ServiceOrderID"
        '
        'txtRoom
        '
        Me.txtRoom.CanShrink = True
        Me.txtRoom.DataField = "RoomDescription"
        Me.txtRoom.DistinctField = Nothing
        Me.txtRoom.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtRoom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtRoom.Location = CType(resources.GetObject("txtRoom.Location"), System.Drawing.PointF)
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.OutputFormat = Nothing
        Me.txtRoom.Size = New System.Drawing.SizeF(1.125!, 0.166!)
        Me.txtRoom.Text = "RoomDescription"
        '
        'txtService
        '
        Me.txtService.CanShrink = True
        Me.txtService.DataField = "Service"
        Me.txtService.DistinctField = Nothing
        Me.txtService.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtService.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtService.Location = CType(resources.GetObject("txtService.Location"), System.Drawing.PointF)
        Me.txtService.Name = "txtService"
        Me.txtService.OutputFormat = Nothing
        Me.txtService.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txtService.Text = "Service"
        '
        'txtTimeEventStart
        '
        Me.txtTimeEventStart.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTimeEventStart.DataField = "TimeEventStart"
        Me.txtTimeEventStart.DistinctField = Nothing
        Me.txtTimeEventStart.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTimeEventStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTimeEventStart.Location = CType(resources.GetObject("txtTimeEventStart.Location"), System.Drawing.PointF)
        Me.txtTimeEventStart.Name = "txtTimeEventStart"
        Me.txtTimeEventStart.OutputFormat = Nothing
        Me.txtTimeEventStart.Size = New System.Drawing.SizeF(0.625!, 0.166!)
        Me.txtTimeEventStart.Text = "TimeEventStart"
        '
        'txtTimeEventEnd
        '
        Me.txtTimeEventEnd.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTimeEventEnd.DataField = "TimeEventEnd"
        Me.txtTimeEventEnd.DistinctField = Nothing
        Me.txtTimeEventEnd.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTimeEventEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTimeEventEnd.Location = CType(resources.GetObject("txtTimeEventEnd.Location"), System.Drawing.PointF)
        Me.txtTimeEventEnd.Name = "txtTimeEventEnd"
        Me.txtTimeEventEnd.OutputFormat = Nothing
        Me.txtTimeEventEnd.Size = New System.Drawing.SizeF(0.625!, 0.166!)
        Me.txtTimeEventEnd.Text = "TimeEventEnd"
        '
        'txtErrorDescription
        '
        Me.txtErrorDescription.DataField = "ErrorDescription"
        Me.txtErrorDescription.DistinctField = Nothing
        Me.txtErrorDescription.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErrorDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtErrorDescription.Location = CType(resources.GetObject("txtErrorDescription.Location"), System.Drawing.PointF)
        Me.txtErrorDescription.Name = "txtErrorDescription"
        Me.txtErrorDescription.OutputFormat = Nothing
        Me.txtErrorDescription.Size = New System.Drawing.SizeF(1.0625!, 0.166!)
        Me.txtErrorDescription.Text = "ErrorDescription"
        '
        'txtTimeStart
        '
        Me.txtTimeStart.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTimeStart.DataField = "TimeStart"
        Me.txtTimeStart.DistinctField = Nothing
        Me.txtTimeStart.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTimeStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTimeStart.Location = CType(resources.GetObject("txtTimeStart.Location"), System.Drawing.PointF)
        Me.txtTimeStart.Name = "txtTimeStart"
        Me.txtTimeStart.OutputFormat = Nothing
        Me.txtTimeStart.Size = New System.Drawing.SizeF(0.625!, 0.166!)
        Me.txtTimeStart.Text = "TimeStart"
        '
        'txtTimeEnd
        '
        Me.txtTimeEnd.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTimeEnd.DataField = "TimeEnd"
        Me.txtTimeEnd.DistinctField = Nothing
        Me.txtTimeEnd.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTimeEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTimeEnd.Location = CType(resources.GetObject("txtTimeEnd.Location"), System.Drawing.PointF)
        Me.txtTimeEnd.Name = "txtTimeEnd"
        Me.txtTimeEnd.OutputFormat = Nothing
        Me.txtTimeEnd.Size = New System.Drawing.SizeF(0.5625!, 0.166!)
        Me.txtTimeEnd.Text = "TimeEnd"
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.006944444!
        Me.Line3.X2 = 10.00694!
        Me.Line3.Y1 = 0.06944445!
        Me.Line3.Y2 = 0.06944445!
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
        'rptInvalidServiceOrders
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
        Me.Sections.Add(Me.ghCategory)
        Me.Sections.Add(Me.ghBookingDate)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBookingDate)
        Me.Sections.Add(Me.gfCategory)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblService, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblErrorDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServiceOrderID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtService, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEventStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEventEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErrorDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghCategory As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfCategory As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghBookingDate As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblService As DataDynamics.ActiveReports.Label
    Friend WithEvents lblErrorDescription As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTimeBookingStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeBookingEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtServiceOrderID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtService As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtErrorDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCategory As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
End Class
