''' <summary>
''' Builds a printable event-types report with one detail row per event type, showing its
''' description, internal, user-request and display columns, plus two nested lists of comment and
''' reminder types. ReportStart fills the product label once, before any row. For each row,
''' FetchData stores the row's ID in intEventTypeID. Detail_Format then reads that ID to load both
''' lists, filter them and bind them to new subreports, and it stacks or hides the two blocks. The
''' header and footer handlers fill in the company name, the footer date and the page text on each
''' page.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptEventTypes
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Declarations"

    ''' <summary>
    ''' This is set only here and returned unchanged by ReportName.
    ''' </summary>
    Dim strReportName As String = "Event Types"
    ''' <summary>
    ''' This is the one piece of per-row state. FetchData writes it and Detail_Format reads it. It
    ''' is 0 until the first row is fetched.
    ''' </summary>
    Dim intEventTypeID As Integer

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Components is disposed only on an explicit dispose (disposing True). Base cleanup runs in
    ''' both cases.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' These sections are declared WithEvents so the Format and BeforePrint handlers below can
    ''' attach to them.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

'''<summary>
'''Required method for Designer support - do not modify
'''the contents of this method with the code editor.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptEventTypes))
            Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
            Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
            Me.Label1 = New DataDynamics.ActiveReports.Label()
            Me.Label2 = New DataDynamics.ActiveReports.Label()
            Me.lblAllowWebRequest = New DataDynamics.ActiveReports.Label()
            Me.lblDisplayOnWeb = New DataDynamics.ActiveReports.Label()
            Me.Label6 = New DataDynamics.ActiveReports.Label()
            Me.Line1 = New DataDynamics.ActiveReports.Line()
            Me.Detail = New DataDynamics.ActiveReports.Detail()
            Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
            Me.txtAllowWebRequest = New DataDynamics.ActiveReports.TextBox()
            Me.txtDisplayonWeb = New DataDynamics.ActiveReports.TextBox()
            Me.txtInternal = New DataDynamics.ActiveReports.TextBox()
            Me.lblReminderTypes = New DataDynamics.ActiveReports.Label()
            Me.lblCommentTypes = New DataDynamics.ActiveReports.Label()
            Me.subCommentTypes = New DataDynamics.ActiveReports.SubReport()
            Me.subReminderTypes = New DataDynamics.ActiveReports.SubReport()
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
            CType(Me.lblDisplayOnWeb, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtAllowWebRequest, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtDisplayonWeb, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtInternal, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lblReminderTypes, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lblCommentTypes, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'PageHeader
            '
            Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Label2, Me.lblAllowWebRequest, Me.lblDisplayOnWeb, Me.Label6, Me.Line1})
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
            Me.lblCompanyName.Text = "Contoso Group"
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
            Me.Label1.Text = "Event Types"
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
            Me.Label2.Text = "Event Type"
            Me.Label2.Top = 0.625!
            Me.Label2.Width = 2.375!
            '
            'lblAllowWebRequest
            '
            Me.lblAllowWebRequest.Height = 0.3855!
            Me.lblAllowWebRequest.HyperLink = Nothing
            Me.lblAllowWebRequest.Left = 3.958!
            Me.lblAllowWebRequest.Name = "lblAllowWebRequest"
            Me.lblAllowWebRequest.Style = "font-weight: bold; vertical-align: bottom; ddo-char-set: 0"
            Me.lblAllowWebRequest.Text = "Allow Everyday User Request"
            Me.lblAllowWebRequest.Top = 0.427!
            Me.lblAllowWebRequest.Width = 1.354!
            '
            'lblDisplayOnWeb
            '
            Me.lblDisplayOnWeb.Height = 0.3855!
            Me.lblDisplayOnWeb.HyperLink = Nothing
            Me.lblDisplayOnWeb.Left = 5.45!
            Me.lblDisplayOnWeb.Name = "lblDisplayOnWeb"
            Me.lblDisplayOnWeb.Style = "font-weight: bold; ddo-char-set: 0"
            Me.lblDisplayOnWeb.Text = "Display to Everyday Users"
            Me.lblDisplayOnWeb.Top = 0.427!
            Me.lblDisplayOnWeb.Width = 1.3125!
            '
            'Label6
            '
            Me.Label6.Height = 0.1875!
            Me.Label6.HyperLink = Nothing
            Me.Label6.Left = 2.5!
            Me.Label6.Name = "Label6"
            Me.Label6.Style = "font-weight: bold; ddo-char-set: 0"
            Me.Label6.Text = "Internal"
            Me.Label6.Top = 0.625!
            Me.Label6.Width = 1.3125!
            '
            'Line1
            '
            Me.Line1.Height = 0.0!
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
            Me.Detail.CanShrink = True
            Me.Detail.ColumnSpacing = 0.0!
            Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtAllowWebRequest, Me.txtDisplayonWeb, Me.txtInternal, Me.lblReminderTypes, Me.lblCommentTypes, Me.subCommentTypes, Me.subReminderTypes})
            Me.Detail.Height = 0.5833333!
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
            Me.txtAllowWebRequest.Left = 3.875!
            Me.txtAllowWebRequest.Name = "txtAllowWebRequest"
            Me.txtAllowWebRequest.Style = "ddo-char-set: 0"
            Me.txtAllowWebRequest.Text = "AllowWebRequest"
            Me.txtAllowWebRequest.Top = 0!
            Me.txtAllowWebRequest.Width = 1.5!
            '
            'txtDisplayonWeb
            '
            Me.txtDisplayonWeb.DataField = "DisplayonWeb"
            Me.txtDisplayonWeb.Height = 0.1875!
            Me.txtDisplayonWeb.Left = 5.470833!
            Me.txtDisplayonWeb.Name = "txtDisplayonWeb"
            Me.txtDisplayonWeb.Style = "ddo-char-set: 0"
            Me.txtDisplayonWeb.Text = "DisplayonWeb"
            Me.txtDisplayonWeb.Top = 0!
            Me.txtDisplayonWeb.Width = 1.3125!
            '
            'txtInternal
            '
            Me.txtInternal.DataField = "Internal"
            Me.txtInternal.Height = 0.1875!
            Me.txtInternal.Left = 2.5!
            Me.txtInternal.Name = "txtInternal"
            Me.txtInternal.Style = "ddo-char-set: 0"
            Me.txtInternal.Text = "Internal"
            Me.txtInternal.Top = 0!
            Me.txtInternal.Width = 1.3125!
            '
            'lblReminderTypes
            '
            Me.lblReminderTypes.Height = 0.1875!
            Me.lblReminderTypes.HyperLink = Nothing
            Me.lblReminderTypes.Left = 0.5!
            Me.lblReminderTypes.Name = "lblReminderTypes"
            Me.lblReminderTypes.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
            Me.lblReminderTypes.Text = "Reminder Types:"
            Me.lblReminderTypes.Top = 0.375!
            Me.lblReminderTypes.Width = 1.3125!
            '
            'lblCommentTypes
            '
            Me.lblCommentTypes.Height = 0.1875!
            Me.lblCommentTypes.HyperLink = Nothing
            Me.lblCommentTypes.Left = 0.5!
            Me.lblCommentTypes.Name = "lblCommentTypes"
            Me.lblCommentTypes.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
            Me.lblCommentTypes.Text = "Comment Types:"
            Me.lblCommentTypes.Top = 0.1875!
            Me.lblCommentTypes.Width = 1.3125!
            '
            'subCommentTypes
            '
            Me.subCommentTypes.CloseBorder = False
            Me.subCommentTypes.Height = 0.1875!
            Me.subCommentTypes.Left = 1.875!
            Me.subCommentTypes.Name = "subCommentTypes"
            Me.subCommentTypes.Report = Nothing
            Me.subCommentTypes.ReportName = "SubReport1"
            Me.subCommentTypes.Top = 0.1875!
            Me.subCommentTypes.Width = 3.3125!
            '
            'subReminderTypes
            '
            Me.subReminderTypes.CloseBorder = False
            Me.subReminderTypes.Height = 0.1875!
            Me.subReminderTypes.Left = 1.875!
            Me.subReminderTypes.Name = "subReminderTypes"
            Me.subReminderTypes.Report = Nothing
            Me.subReminderTypes.ReportName = "SubReport1"
            Me.subReminderTypes.Top = 0.375!
            Me.subReminderTypes.Width = 3.3125!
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
            'rptEventTypes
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
            Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black", "Normal"))
            Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
            Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: itali" &
            "c", "Heading2", "Normal"))
            Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
            CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lblAllowWebRequest, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lblDisplayOnWeb, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtAllowWebRequest, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtDisplayonWeb, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtInternal, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lblReminderTypes, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lblCommentTypes, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents lblDisplayOnWeb As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAllowWebRequest As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDisplayonWeb As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInternal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblReminderTypes As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCommentTypes As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The designer leaves Report as Nothing. Detail_Format assigns a new report to this control
    ''' and to subReminderTypes on every detail row.
    ''' </summary>
    Friend WithEvents subCommentTypes As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subReminderTypes As DataDynamics.ActiveReports.SubReport

