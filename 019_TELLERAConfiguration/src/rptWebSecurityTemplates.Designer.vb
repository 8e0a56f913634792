<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rptWebSecurityTemplates
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptWebSecurityTemplates))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.lblAllowAddGroups = New DataDynamics.ActiveReports.Label()
        Me.lblAllowAddContacts = New DataDynamics.ActiveReports.Label()
        Me.lblAllowSetDefaultContact = New DataDynamics.ActiveReports.Label()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtAllowAddGroups = New DataDynamics.ActiveReports.TextBox()
        Me.txtAllowAddContacts = New DataDynamics.ActiveReports.TextBox()
        Me.txtAllowSetDefaultContact = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAllowAddGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAllowAddContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAllowSetDefaultContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAllowAddGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAllowAddContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAllowSetDefaultContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Label2, Me.lblAllowAddGroups, Me.lblAllowAddContacts, Me.lblAllowSetDefaultContact, Me.Line1})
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
        Me.lblCompanyName.Text = "Contoso Events Ltd."
        Me.lblCompanyName.Top = 0.0625!
        Me.lblCompanyName.Width = 4.75!
        '
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.812!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Everyday User Security Templates"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 2.6255!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.0625!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; ddo-char-set: 0"
        Me.Label2.Text = "Security Template"
        Me.Label2.Top = 0.625!
        Me.Label2.Width = 2.4375!
        '
        'lblAllowAddGroups
        '
        Me.lblAllowAddGroups.Height = 0.1875!
        Me.lblAllowAddGroups.HyperLink = Nothing
        Me.lblAllowAddGroups.Left = 2.5625!
        Me.lblAllowAddGroups.Name = "lblAllowAddGroups"
        Me.lblAllowAddGroups.Style = "font-size: 10pt; font-weight: bold; text-align: center; ddo-char-set: 1"
        Me.lblAllowAddGroups.Text = "Allow Add Groups"
        Me.lblAllowAddGroups.Top = 0.625!
        Me.lblAllowAddGroups.Width = 1.9375!
        '
        'lblAllowAddContacts
        '
        Me.lblAllowAddContacts.Height = 0.188!
        Me.lblAllowAddContacts.HyperLink = Nothing
        Me.lblAllowAddContacts.Left = 4.5625!
        Me.lblAllowAddContacts.Name = "lblAllowAddContacts"
        Me.lblAllowAddContacts.Style = "font-size: 10pt; font-weight: bold; text-align: center; ddo-char-set: 1"
        Me.lblAllowAddContacts.Text = "Allow Add Contacts"
        Me.lblAllowAddContacts.Top = 0.625!
        Me.lblAllowAddContacts.Width = 1.45!
        '
        'lblAllowSetDefaultContact
        '
        Me.lblAllowSetDefaultContact.Height = 0.34!
        Me.lblAllowSetDefaultContact.HyperLink = Nothing
        Me.lblAllowSetDefaultContact.Left = 6.0625!
        Me.lblAllowSetDefaultContact.Name = "lblAllowSetDefaultContact"
        Me.lblAllowSetDefaultContact.Style = "font-size: 10pt; font-weight: bold; text-align: center; ddo-char-set: 1"
        Me.lblAllowSetDefaultContact.Text = "Allow Set Default Contact"
        Me.lblAllowSetDefaultContact.Top = 0.48!
        Me.lblAllowSetDefaultContact.Width = 1.375!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0.0625!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.8125!
        Me.Line1.Width = 7.375!
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 7.4375!
        Me.Line1.Y1 = 0.8125!
        Me.Line1.Y2 = 0.8125!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtAllowAddGroups, Me.txtAllowAddContacts, Me.txtAllowSetDefaultContact})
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
        Me.txtDescription.Width = 2.4375!
        '
        'txtAllowAddGroups
        '
        Me.txtAllowAddGroups.DataField = "AllowAddGroups"
        Me.txtAllowAddGroups.Height = 0.188!
        Me.txtAllowAddGroups.Left = 2.5625!
        Me.txtAllowAddGroups.Name = "txtAllowAddGroups"
        Me.txtAllowAddGroups.Style = "font-size: 10pt; text-align: center; ddo-char-set: 1"
        Me.txtAllowAddGroups.Text = "AllowAddGroups"
        Me.txtAllowAddGroups.Top = 0!
        Me.txtAllowAddGroups.Width = 1.9375!
        '
        'txtAllowAddContacts
        '
        Me.txtAllowAddContacts.DataField = "AllowAddContacts"
        Me.txtAllowAddContacts.Height = 0.188!
        Me.txtAllowAddContacts.Left = 4.5625!
        Me.txtAllowAddContacts.Name = "txtAllowAddContacts"
        Me.txtAllowAddContacts.Style = "font-size: 10pt; text-align: center; ddo-char-set: 1"
        Me.txtAllowAddContacts.Text = "AllowAddContacts"
        Me.txtAllowAddContacts.Top = 0!
        Me.txtAllowAddContacts.Width = 1.45!
        '
        'txtAllowSetDefaultContact
        '
        Me.txtAllowSetDefaultContact.DataField = "AllowSetDefaultContact"
        Me.txtAllowSetDefaultContact.Height = 0.188!
        Me.txtAllowSetDefaultContact.Left = 6.0625!
        Me.txtAllowSetDefaultContact.Name = "txtAllowSetDefaultContact"
        Me.txtAllowSetDefaultContact.Style = "font-size: 10pt; text-align: center; ddo-char-set: 1"
        Me.txtAllowSetDefaultContact.Text = "AllowSetDefaultContact"
        Me.txtAllowSetDefaultContact.Top = 0!
        Me.txtAllowSetDefaultContact.Width = 1.375!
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
        Me.txtNumberOfPages.Top = 0.1875!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'rptWebSecurityTemplates
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital" &
            "ic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAllowAddGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAllowAddContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAllowSetDefaultContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAllowAddGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAllowAddContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAllowSetDefaultContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAllowAddGroups As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAllowAddContacts As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAllowAddGroups As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAllowAddContacts As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAllowSetDefaultContact As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAllowSetDefaultContact As DataDynamics.ActiveReports.TextBox
End Class
