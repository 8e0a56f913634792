Imports DataDynamics.ActiveReports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptBanquetEventOrderDetails_Columns
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (Me.Components Is Nothing) Then
            Me.Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it this using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptBanquetEventOrderDetails_Columns))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtResourceDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.txtHighlight = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnitPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.ghBookingID = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfBookingID = New DataDynamics.ActiveReports.GroupFooter()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.lblCurrencyTotal = New DataDynamics.ActiveReports.Label()
        Me.Line13 = New DataDynamics.ActiveReports.Line()
        Me.ghSOID = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtCategoryDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtServeTypeDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtSOStartTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtSOEndTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtSOHeader = New DataDynamics.ActiveReports.TextBox()
        Me.txtCatType = New DataDynamics.ActiveReports.TextBox()
        Me.txtCount = New DataDynamics.ActiveReports.TextBox()
        Me.subUDFs = New DataDynamics.ActiveReports.SubReport()
        Me.gfSOID = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghCurrency = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfCurrency = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHighlight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategoryDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServeTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSOHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCatType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtResourceDescription, Me.txtQuantity, Me.txtNotes, Me.txtHighlight, Me.txtUnitPrice, Me.txtAmount})
        Me.Detail.Height = 0.344!
        Me.Detail.Name = "Detail"
        '
        'txtResourceDescription
        '
        Me.txtResourceDescription.CanShrink = True
        Me.txtResourceDescription.DataField = "ResourceDescription"
        Me.txtResourceDescription.Height = 0.166!
        Me.txtResourceDescription.Left = 0.646!
        Me.txtResourceDescription.Name = "txtResourceDescription"
        Me.txtResourceDescription.Style = "font-size: 8pt"
        Me.txtResourceDescription.Text = "ResourceDescription"
        Me.txtResourceDescription.Top = 0.0!
        Me.txtResourceDescription.Width = 1.379!
        '
        'txtQuantity
        '
        Me.txtQuantity.CanShrink = True
        Me.txtQuantity.DataField = "Quantity"
        Me.txtQuantity.Height = 0.166!
        Me.txtQuantity.Left = 0.2083333!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Style = "font-size: 8pt; text-align: right"
        Me.txtQuantity.Text = "10000"
        Me.txtQuantity.Top = 0.0!
        Me.txtQuantity.Width = 0.375!
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.166!
        Me.txtNotes.Left = 0.781!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.178!
        Me.txtNotes.Width = 2.859!
        '
        'txtHighlight
        '
        Me.txtHighlight.CanShrink = True
        Me.txtHighlight.DataField = "Highlight"
        Me.txtHighlight.Height = 0.166!
        Me.txtHighlight.Left = 0.06249984!
        Me.txtHighlight.Name = "txtHighlight"
        Me.txtHighlight.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.txtHighlight.Text = "*"
        Me.txtHighlight.Top = 0.0!
        Me.txtHighlight.Width = 0.1458335!
        '
        'txtUnitPrice
        '
        Me.txtUnitPrice.CanShrink = True
        Me.txtUnitPrice.DataField = "UnitPrice"
        Me.txtUnitPrice.Height = 0.166!
        Me.txtUnitPrice.Left = 2.088!
        Me.txtUnitPrice.Name = "txtUnitPrice"
        Me.txtUnitPrice.Style = "font-size: 8pt; text-align: right"
        Me.txtUnitPrice.Text = "UnitPrice"
        Me.txtUnitPrice.Top = 0.0!
        Me.txtUnitPrice.Width = 0.7395833!
        '
        'txtAmount
        '
        Me.txtAmount.CanShrink = True
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.Height = 0.166!
        Me.txtAmount.Left = 2.9!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Style = "font-size: 8pt; text-align: right"
        Me.txtAmount.Text = "Amount"
        Me.txtAmount.Top = 0.0!
        Me.txtAmount.Width = 0.7395833!
        '
        'ghBookingID
        '
        Me.ghBookingID.DataField = "BookingID"
        Me.ghBookingID.Height = 0.0!
        Me.ghBookingID.Name = "ghBookingID"
        '
        'gfBookingID
        '
        Me.gfBookingID.Height = 0.0!
        Me.gfBookingID.Name = "gfBookingID"
        '
        'txtTotal
        '
        Me.txtTotal.CanShrink = True
        Me.txtTotal.DataField = "Amount"
        Me.txtTotal.Height = 0.166!
        Me.txtTotal.Left = 2.9!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = resources.GetString("txtTotal.OutputFormat")
        Me.txtTotal.Style = "font-size: 8pt; text-align: right"
        Me.txtTotal.SummaryGroup = "ghCurrency"
        Me.txtTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotal.Text = "99999.99"
        Me.txtTotal.Top = 0.05555556!
        Me.txtTotal.Width = 0.7395833!
        '
        'lblCurrencyTotal
        '
        Me.lblCurrencyTotal.Height = 0.1875!
        Me.lblCurrencyTotal.HyperLink = Nothing
        Me.lblCurrencyTotal.Left = 1.702583!
        Me.lblCurrencyTotal.Name = "lblCurrencyTotal"
        Me.lblCurrencyTotal.Style = "font-size: 8pt; text-align: right"
        Me.lblCurrencyTotal.Text = "Total"
        Me.lblCurrencyTotal.Top = 0.05555556!
        Me.lblCurrencyTotal.Width = 1.125!
        '
        'Line13
        '
        Me.Line13.Height = 0.0!
        Me.Line13.Left = 2.9!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.0!
        Me.Line13.Width = 0.739583!
        Me.Line13.X1 = 2.9!
        Me.Line13.X2 = 3.639583!
        Me.Line13.Y1 = 0.0!
        Me.Line13.Y2 = 0.0!
        '
        'ghSOID
        '
        Me.ghSOID.CanShrink = True
        Me.ghSOID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategoryDescription, Me.txtServeTypeDescription, Me.txtSOStartTime, Me.txtSOEndTime, Me.txtSOHeader, Me.txtCatType, Me.txtCount, Me.subUDFs})
        Me.ghSOID.DataField = "SOID"
        Me.ghSOID.Height = 0.5729167!
        Me.ghSOID.Name = "ghSOID"
        '
        'txtCategoryDescription
        '
        Me.txtCategoryDescription.CanShrink = True
        Me.txtCategoryDescription.DataField = "CategoryDescription"
        Me.txtCategoryDescription.Height = 0.1875!
        Me.txtCategoryDescription.Left = 0.0!
        Me.txtCategoryDescription.Name = "txtCategoryDescription"
        Me.txtCategoryDescription.Style = "font-size: 8pt"
        Me.txtCategoryDescription.Text = "CategoryDescription"
        Me.txtCategoryDescription.Top = 0.375!
        Me.txtCategoryDescription.Visible = False
        Me.txtCategoryDescription.Width = 0.385!
        '
        'txtServeTypeDescription
        '
        Me.txtServeTypeDescription.CanShrink = True
        Me.txtServeTypeDescription.DataField = "ServeTypeDescription"
        Me.txtServeTypeDescription.Height = 0.1875!
        Me.txtServeTypeDescription.Left = 0.437!
        Me.txtServeTypeDescription.Name = "txtServeTypeDescription"
        Me.txtServeTypeDescription.Style = "font-size: 8pt"
        Me.txtServeTypeDescription.Text = "ServeTypeDescription"
        Me.txtServeTypeDescription.Top = 0.375!
        Me.txtServeTypeDescription.Visible = False
        Me.txtServeTypeDescription.Width = 0.4480001!
        '
        'txtSOStartTime
        '
        Me.txtSOStartTime.CanShrink = True
        Me.txtSOStartTime.DataField = "SOStartTime"
        Me.txtSOStartTime.Height = 0.1875!
        Me.txtSOStartTime.Left = 1.375!
        Me.txtSOStartTime.Name = "txtSOStartTime"
        Me.txtSOStartTime.Style = "font-size: 8pt"
        Me.txtSOStartTime.Text = "SOStartTime"
        Me.txtSOStartTime.Top = 0.375!
        Me.txtSOStartTime.Visible = False
        Me.txtSOStartTime.Width = 0.3440001!
        '
        'txtSOEndTime
        '
        Me.txtSOEndTime.CanShrink = True
        Me.txtSOEndTime.DataField = "SOEndTime"
        Me.txtSOEndTime.Height = 0.1875!
        Me.txtSOEndTime.Left = 1.719!
        Me.txtSOEndTime.Name = "txtSOEndTime"
        Me.txtSOEndTime.Style = "font-size: 8pt"
        Me.txtSOEndTime.Text = "SOEndTime"
        Me.txtSOEndTime.Top = 0.385!
        Me.txtSOEndTime.Visible = False
        Me.txtSOEndTime.Width = 0.4170001!
        '
        'txtSOHeader
        '
        Me.txtSOHeader.Height = 0.1875!
        Me.txtSOHeader.Left = 0.0!
        Me.txtSOHeader.Name = "txtSOHeader"
        Me.txtSOHeader.Style = "background-color: LightGrey; font-size: 8pt; font-weight: bold; text-align: cent" &
    "er"
        Me.txtSOHeader.Text = "SO Header"
        Me.txtSOHeader.Top = 0.0!
        Me.txtSOHeader.Width = 3.64!
        '
        'txtCatType
        '
        Me.txtCatType.CanShrink = True
        Me.txtCatType.DataField = "ResourceCategoryTypeCode"
        Me.txtCatType.Height = 0.1875!
        Me.txtCatType.Left = 2.187!
        Me.txtCatType.Name = "txtCatType"
        Me.txtCatType.Style = "font-size: 8pt"
        Me.txtCatType.Text = "ResourceCategoryTypeCode"
        Me.txtCatType.Top = 0.385!
        Me.txtCatType.Visible = False
        Me.txtCatType.Width = 0.4790001!
        '
        'txtCount
        '
        Me.txtCount.CanShrink = True
        Me.txtCount.DataField = "EstimatedCount"
        Me.txtCount.Height = 0.1875!
        Me.txtCount.Left = 0.937!
        Me.txtCount.Name = "txtCount"
        Me.txtCount.Style = "font-size: 8pt"
        Me.txtCount.Text = "EstimatedCount"
        Me.txtCount.Top = 0.385!
        Me.txtCount.Visible = False
        Me.txtCount.Width = 0.375!
        '
        'subUDFs
        '
        Me.subUDFs.CloseBorder = False
        Me.subUDFs.Height = 0.188!
        Me.subUDFs.Left = 0.125!
        Me.subUDFs.Name = "subUDFs"
        Me.subUDFs.Report = Nothing
        Me.subUDFs.ReportName = ""
        Me.subUDFs.Top = 0.1875!
        Me.subUDFs.Width = 3.515!
        '
        'gfSOID
        '
        Me.gfSOID.Height = 0.01041667!
        Me.gfSOID.Name = "gfSOID"
        '
        'ghCurrency
        '
        Me.ghCurrency.DataField = "SymbolID"
        Me.ghCurrency.Height = 0.0!
        Me.ghCurrency.Name = "ghCurrency"
        '
        'gfCurrency
        '
        Me.gfCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotal, Me.lblCurrencyTotal, Me.Line13})
        Me.gfCurrency.Height = 0.271!
        Me.gfCurrency.Name = "gfCurrency"
        '
        'rptBanquetEventOrderDetails_Columns
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 3.65!
        Me.Sections.Add(Me.ghBookingID)
        Me.Sections.Add(Me.ghCurrency)
        Me.Sections.Add(Me.ghSOID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfSOID)
        Me.Sections.Add(Me.gfCurrency)
        Me.Sections.Add(Me.gfBookingID)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHighlight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategoryDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServeTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSOHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCatType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghBookingID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghSOID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfSOID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtResourceDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHighlight As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnitPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCurrencyTotal As DataDynamics.ActiveReports.Label
    Friend WithEvents Line13 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtCategoryDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtServeTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOStartTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOEndTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOHeader As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCatType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subUDFs As DataDynamics.ActiveReports.SubReport
    Private WithEvents ghCurrency As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfCurrency As DataDynamics.ActiveReports.GroupFooter
End Class
