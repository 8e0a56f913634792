<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptCancellationSummary
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Required by the Visual Basic .NET Windows Form Designer
    Public Sub New()
        MyBase.New()
        'This call is required by the Visual Basic .NET Report Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter


    'NOTE: The following procedure is required by the Visual Basic .NET Report Designer
    'It can be modified using the Visual Basic .NET Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptCancellationSummary))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.lblEventType = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.lblEventName = New DataDynamics.ActiveReports.Label
        Me.lblAmount = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtFirstBooking = New DataDynamics.ActiveReports.TextBox
        Me.txtLastBooking = New DataDynamics.ActiveReports.TextBox
        Me.txtEventType = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox
        Me.txtAltContact = New DataDynamics.ActiveReports.TextBox
        Me.txtContact = New DataDynamics.ActiveReports.TextBox
        Me.txtReason = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox
        Me.lblCurrencyTotal = New DataDynamics.ActiveReports.TextBox
        Me.Line12 = New DataDynamics.ActiveReports.Line
        Me.ghCurrency = New DataDynamics.ActiveReports.GroupHeader
        Me.gfCurrency = New DataDynamics.ActiveReports.GroupFooter
        Me.txtCurrencyDescription = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReason, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Label2, Me.lblGroup, Me.lblEventType, Me.Label6, Me.lblEventName, Me.lblAmount, Me.Label7, Me.txtReportComment, Me.Label8, Me.Line5})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "SelvaLin and Associates, Inc."
        Me.lblCompanyName.Top = 0.0505!
        Me.lblCompanyName.Width = 3.9375!
        '
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Cancellation Summary"
        Me.Label1.Top = 0.05!
        Me.Label1.Width = 5.875!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.15!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "First"
        Me.Label2.Top = 0.6000001!
        Me.Label2.Width = 0.6625001!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 1.5875!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Top = 0.6000001!
        Me.lblGroup.Width = 1.85!
        '
        'lblEventType
        '
        Me.lblEventType.Height = 0.1875!
        Me.lblEventType.HyperLink = Nothing
        Me.lblEventType.Left = 6.25!
        Me.lblEventType.Name = "lblEventType"
        Me.lblEventType.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEventType.Text = "Event Type"
        Me.lblEventType.Top = 0.6000001!
        Me.lblEventType.Width = 1.3!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.875!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label6.Text = "Last"
        Me.Label6.Top = 0.6000001!
        Me.Label6.Width = 0.6625001!
        '
        'lblEventName
        '
        Me.lblEventName.Height = 0.1875!
        Me.lblEventName.HyperLink = Nothing
        Me.lblEventName.Left = 4.25!
        Me.lblEventName.Name = "lblEventName"
        Me.lblEventName.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEventName.Text = "EventName"
        Me.lblEventName.Top = 0.6000001!
        Me.lblEventName.Width = 1.962501!
        '
        'lblAmount
        '
        Me.lblAmount.Height = 0.1875!
        Me.lblAmount.HyperLink = Nothing
        Me.lblAmount.Left = 7.625!
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblAmount.Text = "Amount"
        Me.lblAmount.Top = 0.6000001!
        Me.lblAmount.Width = 0.8625!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 3.4875!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Res ID"
        Me.Label7.Top = 0.6000001!
        Me.Label7.Width = 0.6729174!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 1.75!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.35!
        Me.txtReportComment.Width = 6.5!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 8.5625!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 8pt; font-weight: bold"
        Me.Label8.Text = "Reason"
        Me.Label8.Top = 0.6000001!
        Me.Label8.Width = 1.3625!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.7875!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 0.7875!
        Me.Line5.Y2 = 0.7875!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtFirstBooking, Me.txtLastBooking, Me.txtEventType, Me.txtGroupName, Me.txtEventName, Me.txtAmount, Me.txtReservationID, Me.txtAltContact, Me.txtContact, Me.txtReason})
        Me.Detail.Height = 0.5506945!
        Me.Detail.Name = "Detail"
        '
        'txtFirstBooking
        '
        Me.txtFirstBooking.DataField = "FirstBooking"
        Me.txtFirstBooking.Height = 0.166!
        Me.txtFirstBooking.Left = 0.15!
        Me.txtFirstBooking.Name = "txtFirstBooking"
        Me.txtFirstBooking.Style = "font-size: 8pt; text-align: right"
        Me.txtFirstBooking.Text = "FirstBooking"
        Me.txtFirstBooking.Top = 0!
        Me.txtFirstBooking.Width = 0.6625001!
        '
        'txtLastBooking
        '
        Me.txtLastBooking.DataField = "LastBooking"
        Me.txtLastBooking.Height = 0.166!
        Me.txtLastBooking.Left = 0.875!
        Me.txtLastBooking.Name = "txtLastBooking"
        Me.txtLastBooking.Style = "font-size: 8pt; text-align: right"
        Me.txtLastBooking.Text = "LastBooking"
        Me.txtLastBooking.Top = 0!
        Me.txtLastBooking.Width = 0.6625001!
        '
        'txtEventType
        '
        Me.txtEventType.DataField = "EventType"
        Me.txtEventType.Height = 0.166!
        Me.txtEventType.Left = 6.25!
        Me.txtEventType.Name = "txtEventType"
        Me.txtEventType.Style = "font-size: 8pt"
        Me.txtEventType.Text = "EventType"
        Me.txtEventType.Top = 0!
        Me.txtEventType.Width = 1.3!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.166!
        Me.txtGroupName.Left = 1.5875!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 8pt"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0!
        Me.txtGroupName.Width = 1.85!
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.166!
        Me.txtEventName.Left = 4.25!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 8pt"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0!
        Me.txtEventName.Width = 1.975!
        '
        'txtAmount
        '
        Me.txtAmount.CanGrow = False
        Me.txtAmount.CanShrink = True
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.Height = 0.166!
        Me.txtAmount.Left = 7.625!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Style = "font-size: 8pt; text-align: right"
        Me.txtAmount.Text = "Amount"
        Me.txtAmount.Top = 0!
        Me.txtAmount.Width = 0.875!
        '
        'txtReservationID
        '
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.Height = 0.166!
        Me.txtReservationID.Left = 3.4875!
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Style = "font-size: 8pt; text-align: right"
        Me.txtReservationID.Text = "ReservationID"
        Me.txtReservationID.Top = 0!
        Me.txtReservationID.Width = 0.6729174!
        '
        'txtAltContact
        '
        Me.txtAltContact.CanShrink = True
        Me.txtAltContact.DataField = "AltContact"
        Me.txtAltContact.Height = 0.166!
        Me.txtAltContact.Left = 1.5875!
        Me.txtAltContact.Name = "txtAltContact"
        Me.txtAltContact.Style = "font-size: 8pt"
        Me.txtAltContact.Text = "AltContact"
        Me.txtAltContact.Top = 0.332!
        Me.txtAltContact.Width = 1.85!
        '
        'txtContact
        '
        Me.txtContact.CanShrink = True
        Me.txtContact.DataField = "Contact"
        Me.txtContact.Height = 0.166!
        Me.txtContact.Left = 1.5875!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Style = "font-size: 8pt"
        Me.txtContact.Text = "Contact"
        Me.txtContact.Top = 0.166!
        Me.txtContact.Width = 1.85!
        '
        'txtReason
        '
        Me.txtReason.CanShrink = True
        Me.txtReason.DataField = "Reason"
        Me.txtReason.Height = 0.166!
        Me.txtReason.Left = 8.5625!
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Style = "font-size: 8pt"
        Me.txtReason.Text = "Reason"
        Me.txtReason.Top = 0!
        Me.txtReason.Width = 1.3625!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.40625!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0.006944444!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.06944445!
        Me.Line3.Width = 9.999995!
        Me.Line3.X1 = 0.006944444!
        Me.Line3.X2 = 10.00694!
        Me.Line3.Y1 = 0.06944445!
        Me.Line3.Y2 = 0.06944445!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.006945!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1319444!
        Me.lblTELLERA.Width = 2.0!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.01388889!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1393889!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.694445!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1319444!
        Me.lblPages.Width = 2.3125!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.631945!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.1319444!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 7.881945!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.1319444!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Height = 0.0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.DataField = "Amount"
        Me.txtTotalAmount.Height = 0.1875!
        Me.txtTotalAmount.Left = 7.625!
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.OutputFormat = resources.GetString("txtTotalAmount.OutputFormat")
        Me.txtTotalAmount.Style = "font-size: 8pt; text-align: right"
        Me.txtTotalAmount.SummaryGroup = "ghCurrency"
        Me.txtTotalAmount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalAmount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalAmount.Text = "Amount"
        Me.txtTotalAmount.Top = 0.056!
        Me.txtTotalAmount.Width = 0.875!
        '
        'lblCurrencyTotal
        '
        Me.lblCurrencyTotal.Height = 0.1875!
        Me.lblCurrencyTotal.Left = 5.521!
        Me.lblCurrencyTotal.Name = "lblCurrencyTotal"
        Me.lblCurrencyTotal.Style = "font-size: 8pt; text-align: right"
        Me.lblCurrencyTotal.Text = "Total"
        Me.lblCurrencyTotal.Top = 0.056!
        Me.lblCurrencyTotal.Width = 2.0415!
        '
        'Line12
        '
        Me.Line12.Height = 0!
        Me.Line12.Left = 7.625!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.0004444495!
        Me.Line12.Width = 0.8749995!
        Me.Line12.X1 = 7.625!
        Me.Line12.X2 = 8.5!
        Me.Line12.Y1 = 0.0004444495!
        Me.Line12.Y2 = 0.0004444495!
        '
        'ghCurrency
        '
        Me.ghCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCurrencyDescription})
        Me.ghCurrency.DataField = "SymbolID"
        Me.ghCurrency.Height = 0.25!
        Me.ghCurrency.Name = "ghCurrency"
        '
        'gfCurrency
        '
        Me.gfCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalAmount, Me.lblCurrencyTotal, Me.Line12})
        Me.gfCurrency.Height = 0.28125!
        Me.gfCurrency.Name = "gfCurrency"
        '
        'txtCurrencyDescription
        '
        Me.txtCurrencyDescription.DataField = "CurrencyDescription"
        Me.txtCurrencyDescription.Height = 0.1875!
        Me.txtCurrencyDescription.Left = 0.0!
        Me.txtCurrencyDescription.Name = "txtCurrencyDescription"
        Me.txtCurrencyDescription.Text = "CurrencyDescription"
        Me.txtCurrencyDescription.Top = 0.02!
        Me.txtCurrencyDescription.Width = 2.9125!
        '
        'rptCancellationSummary
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghCurrency)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfCurrency)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstBooking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastBooking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReason, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEventType As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEventName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtFirstBooking As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLastBooking As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAltContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReason As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCurrencyTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
    Private WithEvents ghCurrency As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfCurrency As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents txtCurrencyDescription As DataDynamics.ActiveReports.TextBox
End Class
