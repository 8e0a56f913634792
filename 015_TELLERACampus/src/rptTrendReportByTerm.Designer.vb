<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptTrendReportByTerm
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Report overrides dispose to clean up the component list.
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptTrendReportByTerm))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblUnit = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.lblEnrollment = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtUtilization = New DataDynamics.ActiveReports.TextBox
        Me.txtEstimatedSeatFill = New DataDynamics.ActiveReports.TextBox
        Me.txtActualSeatFill = New DataDynamics.ActiveReports.TextBox
        Me.txtInPrimeTime = New DataDynamics.ActiveReports.TextBox
        Me.txtOverViolations = New DataDynamics.ActiveReports.TextBox
        Me.txtUnderViolations = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeBlockViolations = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstimatedSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActualSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInPrimeTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOverViolations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnderViolations, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblUnit, Me.Label1, Me.lblEnrollment, Me.Label3, Me.txtReportComment, Me.Label2, Me.Label4, Me.Label5, Me.Label6, Me.Line2})
        Me.PageHeader.Height = 1.166667!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Scheduling Company"
        Me.lblCompanyName.Top = 0.0625!
        Me.lblCompanyName.Width = 4.75!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 7.375!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Trend Summary"
        Me.lblReportTitle.Top = 0.062!
        Me.lblReportTitle.Width = 2.5625!
        '
        'lblUnit
        '
        Me.lblUnit.Height = 0.188!
        Me.lblUnit.HyperLink = Nothing
        Me.lblUnit.Left = 0.063!
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Style = "font-weight: bold; vertical-align: bottom; ddo-char-set: 0"
        Me.lblUnit.Text = "Term"
        Me.lblUnit.Top = 0.927!
        Me.lblUnit.Width = 2.928!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 3.074!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: bold; text-align: right; vertical-align: bottom; ddo-char-set: 0"
        Me.Label1.Text = "Utilization"
        Me.Label1.Top = 0.927!
        Me.Label1.Width = 0.8655005!
        '
        'lblEnrollment
        '
        Me.lblEnrollment.Height = 0.3500001!
        Me.lblEnrollment.HyperLink = Nothing
        Me.lblEnrollment.Left = 3.99!
        Me.lblEnrollment.Name = "lblEnrollment"
        Me.lblEnrollment.Style = "font-weight: bold; text-align: right; vertical-align: bottom"
        Me.lblEnrollment.Text = "Avg. Est. Seat Fill"
        Me.lblEnrollment.Top = 0.7640002!
        Me.lblEnrollment.Width = 0.7400002!
        '
        'Label3
        '
        Me.Label3.Height = 0.3500001!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 4.782001!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: bold; text-align: right; vertical-align: bottom"
        Me.Label3.Text = "Avg. Act. Seat Fill"
        Me.Label3.Top = 0.7640002!
        Me.Label3.Width = 0.7400002!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 0.02!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.458!
        Me.txtReportComment.Width = 9.937!
        '
        'Label2
        '
        Me.Label2.Height = 0.3500001!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 5.583!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; text-align: right; vertical-align: bottom"
        Me.Label2.Text = "In Prime Time"
        Me.Label2.Top = 0.7640002!
        Me.Label2.Width = 0.7400002!
        '
        'Label4
        '
        Me.Label4.Height = 0.3500001!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 6.375!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-weight: bold; text-align: right; vertical-align: bottom"
        Me.Label4.Text = "Over Violations"
        Me.Label4.Top = 0.7640002!
        Me.Label4.Width = 0.7400002!
        '
        'Label5
        '
        Me.Label5.Height = 0.3500001!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 7.167!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; text-align: right; vertical-align: bottom"
        Me.Label5.Text = "Under Violations"
        Me.Label5.Top = 0.7640002!
        Me.Label5.Width = 0.74!
        '
        'Label6
        '
        Me.Label6.Height = 0.3500001!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 7.959!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-weight: bold; text-align: right; vertical-align: bottom"
        Me.Label6.Text = "Time Block Violations"
        Me.Label6.Top = 0.7640002!
        Me.Label6.Width = 0.7919996!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0.063!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 1.1145!
        Me.Line2.Width = 9.937!
        Me.Line2.X1 = 0.063!
        Me.Line2.X2 = 10.0!
        Me.Line2.Y1 = 1.1145!
        Me.Line2.Y2 = 1.1145!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtUtilization, Me.txtEstimatedSeatFill, Me.txtActualSeatFill, Me.txtInPrimeTime, Me.txtOverViolations, Me.txtUnderViolations, Me.txtTimeBlockViolations})
        Me.Detail.Height = 0.21875!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "Description"
        Me.txtDescription.Height = 0.1875!
        Me.txtDescription.Left = 0.0625!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Text = "Description"
        Me.txtDescription.Top = 0.0!
        Me.txtDescription.Width = 2.9285!
        '
        'txtUtilization
        '
        Me.txtUtilization.DataField = "Utilization"
        Me.txtUtilization.Height = 0.1875!
        Me.txtUtilization.Left = 3.073!
        Me.txtUtilization.Name = "txtUtilization"
        Me.txtUtilization.OutputFormat = resources.GetString("txtUtilization.OutputFormat")
        Me.txtUtilization.Style = "text-align: right"
        Me.txtUtilization.Text = "Utilization"
        Me.txtUtilization.Top = 5.960464E-08!
        Me.txtUtilization.Width = 0.8665001!
        '
        'txtEstimatedSeatFill
        '
        Me.txtEstimatedSeatFill.DataField = "EstimatedSeatFill"
        Me.txtEstimatedSeatFill.Height = 0.1875!
        Me.txtEstimatedSeatFill.Left = 3.9895!
        Me.txtEstimatedSeatFill.Name = "txtEstimatedSeatFill"
        Me.txtEstimatedSeatFill.OutputFormat = resources.GetString("txtEstimatedSeatFill.OutputFormat")
        Me.txtEstimatedSeatFill.Style = "text-align: right"
        Me.txtEstimatedSeatFill.Text = "EstimatedSeatFill"
        Me.txtEstimatedSeatFill.Top = 0.0!
        Me.txtEstimatedSeatFill.Width = 0.74!
        '
        'txtActualSeatFill
        '
        Me.txtActualSeatFill.DataField = "ActualSeatFill"
        Me.txtActualSeatFill.Height = 0.1875!
        Me.txtActualSeatFill.Left = 4.7815!
        Me.txtActualSeatFill.Name = "txtActualSeatFill"
        Me.txtActualSeatFill.OutputFormat = resources.GetString("txtActualSeatFill.OutputFormat")
        Me.txtActualSeatFill.Style = "text-align: right"
        Me.txtActualSeatFill.Text = "ActualSeatFill"
        Me.txtActualSeatFill.Top = 0.0!
        Me.txtActualSeatFill.Width = 0.7400002!
        '
        'txtInPrimeTime
        '
        Me.txtInPrimeTime.DataField = "InPrimeTime"
        Me.txtInPrimeTime.Height = 0.1875!
        Me.txtInPrimeTime.Left = 5.5825!
        Me.txtInPrimeTime.Name = "txtInPrimeTime"
        Me.txtInPrimeTime.OutputFormat = resources.GetString("txtInPrimeTime.OutputFormat")
        Me.txtInPrimeTime.Style = "text-align: right"
        Me.txtInPrimeTime.Text = "InPrimeTime"
        Me.txtInPrimeTime.Top = 0.0!
        Me.txtInPrimeTime.Width = 0.7400002!
        '
        'txtOverViolations
        '
        Me.txtOverViolations.DataField = "OverViolations"
        Me.txtOverViolations.Height = 0.1875!
        Me.txtOverViolations.Left = 6.374501!
        Me.txtOverViolations.Name = "txtOverViolations"
        Me.txtOverViolations.OutputFormat = resources.GetString("txtOverViolations.OutputFormat")
        Me.txtOverViolations.Style = "text-align: right"
        Me.txtOverViolations.Text = "OverViolations"
        Me.txtOverViolations.Top = 0.0!
        Me.txtOverViolations.Width = 0.7399998!
        '
        'txtUnderViolations
        '
        Me.txtUnderViolations.DataField = "UnderViolations"
        Me.txtUnderViolations.Height = 0.1875!
        Me.txtUnderViolations.Left = 7.167!
        Me.txtUnderViolations.Name = "txtUnderViolations"
        Me.txtUnderViolations.OutputFormat = resources.GetString("txtUnderViolations.OutputFormat")
        Me.txtUnderViolations.Style = "text-align: right"
        Me.txtUnderViolations.Text = "UnderViolations"
        Me.txtUnderViolations.Top = 0.0!
        Me.txtUnderViolations.Width = 0.74!
        '
        'txtTimeBlockViolations
        '
        Me.txtTimeBlockViolations.DataField = "TimeBlockViolations"
        Me.txtTimeBlockViolations.Height = 0.1875!
        Me.txtTimeBlockViolations.Left = 7.959!
        Me.txtTimeBlockViolations.Name = "txtTimeBlockViolations"
        Me.txtTimeBlockViolations.OutputFormat = resources.GetString("txtTimeBlockViolations.OutputFormat")
        Me.txtTimeBlockViolations.Style = "text-align: right"
        Me.txtTimeBlockViolations.Text = "TimeBlockViolations"
        Me.txtTimeBlockViolations.Top = 0.0!
        Me.txtTimeBlockViolations.Width = 0.7919996!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4375!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0625!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.125!
        Me.Line3.Width = 9.9375!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 3.698!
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
        'rptTrendReportByTerm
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
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstimatedSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActualSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInPrimeTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOverViolations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnderViolations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBlockViolations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblUnit As DataDynamics.ActiveReports.Label
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents txtUtilization As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblEnrollment As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents txtEstimatedSeatFill As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtActualSeatFill As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents txtInPrimeTime As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents txtOverViolations As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtUnderViolations As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents txtTimeBlockViolations As DataDynamics.ActiveReports.TextBox
End Class