#Region "Properties"

    ''' <summary>
    ''' This returns the title string in strReportName, which matches the heading text in Label1.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
#End Region

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        ' Each handler sends errors to ErrorHandler and returns, so the report keeps rendering
        ' with whatever values were already set.
        Try

            ' This replaces the designer text with the configured company name on every page.
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' This recomputes the footer date each time a page footer is laid out, replacing the empty
    ''' designer text.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try

            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' The hidden page-count boxes are read here, and their values are joined into the visible
    ''' lblPages label.
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try


            ' The two hidden page-count boxes are only read here. The running one gives the
            ' current page and the other gives the total, for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub rptEventTypes_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

        Try

            ' Runs before each row's Detail_Format, so the ID picked up here picks the comment and
            ' reminder types for that same row. If "ID" is missing or null, CInt throws, the error
            ' is reported, and the previous row's ID stays in use.
            intEventTypeID = CInt(Me.Fields.Item("ID").Value)

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try


    End Sub

    ''' <summary>
    ''' This runs once before any data is fetched. It replaces the designer text "TELLERA
    ''' Enterprise" with the configured product value.
    ''' </summary>
    Private Sub rptEventTypes_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try

            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try

            ' Both lists are fetched again for every row, using whatever ID FetchData last stored.
            Dim dvCommentTypes As DataView = TELLERA.Common.List.CommentTypes(intEventTypeID)
            Dim dvReminderTypes As DataView = TELLERA.Common.List.ReminderTypes(intEventTypeID)

            ' Both lists are limited to rows with a non-zero Selected value.
            dvCommentTypes.RowFilter = "Selected <> 0"
            ' The Count checks below see only the filtered rows. So an event type whose lists have
            ' rows but none selected still hides both blocks.
            dvReminderTypes.RowFilter = "Selected <> 0"

            ' Each row gets new subreport instances, so one event type's lists do not carry over
            ' to the next row.
            Dim rptCommentTypes As New rptEventTypesTicklerTypes
            Dim rptReminderTypes As New rptEventTypesTicklerTypes

            ' Both subreports use the same layout class and differ only in the DataView they are
            ' given.
            rptCommentTypes.DataSource = dvCommentTypes
            rptReminderTypes.DataSource = dvReminderTypes

            Me.subCommentTypes.Report = rptCommentTypes
            Me.subReminderTypes.Report = rptReminderTypes

            ' The same label and subreport controls serve every row, so Visible and Top must be
            ' set in both branches. Otherwise a row without comment types would leave the reminder
            ' block moved up for the rows after it.
            If dvCommentTypes.Count = 0 Then

                lblCommentTypes.Visible = False
                Me.subCommentTypes.Visible = False

                ' Move the ReminderTypes Stuff up
                lblReminderTypes.Top = lblCommentTypes.Top
                ' With the comment block hidden, the reminder block takes its place at Top 0.1875
                ' instead of 0.375.
                Me.subReminderTypes.Top = Me.subCommentTypes.Top

            Else

                lblCommentTypes.Visible = True
                Me.subCommentTypes.Visible = True
                ' This puts the reminder block one subreport height lower. For example, 0.1875 +
                ' 0.1875 = 0.375, which is the designer position.
                lblReminderTypes.Top = lblCommentTypes.Top + Me.subCommentTypes.Height
                Me.subReminderTypes.Top = Me.subCommentTypes.Top + Me.subCommentTypes.Height

            End If

            ' This check does not depend on the comment branch. When both lists are empty, both
            ' labels and subreports are hidden and only the top line of fields stays visible.
            If dvReminderTypes.Count = 0 Then

                lblReminderTypes.Visible = False
                Me.subReminderTypes.Visible = False

            Else

                lblReminderTypes.Visible = True
                Me.subReminderTypes.Visible = True

            End If


        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub
End Class
