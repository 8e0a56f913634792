<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptAcademicRoomInventory
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Active Reports Designer
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptAcademicRoomInventory))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblRoomType = New DataDynamics.ActiveReports.Label
        Me.lblSmall = New DataDynamics.ActiveReports.Label
        Me.lblMedium = New DataDynamics.ActiveReports.Label
        Me.lblLarge = New DataDynamics.ActiveReports.Label
        Me.lblBuilding = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtSmall = New DataDynamics.ActiveReports.TextBox
        Me.txtMedium = New DataDynamics.ActiveReports.TextBox
        Me.txtLarge = New DataDynamics.ActiveReports.TextBox
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        Me.txtTotalSmall = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalMedium = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalLarge = New DataDynamics.ActiveReports.TextBox
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotal = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoomType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMedium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBuilding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMedium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalMedium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblRoomType, Me.lblSmall, Me.lblMedium, Me.lblLarge, Me.lblBuilding, Me.Label2, Me.Line1})
        Me.PageHeader.Height = 0.9270833!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Northwind Traders, Inc."
        Me.lblCompanyName.Top = 0.0625!
        Me.lblCompanyName.Width = 4.2295!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 6.906!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Academic Room Inventory"
        Me.lblReportTitle.Top = 0.062!
        Me.lblReportTitle.Width = 3.0415!
        '
        'lblRoomType
        '
        Me.lblRoomType.Height = 0.1875!
        Me.lblRoomType.HyperLink = Nothing
        Me.lblRoomType.Left = 0.062!
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblRoomType.Text = "Room Type"
        Me.lblRoomType.Top = 0.687!
        Me.lblRoomType.Width = 2.375!
        '
        'lblSmall
        '
        Me.lblSmall.Height = 0.1875!
        Me.lblSmall.HyperLink = Nothing
        Me.lblSmall.Left = 2.4995!
        Me.lblSmall.Name = "lblSmall"
        Me.lblSmall.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblSmall.Text = "Small"
        Me.lblSmall.Top = 0.687!
        Me.lblSmall.Width = 1.5725!
        '
        'lblMedium
        '
        Me.lblMedium.Height = 0.1875!
        Me.lblMedium.HyperLink = Nothing
        Me.lblMedium.Left = 4.1455!
        Me.lblMedium.Name = "lblMedium"
        Me.lblMedium.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblMedium.Text = "Medium"
        Me.lblMedium.Top = 0.687!
        Me.lblMedium.Width = 1.5725!
        '
        'lblLarge
        '
        Me.lblLarge.Height = 0.1875!
        Me.lblLarge.HyperLink = Nothing
        Me.lblLarge.Left = 5.7815!
        Me.lblLarge.Name = "lblLarge"
        Me.lblLarge.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblLarge.Text = "Large"
        Me.lblLarge.Top = 0.687!
        Me.lblLarge.Width = 1.5725!
        '
        'lblBuilding
        '
        Me.lblBuilding.Height = 0.1875!
        Me.lblBuilding.HyperLink = Nothing
        Me.lblBuilding.Left = 0.06200004!
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Style = "font-weight: normal; text-align: center; ddo-char-set: 0"
        Me.lblBuilding.Text = "Building"
        Me.lblBuilding.Top = 0.385!
        Me.lblBuilding.Width = 9.885!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 7.437!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label2.Text = "Total"
        Me.Label2.Top = 0.687!
        Me.Label2.Width = 1.229!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0.062!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.8745!
        Me.Line1.Width = 9.938!
        Me.Line1.X1 = 0.062!
        Me.Line1.X2 = 10.0!
        Me.Line1.Y1 = 0.8745!
        Me.Line1.Y2 = 0.8745!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtSmall, Me.txtMedium, Me.txtLarge, Me.txtTotal})
        Me.Detail.Height = 0.1979167!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "Description"
        Me.txtDescription.Height = 0.1875!
        Me.txtDescription.Left = 0.0625!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Style = "ddo-char-set: 0"
        Me.txtDescription.Text = "Description"
        Me.txtDescription.Top = 0!
        Me.txtDescription.Width = 2.375!
        '
        'txtSmall
        '
        Me.txtSmall.DataField = "Small"
        Me.txtSmall.Height = 0.1875!
        Me.txtSmall.Left = 2.5!
        Me.txtSmall.Name = "txtSmall"
        Me.txtSmall.Style = "text-align: right; ddo-char-set: 0"
        Me.txtSmall.Text = "Small"
        Me.txtSmall.Top = 0!
        Me.txtSmall.Width = 1.5725!
        '
        'txtMedium
        '
        Me.txtMedium.DataField = "Medium"
        Me.txtMedium.Height = 0.1875!
        Me.txtMedium.Left = 4.146!
        Me.txtMedium.Name = "txtMedium"
        Me.txtMedium.Style = "text-align: right; ddo-char-set: 0"
        Me.txtMedium.Text = "Medium"
        Me.txtMedium.Top = 0!
        Me.txtMedium.Width = 1.5725!
        '
        'txtLarge
        '
        Me.txtLarge.DataField = "Large"
        Me.txtLarge.Height = 0.1875!
        Me.txtLarge.Left = 5.782!
        Me.txtLarge.Name = "txtLarge"
        Me.txtLarge.Style = "text-align: right; ddo-char-set: 0"
        Me.txtLarge.Text = "Large"
        Me.txtLarge.Top = 0!
        Me.txtLarge.Width = 1.5725!
        '
        'txtTotal
        '
        Me.txtTotal.Height = 0.1875!
        Me.txtTotal.Left = 7.437!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Style = "text-align: right; ddo-char-set: 0"
        Me.txtTotal.Text = "Total"
        Me.txtTotal.Top = 0!
        Me.txtTotal.Width = 1.229!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4375!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0.0625!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.125!
        Me.Line3.Width = 9.938!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 10.0005!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 3.375!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.187!
        Me.lblTELLERA.Width = 2.625!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.0625!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1875!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.625!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.187!
        Me.lblPages.Width = 2.375!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.625!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.187!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 7.875!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.187!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Height = 0!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalSmall, Me.txtTotalMedium, Me.txtTotalLarge, Me.Label1, Me.Line2, Me.txtGrandTotal})
        Me.ReportFooter1.Height = 0.3125!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'txtTotalSmall
        '
        Me.txtTotalSmall.DataField = "Small"
        Me.txtTotalSmall.Height = 0.1875!
        Me.txtTotalSmall.Left = 2.5!
        Me.txtTotalSmall.Name = "txtTotalSmall"
        Me.txtTotalSmall.Style = "text-align: right; ddo-char-set: 0"
        Me.txtTotalSmall.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalSmall.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalSmall.Text = "Small"
        Me.txtTotalSmall.Top = 0.062!
        Me.txtTotalSmall.Width = 1.5725!
        '
        'txtTotalMedium
        '
        Me.txtTotalMedium.DataField = "Medium"
        Me.txtTotalMedium.Height = 0.1875!
        Me.txtTotalMedium.Left = 4.146!
        Me.txtTotalMedium.Name = "txtTotalMedium"
        Me.txtTotalMedium.Style = "text-align: right; ddo-char-set: 0"
        Me.txtTotalMedium.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalMedium.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalMedium.Text = "Medium"
        Me.txtTotalMedium.Top = 0.062!
        Me.txtTotalMedium.Width = 1.5725!
        '
        'txtTotalLarge
        '
        Me.txtTotalLarge.DataField = "Large"
        Me.txtTotalLarge.Height = 0.1875!
        Me.txtTotalLarge.Left = 5.782!
        Me.txtTotalLarge.Name = "txtTotalLarge"
        Me.txtTotalLarge.Style = "text-align: right; ddo-char-set: 0"
        Me.txtTotalLarge.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalLarge.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalLarge.Text = "Large"
        Me.txtTotalLarge.Top = 0.062!
        Me.txtTotalLarge.Width = 1.5725!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.8650001!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: normal; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Total:"
        Me.Label1.Top = 0.062!
        Me.Label1.Width = 1.5725!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 2.5!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.042!
        Me.Line2.Width = 9.938!
        Me.Line2.X1 = 2.5!
        Me.Line2.X2 = 12.438!
        Me.Line2.Y1 = 0.042!
        Me.Line2.Y2 = 0.042!
        '
        'txtGrandTotal
        '
        Me.txtGrandTotal.DataField = "Large"
        Me.txtGrandTotal.Height = 0.1875!
        Me.txtGrandTotal.Left = 7.437!
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.Style = "text-align: right; ddo-char-set: 0"
        Me.txtGrandTotal.Text = "Total"
        Me.txtGrandTotal.Top = 0.062!
        Me.txtGrandTotal.Width = 1.229!
        '
        'rptAcademicRoomInventory
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.15!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-si" & _
                    "ze: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoomType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMedium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBuilding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMedium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalMedium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoomType As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSmall As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSmall As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblMedium As DataDynamics.ActiveReports.Label
    Friend WithEvents txtMedium As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblLarge As DataDynamics.ActiveReports.Label
    Private WithEvents txtLarge As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents txtTotalSmall As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalMedium As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalLarge As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents lblBuilding As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox

End Class
