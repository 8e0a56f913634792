' Defines a landscape ActiveReports table with one line per data row: course dates, violations,
' two percentage columns, in-time-block counts and percent of total violations, each bound to a
' data column by DataField. The caller sets Term and ReportComment after construction and before
' running. ReportStart then fills the company name, the unit heading and the product label from
' global settings. Each page footer prints a date and a "Page x of y" line built from two hidden
' page-count boxes. Handler failures go to the shared ErrorHandler, so a failure in one of them
' does not stop the report.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

''' <summary>
''' One detail row per academic unit. The report footer totals use SubTotal summaries over the same
''' data fields as the detail row.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptTimeBlockViolationsSummary
    Inherits ActiveReport

#Region " Windows Form Designer generated code "

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAcademicUnit As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblSections As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtUnitDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtViolations As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInTimeBlock As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Bound to the VP column and shown under the "%" heading that follows Violations; the value is
    ''' printed as supplied, not computed here.
    ''' </summary>
    Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Bound to the NVP column and shown under the "%" heading that follows In Time Block.
    ''' </summary>
    Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' With SummaryRunning.All the subtotal never resets, so in the report footer it sums every
    ''' detail row; rows of 10 and 15 course dates give 25.
    ''' </summary>
    Friend WithEvents txtTotalCourseDates As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTotalInTimeBlock As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCourseDates As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' PercentOfTotal comes ready-made from the data; the report only formats it.
    ''' </summary>
    Private WithEvents txtPercentOfTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalViolations As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblTerm As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Has no DataField and no summary, so the footer's percent-of-total column always prints its
    ''' fixed text "100.00".
    ''' </summary>
    Private WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' The header and footer controls are created only in InitializeComponent, so the Term and
    ''' ReportComment setters work only after this constructor has run.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Components is checked because the report may have no component container to dispose.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region " ActiveReports Designer generated code "

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptTimeBlockViolationsSummary))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.lblAcademicUnit = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblSections = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Line16 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtUnitDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtViolations = New DataDynamics.ActiveReports.TextBox()
        Me.txtInTimeBlock = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox7 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCourseDates = New DataDynamics.ActiveReports.TextBox()
        Me.txtPercentOfTotal = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader()
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter()
        Me.txtTotalCourseDates = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.Line8 = New DataDynamics.ActiveReports.Line()
        Me.txtTotalInTimeBlock = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalViolations = New DataDynamics.ActiveReports.TextBox()
        Me.lblTerm = New DataDynamics.ActiveReports.Label()
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAcademicUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtViolations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInTimeBlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourseDates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercentOfTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalCourseDates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalInTimeBlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalViolations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblAcademicUnit, Me.txtReportComment, Me.lblSections, Me.Label5, Me.Label8, Me.Label9, Me.Label1, Me.Label3, Me.Line16, Me.lblTerm})
        Me.PageHeader.Height = 1.239583!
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
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.125!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Time Block Violations Summary"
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
        Me.lblAcademicUnit.Top = 1.0!
        Me.lblAcademicUnit.Width = 2.35!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 1.75!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.61!
        Me.txtReportComment.Width = 6.5!
        '
        'lblSections
        '
        Me.lblSections.Height = 0.1875!
        Me.lblSections.HyperLink = Nothing
        Me.lblSections.Left = 3.937!
        Me.lblSections.Name = "lblSections"
        Me.lblSections.Style = "font-weight: bold; text-align: right"
        Me.lblSections.Text = "Violations"
        Me.lblSections.Top = 1.0!
        Me.lblSections.Width = 0.8125!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.593!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; text-align: right"
        Me.Label5.Text = "In Time Block"
        Me.Label5.Top = 1.0!
        Me.Label5.Width = 0.9894991!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 4.823!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-weight: bold; text-align: right"
        Me.Label8.Text = "% "
        Me.Label8.Top = 1.0!
        Me.Label8.Width = 0.5!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 6.645!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-weight: bold; text-align: right"
        Me.Label9.Text = "% "
        Me.Label9.Top = 1.0!
        Me.Label9.Width = 0.5!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 2.5!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: bold; text-align: right"
        Me.Label1.Text = "Total Course Dates"
        Me.Label1.Top = 1.0!
        Me.Label1.Width = 1.365!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 7.375!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: bold; text-align: right"
        Me.Label3.Text = "% Of Total Violations"
        Me.Label3.Top = 1.0!
        Me.Label3.Width = 1.459!
        '
        'Line16
        '
        Me.Line16.Height = 0.0!
        Me.Line16.Left = 0.0!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 1.1875!
        Me.Line16.Width = 10.0!
        Me.Line16.X1 = 0.0!
        Me.Line16.X2 = 10.0!
        Me.Line16.Y1 = 1.1875!
        Me.Line16.Y2 = 1.1875!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtUnitDescription, Me.txtViolations, Me.txtInTimeBlock, Me.TextBox6, Me.TextBox7, Me.txtCourseDates, Me.txtPercentOfTotal})
        Me.Detail.Height = 0.2291667!
        Me.Detail.Name = "Detail"
        '
        'txtUnitDescription
        '
        Me.txtUnitDescription.DataField = "UnitDescription"
        Me.txtUnitDescription.Height = 0.1875!
        Me.txtUnitDescription.Left = 0.062!
        Me.txtUnitDescription.Name = "txtUnitDescription"
        Me.txtUnitDescription.Text = "UnitDescription"
        Me.txtUnitDescription.Top = 0.0!
        Me.txtUnitDescription.Width = 2.35!
        '
        'txtViolations
        '
        Me.txtViolations.DataField = "Violations"
        Me.txtViolations.Height = 0.1875!
        Me.txtViolations.Left = 3.937!
        Me.txtViolations.Name = "txtViolations"
        Me.txtViolations.OutputFormat = resources.GetString("txtViolations.OutputFormat")
        Me.txtViolations.Style = "text-align: right"
        Me.txtViolations.Text = "Violations"
        Me.txtViolations.Top = 0.0!
        Me.txtViolations.Width = 0.8125!
        '
        'txtInTimeBlock
        '
        Me.txtInTimeBlock.DataField = "InTimeBlock"
        Me.txtInTimeBlock.Height = 0.1875!
        Me.txtInTimeBlock.Left = 5.593!
        Me.txtInTimeBlock.Name = "txtInTimeBlock"
        Me.txtInTimeBlock.OutputFormat = resources.GetString("txtInTimeBlock.OutputFormat")
        Me.txtInTimeBlock.Style = "text-align: right"
        Me.txtInTimeBlock.Text = "InTimeBlock"
        Me.txtInTimeBlock.Top = 0.0!
        Me.txtInTimeBlock.Width = 0.9890003!
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "VP"
        Me.TextBox6.Height = 0.1875!
        Me.TextBox6.Left = 4.823!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = resources.GetString("TextBox6.OutputFormat")
        Me.TextBox6.Style = "text-align: right"
        Me.TextBox6.Text = "100.00"
        Me.TextBox6.Top = 0.0!
        Me.TextBox6.Width = 0.5!
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "NVP"
        Me.TextBox7.Height = 0.1875!
        Me.TextBox7.Left = 6.645!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = resources.GetString("TextBox7.OutputFormat")
        Me.TextBox7.Style = "text-align: right"
        Me.TextBox7.Text = "100.00"
        Me.TextBox7.Top = 0.0!
        Me.TextBox7.Width = 0.5!
        '
        'txtCourseDates
        '
        Me.txtCourseDates.DataField = "CourseDates"
        Me.txtCourseDates.Height = 0.1875!
        Me.txtCourseDates.Left = 2.5!
        Me.txtCourseDates.Name = "txtCourseDates"
        Me.txtCourseDates.OutputFormat = resources.GetString("txtCourseDates.OutputFormat")
        Me.txtCourseDates.Style = "text-align: right"
        Me.txtCourseDates.Text = "CourseDates"
        Me.txtCourseDates.Top = 0.0!
        Me.txtCourseDates.Width = 1.365!
        '
        'txtPercentOfTotal
        '
        Me.txtPercentOfTotal.DataField = "PercentOfTotal"
        Me.txtPercentOfTotal.Height = 0.1875!
        Me.txtPercentOfTotal.Left = 7.375!
        Me.txtPercentOfTotal.Name = "txtPercentOfTotal"
        Me.txtPercentOfTotal.OutputFormat = resources.GetString("txtPercentOfTotal.OutputFormat")
        Me.txtPercentOfTotal.Style = "text-align: right"
        Me.txtPercentOfTotal.Text = "PercentOfTotal"
        Me.txtPercentOfTotal.Top = 0.0!
        Me.txtPercentOfTotal.Width = 1.459!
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
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalCourseDates, Me.txtTotal, Me.Line8, Me.txtTotalInTimeBlock, Me.txtTotalViolations, Me.TextBox1})
        Me.ReportFooter.Height = 0.3958333!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtTotalCourseDates
        '
        Me.txtTotalCourseDates.DataField = "CourseDates"
        Me.txtTotalCourseDates.Height = 0.1875!
        Me.txtTotalCourseDates.Left = 2.5!
        Me.txtTotalCourseDates.Name = "txtTotalCourseDates"
        Me.txtTotalCourseDates.OutputFormat = resources.GetString("txtTotalCourseDates.OutputFormat")
        Me.txtTotalCourseDates.Style = "text-align: right"
        Me.txtTotalCourseDates.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalCourseDates.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalCourseDates.Text = "CourseDates"
        Me.txtTotalCourseDates.Top = 0.125!
        Me.txtTotalCourseDates.Width = 1.365!
        '
        'txtTotal
        '
        Me.txtTotal.Height = 0.1875!
        Me.txtTotal.Left = 1.912!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Style = "text-align: right"
        Me.txtTotal.Text = "Total"
        Me.txtTotal.Top = 0.125!
        Me.txtTotal.Width = 0.5!
        '
        'Line8
        '
        Me.Line8.Height = 0.002499998!
        Me.Line8.Left = 2.5!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.06!
        Me.Line8.Width = 6.334001!
        Me.Line8.X1 = 2.5!
        Me.Line8.X2 = 8.834001!
        Me.Line8.Y1 = 0.0625!
        Me.Line8.Y2 = 0.06!
        '
        'txtTotalInTimeBlock
        '
        Me.txtTotalInTimeBlock.DataField = "InTimeBlock"
        Me.txtTotalInTimeBlock.Height = 0.1875!
        Me.txtTotalInTimeBlock.Left = 5.593!
        Me.txtTotalInTimeBlock.Name = "txtTotalInTimeBlock"
        Me.txtTotalInTimeBlock.OutputFormat = resources.GetString("txtTotalInTimeBlock.OutputFormat")
        Me.txtTotalInTimeBlock.Style = "text-align: right"
        Me.txtTotalInTimeBlock.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalInTimeBlock.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalInTimeBlock.Text = "InTimeBlock"
        Me.txtTotalInTimeBlock.Top = 0.125!
        Me.txtTotalInTimeBlock.Width = 0.9890003!
        '
        'txtTotalViolations
        '
        Me.txtTotalViolations.DataField = "Violations"
        Me.txtTotalViolations.Height = 0.1875!
        Me.txtTotalViolations.Left = 3.937!
        Me.txtTotalViolations.Name = "txtTotalViolations"
        Me.txtTotalViolations.OutputFormat = resources.GetString("txtTotalViolations.OutputFormat")
        Me.txtTotalViolations.Style = "text-align: right"
        Me.txtTotalViolations.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalViolations.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalViolations.Text = "Violations"
        Me.txtTotalViolations.Top = 0.125!
        Me.txtTotalViolations.Width = 0.813!
        '
        'lblTerm
        '
        Me.lblTerm.Height = 0.1875!
        Me.lblTerm.HyperLink = Nothing
        Me.lblTerm.Left = 0.0!
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Style = "font-size: 12pt; font-weight: bold; text-align: center"
        Me.lblTerm.Text = "Term"
        Me.lblTerm.Top = 0.365!
        Me.lblTerm.Width = 10.0!
        '
        'TextBox1
        '
        Me.TextBox1.Height = 0.1875!
        Me.TextBox1.Left = 8.334001!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = resources.GetString("TextBox1.OutputFormat")
        Me.TextBox1.Style = "text-align: right"
        Me.TextBox1.Text = "100.00"
        Me.TextBox1.Top = 0.125!
        Me.TextBox1.Width = 0.5!
        '
        'rptTimeBlockViolationsSummary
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; f" &
                    "ont-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAcademicUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtViolations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInTimeBlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourseDates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercentOfTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalCourseDates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalInTimeBlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalViolations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

    ''' <summary>
    ''' Holds the same text as lblReportTitle, so changing one title means changing both.
    ''' </summary>
    Private strReportName As String = "Time Block Violations Summary"

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            ' Shown in the page header, so it repeats on every page. If this is never set, the
            ' placeholder "ReportComment" prints.
            txtReportComment.Value = Value
        End Set
    End Property

    Public WriteOnly Property Term() As String
        Set(Value As String)
            ' If this is never set, the placeholder "Term" prints in every page header.
            lblTerm.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Has no setter, so callers always get the fixed title held in strReportName.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        Try
            ' Set on every page footer. Exceptions go to ErrorHandler instead of stopping the
            ' report, leaving the label at its designer value of "".
            Me.lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            ' If the date lookup fails, this footer keeps an empty date label.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(sender As Object, e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The two hidden boxes are PageCount summaries. The running one gives the current page
            ' and the other the total, so this reads like "Page 2 of 5". They stay hidden so only
            ' this label prints.
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            ' If building the text fails, the label keeps its designer text "Page".
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Term and ReportComment are not touched here, so values the caller set before the run remain.
    ''' </summary>
    Private Sub rptTimeBlockViolationsSummary_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try
            ' Runs once before any section is formatted, replacing the designer placeholder text
            ' with configured values.
            Me.lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            Me.lblAcademicUnit.Text = TELLERA.Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular
            Me.lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ' One try covers all three assignments, so a failure stops the rest; if reading
            ' CompanyName throws, the unit heading keeps "Unit".
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
