<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class rptReportCriteria
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        '   This call is required by the Active Report Designer.

        'Adding the Initialize code to the sub New methodc
        InitializeComponent()
    End Sub


    '   NOTE:   The following procedure is required by the ActiveReports Designer
    '   It can be modified using the ActiveReports Designer.
    '   Do not modify it using the code editor.
    '_______________________________________________________________________________

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Components IsNot Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptReportCriteria))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.lblReport = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.subBuildings = New DataDynamics.ActiveReports.SubReport
        Me.subStatuses = New DataDynamics.ActiveReports.SubReport
        Me.subCategories = New DataDynamics.ActiveReports.SubReport
        Me.subRoomTypes = New DataDynamics.ActiveReports.SubReport
        Me.subEventTypes = New DataDynamics.ActiveReports.SubReport
        Me.subGroupTypes = New DataDynamics.ActiveReports.SubReport
        Me.subFloors = New DataDynamics.ActiveReports.SubReport
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ghReportHeader = New DataDynamics.ActiveReports.GroupHeader
        Me.txtStartDate = New DataDynamics.ActiveReports.TextBox
        Me.txtEndDate = New DataDynamics.ActiveReports.TextBox
        Me.txtReport = New DataDynamics.ActiveReports.TextBox
        Me.txtStartTime = New DataDynamics.ActiveReports.TextBox
        Me.txtEndTime = New DataDynamics.ActiveReports.TextBox
        Me.txtFormat = New DataDynamics.ActiveReports.TextBox
        Me.gfReportHeader = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label2, Me.Label3, Me.lblReport, Me.Label1, Me.Label5, Me.Label6, Me.Label7, Me.Line4})
        Me.PageHeader.Height = 0.8125!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Contoso Facilities"
        Me.lblCompanyName.Top = 0.063!
        Me.lblCompanyName.Width = 3.9375!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 4.25!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; text-align: right"
        Me.Label2.Text = "Start Date"
        Me.Label2.Top = 0.6000001!
        Me.Label2.Width = 0.75!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 5.0625!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: bold; text-align: right"
        Me.Label3.Text = "End Date"
        Me.Label3.Top = 0.6000001!
        Me.Label3.Width = 0.75!
        '
        'lblReport
        '
        Me.lblReport.Height = 0.1875!
        Me.lblReport.HyperLink = Nothing
        Me.lblReport.Left = 0.0625!
        Me.lblReport.Name = "lblReport"
        Me.lblReport.Style = "font-weight: bold"
        Me.lblReport.Text = "Report"
        Me.lblReport.Top = 0.6000001!
        Me.lblReport.Width = 2.125!
        '
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Report Criteria"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 3.375!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.875!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; text-align: right"
        Me.Label5.Text = "Start Time"
        Me.Label5.Top = 0.6000001!
        Me.Label5.Width = 0.75!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 6.6875!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-weight: bold; text-align: right"
        Me.Label6.Text = "End Time"
        Me.Label6.Top = 0.6000001!
        Me.Label6.Width = 0.75!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.25!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-weight: bold"
        Me.Label7.Text = "Format"
        Me.Label7.Top = 0.6000001!
        Me.Label7.Width = 1.9375!
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 0.006944444!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.7875!
        Me.Line4.Width = 7.5!
        Me.Line4.X1 = 0.006944444!
        Me.Line4.X2 = 7.506945!
        Me.Line4.Y1 = 0.7875!
        Me.Line4.Y2 = 0.7875!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.subBuildings, Me.subStatuses, Me.subCategories, Me.subRoomTypes, Me.subEventTypes, Me.subGroupTypes, Me.subFloors})
        Me.Detail.Height = 1.364583!
        Me.Detail.Name = "Detail"
        '
        'subBuildings
        '
        Me.subBuildings.CloseBorder = False
        Me.subBuildings.Height = 0.1875!
        Me.subBuildings.Left = 0.0625!
        Me.subBuildings.Name = "subBuildings"
        Me.subBuildings.Report = Nothing
        Me.subBuildings.Top = 0.0!
        Me.subBuildings.Width = 7.375!
        '
        'subStatuses
        '
        Me.subStatuses.CloseBorder = False
        Me.subStatuses.Height = 0.1875!
        Me.subStatuses.Left = 0.0625!
        Me.subStatuses.Name = "subStatuses"
        Me.subStatuses.Report = Nothing
        Me.subStatuses.Top = 0.375!
        Me.subStatuses.Width = 7.375!
        '
        'subCategories
        '
        Me.subCategories.CloseBorder = False
        Me.subCategories.Height = 0.1875!
        Me.subCategories.Left = 0.0625!
        Me.subCategories.Name = "subCategories"
        Me.subCategories.Report = Nothing
        Me.subCategories.Top = 0.1875!
        Me.subCategories.Width = 7.375!
        '
        'subRoomTypes
        '
        Me.subRoomTypes.CloseBorder = False
        Me.subRoomTypes.Height = 0.1875!
        Me.subRoomTypes.Left = 0.0625!
        Me.subRoomTypes.Name = "subRoomTypes"
        Me.subRoomTypes.Report = Nothing
        Me.subRoomTypes.Top = 0.5625!
        Me.subRoomTypes.Width = 7.375!
        '
        'subEventTypes
        '
        Me.subEventTypes.CloseBorder = False
        Me.subEventTypes.Height = 0.1875!
        Me.subEventTypes.Left = 0.0625!
        Me.subEventTypes.Name = "subEventTypes"
        Me.subEventTypes.Report = Nothing
        Me.subEventTypes.Top = 0.75!
        Me.subEventTypes.Width = 7.375!
        '
        'subGroupTypes
        '
        Me.subGroupTypes.CloseBorder = False
        Me.subGroupTypes.Height = 0.1875!
        Me.subGroupTypes.Left = 0.0625!
        Me.subGroupTypes.Name = "subGroupTypes"
        Me.subGroupTypes.Report = Nothing
        Me.subGroupTypes.Top = 0.9375!
        Me.subGroupTypes.Width = 7.375!
        '
        'subFloors
        '
        Me.subFloors.CloseBorder = False
        Me.subFloors.Height = 0.1875!
        Me.subFloors.Left = 0.0625!
        Me.subFloors.Name = "subFloors"
        Me.subFloors.Report = Nothing
        Me.subFloors.Top = 1.125!
        Me.subFloors.Width = 7.375!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3847222!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0625!
        Me.Line3.Width = 7.5!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 7.5!
        Me.Line3.Y1 = 0.0625!
        Me.Line3.Y2 = 0.0625!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 2.4375!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.125!
        Me.lblTELLERA.Width = 2.625!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.0!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1255!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 5.125!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.125!
        Me.lblPages.Width = 2.3125!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 5.0625!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.125!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 5.3125!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.125!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'ghReportHeader
        '
        Me.ghReportHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtStartDate, Me.txtEndDate, Me.txtReport, Me.txtStartTime, Me.txtEndTime, Me.txtFormat})
        Me.ghReportHeader.Height = 0.2291667!
        Me.ghReportHeader.Name = "ghReportHeader"
        Me.ghReportHeader.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'txtStartDate
        '
        Me.txtStartDate.Height = 0.1875!
        Me.txtStartDate.Left = 4.25!
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Style = "text-align: right; ddo-char-set: 0"
        Me.txtStartDate.Text = "StartDate"
        Me.txtStartDate.Top = 0.0!
        Me.txtStartDate.Width = 0.75!
        '
        'txtEndDate
        '
        Me.txtEndDate.Height = 0.1875!
        Me.txtEndDate.Left = 5.0625!
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Style = "text-align: right; ddo-char-set: 0"
        Me.txtEndDate.Text = "EndDate"
        Me.txtEndDate.Top = 0.0!
        Me.txtEndDate.Width = 0.75!
        '
        'txtReport
        '
        Me.txtReport.Height = 0.1875!
        Me.txtReport.Left = 0.0625!
        Me.txtReport.Name = "txtReport"
        Me.txtReport.Style = "ddo-char-set: 0"
        Me.txtReport.Text = "Report"
        Me.txtReport.Top = 0.0!
        Me.txtReport.Width = 2.125!
        '
        'txtStartTime
        '
        Me.txtStartTime.Height = 0.1875!
        Me.txtStartTime.Left = 5.875!
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.Style = "text-align: right; ddo-char-set: 0"
        Me.txtStartTime.Text = Nothing
        Me.txtStartTime.Top = 0.0!
        Me.txtStartTime.Width = 0.75!
        '
        'txtEndTime
        '
        Me.txtEndTime.Height = 0.1875!
        Me.txtEndTime.Left = 6.6875!
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Style = "text-align: right; ddo-char-set: 0"
        Me.txtEndTime.Text = Nothing
        Me.txtEndTime.Top = 0.0!
        Me.txtEndTime.Width = 0.75!
        '
        'txtFormat
        '
        Me.txtFormat.Height = 0.1875!
        Me.txtFormat.Left = 2.25!
        Me.txtFormat.Name = "txtFormat"
        Me.txtFormat.Style = "ddo-char-set: 0"
        Me.txtFormat.Text = "Format"
        Me.txtFormat.Top = 0.0!
        Me.txtFormat.Width = 1.9375!
        '
        'gfReportHeader
        '
        Me.gfReportHeader.Height = 0.0!
        Me.gfReportHeader.Name = "gfReportHeader"
        '
        'rptReportCriteria
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghReportHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfReportHeader)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; fo" & _
                    "nt-size: 16pt; font-size-adjust: inherit; font-stretch: inherit", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bold" & _
                    "; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; fo" & _
                    "nt-size: 13pt; font-size-adjust: inherit; font-stretch: inherit", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghReportHeader As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfReportHeader As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReport As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents subBuildings As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subStatuses As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subCategories As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subRoomTypes As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subEventTypes As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subGroupTypes As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subFloors As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStartDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEndDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReport As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStartTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEndTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFormat As DataDynamics.ActiveReports.TextBox
End Class
