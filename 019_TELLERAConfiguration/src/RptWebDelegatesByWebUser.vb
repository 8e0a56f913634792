' Builds a portrait report that lists each everyday user's name, email and status, with that
' user's delegates shown beside them in a nested report. Rows are grouped by WebUserID, and the
' zero-height detail and group footer leave the group header as the only visible row per user. The
' caller supplies one shared delegate view, and each group header narrows it to the current user
' before passing it to a new rptWebDelegateDetails. The company name is filled on each page
' header, the product label at report start, and the page-count text just before each footer
' prints.
#Region " Imports "

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects

#End Region

''' <summary>
''' One group header row per everyday user, with that user's delegates in a sub-report beside it.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptWebDelegatesByWebUser
    Inherits DataDynamics.ActiveReports.ActiveReport
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
	Private WithEvents Detail As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' Set only here and exposed through ReportName, so callers get this fixed title regardless of
    ''' the data bound.
    ''' </summary>
    Dim strReportName As String = "Delegates by Everyday User"

    Public Sub New()
        MyBase.New()

        'This call is required by the Web Form Designer.
        InitializeComponent()


    End Sub

    'Overrides Dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

	'Required by the Web Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Web Form Designer.
	'It can be modified using the Web Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptWebDelegatesByWebUser))
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.Label2 = New DataDynamics.ActiveReports.Label
		Me.lblCompanyName = New DataDynamics.ActiveReports.Label
		Me.Label1 = New DataDynamics.ActiveReports.Label
		Me.Label3 = New DataDynamics.ActiveReports.Label
		Me.Label4 = New DataDynamics.ActiveReports.Label
		Me.Label5 = New DataDynamics.ActiveReports.Label
		Me.Label6 = New DataDynamics.ActiveReports.Label
		Me.Label7 = New DataDynamics.ActiveReports.Label
		Me.Line4 = New DataDynamics.ActiveReports.Line
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.txtUserName = New DataDynamics.ActiveReports.TextBox
		Me.subDelegates = New DataDynamics.ActiveReports.SubReport
		Me.txtEmailAddress = New DataDynamics.ActiveReports.TextBox
		Me.txtStatus = New DataDynamics.ActiveReports.TextBox
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
		Me.Line3 = New DataDynamics.ActiveReports.Line
		Me.lblTELLERA = New DataDynamics.ActiveReports.Label
		Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
		Me.lblPages = New DataDynamics.ActiveReports.Label
		Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
		Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
		Me.ghWebUserID = New DataDynamics.ActiveReports.GroupHeader
		Me.gfWebUserID = New DataDynamics.ActiveReports.GroupFooter
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'PageHeader
		'
		Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label2, Me.lblCompanyName, Me.Label1, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Line4})
		Me.PageHeader.Height = 0.7355!
		Me.PageHeader.Name = "PageHeader"
		'
		'Label2
		'
		Me.Label2.Height = 0.1875!
		Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.07300001!
		Me.Label2.Name = "Label2"
		Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: left"
		Me.Label2.Text = "Everyday User"
        Me.Label2.Top = 0.537!
        Me.Label2.Width = 1.188!
		'
		'lblCompanyName
		'
		Me.lblCompanyName.Height = 0.25!
		Me.lblCompanyName.HyperLink = Nothing
		Me.lblCompanyName.Left = 0!
		Me.lblCompanyName.Name = "lblCompanyName"
		Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
		Me.lblCompanyName.Text = "Sample Company Name"
		Me.lblCompanyName.Top = 0.000500001!
		Me.lblCompanyName.Width = 3.9375!
		'
		'Label1
		'
		Me.Label1.Height = 0.25!
		Me.Label1.HyperLink = Nothing
		Me.Label1.Left = 4.125!
		Me.Label1.Name = "Label1"
		Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
		Me.Label1.Text = "Delegates By Everyday User"
		Me.Label1.Top = 0!
		Me.Label1.Width = 3.375!
		'
		'Label3
		'
		Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 1.333!
		Me.Label3.Name = "Label3"
		Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: left"
		Me.Label3.Text = "Email"
        Me.Label3.Top = 0.537!
        Me.Label3.Width = 1.49!
		'
		'Label4
		'
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.896!
		Me.Label4.Name = "Label4"
		Me.Label4.Style = "font-size: 8pt; font-weight: bold; text-align: left"
		Me.Label4.Text = "Status"
        Me.Label4.Top = 0.537!
        Me.Label4.Width = 0.7820003!
		'
		'Label5
		'
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.739!
		Me.Label5.Name = "Label5"
		Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: left"
		Me.Label5.Text = "Delegate"
        Me.Label5.Top = 0.537!
        Me.Label5.Width = 1.188!
		'
		'Label6
		'
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.978!
		Me.Label6.Name = "Label6"
		Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: left"
		Me.Label6.Text = "Delegate Email"
        Me.Label6.Top = 0.537!
        Me.Label6.Width = 1.49!
		'
		'Label7
		'
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 6.52!
		Me.Label7.Name = "Label7"
		Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: left"
		Me.Label7.Text = "Delegate Status"
        Me.Label7.Top = 0.537!
        Me.Label7.Width = 0.9179997!
		'
		'Line4
		'
		Me.Line4.Height = 0!
        Me.Line4.Left = 0.006944444!
		Me.Line4.LineWeight = 1.0!
		Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.725!
        Me.Line4.Width = 7.5!
        Me.Line4.X1 = 0.006944444!
        Me.Line4.X2 = 7.506945!
        Me.Line4.Y1 = 0.725!
        Me.Line4.Y2 = 0.725!
		'
		'Detail
		'
		Me.Detail.ColumnSpacing = 0!
		Me.Detail.Height = 0!
		Me.Detail.Name = "Detail"
		'
		'txtUserName
		'
		Me.txtUserName.DataField = "UserName"
		Me.txtUserName.Height = 0.1875!
        Me.txtUserName.Left = 0.07300001!
		Me.txtUserName.Name = "txtUserName"
		Me.txtUserName.Style = "font-size: 8pt; ddo-char-set: 0"
		Me.txtUserName.Text = "UserName"
		Me.txtUserName.Top = 0!
        Me.txtUserName.Width = 1.188!
		'
		'subDelegates
		'
        Me.subDelegates.CloseBorder = False
        Me.subDelegates.Height = 0.187!
        Me.subDelegates.Left = 3.739!
		Me.subDelegates.Name = "subDelegates"
		Me.subDelegates.Report = Nothing
		Me.subDelegates.ReportName = "subDelegates"
		Me.subDelegates.Top = 0!
        Me.subDelegates.Width = 3.761001!
		'
		'txtEmailAddress
		'
		Me.txtEmailAddress.DataField = "EmailAddress"
		Me.txtEmailAddress.Height = 0.1875!
        Me.txtEmailAddress.Left = 1.333!
		Me.txtEmailAddress.Name = "txtEmailAddress"
		Me.txtEmailAddress.Style = "font-size: 8pt; ddo-char-set: 0"
		Me.txtEmailAddress.Text = "EmailAddress"
		Me.txtEmailAddress.Top = 0!
        Me.txtEmailAddress.Width = 1.49!
		'
		'txtStatus
		'
		Me.txtStatus.DataField = "Status"
		Me.txtStatus.Height = 0.1875!
        Me.txtStatus.Left = 2.896!
		Me.txtStatus.Name = "txtStatus"
		Me.txtStatus.Style = "font-size: 8pt; ddo-char-set: 0"
		Me.txtStatus.Text = "Status"
		Me.txtStatus.Top = 0!
        Me.txtStatus.Width = 0.7820001!
		'
		'PageFooter
		'
		Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
		Me.PageFooter.Height = 0.3755001!
		Me.PageFooter.Name = "PageFooter"
		'
		'Line3
		'
		Me.Line3.Height = 0!
		Me.Line3.Left = 4.768372E-07!
		Me.Line3.LineWeight = 1.0!
		Me.Line3.Name = "Line3"
		Me.Line3.Top = 0.06249994!
		Me.Line3.Width = 7.5!
		Me.Line3.X1 = 4.768372E-07!
		Me.Line3.X2 = 7.5!
		Me.Line3.Y1 = 0.06249994!
		Me.Line3.Y2 = 0.06249994!
		'
		'lblTELLERA
		'
		Me.lblTELLERA.Height = 0.1875!
		Me.lblTELLERA.HyperLink = Nothing
		Me.lblTELLERA.Left = 2.4375!
		Me.lblTELLERA.Name = "lblTELLERA"
		Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
		Me.lblTELLERA.Text = "TELLERA Enterprise"
		Me.lblTELLERA.Top = 0.125!
		Me.lblTELLERA.Width = 2.625!
		'
		'lblReportFooterDate
		'
		Me.lblReportFooterDate.Height = 0.1875!
		Me.lblReportFooterDate.HyperLink = Nothing
		Me.lblReportFooterDate.Left = 4.777685E-07!
		Me.lblReportFooterDate.Name = "lblReportFooterDate"
		Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
		Me.lblReportFooterDate.Text = ""
		Me.lblReportFooterDate.Top = 0.1255!
		Me.lblReportFooterDate.Width = 2.375!
		'
		'lblPages
		'
		Me.lblPages.Height = 0.1875!
		Me.lblPages.HyperLink = Nothing
		Me.lblPages.Left = 5.125!
		Me.lblPages.Name = "lblPages"
		Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
		Me.lblPages.Text = "Page"
		Me.lblPages.Top = 0.125!
		Me.lblPages.Width = 2.3125!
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
		Me.txtPageNumber.Top = 0.125!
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
		Me.txtNumberOfPages.Top = 0.125!
		Me.txtNumberOfPages.Visible = False
		Me.txtNumberOfPages.Width = 0.1875!
		'
		'ghWebUserID
		'
        Me.ghWebUserID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtUserName, Me.subDelegates, Me.txtEmailAddress, Me.txtStatus})
		Me.ghWebUserID.DataField = "WebUserID"
        Me.ghWebUserID.Height = 0.2083333!
		Me.ghWebUserID.Name = "ghWebUserID"
		'
		'gfWebUserID
		'
		Me.gfWebUserID.Height = 0!
		Me.gfWebUserID.Name = "gfWebUserID"
		'
		'rptWebDelegatesByWebUser
		'
		Me.MasterReport = False
		Me.PageSettings.Margins.Bottom = 0.2!
		Me.PageSettings.Margins.Left = 0.5!
		Me.PageSettings.Margins.Right = 0.4!
		Me.PageSettings.Margins.Top = 0.2!
		Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
		Me.PageSettings.PaperHeight = 11!
		Me.PageSettings.PaperWidth = 8.5!
		Me.PrintWidth = 7.500001!
		Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghWebUserID)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.gfWebUserID)
		Me.Sections.Add(Me.PageFooter)
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-si" & _
						"ze: 10pt; color: Black; ddo-char-set: 204", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
	Private WithEvents Label2 As DataDynamics.ActiveReports.Label
	Private WithEvents Line4 As DataDynamics.ActiveReports.Line
	Private WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
	Private WithEvents Label1 As DataDynamics.ActiveReports.Label
	Private WithEvents Line3 As DataDynamics.ActiveReports.Line
	Private WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
	Private WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
	Private WithEvents lblPages As DataDynamics.ActiveReports.Label
	''' <summary>
	''' Both page boxes are hidden. With running summary over All and type PageCount, this box holds
	''' the current page number, which the footer reads into lblPages.
	''' </summary>
	Private WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtUserName As DataDynamics.ActiveReports.TextBox
	''' <summary>
	''' Left 3.739 plus width 3.761 ends at 7.5 inches, which matches PrintWidth. The nested report
	''' therefore fills the right side under the Delegate headings.
	''' </summary>
	Private WithEvents subDelegates As DataDynamics.ActiveReports.SubReport
	Private WithEvents Label3 As DataDynamics.ActiveReports.Label
	Private WithEvents Label4 As DataDynamics.ActiveReports.Label
	Private WithEvents Label5 As DataDynamics.ActiveReports.Label
	Private WithEvents Label6 As DataDynamics.ActiveReports.Label
	Private WithEvents Label7 As DataDynamics.ActiveReports.Label
	Private WithEvents txtEmailAddress As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtStatus As DataDynamics.ActiveReports.TextBox
	''' <summary>
	''' Grouping on WebUserID places the user's text boxes and the sub-report in this header. The
	''' zero-height Detail adds nothing per record.
	''' </summary>
	Private WithEvents ghWebUserID As DataDynamics.ActiveReports.GroupHeader
	Private WithEvents gfWebUserID As DataDynamics.ActiveReports.GroupFooter

	Public ReadOnly Property ReportName() As String
		Get
			Return strReportName
		End Get
	End Property

	''' <summary>
	''' Stays Nothing until the caller sets Delegates. An unset view makes the group header's
	''' RowFilter line fail, and the error goes to ErrorHandler.
	''' </summary>
	Private _Delegates As DataView

	''' <summary>
	''' Holds the delegate rows for all users and is filtered for each group below.
	''' </summary>
	Public Property Delegates() As DataView
		Get
			Return _Delegates
		End Get
		Set(ByVal Value As DataView)
			_Delegates = Value
		End Set
	End Property

	Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
		Try
			' Runs on every page header format, so each page shows the setting's current value
			' rather than a value captured once.
			lblCompanyName.Text = Variables.TELLERASettings.CompanyName

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
		Try

			' Both hidden boxes are page counts. The running one gives the current page and the
			' other gives the total, for example "Page 3 of 7".
			lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Sub rptWebDelegatesByWebUser_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
		Try

			' Set once at report start, because the footer label is the same on every page.
			lblTELLERA.Text = DataAccessComponent.TELLERAProduct

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' A new group starts whenever WebUserID changes, so the main data must be sorted by WebUserID
	''' or a user appears more than once.
	''' </summary>
	Private Sub ghWebUserID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghWebUserID.Format
		Try

            ' Delegates must be assigned before the report runs. The ID is appended unquoted, so
            ' this filter suits a numeric WebUserID. The last user's filter stays on the shared
            ' view after the run.
            Me.Delegates.RowFilter = "WebUserID = " & Fields("WebUserID").Value
            ' A fresh sub-report for each group reads the view as just filtered for this user.
            Dim delegateDetailReport As New rptWebDelegateDetails
            ' Binding happens after the filter is set, so this instance reads only the current
            ' user's rows.
            delegateDetailReport.DataSource = Me.Delegates
            Me.subDelegates.Report = delegateDetailReport

		Catch ex As Exception
			ErrorHandler(ex)
		End Try


	End Sub
End Class
