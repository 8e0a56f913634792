' Builds a landscape ActiveReports listing of resources and their Exchange mailboxes, grouped
' under a bold category header, with description, resource ID and mailbox columns. A caller may
' set Category before the run, because ReportStart copies the resulting name into the title label.
' The detail and group-header handlers share strResourceDescription, so a repeated description
' prints once per group. Errors in the header, footer and start handlers go to ErrorHandler rather
' than stopping the run.
Imports TELLERA.Common.Globals

'''<summary>
'''Summary description for rptResourceExchangeMailboxes.
'''</summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptResourceExchangeMailboxes
    Inherits DataDynamics.ActiveReports.ActiveReport
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' Last description made visible; starts as Nothing so the first detail row of the report shows
    ''' its description.
    ''' </summary>
    Private strResourceDescription As String
    Private strReportName As String = "Exchange Mailboxes"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Releases the designer components before the base report disposes its own resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Stays "Exchange Mailboxes" until Category is assigned.
    ''' </summary>
    ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
    ''' <summary>
    ''' Also sets ReportName, e.g. "Rooms" gives "Rooms Exchange Mailboxes".
    ''' </summary>
    WriteOnly Property Category() As String
        Set(ByVal Value As String)
            ' Only takes effect on the title if assigned before ReportStart runs; a later
            ' assignment changes ReportName but not the printed title.
            strReportName = Value & " Exchange Mailboxes"
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            ' Replaces the design-time placeholder text with the configured company name on every
            ' page.
            lblCompanyName.Text = TELLERASettings.CompanyName
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses BeforePrint so the hidden page-number and page-count boxes already hold their values
    ''' when they are joined into one label.
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' txtPageNumber counts pages cumulatively and txtNumberOfPages holds the total, so the
            ' second of five pages reads "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Shows a description only when it differs from the previous row's, so rows sharing a
        ' description print it once. The last value is cleared at the start of each category group.
        If strResourceDescription <> txtDescription.Value Then
            strResourceDescription = txtDescription.Value
            txtDescription.Visible = True
        Else
            txtDescription.Visible = False
        End If

    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        ' Runs once per category group: resets the last description and adds the group bookmark.
        strResourceDescription = Nothing
        ' One bookmark per category lets the report viewer's bookmark list jump to each group.
        GroupHeader1.AddBookmark(CategoryGroupDescription.Text)
    End Sub

#Region " NO NEED TO REVIEW THIS CODE "
    Private Sub rptResourceExchangeMailboxes_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            ' Reads strReportName here, so Category must already be set when the report starts.
            lblReportTitle.Text = strReportName
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " DECLARATIONS AND SUCH "



    ''' <summary>
    ''' Groups on CategoryGroupDescription and starts a new group whenever that value changes
    ''' between consecutive rows, so the data should arrive sorted by it.
    ''' </summary>
    Friend WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblColumn As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtExchangeMailbox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Hidden summary boxes that only feed lblPages in PageFooter_BeforePrint.
    ''' </summary>
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CategoryGroupDescription As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptResourceExchangeMailboxes))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblColumn = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtExchangeMailbox = New DataDynamics.ActiveReports.TextBox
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
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.txtResourceID = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExchangeMailbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryGroupDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResourceID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblColumn, Me.Label5, Me.Label1, Me.Line1})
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
        Me.lblCompanyName.Text = "Northwind Traders"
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
        Me.lblReportTitle.Text = "Resources"
        Me.lblReportTitle.Top = 0.0625!
        Me.lblReportTitle.Width = 3.4375!
        '
        'lblColumn
        '
        Me.lblColumn.Height = 0.1875!
        Me.lblColumn.HyperLink = Nothing
        Me.lblColumn.Left = 0.0625!
        Me.lblColumn.Name = "lblColumn"
        Me.lblColumn.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblColumn.Text = "Description"
        Me.lblColumn.Top = 0.625!
        Me.lblColumn.Width = 2.375!
        '
        'Label5
        '
        Me.Label5.Height = 0.188!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 4.010583!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; ddo-char-set: 0"
        Me.Label5.Text = "Exchange Mailbox"
        Me.Label5.Top = 0.625!
        Me.Label5.Width = 5.926417!
        '
        'Line1
        '
        Me.Line1.Height = 0!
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
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtExchangeMailbox, Me.txtResourceID})
        Me.Detail.Height = 0.2291667!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "ResourceDescription"
        Me.txtDescription.Height = 0.1875!
        Me.txtDescription.Left = 0.0625!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Style = "ddo-char-set: 0"
        Me.txtDescription.Text = "ResourceDescription"
        Me.txtDescription.Top = 0!
        Me.txtDescription.Width = 2.375!
        '
        'txtExchangeMailbox
        '
        Me.txtExchangeMailbox.DataField = "ExchangeMailbox"
        Me.txtExchangeMailbox.Height = 0.188!
        Me.txtExchangeMailbox.Left = 4.021!
        Me.txtExchangeMailbox.Name = "txtExchangeMailbox"
        Me.txtExchangeMailbox.Style = "ddo-char-set: 0"
        Me.txtExchangeMailbox.Text = "ExchangeMailbox"
        Me.txtExchangeMailbox.Top = 0!
        Me.txtExchangeMailbox.Width = 5.916!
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
        Me.GroupHeader1.DataField = "CategoryGroupDescription"
        Me.GroupHeader1.Height = 0.3534722!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'CategoryGroupDescription
        '
        Me.CategoryGroupDescription.DataField = "CategoryGroupDescription"
        Me.CategoryGroupDescription.Height = 0.25!
        Me.CategoryGroupDescription.Left = 0.0625!
        Me.CategoryGroupDescription.Name = "CategoryGroupDescription"
        Me.CategoryGroupDescription.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 0"
        Me.CategoryGroupDescription.Text = "CategoryGroupDescription"
        Me.CategoryGroupDescription.Top = 0!
        Me.CategoryGroupDescription.Width = 3.3125!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.1145833!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 2.531!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: bold; ddo-char-set: 0"
        Me.Label1.Text = "Resource ID"
        Me.Label1.Top = 0.625!
        Me.Label1.Width = 1.385!
        '
        'txtResourceID
        '
        Me.txtResourceID.DataField = "ResourceID"
        Me.txtResourceID.Height = 0.1875!
        Me.txtResourceID.Left = 2.531!
        Me.txtResourceID.Name = "txtResourceID"
        Me.txtResourceID.Style = "ddo-char-set: 0"
        Me.txtResourceID.Text = "ResourceID"
        Me.txtResourceID.Top = 0!
        Me.txtResourceID.Width = 1.385!
        '
        'rptResourceExchangeMailboxes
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblColumn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExchangeMailbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryGroupDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResourceID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region
    ''' <summary>
    ''' Header label and data box for the Resource ID column placed between Description and Exchange
    ''' Mailbox.
    ''' </summary>
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents txtResourceID As DataDynamics.ActiveReports.TextBox
End Class
