<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptVisitorReport
    Inherits DataDynamics.ActiveReports.ActiveReport
 
    Public Sub New()
        MyBase.New()
 
        'This call is required by the Windows Form Designer.
        InitializeComponent()
 
	End Sub
 
    'ActiveReports overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
 
    'Required by the ActiveReports Designer
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
 
    'Required by the ActiveReports Designer
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
 
    'Required by the ActiveReports Designer
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
 
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptVisitorReport))
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
		Me.ghBookingDate = New DataDynamics.ActiveReports.GroupHeader
		Me.gfBookingDate = New DataDynamics.ActiveReports.GroupFooter
		Me.lblCompanyName = New DataDynamics.ActiveReports.Label
		Me.Label1 = New DataDynamics.ActiveReports.Label
		Me.lblGroup = New DataDynamics.ActiveReports.Label
		Me.lblEvent = New DataDynamics.ActiveReports.Label
		Me.lblRoom = New DataDynamics.ActiveReports.Label
		Me.Label5 = New DataDynamics.ActiveReports.Label
		Me.Label6 = New DataDynamics.ActiveReports.Label
		Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
		Me.Label8 = New DataDynamics.ActiveReports.Label
		Me.Line5 = New DataDynamics.ActiveReports.Line
		Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox
		Me.txtLocation = New DataDynamics.ActiveReports.TextBox
		Me.txtEventName = New DataDynamics.ActiveReports.TextBox
		Me.txtRoom = New DataDynamics.ActiveReports.TextBox
		Me.txtStart = New DataDynamics.ActiveReports.TextBox
		Me.txtEnd = New DataDynamics.ActiveReports.TextBox
		Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
		Me.Line3 = New DataDynamics.ActiveReports.Line
		Me.lblTELLERA = New DataDynamics.ActiveReports.Label
		Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
		Me.lblPages = New DataDynamics.ActiveReports.Label
		Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
		Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtStart, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEnd, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'PageHeader
		'
		Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.lblGroup, Me.lblEvent, Me.lblRoom, Me.Label5, Me.Label6, Me.txtReportComment, Me.Label8, Me.Line5})
		Me.PageHeader.Height = 0.84375!
		Me.PageHeader.Name = "PageHeader"
		'
		'Detail
		'
		Me.Detail.CanShrink = True
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtLocation, Me.txtEventName, Me.txtRoom, Me.txtStart, Me.txtEnd, Me.txtGroupName})
		Me.Detail.Height = 0.21875!
		Me.Detail.Name = "Detail"
		'
		'PageFooter
		'
		Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
		Me.PageFooter.Height = 0.3645833!
		Me.PageFooter.Name = "PageFooter"
		'
		'ghBookingDate
		'
		Me.ghBookingDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate})
		Me.ghBookingDate.DataField = "BookingDate"
		Me.ghBookingDate.Height = 0.3333333!
		Me.ghBookingDate.Name = "ghBookingDate"
		'
		'gfBookingDate
		'
		Me.gfBookingDate.Height = 0!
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
		'Label1
		'
		Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label1.HyperLink = Nothing
		Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.SizeF(5.875!, 0.25!)
		Me.Label1.Text = "Visitor Report"
		'
		'lblGroup
		'
		Me.lblGroup.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
		Me.lblGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblGroup.HyperLink = Nothing
		Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"), System.Drawing.PointF)
		Me.lblGroup.Name = "lblGroup"
		Me.lblGroup.Size = New System.Drawing.SizeF(2.125!, 0.1875!)
		Me.lblGroup.Text = "Group"
		'
		'lblEvent
		'
		Me.lblEvent.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
		Me.lblEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblEvent.HyperLink = Nothing
		Me.lblEvent.Location = CType(resources.GetObject("lblEvent.Location"), System.Drawing.PointF)
		Me.lblEvent.Name = "lblEvent"
		Me.lblEvent.Size = New System.Drawing.SizeF(1.5!, 0.1875!)
		Me.lblEvent.Text = "Location"
		'
		'lblRoom
		'
		Me.lblRoom.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
		Me.lblRoom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblRoom.HyperLink = Nothing
		Me.lblRoom.Location = CType(resources.GetObject("lblRoom.Location"), System.Drawing.PointF)
		Me.lblRoom.Name = "lblRoom"
		Me.lblRoom.Size = New System.Drawing.SizeF(2.125!, 0.1875!)
		Me.lblRoom.Text = "Room"
		'
		'Label5
		'
		Me.Label5.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
		Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label5.HyperLink = Nothing
		Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
		Me.Label5.Text = "End"
		'
		'Label6
		'
		Me.Label6.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
		Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label6.HyperLink = Nothing
		Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
		Me.Label6.Text = "Start"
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
		Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
		Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label8.HyperLink = Nothing
		Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
		Me.Label8.Text = "Event Name"
		'
		'Line5
		'
		Me.Line5.LineWeight = 1.0!
		Me.Line5.Name = "Line5"
		Me.Line5.X1 = 0!
		Me.Line5.X2 = 10.0!
		Me.Line5.Y1 = 0.7875!
		Me.Line5.Y2 = 0.7875!
		'
		'txtBookingDate
		'
		Me.txtBookingDate.DataField = "BookingDate"
		Me.txtBookingDate.DistinctField = Nothing
		Me.txtBookingDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
		Me.txtBookingDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtBookingDate.Location = CType(resources.GetObject("txtBookingDate.Location"), System.Drawing.PointF)
		Me.txtBookingDate.Name = "txtBookingDate"
		Me.txtBookingDate.OutputFormat = Nothing
		Me.txtBookingDate.Size = New System.Drawing.SizeF(4.0!, 0.1875!)
		Me.txtBookingDate.Text = "BookingDate"
		'
		'txtLocation
		'
		Me.txtLocation.DataField = "Location"
		Me.txtLocation.DistinctField = Nothing
		Me.txtLocation.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.txtLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtLocation.Location = CType(resources.GetObject("txtLocation.Location"), System.Drawing.PointF)
		Me.txtLocation.Name = "txtLocation"
		Me.txtLocation.OutputFormat = Nothing
		Me.txtLocation.Size = New System.Drawing.SizeF(1.5!, 0.166!)
		Me.txtLocation.Text = "Location"
		'
		'txtEventName
		'
		Me.txtEventName.DataField = "EventName"
		Me.txtEventName.DistinctField = Nothing
		Me.txtEventName.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.txtEventName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtEventName.Location = CType(resources.GetObject("txtEventName.Location"), System.Drawing.PointF)
		Me.txtEventName.Name = "txtEventName"
		Me.txtEventName.OutputFormat = Nothing
		Me.txtEventName.Size = New System.Drawing.SizeF(2.3125!, 0.166!)
		Me.txtEventName.Text = "EventName"
		'
		'txtRoom
		'
		Me.txtRoom.DataField = "RoomDescription"
		Me.txtRoom.DistinctField = Nothing
		Me.txtRoom.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.txtRoom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtRoom.Location = CType(resources.GetObject("txtRoom.Location"), System.Drawing.PointF)
		Me.txtRoom.Name = "txtRoom"
		Me.txtRoom.OutputFormat = Nothing
		Me.txtRoom.Size = New System.Drawing.SizeF(2.125!, 0.166!)
		Me.txtRoom.Text = "RoomDescription"
		'
		'txtStart
		'
		Me.txtStart.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.txtStart.DataField = "TimeEventStart"
		Me.txtStart.DistinctField = Nothing
		Me.txtStart.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.txtStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtStart.Location = CType(resources.GetObject("txtStart.Location"), System.Drawing.PointF)
		Me.txtStart.Name = "txtStart"
		Me.txtStart.OutputFormat = Nothing
		Me.txtStart.Size = New System.Drawing.SizeF(0.75!, 0.166!)
		Me.txtStart.Text = "TimeEventStart"
		'
		'txtEnd
		'
		Me.txtEnd.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.txtEnd.DataField = "TimeEventEnd"
		Me.txtEnd.DistinctField = Nothing
		Me.txtEnd.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.txtEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtEnd.Location = CType(resources.GetObject("txtEnd.Location"), System.Drawing.PointF)
		Me.txtEnd.Name = "txtEnd"
		Me.txtEnd.OutputFormat = Nothing
		Me.txtEnd.Size = New System.Drawing.SizeF(0.75!, 0.166!)
		Me.txtEnd.Text = "TimeEventEnd"
		'
		'txtGroupName
		'
		Me.txtGroupName.DataField = "GroupName"
		Me.txtGroupName.DistinctField = Nothing
		Me.txtGroupName.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.txtGroupName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtGroupName.Location = CType(resources.GetObject("txtGroupName.Location"), System.Drawing.PointF)
		Me.txtGroupName.Name = "txtGroupName"
		Me.txtGroupName.OutputFormat = Nothing
		Me.txtGroupName.Size = New System.Drawing.SizeF(2.125!, 0.166!)
		Me.txtGroupName.Text = "GroupName"
		'
		'Line3
		'
		Me.Line3.LineWeight = 1.0!
		Me.Line3.Name = "Line3"
		Me.Line3.X1 = 0!
		Me.Line3.X2 = 10.0!
		Me.Line3.Y1 = 0.0625!
		Me.Line3.Y2 = 0.0625!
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
		'rptVisitorReport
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
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.gfBookingDate)
		Me.Sections.Add(Me.PageFooter)
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtStart, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEnd, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
	Friend WithEvents ghBookingDate As DataDynamics.ActiveReports.GroupHeader
	Friend WithEvents gfBookingDate As DataDynamics.ActiveReports.GroupFooter
	Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
	Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
	Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
	Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
	Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
	Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
	Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
	Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtStart As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtEnd As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
	Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
	Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
	Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
	Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
End Class
