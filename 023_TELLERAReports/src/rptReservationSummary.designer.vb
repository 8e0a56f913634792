Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptReservationSummary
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

	Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
	Private WithEvents Detail As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptReservationSummary))
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
		Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
		Me.Label1 = New DataDynamics.ActiveReports.Label()
		Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
		Me.Line5 = New DataDynamics.ActiveReports.Line()
		Me.Detail = New DataDynamics.ActiveReports.Detail()
		Me.txtContact = New DataDynamics.ActiveReports.TextBox()
		Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
		Me.Label5 = New DataDynamics.ActiveReports.Label()
		Me.Label6 = New DataDynamics.ActiveReports.Label()
		Me.txtReservationID = New DataDynamics.ActiveReports.TextBox()
		Me.Label7 = New DataDynamics.ActiveReports.Label()
		Me.Label8 = New DataDynamics.ActiveReports.Label()
		Me.txtBookingDates = New DataDynamics.ActiveReports.TextBox()
		Me.Label9 = New DataDynamics.ActiveReports.Label()
		Me.txtPhone = New DataDynamics.ActiveReports.TextBox()
		Me.Label10 = New DataDynamics.ActiveReports.Label()
		Me.txtFax = New DataDynamics.ActiveReports.TextBox()
		Me.lblSalesperson = New DataDynamics.ActiveReports.Label()
		Me.txtSalesperson = New DataDynamics.ActiveReports.TextBox()
		Me.lblEventCoordinator = New DataDynamics.ActiveReports.Label()
		Me.txtEventCoordinator = New DataDynamics.ActiveReports.TextBox()
		Me.Label13 = New DataDynamics.ActiveReports.Label()
		Me.txtEventType = New DataDynamics.ActiveReports.TextBox()
		Me.Label14 = New DataDynamics.ActiveReports.Label()
		Me.txtEventArea = New DataDynamics.ActiveReports.TextBox()
		Me.subUserDefinedFields = New DataDynamics.ActiveReports.SubReport()
		Me.subGroupHeader = New DataDynamics.ActiveReports.SubReport()
		Me.Label = New DataDynamics.ActiveReports.Label()
		Me.txtStatus = New DataDynamics.ActiveReports.TextBox()
		Me.lblEstimatedCount = New DataDynamics.ActiveReports.Label()
		Me.txtEstimatedCount = New DataDynamics.ActiveReports.TextBox()
		Me.lblActualCount = New DataDynamics.ActiveReports.Label()
		Me.txtActualCount = New DataDynamics.ActiveReports.TextBox()
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
		Me.Line3 = New DataDynamics.ActiveReports.Line()
		Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
		Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
		Me.lblPages = New DataDynamics.ActiveReports.Label()
		Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
		Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
		Me.ghReservationID = New DataDynamics.ActiveReports.GroupHeader()
		Me.gfReservationID = New DataDynamics.ActiveReports.GroupFooter()
		Me.Line4 = New DataDynamics.ActiveReports.Line()
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtBookingDates, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtFax, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblSalesperson, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSalesperson, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEventType, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEventArea, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblEstimatedCount, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEstimatedCount, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblActualCount, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtActualCount, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'PageHeader
		'
		Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.txtReportComment, Me.Line5})
		Me.PageHeader.Height = 0.6756945!
		Me.PageHeader.Name = "PageHeader"
		'
		'lblCompanyName
		'
		Me.lblCompanyName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblCompanyName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblCompanyName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblCompanyName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCompanyName.HyperLink = Nothing
		Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
		Me.lblCompanyName.Name = "lblCompanyName"
		Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
		Me.lblCompanyName.Text = "Harborview Facilities Group"
		'
		'Label1
		'
		Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
		Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.HyperLink = Nothing
		Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.SizeF(3.375!, 0.25!)
		Me.Label1.Text = "Reservation Summary"
		'
		'txtReportComment
		'
		Me.txtReportComment.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.txtReportComment.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtReportComment.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtReportComment.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtReportComment.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtReportComment.DistinctField = Nothing
		Me.txtReportComment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtReportComment.Location = CType(resources.GetObject("txtReportComment.Location"), System.Drawing.PointF)
		Me.txtReportComment.Name = "txtReportComment"
		Me.txtReportComment.OutputFormat = Nothing
		Me.txtReportComment.Size = New System.Drawing.SizeF(6.5!, 0.2!)
		Me.txtReportComment.Text = "ReportComment"
		'
		'Line5
		'
		Me.Line5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line5.LineWeight = 1.0!
		Me.Line5.Name = "Line5"
		Me.Line5.X1 = 0.006944444!
		Me.Line5.X2 = 7.506945!
		Me.Line5.Y1 = 0.6319444!
		Me.Line5.Y2 = 0.6319444!
		'
		'Detail
		'
		Me.Detail.CanShrink = True
		Me.Detail.ColumnSpacing = 0.0!
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtContact, Me.txtEventName, Me.Label5, Me.Label6, Me.txtReservationID, Me.Label7, Me.Label8, Me.txtBookingDates, Me.Label9, Me.txtPhone, Me.Label10, Me.txtFax, Me.lblSalesperson, Me.txtSalesperson, Me.lblEventCoordinator, Me.txtEventCoordinator, Me.Label13, Me.txtEventType, Me.Label14, Me.txtEventArea, Me.subUserDefinedFields, Me.subGroupHeader, Me.Label, Me.txtStatus, Me.lblEstimatedCount, Me.txtEstimatedCount, Me.lblActualCount, Me.txtActualCount})
		Me.Detail.Height = 1.697222!
		Me.Detail.KeepTogether = True
		Me.Detail.Name = "Detail"
		'
		'txtContact
		'
		Me.txtContact.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtContact.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtContact.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtContact.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtContact.DataField = "Contact"
		Me.txtContact.DistinctField = Nothing
		Me.txtContact.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtContact.Location = CType(resources.GetObject("txtContact.Location"), System.Drawing.PointF)
		Me.txtContact.Name = "txtContact"
		Me.txtContact.OutputFormat = Nothing
		Me.txtContact.Size = New System.Drawing.SizeF(2.8125!, 0.1875!)
		Me.txtContact.Text = "Contact"
		'
		'txtEventName
		'
		Me.txtEventName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventName.DataField = "EventName"
		Me.txtEventName.DistinctField = Nothing
		Me.txtEventName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEventName.Location = CType(resources.GetObject("txtEventName.Location"), System.Drawing.PointF)
		Me.txtEventName.Name = "txtEventName"
		Me.txtEventName.OutputFormat = Nothing
		Me.txtEventName.Size = New System.Drawing.SizeF(2.8125!, 0.1875!)
		Me.txtEventName.Text = "EventName"
		'
		'Label5
		'
		Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Label5.HyperLink = Nothing
		Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
		Me.Label5.Text = "Event Name:"
		'
		'Label6
		'
		Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Label6.HyperLink = Nothing
		Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
		Me.Label6.Text = "Reservation:"
		'
		'txtReservationID
		'
		Me.txtReservationID.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtReservationID.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtReservationID.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtReservationID.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtReservationID.DataField = "ReservationID"
		Me.txtReservationID.DistinctField = Nothing
		Me.txtReservationID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtReservationID.Location = CType(resources.GetObject("txtReservationID.Location"), System.Drawing.PointF)
		Me.txtReservationID.Name = "txtReservationID"
		Me.txtReservationID.OutputFormat = Nothing
		Me.txtReservationID.Size = New System.Drawing.SizeF(1.5!, 0.1875!)
		Me.txtReservationID.Text = "ReservationID"
		'
		'Label7
		'
		Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Label7.HyperLink = Nothing
		Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
		Me.Label7.Text = "Contact:"
		'
		'Label8
		'
		Me.Label8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Label8.HyperLink = Nothing
		Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
		Me.Label8.Text = "Booking Dates:"
		'
		'txtBookingDates
		'
		Me.txtBookingDates.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtBookingDates.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtBookingDates.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtBookingDates.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtBookingDates.DistinctField = Nothing
		Me.txtBookingDates.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtBookingDates.Location = CType(resources.GetObject("txtBookingDates.Location"), System.Drawing.PointF)
		Me.txtBookingDates.Name = "txtBookingDates"
		Me.txtBookingDates.OutputFormat = Nothing
		Me.txtBookingDates.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
		Me.txtBookingDates.Text = "BookingDates"
		'
		'Label9
		'
		Me.Label9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Label9.HyperLink = Nothing
		Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
		Me.Label9.Text = "Telephone:"
		'
		'txtPhone
		'
		Me.txtPhone.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtPhone.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtPhone.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtPhone.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtPhone.DataField = "Phone"
		Me.txtPhone.DistinctField = Nothing
		Me.txtPhone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPhone.Location = CType(resources.GetObject("txtPhone.Location"), System.Drawing.PointF)
		Me.txtPhone.Name = "txtPhone"
		Me.txtPhone.OutputFormat = Nothing
		Me.txtPhone.Size = New System.Drawing.SizeF(2.8125!, 0.1875!)
		Me.txtPhone.Text = "Phone"
		'
		'Label10
		'
		Me.Label10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Label10.HyperLink = Nothing
		Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
		Me.Label10.Text = "Fax:"
		'
		'txtFax
		'
		Me.txtFax.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtFax.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtFax.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtFax.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtFax.DataField = "Fax"
		Me.txtFax.DistinctField = Nothing
		Me.txtFax.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFax.Location = CType(resources.GetObject("txtFax.Location"), System.Drawing.PointF)
		Me.txtFax.Name = "txtFax"
		Me.txtFax.OutputFormat = Nothing
		Me.txtFax.Size = New System.Drawing.SizeF(2.8125!, 0.1875!)
		Me.txtFax.Text = "Fax"
		'
		'lblSalesperson
		'
		Me.lblSalesperson.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblSalesperson.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblSalesperson.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblSalesperson.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblSalesperson.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblSalesperson.HyperLink = Nothing
		Me.lblSalesperson.Location = CType(resources.GetObject("lblSalesperson.Location"), System.Drawing.PointF)
		Me.lblSalesperson.Name = "lblSalesperson"
		Me.lblSalesperson.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
		Me.lblSalesperson.Text = "Salesperson:"
		'
		'txtSalesperson
		'
		Me.txtSalesperson.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtSalesperson.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtSalesperson.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtSalesperson.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtSalesperson.DataField = "Salesperson"
		Me.txtSalesperson.DistinctField = Nothing
		Me.txtSalesperson.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSalesperson.Location = CType(resources.GetObject("txtSalesperson.Location"), System.Drawing.PointF)
		Me.txtSalesperson.Name = "txtSalesperson"
		Me.txtSalesperson.OutputFormat = Nothing
		Me.txtSalesperson.Size = New System.Drawing.SizeF(2.8125!, 0.1875!)
		Me.txtSalesperson.Text = "Salesperson"
		'
		'lblEventCoordinator
		'
		Me.lblEventCoordinator.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblEventCoordinator.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblEventCoordinator.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblEventCoordinator.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblEventCoordinator.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblEventCoordinator.HyperLink = Nothing
		Me.lblEventCoordinator.Location = CType(resources.GetObject("lblEventCoordinator.Location"), System.Drawing.PointF)
		Me.lblEventCoordinator.Name = "lblEventCoordinator"
		Me.lblEventCoordinator.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
		Me.lblEventCoordinator.Text = "Event Coordinator:"
		'
		'txtEventCoordinator
		'
		Me.txtEventCoordinator.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventCoordinator.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventCoordinator.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventCoordinator.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventCoordinator.DataField = "EventCoordinator"
		Me.txtEventCoordinator.DistinctField = Nothing
		Me.txtEventCoordinator.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEventCoordinator.Location = CType(resources.GetObject("txtEventCoordinator.Location"), System.Drawing.PointF)
		Me.txtEventCoordinator.Name = "txtEventCoordinator"
		Me.txtEventCoordinator.OutputFormat = Nothing
		Me.txtEventCoordinator.Size = New System.Drawing.SizeF(2.8125!, 0.1875!)
		Me.txtEventCoordinator.Text = "EventCoordinator"
		'
		'Label13
		'
		Me.Label13.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label13.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label13.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label13.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Label13.HyperLink = Nothing
		Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
		Me.Label13.Text = "Event Type:"
		'
		'txtEventType
		'
		Me.txtEventType.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventType.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventType.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventType.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventType.DataField = "EventType"
		Me.txtEventType.DistinctField = Nothing
		Me.txtEventType.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEventType.Location = CType(resources.GetObject("txtEventType.Location"), System.Drawing.PointF)
		Me.txtEventType.Name = "txtEventType"
		Me.txtEventType.OutputFormat = Nothing
		Me.txtEventType.Size = New System.Drawing.SizeF(2.8125!, 0.1875!)
		Me.txtEventType.Text = "EventType"
		'
		'Label14
		'
		Me.Label14.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label14.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label14.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label14.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Label14.HyperLink = Nothing
		Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
		Me.Label14.Text = "Event Area:"
		'
		'txtEventArea
		'
		Me.txtEventArea.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventArea.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventArea.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventArea.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEventArea.DataField = "EventArea"
		Me.txtEventArea.DistinctField = Nothing
		Me.txtEventArea.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEventArea.Location = CType(resources.GetObject("txtEventArea.Location"), System.Drawing.PointF)
		Me.txtEventArea.Name = "txtEventArea"
		Me.txtEventArea.OutputFormat = Nothing
		Me.txtEventArea.Size = New System.Drawing.SizeF(6.3125!, 0.1875!)
		Me.txtEventArea.Text = "EventArea"
		'
		'subUserDefinedFields
		'
		Me.subUserDefinedFields.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.subUserDefinedFields.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.subUserDefinedFields.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.subUserDefinedFields.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.subUserDefinedFields.CloseBorder = False
		Me.subUserDefinedFields.Location = CType(resources.GetObject("subUserDefinedFields.Location"), System.Drawing.PointF)
		Me.subUserDefinedFields.Name = "subUserDefinedFields"
		Me.subUserDefinedFields.Report = Nothing
		Me.subUserDefinedFields.Size = New System.Drawing.SizeF(3.4375!, 0.1875!)
		'
		'subGroupHeader
		'
		Me.subGroupHeader.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.subGroupHeader.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.subGroupHeader.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.subGroupHeader.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.subGroupHeader.CloseBorder = False
		Me.subGroupHeader.Location = CType(resources.GetObject("subGroupHeader.Location"), System.Drawing.PointF)
		Me.subGroupHeader.Name = "subGroupHeader"
		Me.subGroupHeader.Report = Nothing
		Me.subGroupHeader.Size = New System.Drawing.SizeF(2.8125!, 0.1875!)
		'
		'Label
		'
		Me.Label.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Label.HyperLink = Nothing
		Me.Label.Location = CType(resources.GetObject("Label.Location"), System.Drawing.PointF)
		Me.Label.Name = "Label"
		Me.Label.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
		Me.Label.Text = "Status:"
		'
		'txtStatus
		'
		Me.txtStatus.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtStatus.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtStatus.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtStatus.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtStatus.DataField = "Status"
		Me.txtStatus.DistinctField = Nothing
		Me.txtStatus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStatus.Location = CType(resources.GetObject("txtStatus.Location"), System.Drawing.PointF)
		Me.txtStatus.Name = "txtStatus"
		Me.txtStatus.OutputFormat = Nothing
		Me.txtStatus.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
		Me.txtStatus.Text = "Status"
		'
		'lblEstimatedCount
		'
		Me.lblEstimatedCount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblEstimatedCount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblEstimatedCount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblEstimatedCount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblEstimatedCount.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblEstimatedCount.HyperLink = Nothing
		Me.lblEstimatedCount.Location = CType(resources.GetObject("lblEstimatedCount.Location"), System.Drawing.PointF)
		Me.lblEstimatedCount.Name = "lblEstimatedCount"
		Me.lblEstimatedCount.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
		Me.lblEstimatedCount.Text = "Estimated Attendance:"
		'
		'txtEstimatedCount
		'
		Me.txtEstimatedCount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEstimatedCount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEstimatedCount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEstimatedCount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtEstimatedCount.DataField = "EstimatedCount"
		Me.txtEstimatedCount.DistinctField = Nothing
		Me.txtEstimatedCount.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEstimatedCount.Location = CType(resources.GetObject("txtEstimatedCount.Location"), System.Drawing.PointF)
		Me.txtEstimatedCount.Name = "txtEstimatedCount"
		Me.txtEstimatedCount.OutputFormat = Nothing
		Me.txtEstimatedCount.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
		Me.txtEstimatedCount.Text = "EstimatedCount"
		'
		'lblActualCount
		'
		Me.lblActualCount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblActualCount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblActualCount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblActualCount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblActualCount.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.lblActualCount.HyperLink = Nothing
		Me.lblActualCount.Location = CType(resources.GetObject("lblActualCount.Location"), System.Drawing.PointF)
		Me.lblActualCount.Name = "lblActualCount"
		Me.lblActualCount.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
		Me.lblActualCount.Text = "Actual Attendance:"
		'
		'txtActualCount
		'
		Me.txtActualCount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtActualCount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtActualCount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtActualCount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtActualCount.DataField = "ActualCount"
		Me.txtActualCount.DistinctField = Nothing
		Me.txtActualCount.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtActualCount.Location = CType(resources.GetObject("txtActualCount.Location"), System.Drawing.PointF)
		Me.txtActualCount.Name = "txtActualCount"
		Me.txtActualCount.OutputFormat = Nothing
		Me.txtActualCount.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
		Me.txtActualCount.Text = "ActualCount"
		'
		'PageFooter
		'
		Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
		Me.PageFooter.Height = 0.4159722!
		Me.PageFooter.Name = "PageFooter"
		'
		'Line3
		'
		Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line3.LineWeight = 1.0!
		Me.Line3.Name = "Line3"
		Me.Line3.X1 = 0.006944444!
		Me.Line3.X2 = 7.506945!
		Me.Line3.Y1 = 0.06944445!
		Me.Line3.Y2 = 0.06944445!
		'
		'lblTELLERA
		'
		Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.lblTELLERA.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblTELLERA.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblTELLERA.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblTELLERA.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTELLERA.HyperLink = Nothing
		Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
		Me.lblTELLERA.Name = "lblTELLERA"
		Me.lblTELLERA.Size = New System.Drawing.SizeF(2.625!, 0.1875!)
		Me.lblTELLERA.Text = "TELLERA Enterprise"
		'
		'lblReportFooterDate
		'
		Me.lblReportFooterDate.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblReportFooterDate.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblReportFooterDate.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblReportFooterDate.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblReportFooterDate.HyperLink = Nothing
		Me.lblReportFooterDate.Location = CType(resources.GetObject("lblReportFooterDate.Location"), System.Drawing.PointF)
		Me.lblReportFooterDate.Name = "lblReportFooterDate"
		Me.lblReportFooterDate.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
		Me.lblReportFooterDate.Text = ""
		'
		'lblPages
		'
		Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
		Me.lblPages.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblPages.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblPages.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblPages.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.lblPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPages.HyperLink = Nothing
		Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"), System.Drawing.PointF)
		Me.lblPages.Name = "lblPages"
		Me.lblPages.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
		Me.lblPages.Text = "Page"
		'
		'txtPageNumber
		'
		Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
		Me.txtPageNumber.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtPageNumber.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtPageNumber.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtPageNumber.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtPageNumber.DistinctField = Nothing
		Me.txtPageNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
		Me.txtNumberOfPages.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtNumberOfPages.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtNumberOfPages.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtNumberOfPages.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.txtNumberOfPages.DistinctField = Nothing
		Me.txtNumberOfPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNumberOfPages.Location = CType(resources.GetObject("txtNumberOfPages.Location"), System.Drawing.PointF)
		Me.txtNumberOfPages.Name = "txtNumberOfPages"
		Me.txtNumberOfPages.OutputFormat = Nothing
		Me.txtNumberOfPages.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
		Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
		Me.txtNumberOfPages.Text = "##"
		Me.txtNumberOfPages.Visible = False
		'
		'ghReservationID
		'
		Me.ghReservationID.DataField = "ReservationID"
		Me.ghReservationID.Height = 0.0!
		Me.ghReservationID.Name = "ghReservationID"
		'
		'gfReservationID
		'
		Me.gfReservationID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line4})
		Me.gfReservationID.Height = 0.125!
		Me.gfReservationID.Name = "gfReservationID"
		'
		'Line4
		'
		Me.Line4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Line4.LineWeight = 1.0!
		Me.Line4.Name = "Line4"
		Me.Line4.X1 = 0.006944444!
		Me.Line4.X2 = 7.506945!
		Me.Line4.Y1 = 0.06944445!
		Me.Line4.Y2 = 0.06944445!
		'
		'rptReservationSummary
		'
		Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
		Me.PageSettings.PaperHeight = 11.0!
		Me.PageSettings.PaperWidth = 8.5!
		Me.PrintWidth = 7.5!
		Me.Sections.Add(Me.PageHeader)
		Me.Sections.Add(Me.ghReservationID)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.gfReservationID)
		Me.Sections.Add(Me.PageFooter)
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtBookingDates, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtFax, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblSalesperson, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtSalesperson, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEventType, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEventArea, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblEstimatedCount, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEstimatedCount, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblActualCount, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtActualCount, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
	End Sub

	Friend WithEvents ghReservationID As DataDynamics.ActiveReports.GroupHeader
	Friend WithEvents gfReservationID As DataDynamics.ActiveReports.GroupFooter
	Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
	Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
	Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtBookingDates As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtFax As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblSalesperson As DataDynamics.ActiveReports.Label
	Friend WithEvents txtSalesperson As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblEventCoordinator As DataDynamics.ActiveReports.Label
	Friend WithEvents txtEventCoordinator As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtEventType As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtEventArea As DataDynamics.ActiveReports.TextBox
	Friend WithEvents subUserDefinedFields As DataDynamics.ActiveReports.SubReport
	Friend WithEvents subGroupHeader As DataDynamics.ActiveReports.SubReport
	Friend WithEvents Label As DataDynamics.ActiveReports.Label
	Friend WithEvents txtStatus As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblEstimatedCount As DataDynamics.ActiveReports.Label
	Friend WithEvents txtEstimatedCount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblActualCount As DataDynamics.ActiveReports.Label
	Friend WithEvents txtActualCount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
	Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
	Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
	Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
	Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
End Class
