' Builds a printable list of setup types, one detail row per record from the bound data source,
' showing its description and whether everyday users may request it. The page header and footer
' get their text from event handlers while the report runs: the company name in each header, a
' footer date and a "Page n of m" line on each page, and the product name once at start. The page
' line is built from two hidden page-count boxes that the footer fills first.
Imports TELLERA.Common.Globals

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public Class rptSetupTypes

    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    ''' <summary>
    ''' This is kept apart from the "Setup Types" title label, so renaming one does not rename the
    ''' other.
    ''' </summary>
    Private strReportName As String = "Setup Types"

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components can be Nothing when no designer components were added, so it is only disposed
        ' when present and only on an explicit Dispose.
        If disposing AndAlso MyBase.Components IsNot Nothing Then
            MyBase.Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

        <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
			Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptSetupTypes))
			Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
			Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
			Me.Label1 = New DataDynamics.ActiveReports.Label()
			Me.Label2 = New DataDynamics.ActiveReports.Label()
			Me.lblAllowWebRequest = New DataDynamics.ActiveReports.Label()
			Me.Line1 = New DataDynamics.ActiveReports.Line()
			Me.Detail = New DataDynamics.ActiveReports.Detail()
			Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
			Me.txtAllowWebRequest = New DataDynamics.ActiveReports.TextBox()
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
			CType(Me.lblAllowWebRequest, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.txtAllowWebRequest, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
			'
			'PageHeader
			'
			Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Label2, Me.lblAllowWebRequest, Me.Line1})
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
			Me.lblCompanyName.Text = "Sample Company Ltd."
			Me.lblCompanyName.Top = 0.0625!
			Me.lblCompanyName.Width = 4.75!
			'
			'Label1
			'
			Me.Label1.Height = 0.25!
			Me.Label1.HyperLink = Nothing
			Me.Label1.Left = 6.1875!
			Me.Label1.Name = "Label1"
			Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
			Me.Label1.Text = "Setup Types"
			Me.Label1.Top = 0.0625!
			Me.Label1.Width = 1.25!
			'
			'Label2
			'
			Me.Label2.Height = 0.1875!
			Me.Label2.HyperLink = Nothing
			Me.Label2.Left = 0.0625!
			Me.Label2.Name = "Label2"
			Me.Label2.Style = "font-weight: bold; ddo-char-set: 0"
			Me.Label2.Text = "Setup Type"
			Me.Label2.Top = 0.625!
			Me.Label2.Width = 2.375!
			'
			'lblAllowWebRequest
			'
			Me.lblAllowWebRequest.Height = 0.1875!
			Me.lblAllowWebRequest.HyperLink = Nothing
			Me.lblAllowWebRequest.Left = 2.5625!
			Me.lblAllowWebRequest.Name = "lblAllowWebRequest"
			Me.lblAllowWebRequest.Style = "font-weight: bold; ddo-char-set: 0"
			Me.lblAllowWebRequest.Text = "Allow Everyday User Request"
			Me.lblAllowWebRequest.Top = 0.625!
			Me.lblAllowWebRequest.Width = 2.0515!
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
			Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtAllowWebRequest})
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
			Me.txtDescription.Text = Nothing
			Me.txtDescription.Top = 0!
			Me.txtDescription.Width = 2.375!
			'
			'txtAllowWebRequest
			'
			Me.txtAllowWebRequest.DataField = "AllowWebRequest"
			Me.txtAllowWebRequest.Height = 0.1875!
			Me.txtAllowWebRequest.Left = 2.5625!
			Me.txtAllowWebRequest.Name = "txtAllowWebRequest"
			Me.txtAllowWebRequest.Style = "ddo-char-set: 0"
			Me.txtAllowWebRequest.Text = Nothing
			Me.txtAllowWebRequest.Top = 0!
			Me.txtAllowWebRequest.Width = 1.5!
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
			'rptSetupTypes
			'
			Me.MasterReport = False
			Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
			Me.PageSettings.PaperHeight = 11.0!
			Me.PageSettings.PaperWidth = 8.5!
			Me.PrintWidth = 7.5!
			Me.Sections.Add(Me.PageHeader)
			Me.Sections.Add(Me.Detail)
			Me.Sections.Add(Me.PageFooter)
			CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.lblAllowWebRequest, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.txtAllowWebRequest, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

		End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAllowWebRequest As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' These two boxes bind by DataField to the columns "Description" and "AllowWebRequest", so the
    ''' data source must supply those exact names or the columns print blank.
    ''' </summary>
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAllowWebRequest As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Both page-count boxes are hidden, so their widths and "#" text never print; they exist only
    ''' to be read in PageFooter_BeforePrint.
    ''' </summary>
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            ' This runs for every page header. On failure the placeholder company name is printed.
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName
        Catch ex As Exception
            ' The error is handed to the handler and not rethrown, so rendering continues.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' The footer date is fetched again for each page, not once per run.
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            ' On failure the footer date keeps its empty designer text.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The two hidden page-count boxes only supply numbers. With a running count,
            ' txtPageNumber holds the current page and txtNumberOfPages the total, so "Page 2 of
            ' 5" shows in lblPages alone.
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            ' If this fails, lblPages keeps its designer text "Page".
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptSetupTypes_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' This runs once per run. If the lookup throws, the designer text "TELLERA Enterprise"
            ' stays.
            Me.lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
