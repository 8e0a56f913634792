<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptBookingConflictAnalysis
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents ghBookingID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTimeBookingStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeBookingEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatus As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeBookingStartConflict As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeBookingEndConflict As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventNameConflict As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingIDConflict As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationIDConflict As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatusConflict As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Public Sub New()
        MyBase.New()
        '  This call is required by the ActiveReports Designer
        InitializeComponent()

        '  Add any initialization after the InitializeComponent() call.
    End Sub

    'ActiveReports overrides the Dispose method to clean up the report's component list.
    '  DO NOT REMOVE OR MODIFY THE FOLLOWING CODE!
    '  OTHER MODIFICATIONS MADE MAY NOT WORK IN THE DESIGNER, CODE 
    '  EDITOR, OR VISUAL STUDIO BUILD TOOLS ENVIRONMENT!
    Protected Overloads Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso Me.Components IsNot Nothing Then
            Me.Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '  DO NOT REMOVE OR MODIFY THE FOLLOWING CODE!
    '  OTHER MODIFICATIONS MADE MAY NOT WORK IN THE DESIGNER, CODE 
    '  EDITOR, OR VISUAL STUDIO BUILD TOOLS ENVIRONMENT!
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptBookingConflictAnalysis))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.ghBookingID = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfBookingID = New DataDynamics.ActiveReports.GroupFooter()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.lblLocation = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblRoom = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.txtTimeBookingStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeBookingEnd = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox()
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox()
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox()
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtStatus = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeBookingStartConflict = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeBookingEndConflict = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventNameConflict = New DataDynamics.ActiveReports.TextBox()
        Me.txtBookingIDConflict = New DataDynamics.ActiveReports.TextBox()
        Me.txtReservationIDConflict = New DataDynamics.ActiveReports.TextBox()
        Me.txtStatusConflict = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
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
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingStartConflict, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingEndConflict, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventNameConflict, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingIDConflict, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationIDConflict, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatusConflict, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.Label2, Me.Label3, Me.lblLocation, Me.Label7, Me.txtReportComment, Me.lblRoom, Me.Label10, Me.Label11, Me.Label12, Me.Line5})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTimeBookingStart, Me.txtTimeBookingEnd, Me.txtEventName, Me.txtBookingID, Me.txtReservationID, Me.txtRoom, Me.txtBookingDate, Me.txtStatus, Me.txtTimeBookingStartConflict, Me.txtTimeBookingEndConflict, Me.txtEventNameConflict, Me.txtBookingIDConflict, Me.txtReservationIDConflict, Me.txtStatusConflict, Me.TextBox1})
        Me.Detail.Height = 0.3847222!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3645833!
        Me.PageFooter.Name = "PageFooter"
        '
        'ghBookingID
        '
        Me.ghBookingID.DataField = "BookingID"
        Me.ghBookingID.Height = 0.0!
        Me.ghBookingID.Name = "ghBookingID"
        '
        'gfBookingID
        '
        Me.gfBookingID.Height = 0.04166667!
        Me.gfBookingID.Name = "gfBookingID"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
        Me.lblCompanyName.Text = "Northwind Trading Company"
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
        Me.lblReportTitle.Text = "Booking Conflict Analysis"
        '
        'Label2
        '
        Me.Label2.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.55!, 0.1875!)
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
        Me.Label3.Size = New System.Drawing.SizeF(0.55!, 0.1875!)
        Me.Label3.Text = "Res End"
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Location = CType(resources.GetObject("lblLocation.Location"), System.Drawing.PointF)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.SizeF(2.625!, 0.1875!)
        Me.lblLocation.Text = "Event"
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
        Me.Label7.Text = " Book ID"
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
        'lblRoom
        '
        Me.lblRoom.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblRoom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRoom.HyperLink = Nothing
        Me.lblRoom.Location = CType(resources.GetObject("lblRoom.Location"), System.Drawing.PointF)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.SizeF(2.0625!, 0.1875!)
        Me.lblRoom.Text = "Room"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label10.Text = "Date"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(1.2875!, 0.1875!)
        Me.Label11.Text = "Status"
        '
        'Label12
        '
        Me.Label12.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(0.6729174!, 0.1875!)
        Me.Label12.Text = "Res ID"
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
        Me.txtTimeBookingStart.Size = New System.Drawing.SizeF(0.55!, 0.166!)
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
        Me.txtTimeBookingEnd.Size = New System.Drawing.SizeF(0.55!, 0.166!)
        Me.txtTimeBookingEnd.Text = "TimeBookingEnd"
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
        Me.txtEventName.Size = New System.Drawing.SizeF(2.625!, 0.166!)
        Me.txtEventName.Text = "EventName"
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
        Me.txtReservationID.Size = New System.Drawing.SizeF(0.6729174!, 0.166!)
        Me.txtReservationID.Text = "ReservationID"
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
        Me.txtRoom.Size = New System.Drawing.SizeF(2.0625!, 0.166!)
        Me.txtRoom.Text = "RoomDescription"
        '
        'txtBookingDate
        '
        Me.txtBookingDate.DataField = "BookingDate"
        Me.txtBookingDate.DistinctField = Nothing
        Me.txtBookingDate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBookingDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBookingDate.Location = CType(resources.GetObject("txtBookingDate.Location"), System.Drawing.PointF)
        Me.txtBookingDate.Name = "txtBookingDate"
        Me.txtBookingDate.OutputFormat = Nothing
        Me.txtBookingDate.Size = New System.Drawing.SizeF(0.875!, 0.166!)
        Me.txtBookingDate.Text = "BookingDate"
        '
        'txtStatus
        '
        Me.txtStatus.DataField = "Status"
        Me.txtStatus.DistinctField = Nothing
        Me.txtStatus.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtStatus.Location = CType(resources.GetObject("txtStatus.Location"), System.Drawing.PointF)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.OutputFormat = Nothing
        Me.txtStatus.Size = New System.Drawing.SizeF(1.2875!, 0.166!)
        Me.txtStatus.Text = "Status"
        '
        'txtTimeBookingStartConflict
        '
        Me.txtTimeBookingStartConflict.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTimeBookingStartConflict.DataField = "TimeBookingStartConflict"
        Me.txtTimeBookingStartConflict.DistinctField = Nothing
        Me.txtTimeBookingStartConflict.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTimeBookingStartConflict.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTimeBookingStartConflict.Location = CType(resources.GetObject("txtTimeBookingStartConflict.Location"), System.Drawing.PointF)
        Me.txtTimeBookingStartConflict.Name = "txtTimeBookingStartConflict"
        Me.txtTimeBookingStartConflict.OutputFormat = Nothing
        Me.txtTimeBookingStartConflict.Size = New System.Drawing.SizeF(0.55!, 0.166!)
        Me.txtTimeBookingStartConflict.Text = "TimeBookingStartConflict"
        '
        'txtTimeBookingEndConflict
        '
        Me.txtTimeBookingEndConflict.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTimeBookingEndConflict.DataField = "TimeBookingEndConflict"
        Me.txtTimeBookingEndConflict.DistinctField = Nothing
        Me.txtTimeBookingEndConflict.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTimeBookingEndConflict.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTimeBookingEndConflict.Location = CType(resources.GetObject("txtTimeBookingEndConflict.Location"), System.Drawing.PointF)
        Me.txtTimeBookingEndConflict.Name = "txtTimeBookingEndConflict"
        Me.txtTimeBookingEndConflict.OutputFormat = Nothing
        Me.txtTimeBookingEndConflict.Size = New System.Drawing.SizeF(0.55!, 0.166!)
        Me.txtTimeBookingEndConflict.Text = "TimeBookingEndConflict"
        '
        'txtEventNameConflict
        '
        Me.txtEventNameConflict.DataField = "EventNameConflict"
        Me.txtEventNameConflict.DistinctField = Nothing
        Me.txtEventNameConflict.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtEventNameConflict.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEventNameConflict.Location = CType(resources.GetObject("txtEventNameConflict.Location"), System.Drawing.PointF)
        Me.txtEventNameConflict.Name = "txtEventNameConflict"
        Me.txtEventNameConflict.OutputFormat = Nothing
        Me.txtEventNameConflict.Size = New System.Drawing.SizeF(2.625!, 0.166!)
        Me.txtEventNameConflict.Text = "EventNameConflict"
        '
        'txtBookingIDConflict
        '
        Me.txtBookingIDConflict.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtBookingIDConflict.DataField = "BookingIDConflict"
        Me.txtBookingIDConflict.DistinctField = Nothing
        Me.txtBookingIDConflict.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBookingIDConflict.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBookingIDConflict.Location = CType(resources.GetObject("txtBookingIDConflict.Location"), System.Drawing.PointF)
        Me.txtBookingIDConflict.Name = "txtBookingIDConflict"
        Me.txtBookingIDConflict.OutputFormat = Nothing
        Me.txtBookingIDConflict.Size = New System.Drawing.SizeF(0.6729174!, 0.166!)
        Me.txtBookingIDConflict.Text = "BookingIDConflict"
        '
        'txtReservationIDConflict
        '
        Me.txtReservationIDConflict.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtReservationIDConflict.DataField = "ReservationIDConflict"
        Me.txtReservationIDConflict.DistinctField = Nothing
        Me.txtReservationIDConflict.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtReservationIDConflict.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtReservationIDConflict.Location = CType(resources.GetObject("txtReservationIDConflict.Location"), System.Drawing.PointF)
        Me.txtReservationIDConflict.Name = "txtReservationIDConflict"
        Me.txtReservationIDConflict.OutputFormat = Nothing
        Me.txtReservationIDConflict.Size = New System.Drawing.SizeF(0.6729174!, 0.166!)
        Me.txtReservationIDConflict.Text = "ReservationIDConflict"
        '
        'txtStatusConflict
        '
        Me.txtStatusConflict.DataField = "StatusConflict"
        Me.txtStatusConflict.DistinctField = Nothing
        Me.txtStatusConflict.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtStatusConflict.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtStatusConflict.Location = CType(resources.GetObject("txtStatusConflict.Location"), System.Drawing.PointF)
        Me.txtStatusConflict.Name = "txtStatusConflict"
        Me.txtStatusConflict.OutputFormat = Nothing
        Me.txtStatusConflict.Size = New System.Drawing.SizeF(1.2875!, 0.166!)
        Me.txtStatusConflict.Text = "StatusConflict"
        '
        'TextBox1
        '
        Me.TextBox1.CanShrink = True
        Me.TextBox1.DataField = "RoomDescriptionConflict"
        Me.TextBox1.DistinctField = Nothing
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox1.Location = CType(resources.GetObject("TextBox1.Location"), System.Drawing.PointF)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = Nothing
        Me.TextBox1.Size = New System.Drawing.SizeF(2.0625!, 0.166!)
        Me.TextBox1.Text = "RoomDescriptionConflict"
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
        'PageSettings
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
        Me.Sections.Add(Me.ghBookingID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBookingID)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingStartConflict, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingEndConflict, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventNameConflict, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingIDConflict, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationIDConflict, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatusConflict, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
