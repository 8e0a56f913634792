' Defines a landscape ActiveReports report that prints one compact row per data record, showing an
' instructor's sections, hours, enrollments, prime-time count and time-block violations. Each
' detail text box is bound to its column by its DataField name. The page header carries the
' company name, title, term and an optional comment, and the footer carries the date, product
' label and a "Page x of y" line. Callers set Term and ReportComment after construction and before
' running. ReportStart then fills the company and product labels, and each footer's Format and
' BeforePrint events fill the date and page text.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' Summary description for rptInstructorSummary.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptInstructorSummary
	Inherits DataDynamics.ActiveReports.ActiveReport

	''' <summary>
	''' InitializeComponent must run before any property setter here, because Term and ReportComment
	''' write straight into the controls it creates.
	''' </summary>
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Components is disposed only on an explicit Dispose call and only when it exists; the
		' base Dispose runs either way.
		If disposing AndAlso MyBase.Components IsNot Nothing Then
			MyBase.Components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	''' <summary>
	''' WithEvents is what lets the Handles clauses below attach the Format and BeforePrint handlers
	''' to PageFooter; without it those handlers do not compile.
	''' </summary>
	Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
	Private WithEvents Detail As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

	<Global.System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(GetType(rptInstructorSummary))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportName = New DataDynamics.ActiveReports.Label
        Me.lblSections = New DataDynamics.ActiveReports.Label
        Me.lblTerm = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtSections = New DataDynamics.ActiveReports.TextBox
        Me.txtInstructor = New DataDynamics.ActiveReports.TextBox
        Me.txtTeachingHours = New DataDynamics.ActiveReports.TextBox
        Me.txtCreditHours = New DataDynamics.ActiveReports.TextBox
        Me.txtEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.txtActualEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.txtInPrimeTime = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeBlockViolations = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTeachingHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreditHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInPrimeTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBlockViolations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportName, Me.lblSections, Me.lblTerm, Me.txtReportComment, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Line5})
        Me.PageHeader.Height = 1.270834!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company Name"
        Me.lblCompanyName.Top = 0.0505!
        Me.lblCompanyName.Width = 3.9375!
        '
        'lblReportName
        '
        Me.lblReportName.Height = 0.25!
        Me.lblReportName.HyperLink = Nothing
        Me.lblReportName.Left = 4.125!
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportName.Text = "Instructor Summary"
        Me.lblReportName.Top = 0.05!
        Me.lblReportName.Width = 5.875!
        '
        'lblSections
        '
        Me.lblSections.Height = 0.1875!
        Me.lblSections.HyperLink = Nothing
        Me.lblSections.Left = 2.899!
        Me.lblSections.Name = "lblSections"
        Me.lblSections.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblSections.Text = "Sections"
        Me.lblSections.Top = 1.052!
        Me.lblSections.Width = 0.8330004!
        '
        'lblTerm
        '
        Me.lblTerm.Height = 0.1875!
        Me.lblTerm.HyperLink = Nothing
        Me.lblTerm.Left = 0!
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Style = "font-size: 12pt; font-weight: bold; text-align: center"
        Me.lblTerm.Text = "Term"
        Me.lblTerm.Top = 0.375!
        Me.lblTerm.Width = 10.0!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 1.75!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.625!
        Me.txtReportComment.Width = 6.5!
        '
        'Label1
        '
        Me.Label1.Height = 0.2705!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 3.798!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label1.Text = "Teaching Hours"
        Me.Label1.Top = 0.9690001!
        Me.Label1.Width = 0.8330004!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 4.714!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Credit Hours"
        Me.Label2.Top = 1.052!
        Me.Label2.Width = 0.8330003!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 5.609!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "Est. Enroll"
        Me.Label3.Top = 1.052!
        Me.Label3.Width = 0.8330003!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 6.527!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label4.Text = "Act. Enroll"
        Me.Label4.Top = 1.052!
        Me.Label4.Width = 0.8330003!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 7.424!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "In Prime Time"
        Me.Label5.Top = 1.052!
        Me.Label5.Width = 0.8330002!
        '
        'Label6
        '
        Me.Label6.Height = 0.2705!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 8.329001!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label6.Text = "Time Block Violations"
        Me.Label6.Top = 0.9690001!
        Me.Label6.Width = 0.8330002!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 0.007!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: left"
        Me.Label7.Text = "Instructor"
        Me.Label7.Top = 1.052!
        Me.Label7.Width = 2.819!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0.014!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 1.2395!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0.014!
        Me.Line5.X2 = 10.014!
        Me.Line5.Y1 = 1.2395!
        Me.Line5.Y2 = 1.2395!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSections, Me.txtInstructor, Me.txtTeachingHours, Me.txtCreditHours, Me.txtEstimatedEnrollment, Me.txtActualEnrollment, Me.txtInPrimeTime, Me.txtTimeBlockViolations})
        Me.Detail.Height = 0.2083333!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtSections
        '
        Me.txtSections.DataField = "Sections"
        Me.txtSections.Height = 0.166!
        Me.txtSections.Left = 2.892!
        Me.txtSections.Name = "txtSections"
        Me.txtSections.Style = "font-size: 8pt; text-align: right"
        Me.txtSections.Text = "Sections"
        Me.txtSections.Top = 0!
        Me.txtSections.Width = 0.8329999!
        '
        'txtInstructor
        '
        Me.txtInstructor.DataField = "Instructor"
        Me.txtInstructor.Height = 0.166!
        Me.txtInstructor.Left = 0.007!
        Me.txtInstructor.Name = "txtInstructor"
        Me.txtInstructor.Style = "font-size: 8pt; font-weight: normal"
        Me.txtInstructor.Text = "Instructor"
        Me.txtInstructor.Top = 0!
        Me.txtInstructor.Width = 2.8125!
        '
        'txtTeachingHours
        '
        Me.txtTeachingHours.DataField = "TeachingHours"
        Me.txtTeachingHours.Height = 0.166!
        Me.txtTeachingHours.Left = 3.791!
        Me.txtTeachingHours.Name = "txtTeachingHours"
        Me.txtTeachingHours.Style = "font-size: 8pt; text-align: right"
        Me.txtTeachingHours.Text = "TeachingHours"
        Me.txtTeachingHours.Top = 0!
        Me.txtTeachingHours.Width = 0.833!
        '
        'txtCreditHours
        '
        Me.txtCreditHours.DataField = "CreditHours"
        Me.txtCreditHours.Height = 0.166!
        Me.txtCreditHours.Left = 4.707!
        Me.txtCreditHours.Name = "txtCreditHours"
        Me.txtCreditHours.Style = "font-size: 8pt; text-align: right"
        Me.txtCreditHours.Text = "CreditHours"
        Me.txtCreditHours.Top = 0!
        Me.txtCreditHours.Width = 0.833!
        '
        'txtEstimatedEnrollment
        '
        Me.txtEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Height = 0.166!
        Me.txtEstimatedEnrollment.Left = 5.602!
        Me.txtEstimatedEnrollment.Name = "txtEstimatedEnrollment"
        Me.txtEstimatedEnrollment.Style = "font-size: 8pt; text-align: right"
        Me.txtEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Top = 0!
        Me.txtEstimatedEnrollment.Width = 0.833!
        '
        'txtActualEnrollment
        '
        Me.txtActualEnrollment.DataField = "ActualEnrollment"
        Me.txtActualEnrollment.Height = 0.166!
        Me.txtActualEnrollment.Left = 6.52!
        Me.txtActualEnrollment.Name = "txtActualEnrollment"
        Me.txtActualEnrollment.Style = "font-size: 8pt; text-align: right"
        Me.txtActualEnrollment.Text = "ActualEnrollment"
        Me.txtActualEnrollment.Top = 0!
        Me.txtActualEnrollment.Width = 0.833!
        '
        'txtInPrimeTime
        '
        Me.txtInPrimeTime.DataField = "InPrimeTime"
        Me.txtInPrimeTime.Height = 0.166!
        Me.txtInPrimeTime.Left = 7.417!
        Me.txtInPrimeTime.Name = "txtInPrimeTime"
        Me.txtInPrimeTime.Style = "font-size: 8pt; text-align: right"
        Me.txtInPrimeTime.Text = "InPrimeTime"
        Me.txtInPrimeTime.Top = 0!
        Me.txtInPrimeTime.Width = 0.833!
        '
        'txtTimeBlockViolations
        '
        Me.txtTimeBlockViolations.DataField = "TimeBlockViolations"
        Me.txtTimeBlockViolations.Height = 0.166!
        Me.txtTimeBlockViolations.Left = 8.322001!
        Me.txtTimeBlockViolations.Name = "txtTimeBlockViolations"
        Me.txtTimeBlockViolations.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeBlockViolations.Text = "TimeBlockViolations"
        Me.txtTimeBlockViolations.Top = 0!
        Me.txtTimeBlockViolations.Width = 0.833!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages, Me.Line1})
        Me.PageFooter.Height = 0.4270833!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0625!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.0625!
        Me.Line3.Y2 = 0.0625!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.0!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.125!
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
        Me.lblReportFooterDate.Top = 0.1324444!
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
        Me.lblPages.Top = 0.125!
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
        Me.txtPageNumber.Top = 0.125!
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
        Me.txtNumberOfPages.Top = 0.125!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0625!
        Me.Line1.Width = 10.0!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 10.0!
        Me.Line1.Y1 = 0.0625!
        Me.Line1.Y2 = 0.0625!
        '
        'rptInstructorSummary
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.014!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTeachingHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreditHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInPrimeTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBlockViolations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
	Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
	Friend WithEvents lblReportName As DataDynamics.ActiveReports.Label
	Friend WithEvents lblSections As DataDynamics.ActiveReports.Label
	Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
	Friend WithEvents txtSections As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
	Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
	Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
	Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
	''' <summary>
	''' Both page-count boxes are hidden and serve only as sources for the lblPages text built in
	''' BeforePrint.
	''' </summary>
	Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
	Friend WithEvents txtInstructor As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblTerm As DataDynamics.ActiveReports.Label
	Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label1 As DataDynamics.ActiveReports.Label
	Private WithEvents Label2 As DataDynamics.ActiveReports.Label
	Private WithEvents Label3 As DataDynamics.ActiveReports.Label
	Private WithEvents Label4 As DataDynamics.ActiveReports.Label
	Private WithEvents Label5 As DataDynamics.ActiveReports.Label
	Private WithEvents Label6 As DataDynamics.ActiveReports.Label
	Private WithEvents Label7 As DataDynamics.ActiveReports.Label
	''' <summary>
	''' The Detail boxes bind by DataField, so the data source needs columns named exactly Sections,
	''' Instructor, TeachingHours, CreditHours, EstimatedEnrollment, ActualEnrollment, InPrimeTime
	''' and TimeBlockViolations. Renaming a column means editing the matching DataField in
	''' InitializeComponent.
	''' </summary>
	Private WithEvents txtTeachingHours As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtCreditHours As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtActualEnrollment As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtInPrimeTime As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtTimeBlockViolations As DataDynamics.ActiveReports.TextBox

