<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class rptUDFDefinitions
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptUDFDefinitions))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.lblColumn = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.lblCategory = New DataDynamics.ActiveReports.Label()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtInternal = New DataDynamics.ActiveReports.TextBox()
        Me.txtFieldType = New DataDynamics.ActiveReports.TextBox()
        Me.txtDefaultNote = New DataDynamics.ActiveReports.TextBox()
        Me.FieldType = New DataDynamics.ActiveReports.TextBox()
        Me.txtDisplayOnWeb = New DataDynamics.ActiveReports.TextBox()
        Me.txtDisplayText = New DataDynamics.ActiveReports.TextBox()
        Me.txtResponseRequired = New DataDynamics.ActiveReports.TextBox()
        Me.txtSequence = New DataDynamics.ActiveReports.TextBox()
        Me.txtCategory = New DataDynamics.ActiveReports.TextBox()
        Me.txtDependentUpon = New DataDynamics.ActiveReports.TextBox()
        Me.txtAnswer = New DataDynamics.ActiveReports.TextBox()
        Me.txtMultiSelect = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.ghAppliesTo = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtAppliesTo = New DataDynamics.ActiveReports.TextBox()
        Me.gfAppliesTo = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInternal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFieldType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDefaultNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisplayOnWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisplayText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResponseRequired, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSequence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDependentUpon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnswer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMultiSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppliesTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblColumn, Me.Label5, Me.Label6, Me.Label7, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.lblCategory, Me.Line1, Me.Label1, Me.Label2, Me.Label3})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company Ltd."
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
        Me.lblReportTitle.Text = "User Defined Fields"
        Me.lblReportTitle.Top = 0.0625!
        Me.lblReportTitle.Width = 3.4375!
        '
        'lblColumn
        '
        Me.lblColumn.Height = 0.1875!
        Me.lblColumn.HyperLink = Nothing
        Me.lblColumn.Left = 0.0625!
        Me.lblColumn.Name = "lblColumn"
        Me.lblColumn.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblColumn.Text = "Description"
        Me.lblColumn.Top = 0.625!
        Me.lblColumn.Width = 0.9065!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.17!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label5.Text = "Internal"
        Me.Label5.Top = 0.626!
        Me.Label5.Width = 0.4583333!
        '
        'Label6
        '
        Me.Label6.Height = 0.188!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 1.604!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label6.Text = "Field Type"
        Me.Label6.Top = 0.625!
        Me.Label6.Width = 0.6041667!
        '
        'Label7
        '
        Me.Label7.Height = 0.188!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.25!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label7.Text = "Default Value"
        Me.Label7.Top = 0.625!
        Me.Label7.Width = 0.8540001!
        '
        'Label9
        '
        Me.Label9.Height = 0.3130001!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 3.658!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label9.Text = "Display to Everyday Users"
        Me.Label9.Top = 0.5!
        Me.Label9.Width = 0.8860002!
        '
        'Label10
        '
        Me.Label10.Height = 0.188!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.544!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label10.Text = "Display Text"
        Me.Label10.Top = 0.625!
        Me.Label10.Width = 1.219!
        '
        'Label11
        '
        Me.Label11.Height = 0.3129999!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 5.793!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label11.Text = "Response Required"
        Me.Label11.Top = 0.5!
        Me.Label11.Width = 0.5833334!
        '
        'Label12
        '
        Me.Label12.Height = 0.1875!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 6.42!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label12.Text = "Seq."
        Me.Label12.Top = 0.625!
        Me.Label12.Width = 0.3229998!
        '
        'lblCategory
        '
        Me.lblCategory.Height = 0.1875!
        Me.lblCategory.HyperLink = Nothing
        Me.lblCategory.Left = 6.773!
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblCategory.Text = "Category"
        Me.lblCategory.Top = 0.625!
        Me.lblCategory.Width = 0.8540001!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0625!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.8125!
        Me.Line1.Width = 9.875!
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 9.9375!
        Me.Line1.Y1 = 0.8125!
        Me.Line1.Y2 = 0.8125!
        '
        'Label1
        '
        Me.Label1.Height = 0.325!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 7.679!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8.25pt; font-weight: bold; text-align: left; ddo-char-set: 0"
        Me.Label1.Text = "Dependent Upon"
        Me.Label1.Top = 0.489!
        Me.Label1.Width = 0.7909994!
        '
        'Label2
        '
        Me.Label2.Height = 0.2!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 8.522!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8.25pt; font-weight: bold; text-align: left; ddo-char-set: 0"
        Me.Label2.Text = "Answer"
        Me.Label2.Top = 0.612!
        Me.Label2.Width = 0.6140003!
        '
        'Label3
        '
        Me.Label3.Height = 0.325!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 9.240001!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8.25pt; font-weight: bold; text-align: left; ddo-char-set: 0"
        Me.Label3.Text = "Multi-Select"
        Me.Label3.Top = 0.5!
        Me.Label3.Width = 0.573!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtInternal, Me.txtFieldType, Me.txtDefaultNote, Me.FieldType, Me.txtDisplayOnWeb, Me.txtDisplayText, Me.txtResponseRequired, Me.txtSequence, Me.txtCategory, Me.txtDependentUpon, Me.txtAnswer, Me.txtMultiSelect})
        Me.Detail.Height = 0.2!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "Description"
        Me.txtDescription.Height = 0.1875!
        Me.txtDescription.Left = 0.0625!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtDescription.Text = "Description"
        Me.txtDescription.Top = 0.0!
        Me.txtDescription.Width = 1.520833!
        '
        'txtInternal
        '
        Me.txtInternal.DataField = "Internal"
        Me.txtInternal.Height = 0.188!
        Me.txtInternal.Left = 3.17!
        Me.txtInternal.Name = "txtInternal"
        Me.txtInternal.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtInternal.Text = "Internal"
        Me.txtInternal.Top = 0.0!
        Me.txtInternal.Width = 0.4583333!
        '
        'txtFieldType
        '
        Me.txtFieldType.DataField = "FieldType"
        Me.txtFieldType.Height = 0.188!
        Me.txtFieldType.Left = 1.604167!
        Me.txtFieldType.Name = "txtFieldType"
        Me.txtFieldType.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtFieldType.Text = "FieldType"
        Me.txtFieldType.Top = 0.0!
        Me.txtFieldType.Width = 0.6041667!
        '
        'txtDefaultNote
        '
        Me.txtDefaultNote.CanShrink = True
        Me.txtDefaultNote.DataField = "DefaultValue"
        Me.txtDefaultNote.Height = 0.188!
        Me.txtDefaultNote.Left = 2.25!
        Me.txtDefaultNote.Name = "txtDefaultNote"
        Me.txtDefaultNote.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtDefaultNote.Text = "DefaultValue"
        Me.txtDefaultNote.Top = 0.0!
        Me.txtDefaultNote.Width = 0.8540001!
        '
        'FieldType
        '
        Me.FieldType.DataField = "FieldType"
        Me.FieldType.Height = 0.188!
        Me.FieldType.Left = 0.96875!
        Me.FieldType.Name = "FieldType"
        Me.FieldType.Style = "color: Red; font-size: 8pt; ddo-char-set: 0"
        Me.FieldType.Text = "FieldType"
        Me.FieldType.Top = 0.0!
        Me.FieldType.Visible = False
        Me.FieldType.Width = 0.5625!
        '
        'txtDisplayOnWeb
        '
        Me.txtDisplayOnWeb.DataField = "DisplayOnWeb"
        Me.txtDisplayOnWeb.Height = 0.188!
        Me.txtDisplayOnWeb.Left = 3.658!
        Me.txtDisplayOnWeb.Name = "txtDisplayOnWeb"
        Me.txtDisplayOnWeb.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtDisplayOnWeb.Text = "DisplayOnWeb"
        Me.txtDisplayOnWeb.Top = 0.0!
        Me.txtDisplayOnWeb.Width = 0.886!
        '
        'txtDisplayText
        '
        Me.txtDisplayText.CanShrink = True
        Me.txtDisplayText.DataField = "DisplayText"
        Me.txtDisplayText.Height = 0.188!
        Me.txtDisplayText.Left = 4.544!
        Me.txtDisplayText.Name = "txtDisplayText"
        Me.txtDisplayText.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtDisplayText.Text = "DisplayText"
        Me.txtDisplayText.Top = 0.0!
        Me.txtDisplayText.Width = 1.219!
        '
        'txtResponseRequired
        '
        Me.txtResponseRequired.DataField = "ResponseRequired"
        Me.txtResponseRequired.Height = 0.188!
        Me.txtResponseRequired.Left = 5.793!
        Me.txtResponseRequired.Name = "txtResponseRequired"
        Me.txtResponseRequired.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtResponseRequired.Text = "ResponseRequired"
        Me.txtResponseRequired.Top = 0.0!
        Me.txtResponseRequired.Width = 0.5833334!
        '
        'txtSequence
        '
        Me.txtSequence.DataField = "Sequence"
        Me.txtSequence.Height = 0.188!
        Me.txtSequence.Left = 6.42!
        Me.txtSequence.Name = "txtSequence"
        Me.txtSequence.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtSequence.Text = "Sequence"
        Me.txtSequence.Top = 0.0!
        Me.txtSequence.Width = 0.3230003!
        '
        'txtCategory
        '
        Me.txtCategory.CanShrink = True
        Me.txtCategory.DataField = "Category"
        Me.txtCategory.Height = 0.188!
        Me.txtCategory.Left = 6.773!
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtCategory.Text = "Category"
        Me.txtCategory.Top = 0.0!
        Me.txtCategory.Width = 0.8540001!
        '
        'txtDependentUpon
        '
        Me.txtDependentUpon.DataField = "Dependent Upon"
        Me.txtDependentUpon.Height = 0.2!
        Me.txtDependentUpon.Left = 7.679!
        Me.txtDependentUpon.Name = "txtDependentUpon"
        Me.txtDependentUpon.Style = "font-size: 8.25pt; ddo-char-set: 0"
        Me.txtDependentUpon.Text = "Dependent Upon"
        Me.txtDependentUpon.Top = 0.0!
        Me.txtDependentUpon.Width = 0.7909994!
        '
        'txtAnswer
        '
        Me.txtAnswer.DataField = "Answer"
        Me.txtAnswer.Height = 0.2!
        Me.txtAnswer.Left = 8.522!
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.Style = "font-size: 8.25pt; text-align: left; ddo-char-set: 0"
        Me.txtAnswer.Text = "Answer"
        Me.txtAnswer.Top = 0.0!
        Me.txtAnswer.Width = 0.6140003!
        '
        'txtMultiSelect
        '
        Me.txtMultiSelect.DataField = "MultiSelect"
        Me.txtMultiSelect.Height = 0.2!
        Me.txtMultiSelect.Left = 9.240001!
        Me.txtMultiSelect.Name = "txtMultiSelect"
        Me.txtMultiSelect.Style = "font-size: 8.25pt; text-align: left; ddo-char-set: 0"
        Me.txtMultiSelect.Text = "MultiSelect"
        Me.txtMultiSelect.Top = 0.0!
        Me.txtMultiSelect.Width = 0.572999!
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
        'ghAppliesTo
        '
        Me.ghAppliesTo.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAppliesTo})
        Me.ghAppliesTo.DataField = "AppliesTo"
        Me.ghAppliesTo.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghAppliesTo.Height = 0.3125!
        Me.ghAppliesTo.KeepTogether = True
        Me.ghAppliesTo.Name = "ghAppliesTo"
        '
        'txtAppliesTo
        '
        Me.txtAppliesTo.DataField = "AppliesTo"
        Me.txtAppliesTo.Height = 0.2083333!
        Me.txtAppliesTo.Left = 0.08333334!
        Me.txtAppliesTo.Name = "txtAppliesTo"
        Me.txtAppliesTo.Style = "font-weight: bold; ddo-char-set: 0"
        Me.txtAppliesTo.Text = "AppliesTo"
        Me.txtAppliesTo.Top = 0.04166667!
        Me.txtAppliesTo.Width = 1.833333!
        '
        'gfAppliesTo
        '
        Me.gfAppliesTo.Height = 0.0!
        Me.gfAppliesTo.Name = "gfAppliesTo"
        '
        'rptUDFDefinitions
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
        Me.PrintWidth = 9.956918!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghAppliesTo)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfAppliesTo)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblColumn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInternal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFieldType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDefaultNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisplayOnWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisplayText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResponseRequired, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSequence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDependentUpon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnswer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMultiSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppliesTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghAppliesTo As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfAppliesTo As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblColumn As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCategory As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInternal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFieldType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDefaultNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDisplayOnWeb As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDisplayText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtResponseRequired As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSequence As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCategory As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAppliesTo As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents txtDependentUpon As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtAnswer As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtMultiSelect As DataDynamics.ActiveReports.TextBox
End Class
