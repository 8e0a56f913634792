<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptBenchmarkDetail1
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReports overrides Dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'Required by the ActiveReports Designer
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents ghGrouping As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfGrouping As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents txtGrouping As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents lblItem As DataDynamics.ActiveReports.Label
    Private WithEvents lblQuantity As DataDynamics.ActiveReports.Label
    Private WithEvents lblPercent As DataDynamics.ActiveReports.Label
    Private WithEvents txtItemDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtPercent As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblAvgPerDay As DataDynamics.ActiveReports.Label
    Private WithEvents txtAvgPerDay As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalQuantity As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalPercent As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalAvgPerDay As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents ghSpacer As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfSpacer As DataDynamics.ActiveReports.GroupFooter
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptBenchmarkDetail1))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.txtItemDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox
        Me.txtPercent = New DataDynamics.ActiveReports.TextBox
        Me.txtAvgPerDay = New DataDynamics.ActiveReports.TextBox
        Me.ghGrouping = New DataDynamics.ActiveReports.GroupHeader
        Me.txtGrouping = New DataDynamics.ActiveReports.TextBox
        Me.lblItem = New DataDynamics.ActiveReports.Label
        Me.lblQuantity = New DataDynamics.ActiveReports.Label
        Me.lblPercent = New DataDynamics.ActiveReports.Label
        Me.lblAvgPerDay = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.gfGrouping = New DataDynamics.ActiveReports.GroupFooter
        Me.txtTotalQuantity = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalPercent = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalAvgPerDay = New DataDynamics.ActiveReports.TextBox
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.ghSpacer = New DataDynamics.ActiveReports.GroupHeader
        Me.gfSpacer = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.txtItemDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgPerDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrouping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAvgPerDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalAvgPerDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.CanShrink = True
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtItemDescription, Me.txtQuantity, Me.txtPercent, Me.txtAvgPerDay})
        Me.Detail1.Height = 0.2083333!
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        '
        'txtItemDescription
        '
        Me.txtItemDescription.DataField = "ItemDescription"
        Me.txtItemDescription.Height = 0.1875!
        Me.txtItemDescription.Left = 0!
        Me.txtItemDescription.Name = "txtItemDescription"
        Me.txtItemDescription.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtItemDescription.Text = "ItemDescription"
        Me.txtItemDescription.Top = 0!
        Me.txtItemDescription.Width = 3.74!
        '
        'txtQuantity
        '
        Me.txtQuantity.DataField = "Quantity"
        Me.txtQuantity.Height = 0.1875!
        Me.txtQuantity.Left = 3.802!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtQuantity.Text = "Quantity"
        Me.txtQuantity.Top = 0!
        Me.txtQuantity.Width = 1.1875!
        '
        'txtPercent
        '
        Me.txtPercent.DataField = "Percent"
        Me.txtPercent.Height = 0.1875!
        Me.txtPercent.Left = 5.042!
        Me.txtPercent.Name = "txtPercent"
        Me.txtPercent.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtPercent.Text = "Percent"
        Me.txtPercent.Top = 0!
        Me.txtPercent.Width = 0.6880002!
        '
        'txtAvgPerDay
        '
        Me.txtAvgPerDay.DataField = "AvgPerDay"
        Me.txtAvgPerDay.Height = 0.1875!
        Me.txtAvgPerDay.Left = 5.781!
        Me.txtAvgPerDay.Name = "txtAvgPerDay"
        Me.txtAvgPerDay.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtAvgPerDay.Text = "AvgPerDay"
        Me.txtAvgPerDay.Top = 0!
        Me.txtAvgPerDay.Width = 0.9180002!
        '
        'ghGrouping
        '
        Me.ghGrouping.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrouping, Me.lblItem, Me.lblQuantity, Me.lblPercent, Me.lblAvgPerDay, Me.Line1})
        Me.ghGrouping.DataField = "Grouping"
        Me.ghGrouping.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghGrouping.Height = 0.542!
        Me.ghGrouping.KeepTogether = True
        Me.ghGrouping.Name = "ghGrouping"
        '
        'txtGrouping
        '
        Me.txtGrouping.DataField = "Grouping"
        Me.txtGrouping.Height = 0.1875!
        Me.txtGrouping.Left = 0!
        Me.txtGrouping.Name = "txtGrouping"
        Me.txtGrouping.Style = "font-size: 10pt; font-weight: bold; ddo-char-set: 0"
        Me.txtGrouping.Text = "Grouping"
        Me.txtGrouping.Top = 0.02!
        Me.txtGrouping.Width = 8.501!
        '
        'lblItem
        '
        Me.lblItem.Height = 0.1875!
        Me.lblItem.HyperLink = Nothing
        Me.lblItem.Left = 0!
        Me.lblItem.Name = "lblItem"
        Me.lblItem.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblItem.Text = "Item"
        Me.lblItem.Top = 0.301!
        Me.lblItem.Width = 3.74!
        '
        'lblQuantity
        '
        Me.lblQuantity.Height = 0.1875!
        Me.lblQuantity.HyperLink = Nothing
        Me.lblQuantity.Left = 3.802!
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblQuantity.Text = "Quantity"
        Me.lblQuantity.Top = 0.301!
        Me.lblQuantity.Width = 1.1875!
        '
        'lblPercent
        '
        Me.lblPercent.Height = 0.1875!
        Me.lblPercent.HyperLink = Nothing
        Me.lblPercent.Left = 5.042!
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblPercent.Text = "%"
        Me.lblPercent.Top = 0.301!
        Me.lblPercent.Width = 0.6880002!
        '
        'lblAvgPerDay
        '
        Me.lblAvgPerDay.Height = 0.1875!
        Me.lblAvgPerDay.HyperLink = Nothing
        Me.lblAvgPerDay.Left = 5.781!
        Me.lblAvgPerDay.Name = "lblAvgPerDay"
        Me.lblAvgPerDay.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblAvgPerDay.Text = "Average Per Day"
        Me.lblAvgPerDay.Top = 0.301!
        Me.lblAvgPerDay.Width = 0.9180002!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.489!
        Me.Line1.Width = 9.9375!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 9.9375!
        Me.Line1.Y1 = 0.489!
        Me.Line1.Y2 = 0.489!
        '
        'gfGrouping
        '
        Me.gfGrouping.CanShrink = True
        Me.gfGrouping.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalQuantity, Me.txtTotalPercent, Me.txtTotalAvgPerDay, Me.Label1, Me.Line2})
        Me.gfGrouping.Height = 0.2501667!
        Me.gfGrouping.KeepTogether = True
        Me.gfGrouping.Name = "gfGrouping"
        '
        'txtTotalQuantity
        '
        Me.txtTotalQuantity.DataField = "Quantity"
        Me.txtTotalQuantity.Height = 0.1875!
        Me.txtTotalQuantity.Left = 3.803!
        Me.txtTotalQuantity.Name = "txtTotalQuantity"
        Me.txtTotalQuantity.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtTotalQuantity.SummaryGroup = "ghGrouping"
        Me.txtTotalQuantity.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalQuantity.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalQuantity.Text = "Quantity"
        Me.txtTotalQuantity.Top = 0.03!
        Me.txtTotalQuantity.Width = 1.1875!
        '
        'txtTotalPercent
        '
        Me.txtTotalPercent.Height = 0.1875!
        Me.txtTotalPercent.Left = 5.043!
        Me.txtTotalPercent.Name = "txtTotalPercent"
        Me.txtTotalPercent.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtTotalPercent.Text = "100%"
        Me.txtTotalPercent.Top = 0.03!
        Me.txtTotalPercent.Width = 0.6880002!
        '
        'txtTotalAvgPerDay
        '
        Me.txtTotalAvgPerDay.Height = 0.1875!
        Me.txtTotalAvgPerDay.Left = 5.782001!
        Me.txtTotalAvgPerDay.Name = "txtTotalAvgPerDay"
        Me.txtTotalAvgPerDay.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtTotalAvgPerDay.Text = "AvgPerDay"
        Me.txtTotalAvgPerDay.Top = 0.03!
        Me.txtTotalAvgPerDay.Width = 0.9169993!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 2.553!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Total"
        Me.Label1.Top = 0.03!
        Me.Label1.Width = 1.1875!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 3.802!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.0!
        Me.Line2.Width = 2.897!
        Me.Line2.X1 = 3.802!
        Me.Line2.X2 = 6.699!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.0!
        '
        'ghSpacer
        '
        Me.ghSpacer.DataField = "Grouping"
        Me.ghSpacer.Height = 0.0!
        Me.ghSpacer.Name = "ghSpacer"
        '
        'gfSpacer
        '
        Me.gfSpacer.Height = 0.25!
        Me.gfSpacer.KeepTogether = True
        Me.gfSpacer.Name = "gfSpacer"
        '
        'rptBenchmarkDetail1
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.ghSpacer)
        Me.Sections.Add(Me.ghGrouping)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.gfGrouping)
        Me.Sections.Add(Me.gfSpacer)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtItemDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgPerDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrouping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAvgPerDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalAvgPerDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
