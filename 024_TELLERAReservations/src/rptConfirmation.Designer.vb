<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptConfirmation
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptConfirmation))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.txtPageHeaderDepartment = New DataDynamics.ActiveReports.TextBox
        Me.txtPageHeaderReservationID = New DataDynamics.ActiveReports.TextBox
        Me.txtPageHeaderStatus = New DataDynamics.ActiveReports.TextBox
        Me.txtPageHeaderInvoiceTitle = New DataDynamics.ActiveReports.TextBox
        Me.txtPageHeaderInvoiceNo = New DataDynamics.ActiveReports.TextBox
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.SubReport = New DataDynamics.ActiveReports.SubReport
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ghReservationID = New DataDynamics.ActiveReports.GroupHeader
        Me.lblInvoiceTitle = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox
        Me.txtReportTitle = New DataDynamics.ActiveReports.TextBox
        Me.subDepartment = New DataDynamics.ActiveReports.SubReport
        Me.SubReportHeading = New DataDynamics.ActiveReports.SubReport
        Me.SubReportGroupHeading = New DataDynamics.ActiveReports.SubReport
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox
        Me.gfReservationID = New DataDynamics.ActiveReports.GroupFooter
        Me.subTransactions = New DataDynamics.ActiveReports.SubReport
        CType(Me.txtPageHeaderDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageHeaderReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageHeaderStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageHeaderInvoiceTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageHeaderInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInvoiceTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.CanShrink = True
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtPageHeaderDepartment, Me.txtPageHeaderReservationID, Me.txtPageHeaderStatus, Me.txtPageHeaderInvoiceTitle, Me.txtPageHeaderInvoiceNo})
        Me.PageHeader.Height = 0.2597222!
        Me.PageHeader.Name = "PageHeader"
        '
        'txtPageHeaderDepartment
        '
        Me.txtPageHeaderDepartment.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderDepartment.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderDepartment.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderDepartment.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderDepartment.DistinctField = Nothing
        Me.txtPageHeaderDepartment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageHeaderDepartment.Location = CType(resources.GetObject("txtPageHeaderDepartment.Location"), System.Drawing.PointF)
        Me.txtPageHeaderDepartment.Name = "txtPageHeaderDepartment"
        Me.txtPageHeaderDepartment.OutputFormat = Nothing
        Me.txtPageHeaderDepartment.Size = New System.Drawing.SizeF(3.5!, 0.2!)
        Me.txtPageHeaderDepartment.Text = "Department"
        '
        'txtPageHeaderReservationID
        '
        Me.txtPageHeaderReservationID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtPageHeaderReservationID.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderReservationID.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderReservationID.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderReservationID.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderReservationID.DistinctField = Nothing
        Me.txtPageHeaderReservationID.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtPageHeaderReservationID.Location = CType(resources.GetObject("txtPageHeaderReservationID.Location"), System.Drawing.PointF)
        Me.txtPageHeaderReservationID.Name = "txtPageHeaderReservationID"
        Me.txtPageHeaderReservationID.OutputFormat = Nothing
        Me.txtPageHeaderReservationID.Size = New System.Drawing.SizeF(0.771!, 0.1875!)
        Me.txtPageHeaderReservationID.Text = "ReservationID"
        '
        'txtPageHeaderStatus
        '
        Me.txtPageHeaderStatus.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtPageHeaderStatus.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderStatus.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderStatus.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderStatus.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderStatus.DistinctField = Nothing
        Me.txtPageHeaderStatus.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtPageHeaderStatus.Location = CType(resources.GetObject("txtPageHeaderStatus.Location"), System.Drawing.PointF)
        Me.txtPageHeaderStatus.Name = "txtPageHeaderStatus"
        Me.txtPageHeaderStatus.OutputFormat = Nothing
        Me.txtPageHeaderStatus.Size = New System.Drawing.SizeF(1.5!, 0.1875!)
        Me.txtPageHeaderStatus.Text = "StatusDescription"
        '
        'txtPageHeaderInvoiceTitle
        '
        Me.txtPageHeaderInvoiceTitle.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderInvoiceTitle.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderInvoiceTitle.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderInvoiceTitle.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderInvoiceTitle.DistinctField = Nothing
        Me.txtPageHeaderInvoiceTitle.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageHeaderInvoiceTitle.Location = CType(resources.GetObject("txtPageHeaderInvoiceTitle.Location"), System.Drawing.PointF)
        Me.txtPageHeaderInvoiceTitle.Name = "txtPageHeaderInvoiceTitle"
        Me.txtPageHeaderInvoiceTitle.OutputFormat = Nothing
        Me.txtPageHeaderInvoiceTitle.Size = New System.Drawing.SizeF(2.1875!, 0.2!)
        Me.txtPageHeaderInvoiceTitle.Text = "Reservation:"
        '
        'txtPageHeaderInvoiceNo
        '
        Me.txtPageHeaderInvoiceNo.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtPageHeaderInvoiceNo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderInvoiceNo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderInvoiceNo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderInvoiceNo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageHeaderInvoiceNo.DistinctField = Nothing
        Me.txtPageHeaderInvoiceNo.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtPageHeaderInvoiceNo.Location = CType(resources.GetObject("txtPageHeaderInvoiceNo.Location"), System.Drawing.PointF)
        Me.txtPageHeaderInvoiceNo.Name = "txtPageHeaderInvoiceNo"
        Me.txtPageHeaderInvoiceNo.OutputFormat = Nothing
        Me.txtPageHeaderInvoiceNo.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.txtPageHeaderInvoiceNo.Text = "InvoiceNo"
        Me.txtPageHeaderInvoiceNo.Visible = False
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SubReport})
        Me.Detail.Height = 0.3222222!
        Me.Detail.Name = "Detail"
        '
        'SubReport
        '
        Me.SubReport.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport.CloseBorder = False
        Me.SubReport.Location = CType(resources.GetObject("SubReport.Location"), System.Drawing.PointF)
        Me.SubReport.Name = "SubReport"
        Me.SubReport.Report = Nothing
        Me.SubReport.Size = New System.Drawing.SizeF(7.5!, 0.3125!)
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3847222!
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
        Me.Line3.Y1 = 0.05902778!
        Me.Line3.Y2 = 0.05902778!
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
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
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
        Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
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
        Me.txtPageNumber.SummaryGroup = "ghReservationID"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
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
        Me.txtNumberOfPages.SummaryGroup = "ghReservationID"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Visible = False
        '
        'ghReservationID
        '
        Me.ghReservationID.CanShrink = True
        Me.ghReservationID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblInvoiceTitle, Me.lblGroup, Me.txtReservationID, Me.txtReportTitle, Me.subDepartment, Me.SubReportHeading, Me.SubReportGroupHeading, Me.txtInvoiceNo})
        Me.ghReservationID.DataField = "ReservationID"
        Me.ghReservationID.Height = 3.53125!
        Me.ghReservationID.Name = "ghReservationID"
        '
        'lblInvoiceTitle
        '
        Me.lblInvoiceTitle.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.ThickSolid
        Me.lblInvoiceTitle.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblInvoiceTitle.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblInvoiceTitle.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblInvoiceTitle.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblInvoiceTitle.HyperLink = Nothing
        Me.lblInvoiceTitle.Location = CType(resources.GetObject("lblInvoiceTitle.Location"), System.Drawing.PointF)
        Me.lblInvoiceTitle.Name = "lblInvoiceTitle"
        Me.lblInvoiceTitle.Size = New System.Drawing.SizeF(3.75!, 0.1875!)
        Me.lblInvoiceTitle.Text = "Reservation:"
        '
        'lblGroup
        '
        Me.lblGroup.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.ThickSolid
        Me.lblGroup.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroup.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroup.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"), System.Drawing.PointF)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.SizeF(3.4375!, 0.1875!)
        Me.lblGroup.Text = "Group"
        '
        'txtReservationID
        '
        Me.txtReservationID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtReservationID.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReservationID.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReservationID.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReservationID.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.DistinctField = Nothing
        Me.txtReservationID.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtReservationID.Location = CType(resources.GetObject("txtReservationID.Location"), System.Drawing.PointF)
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.OutputFormat = Nothing
        Me.txtReservationID.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtReservationID.Text = "ReservationID"
        '
        'txtReportTitle
        '
        Me.txtReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtReportTitle.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportTitle.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportTitle.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportTitle.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportTitle.CanShrink = True
        Me.txtReportTitle.DistinctField = Nothing
        Me.txtReportTitle.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.txtReportTitle.Location = CType(resources.GetObject("txtReportTitle.Location"), System.Drawing.PointF)
        Me.txtReportTitle.Name = "txtReportTitle"
        Me.txtReportTitle.OutputFormat = Nothing
        Me.txtReportTitle.Size = New System.Drawing.SizeF(7.5!, 0.25!)
        Me.txtReportTitle.Text = "Confirmation"
        '
        'subDepartment
        '
        Me.subDepartment.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.subDepartment.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.subDepartment.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.subDepartment.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.subDepartment.CloseBorder = False
        Me.subDepartment.Location = CType(resources.GetObject("subDepartment.Location"), System.Drawing.PointF)
        Me.subDepartment.Name = "subDepartment"
        Me.subDepartment.Report = Nothing
        Me.subDepartment.Size = New System.Drawing.SizeF(7.5!, 1.177!)
        '
        'SubReportHeading
        '
        Me.SubReportHeading.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReportHeading.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReportHeading.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReportHeading.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReportHeading.CloseBorder = False
        Me.SubReportHeading.Location = CType(resources.GetObject("SubReportHeading.Location"), System.Drawing.PointF)
        Me.SubReportHeading.Name = "SubReportHeading"
        Me.SubReportHeading.Report = Nothing
        Me.SubReportHeading.Size = New System.Drawing.SizeF(3.75!, 1.125!)
        '
        'SubReportGroupHeading
        '
        Me.SubReportGroupHeading.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReportGroupHeading.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReportGroupHeading.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReportGroupHeading.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReportGroupHeading.CloseBorder = False
        Me.SubReportGroupHeading.Location = CType(resources.GetObject("SubReportGroupHeading.Location"), System.Drawing.PointF)
        Me.SubReportGroupHeading.Name = "SubReportGroupHeading"
        Me.SubReportGroupHeading.Report = Nothing
        Me.SubReportGroupHeading.Size = New System.Drawing.SizeF(3.4375!, 1.125!)
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtInvoiceNo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtInvoiceNo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtInvoiceNo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtInvoiceNo.DataField = "InvoiceNo"
        Me.txtInvoiceNo.DistinctField = Nothing
        Me.txtInvoiceNo.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtInvoiceNo.Location = CType(resources.GetObject("txtInvoiceNo.Location"), System.Drawing.PointF)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.OutputFormat = Nothing
        Me.txtInvoiceNo.Size = New System.Drawing.SizeF(2.5625!, 0.1875!)
        Me.txtInvoiceNo.Text = "InvoiceNo"
        Me.txtInvoiceNo.Visible = False
        '
        'gfReservationID
        '
        Me.gfReservationID.CanShrink = True
        Me.gfReservationID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.subTransactions})
        Me.gfReservationID.Height = 0.7291667!
        Me.gfReservationID.Name = "gfReservationID"
        Me.gfReservationID.NewPage = DataDynamics.ActiveReports.NewPage.After
        '
        'subTransactions
        '
        Me.subTransactions.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.subTransactions.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.subTransactions.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.subTransactions.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.subTransactions.CloseBorder = False
        Me.subTransactions.Location = CType(resources.GetObject("subTransactions.Location"), System.Drawing.PointF)
        Me.subTransactions.Name = "subTransactions"
        Me.subTransactions.Report = Nothing
        Me.subTransactions.ReportName = "SubReport1"
        Me.subTransactions.Size = New System.Drawing.SizeF(7.5!, 0.3125!)
        Me.subTransactions.Visible = False
        '
        'rptConfirmation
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
        Me.Watermark = CType(resources.GetObject("$this.Watermark"), System.Drawing.Image)
        Me.WatermarkPrintOnPages = ""
        Me.WatermarkSizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        CType(Me.txtPageHeaderDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageHeaderReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageHeaderStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageHeaderInvoiceTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageHeaderInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInvoiceTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghReservationID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfReservationID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtPageHeaderDepartment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPageHeaderReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPageHeaderStatus As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPageHeaderInvoiceTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPageHeaderInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents SubReport As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblInvoiceTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReportTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subDepartment As DataDynamics.ActiveReports.SubReport
    Friend WithEvents SubReportHeading As DataDynamics.ActiveReports.SubReport
    Friend WithEvents SubReportGroupHeading As DataDynamics.ActiveReports.SubReport
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subTransactions As DataDynamics.ActiveReports.SubReport
End Class
