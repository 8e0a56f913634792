<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptDXEmailMessage
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the XtraReport designer
    'It can be modified using the XtraReport designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptDXEmailMessage))
    Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
    Me.txtSubject = New DevExpress.XtraReports.UI.XRLabel()
    Me.txtBCC = New DevExpress.XtraReports.UI.XRLabel()
    Me.txtCC = New DevExpress.XtraReports.UI.XRLabel()
    Me.txtTo = New DevExpress.XtraReports.UI.XRLabel()
    Me.txtSent = New DevExpress.XtraReports.UI.XRLabel()
    Me.txtAttachment = New DevExpress.XtraReports.UI.XRLabel()
    Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
    Me.txtSource = New DevExpress.XtraReports.UI.XRLabel()
    Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
    Me.txtFrom = New DevExpress.XtraReports.UI.XRLabel()
    Me.txtHTMLDetail = New DevExpress.XtraReports.UI.XRRichText()
    Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
    Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
    Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
    Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
    Me.lblBCC = New DevExpress.XtraReports.UI.XRLabel()
    Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
    Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
    Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
    Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
    Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
    Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
    Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine()
    Me.lblCompanyName = New DevExpress.XtraReports.UI.XRLabel()
    Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
    Me.lblTELLERA = New DevExpress.XtraReports.UI.XRLabel()
    Me.lblReportFooterDate = New DevExpress.XtraReports.UI.XRLabel()
    Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
    Me.pgInfo = New DevExpress.XtraReports.UI.XRPageInfo()
    Me.ghEmailID = New DevExpress.XtraReports.UI.GroupHeaderBand()
    Me.gfEmailID = New DevExpress.XtraReports.UI.GroupFooterBand()
    CType(Me.txtHTMLDetail, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'Detail
    '
    Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtSubject, Me.txtBCC, Me.txtCC, Me.txtTo, Me.txtSent, Me.txtAttachment, Me.XrLabel10, Me.txtSource, Me.XrLabel1, Me.txtFrom, Me.txtHTMLDetail, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6, Me.lblBCC, Me.XrLabel8, Me.XrLine2})
    Me.Detail.HeightF = 185.5!
    Me.Detail.Name = "Detail"
    Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
    Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'txtSubject
    '
    Me.txtSubject.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSubject.LocationFloat = New DevExpress.Utils.PointFloat(103.8249!, 94.00002!)
    Me.txtSubject.Name = "txtSubject"
    Me.txtSubject.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.txtSubject.SizeF = New System.Drawing.SizeF(646.175!, 18.8!)
    Me.txtSubject.StylePriority.UseFont = False
    Me.txtSubject.StylePriority.UseTextAlignment = False
    Me.txtSubject.Text = "Subject"
    Me.txtSubject.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'txtBCC
    '
    Me.txtBCC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBCC.LocationFloat = New DevExpress.Utils.PointFloat(103.8249!, 75.20002!)
    Me.txtBCC.Name = "txtBCC"
    Me.txtBCC.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.txtBCC.SizeF = New System.Drawing.SizeF(347.9167!, 18.8!)
    Me.txtBCC.StylePriority.UseFont = False
    Me.txtBCC.StylePriority.UseTextAlignment = False
    Me.txtBCC.Text = "BCC"
    Me.txtBCC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'txtCC
    '
    Me.txtCC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtCC.LocationFloat = New DevExpress.Utils.PointFloat(103.8249!, 56.40001!)
    Me.txtCC.Name = "txtCC"
    Me.txtCC.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.txtCC.SizeF = New System.Drawing.SizeF(347.9167!, 18.8!)
    Me.txtCC.StylePriority.UseFont = False
    Me.txtCC.StylePriority.UseTextAlignment = False
    Me.txtCC.Text = "CC"
    Me.txtCC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'txtTo
    '
    Me.txtTo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTo.LocationFloat = New DevExpress.Utils.PointFloat(103.8249!, 37.60001!)
    Me.txtTo.Name = "txtTo"
    Me.txtTo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.txtTo.SizeF = New System.Drawing.SizeF(347.9167!, 18.8!)
    Me.txtTo.StylePriority.UseFont = False
    Me.txtTo.StylePriority.UseTextAlignment = False
    Me.txtTo.Text = "To"
    Me.txtTo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'txtSent
    '
    Me.txtSent.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSent.LocationFloat = New DevExpress.Utils.PointFloat(103.8249!, 18.8!)
    Me.txtSent.Name = "txtSent"
    Me.txtSent.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.txtSent.SizeF = New System.Drawing.SizeF(347.9167!, 18.8!)
    Me.txtSent.StylePriority.UseFont = False
    Me.txtSent.StylePriority.UseTextAlignment = False
    Me.txtSent.Text = "Sent"
    Me.txtSent.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'txtAttachment
    '
    Me.txtAttachment.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtAttachment.LocationFloat = New DevExpress.Utils.PointFloat(557.3666!, 18.8!)
    Me.txtAttachment.Name = "txtAttachment"
    Me.txtAttachment.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.txtAttachment.SizeF = New System.Drawing.SizeF(193.3335!, 18.8!)
    Me.txtAttachment.StylePriority.UseFont = False
    Me.txtAttachment.StylePriority.UseTextAlignment = False
    Me.txtAttachment.Text = "Attachment"
    Me.txtAttachment.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'XrLabel10
    '
    Me.XrLabel10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(463.5417!, 18.8!)
    Me.XrLabel10.Name = "XrLabel10"
    Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrLabel10.SizeF = New System.Drawing.SizeF(93.82492!, 18.8!)
    Me.XrLabel10.StylePriority.UseFont = False
    Me.XrLabel10.StylePriority.UseTextAlignment = False
    Me.XrLabel10.Text = "Attachment:"
    Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'txtSource
    '
    Me.txtSource.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSource.LocationFloat = New DevExpress.Utils.PointFloat(557.3665!, 0!)
    Me.txtSource.Name = "txtSource"
    Me.txtSource.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.txtSource.SizeF = New System.Drawing.SizeF(193.3335!, 18.8!)
    Me.txtSource.StylePriority.UseFont = False
    Me.txtSource.StylePriority.UseTextAlignment = False
    Me.txtSource.Text = "Source"
    Me.txtSource.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'XrLabel1
    '
    Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(463.5417!, 0!)
    Me.XrLabel1.Name = "XrLabel1"
    Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrLabel1.SizeF = New System.Drawing.SizeF(93.82492!, 18.8!)
    Me.XrLabel1.StylePriority.UseFont = False
    Me.XrLabel1.StylePriority.UseTextAlignment = False
    Me.XrLabel1.Text = "Source:"
    Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'txtFrom
    '
    Me.txtFrom.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtFrom.LocationFloat = New DevExpress.Utils.PointFloat(103.8249!, 0!)
    Me.txtFrom.Name = "txtFrom"
    Me.txtFrom.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.txtFrom.SizeF = New System.Drawing.SizeF(347.9167!, 18.8!)
    Me.txtFrom.StylePriority.UseFont = False
    Me.txtFrom.StylePriority.UseTextAlignment = False
    Me.txtFrom.Text = "From"
    Me.txtFrom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'txtHTMLDetail
    '
    Me.txtHTMLDetail.CanShrink = True
    Me.txtHTMLDetail.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtHTMLDetail.LocationFloat = New DevExpress.Utils.PointFloat(0!, 124.9999!)
    Me.txtHTMLDetail.Name = "txtHTMLDetail"
    Me.txtHTMLDetail.SerializableRtfString = resources.GetString("txtHTMLDetail.SerializableRtfString")
    Me.txtHTMLDetail.SizeF = New System.Drawing.SizeF(750.0!, 20.29164!)
    Me.txtHTMLDetail.StylePriority.UseFont = False
    '
    'XrLabel3
    '
    Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(0.6999334!, 0!)
    Me.XrLabel3.Name = "XrLabel3"
    Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrLabel3.SizeF = New System.Drawing.SizeF(103.125!, 18.8!)
    Me.XrLabel3.StylePriority.UseFont = False
    Me.XrLabel3.StylePriority.UseTextAlignment = False
    Me.XrLabel3.Text = "From:"
    Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'XrLabel4
    '
    Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(0.6999334!, 18.8!)
    Me.XrLabel4.Name = "XrLabel4"
    Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrLabel4.SizeF = New System.Drawing.SizeF(103.125!, 18.8!)
    Me.XrLabel4.StylePriority.UseFont = False
    Me.XrLabel4.StylePriority.UseTextAlignment = False
    Me.XrLabel4.Text = "Sent:"
    Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'XrLabel5
    '
    Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(0.6999334!, 37.60001!)
    Me.XrLabel5.Name = "XrLabel5"
    Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrLabel5.SizeF = New System.Drawing.SizeF(103.125!, 18.8!)
    Me.XrLabel5.StylePriority.UseFont = False
    Me.XrLabel5.StylePriority.UseTextAlignment = False
    Me.XrLabel5.Text = "To:"
    Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'XrLabel6
    '
    Me.XrLabel6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(0.6999334!, 56.40001!)
    Me.XrLabel6.Name = "XrLabel6"
    Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrLabel6.SizeF = New System.Drawing.SizeF(103.125!, 18.8!)
    Me.XrLabel6.StylePriority.UseFont = False
    Me.XrLabel6.StylePriority.UseTextAlignment = False
    Me.XrLabel6.Text = "CC:"
    Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'lblBCC
    '
    Me.lblBCC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblBCC.LocationFloat = New DevExpress.Utils.PointFloat(0.6999334!, 75.20002!)
    Me.lblBCC.Name = "lblBCC"
    Me.lblBCC.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.lblBCC.SizeF = New System.Drawing.SizeF(103.125!, 18.8!)
    Me.lblBCC.StylePriority.UseFont = False
    Me.lblBCC.StylePriority.UseTextAlignment = False
    Me.lblBCC.Text = "BCC:"
    Me.lblBCC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'XrLabel8
    '
    Me.XrLabel8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(0.6999334!, 94.00002!)
    Me.XrLabel8.Name = "XrLabel8"
    Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrLabel8.SizeF = New System.Drawing.SizeF(103.125!, 18.8!)
    Me.XrLabel8.StylePriority.UseFont = False
    Me.XrLabel8.StylePriority.UseTextAlignment = False
    Me.XrLabel8.Text = "Subject:"
    Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
    '
    'XrLine2
    '
    Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 164.0416!)
    Me.XrLine2.Name = "XrLine2"
    Me.XrLine2.SizeF = New System.Drawing.SizeF(750.0!, 8.33!)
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
    Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.XrLine3, Me.lblCompanyName})
    Me.PageHeader.HeightF = 40.625!
    Me.PageHeader.Name = "PageHeader"
    '
    'XrLabel2
    '
    Me.XrLabel2.CanShrink = True
    Me.XrLabel2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(419.45!, 0!)
    Me.XrLabel2.Name = "XrLabel2"
    Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.XrLabel2.SizeF = New System.Drawing.SizeF(331.2499!, 27.5!)
    Me.XrLabel2.StylePriority.UseFont = False
    Me.XrLabel2.StylePriority.UseTextAlignment = False
    Me.XrLabel2.Text = "Email History"
    Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
    '
    'XrLine3
    '
    Me.XrLine3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 30.41666!)
    Me.XrLine3.Name = "XrLine3"
    Me.XrLine3.SizeF = New System.Drawing.SizeF(750.0001!, 5.416668!)
    '
    'lblCompanyName
    '
    Me.lblCompanyName.CanShrink = True
    Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblCompanyName.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0!)
    Me.lblCompanyName.Name = "lblCompanyName"
    Me.lblCompanyName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.lblCompanyName.SizeF = New System.Drawing.SizeF(404.1667!, 27.5!)
    Me.lblCompanyName.StylePriority.UseFont = False
    Me.lblCompanyName.Text = "CompanyName"
    '
    'PageFooter
    '
    Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTELLERA, Me.lblReportFooterDate, Me.XrLine1, Me.pgInfo})
    Me.PageFooter.HeightF = 38.5!
    Me.PageFooter.Name = "PageFooter"
    '
    'lblTELLERA
    '
    Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTELLERA.LocationFloat = New DevExpress.Utils.PointFloat(307.2917!, 13.54167!)
    Me.lblTELLERA.Name = "lblTELLERA"
    Me.lblTELLERA.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
    Me.lblTELLERA.SizeF = New System.Drawing.SizeF(239.5833!, 19.99998!)
    Me.lblTELLERA.StylePriority.UseFont = False
    Me.lblTELLERA.StylePriority.UseTextAlignment = False
    Me.lblTELLERA.Text = "TELLERA Enterprise"
    Me.lblTELLERA.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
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
    'ghEmailID
    '
    Me.ghEmailID.HeightF = 0.0!
    Me.ghEmailID.Name = "ghEmailID"
    Me.ghEmailID.RepeatEveryPage = True
    '
    'gfEmailID
    '
    Me.gfEmailID.HeightF = 0.0!
    Me.gfEmailID.Name = "gfEmailID"
    Me.gfEmailID.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBandExceptFirstEntry
    '
    'rptDXEmailMessage
    '
    Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.PageFooter, Me.ghEmailID, Me.gfEmailID})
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
  Friend WithEvents lblCompanyName As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents txtHTMLDetail As DevExpress.XtraReports.UI.XRRichText
  Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
  Protected WithEvents lblReportFooterDate As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
  Protected WithEvents pgInfo As DevExpress.XtraReports.UI.XRPageInfo
  Friend WithEvents ghEmailID As DevExpress.XtraReports.UI.GroupHeaderBand
  Protected WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
  Protected WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
  Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents txtSubject As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents txtBCC As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents txtCC As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents txtTo As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents txtSent As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents txtAttachment As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents txtSource As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents txtFrom As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents lblBCC As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
  Protected WithEvents lblTELLERA As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents gfEmailID As DevExpress.XtraReports.UI.GroupFooterBand
End Class
