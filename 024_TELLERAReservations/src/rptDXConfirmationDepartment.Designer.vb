<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptDXConfirmationDepartment
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Web Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web Form Designer
    'It can be modified using the Web Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    'NOTE: The following procedure is required by the Web Form Designer
    'It can be modified using the Web Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.picLogoRight = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.picLogoLeft = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.txtPhone = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAddress4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAddress3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAddress2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAddress1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDepartment = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.picLogoRight, Me.picLogoLeft, Me.txtPhone, Me.txtAddress4, Me.txtAddress3, Me.txtAddress2, Me.txtAddress1, Me.txtDepartment})
        Me.Detail.HeightF = 117.7!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'picLogoRight
        '
        Me.picLogoRight.LocationFloat = New DevExpress.Utils.PointFloat(593.8!, 6.3!)
        Me.picLogoRight.Name = "picLogoRight"
        Me.picLogoRight.SizeF = New System.Drawing.SizeF(146.9!, 83.3!)
        Me.picLogoRight.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'picLogoLeft
        '
        Me.picLogoLeft.LocationFloat = New DevExpress.Utils.PointFloat(12.5!, 6.2!)
        Me.picLogoLeft.Name = "picLogoLeft"
        Me.picLogoLeft.SizeF = New System.Drawing.SizeF(146.9!, 83.3!)
        Me.picLogoLeft.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'txtPhone
        '
        Me.txtPhone.CanShrink = True
        Me.txtPhone.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtPhone.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 97.99998!)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPhone.SizeF = New System.Drawing.SizeF(750.0!, 19.7!)
        Me.txtPhone.StylePriority.UseFont = False
        Me.txtPhone.StylePriority.UseTextAlignment = False
        Me.txtPhone.Text = "Phone"
        Me.txtPhone.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'txtAddress4
        '
        Me.txtAddress4.CanShrink = True
        Me.txtAddress4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAddress4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 78.19999!)
        Me.txtAddress4.Name = "txtAddress4"
        Me.txtAddress4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtAddress4.SizeF = New System.Drawing.SizeF(750.0!, 19.8!)
        Me.txtAddress4.StylePriority.UseFont = False
        Me.txtAddress4.StylePriority.UseTextAlignment = False
        Me.txtAddress4.Text = "Address4"
        Me.txtAddress4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'txtAddress3
        '
        Me.txtAddress3.CanShrink = True
        Me.txtAddress3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAddress3.LocationFloat = New DevExpress.Utils.PointFloat(6.357829E-05!, 58.39999!)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtAddress3.SizeF = New System.Drawing.SizeF(750.0!, 19.8!)
        Me.txtAddress3.StylePriority.UseFont = False
        Me.txtAddress3.StylePriority.UseTextAlignment = False
        Me.txtAddress3.Text = "Address3"
        Me.txtAddress3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'txtAddress2
        '
        Me.txtAddress2.CanShrink = True
        Me.txtAddress2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAddress2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 38.6!)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtAddress2.SizeF = New System.Drawing.SizeF(750.0!, 19.8!)
        Me.txtAddress2.StylePriority.UseFont = False
        Me.txtAddress2.StylePriority.UseTextAlignment = False
        Me.txtAddress2.Text = "Address2"
        Me.txtAddress2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'txtAddress1
        '
        Me.txtAddress1.CanShrink = True
        Me.txtAddress1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAddress1.LocationFloat = New DevExpress.Utils.PointFloat(3.178914E-05!, 18.8!)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtAddress1.SizeF = New System.Drawing.SizeF(750.0!, 19.8!)
        Me.txtAddress1.StylePriority.UseFont = False
        Me.txtAddress1.StylePriority.UseTextAlignment = False
        Me.txtAddress1.Text = "Address1"
        Me.txtAddress1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'txtDepartment
        '
        Me.txtDepartment.CanShrink = True
        Me.txtDepartment.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDepartment.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDepartment.SizeF = New System.Drawing.SizeF(750.0!, 18.8!)
        Me.txtDepartment.StylePriority.UseFont = False
        Me.txtDepartment.StylePriority.UseTextAlignment = False
        Me.txtDepartment.Text = "Department"
        Me.txtDepartment.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 0.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 0.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.HeightF = 1.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'PageFooter
        '
        Me.PageFooter.HeightF = 5.1!
        Me.PageFooter.Name = "PageFooter"
        '
        'rptDXConfirmationDepartment
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(50, 40, 0, 0)
        Me.Version = "10.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents picLogoLeft As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents picLogoRight As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents txtDepartment As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAddress2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAddress1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAddress3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAddress4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPhone As DevExpress.XtraReports.UI.XRLabel
End Class