#Region "Properties"

	''' <summary>
	''' This is not bound to lblReportName, so renaming one leaves the other unchanged.
	''' </summary>
	Private strReportName As String = "Instructor Summary"

	''' <summary>
	''' Set this before the report runs so every page header shows it.
	''' </summary>
	Public WriteOnly Property ReportComment() As String
		Set(ByVal Value As String)
			txtReportComment.Value = Value
		End Set
	End Property

	Public ReadOnly Property ReportName() As String
		Get
			Return Me.strReportName
		End Get
	End Property

	''' <summary>
	''' If this is never set, the designer text "Term" prints in the header.
	''' </summary>
	Public WriteOnly Property Term() As String
		Set(ByVal Value As String)
			lblTerm.Text = Value
		End Set
	End Property

#End Region

#Region "Events"

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' Format runs for every page footer, so the date is fetched again on each page.
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            ' The exception goes to the handler and does not leave this event.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Built in BeforePrint rather than Format so the two hidden summary boxes already hold
            ' their counts. txtPageNumber runs over all pages and gives the current page, while
            ' txtNumberOfPages gives the total, e.g. "Page 3 of 12".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ReportStart fires once before any section renders, so both labels replace their designer
    ''' text before the first page.
    ''' </summary>
    Private Sub rptInstructorSummary_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Both assignments share one Try, so if reading the company name throws, lblTELLERA is
            ' skipped and keeps its designer text.
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            Me.lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
