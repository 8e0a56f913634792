Imports TELLERA.Resources

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptConfirmationDetails
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()

        'This call is required by the Active Reports Designer
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptConfirmationDetails))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.ghReservtionID = New DataDynamics.ActiveReports.GroupHeader()
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.lblQuantity = New DataDynamics.ActiveReports.Label()
        Me.lblPrice = New DataDynamics.ActiveReports.Label()
        Me.lblAmount = New DataDynamics.ActiveReports.Label()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.txtDisplayText = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtDisplayAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDisplayPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtRecordType = New DataDynamics.ActiveReports.TextBox()
        Me.txtIndent = New DataDynamics.ActiveReports.TextBox()
        Me.txtFontName = New DataDynamics.ActiveReports.TextBox()
        Me.txtFontSize = New DataDynamics.ActiveReports.TextBox()
        Me.txtBold = New DataDynamics.ActiveReports.TextBox()
        Me.txtItalic = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnderline = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantityVisible = New DataDynamics.ActiveReports.TextBox()
        Me.txtPriceVisible = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountVisible = New DataDynamics.ActiveReports.TextBox()
        Me.txtTextLeft = New DataDynamics.ActiveReports.TextBox()
        Me.txtTextWidth = New DataDynamics.ActiveReports.TextBox()
        Me.linDetail = New DataDynamics.ActiveReports.Line()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisplayText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisplayAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisplayPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecordType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIndent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFontName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItalic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnderline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantityVisible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPriceVisible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmountVisible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTextLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTextWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDisplayText, Me.txtQuantity, Me.txtDisplayAmount, Me.txtDisplayPrice, Me.txtRecordType, Me.txtIndent, Me.txtFontName, Me.txtFontSize, Me.txtBold, Me.txtItalic, Me.txtUnderline, Me.txtQuantityVisible, Me.txtPriceVisible, Me.txtAmountVisible, Me.txtTextLeft, Me.txtTextWidth, Me.linDetail})
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
        '
        'ghReservtionID
        '
        Me.ghReservtionID.CanShrink = True
        Me.ghReservtionID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.lblQuantity, Me.lblPrice, Me.lblAmount, Me.Line1})
        Me.ghReservtionID.DataField = "ReservationID"
        Me.ghReservtionID.Height = 0.3125!
        Me.ghReservtionID.Name = "ghReservtionID"
        Me.ghReservtionID.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.01041667!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(5.0!, 0.1875!)
        Me.Label1.Text = "Bookings / Details"
        '
        'lblQuantity
        '
        Me.lblQuantity.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblQuantity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblQuantity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblQuantity.HyperLink = Nothing
        Me.lblQuantity.Location = CType(resources.GetObject("lblQuantity.Location"), System.Drawing.PointF)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Size = New System.Drawing.SizeF(0.6319447!, 0.1875!)
        Me.lblQuantity.Text = "Quantity"
        '
        'lblPrice
        '
        Me.lblPrice.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblPrice.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPrice.HyperLink = Nothing
        Me.lblPrice.Location = CType(resources.GetObject("lblPrice.Location"), System.Drawing.PointF)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.SizeF(0.7569444!, 0.1875!)
        Me.lblPrice.Text = "Price"
        '
        'lblAmount
        '
        Me.lblAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblAmount.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblAmount.HyperLink = Nothing
        Me.lblAmount.Location = CType(resources.GetObject("lblAmount.Location"), System.Drawing.PointF)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.lblAmount.Text = "Amount"
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.006944444!
        Me.Line1.X2 = 7.506945!
        Me.Line1.Y1 = 0.2569444!
        Me.Line1.Y2 = 0.2569444!
        '
        'txtDisplayText
        '
        Me.txtDisplayText.CanShrink = True
        Me.txtDisplayText.DataField = "DisplayText"
        Me.txtDisplayText.DistinctField = Nothing
        Me.txtDisplayText.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtDisplayText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDisplayText.Location = CType(resources.GetObject("txtDisplayText.Location"), System.Drawing.PointF)
        Me.txtDisplayText.Name = "txtDisplayText"
        Me.txtDisplayText.OutputFormat = Nothing
        Me.txtDisplayText.Size = New System.Drawing.SizeF(5.0!, 0.166!)
        Me.txtDisplayText.Text = "DisplayText"
        '
        'txtQuantity
        '
        Me.txtQuantity.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtQuantity.CanShrink = True
        Me.txtQuantity.DataField = "DisplayQuantity"
        Me.txtQuantity.DistinctField = Nothing
        Me.txtQuantity.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtQuantity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtQuantity.Location = CType(resources.GetObject("txtQuantity.Location"), System.Drawing.PointF)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.SizeF(0.75!, 0.166!)
        Me.txtQuantity.Text = "DisplayQuantity"
        '
        'txtDisplayAmount
        '
        Me.txtDisplayAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtDisplayAmount.CanShrink = True
        Me.txtDisplayAmount.DataField = "DisplayAmount"
        Me.txtDisplayAmount.DistinctField = Nothing
        Me.txtDisplayAmount.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtDisplayAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDisplayAmount.Location = CType(resources.GetObject("txtDisplayAmount.Location"), System.Drawing.PointF)
        Me.txtDisplayAmount.Name = "txtDisplayAmount"
        Me.txtDisplayAmount.OutputFormat = Nothing
        Me.txtDisplayAmount.Size = New System.Drawing.SizeF(0.875!, 0.166!)
        Me.txtDisplayAmount.Text = "DisplayAmount"
        '
        'txtDisplayPrice
        '
        Me.txtDisplayPrice.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtDisplayPrice.CanShrink = True
        Me.txtDisplayPrice.DataField = "DisplayPrice"
        Me.txtDisplayPrice.DistinctField = Nothing
        Me.txtDisplayPrice.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtDisplayPrice.Location = CType(resources.GetObject("txtDisplayPrice.Location"), System.Drawing.PointF)
        Me.txtDisplayPrice.Name = "txtDisplayPrice"
        Me.txtDisplayPrice.Size = New System.Drawing.SizeF(0.75!, 0.166!)
        Me.txtDisplayPrice.Text = "DisplayPrice"
        '
        'txtRecordType
        '
        Me.txtRecordType.CanGrow = False
        Me.txtRecordType.CanShrink = True
        Me.txtRecordType.DataField = "RecordType"
        Me.txtRecordType.DistinctField = Nothing
        Me.txtRecordType.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtRecordType.ForeColor = System.Drawing.Color.Red
        Me.txtRecordType.Location = CType(resources.GetObject("txtRecordType.Location"), System.Drawing.PointF)
        Me.txtRecordType.Name = "txtRecordType"
        Me.txtRecordType.OutputFormat = "#,###"
        Me.txtRecordType.Size = New System.Drawing.SizeF(0.6875!, 0.166!)
        Me.txtRecordType.Text = "RecordType"
        Me.txtRecordType.Visible = False
        '
        'txtIndent
        '
        Me.txtIndent.CanGrow = False
        Me.txtIndent.CanShrink = True
        Me.txtIndent.DataField = "IndentValue"
        Me.txtIndent.DistinctField = Nothing
        Me.txtIndent.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtIndent.ForeColor = System.Drawing.Color.Red
        Me.txtIndent.Location = CType(resources.GetObject("txtIndent.Location"), System.Drawing.PointF)
        Me.txtIndent.Name = "txtIndent"
        Me.txtIndent.OutputFormat = "#,###"
        Me.txtIndent.Size = New System.Drawing.SizeF(0.6875!, 0.166!)
        Me.txtIndent.Text = "IndentValue"
        Me.txtIndent.Visible = False
        '
        'txtFontName
        '
        Me.txtFontName.CanGrow = False
        Me.txtFontName.CanShrink = True
        Me.txtFontName.DataField = "FontName"
        Me.txtFontName.DistinctField = Nothing
        Me.txtFontName.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtFontName.ForeColor = System.Drawing.Color.Red
        Me.txtFontName.Location = CType(resources.GetObject("txtFontName.Location"), System.Drawing.PointF)
        Me.txtFontName.Name = "txtFontName"
        Me.txtFontName.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txtFontName.Text = "FontName"
        Me.txtFontName.Visible = False
        '
        'txtFontSize
        '
        Me.txtFontSize.CanGrow = False
        Me.txtFontSize.CanShrink = True
        Me.txtFontSize.DataField = "FontSize"
        Me.txtFontSize.DistinctField = Nothing
        Me.txtFontSize.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtFontSize.ForeColor = System.Drawing.Color.Red
        Me.txtFontSize.Location = CType(resources.GetObject("txtFontSize.Location"), System.Drawing.PointF)
        Me.txtFontSize.Name = "txtFontSize"
        Me.txtFontSize.Size = New System.Drawing.SizeF(0.5!, 0.166!)
        Me.txtFontSize.Text = "FontSize"
        Me.txtFontSize.Visible = False
        '
        'txtBold
        '
        Me.txtBold.CanGrow = False
        Me.txtBold.CanShrink = True
        Me.txtBold.DataField = "Bold"
        Me.txtBold.DistinctField = Nothing
        Me.txtBold.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtBold.ForeColor = System.Drawing.Color.Red
        Me.txtBold.Location = CType(resources.GetObject("txtBold.Location"), System.Drawing.PointF)
        Me.txtBold.Name = "txtBold"
        Me.txtBold.Size = New System.Drawing.SizeF(0.3125!, 0.166!)
        Me.txtBold.Text = "Bold"
        Me.txtBold.Visible = False
        '
        'txtItalic
        '
        Me.txtItalic.CanGrow = False
        Me.txtItalic.CanShrink = True
        Me.txtItalic.DataField = "Italic"
        Me.txtItalic.DistinctField = Nothing
        Me.txtItalic.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtItalic.ForeColor = System.Drawing.Color.Red
        Me.txtItalic.Location = CType(resources.GetObject("txtItalic.Location"), System.Drawing.PointF)
        Me.txtItalic.Name = "txtItalic"
        Me.txtItalic.Size = New System.Drawing.SizeF(0.3125!, 0.166!)
        Me.txtItalic.Text = "Italic"
        Me.txtItalic.Visible = False
        '
        'txtUnderline
        '
        Me.txtUnderline.CanGrow = False
        Me.txtUnderline.CanShrink = True
        Me.txtUnderline.DataField = "UnderLine"
        Me.txtUnderline.DistinctField = Nothing
        Me.txtUnderline.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtUnderline.ForeColor = System.Drawing.Color.Red
        Me.txtUnderline.Location = CType(resources.GetObject("txtUnderline.Location"), System.Drawing.PointF)
        Me.txtUnderline.Name = "txtUnderline"
        Me.txtUnderline.Size = New System.Drawing.SizeF(0.3125!, 0.166!)
        Me.txtUnderline.Text = "Underline"
        Me.txtUnderline.Visible = False
        '
        'txtQuantityVisible
        '
        Me.txtQuantityVisible.CanGrow = False
        Me.txtQuantityVisible.CanShrink = True
        Me.txtQuantityVisible.DataField = "QuantityVisible"
        Me.txtQuantityVisible.DistinctField = Nothing
        Me.txtQuantityVisible.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtQuantityVisible.ForeColor = System.Drawing.Color.Red
        Me.txtQuantityVisible.Location = CType(resources.GetObject("txtQuantityVisible.Location"), System.Drawing.PointF)
        Me.txtQuantityVisible.Name = "txtQuantityVisible"
        Me.txtQuantityVisible.Size = New System.Drawing.SizeF(0.3125!, 0.166!)
        Me.txtQuantityVisible.Text = "QuantityVisible"
        Me.txtQuantityVisible.Visible = False
        '
        'txtPriceVisible
        '
        Me.txtPriceVisible.CanGrow = False
        Me.txtPriceVisible.CanShrink = True
        Me.txtPriceVisible.DataField = "PriceVisible"
        Me.txtPriceVisible.DistinctField = Nothing
        Me.txtPriceVisible.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPriceVisible.ForeColor = System.Drawing.Color.Red
        Me.txtPriceVisible.Location = CType(resources.GetObject("txtPriceVisible.Location"), System.Drawing.PointF)
        Me.txtPriceVisible.Name = "txtPriceVisible"
        Me.txtPriceVisible.Size = New System.Drawing.SizeF(0.3125!, 0.166!)
        Me.txtPriceVisible.Text = "PriceVisible"
        Me.txtPriceVisible.Visible = False
        '
        'txtAmountVisible
        '
        Me.txtAmountVisible.CanGrow = False
        Me.txtAmountVisible.CanShrink = True
        Me.txtAmountVisible.DataField = "AmountVisible"
        Me.txtAmountVisible.DistinctField = Nothing
        Me.txtAmountVisible.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAmountVisible.ForeColor = System.Drawing.Color.Red
        Me.txtAmountVisible.Location = CType(resources.GetObject("txtAmountVisible.Location"), System.Drawing.PointF)
        Me.txtAmountVisible.Name = "txtAmountVisible"
        Me.txtAmountVisible.Size = New System.Drawing.SizeF(0.3125!, 0.166!)
        Me.txtAmountVisible.Text = "AmountVisible"
        Me.txtAmountVisible.Visible = False
        '
        'txtTextLeft
        '
        Me.txtTextLeft.CanGrow = False
        Me.txtTextLeft.CanShrink = True
        Me.txtTextLeft.DataField = "TextLeft"
        Me.txtTextLeft.DistinctField = Nothing
        Me.txtTextLeft.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTextLeft.ForeColor = System.Drawing.Color.Red
        Me.txtTextLeft.Location = CType(resources.GetObject("txtTextLeft.Location"), System.Drawing.PointF)
        Me.txtTextLeft.Name = "txtTextLeft"
        Me.txtTextLeft.Size = New System.Drawing.SizeF(0.4375!, 0.166!)
        Me.txtTextLeft.Text = "TextLeft"
        Me.txtTextLeft.Visible = False
        '
        'txtTextWidth
        '
        Me.txtTextWidth.CanGrow = False
        Me.txtTextWidth.CanShrink = True
        Me.txtTextWidth.DataField = "TextWidth"
        Me.txtTextWidth.DistinctField = Nothing
        Me.txtTextWidth.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTextWidth.ForeColor = System.Drawing.Color.Red
        Me.txtTextWidth.Location = CType(resources.GetObject("txtTextWidth.Location"), System.Drawing.PointF)
        Me.txtTextWidth.Name = "txtTextWidth"
        Me.txtTextWidth.Size = New System.Drawing.SizeF(0.3125!, 0.166!)
        Me.txtTextWidth.Text = "TextWidth"
        Me.txtTextWidth.Visible = False
        '
        'linDetail
        '
        Me.linDetail.LineWeight = 1.0!
        Me.linDetail.Name = "linDetail"
        Me.linDetail.Visible = False
        Me.linDetail.X1 = 0.0!
        Me.linDetail.X2 = 7.5!
        Me.linDetail.Y1 = 0.0!
        Me.linDetail.Y2 = 0.0!
        '
        'rptConfirmationDetails
        '
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.0!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.0!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.510417!
        Me.Sections.Add(Me.ghReservtionID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisplayText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisplayAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisplayPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecordType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIndent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFontName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItalic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnderline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantityVisible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPriceVisible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmountVisible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTextLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTextWidth, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghReservtionID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtDisplayText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDisplayAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDisplayPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRecordType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtIndent As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFontName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFontSize As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBold As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItalic As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnderline As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantityVisible As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPriceVisible As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountVisible As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTextLeft As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTextWidth As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linDetail As DataDynamics.ActiveReports.Line
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblQuantity As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrice As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
End Class
