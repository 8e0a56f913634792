Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class rptStatementSummary
  Inherits DataDynamics.ActiveReports.ActiveReport

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso MyBase.Components IsNot Nothing Then
      MyBase.Components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'NOTE: The following procedure is required by the ActiveReports Designer
  'It can be modified using the ActiveReports Designer.
  'Do not modify it using the code editor.
  Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
  Private WithEvents Detail As DataDynamics.ActiveReports.Detail
  Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptStatementSummary))
    Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
    Me.txtPageHeaderDepartment = New DataDynamics.ActiveReports.TextBox()
    Me.Line4 = New DataDynamics.ActiveReports.Line()
    Me.Detail = New DataDynamics.ActiveReports.Detail()
    Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox()
    Me.txtInvoiceDate = New DataDynamics.ActiveReports.TextBox()
    Me.txtReservationID = New DataDynamics.ActiveReports.TextBox()
    Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
    Me.txtFirstBooking = New DataDynamics.ActiveReports.TextBox()
    Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
    Me.txtBalance = New DataDynamics.ActiveReports.TextBox()
    Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
    Me.Line3 = New DataDynamics.ActiveReports.Line()
    Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
    Me.lblPages = New DataDynamics.ActiveReports.Label()
    Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
    Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
    Me.ghGroupID = New DataDynamics.ActiveReports.GroupHeader()
    Me.lblDate = New DataDynamics.ActiveReports.Label()
    Me.lblGroup = New DataDynamics.ActiveReports.Label()
    Me.txtDate = New DataDynamics.ActiveReports.TextBox()
    Me.txtReportTitle = New DataDynamics.ActiveReports.TextBox()
    Me.subDepartment = New DataDynamics.ActiveReports.SubReport()
    Me.SubReportGroupHeading = New DataDynamics.ActiveReports.SubReport()
    Me.txtHeaderMessage = New DataDynamics.ActiveReports.TextBox()
    Me.Line1 = New DataDynamics.ActiveReports.Line()
    Me.lblInvoiceNo = New DataDynamics.ActiveReports.Label()
    Me.Label2 = New DataDynamics.ActiveReports.Label()
    Me.Label7 = New DataDynamics.ActiveReports.Label()
    Me.Label8 = New DataDynamics.ActiveReports.Label()
    Me.Label9 = New DataDynamics.ActiveReports.Label()
    Me.Label10 = New DataDynamics.ActiveReports.Label()
    Me.Label11 = New DataDynamics.ActiveReports.Label()
    Me.gfGroupID = New DataDynamics.ActiveReports.GroupFooter()
    Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox()
    Me.TextBox5 = New DataDynamics.ActiveReports.TextBox()
    Me.Line10 = New DataDynamics.ActiveReports.Line()
    Me.txtTotalBalance = New DataDynamics.ActiveReports.TextBox()
    Me.Line11 = New DataDynamics.ActiveReports.Line()
    Me.lblBillingReference = New DataDynamics.ActiveReports.Label()
    Me.lblPONumber = New DataDynamics.ActiveReports.Label()
    Me.txtBillingReference = New DataDynamics.ActiveReports.TextBox()
    Me.txtPONumber = New DataDynamics.ActiveReports.TextBox()
    CType(Me.txtPageHeaderDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtInvoiceDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtFirstBooking, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtBalance, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtHeaderMessage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTotalAmount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTotalBalance, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'PageHeader
    '
    Me.PageHeader.CanShrink = True
    Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtPageHeaderDepartment, Me.Line4})
    Me.PageHeader.Height = 0.21875!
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
    Me.txtPageHeaderDepartment.Size = New System.Drawing.SizeF(3.4375!, 0.2!)
    Me.txtPageHeaderDepartment.Text = "Department"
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
    Me.Line4.Y1 = 0.1944444!
    Me.Line4.Y2 = 0.1944444!
    '
    'Detail
    '
    Me.Detail.CanShrink = True
    Me.Detail.ColumnSpacing = 0.0!
    Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtInvoiceNo, Me.txtInvoiceDate, Me.txtReservationID, Me.txtEventName, Me.txtFirstBooking, Me.txtAmount, Me.txtBalance, Me.lblBillingReference, Me.lblPONumber, Me.txtBillingReference, Me.txtPONumber})
    Me.Detail.Height = 0.6041667!
    Me.Detail.Name = "Detail"
    '
    'txtInvoiceNo
    '
    Me.txtInvoiceNo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtInvoiceNo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtInvoiceNo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtInvoiceNo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtInvoiceNo.CanShrink = True
    Me.txtInvoiceNo.DataField = "InvoiceNo"
    Me.txtInvoiceNo.DistinctField = Nothing
    Me.txtInvoiceNo.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtInvoiceNo.Location = CType(resources.GetObject("txtInvoiceNo.Location"), System.Drawing.PointF)
    Me.txtInvoiceNo.Name = "txtInvoiceNo"
    Me.txtInvoiceNo.OutputFormat = Nothing
    Me.txtInvoiceNo.Size = New System.Drawing.SizeF(0.75!, 0.166!)
    Me.txtInvoiceNo.Text = "InvoiceNo"
    '
    'txtInvoiceDate
    '
    Me.txtInvoiceDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtInvoiceDate.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtInvoiceDate.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtInvoiceDate.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtInvoiceDate.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtInvoiceDate.DataField = "InvoiceDate"
    Me.txtInvoiceDate.DistinctField = Nothing
    Me.txtInvoiceDate.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtInvoiceDate.Location = CType(resources.GetObject("txtInvoiceDate.Location"), System.Drawing.PointF)
    Me.txtInvoiceDate.Name = "txtInvoiceDate"
    Me.txtInvoiceDate.OutputFormat = Nothing
    Me.txtInvoiceDate.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtInvoiceDate.Text = "InvoiceDate"
    '
    'txtReservationID
    '
    Me.txtReservationID.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtReservationID.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtReservationID.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtReservationID.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtReservationID.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtReservationID.DataField = "ReservationID"
    Me.txtReservationID.DistinctField = Nothing
    Me.txtReservationID.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtReservationID.Location = CType(resources.GetObject("txtReservationID.Location"), System.Drawing.PointF)
    Me.txtReservationID.Name = "txtReservationID"
    Me.txtReservationID.OutputFormat = Nothing
    Me.txtReservationID.Size = New System.Drawing.SizeF(0.7625!, 0.166!)
    Me.txtReservationID.Text = "ReservationID"
    '
    'txtEventName
    '
    Me.txtEventName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtEventName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtEventName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtEventName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtEventName.CanShrink = True
    Me.txtEventName.DataField = "EventName"
    Me.txtEventName.DistinctField = Nothing
    Me.txtEventName.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtEventName.Location = CType(resources.GetObject("txtEventName.Location"), System.Drawing.PointF)
    Me.txtEventName.Name = "txtEventName"
    Me.txtEventName.OutputFormat = Nothing
    Me.txtEventName.Size = New System.Drawing.SizeF(2.125!, 0.166!)
    Me.txtEventName.Text = "EventName"
    '
    'txtFirstBooking
    '
    Me.txtFirstBooking.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtFirstBooking.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtFirstBooking.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtFirstBooking.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtFirstBooking.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtFirstBooking.DataField = "FirstBooking"
    Me.txtFirstBooking.DistinctField = Nothing
    Me.txtFirstBooking.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtFirstBooking.Location = CType(resources.GetObject("txtFirstBooking.Location"), System.Drawing.PointF)
    Me.txtFirstBooking.Name = "txtFirstBooking"
    Me.txtFirstBooking.OutputFormat = Nothing
    Me.txtFirstBooking.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtFirstBooking.Text = "FirstBooking"
    '
    'txtAmount
    '
    Me.txtAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtAmount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtAmount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtAmount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtAmount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtAmount.DataField = "Amount"
    Me.txtAmount.DistinctField = Nothing
    Me.txtAmount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtAmount.Location = CType(resources.GetObject("txtAmount.Location"), System.Drawing.PointF)
    Me.txtAmount.Name = "txtAmount"
    Me.txtAmount.OutputFormat = Nothing
    Me.txtAmount.Size = New System.Drawing.SizeF(0.88125!, 0.166!)
    Me.txtAmount.Text = "Amount"
    '
    'txtBalance
    '
    Me.txtBalance.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtBalance.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtBalance.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtBalance.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtBalance.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtBalance.DataField = "Balance"
    Me.txtBalance.DistinctField = Nothing
    Me.txtBalance.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtBalance.Location = CType(resources.GetObject("txtBalance.Location"), System.Drawing.PointF)
    Me.txtBalance.Name = "txtBalance"
    Me.txtBalance.OutputFormat = Nothing
    Me.txtBalance.Size = New System.Drawing.SizeF(0.88125!, 0.166!)
    Me.txtBalance.Text = "Balance"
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
    Me.txtPageNumber.SummaryGroup = "ghGroupID"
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
    Me.txtNumberOfPages.SummaryGroup = "ghGroupID"
    Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
    Me.txtNumberOfPages.Text = "##"
    Me.txtNumberOfPages.Visible = False
    '
    'ghGroupID
    '
    Me.ghGroupID.CanShrink = True
    Me.ghGroupID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblDate, Me.lblGroup, Me.txtDate, Me.txtReportTitle, Me.subDepartment, Me.SubReportGroupHeading, Me.txtHeaderMessage, Me.Line1, Me.lblInvoiceNo, Me.Label2, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11})
    Me.ghGroupID.DataField = "GroupID"
    Me.ghGroupID.Height = 3.96875!
    Me.ghGroupID.Name = "ghGroupID"
    '
    'lblDate
    '
    Me.lblDate.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.ThickSolid
    Me.lblDate.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblDate.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblDate.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
    Me.lblDate.HyperLink = Nothing
    Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
    Me.lblDate.Name = "lblDate"
    Me.lblDate.Size = New System.Drawing.SizeF(3.75!, 0.1875!)
    Me.lblDate.Text = "Date:"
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
    'txtDate
    '
    Me.txtDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtDate.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtDate.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtDate.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtDate.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtDate.DataField = "Date"
    Me.txtDate.DistinctField = Nothing
    Me.txtDate.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.txtDate.Location = CType(resources.GetObject("txtDate.Location"), System.Drawing.PointF)
    Me.txtDate.Name = "txtDate"
    Me.txtDate.OutputFormat = Nothing
    Me.txtDate.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
    Me.txtDate.Text = "Date"
    '
    'txtReportTitle
    '
    Me.txtReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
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
    Me.txtReportTitle.Text = "Statement"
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
    'txtHeaderMessage
    '
    Me.txtHeaderMessage.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtHeaderMessage.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtHeaderMessage.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtHeaderMessage.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtHeaderMessage.CanShrink = True
    Me.txtHeaderMessage.DataField = "HeaderMessage"
    Me.txtHeaderMessage.DistinctField = Nothing
    Me.txtHeaderMessage.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.txtHeaderMessage.Location = CType(resources.GetObject("txtHeaderMessage.Location"), System.Drawing.PointF)
    Me.txtHeaderMessage.Name = "txtHeaderMessage"
    Me.txtHeaderMessage.OutputFormat = Nothing
    Me.txtHeaderMessage.Size = New System.Drawing.SizeF(7.375!, 0.166!)
    Me.txtHeaderMessage.Text = "HeaderMessage"
    '
    'Line1
    '
    Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Line1.LineWeight = 1.0!
    Me.Line1.Name = "Line1"
    Me.Line1.X1 = 0.006944444!
    Me.Line1.X2 = 7.506945!
    Me.Line1.Y1 = 3.944444!
    Me.Line1.Y2 = 3.944444!
    '
    'lblInvoiceNo
    '
    Me.lblInvoiceNo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblInvoiceNo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblInvoiceNo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblInvoiceNo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblInvoiceNo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.lblInvoiceNo.HyperLink = Nothing
    Me.lblInvoiceNo.Location = CType(resources.GetObject("lblInvoiceNo.Location"), System.Drawing.PointF)
    Me.lblInvoiceNo.Name = "lblInvoiceNo"
    Me.lblInvoiceNo.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.lblInvoiceNo.Text = "Invoice No."
    '
    'Label2
    '
    Me.Label2.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label2.HyperLink = Nothing
    Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
    Me.Label2.Text = "Invoice Date"
    '
    'Label7
    '
    Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label7.HyperLink = Nothing
    Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.SizeF(0.7625!, 0.1875!)
    Me.Label7.Text = "Reservation"
    '
    'Label8
    '
    Me.Label8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label8.HyperLink = Nothing
    Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.SizeF(2.125!, 0.1875!)
    Me.Label8.Text = "Event Name"
    '
    'Label9
    '
    Me.Label9.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.Label9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label9.HyperLink = Nothing
    Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
    Me.Label9.Text = "Event Date"
    '
    'Label10
    '
    Me.Label10.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.Label10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label10.HyperLink = Nothing
    Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.SizeF(0.88125!, 0.1875!)
    Me.Label10.Text = "Original Amt."
    '
    'Label11
    '
    Me.Label11.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.Label11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label11.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label11.HyperLink = Nothing
    Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
    Me.Label11.Text = "Balance"
    '
    'gfGroupID
    '
    Me.gfGroupID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalAmount, Me.TextBox5, Me.Line10, Me.txtTotalBalance, Me.Line11})
    Me.gfGroupID.Height = 0.3125!
    Me.gfGroupID.Name = "gfGroupID"
    Me.gfGroupID.NewPage = DataDynamics.ActiveReports.NewPage.After
    '
    'txtTotalAmount
    '
    Me.txtTotalAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtTotalAmount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtTotalAmount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtTotalAmount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtTotalAmount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtTotalAmount.DataField = "Amount"
    Me.txtTotalAmount.DistinctField = Nothing
    Me.txtTotalAmount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtTotalAmount.Location = CType(resources.GetObject("txtTotalAmount.Location"), System.Drawing.PointF)
    Me.txtTotalAmount.Name = "txtTotalAmount"
    Me.txtTotalAmount.OutputFormat = "#,##0.00"
    Me.txtTotalAmount.Size = New System.Drawing.SizeF(0.88125!, 0.1875!)
    Me.txtTotalAmount.SummaryGroup = "ghGroupID"
    Me.txtTotalAmount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtTotalAmount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtTotalAmount.Text = "Amount"
    '
    'TextBox5
    '
    Me.TextBox5.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.TextBox5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.TextBox5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.TextBox5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.TextBox5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.TextBox5.DistinctField = Nothing
    Me.TextBox5.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.TextBox5.Location = CType(resources.GetObject("TextBox5.Location"), System.Drawing.PointF)
    Me.TextBox5.Name = "TextBox5"
    Me.TextBox5.OutputFormat = Nothing
    Me.TextBox5.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
    Me.TextBox5.Text = "Total"
    '
    'Line10
    '
    Me.Line10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Line10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Line10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Line10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Line10.LineWeight = 1.0!
    Me.Line10.Name = "Line10"
    Me.Line10.X1 = 5.5625!
    Me.Line10.X2 = 6.4375!
    Me.Line10.Y1 = 0.006944444!
    Me.Line10.Y2 = 0.006944444!
    '
    'txtTotalBalance
    '
    Me.txtTotalBalance.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtTotalBalance.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtTotalBalance.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtTotalBalance.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtTotalBalance.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtTotalBalance.DataField = "Balance"
    Me.txtTotalBalance.DistinctField = Nothing
    Me.txtTotalBalance.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtTotalBalance.Location = CType(resources.GetObject("txtTotalBalance.Location"), System.Drawing.PointF)
    Me.txtTotalBalance.Name = "txtTotalBalance"
    Me.txtTotalBalance.OutputFormat = "#,##0.00"
    Me.txtTotalBalance.Size = New System.Drawing.SizeF(0.88125!, 0.1875!)
    Me.txtTotalBalance.SummaryGroup = "ghGroupID"
    Me.txtTotalBalance.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtTotalBalance.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtTotalBalance.Text = "Balance"
    '
    'Line11
    '
    Me.Line11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Line11.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Line11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Line11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.Line11.LineWeight = 1.0!
    Me.Line11.Name = "Line11"
    Me.Line11.X1 = 6.552084!
    Me.Line11.X2 = 7.433333!
    Me.Line11.Y1 = 0.006944444!
    Me.Line11.Y2 = 0.006944444!
    '
    'lblBillingReference
    '
    Me.lblBillingReference.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.lblBillingReference.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblBillingReference.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblBillingReference.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblBillingReference.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblBillingReference.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.lblBillingReference.HyperLink = Nothing
    Me.lblBillingReference.Location = CType(resources.GetObject("lblBillingReference.Location"), System.Drawing.PointF)
    Me.lblBillingReference.Name = "lblBillingReference"
    Me.lblBillingReference.Size = New System.Drawing.SizeF(1.6875!, 0.1875!)
    Me.lblBillingReference.Text = "Billing Reference:"
    '
    'lblPONumber
    '
    Me.lblPONumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.lblPONumber.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblPONumber.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblPONumber.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblPONumber.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.lblPONumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.lblPONumber.HyperLink = Nothing
    Me.lblPONumber.Location = CType(resources.GetObject("lblPONumber.Location"), System.Drawing.PointF)
    Me.lblPONumber.Name = "lblPONumber"
    Me.lblPONumber.Size = New System.Drawing.SizeF(1.6875!, 0.1875!)
    Me.lblPONumber.Text = "PO Number:"
    '
    'txtBillingReference
    '
    Me.txtBillingReference.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtBillingReference.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtBillingReference.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtBillingReference.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtBillingReference.CanShrink = True
    Me.txtBillingReference.DataField = "BillingReference"
    Me.txtBillingReference.DistinctField = Nothing
    Me.txtBillingReference.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtBillingReference.Location = CType(resources.GetObject("txtBillingReference.Location"), System.Drawing.PointF)
    Me.txtBillingReference.Name = "txtBillingReference"
    Me.txtBillingReference.OutputFormat = Nothing
    Me.txtBillingReference.Size = New System.Drawing.SizeF(1.8125!, 0.166!)
    Me.txtBillingReference.Text = "BillingReference"
    '
    'txtPONumber
    '
    Me.txtPONumber.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtPONumber.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtPONumber.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtPONumber.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtPONumber.CanShrink = True
    Me.txtPONumber.DataField = "PONumber"
    Me.txtPONumber.DistinctField = Nothing
    Me.txtPONumber.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtPONumber.Location = CType(resources.GetObject("txtPONumber.Location"), System.Drawing.PointF)
    Me.txtPONumber.Name = "txtPONumber"
    Me.txtPONumber.OutputFormat = Nothing
    Me.txtPONumber.Size = New System.Drawing.SizeF(1.8125!, 0.166!)
    Me.txtPONumber.Text = "PONumber"
    '
    'rptStatementSummary
    '
    Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
    Me.PageSettings.PaperHeight = 11.0!
    Me.PageSettings.PaperWidth = 8.5!
    Me.PrintWidth = 7.5!
    Me.Sections.Add(Me.PageHeader)
    Me.Sections.Add(Me.ghGroupID)
    Me.Sections.Add(Me.Detail)
    Me.Sections.Add(Me.gfGroupID)
    Me.Sections.Add(Me.PageFooter)
    CType(Me.txtPageHeaderDepartment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtInvoiceDate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtFirstBooking, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtBalance, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtHeaderMessage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalAmount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalBalance, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblPONumber, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Friend WithEvents ghGroupID As DataDynamics.ActiveReports.GroupHeader
  Friend WithEvents gfGroupID As DataDynamics.ActiveReports.GroupFooter
  Friend WithEvents txtPageHeaderDepartment As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
  Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtInvoiceDate As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtFirstBooking As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
  Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
  Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
  Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
  Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtReportTitle As DataDynamics.ActiveReports.TextBox
  Friend WithEvents subDepartment As DataDynamics.ActiveReports.SubReport
  Friend WithEvents SubReportGroupHeading As DataDynamics.ActiveReports.SubReport
  Friend WithEvents txtHeaderMessage As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblInvoiceNo As DataDynamics.ActiveReports.Label
  Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
  Friend WithEvents txtTotalBalance As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line11 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblBillingReference As DataDynamics.ActiveReports.Label
  Friend WithEvents lblPONumber As DataDynamics.ActiveReports.Label
  Friend WithEvents txtBillingReference As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtPONumber As DataDynamics.ActiveReports.TextBox
End Class
