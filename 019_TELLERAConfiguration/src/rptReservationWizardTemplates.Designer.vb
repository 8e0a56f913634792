<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptReservationWizardTemplates
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptReservationWizardTemplates))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblColumn = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.subDefaults = New DataDynamics.ActiveReports.SubReport
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.subFeatures = New DataDynamics.ActiveReports.SubReport
        Me.lblFeatures = New DataDynamics.ActiveReports.Label
        Me.subUDFs = New DataDynamics.ActiveReports.SubReport
        Me.lblUDFs = New DataDynamics.ActiveReports.Label
        CType(Me.lblCompanyName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblReportTitle,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblColumn,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtDescription,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblTELLERA,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblReportFooterDate,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblPages,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtPageNumber,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtNumberOfPages,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblFeatures,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblUDFs,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblColumn, Me.Line1})
        Me.PageHeader.Height = 0.7291667!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "SelvaLin and Associates, Inc."
        Me.lblCompanyName.Top = 0.0625!
        Me.lblCompanyName.Width = 4.75!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 5.125!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Reservation Wizard Templates"
        Me.lblReportTitle.Top = 0.0625!
        Me.lblReportTitle.Width = 2.3125!
        '
        'lblColumn
        '
        Me.lblColumn.Height = 0.1875!
        Me.lblColumn.HyperLink = Nothing
        Me.lblColumn.Left = 0.0625!
        Me.lblColumn.Name = "lblColumn"
        Me.lblColumn.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblColumn.Text = "Template"
        Me.lblColumn.Top = 0.5!
        Me.lblColumn.Width = 5.1875!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0.0625!
        Me.Line1.LineWeight = 1!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.6875!
        Me.Line1.Width = 7.375!
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 7.4375!
        Me.Line1.Y1 = 0.6875!
        Me.Line1.Y2 = 0.6875!
        '
        'Detail
        '
        Me.Detail.CanShrink = true
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.subDefaults, Me.Label1, Me.subFeatures, Me.lblFeatures, Me.subUDFs, Me.lblUDFs})
        Me.Detail.Height = 1.21825!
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
        Me.txtDescription.Width = 5.1875!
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
        Me.Line3.LineWeight = 1!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.125!
        Me.Line3.Width = 7.375!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 7.4375!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 2.4375!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1875!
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
        Me.lblPages.Left = 5.0625!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1875!
        Me.lblPages.Width = 2.375!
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
        Me.txtPageNumber.Top = 0.1875!
        Me.txtPageNumber.Visible = false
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
        Me.txtNumberOfPages.Top = 0.1875!
        Me.txtNumberOfPages.Visible = false
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'subDefaults
        '
        Me.subDefaults.CloseBorder = false
        Me.subDefaults.Height = 0.25!
        Me.subDefaults.Left = 1.854!
        Me.subDefaults.Name = "subDefaults"
        Me.subDefaults.Report = Nothing
        Me.subDefaults.ReportName = ""
        Me.subDefaults.Top = 0.249!
        Me.subDefaults.Width = 5.583!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.26!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: normal; ddo-char-set: 0"
        Me.Label1.Text = "Defaults:"
        Me.Label1.Top = 0.249!
        Me.Label1.Width = 1.521!
        '
        'subFeatures
        '
        Me.subFeatures.CloseBorder = false
        Me.subFeatures.Height = 0.25!
        Me.subFeatures.Left = 1.854!
        Me.subFeatures.Name = "subFeatures"
        Me.subFeatures.Report = Nothing
        Me.subFeatures.ReportName = ""
        Me.subFeatures.Top = 0.5615!
        Me.subFeatures.Width = 5.583!
        '
        'lblFeatures
        '
        Me.lblFeatures.Height = 0.1875!
        Me.lblFeatures.HyperLink = Nothing
        Me.lblFeatures.Left = 0.26!
        Me.lblFeatures.Name = "lblFeatures"
        Me.lblFeatures.Style = "font-weight: normal; ddo-char-set: 0"
        Me.lblFeatures.Text = "Features:"
        Me.lblFeatures.Top = 0.5615!
        Me.lblFeatures.Width = 1.521!
        '
        'subUDFs
        '
        Me.subUDFs.CloseBorder = false
        Me.subUDFs.Height = 0.25!
        Me.subUDFs.Left = 1.854!
        Me.subUDFs.Name = "subUDFs"
        Me.subUDFs.Report = Nothing
        Me.subUDFs.ReportName = ""
        Me.subUDFs.Top = 0.874!
        Me.subUDFs.Width = 5.583!
        '
        'lblUDFs
        '
        Me.lblUDFs.Height = 0.1875!
        Me.lblUDFs.HyperLink = Nothing
        Me.lblUDFs.Left = 0.2600001!
        Me.lblUDFs.Name = "lblUDFs"
        Me.lblUDFs.Style = "font-weight: normal; ddo-char-set: 0"
        Me.lblUDFs.Text = "User Defined Fields:"
        Me.lblUDFs.Top = 0.874!
        Me.lblUDFs.Width = 1.521!
        '
        'rptReservationWizardTemplates
        '
        Me.MasterReport = false
        Me.PageSettings.Margins.Bottom = 0.15!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma"& _ 
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita"& _ 
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblReportTitle,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblColumn,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtDescription,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblTELLERA,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblReportFooterDate,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblPages,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtPageNumber,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtNumberOfPages,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblFeatures,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblUDFs,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me,System.ComponentModel.ISupportInitialize).EndInit

End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblColumn As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Private WithEvents subDefaults As DataDynamics.ActiveReports.SubReport
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents subFeatures As DataDynamics.ActiveReports.SubReport
    Private WithEvents lblFeatures As DataDynamics.ActiveReports.Label
    Private WithEvents subUDFs As DataDynamics.ActiveReports.SubReport
    Private WithEvents lblUDFs As DataDynamics.ActiveReports.Label
End Class
