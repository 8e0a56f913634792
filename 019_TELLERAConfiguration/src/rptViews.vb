' Builds a printed list of booking views, one detail row per view, with a nested subreport that
' lists that view's rooms. Callers set the Areas, Rooms and PrivateViews properties before the
' report runs. ReportStart then uses the two flags to pick titles and hide columns, and
' Detail_Format refilters the shared Rooms view for each row before handing it to a new
' rptViewRooms. The header and footer format events fill in site-setting texts, the footer date
' and page numbers. Every event handler catches its exceptions and passes them to ErrorHandler, so
' a failing handler does not end the report.
Option Strict Off
Option Explicit On

Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent

'''<summary>
'''Summary description for rptViews.
'''</summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptViews
    Inherits DataDynamics.ActiveReports.ActiveReport
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    ''' <summary>
    ''' Starts as "Views" and is replaced by the area plural title once Areas is assigned, so
    ''' ReportName depends on whether Areas was set first.
    ''' </summary>
    Private strReportName As String = "Views"
    Private blnAreas As Boolean
    Private blnPrivateViews As Boolean
    Private dvwRooms As DataView

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Components are released only on an explicit dispose (disposing True), but the base report is
    ''' disposed in both cases.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Me.Components Is Nothing) Then
                Me.Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer... 
    'do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptViews))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblView = New DataDynamics.ActiveReports.Label
        Me.lblBuilding = New DataDynamics.ActiveReports.Label
        Me.lblRoom = New DataDynamics.ActiveReports.Label
        Me.lblDisplayOnWeb = New DataDynamics.ActiveReports.Label
        Me.Line = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtView = New DataDynamics.ActiveReports.TextBox
        Me.rptRooms = New DataDynamics.ActiveReports.SubReport
        Me.txtDisplayOnWeb = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBuilding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDisplayOnWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisplayOnWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblView, Me.lblBuilding, Me.lblRoom, Me.lblDisplayOnWeb, Me.Line})
        Me.PageHeader.Height = 0.8326389!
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
        Me.lblReportTitle.Left = 5.125!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Views"
        Me.lblReportTitle.Top = 0.0625!
        Me.lblReportTitle.Width = 2.3125!
        '
        'lblView
        '
        Me.lblView.Height = 0.1875!
        Me.lblView.HyperLink = Nothing
        Me.lblView.Left = 0.0625!
        Me.lblView.Name = "lblView"
        Me.lblView.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblView.Text = "View"
        Me.lblView.Top = 0.625!
        Me.lblView.Width = 2.0625!
        '
        'lblBuilding
        '
        Me.lblBuilding.Height = 0.1875!
        Me.lblBuilding.HyperLink = Nothing
        Me.lblBuilding.Left = 2.1875!
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Style = "font-weight: bold; vertical-align: bottom; ddo-char-set: 0"
        Me.lblBuilding.Text = "Building"
        Me.lblBuilding.Top = 0.625!
        Me.lblBuilding.Width = 2.1875!
        '
        'lblRoom
        '
        Me.lblRoom.Height = 0.1875!
        Me.lblRoom.HyperLink = Nothing
        Me.lblRoom.Left = 4.5!
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Style = "font-weight: bold; vertical-align: bottom; ddo-char-set: 0"
        Me.lblRoom.Text = "Room"
        Me.lblRoom.Top = 0.625!
        Me.lblRoom.Width = 2.1875!
        '
        'lblDisplayOnWeb
        '
        Me.lblDisplayOnWeb.Height = 0.375!
        Me.lblDisplayOnWeb.HyperLink = Nothing
        Me.lblDisplayOnWeb.Left = 6.208!
        Me.lblDisplayOnWeb.Name = "lblDisplayOnWeb"
        Me.lblDisplayOnWeb.Style = "font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.lblDisplayOnWeb.Text = "Available to Everyday Users"
        Me.lblDisplayOnWeb.Top = 0.4375!
        Me.lblDisplayOnWeb.Width = 1.2295!
        '
        'Line
        '
        Me.Line.Height = 0.0!
        Me.Line.Left = 0.0!
        Me.Line.LineWeight = 1.0!
        Me.Line.Name = "Line"
        Me.Line.Top = 0.8125!
        Me.Line.Width = 7.5!
        Me.Line.X1 = 0.0!
        Me.Line.X2 = 7.5!
        Me.Line.Y1 = 0.8125!
        Me.Line.Y2 = 0.8125!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtView, Me.rptRooms, Me.txtDisplayOnWeb})
        Me.Detail.Height = 0.1979167!
        Me.Detail.Name = "Detail"
        '
        'txtView
        '
        Me.txtView.DataField = "Description"
        Me.txtView.Height = 0.1875!
        Me.txtView.Left = 0.0625!
        Me.txtView.Name = "txtView"
        Me.txtView.Style = "ddo-char-set: 0"
        Me.txtView.Text = "Description"
        Me.txtView.Top = 0.0!
        Me.txtView.Width = 2.0625!
        '
        'rptRooms
        '
        Me.rptRooms.CloseBorder = False
        Me.rptRooms.Height = 0.1875!
        Me.rptRooms.Left = 2.1875!
        Me.rptRooms.Name = "rptRooms"
        Me.rptRooms.Report = Nothing
        Me.rptRooms.Top = 0.0!
        Me.rptRooms.Width = 4.5!
        '
        'txtDisplayOnWeb
        '
        Me.txtDisplayOnWeb.DataField = "DisplayOnWeb"
        Me.txtDisplayOnWeb.Height = 0.1875!
        Me.txtDisplayOnWeb.Left = 6.75!
        Me.txtDisplayOnWeb.Name = "txtDisplayOnWeb"
        Me.txtDisplayOnWeb.Style = "ddo-char-set: 0"
        Me.txtDisplayOnWeb.Text = "DisplayOnWeb"
        Me.txtDisplayOnWeb.Top = 0.0!
        Me.txtDisplayOnWeb.Width = 0.6875!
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
        'rptViews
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBuilding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDisplayOnWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisplayOnWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblView As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBuilding As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDisplayOnWeb As DataDynamics.ActiveReports.Label
    Friend WithEvents Line As DataDynamics.ActiveReports.Line
    Friend WithEvents txtView As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Designer leaves its Report as Nothing; Detail_Format attaches a fresh rooms subreport to it
    ''' for each detail row.
    ''' </summary>
    Friend WithEvents rptRooms As DataDynamics.ActiveReports.SubReport
    Friend WithEvents txtDisplayOnWeb As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox

