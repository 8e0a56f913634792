<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptPrimeTimeUsageReport
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    'ActiveReport overrides Dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)

    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptPrimeTimeUsageReport))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.lblAcademicUnit = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblSections = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Line16 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtCourses = New DataDynamics.ActiveReports.TextBox()
        Me.txtClassMeetings = New DataDynamics.ActiveReports.TextBox()
        Me.txtClassHours = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox7 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox8 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalSections = New DataDynamics.ActiveReports.TextBox()
        Me.txtPercentInPrimeTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtSeatFill = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader()
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter()
        Me.txtTotalCourses = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.Line8 = New DataDynamics.ActiveReports.Line()
        Me.txtTotalClassMeetings = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalClassHours = New DataDynamics.ActiveReports.TextBox()
        Me.txtClassMeetingsPercent = New DataDynamics.ActiveReports.TextBox()
        Me.txtClassHoursPercent = New DataDynamics.ActiveReports.TextBox()
        Me.txtGrandTotalSections = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalPercentInPrimeTime = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAcademicUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClassMeetings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClassHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalSections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercentInPrimeTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalCourses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalClassMeetings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalClassHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClassMeetingsPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClassHoursPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalSections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalPercentInPrimeTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblAcademicUnit, Me.txtReportComment, Me.lblSections, Me.Label5, Me.Label6, Me.Label9, Me.Label10, Me.Label1, Me.Label2, Me.Label3, Me.Line16})
        Me.PageHeader.Height = 1.083333!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Example Company Ltd."
        Me.lblCompanyName.Top = 0.0505!
        Me.lblCompanyName.Width = 3.9375!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.125!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Prime Time Usage Report"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'lblAcademicUnit
        '
        Me.lblAcademicUnit.Height = 0.1875!
        Me.lblAcademicUnit.HyperLink = Nothing
        Me.lblAcademicUnit.Left = 0.0625!
        Me.lblAcademicUnit.Name = "lblAcademicUnit"
        Me.lblAcademicUnit.Style = "font-weight: bold"
        Me.lblAcademicUnit.Text = "Unit"
        Me.lblAcademicUnit.Top = 0.875!
        Me.lblAcademicUnit.Width = 2.35!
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
        'lblSections
        '
        Me.lblSections.Height = 0.1875!
        Me.lblSections.HyperLink = Nothing
        Me.lblSections.Left = 2.5!
        Me.lblSections.Name = "lblSections"
        Me.lblSections.Style = "font-weight: bold; text-align: right"
        Me.lblSections.Text = "Sections"
        Me.lblSections.Top = 0.8750001!
        Me.lblSections.Width = 0.8125!
        '
        'Label5
        '
        Me.Label5.Height = 0.3605!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.239!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; text-align: right"
        Me.Label5.Text = "Class Meetings"
        Me.Label5.Top = 0.702!
        Me.Label5.Width = 0.8124995!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 6.687!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-weight: bold; text-align: right"
        Me.Label6.Text = "Class Hours"
        Me.Label6.Top = 0.8750001!
        Me.Label6.Width = 0.9375!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 6.114!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-weight: bold; text-align: right"
        Me.Label9.Text = "% "
        Me.Label9.Top = 0.875!
        Me.Label9.Width = 0.5!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 7.687!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-weight: bold; text-align: right"
        Me.Label10.Text = "% "
        Me.Label10.Top = 0.8750001!
        Me.Label10.Width = 0.5!
        '
        'Label1
        '
        Me.Label1.Height = 0.3605!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 3.417!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: bold; text-align: right"
        Me.Label1.Text = "Total Sections"
        Me.Label1.Top = 0.702!
        Me.Label1.Width = 0.6670001!
        '
        'Label2
        '
        Me.Label2.Height = 0.36!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 4.177!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; text-align: right"
        Me.Label2.Text = "% Sections In Prime Time"
        Me.Label2.Top = 0.703!
        Me.Label2.Width = 1.0!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 8.26!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: bold; text-align: right"
        Me.Label3.Text = "Avg. Seat Fill %"
        Me.Label3.Top = 0.8750001!
        Me.Label3.Width = 1.094001!
        '
        'Line16
        '
        Me.Line16.Height = 0.0!
        Me.Line16.Left = 0.0!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 1.0625!
        Me.Line16.Width = 10.0!
        Me.Line16.X1 = 0.0!
        Me.Line16.X2 = 10.0!
        Me.Line16.Y1 = 1.0625!
        Me.Line16.Y2 = 1.0625!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtCourses, Me.txtClassMeetings, Me.txtClassHours, Me.TextBox7, Me.TextBox8, Me.txtTotalSections, Me.txtPercentInPrimeTime, Me.txtSeatFill})
        Me.Detail.Height = 0.2291667!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "Description"
        Me.txtDescription.Height = 0.1875!
        Me.txtDescription.Left = 0.0875!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Text = "Description"
        Me.txtDescription.Top = 0.0!
        Me.txtDescription.Width = 2.35!
        '
        'txtCourses
        '
        Me.txtCourses.DataField = "Courses"
        Me.txtCourses.Height = 0.1875!
        Me.txtCourses.Left = 2.5!
        Me.txtCourses.Name = "txtCourses"
        Me.txtCourses.OutputFormat = resources.GetString("txtCourses.OutputFormat")
        Me.txtCourses.Style = "text-align: right"
        Me.txtCourses.Text = "Courses"
        Me.txtCourses.Top = 0.0!
        Me.txtCourses.Width = 0.8125!
        '
        'txtClassMeetings
        '
        Me.txtClassMeetings.DataField = "ClassMeetings"
        Me.txtClassMeetings.Height = 0.1875!
        Me.txtClassMeetings.Left = 5.239!
        Me.txtClassMeetings.Name = "txtClassMeetings"
        Me.txtClassMeetings.OutputFormat = resources.GetString("txtClassMeetings.OutputFormat")
        Me.txtClassMeetings.Style = "text-align: right"
        Me.txtClassMeetings.Text = "ClassMeetings"
        Me.txtClassMeetings.Top = 0.0!
        Me.txtClassMeetings.Width = 0.8125!
        '
        'txtClassHours
        '
        Me.txtClassHours.DataField = "ClassHours"
        Me.txtClassHours.Height = 0.1875!
        Me.txtClassHours.Left = 6.687!
        Me.txtClassHours.Name = "txtClassHours"
        Me.txtClassHours.OutputFormat = resources.GetString("txtClassHours.OutputFormat")
        Me.txtClassHours.Style = "text-align: right"
        Me.txtClassHours.Text = "ClassHours"
        Me.txtClassHours.Top = 5.960464E-08!
        Me.txtClassHours.Width = 0.9375!
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "MC"
        Me.TextBox7.Height = 0.1875!
        Me.TextBox7.Left = 6.114!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = resources.GetString("TextBox7.OutputFormat")
        Me.TextBox7.Style = "text-align: right"
        Me.TextBox7.Text = "100.00"
        Me.TextBox7.Top = 0.0!
        Me.TextBox7.Width = 0.5!
        '
        'TextBox8
        '
        Me.TextBox8.DataField = "HC"
        Me.TextBox8.Height = 0.1875!
        Me.TextBox8.Left = 7.687!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.OutputFormat = resources.GetString("TextBox8.OutputFormat")
        Me.TextBox8.Style = "text-align: right"
        Me.TextBox8.Text = "100.00"
        Me.TextBox8.Top = 5.960464E-08!
        Me.TextBox8.Width = 0.5!
        '
        'txtTotalSections
        '
        Me.txtTotalSections.DataField = "TotalCourses"
        Me.txtTotalSections.Height = 0.1875!
        Me.txtTotalSections.Left = 3.417!
        Me.txtTotalSections.Name = "txtTotalSections"
        Me.txtTotalSections.OutputFormat = resources.GetString("txtTotalSections.OutputFormat")
        Me.txtTotalSections.Style = "text-align: right"
        Me.txtTotalSections.Text = "TotalCourses"
        Me.txtTotalSections.Top = 0.0!
        Me.txtTotalSections.Width = 0.6670001!
        '
        'txtPercentInPrimeTime
        '
        Me.txtPercentInPrimeTime.DataField = "CC"
        Me.txtPercentInPrimeTime.Height = 0.1875!
        Me.txtPercentInPrimeTime.Left = 4.177!
        Me.txtPercentInPrimeTime.Name = "txtPercentInPrimeTime"
        Me.txtPercentInPrimeTime.OutputFormat = resources.GetString("txtPercentInPrimeTime.OutputFormat")
        Me.txtPercentInPrimeTime.Style = "text-align: right"
        Me.txtPercentInPrimeTime.Text = "100.00"
        Me.txtPercentInPrimeTime.Top = 0.0!
        Me.txtPercentInPrimeTime.Width = 1.0!
        '
        'txtSeatFill
        '
        Me.txtSeatFill.DataField = "SeatFill"
        Me.txtSeatFill.Height = 0.1875!
        Me.txtSeatFill.Left = 8.26!
        Me.txtSeatFill.Name = "txtSeatFill"
        Me.txtSeatFill.OutputFormat = resources.GetString("txtSeatFill.OutputFormat")
        Me.txtSeatFill.Style = "text-align: right"
        Me.txtSeatFill.Text = "SeatFill"
        Me.txtSeatFill.Top = 0.0!
        Me.txtSeatFill.Width = 1.094001!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3958333!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.07291666!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.07291666!
        Me.Line3.Y2 = 0.07291666!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.0!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1354167!
        Me.lblTELLERA.Width = 2.0!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.006944444!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1428611!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.6875!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1354167!
        Me.lblPages.Width = 2.3125!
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
        Me.txtPageNumber.Top = 0.1354167!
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
        Me.txtNumberOfPages.Top = 0.1354167!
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
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalCourses, Me.txtTotal, Me.Line8, Me.txtTotalClassMeetings, Me.txtTotalClassHours, Me.txtClassMeetingsPercent, Me.txtClassHoursPercent, Me.txtGrandTotalSections, Me.txtTotalPercentInPrimeTime})
        Me.ReportFooter.Height = 0.3958333!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtTotalCourses
        '
        Me.txtTotalCourses.DataField = "Courses"
        Me.txtTotalCourses.Height = 0.1875!
        Me.txtTotalCourses.Left = 2.5!
        Me.txtTotalCourses.Name = "txtTotalCourses"
        Me.txtTotalCourses.OutputFormat = resources.GetString("txtTotalCourses.OutputFormat")
        Me.txtTotalCourses.Style = "text-align: right"
        Me.txtTotalCourses.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalCourses.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalCourses.Text = "Courses"
        Me.txtTotalCourses.Top = 0.125!
        Me.txtTotalCourses.Width = 0.8125!
        '
        'txtTotal
        '
        Me.txtTotal.Height = 0.1875!
        Me.txtTotal.Left = 1.882!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Style = "text-align: right"
        Me.txtTotal.Text = "Total"
        Me.txtTotal.Top = 0.125!
        Me.txtTotal.Width = 0.5!
        '
        'Line8
        '
        Me.Line8.Height = 0.003000006!
        Me.Line8.Left = 2.5!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.07!
        Me.Line8.Width = 5.687!
        Me.Line8.X1 = 2.5!
        Me.Line8.X2 = 8.187!
        Me.Line8.Y1 = 0.07300001!
        Me.Line8.Y2 = 0.07!
        '
        'txtTotalClassMeetings
        '
        Me.txtTotalClassMeetings.DataField = "ClassMeetings"
        Me.txtTotalClassMeetings.Height = 0.1875!
        Me.txtTotalClassMeetings.Left = 5.239!
        Me.txtTotalClassMeetings.Name = "txtTotalClassMeetings"
        Me.txtTotalClassMeetings.OutputFormat = resources.GetString("txtTotalClassMeetings.OutputFormat")
        Me.txtTotalClassMeetings.Style = "text-align: right"
        Me.txtTotalClassMeetings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalClassMeetings.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalClassMeetings.Text = "ClassMeetings"
        Me.txtTotalClassMeetings.Top = 0.125!
        Me.txtTotalClassMeetings.Width = 0.8125!
        '
        'txtTotalClassHours
        '
        Me.txtTotalClassHours.DataField = "ClassHours"
        Me.txtTotalClassHours.Height = 0.1875!
        Me.txtTotalClassHours.Left = 6.687!
        Me.txtTotalClassHours.Name = "txtTotalClassHours"
        Me.txtTotalClassHours.OutputFormat = resources.GetString("txtTotalClassHours.OutputFormat")
        Me.txtTotalClassHours.Style = "text-align: right"
        Me.txtTotalClassHours.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalClassHours.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalClassHours.Text = "ClassHours"
        Me.txtTotalClassHours.Top = 0.1250001!
        Me.txtTotalClassHours.Width = 0.9375!
        '
        'txtClassMeetingsPercent
        '
        Me.txtClassMeetingsPercent.Height = 0.1875!
        Me.txtClassMeetingsPercent.Left = 6.114!
        Me.txtClassMeetingsPercent.Name = "txtClassMeetingsPercent"
        Me.txtClassMeetingsPercent.OutputFormat = resources.GetString("txtClassMeetingsPercent.OutputFormat")
        Me.txtClassMeetingsPercent.Style = "text-align: right"
        Me.txtClassMeetingsPercent.Text = "100.00"
        Me.txtClassMeetingsPercent.Top = 0.125!
        Me.txtClassMeetingsPercent.Width = 0.5!
        '
        'txtClassHoursPercent
        '
        Me.txtClassHoursPercent.Height = 0.1875!
        Me.txtClassHoursPercent.Left = 7.687!
        Me.txtClassHoursPercent.Name = "txtClassHoursPercent"
        Me.txtClassHoursPercent.OutputFormat = resources.GetString("txtClassHoursPercent.OutputFormat")
        Me.txtClassHoursPercent.Style = "text-align: right"
        Me.txtClassHoursPercent.Text = "100.00"
        Me.txtClassHoursPercent.Top = 0.1250001!
        Me.txtClassHoursPercent.Width = 0.5!
        '
        'txtGrandTotalSections
        '
        Me.txtGrandTotalSections.DataField = "TotalCourses"
        Me.txtGrandTotalSections.Height = 0.1875!
        Me.txtGrandTotalSections.Left = 3.417!
        Me.txtGrandTotalSections.Name = "txtGrandTotalSections"
        Me.txtGrandTotalSections.OutputFormat = resources.GetString("txtGrandTotalSections.OutputFormat")
        Me.txtGrandTotalSections.Style = "text-align: right"
        Me.txtGrandTotalSections.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalSections.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtGrandTotalSections.Text = "TotalCourses"
        Me.txtGrandTotalSections.Top = 0.125!
        Me.txtGrandTotalSections.Width = 0.6670001!
        '
        'txtTotalPercentInPrimeTime
        '
        Me.txtTotalPercentInPrimeTime.DataField = "CC"
        Me.txtTotalPercentInPrimeTime.Height = 0.1875!
        Me.txtTotalPercentInPrimeTime.Left = 4.177!
        Me.txtTotalPercentInPrimeTime.Name = "txtTotalPercentInPrimeTime"
        Me.txtTotalPercentInPrimeTime.OutputFormat = resources.GetString("txtTotalPercentInPrimeTime.OutputFormat")
        Me.txtTotalPercentInPrimeTime.Style = "text-align: right"
        Me.txtTotalPercentInPrimeTime.Text = "100.00"
        Me.txtTotalPercentInPrimeTime.Top = 0.125!
        Me.txtTotalPercentInPrimeTime.Width = 1.0!
        '
        'rptPrimeTimeUsageReport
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
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; f" & _
                    "ont-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAcademicUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClassMeetings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClassHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalSections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercentInPrimeTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalCourses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalClassMeetings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalClassHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClassMeetingsPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClassHoursPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalSections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalPercentInPrimeTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAcademicUnit As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblSections As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCourses As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClassMeetings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClassHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalCourses As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTotalClassMeetings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalClassHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClassMeetingsPercent As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClassHoursPercent As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtTotalSections As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPercentInPrimeTime As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents txtSeatFill As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtGrandTotalSections As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalPercentInPrimeTime As DataDynamics.ActiveReports.TextBox
End Class
