' Prints one row per time block template with its description, and beside it a nested subreport of
' that template's days and times. The engine raises ReportStart first, then for each row FetchData
' stores the row's ID and Detail_Format narrows the caller's Days view to that ID and binds a new
' days subreport to it. Header and footer Format handlers fill the company name, title and date,
' and footer BeforePrint builds the page text from two hidden page-count boxes. The caller must
' set Days, and supply a data source with ID and Description fields, before running the report.
Option Strict Off
Option Explicit On

Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Enumerations

''' <summary>
''' This report displays all the time block templates and the times for each day they are scheduled. [TimeBlockTemplates] with[TimeBlockTemplateDays]
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptTimeBlockTemplates
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Private Variables"
    ''' <summary>
    ''' Read by ReportName and written into the header title; it is protected so a derived report
    ''' can give itself another name.
    ''' </summary>
    Protected strReportName As String = "Time Block Templates"
    ' The column of the days view that holds a row's ID; NewDaysReport lists those rows.
    Protected strDaysKey As String = "TemplateID"
    ''' <summary>
    ''' ID of the template row being printed, written in FetchData and read in Detail_Format; it
    ''' holds 0 until the first row is fetched.
    ''' </summary>
    Private intTemplateID As Integer
    ''' <summary>
    ''' The caller's days view from Days; one view is shared by every detail row, with only its
    ''' RowFilter changing between rows.
    ''' </summary>
    Private dvwDays As DataView
#End Region

    ''' <summary>
    ''' Disposes the designer's component container before the base report disposes itself.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso MyBase.Components IsNot Nothing Then
            MyBase.Components.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptTimeBlockTemplates))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.lblDescription = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Line2 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.subDays = New DataDynamics.ActiveReports.SubReport()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblDescription, Me.Label1, Me.Label2, Me.Label3, Me.Line2})
        Me.PageHeader.Height = 0.875!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company"
        Me.lblCompanyName.Top = 0.0625!
        Me.lblCompanyName.Width = 4.75!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.875!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Time Block Templates"
        Me.lblReportTitle.Top = 0.0625!
        Me.lblReportTitle.Width = 2.5625!
        '
        'lblDescription
        '
        Me.lblDescription.Height = 0.1875!
        Me.lblDescription.HyperLink = Nothing
        Me.lblDescription.Left = 0.0625!
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Style = "font-weight: bold; vertical-align: bottom; ddo-char-set: 0"
        Me.lblDescription.Text = "Description"
        Me.lblDescription.Top = 0.625!
        Me.lblDescription.Width = 2.5!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 2.625!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: bold; vertical-align: bottom; ddo-char-set: 0"
        Me.Label1.Text = "Days"
        Me.Label1.Top = 0.625!
        Me.Label1.Width = 0.75!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 3.4375!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; text-align: right; vertical-align: bottom; ddo-char-set: 0"
        Me.Label2.Text = "Start Time"
        Me.Label2.Top = 0.625!
        Me.Label2.Width = 0.75!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 4.25!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: bold; text-align: right; vertical-align: bottom; ddo-char-set: 0"
        Me.Label3.Text = "End Time"
        Me.Label3.Top = 0.625!
        Me.Label3.Width = 0.75!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0625!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.8125!
        Me.Line2.Width = 7.375!
        Me.Line2.X1 = 0.0625!
        Me.Line2.X2 = 7.4375!
        Me.Line2.Y1 = 0.8125!
        Me.Line2.Y2 = 0.8125!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.subDays})
        Me.Detail.Height = 0.2395833!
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
        Me.txtDescription.Width = 2.5!
        '
        'subDays
        '
        Me.subDays.CloseBorder = False
        Me.subDays.Height = 0.1875!
        Me.subDays.Left = 2.625!
        Me.subDays.Name = "subDays"
        Me.subDays.Report = Nothing
        Me.subDays.ReportName = "SubReport1"
        Me.subDays.Top = 0.0!
        Me.subDays.Width = 2.375!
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
        'rptTimeBlockTemplates
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.15!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; f" & _
                    "ont-size: 16pt; font-size-adjust: inherit; font-stretch: inherit", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bo" & _
                    "ld; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; f" & _
                    "ont-size: 13pt; font-size-adjust: inherit; font-stretch: inherit", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDescription As DataDynamics.ActiveReports.Label
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Has a running page-count summary, so it shows the current page, while txtNumberOfPages has
    ''' the same summary type without running, so it shows the total.
    ''' </summary>
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subDays As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label

#Region " Public Properties"
    ''' <summary>
    ''' Required for simple reports to name the report.
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>String</returns>
    Public ReadOnly Property ReportName() As String
        Get
            Return Me.strReportName
        End Get
    End Property
    ''' <summary>
    ''' Set the dataview that holds the days to be displayed in this report.
    ''' </summary>
    ''' <value>DataView</value>
    Public WriteOnly Property Days() As DataView
        Set(ByVal Value As DataView)
            ' The report keeps a reference to this view rather than a copy, and rewrites its
            ' RowFilter while it runs.
            Me.dvwDays = Value
        End Set
    End Property
#End Region

#Region " Report Events"
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = TELLERASettings.CompanyName
            ' Replaces the designer's placeholder title, so changing strReportName changes both
            ' the header and ReportName.
            Me.lblReportTitle.Text = Me.strReportName
        Catch Exp As Exception
            ' Errors are caught and passed to the shared handler, the same pattern every event
            ' below uses.
            TELLERA.Common.Globals.Functions.ErrorHandler(Exp)
        End Try

    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' The designer leaves this label blank, so the footer date comes only from this call.
            Me.lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch Exp As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(Exp)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Both page-count boxes are hidden and only feed this label, e.g. "Page 2 of 5". Their
            ' values are read here, in BeforePrint, rather than in Format.
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch Exp As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(Exp)
        End Try
    End Sub

    Private Sub rptTimeBlockTemplates_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' FetchData runs before Detail formats, so the ID saved here is the one Detail_Format
            ' uses to filter the days. With Option Strict Off the field value is converted to
            ' Integer without a cast.
            Me.intTemplateID = Me.Fields.Item("ID").Value
        Catch Exp As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(Exp)
        End Try
    End Sub
    Private Sub rptTimeBlockTemplates_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Overwrites the designer text of the centred footer label with the product name from
            ' the shared globals.
            Me.lblTELLERA.Text = TELLERAProduct
        Catch Exp As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(Exp)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' The view's RowFilter is changed in place, so after each template the caller's view
            ' is left showing only that template's days. Days must be set before the report runs;
            ' otherwise this block fails and the error handler gets it.
            Me.dvwDays.RowFilter = strDaysKey & " = " & Me.intTemplateID
            ' Each template row gets a new subreport instance bound to the filtered view.
            Me.subDays.Report = NewDaysReport()
            ' This must follow the Report assignment: on the first row subDays.Report is still
            ' Nothing from the designer, so setting DataSource first would fail.
            Me.subDays.Report.DataSource = Me.dvwDays
        Catch Exp As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(Exp)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Called once per detail row, so each row gets its own days report instance; a derived report
    ''' can override it to supply a different days layout.
    ''' </summary>
    Protected Overridable Function NewDaysReport() As DataDynamics.ActiveReports.ActiveReport
        Return New rptTimeBlockTemplateDays
    End Function

End Class
