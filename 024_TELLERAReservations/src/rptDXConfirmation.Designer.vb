<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptDXConfirmation
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptDXConfirmation))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtHTMLDetail = New DevExpress.XtraReports.UI.XRRichText()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.txtPageHeaderInvoiceNo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPageHeaderStatus = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPageHeaderReservationID = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPageHeaderInvoiceTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDepartment = New DevExpress.XtraReports.UI.XRLabel()
        Me.ghReservationID = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.subReportHeading = New DevExpress.XtraReports.UI.XRSubreport()
        Me.subReportGroupHeading = New DevExpress.XtraReports.UI.XRSubreport()
        Me.txtInvoiceNo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtReservationID = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblInvoiceTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblGroup = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblReportTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.subDepartment = New DevExpress.XtraReports.UI.XRSubreport()
        Me.gfReservationID = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.subTransactions = New DevExpress.XtraReports.UI.XRSubreport()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.lblReportFooterDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.pgInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ghDetailHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPrice = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblQuantity = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        CType(Me.txtHTMLDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtHTMLDetail})
        Me.Detail.HeightF = 23.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtHTMLDetail
        '
        Me.txtHTMLDetail.CanShrink = True
        Me.txtHTMLDetail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHTMLDetail.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtHTMLDetail.Name = "txtHTMLDetail"
        Me.txtHTMLDetail.SerializableRtfString = resources.GetString("txtHTMLDetail.SerializableRtfString")
        Me.txtHTMLDetail.SizeF = New System.Drawing.SizeF(750.0!, 23.0!)
        Me.txtHTMLDetail.StylePriority.UseFont = False
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 50.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 50.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtPageHeaderInvoiceNo, Me.txtPageHeaderStatus, Me.txtPageHeaderReservationID, Me.txtPageHeaderInvoiceTitle, Me.txtDepartment})
        Me.PageHeader.HeightF = 22.91667!
        Me.PageHeader.Name = "PageHeader"
        '
        'txtPageHeaderInvoiceNo
        '
        Me.txtPageHeaderInvoiceNo.CanShrink = True
        Me.txtPageHeaderInvoiceNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageHeaderInvoiceNo.LocationFloat = New DevExpress.Utils.PointFloat(643.7!, 0.0!)
        Me.txtPageHeaderInvoiceNo.Name = "txtPageHeaderInvoiceNo"
        Me.txtPageHeaderInvoiceNo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPageHeaderInvoiceNo.SizeF = New System.Drawing.SizeF(100.0!, 18.8!)
        Me.txtPageHeaderInvoiceNo.StylePriority.UseFont = False
        Me.txtPageHeaderInvoiceNo.StylePriority.UseTextAlignment = False
        Me.txtPageHeaderInvoiceNo.Text = "InvoiceNo"
        Me.txtPageHeaderInvoiceNo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.txtPageHeaderInvoiceNo.Visible = False
        '
        'txtPageHeaderStatus
        '
        Me.txtPageHeaderStatus.CanShrink = True
        Me.txtPageHeaderStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageHeaderStatus.LocationFloat = New DevExpress.Utils.PointFloat(596.9!, 0.0!)
        Me.txtPageHeaderStatus.Name = "txtPageHeaderStatus"
        Me.txtPageHeaderStatus.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPageHeaderStatus.SizeF = New System.Drawing.SizeF(150.0!, 18.8!)
        Me.txtPageHeaderStatus.StylePriority.UseFont = False
        Me.txtPageHeaderStatus.StylePriority.UseTextAlignment = False
        Me.txtPageHeaderStatus.Text = "StatusDescription"
        Me.txtPageHeaderStatus.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.txtPageHeaderStatus.Visible = False
        '
        'txtPageHeaderReservationID
        '
        Me.txtPageHeaderReservationID.CanShrink = True
        Me.txtPageHeaderReservationID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageHeaderReservationID.LocationFloat = New DevExpress.Utils.PointFloat(531.3!, 0.0!)
        Me.txtPageHeaderReservationID.Name = "txtPageHeaderReservationID"
        Me.txtPageHeaderReservationID.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPageHeaderReservationID.SizeF = New System.Drawing.SizeF(77.1!, 18.8!)
        Me.txtPageHeaderReservationID.StylePriority.UseFont = False
        Me.txtPageHeaderReservationID.StylePriority.UseTextAlignment = False
        Me.txtPageHeaderReservationID.Text = "ReservationID"
        Me.txtPageHeaderReservationID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.txtPageHeaderReservationID.Visible = False
        '
        'txtPageHeaderInvoiceTitle
        '
        Me.txtPageHeaderInvoiceTitle.CanShrink = True
        Me.txtPageHeaderInvoiceTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageHeaderInvoiceTitle.LocationFloat = New DevExpress.Utils.PointFloat(425.0!, 0.0!)
        Me.txtPageHeaderInvoiceTitle.Name = "txtPageHeaderInvoiceTitle"
        Me.txtPageHeaderInvoiceTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPageHeaderInvoiceTitle.SizeF = New System.Drawing.SizeF(218.8!, 20.0!)
        Me.txtPageHeaderInvoiceTitle.StylePriority.UseFont = False
        Me.txtPageHeaderInvoiceTitle.Text = "Reservation:"
        Me.txtPageHeaderInvoiceTitle.Visible = False
        '
        'txtDepartment
        '
        Me.txtDepartment.CanShrink = True
        Me.txtDepartment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDepartment.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDepartment.SizeF = New System.Drawing.SizeF(350.0!, 20.0!)
        Me.txtDepartment.StylePriority.UseFont = False
        Me.txtDepartment.Text = "txtDepartment"
        Me.txtDepartment.Visible = False
        '
        'ghReservationID
        '
        Me.ghReservationID.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.subReportHeading, Me.subReportGroupHeading, Me.txtInvoiceNo, Me.txtReservationID, Me.lblInvoiceTitle, Me.lblGroup, Me.lblReportTitle, Me.subDepartment})
        Me.ghReservationID.HeightF = 352.0001!
        Me.ghReservationID.Level = 1
        Me.ghReservationID.Name = "ghReservationID"
        '
        'subReportHeading
        '
        Me.subReportHeading.CanShrink = True
        Me.subReportHeading.LocationFloat = New DevExpress.Utils.PointFloat(368.8!, 234.4!)
        Me.subReportHeading.Name = "subReportHeading"
        Me.subReportHeading.SizeF = New System.Drawing.SizeF(375.0!, 112.5!)
        '
        'subReportGroupHeading
        '
        Me.subReportGroupHeading.CanShrink = True
        Me.subReportGroupHeading.LocationFloat = New DevExpress.Utils.PointFloat(6.2!, 234.4!)
        Me.subReportGroupHeading.Name = "subReportGroupHeading"
        Me.subReportGroupHeading.SizeF = New System.Drawing.SizeF(343.8!, 112.5!)
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceNo.LocationFloat = New DevExpress.Utils.PointFloat(487.5!, 209.4!)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtInvoiceNo.SizeF = New System.Drawing.SizeF(256.3!, 18.8!)
        Me.txtInvoiceNo.StylePriority.UseFont = False
        Me.txtInvoiceNo.Text = "InvoiceNo"
        Me.txtInvoiceNo.Visible = False
        '
        'txtReservationID
        '
        Me.txtReservationID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReservationID.LocationFloat = New DevExpress.Utils.PointFloat(456.3!, 209.4!)
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtReservationID.SizeF = New System.Drawing.SizeF(81.3!, 18.8!)
        Me.txtReservationID.StylePriority.UseFont = False
        Me.txtReservationID.Text = "ReservationID"
        '
        'lblInvoiceTitle
        '
        Me.lblInvoiceTitle.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblInvoiceTitle.BorderWidth = 2.0!
        Me.lblInvoiceTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceTitle.LocationFloat = New DevExpress.Utils.PointFloat(368.8!, 209.4!)
        Me.lblInvoiceTitle.Name = "lblInvoiceTitle"
        Me.lblInvoiceTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblInvoiceTitle.SizeF = New System.Drawing.SizeF(375.0!, 18.8!)
        Me.lblInvoiceTitle.StylePriority.UseBorders = False
        Me.lblInvoiceTitle.StylePriority.UseBorderWidth = False
        Me.lblInvoiceTitle.StylePriority.UseFont = False
        Me.lblInvoiceTitle.Text = "Reservation:"
        '
        'lblGroup
        '
        Me.lblGroup.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblGroup.BorderWidth = 2.0!
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroup.LocationFloat = New DevExpress.Utils.PointFloat(6.3!, 209.4!)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblGroup.SizeF = New System.Drawing.SizeF(343.8!, 18.8!)
        Me.lblGroup.StylePriority.UseBorders = False
        Me.lblGroup.StylePriority.UseBorderWidth = False
        Me.lblGroup.StylePriority.UseFont = False
        Me.lblGroup.Text = "Group"
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.lblReportTitle.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 163.0!)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblReportTitle.SizeF = New System.Drawing.SizeF(750.0!, 25.0!)
        Me.lblReportTitle.StylePriority.UseFont = False
        Me.lblReportTitle.StylePriority.UseTextAlignment = False
        Me.lblReportTitle.Text = "Confirmation"
        Me.lblReportTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'subDepartment
        '
        Me.subDepartment.CanShrink = True
        Me.subDepartment.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.subDepartment.Name = "subDepartment"
        Me.subDepartment.SizeF = New System.Drawing.SizeF(750.0!, 117.7!)
        '
        'gfReservationID
        '
        Me.gfReservationID.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.subTransactions})
        Me.gfReservationID.HeightF = 72.9!
        Me.gfReservationID.Level = 1
        Me.gfReservationID.Name = "gfReservationID"
        Me.gfReservationID.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBandExceptFirstEntry
        '
        'subTransactions
        '
        Me.subTransactions.CanShrink = True
        Me.subTransactions.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 37.5!)
        Me.subTransactions.Name = "subTransactions"
        Me.subTransactions.SizeF = New System.Drawing.SizeF(750.0!, 31.3!)
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblReportFooterDate, Me.XrLine1, Me.pgInfo})
        Me.PageFooter.HeightF = 38.5!
        Me.PageFooter.Name = "PageFooter"
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportFooterDate.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 13.54167!)
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblReportFooterDate.SizeF = New System.Drawing.SizeF(239.5833!, 19.99998!)
        Me.lblReportFooterDate.StylePriority.UseFont = False
        Me.lblReportFooterDate.StylePriority.UseTextAlignment = False
        Me.lblReportFooterDate.Text = "ReportFooterDate"
        Me.lblReportFooterDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLine1
        '
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(750.0001!, 13.54167!)
        '
        'pgInfo
        '
        Me.pgInfo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.pgInfo.Format = "Page {0} of {1}"
        Me.pgInfo.LocationFloat = New DevExpress.Utils.PointFloat(650.0001!, 13.54167!)
        Me.pgInfo.Name = "pgInfo"
        Me.pgInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.pgInfo.SizeF = New System.Drawing.SizeF(100.0!, 20.0!)
        Me.pgInfo.StylePriority.UseFont = False
        Me.pgInfo.StylePriority.UseTextAlignment = False
        Me.pgInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ghDetailHeader
        '
        Me.ghDetailHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblAmount, Me.lblPrice, Me.lblQuantity, Me.XrLabel1, Me.XrLine2})
        Me.ghDetailHeader.HeightF = 33.33334!
        Me.ghDetailHeader.Name = "ghDetailHeader"
        Me.ghDetailHeader.RepeatEveryPage = True
        '
        'lblAmount
        '
        Me.lblAmount.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.LocationFloat = New DevExpress.Utils.PointFloat(663.2!, 6.2!)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAmount.SizeF = New System.Drawing.SizeF(87.5!, 18.8!)
        Me.lblAmount.StylePriority.UseFont = False
        Me.lblAmount.StylePriority.UseTextAlignment = False
        Me.lblAmount.Text = "Amount"
        Me.lblAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblPrice
        '
        Me.lblPrice.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrice.LocationFloat = New DevExpress.Utils.PointFloat(581.9!, 6.2!)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPrice.SizeF = New System.Drawing.SizeF(75.7!, 18.8!)
        Me.lblPrice.StylePriority.UseFont = False
        Me.lblPrice.StylePriority.UseTextAlignment = False
        Me.lblPrice.Text = "Price"
        Me.lblPrice.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblQuantity
        '
        Me.lblQuantity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantity.LocationFloat = New DevExpress.Utils.PointFloat(518.7!, 6.2!)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblQuantity.SizeF = New System.Drawing.SizeF(63.2!, 18.8!)
        Me.lblQuantity.StylePriority.UseFont = False
        Me.lblQuantity.StylePriority.UseTextAlignment = False
        Me.lblQuantity.Text = "Quantity"
        Me.lblQuantity.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(0.7!, 6.2!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(500.0!, 18.8!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Bookings / Details"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLine2
        '
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(750.0!, 8.33!)
        '
        'rptDXConfirmation
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.ghReservationID, Me.gfReservationID, Me.PageFooter, Me.ghDetailHeader})
        Me.Margins = New System.Drawing.Printing.Margins(50, 40, 50, 50)
        Me.Version = "10.2"
        Me.Watermark.Font = New System.Drawing.Font("Verdana", 144.0!)
        Me.Watermark.ForeColor = System.Drawing.Color.LightCoral
        CType(Me.txtHTMLDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents txtDepartment As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ghReservationID As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblReportTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGroup As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblInvoiceTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtReservationID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtInvoiceNo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtHTMLDetail As DevExpress.XtraReports.UI.XRRichText
    Friend WithEvents gfReservationID As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Protected WithEvents lblReportFooterDate As DevExpress.XtraReports.UI.XRLabel
    Protected WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Protected WithEvents pgInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents txtPageHeaderInvoiceTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPageHeaderReservationID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPageHeaderStatus As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPageHeaderInvoiceNo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ghDetailHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Protected WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Protected WithEvents lblQuantity As DevExpress.XtraReports.UI.XRLabel
    Protected WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Protected WithEvents lblPrice As DevExpress.XtraReports.UI.XRLabel
    Protected WithEvents lblAmount As DevExpress.XtraReports.UI.XRLabel
    Public WithEvents subDepartment As DevExpress.XtraReports.UI.XRSubreport
    Public WithEvents subReportGroupHeading As DevExpress.XtraReports.UI.XRSubreport
    Public WithEvents subReportHeading As DevExpress.XtraReports.UI.XRSubreport
    Public WithEvents subTransactions As DevExpress.XtraReports.UI.XRSubreport
End Class
