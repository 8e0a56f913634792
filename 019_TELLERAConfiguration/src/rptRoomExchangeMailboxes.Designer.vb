<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptRoomExchangeMailboxes
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso MyBase.Components IsNot Nothing Then
            MyBase.Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " ActiveReports Designer generated code "

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

	<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRoomExchangeMailboxes))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblRoomDescription = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.lblRoom = New DataDynamics.ActiveReports.Label
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtExchangeMailbox = New DataDynamics.ActiveReports.TextBox
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.CategoryGroupDescription = New DataDynamics.ActiveReports.TextBox
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.lblRoomID = New DataDynamics.ActiveReports.Label
        Me.txtRoomID = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExchangeMailbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryGroupDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoomID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblRoomDescription, Me.Label5, Me.lblRoom, Me.lblRoomID, Me.Line10})
        Me.PageHeader.Height = 0.8631945!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company, Inc."
        Me.lblCompanyName.Top = 0.0625!
        Me.lblCompanyName.Width = 4.75!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 6.5!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Room Exchange Mailboxes"
        Me.lblReportTitle.Top = 0.0625!
        Me.lblReportTitle.Width = 3.4375!
        '
        'lblRoomDescription
        '
        Me.lblRoomDescription.Height = 0.1875!
        Me.lblRoomDescription.HyperLink = Nothing
        Me.lblRoomDescription.Left = 2.208!
        Me.lblRoomDescription.Name = "lblRoomDescription"
        Me.lblRoomDescription.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblRoomDescription.Text = "Description"
        Me.lblRoomDescription.Top = 0.625!
        Me.lblRoomDescription.Width = 2.0725!
        '
        'Label5
        '
        Me.Label5.Height = 0.188!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.707583!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; ddo-char-set: 0"
        Me.Label5.Text = "Exchange Mailbox"
        Me.Label5.Top = 0.625!
        Me.Label5.Width = 4.229417!
        '
        'lblRoom
        '
        Me.lblRoom.Height = 0.1875!
        Me.lblRoom.HyperLink = Nothing
        Me.lblRoom.Left = 0.0625!
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblRoom.Text = "Room"
        Me.lblRoom.Top = 0.625!
        Me.lblRoom.Width = 2.0725!
        '
        'Line10
        '
        Me.Line10.Height = 0!
        Me.Line10.Left = 0.0625!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.8125!
        Me.Line10.Width = 9.875!
        Me.Line10.X1 = 0.0625!
        Me.Line10.X2 = 9.9375!
        Me.Line10.Y1 = 0.8125!
        Me.Line10.Y2 = 0.8125!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtExchangeMailbox, Me.txtRoom, Me.txtRoomID})
        Me.Detail.Height = 0.2291667!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "RoomDescription"
        Me.txtDescription.Height = 0.1875!
        Me.txtDescription.Left = 2.208!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Style = "ddo-char-set: 0"
        Me.txtDescription.Text = "RoomDescription"
        Me.txtDescription.Top = 0!
        Me.txtDescription.Width = 2.0725!
        '
        'txtExchangeMailbox
        '
        Me.txtExchangeMailbox.DataField = "ExchangeMailbox"
        Me.txtExchangeMailbox.Height = 0.188!
        Me.txtExchangeMailbox.Left = 5.718!
        Me.txtExchangeMailbox.Name = "txtExchangeMailbox"
        Me.txtExchangeMailbox.Style = "ddo-char-set: 0"
        Me.txtExchangeMailbox.Text = "ExchangeMailbox"
        Me.txtExchangeMailbox.Top = 0!
        Me.txtExchangeMailbox.Width = 4.219!
        '
        'txtRoom
        '
        Me.txtRoom.DataField = "Room"
        Me.txtRoom.Height = 0.1875!
        Me.txtRoom.Left = 0.04166674!
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.Style = "ddo-char-set: 0"
        Me.txtRoom.Text = "Room"
        Me.txtRoom.Top = 0!
        Me.txtRoom.Width = 2.0725!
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
        Me.Line3.Width = 9.875!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 9.9375!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 3.5!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1875!
        Me.lblTELLERA.Width = 3.0!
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
        Me.lblPages.Left = 7.5625!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1875!
        Me.lblPages.Width = 2.375!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.5625!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.1875!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 7.8125!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.1875!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.CategoryGroupDescription})
        Me.GroupHeader1.DataField = "BuildingDescription"
        Me.GroupHeader1.Height = 0.3534722!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'CategoryGroupDescription
        '
        Me.CategoryGroupDescription.DataField = "BuildingDescription"
        Me.CategoryGroupDescription.Height = 0.25!
        Me.CategoryGroupDescription.Left = 0.0625!
        Me.CategoryGroupDescription.Name = "CategoryGroupDescription"
        Me.CategoryGroupDescription.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 0"
        Me.CategoryGroupDescription.Text = "BuildingDescription"
        Me.CategoryGroupDescription.Top = 0!
        Me.CategoryGroupDescription.Width = 3.3125!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.1145833!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'lblRoomID
        '
        Me.lblRoomID.Height = 0.1875!
        Me.lblRoomID.HyperLink = Nothing
        Me.lblRoomID.Left = 4.354!
        Me.lblRoomID.Name = "lblRoomID"
        Me.lblRoomID.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblRoomID.Text = "Room ID"
        Me.lblRoomID.Top = 0.625!
        Me.lblRoomID.Width = 1.27!
        '
        'txtRoomID
        '
        Me.txtRoomID.DataField = "RoomID"
        Me.txtRoomID.Height = 0.1875!
        Me.txtRoomID.Left = 4.354!
        Me.txtRoomID.Name = "txtRoomID"
        Me.txtRoomID.Style = "ddo-char-set: 0"
        Me.txtRoomID.Text = "RoomID"
        Me.txtRoomID.Top = 0!
        Me.txtRoomID.Width = 1.27!
        '
        'rptRoomExchangeMailboxes
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.15!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 9.989583!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font" &
            "-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExchangeMailbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryGroupDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoomID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Friend WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoomDescription As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtExchangeMailbox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CategoryGroupDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblRoomID As DataDynamics.ActiveReports.Label
    Private WithEvents txtRoomID As DataDynamics.ActiveReports.TextBox
#End Region
End Class