#Region "Properties"

    ''' <summary>
    ''' Returns "Views" unless Areas has been assigned before this is read.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property


    ''' <summary>
    ''' Any assignment, True or False, replaces strReportName with the area plural title; the flag
    ''' itself only takes effect in ReportStart and Detail_Format.
    ''' </summary>
    Public WriteOnly Property Areas() As Boolean
        Set(ByVal Value As Boolean)
            blnAreas = Value
            strReportName = TELLERASettings.AreaTitlePlural()
        End Set
    End Property


    ''' <summary>
    ''' Must hold the rooms for every view and have a BookViewID column, since it is filtered per
    ''' detail row.
    ''' </summary>
    Public WriteOnly Property Rooms() As DataView
        Set(ByVal Value As DataView)
            dvwRooms = Value
        End Set
    End Property

    ''' <summary>
    ''' Read only in ReportStart, so it must be set before the report runs to hide the everyday-user
    ''' column.
    ''' </summary>
    Public WriteOnly Property PrivateViews() As Boolean
        Set(ByVal Value As Boolean)
            blnPrivateViews = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Replaces the designer's placeholder header texts with site settings on every page.
    ''' </summary>
    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName()
            ' The building and room column headers come from settings rather than the fixed
            ' designer texts "Building" and "Room".
            lblBuilding.Text = TELLERASettings.BuildingTitleSingular()
            lblRoom.Text = TELLERASettings.RoomTitleSingular()
        Catch Exc As Exception
            ErrorHandler(Exc)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' Recomputed on each page footer, replacing the empty designer text.
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch Exc As Exception
            ErrorHandler(Exc)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The two page-count boxes are hidden and only supply numbers. They are read here,
            ' before printing, so the label shows a text such as "Page 3 of 12".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch Exc As Exception
            ErrorHandler(Exc)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            If dvwRooms IsNot Nothing Then
                ' One DataView is shared by every view row, so it is refiltered to this row's ID
                ' before each subreport is built. The subreport then lists only rooms whose
                ' BookViewID matches. When Rooms was never set, the room column stays blank.
                dvwRooms.RowFilter = "BookViewID = " & Fields("ID").Value
                ' Built anew for every detail row instead of reusing one subreport, and given the
                ' area flag so it formats rooms the same way as this report.
                Dim rptViewRooms As New rptViewRooms
                rptViewRooms.DataSource = dvwRooms
                rptViewRooms.Areas = blnAreas
                rptRooms.Report = rptViewRooms
            End If
        Catch Exc As Exception
            ErrorHandler(Exc)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once before any section is formatted, so the titles and column visibility chosen here
    ''' apply to every page.
    ''' </summary>
    Private Sub rptViews_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' In area mode the Room header is hidden, and Detail_Format passes blnAreas on to each
            ' rooms subreport.
            If blnAreas Then
                ' Area mode also swaps the report title and the first column header for the area
                ' wording from settings.
                lblReportTitle.Text = TELLERASettings.AreaTitlePlural()
                lblRoom.Visible = False
                lblView.Text = TELLERASettings.AreaTitleSingular()
            End If
            ' Private views hide the everyday-user column in both the header and the detail.
            If blnPrivateViews Then
                lblDisplayOnWeb.Visible = False
                txtDisplayOnWeb.Visible = False
            End If
            ' Overrides the designer's fixed footer text with the product name from the imported
            ' globals on every run.
            lblTELLERA.Text = TELLERAProduct
        Catch Exc As Exception
            ErrorHandler(Exc)
        End Try
    End Sub

End Class
